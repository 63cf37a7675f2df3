Imports SD.Util

Namespace SD

    ''' <summary>
    ''' Edits the program's connection settings (server, database, user) and saves them into the
    ''' program's user settings; they prefill the next log-in. The running session is not changed.
    ''' </summary>
    Public Class frmEditConfig
        Inherits Form

#Region "Declarations"
        ''' <summary>
        ''' Read by ShowScreen to prefill the boxes and written by btnSave_Click, so it has to be
        ''' set through AppMainSettings before the screen is shown or saved.
        ''' </summary>
        Private pAppMainSettings As MainSettings
        Friend WithEvents txtServer As New TextBox
        Friend WithEvents txtDatabase As New TextBox
        Friend WithEvents txtUserName As New TextBox
        Friend WithEvents btnSave As New Button
        Friend WithEvents btnCancel As New Button
#End Region

        Public Sub New()
            Me.Text = "Configuration"
            Me.Name = "frmEditConfig"
            Me.StartPosition = FormStartPosition.CenterParent
            Me.Size = New Size(380, 200)
            Me.MinimizeBox = False
            Me.MaximizeBox = False

            ' With two columns, each field's label and text box together fill one row, so the
            ' fields appear top to bottom in the array's order: server, database, user name.
            Dim tblFields As New TableLayoutPanel With {.ColumnCount = 2, .Dock = DockStyle.Top, .AutoSize = True, .Padding = New Padding(8)}
            txtServer.Name = "txtServer"
            txtDatabase.Name = "txtDatabase"
            txtUserName.Name = "txtUserName"
            ' Pairs each caption with its box, so one loop builds every label/box row. A new field
            ' needs only a new pair here plus its own reading and saving code.
            For Each vField As KeyValuePair(Of String, TextBox) In New KeyValuePair(Of String, TextBox)() {
                    New KeyValuePair(Of String, TextBox)("Server", txtServer),
                    New KeyValuePair(Of String, TextBox)("Database", txtDatabase),
                    New KeyValuePair(Of String, TextBox)("User Name", txtUserName)}
                tblFields.Controls.Add(New Label With {.Text = vField.Key, .AutoSize = True, .Anchor = AnchorStyles.Left})
                vField.Value.Width = 220
                tblFields.Controls.Add(vField.Value)
            Next

            ' RightToLeft flow puts the first-added control at the right edge, so Cancel ends up
            ' rightmost with Save to its left.
            Dim pnlButtons As New FlowLayoutPanel With {.FlowDirection = FlowDirection.RightToLeft, .Dock = DockStyle.Bottom, .Height = 36}
            btnSave.Name = "btnSave"
            btnSave.Text = "Save"
            btnCancel.Name = "btnCancel"
            btnCancel.Text = "Cancel"
            pnlButtons.Controls.Add(btnCancel)
            pnlButtons.Controls.Add(btnSave)

            Me.Controls.Add(tblFields)
            Me.Controls.Add(pnlButtons)
            ' Enter runs btnSave_Click and Escape runs btnCancel_Click, so the keyboard goes
            ' through the same checks as the buttons.
            Me.AcceptButton = btnSave
            Me.CancelButton = btnCancel
        End Sub

#Region "Properties"
        Public Property AppMainSettings() As MainSettings
            Get
                Return pAppMainSettings
            End Get
            Set(ByVal value As MainSettings)
                pAppMainSettings = value
            End Set
        End Property
#End Region

#Region "Screen"
        ''' <summary>
        ''' Shows the screen with the settings' connection values (as an MDI child when MdiParent is
        ''' set).
        ''' </summary>
        Public Sub ShowScreen()
            Try
                ' Without settings the boxes keep whatever text they had, and the screen is still
                ' shown.
                If pAppMainSettings IsNot Nothing Then
                    txtServer.Text = pAppMainSettings.Server
                    txtDatabase.Text = pAppMainSettings.Database
                    txtUserName.Text = pAppMainSettings.UserName
                End If
                ' Show is modeless: ShowScreen returns at once, and saving happens later in
                ' btnSave_Click.
                Me.Show()
                Me.Focus()
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub

        Private Sub btnSave_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnSave.Click
            Try
                ' Whitespace-only input counts as empty because of Trim. User name is not checked
                ' and may be saved empty.
                If txtServer.Text.Trim = "" OrElse txtDatabase.Text.Trim = "" Then
                    MyUtil.ShowMessage("Server and database cannot be empty.", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return
                End If
                ' The trimmed values are saved, so "  srv  " is stored as "srv". The form closes
                ' only after a save that did not throw; on an exception it stays open with the
                ' typed values.
                pAppMainSettings.SaveConnectionSettings(txtServer.Text.Trim, txtDatabase.Text.Trim, txtUserName.Text.Trim)
                MyUtil.ShowMessage("The configuration was saved. It is used at the next log-in.", MessageBoxButtons.OK, MessageBoxIcon.Information)
                Me.Close()
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub

        ''' <summary>
        ''' Nothing is written, so the typed values are dropped and the settings keep their old
        ''' connection values.
        ''' </summary>
        Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
            Me.Close()
        End Sub
#End Region

    End Class

End Namespace
