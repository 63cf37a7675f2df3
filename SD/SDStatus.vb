Imports System.Windows.Forms

Namespace SD

    ''' <summary>
    ''' Status strip of a data form: who created and last modified the shown record and when, and
    ''' the list of validation errors (collapsed to a count, expanded on demand).
    ''' </summary>
    Public Class SDStatus
        Inherits UserControl

#Region " Attributes "
        Private pCreatedBy As String = ""
        Private pCreatedDate As Date
        Private pModifiedBy As String = ""
        Private pModifiedDate As Date
        Private pHideStatus As Boolean
        ''' <summary>
        ''' AddError keeps the messages distinct. The ErrorList setter keeps duplicates as given.
        ''' </summary>
        Private pErrors As New List(Of String)
        ''' <summary>
        ''' The height before the list opened, which HideErrorList restores.
        ''' </summary>
        Private pCollapsedHeight As Integer
        Private pInfo As Label
        Private pErrorLink As LinkLabel
        Private pErrorBox As ListBox
        Private pTop As Panel
#End Region

        Public Sub New()
            pTop = New Panel
            pTop.Dock = DockStyle.Top
            pTop.Height = 20
            pInfo = New Label
            pInfo.Dock = DockStyle.Fill
            pInfo.TextAlign = Drawing.ContentAlignment.MiddleLeft
            pErrorLink = New LinkLabel
            pErrorLink.Dock = DockStyle.Right
            pErrorLink.AutoSize = True
            pErrorLink.TextAlign = Drawing.ContentAlignment.MiddleRight
            pErrorLink.ForeColor = Drawing.Color.Red
            pErrorLink.LinkColor = Drawing.Color.Red
            AddHandler pErrorLink.LinkClicked, AddressOf ErrorLink_LinkClicked
            pTop.Controls.Add(pInfo)
            pTop.Controls.Add(pErrorLink)
            pErrorBox = New ListBox
            pErrorBox.Dock = DockStyle.Fill
            pErrorBox.ForeColor = Drawing.Color.Red
            pErrorBox.IntegralHeight = False
            pErrorBox.Visible = False
            ' pErrorBox is added before pTop, so pTop is docked to the top first and the list
            ' fills the space below it.
            Me.Controls.Add(pErrorBox)
            Me.Controls.Add(pTop)
            ' Collapsed, the strip is exactly one status line high.
            Me.Height = 20
            ShowInfo()
        End Sub

#Region " Properties "
        Public Property CreatedBy() As String
            Get
                Return pCreatedBy
            End Get
            Set(ByVal value As String)
                pCreatedBy = value
                ShowInfo()
            End Set
        End Property

        Public Property CreatedDate() As Date
            Get
                Return pCreatedDate
            End Get
            Set(ByVal value As Date)
                pCreatedDate = value
                ShowInfo()
            End Set
        End Property

        Public Property ModifiedBy() As String
            Get
                Return pModifiedBy
            End Get
            Set(ByVal value As String)
                pModifiedBy = value
                ShowInfo()
            End Set
        End Property

        Public Property ModifiedDate() As Date
            Get
                Return pModifiedDate
            End Get
            Set(ByVal value As Date)
                pModifiedDate = value
                ShowInfo()
            End Set
        End Property

        ''' <summary>
        ''' The errors, one a line.
        ''' </summary>
        Public Property ErrorList() As String
            Get
                ' Lines are joined with CR LF.
                Return String.Join(vbCrLf, pErrors.ToArray)
            End Get
            Set(ByVal value As String)
                pErrors.Clear()
                If value IsNot Nothing Then
                    ' Splits on CR LF or LF and drops blank lines, so "a", blank, "b" gives two
                    ' errors.
                    For Each Line As String In value.Split(New String() {vbCrLf, vbLf}, StringSplitOptions.RemoveEmptyEntries)
                        pErrors.Add(Line)
                    Next
                End If
                ShowErrors()
            End Set
        End Property

        ''' <summary>
        ''' Hides the created/modified part; the errors still show.
        ''' </summary>
        Public Property HideStatus() As Boolean
            Get
                Return pHideStatus
            End Get
            Set(ByVal value As Boolean)
                pHideStatus = value
                ShowInfo()
            End Set
        End Property
#End Region

#Region " Methods "
        Public Sub AddError(ByVal Message As Object)
            ' Nothing, DBNull, empty text and a message already listed are ignored, so repeated
            ' validation adds each message once.
            If Message Is Nothing OrElse IsDBNull(Message) Then Exit Sub
            Dim Text As String = Message.ToString
            If Text = "" OrElse pErrors.Contains(Text) Then Exit Sub
            pErrors.Add(Text)
            ShowErrors()
        End Sub

        Public Sub ClearError()
            pErrors.Clear()
            ShowErrors()
            HideErrorList()
        End Sub

        ''' <summary>
        ''' Opens the list of errors under the status line (when there are any).
        ''' </summary>
        Friend Sub ExpandErrorList()
            ' Doing nothing when the list is already open keeps pCollapsedHeight from taking the
            ' expanded height.
            If pErrors.Count = 0 OrElse pErrorBox.Visible Then Exit Sub
            pCollapsedHeight = Me.Height
            pErrorBox.Visible = True
            ' Room for at most six lines plus 8 pixels. With 10 errors and an item height of 13
            ' that is 6 * 13 + 8 = 86 pixels.
            Dim Grow As Integer = Math.Min(6, pErrors.Count) * pErrorBox.ItemHeight + 8
            ' Not docked, the strip grows upwards so the list stays inside the form.
            If Me.Dock = DockStyle.None Then
                Me.Top -= Grow
                Me.BringToFront()
            End If
            ' When docked, only the height changes, and the docking decides where the extra space
            ' goes.
            Me.Height = pCollapsedHeight + Grow
        End Sub

        Friend Sub HideErrorList()
            If Not pErrorBox.Visible Then Exit Sub
            pErrorBox.Visible = False
            ' Moves back down by exactly the amount grown, measured from the current height.
            If Me.Dock = DockStyle.None Then Me.Top += Me.Height - pCollapsedHeight
            Me.Height = pCollapsedHeight
        End Sub

        Friend ReadOnly Property ErrorCount() As Integer
            Get
                Return pErrors.Count
            End Get
        End Property
#End Region

#Region " Private "
        Private Sub ShowInfo()
            ' Returns without change while pInfo does not exist yet.
            If pInfo Is Nothing Then Exit Sub
            If pHideStatus Then
                pInfo.Text = ""
                Exit Sub
            End If
            Dim Text As String = ""
            ' Date.MinValue counts as unset. A part shows when it has a name or a date; a name
            ' with no date gives "Created by" and the name alone.
            If pCreatedBy <> "" OrElse pCreatedDate <> Date.MinValue Then
                Text = "Created by " & pCreatedBy & DateText(pCreatedDate)
            End If
            If pModifiedBy <> "" OrElse pModifiedDate <> Date.MinValue Then
                ' The modified part follows the created part after four spaces, or stands alone.
                Text &= IIf(Text = "", "", "    ").ToString & "Modified by " & pModifiedBy & DateText(pModifiedDate)
            End If
            pInfo.Text = Text
        End Sub

        Private Shared Function DateText(ByVal Value As Date) As String
            If Value = Date.MinValue Then Return ""
            ' "g" is the short date and time of the current culture.
            Return " on " & Value.ToString("g")
        End Function

        Private Sub ShowErrors()
            pErrorBox.Items.Clear()
            For Each Line As String In pErrors
                pErrorBox.Items.Add(Line)
            Next
            If pErrors.Count = 0 Then
                pErrorLink.Text = ""
            Else
                pErrorLink.Text = pErrors.Count & IIf(pErrors.Count = 1, " error", " errors").ToString
            End If
            ' An empty list also closes the open error list, restoring the collapsed height.
            If pErrors.Count = 0 Then HideErrorList()
        End Sub

        Private Sub ErrorLink_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs)
            ' Each click on the count toggles the list.
            If pErrorBox.Visible Then
                HideErrorList()
            Else
                ExpandErrorList()
            End If
        End Sub
#End Region

    End Class

End Namespace
