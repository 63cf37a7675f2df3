''' <summary>
''' Edits which menus a login name or profile group may use, one submodule at a time, with
''' UserTypeSec choosing which kind of record is edited. UserTypeSec must be set before the form
''' loads, because Load builds the login-name data from it. Load sets up the header binding and the
''' navigator. FillBlankInForm creates fresh module and menu-security tables tied to the login-name
''' data. MoveCursor loads a record, filters the module tree and then runs lstRoleModule_Click,
''' which fetches and filters the menu rows for the chosen submodule. The context menu and the
''' header checkboxes set a permission column across tree nodes. Save writes the header first and
''' then the menu rows.
''' </summary>
Public Class frmMenuSecurity
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

    ''' <summary>
    ''' Stored in a context-menu item's Tag. It records the action and the focused node and column
    ''' at the moment the menu was built, so a later click acts on those even if focus has moved
    ''' since.
    ''' </summary>
    Private Structure CustomMnuStructure
        Public dr As DataRow
        Public MnuType As CustomCtxMnuType
        Public NodeSelected As DevExpress.XtraTreeList.Nodes.TreeListNode
        Public SelectedColumn As Integer
    End Structure

    ''' <summary>
    ''' The four bulk actions offered by the context menu; the two Child variants act only on the
    ''' captured node and its descendants.
    ''' </summary>
    Private Enum CustomCtxMnuType
        SelectAll
        DeSelectAll
        SelectAllChild
        DeSelectAllChild
    End Enum

    Private MyUtil As New SD.FormManagement(Me)
    Private pDS As DataSet
    Private _MainSettings As SD.MainSettings
    Private pBLLoginName As BLLoginNames
    Private pBLModules As BLModules
    Private pBLMenuSecurity As BLMenuSecurity
    ''' <summary>
    ''' Read in Load and in MoveCursor to choose the login-name list, the window title, the security
    ''' key, whether the offline column is visible, and the module filter.
    ''' </summary>
    Private pUserTypeSec As BLLoginNames.UserType

    Public Property MainSettings() As SD.MainSettings
        Get
            ' Falls back to the shared SD.MainSettings.MySettings() on first read when nothing was
            ' assigned.
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings()
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
            ' The new settings are forwarded to pBLLoginName, which exists only after Load has
            ' run.
            pBLLoginName.SetMainSetting(value)
        End Set
    End Property

    Public Property UserTypeSec() As BLLoginNames.UserType
        Get
            Return pUserTypeSec
        End Get
        Set(ByVal value As BLLoginNames.UserType)
            pUserTypeSec = value
        End Set
    End Property

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function

    ''' <summary>
    ''' Opens a help screen over every login name of the current user type; the uid column is bound
    ''' to the header row's uid so that a pick moves the form to that record.
    ''' </summary>
    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        Dim dvBrowse As New BLLoginNames(pUserTypeSec)
        Dim frmHelp As New SD.SDHelpScreen
        frmHelp.BlnBrowsing = True
        frmHelp.SetHeaderValue("Browse")
        frmHelp.SourceDataRow = Me.GetHeaderRow
        frmHelp.CallerControl = Me
        frmHelp.Initialize(dvBrowse.Find("", ""))
        frmHelp.AutoFitColumn = True
        frmHelp.AddValueBinding(dvBrowse.uidColumn.ColumnName, "uid", GetHeaderRow.uid)

        ' Show returning True means a record was chosen, so the page is reloaded onto it.
        If frmHelp.Show Then
            MyUtil.ReloadPage()
        End If

    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        Return False
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm

    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        Return True
    End Function

    ''' <summary>
    ''' Both tables are recreated, so menu rows cached by earlier lstRoleModule_Click calls are
    ''' dropped and fetched again on demand.
    ''' </summary>
    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm
        pBLModules = Nothing
        pBLModules = New BLModules
        ' LinkDataManip ties each table to pBLLoginName; Save repeats this link for the
        ' menu-security table before saving it.
        pBLModules.MyUtil.LinkDataManip(pBLLoginName)

        pBLMenuSecurity = Nothing
        pBLMenuSecurity = New BLMenuSecurity
        pBLMenuSecurity.MyUtil.LinkDataManip(pBLLoginName)

        ' The menu tree is rebound to the new, still empty, menu-security table.
        Me.lstMenuByModuleRole.DataSource = pBLMenuSecurity

        Return True
    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap
        SDScreenMap.AddRoot("ShortCuts", True)
    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement
        Return MyUtil
    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged

    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock

        ' The header panel stays locked in every status, while the menu tree becomes editable in
        ' any status other than View.
        MyUtil.LockUnlockControls(Me.pnlHeader, True)
        lstMenuByModuleRole.OptionsBehavior.Editable = Not (FromAction = SD.FormManagementStatus.View)
        ' The user-type lookup is kept usable even in View, because it only filters which menu
        ' rows are shown.
        LookUpEditUserType.Properties.ReadOnly = False
        LookUpEditUserType.Enabled = True


    End Sub

    ''' <summary>
    ''' Casts the form's current row to the typed login-names row; WithEndEdit is passed straight to
    ''' GetCurrentRow.
    ''' </summary>
    Private Function GetHeaderRow(Optional ByVal WithEndEdit As Boolean = False) As DSInitialization.spwm_getLoginNamesRow
        Return MyUtil.GetCurrentRow(WithEndEdit)
    End Function

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Try
            ' Moves by MoveStatus using the first key value; if Fill reports no move, the trees
            ' are left unchanged and False is returned.
            If MyUtil.CurrentMyUtil.Fill(MoveStatus, MyUtil.GetFormPKValue(0)) Then
                ' The focused module node is remembered so focus can be restored after the tree is
                ' rebound below.
                Dim currentu As DevExpress.XtraTreeList.Nodes.TreeListNode = lstRoleModule.FocusedNode
                pBLModules.Fill(False)

                ' Keeps modules with a positive menu_id, plus those with a negative menu_id whose
                ' smod_secByProfileGrp equals the user type as an integer. For example, with the
                ' user type at 1, a row with menu_id -3 and smod_secByProfileGrp 1 is kept and one
                ' with 0 is dropped. Rows are sorted by mod_order, mod_id, smod_order.
                Dim filteredModule() As DataRow = pBLModules.Select("menu_id > 0 Or (menu_id < 0 and smod_secByProfileGrp = " & CType(pUserTypeSec, Integer) & " )", "mod_order, mod_id, smod_order")

                Dim dtModule As New DataTable
                ' CopyToDataTable throws on an empty sequence, so when nothing matches an empty
                ' table is used instead.
                If filteredModule.Length > 0 Then
                    dtModule = filteredModule.CopyToDataTable
                End If
                Dim dtModuleView As New DataView(dtModule)

                ' The view has no filter or sort, so ToTable yields a copy of the rows in the same
                ' sorted order.
                dtModule = dtModuleView.ToTable
                ' Clearing and then merging replaces the module table's contents with only the
                ' filtered, sorted rows.
                pBLModules.Clear()
                pBLModules.Merge(dtModule)
                dtModule.Dispose()

                lstRoleModule.DataSource = pBLModules
                lstRoleModule.ExpandAll()

                If Not currentu Is Nothing Then
                    ' Focus is restored only if a node with the same Id exists in the rebound
                    ' tree.
                    If lstRoleModule.FindNodeByID(currentu.Id) IsNot Nothing Then
                        lstRoleModule.SetFocusedNode(lstRoleModule.FindNodeByID(currentu.Id))
                    End If
                End If

                ' Hidden here; lstRoleModule_Click shows it again when the selected submodule is
                ' the one compared against "selldor".
                Me.LookUpEditUserType.Visible = False
                ' Calls the click handler directly so the menu tree follows the restored module
                ' focus.
                lstRoleModule_Click(lstRoleModule, New System.EventArgs)

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' The exception is reported and False is returned, the same as a failed move.
            SD.Util.MyUtil.CatchException(ex)

            Return False
        End Try

    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport

    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm

        Return True
    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        ' The steps run in this order: header begin-save, header save, menu-security save,
        ' end-save. The first failure returns False and skips the steps after it, including
        ' EndSave.
        If Not MyUtil.BeginSave Then
            Return False
        End If
        If Not MyUtil.FormSave(True) Then
            Return False
        End If
        ' Clears the per-submodule filter left by lstRoleModule_Click, so the view no longer
        ' limits rows to one submodule before saving.
        pBLMenuSecurity.DefaultView.RowFilter = ""
        pBLMenuSecurity.MyUtil.LinkDataManip(pBLLoginName)

        If Not pBLMenuSecurity.MyUtil.Save(False) Then
            Return False
        End If
        If Not MyUtil.EndSave Then
            Return False
        End If
        Return True
    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.MainForm
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search

    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink
        ' The Try block is empty, so this method does nothing.
        Try
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex, "Error while setting up link", False, True)
        End Try
    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        ' No checks are made, so the form always validates once status errors are cleared.
        MyUtil.ClearStatusError()
        Dim blnIsValid As Boolean = True

        Return (blnIsValid)
    End Function

    Private Sub frmMenuSecurity_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            ' Must run before anything that uses pBLLoginName, including the MainSettings setter
            ' and FillBlankInForm.
            pBLLoginName = New BLLoginNames(pUserTypeSec)

            ' A profile-group edit gets its own title and its own security key; every other user
            ' type uses the plain menu-security ones.
            Me.Text = IIf(pUserTypeSec = BLLoginNames.UserType.ProfileGroup, "Profile Group Menu Security", "Menu Security")
            MyUtil.FillSecurity(MainSettings, IIf(pUserTypeSec = BLLoginNames.UserType.ProfileGroup, "MnuProfileGroupMenuSecurity", "MnuMenuSecurity"))
            ' The offline-mode column is shown for every user type except profile groups.
            LstClOfflineMode.Visible = (pUserTypeSec <> BLLoginNames.UserType.ProfileGroup)
            MyUtil.AddValidationControl(SdValidator1)
            MyUtil.AddErrorProviderControl(DxErrorProvider1)

            ' The login-names table becomes the header data, bound through
            ' BLLoginNamesBindingSource with uid as the key.
            MyUtil.InitializeForm(pBLLoginName, BLLoginNamesBindingSource, pBLLoginName.uidColumn, SdNavigatorBar1, SdStatus1)
            MyUtil.SetControlsMaxLength()
            MyUtil.UseMultiThread = False
            MyUtil.DefaultFocusControl = lstRoleModule


            ' Leaves an edit-only navigator: first, print, delete, add and search are hidden, and
            ' Edit is the starting button.
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.GoFirst)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.PrintClient)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Print)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Delete)

            SdNavigatorBar1.SetBeginButton(SD.SDNavigatorBar.NavigationType.Edit)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Add)
            SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Search)


            ' Lookup for the offline-mode column, which holds 0, 1 or 2. Only the names are
            ' displayed, because the Id column is hidden.
            Dim dtOfflineMode As DataTable = New DataTable
            dtOfflineMode.Columns.Add("Id", Type.GetType("System.Int32"))
            dtOfflineMode.Columns.Add("Name", Type.GetType("System.String"))
            dtOfflineMode.Rows.Add(0, "Online Only")
            dtOfflineMode.Rows.Add(1, "Offline Only")
            dtOfflineMode.Rows.Add(2, "Online and Offline")
            RepositoryItemLookUpEditOfflineMode.DataSource = dtOfflineMode.DefaultView
            RepositoryItemLookUpEditOfflineMode.ValueMember = "Id"
            RepositoryItemLookUpEditOfflineMode.DisplayMember = "Name"
            RepositoryItemLookUpEditOfflineMode.PopulateColumns()
            RepositoryItemLookUpEditOfflineMode.Columns("Id").Visible = False
            RepositoryItemLookUpEditOfflineMode.ShowHeader = False

            ' User-type filter for the "selldor" submodule, with codes S and C. The default is S,
            ' which lstRoleModule_Click compares with mnu_usertype.
            Dim dtUserType As New DataTable
            dtUserType.Columns.Add("Code", Type.GetType("System.String"))
            dtUserType.Columns.Add("Name", Type.GetType("System.String"))

            dtUserType.Rows.Add("S", "Salesman")
            dtUserType.Rows.Add("C", "Client")

            LookUpEditUserType.Properties.DataSource = dtUserType.DefaultView
            LookUpEditUserType.Properties.ValueMember = "Code"
            LookUpEditUserType.Properties.DisplayMember = "Name"
            LookUpEditUserType.Properties.Columns("Code").Visible = False
            LookUpEditUserType.Properties.ShowHeader = False
            ' Setting EditValue raises EditValueChanged, which runs lstRoleModule_Click; that
            ' handler returns at once while lstRoleModule has no focused node.
            LookUpEditUserType.EditValue = "S"
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex, "Error during load", False, True)
        End Try

    End Sub

    Private Sub lstRoleModule_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRoleModule.Click
        Try
            If lstRoleModule.FocusedNode Is Nothing Then Return
            Dim drM As DSInitialization.spwm_getModulesRow
            ' Maps the focused tree node back to its typed modules row through the bound
            ' DataRowView.
            drM = CType(CType(lstRoleModule.GetDataRecordByNode(lstRoleModule.FocusedNode), System.Data.DataRowView).Row, DSInitialization.spwm_getModulesRow)
            If drM Is Nothing Then Return

            Me.lstMenuByModuleRole.SuspendLayout()

            ' The filter is cleared before it is set again, so the menu view shows only rows of
            ' the selected submodule.
            pBLMenuSecurity.DefaultView.RowFilter = ""
            pBLMenuSecurity.DefaultView.RowFilter = "smod_id=" & drM.smod_id
            ' Menu rows are fetched only for a nonzero smod_id and only when none are cached yet.
            ' Each submodule is loaded once and stays in the table until FillBlankInForm recreates
            ' it.
            If Not drM.smod_id = 0 Then
                If pBLMenuSecurity.DefaultView.Count = 0 Then
                    ' Fetches the menu rows for the current company, the login's usrname and
                    ' issqlrole, and this submodule; they are added to the rows already held.
                    pBLMenuSecurity.Fill(MainSettings.CompanySeq, GetHeaderRow.usrname, GetHeaderRow.issqlrole, drM.smod_id)
                    pBLMenuSecurity.DefaultView.RowFilter = ""
                    pBLMenuSecurity.DefaultView.RowFilter = "smod_id=" & drM.smod_id
                End If
            End If

            ' The name check ignores case. For that submodule the filter is narrowed further, for
            ' example to "smod_id=5 and mnu_usertype = 'S'", and the user-type picker is shown.
            If drM.smod_name.ToString.ToLower = "selldor" Then
                pBLMenuSecurity.DefaultView.RowFilter &= " and mnu_usertype = '" & LookUpEditUserType.EditValue & "'"
                LookUpEditUserType.Visible = True
                lblUserType.Visible = True
            Else
                LookUpEditUserType.Visible = False
                lblUserType.Visible = False
            End If

            ' Rebinding after the filter change refreshes the tree; layout was suspended above to
            ' avoid redrawing part-way.
            Me.lstMenuByModuleRole.DataSource = pBLMenuSecurity
            Me.lstMenuByModuleRole.ResumeLayout()
            Me.lstMenuByModuleRole.ExpandAll()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Sub

    ''' <summary>
    ''' A column index of 0 or less adds nothing. Otherwise two whole-tree items are added, plus two
    ''' child items when the focused node has children.
    ''' </summary>
    Private Sub AddCustomContextMenu(ByVal HasChildren As Boolean, ByVal ColumnIndex As Integer)
        If ColumnIndex <= 0 Then Exit Sub
        Dim tspi As ToolStripItem

        tspi = CustomMnuContext.Items.Add("Select All")
        Dim CurCtxStruct As CustomMnuStructure
        CurCtxStruct.MnuType = CustomCtxMnuType.SelectAll
        CurCtxStruct.NodeSelected = Me.lstMenuByModuleRole.FocusedNode
        CurCtxStruct.SelectedColumn = Me.lstMenuByModuleRole.FocusedColumn.AbsoluteIndex
        ' The structure is boxed into Tag, so each item keeps its own copy; New resets the fields
        ' before each later item.
        tspi.Tag = CurCtxStruct
        AddHandler tspi.Click, AddressOf Me.CustomMenuToolStripMenuItem_Click

        tspi = CustomMnuContext.Items.Add("Deselect All")
        CurCtxStruct = New CustomMnuStructure
        CurCtxStruct.MnuType = CustomCtxMnuType.DeSelectAll
        CurCtxStruct.SelectedColumn = Me.lstMenuByModuleRole.FocusedColumn.AbsoluteIndex
        CurCtxStruct.NodeSelected = Me.lstMenuByModuleRole.FocusedNode
        tspi.Tag = CurCtxStruct
        AddHandler tspi.Click, AddressOf Me.CustomMenuToolStripMenuItem_Click

        If HasChildren Then
            tspi = CustomMnuContext.Items.Add("Select All Children")
            CurCtxStruct = New CustomMnuStructure
            CurCtxStruct.MnuType = CustomCtxMnuType.SelectAllChild
            CurCtxStruct.SelectedColumn = Me.lstMenuByModuleRole.FocusedColumn.AbsoluteIndex
            CurCtxStruct.NodeSelected = Me.lstMenuByModuleRole.FocusedNode
            tspi.Tag = CurCtxStruct
            AddHandler tspi.Click, AddressOf Me.CustomMenuToolStripMenuItem_Click

            tspi = CustomMnuContext.Items.Add("Deselect All Children")
            CurCtxStruct = New CustomMnuStructure
            CurCtxStruct.MnuType = CustomCtxMnuType.DeSelectAllChild
            CurCtxStruct.SelectedColumn = Me.lstMenuByModuleRole.FocusedColumn.AbsoluteIndex
            CurCtxStruct.NodeSelected = Me.lstMenuByModuleRole.FocusedNode
            tspi.Tag = CurCtxStruct
            AddHandler tspi.Click, AddressOf Me.CustomMenuToolStripMenuItem_Click
        End If
    End Sub

    ''' <summary>
    ''' Recursive, depth-first: writes 1 (checked) or 0 into the column for every node in Nodes and
    ''' all of their descendants.
    ''' </summary>
    Private Sub CheckUncheckNodes(ByVal Nodes As DevExpress.XtraTreeList.Nodes.TreeListNodes, ByVal ColumnIndex As Integer, ByVal IsChecked As Boolean)
        For Each CurrentNode As DevExpress.XtraTreeList.Nodes.TreeListNode In Nodes
            If IsChecked Then
                CurrentNode.SetValue(ColumnIndex, 1)
            Else
                CurrentNode.SetValue(ColumnIndex, 0)
            End If
            CheckUncheckNodes(CurrentNode.Nodes, ColumnIndex, IsChecked)
        Next


    End Sub

    Private Sub CustomMenuToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim tspi As ToolStripItem

        Try
            tspi = CType(sender, ToolStripItem)
            ' Unboxes the copy stored by AddCustomContextMenu.
            Dim CurCtxStruct As CustomMnuStructure = CType(tspi.Tag, CustomMnuStructure)
            If tspi.Tag Is Nothing Then Exit Sub

            ' The whole-tree actions start at the root nodes. The child actions first set the
            ' captured node itself, using Boolean True or False rather than 1 or 0, and then its
            ' descendants.
            If CurCtxStruct.MnuType = CustomCtxMnuType.DeSelectAll Then
                CheckUncheckNodes(Me.lstMenuByModuleRole.Nodes, CurCtxStruct.SelectedColumn, False)
            ElseIf CurCtxStruct.MnuType = CustomCtxMnuType.DeSelectAllChild Then
                CurCtxStruct.NodeSelected.SetValue(CurCtxStruct.SelectedColumn, False)
                CheckUncheckNodes(CurCtxStruct.NodeSelected.Nodes, CurCtxStruct.SelectedColumn, False)
            ElseIf CurCtxStruct.MnuType = CustomCtxMnuType.SelectAll Then
                CheckUncheckNodes(Me.lstMenuByModuleRole.Nodes, CurCtxStruct.SelectedColumn, True)
            ElseIf CurCtxStruct.MnuType = CustomCtxMnuType.SelectAllChild Then
                CurCtxStruct.NodeSelected.SetValue(CurCtxStruct.SelectedColumn, True)
                CheckUncheckNodes(CurCtxStruct.NodeSelected.Nodes, CurCtxStruct.SelectedColumn, True)
            End If
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Sub

    Private Sub lstMenuByModuleRole_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstMenuByModuleRole.Click

    End Sub

    ''' <summary>
    ''' Rebuilt on every opening from scratch. The menu is left empty in View status or when the
    ''' node tree has no focused node or column.
    ''' </summary>
    Private Sub FillContextMenu()
        CustomMnuContext.Items.Clear()
        If MyUtil.FormStatus = SD.FormManagementStatus.View Then Exit Sub
        If Me.lstMenuByModuleRole.FocusedNode Is Nothing Then Exit Sub
        If Me.lstMenuByModuleRole.FocusedColumn Is Nothing Then Exit Sub
        If Me.lstMenuByModuleRole.FocusedNode.HasChildren Then
            AddCustomContextMenu(True, Me.lstMenuByModuleRole.FocusedColumn.AbsoluteIndex)
        Else
            AddCustomContextMenu(False, Me.lstMenuByModuleRole.FocusedColumn.AbsoluteIndex)
        End If
    End Sub

    Private Sub lstMenuByModuleRole_FocusedNodeChanged(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.FocusedNodeChangedEventArgs) Handles lstMenuByModuleRole.FocusedNodeChanged

    End Sub

    Private Sub lstMenuByModuleRole_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstMenuByModuleRole.MouseClick

    End Sub

    Private Sub lstMenuByModuleRole_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstMenuByModuleRole.MouseDown

    End Sub

    ''' <summary>
    ''' A double-click on the module tree enters Edit through the navigator, unless the form is
    ''' already editing.
    ''' </summary>
    Private Sub lstRoleModule_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstRoleModule.DoubleClick
        If MyUtil.FormStatus = SD.FormManagementStatus.Edit Then
            Exit Sub
        End If
        Me.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
    End Sub

    Private Sub lstMenuByModuleRole_ShowTreeListMenu(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.TreeListMenuEventArgs) Handles lstMenuByModuleRole.ShowTreeListMenu

    End Sub

    Private Sub lstMenuByModuleRole_TreeListMenuItemClick(ByVal sender As Object, ByVal e As DevExpress.XtraTreeList.TreeListMenuItemClickEventArgs) Handles lstMenuByModuleRole.TreeListMenuItemClick

    End Sub

    ''' <summary>
    ''' Refilling here makes the items reflect the node and column focused at the moment the menu
    ''' opens.
    ''' </summary>
    Private Sub CustomMnuContext_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles CustomMnuContext.Opening
        FillContextMenu()
    End Sub

    Private Sub lstMenuByModuleRole_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstMenuByModuleRole.MouseUp
        ' Hit-tests the mouse-up point to find which column header, if any, was clicked.
        Dim tree As DevExpress.XtraTreeList.TreeList = TryCast(sender, DevExpress.XtraTreeList.TreeList)
        Dim p As New Point(e.X, e.Y)
        Dim info As DevExpress.XtraTreeList.TreeListHitInfo = tree.CalcHitInfo(p)
        If Not info.Column Is Nothing Then
            Dim viewInfo As DevExpress.XtraTreeList.ViewInfo.ColumnInfo = tree.ViewInfo.ColumnsInfo(info.Column)
            ' A 12x12 box inset 3 pixels from the header's top-left counts as its checkbox. With
            ' header bounds at left 100 and top 0, clicks with x from 103 to 114 and y from 3 to
            ' 14 hit it.
            Dim r As New Rectangle(viewInfo.Bounds.Left + 3, viewInfo.Bounds.Top + 3, 12, 12)
            If r.Contains(p) AndAlso MyUtil.FormStatus <> SD.FormManagementStatus.View Then
                'meaning checkbox on the header is clicked
                CheckUncheckNodes(Me.lstMenuByModuleRole.Nodes, info.Column.AbsoluteIndex, IIf(info.Column.AppearanceHeader.ForeColor = Color.Blue, True, False))
                info.Column.AppearanceHeader.ForeColor = IIf(info.Column.AppearanceHeader.ForeColor = Color.Blue, Color.BlueViolet, Color.Blue)
            End If
        End If
    End Sub

    ''' <summary>
    ''' Changing the user type reruns the module click, so the mnu_usertype filter is applied again
    ''' with the new code.
    ''' </summary>
    Private Sub LookUpEditUserType_EditValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LookUpEditUserType.EditValueChanged
        lstRoleModule_Click(lstRoleModule, New System.EventArgs)
    End Sub
End Class
