Imports SD.Util

Namespace SD

    ''' <summary>
    ''' The log-in of a session: a dialog (server, database, user, password, login date) prefilled
    ''' from the current settings; the connection is tried through DataManip and, when it opens, the
    ''' values go into the settings, which become MainSettings.MySettings.
    ''' </summary>
    Public Class SDLogin

#Region "Declarations"
        ''' <summary>
        ''' Supplies the dialog's initial server, database and user name; when it is Nothing, Login
        ''' falls back to MainSettings.MySettings.
        ''' </summary>
        Private pCurrentSettings As MainSettings
        ''' <summary>
        ''' Receives what the user types; when it is Nothing, Login writes into the source settings
        ''' themselves.
        ''' </summary>
        Private pBlankSettings As MainSettings
        ''' <summary>
        ''' Copied onto the dialog before it is shown, so it decides whether the server, database
        ''' and date rows appear at the start.
        ''' </summary>
        Private pShowExtraInfo As Boolean
#End Region

#Region "Properties"
        ''' <summary>
        ''' CurrentSettings prefills the dialog; BlankSettings (a fresh, loaded settings object) takes
        ''' the entered values and becomes the session's settings. Without BlankSettings the current
        ''' settings take them.
        ''' </summary>
        Public Sub New(ByVal CurrentSettings As MainSettings, ByVal BlankSettings As MainSettings)
            pCurrentSettings = CurrentSettings
            pBlankSettings = BlankSettings
        End Sub

        ''' <summary>
        ''' True shows the server, database and login date as well as user and password.
        ''' </summary>
        Public Property ShowExtraInfo() As Boolean
            Get
                Return pShowExtraInfo
            End Get
            Set(ByVal value As Boolean)
                pShowExtraInfo = value
            End Set
        End Property
#End Region

#Region "Login"
        ''' <summary>
        ''' Shows the log-in dialog until a connection opens (True) or the user gives up (False).
        ''' WithClose means the program closes when the log-in is abandoned, so the dialog's
        ''' cancel button says Close.
        ''' </summary>
        Public Function Login(ByVal WithClose As Boolean) As Boolean
            ' With neither object given, source and target are both MySettings, so the typed
            ' values overwrite the live session settings in place; the snapshot below covers that
            ' case.
            Dim vSource As MainSettings = If(pCurrentSettings, MainSettings.MySettings)
            Dim vTarget As MainSettings = If(pBlankSettings, vSource)
            ' With no settings at all there is nothing to fill, so the log-in fails without
            ' showing the dialog.
            If vTarget Is Nothing Then Return False

            ' When the current settings take the values, a failed try must not leave them behind.
            Dim vOld() As Object = {vTarget.Server, vTarget.Database, vTarget.UserName, vTarget.UserPassword, vTarget.LoginDate}

            ' Using disposes the dialog on every way out, including the Return True inside the
            ' loop.
            Using frm As New frmSDLogin
                frm.ShowExtraInfo = pShowExtraInfo
                frm.WithClose = WithClose
                ' Only server, database and user name are prefilled; the password always starts
                ' empty, and the Shown handler then focuses it.
                If vSource IsNot Nothing Then
                    frm.ServerName = vSource.Server
                    frm.DatabaseName = vSource.Database
                    frm.UserName = vSource.UserName
                End If
                ' The date always starts at today, not at the target's previous LoginDate.
                frm.LoginDate = Today

                ' The same dialog instance is shown again on each retry, so everything typed,
                ' including the password, is still there.
                Do
                    ' Cancel, Close, Escape or the window's close box all end here, and the old
                    ' values are then restored below.
                    If frm.ShowDialog() <> DialogResult.OK Then Exit Do

                    ' The values go into the target before the test because TestConnection builds
                    ' its DataManip from this settings object.
                    vTarget.Server = frm.ServerName
                    vTarget.Database = frm.DatabaseName
                    vTarget.UserName = frm.UserName
                    vTarget.UserPassword = frm.Password
                    vTarget.LoginDate = frm.LoginDate

                    Dim vError As String = ""
                    ' Success returns straight away, so the restore below is skipped and the
                    ' target, now MySettings, keeps the new values.
                    If TestConnection(vTarget, vError) Then
                        FillCommonValue(vTarget)
                        Return True
                    End If

                    ' Retry shows the dialog again; any other answer abandons the log-in.
                    If MyUtil.ShowMessage("Log-in refused for user """ & frm.UserName & """ on " & frm.ServerName & " / " & frm.DatabaseName & "." & vbCrLf & vError, MessageBoxButtons.RetryCancel, MessageBoxIcon.Error) <> DialogResult.Retry Then Exit Do
                Loop
            End Using

            ' Reached only after the user gives up: the target gets back exactly what it had
            ' before the dialog opened.
            vTarget.Server = CStr(vOld(0))
            vTarget.Database = CStr(vOld(1))
            vTarget.UserName = CStr(vOld(2))
            vTarget.UserPassword = CStr(vOld(3))
            vTarget.LoginDate = CDate(vOld(4))
            Return False
        End Function

        ''' <summary>
        ''' Completes settings whose credentials are already in (log-in dialog or command line) and
        ''' makes them the session's settings.
        ''' </summary>
        Public Sub FillCommonValue(ByVal Settings As MainSettings)
            ' Nothing is ignored, and MySettings keeps its current value.
            If Settings Is Nothing Then Return
            ' Date.MinValue is a Date's unset default; for example, settings filled from a command
            ' line without a date get today.
            If Settings.LoginDate = Date.MinValue Then Settings.LoginDate = Today
            ' From here on, code that reads MainSettings.MySettings (such as Upgrade's version
            ' check) sees these settings.
            MainSettings.MySettings = Settings
        End Sub

        ''' <summary>
        ''' Opens and closes a connection with the settings; False with the reason when it fails.
        ''' </summary>
        Private Function TestConnection(ByVal Settings As MainSettings, ByRef ErrorText As String) As Boolean
            ' Declared outside the Try so the Finally can close it; if the constructor throws, it
            ' stays Nothing and nothing is closed.
            Dim vDataManip As DataManip = Nothing
            Try
                vDataManip = New DataManip(Settings)
                vDataManip.OpenConnection()
                ' OpenConnection returning without an exception is not enough; the connection must
                ' exist and report Open.
                If vDataManip.Connection IsNot Nothing AndAlso vDataManip.Connection.State = ConnectionState.Open Then Return True
                ErrorText = "The connection did not open."
                Return False
            Catch ex As Exception
                ' The exception's message becomes the reason shown under the refusal message in
                ' Login.
                ErrorText = ex.Message
                Return False
            Finally
                ' An error while closing is swallowed so it cannot replace the result already
                ' decided.
                Try
                    If vDataManip IsNot Nothing Then vDataManip.CloseConnection()
                Catch ex1 As Exception
                End Try
            End Try
        End Function
#End Region

    End Class

    ''' <summary>
    ''' The log-in dialog of SDLogin.
    ''' </summary>
    Public Class frmSDLogin
        Inherits Form

#Region "Declarations"
        Private pShowExtraInfo As Boolean
        Private pWithClose As Boolean
        Friend WithEvents txtServer As New TextBox
        Friend WithEvents txtDatabase As New TextBox
        Friend WithEvents txtUserName As New TextBox
        Friend WithEvents txtPassword As New TextBox
        Friend WithEvents dtLoginDate As New DateTimePicker
        Friend WithEvents btnOK As New Button
        Friend WithEvents btnCancel As New Button
        Private tblFields As New TableLayoutPanel
        ''' <summary>
        ''' These labels are kept so ShowExtraInfo can hide them together with their editors; the
        ''' user name and password labels are always shown, so they are not kept.
        ''' </summary>
        Private lblServer, lblDatabase, lblLoginDate As Label
#End Region

        Public Sub New()
            Me.Text = "Log In"
            Me.Name = "frmSDLogin"
            Me.FormBorderStyle = FormBorderStyle.FixedDialog
            Me.MaximizeBox = False
            Me.MinimizeBox = False
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.ShowInTaskbar = True
            ' With GrowAndShrink, hiding the extra rows makes the dialog shrink and showing them
            ' makes it grow.
            Me.AutoSize = True
            Me.AutoSizeMode = AutoSizeMode.GrowAndShrink
            Me.Padding = New Padding(10)

            ' AddField adds a label and then its editor, so with two columns each field takes one
            ' row, in the order the fields are added.
            tblFields.ColumnCount = 2
            tblFields.AutoSize = True
            tblFields.Dock = DockStyle.Fill
            txtServer.Name = "txtServer"
            txtDatabase.Name = "txtDatabase"
            txtUserName.Name = "txtUserName"
            txtPassword.Name = "txtPassword"
            txtPassword.UseSystemPasswordChar = True
            dtLoginDate.Name = "dtLoginDate"
            dtLoginDate.Format = DateTimePickerFormat.Short
            lblServer = AddField("Server", txtServer)
            lblDatabase = AddField("Database", txtDatabase)
            AddField("User Name", txtUserName)
            AddField("Password", txtPassword)
            lblLoginDate = AddField("Login Date", dtLoginDate)

            ' Right to left: Cancel, added first, sits at the right edge with OK to its left.
            Dim pnlButtons As New FlowLayoutPanel
            pnlButtons.FlowDirection = FlowDirection.RightToLeft
            pnlButtons.AutoSize = True
            pnlButtons.Dock = DockStyle.Bottom
            btnOK.Name = "btnOK"
            btnOK.Text = "Log In"
            btnCancel.Name = "btnCancel"
            btnCancel.Text = "Cancel"
            ' Only Cancel closes the dialog by itself; OK has no DialogResult, so btnOK_Click
            ' decides whether it closes.
            btnCancel.DialogResult = DialogResult.Cancel
            pnlButtons.Controls.Add(btnCancel)
            pnlButtons.Controls.Add(btnOK)

            Me.Controls.Add(tblFields)
            Me.Controls.Add(pnlButtons)
            ' Enter presses Log In (through the validation in btnOK_Click) and Escape presses
            ' Cancel.
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel
        End Sub

        Private Function AddField(ByVal Caption As String, ByVal Editor As Control) As Label
            Dim lbl As New Label With {.Text = Caption, .AutoSize = True, .Anchor = AnchorStyles.Left}
            Editor.Width = 220
            tblFields.Controls.Add(lbl)
            tblFields.Controls.Add(Editor)
            Return lbl
        End Function

#Region "Properties"
        Public Property ShowExtraInfo() As Boolean
            Get
                Return pShowExtraInfo
            End Get
            Set(ByVal value As Boolean)
                pShowExtraInfo = value
                ' The hidden fields keep their values, so Login still reads the prefilled server,
                ' database and date.
                For Each c As Control In New Control() {lblServer, txtServer, lblDatabase, txtDatabase, lblLoginDate, dtLoginDate}
                    c.Visible = value
                Next
            End Set
        End Property

        Public Property WithClose() As Boolean
            Get
                Return pWithClose
            End Get
            Set(ByVal value As Boolean)
                pWithClose = value
                btnCancel.Text = If(value, "Close", "Cancel")
            End Set
        End Property

        Public Property ServerName() As String
            Get
                ' Trimmed, so a name of only spaces counts as empty in btnOK_Click; Password below
                ' is not trimmed.
                Return txtServer.Text.Trim
            End Get
            Set(ByVal value As String)
                txtServer.Text = value
            End Set
        End Property

        Public Property DatabaseName() As String
            Get
                Return txtDatabase.Text.Trim
            End Get
            Set(ByVal value As String)
                txtDatabase.Text = value
            End Set
        End Property

        Public Property UserName() As String
            Get
                Return txtUserName.Text.Trim
            End Get
            Set(ByVal value As String)
                txtUserName.Text = value
            End Set
        End Property

        Public Property Password() As String
            Get
                Return txtPassword.Text
            End Get
            Set(ByVal value As String)
                txtPassword.Text = value
            End Set
        End Property

        Public Property LoginDate() As Date
            Get
                ' Date drops the time part, so the settings get midnight of the chosen day.
                Return dtLoginDate.Value.Date
            End Get
            Set(ByVal value As Date)
                dtLoginDate.Value = value
            End Set
        End Property
#End Region

#Region "Events"
        Private Sub frmSDLogin_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
            ' With a user name already prefilled, the cursor goes straight to the password.
            If txtUserName.Text = "" Then txtUserName.Focus() Else txtPassword.Focus()
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            Dim vMissing As String = ""
            ' Later checks overwrite earlier ones, so the message names only the last missing
            ' field; for example, a blank server and a blank user name give "user name", the
            ' server stays hidden, and it is asked for on the next press.
            If ServerName = "" Then vMissing = "server"
            If DatabaseName = "" Then vMissing = "database"
            If UserName = "" Then vMissing = "user name"
            If vMissing <> "" Then
                ' A missing server or database must be typed, so the hidden fields come into view.
                If Not pShowExtraInfo AndAlso vMissing <> "user name" Then ShowExtraInfo = True
                MyUtil.ShowMessage("Please enter the " & vMissing & ".", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                Return
            End If
            ' Setting DialogResult closes the modal dialog, and ShowDialog returns OK to Login.
            Me.DialogResult = DialogResult.OK
        End Sub
#End Region

    End Class

End Namespace
