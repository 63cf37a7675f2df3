Imports System.Windows.Forms

Namespace SD

    ''' <summary>
    ''' The record navigator of a data form: one button per action (first/previous/next/last,
    ''' add, edit, delete, save, cancel, browse, find, print, refresh). It raises NavigatorAction
    ''' on a click; FormManagement runs the action and tells the bar which actions the form's
    ''' state and the user's rights allow. The form itself may hide or disable buttons.
    ''' </summary>
    Public Class SDNavigatorBar
        Inherits UserControl

#Region " NavigationType "
        ''' <summary>
        ''' The forms name the same button under many names. Values 1-13 are the bar's buttons;
        ''' FirstPrevNext/Move stand for the four record-move buttons together; values from 100 on
        ''' name buttons this bar does not carry (hiding or disabling them changes nothing).
        ''' </summary>
        Public Enum NavigationType
            None = 0
            First = 1
            FirstButton = 1
            FirstType = 1
            MoveFirst = 1
            Prev = 2
            PrevButton = 2
            PrevType = 2
            MovePrevious = 2
            NavigateBackward = 2
            [Next] = 3
            NextButton = 3
            NextType = 3
            MoveNext = 3
            NavigateForward = 3
            Last = 4
            LastButton = 4
            LastType = 4
            MoveLast = 4
            Add = 5
            AddButton = 5
            AddNew = 5
            AddType = 5
            [New] = 5
            Edit = 6
            EditButton = 6
            EditType = 6
            BeginEdit = 6
            Delete = 7
            DeleteButton = 7
            DeleteType = 7
            Save = 8
            SaveButton = 8
            EndEdit = 8
            Ok = 8
            Cancel = 9
            CancelButton = 9
            UndoButton = 9
            Browse = 10
            Find = 11
            Search = 11
            SearchButton = 11
            SearchType = 11
            Print = 12
            PrintClient = 12
            PrintListType = 12
            Reports = 12
            ReportSetup = 12
            Refresh = 13
            FirstPrevNext = 20
            Move = 20
            Commit = 100
            Configurator = 101
            Copy = 102
            Custom_InquiryFilter = 103
            Documents = 104
            Duplicate = 105
            EndLookup = 106
            FilterRecord = 107
            FirstEmpty = 108
            GoFirst = 109
            Hold = 110
            Images = 111
            ImportType = 112
            LastEmpty = 113
            Link = 114
            LockUnlock = 115
            Lookup = 116
            Lov = 117
            Memo = 118
            Modify = 119
            Newer = 120
            Older = 121
            OpenFromList = 122
            OpenQuery = 123
            Origin = 124
            Post = 125
            Release = 126
            Revision = 127
            ThirdParty = 128
            Unpost = 129
            View = 130
            ViewAll = 131
            ViewAllWithDetails = 132
            ViewType = 133
        End Enum
#End Region

#Region " Attributes "
        Private Shared ReadOnly pActions As NavigationType() = {NavigationType.First, NavigationType.Prev, NavigationType.Next, NavigationType.Last, _
                                                                NavigationType.Add, NavigationType.Edit, NavigationType.Delete, NavigationType.Save, NavigationType.Cancel, _
                                                                NavigationType.Browse, NavigationType.Find, NavigationType.Print, NavigationType.Refresh}
        Private pPanel As FlowLayoutPanel
        Private pToolTip As ToolTip
        Private pButtons As New Dictionary(Of NavigationType, Button)
        Private pHidden As New HashSet(Of NavigationType)
        Private pDisabled As New HashSet(Of NavigationType)
        Private pAllowed As New HashSet(Of NavigationType)
        Private pMenuSecurity As New FormSecurityCustom
        Private pBeginButton As NavigationType = NavigationType.None
#End Region

        ''' <summary>
        ''' Raised by a click on an enabled button and by PerformAction; Action is one of the
        ''' bar's button values (First ... Refresh).
        ''' </summary>
        Public Event NavigatorAction(ByVal sender As Object, ByVal Action As NavigationType)

        Public Sub New()
            pToolTip = New ToolTip
            pPanel = New FlowLayoutPanel
            pPanel.Dock = DockStyle.Fill
            pPanel.WrapContents = False
            pPanel.AutoScroll = True
            pPanel.Margin = New Padding(0)
            AddButton(NavigationType.First, "|<", "First")
            AddButton(NavigationType.Prev, "<", "Previous")
            AddButton(NavigationType.Next, ">", "Next")
            AddButton(NavigationType.Last, ">|", "Last")
            AddButton(NavigationType.Add, "Add", "Add (Ctrl+N)")
            AddButton(NavigationType.Edit, "Edit", "Edit (Ctrl+E)")
            AddButton(NavigationType.Delete, "Delete", "Delete (Ctrl+D)")
            AddButton(NavigationType.Save, "Save", "Save (Ctrl+S)")
            AddButton(NavigationType.Cancel, "Cancel", "Cancel (Ctrl+Z)")
            AddButton(NavigationType.Browse, "Browse", "Browse (Ctrl+B)")
            AddButton(NavigationType.Find, "Find", "Find (Ctrl+F)")
            AddButton(NavigationType.Print, "Print", "Print")
            AddButton(NavigationType.Refresh, "Refresh", "Refresh")
            Me.Controls.Add(pPanel)
            Me.Height = 30
            UpdateButtons()
        End Sub

#Region " Properties "
        ''' <summary>
        ''' The user's rights on the form's menu; FormManagement sets it from FillSecurity.
        ''' </summary>
        Public Property MenuSecurity() As FormSecurityCustom
            Get
                Return pMenuSecurity
            End Get
            Set(ByVal value As FormSecurityCustom)
                pMenuSecurity = value
            End Set
        End Property
#End Region

#Region " Methods used by the forms "
        Public Sub HideButton(ByVal NavType As NavigationType)
            For Each Action As NavigationType In GetActions(NavType)
                pHidden.Add(Action)
            Next
            UpdateButtons()
        End Sub

        Public Sub DisableButton(ByVal NavType As NavigationType)
            For Each Action As NavigationType In GetActions(NavType)
                pDisabled.Add(Action)
            Next
            UpdateButtons()
        End Sub

        Public Sub EnableButton(ByVal NavType As NavigationType)
            For Each Action As NavigationType In GetActions(NavType)
                pDisabled.Remove(Action)
            Next
            UpdateButtons()
        End Sub

        ''' <summary>
        ''' The button that takes the focus whenever the form comes back to browsing.
        ''' </summary>
        Public Sub SetBeginButton(ByVal NavType As NavigationType)
            Dim Actions As NavigationType() = GetActions(NavType)
            If Actions.Length > 0 Then pBeginButton = Actions(0)
        End Sub

        ''' <summary>
        ''' Runs an action as a click on its button would; nothing happens when the action is not
        ''' enabled (a button the form only hid still runs).
        ''' </summary>
        Public Sub PerformAction(ByVal NavType As NavigationType)
            For Each Action As NavigationType In GetActions(NavType)
                If IsActionEnabled(Action) Then RaiseEvent NavigatorAction(Me, Action)
            Next
        End Sub
#End Region

#Region " Methods used by FormManagement "
        ''' <summary>
        ''' The bar's button values a navigation value stands for (none for the values of buttons
        ''' the bar does not carry).
        ''' </summary>
        Friend Shared Function GetActions(ByVal NavType As NavigationType) As NavigationType()
            If NavType = NavigationType.FirstPrevNext Then
                Return New NavigationType() {NavigationType.First, NavigationType.Prev, NavigationType.Next, NavigationType.Last}
            End If
            If Array.IndexOf(pActions, NavType) >= 0 Then Return New NavigationType() {NavType}
            Return New NavigationType() {}
        End Function

        Friend Sub SetActionAllowed(ByVal Action As NavigationType, ByVal Allowed As Boolean)
            If Allowed Then
                pAllowed.Add(Action)
            Else
                pAllowed.Remove(Action)
            End If
            UpdateButtons()
        End Sub

        ''' <summary>
        ''' Allowed by FormManagement and not disabled by the form; hiding does not count.
        ''' </summary>
        Friend Function IsActionEnabled(ByVal Action As NavigationType) As Boolean
            Return pAllowed.Contains(Action) AndAlso Not pDisabled.Contains(Action)
        End Function

        Friend Sub FocusBeginButton()
            If pBeginButton = NavigationType.None Then Exit Sub
            Dim Btn As Button = pButtons(pBeginButton)
            If Btn.Visible AndAlso Btn.Enabled Then Btn.Focus()
        End Sub
#End Region

#Region " Private "
        Private Sub AddButton(ByVal Action As NavigationType, ByVal Caption As String, ByVal Hint As String)
            Dim Btn As New Button
            Btn.Text = Caption
            Btn.Tag = Action
            Btn.AutoSize = True
            Btn.AutoSizeMode = AutoSizeMode.GrowAndShrink
            Btn.Margin = New Padding(1)
            Btn.UseVisualStyleBackColor = True
            pToolTip.SetToolTip(Btn, Hint)
            AddHandler Btn.Click, AddressOf Button_Click
            pButtons.Add(Action, Btn)
            pPanel.Controls.Add(Btn)
        End Sub

        Private Sub Button_Click(ByVal sender As Object, ByVal e As EventArgs)
            Dim Action As NavigationType = CType(CType(sender, Button).Tag, NavigationType)
            If IsActionEnabled(Action) Then RaiseEvent NavigatorAction(Me, Action)
        End Sub

        Private Sub UpdateButtons()
            For Each Item As KeyValuePair(Of NavigationType, Button) In pButtons
                Item.Value.Visible = Not pHidden.Contains(Item.Key)
                Item.Value.Enabled = IsActionEnabled(Item.Key)
            Next
        End Sub
#End Region

    End Class

End Namespace
