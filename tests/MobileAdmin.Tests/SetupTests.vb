Imports System.Reflection
Imports System.Windows.Forms

''' <summary>
''' The Setup menu's screens on the test database, driven as a user drives them (navigator, F2
''' look-ups, lists, grid rows and buttons, the dialogs they open): general and company parameters,
''' the mobile definitions, menu security, report layouts, POS security, menu shortcuts,
''' group-of-users parameters.
''' </summary>
Public Class SetupTests

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so every test connects to the test
    ''' database and loads the general parameters before it opens its form.
    ''' </summary>
    Public Sub New()
        TestDatabase.Connect()
        AppSettings.GetSettings.LoadGeneralParameters()
    End Sub

#Region " General parameters (S1) "

    <Fact>
    Public Sub BannerImagesStayOneSetWhetherOrNotTheGalleryWasOpened()
        ' Each test opens its form with Show() and closes it in Finally, so a failed assertion
        ' never leaves a window open for the next test.
        Dim vForm As New frmGeneralParameters
        vForm.Show()
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' The Facebook URL gets a new GUID in "N" format (32 hex digits, no hyphens) on every
            ' run, so the record always has a change to save.
            vForm.Gp_FacebookURLTextEdit.EditValue = "https://facebook.example/" & Guid.NewGuid.ToString("N")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' Banners() joins one "URL OrderNb" pair per row, so this expected text means exactly
            ' one banner row exists before the gallery is opened.
            Assert.Equal("banner_spring.jpg 1", Banners())

            ' The gallery opened and closed as it was: its rows replace the set, once.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' The dialog's answer is set up before the button that opens it is clicked; here the
            ' gallery is closed with nothing changed.
            AnswerDialog("Image Gallery", Sub(vGallery) vGallery.Close())
            vForm.btnMainImages.PerformClick()
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' Being back in Browse shows that the save succeeded; a refused save leaves the form
            ' in Edit.
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
        Finally
            vForm.Close()
        End Try
        ' This is checked after Close, against the database. A second copy of the set would read
        ' "banner_spring.jpg 1|banner_spring.jpg 1".
        Assert.Equal("banner_spring.jpg 1", Banners())
    End Sub

    Private Shared Function Banners() As String
        ' The rows are ordered by OrderNb, which keeps the joined text stable for the string
        ' comparisons above.
        Return String.Join("|", Query("select URL, OrderNb from swm_Images where ScreenType = 4 order by OrderNb").AsEnumerable.Select(Function(r) r(0) & " " & r(1)))
    End Function

#End Region

#Region " Company parameters (S2) "

    <Fact>
    Public Sub CompanyParametersAreMadeForACompanyWithoutThemAndDeleted()
        Dim vForm As New frmCompanyParameters
        vForm.Show()
        Try
            ' A new record saved with no company must be refused, and the message must reach the
            ' status error list.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Add)
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Contains("Company cannot be empty", vForm.SdStatus1.ErrorList)

            ' The look-up offers only the companies without parameters: company 02.
            Pick(vForm.CompanyTextEdit, "Company", "02")
            ' The warehouse is picked by its name, but the saved column checked below holds the
            ' code W01.
            Pick(vForm.Wa_nameTextEdit, "Warehouse", "Central")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
            ' fk_Cmp_Seq 2 is the sequence of company 02, chosen above.
            Assert.Equal("W01", Scalar("select fk_df_wa_code from swm_c_param where fk_Cmp_Seq = 2"))

            ' 02 has no item fields: stepped to from 01, its list shows none of 01's.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.First)
            ' Moving First and then Next steps from 01 to 02. This checks that the selected
            ' item-field list is rebuilt and not carried over from the previous record.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Next)
            Assert.Empty(vForm.DualList1.lstSelected.Items)

            ' Its payment methods go with its parameters.
            Query("insert into swm_RecMop (fk_Cmp_seq, mp_name) values (@intCmpSeq, @strName); insert into swm_RetMop (fk_Cmp_seq, fk_mod_code) values (@intCmpSeq, @strMop)", 2, "Cash", "CASH")
            ' The Yes answer is queued before Delete, because Delete asks for confirmation.
            AnswerMessage("Yes")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Delete)
        Finally
            vForm.Close()
        End Try
        ' Scalar returns Nothing only when there is no row. The parameter record is therefore
        ' gone, not merely emptied.
        Assert.Null(Scalar("select fk_Cmp_Seq from swm_c_param where fk_Cmp_Seq = 2"))
        ' The two counts are added together in one query, so "0" proves that both MOP tables were
        ' cleared for company 2.
        Assert.Equal("0", Scalar("select (select count(*) from swm_RecMop where fk_Cmp_seq = @intCmpSeq) + (select count(*) from swm_RetMop where fk_Cmp_seq = @intCmpSeq)", 2))
    End Sub

    <Fact>
    Public Sub CompanyParametersKeepTheItemFieldsChosenInTheirLists()
        Dim vForm As New frmCompanyParameters
        vForm.Show()
        Try
            Dim vList As DualList = vForm.DualList1
            ' Flavour is the only item field that company 1 starts with.
            Assert.Equal({"Flavour"}, vList.lstSelected.Items.Cast(Of Object).Select(Function(i) i.ToString))
            ' With the cheques table present, post-dated cheques are a receipt type.
            Assert.Equal(4, CType(vForm.RepositoryItemLookUpEditType.DataSource, DataView).Count)

            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' The selection is set in the list of fields not yet chosen; the double-click below
            ' moves it to the chosen list.
            vList.lstDefault.SelectedItem = "Pack Size"
            ' Control.OnMouseDoubleClick is protected, so it is invoked through reflection to
            ' raise the event as a real double-click would. The arguments are the left button, 2
            ' clicks, x 5, y 5 and wheel delta 0.
            GetType(Control).GetMethod("OnMouseDoubleClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(vList.lstDefault, {New MouseEventArgs(MouseButtons.Left, 2, 5, 5, 0)})
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
        Finally
            vForm.Close()
        End Try
        ' The stored value is not sorted: ia_udf2 comes before ia_udf1, so the saved list keeps
        ' the order of the chosen list.
        Assert.Equal("ia_udf2,ia_udf1", Scalar("select par_ItemaUdf from swm_c_param where fk_Cmp_Seq = 1"))
    End Sub

    <Fact>
    Public Sub CompanyParametersRefuseDuplicateModesOfPayment()
        ' The row count is taken before anything changes, so the check at the end can show that
        ' the refused save wrote nothing.
        Dim vCount As String = Scalar("select count(*) from swm_RecMop")
        Dim vForm As New frmCompanyParameters
        vForm.Show()
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            Dim vRec As DataTable = CType(vForm.BLRecMopGridControl.DataSource, DataTable)
            ' Single throws unless exactly one Cheque row exists, which keeps the duplicate
            ' unambiguous.
            Dim vCheque As DataRow = vRec.Select("mp_name = 'Cheque'").Single
            ' The Cheque row is copied value by value. mp_seq and any expression column are left
            ' Nothing so that the new row gets its own key and computed values. All other fields
            ' match, which is why more than one duplicate rule fires.
            vRec.Rows.Add(vCheque.ItemArray.Select(Function(v, i) If(vRec.Columns(i).ColumnName = "mp_seq" OrElse vRec.Columns(i).Expression <> "", Nothing, v)).ToArray)
            Dim vRet As DataTable = CType(vForm.BLRetMopGridControl.DataSource, DataTable)
            Dim vCash As DataRow = vRet.Select("fk_mod_code = 'CASH'").First
            ' The retail row is copied by column rather than by ItemArray index. rm_seq and
            ' expression columns are again left Nothing.
            vRet.Rows.Add(vRet.Columns.Cast(Of DataColumn).Select(Function(c) If(c.ColumnName = "rm_seq" OrElse c.Expression <> "", Nothing, vCash(c))).ToArray)

            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' The form staying in Edit shows that the save was refused. The three messages come
            ' from one save, so the checks report every duplicate and do not stop at the first.
            Assert.Equal(SD.FormManagementStatus.Edit, vForm.FormManagement.FormStatus)
            Assert.Contains("Duplicate Receipt MOP Name: Cheque In Grid", vForm.SdStatus1.ErrorList)
            Assert.Contains("Duplicate Currency: USD Account: 5120 Auxiliary: BNK1 In Grid", vForm.SdStatus1.ErrorList)
            Assert.Contains("Duplicate Retail MOP : CASH Currency : USD In Grid", vForm.SdStatus1.ErrorList)
            ' Cancel drops the added rows before Close, so no pending edit remains.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Cancel)
        Finally
            vForm.Close()
        End Try
        ' An unchanged count shows that no duplicate receipt row reached the table.
        Assert.Equal(vCount, Scalar("select count(*) from swm_RecMop"))
    End Sub

#End Region

#Region " Sync mobile apps (S3) "

    <Fact>
    Public Sub SyncMobileAppsWritesTheDefinitionsTheProgramCarries()
        ' Both titles are changed first, so the test can pass only if the sync writes them back.
        Query("update sdn_Menus set mnu_title = 'Old Catalog' where mnu_id = 2001")
        Query("update sdn_StdReports set RptTitle = 'Old Receipt' where std_rpt_id = 2")
        ' OpenFromAssembly is set to the assembly that holds the form, so the definitions are read
        ' from this program's own assembly.
        Dim vForm As New frmSyncMobileApps With {.OpenFromAssembly = GetType(frmSyncMobileApps).Assembly}
        vForm.Show()
        Try
            ' adjAll is expected to tick both the menus and the reports option; the assertion
            ' checks this before running.
            vForm.adjAll.PerformClick()
            Assert.True(vForm.adjMenus.Checked AndAlso vForm.adjReport.Checked)
            vForm.BtnRun.PerformClick()
        Finally
            vForm.Close()
        End Try
        ' The titles that were changed above are restored to the values the program carries.
        Assert.Equal("Catalog", Scalar("select mnu_title from sdn_Menus where mnu_id = 2001"))
        Assert.Equal("Receipt", Scalar("select RptTitle from sdn_StdReports where std_rpt_id = 2"))
    End Sub

#End Region

#Region " Menu security (S4, S5) "

    <Fact>
    Public Sub MenuSecurityGrantsAMenuToAUser()
        ' UserTypeSec selects which kind of login the form browses. With SQL the first record is
        ' the login mobileadmin.
        Dim vForm As New frmMenuSecurity With {.UserTypeSec = BLLoginNames.UserType.SQL}
        vForm.Show()
        Try
            Assert.Equal("mobileadmin", vForm.FormManagement.GetCurrentRow()("usrname"))
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' The rights list is filled for a module only after its node is clicked, so the click
            ' comes before the context menu is used.
            ClickModule(vForm, "ShelfDor")
            ContextMenuItem(vForm, "sec_viewing", "Select All")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' After the save the record is shown again. Exactly one ShelfDor row shows that the
            ' reload does not append the modules a second time.
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
            ' The record shown again lists each module once.
            Assert.Single(CType(vForm.lstRoleModule.DataSource, DataTable).Select("smod_name = 'ShelfDor'"))
        Finally
            vForm.Close()
        End Try
        ' Company 1 and login mobileadmin narrow this to the one row written by "Select All" on
        ' sec_viewing.
        Assert.Equal("1", Scalar("select sec_viewing from sdn_MenuSecurity where sec_cmp_seq = 1 and fk_mnu_id = 4001 and sec_code = 'mobileadmin'"))
    End Sub

    <Fact>
    Public Sub ProfileGroupMenuSecurityGrantsAMenuAndItsChildren()
        ' With ProfileGroup the form browses groups, and the first group is Van Sellers.
        Dim vForm As New frmMenuSecurity With {.UserTypeSec = BLLoginNames.UserType.ProfileGroup}
        vForm.Show()
        Try
            Assert.Equal("Van Sellers", vForm.FormManagement.GetCurrentRow()("usrname"))
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' The module's own node lists nothing; the app's node lists its salesman menus.
            ClickModule(vForm, "Mobile Apps")
            ' Mobile Apps is clicked first and SellDor second, so the list the test uses is the
            ' app's list of salesman menus.
            ClickModule(vForm, "SellDor")
            vForm.lstMenuByModuleRole.FocusedNode = FindNode(vForm.lstMenuByModuleRole, "mnu_name", "Sales")
            ' Only the focused Sales node and the nodes under it should receive sec_deleting.
            ContextMenuItem(vForm, "sec_deleting", "Select All Children")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
        Finally
            vForm.Close()
        End Try
        ' Each pair reads "menu id:sec_deleting". Menus 1000 to 1004 get 1 and 1005 stays 0, so
        ' the grant stops at the end of the Sales branch.
        Assert.Equal("1000:1|1001:1|1002:1|1003:1|1004:1|1005:0", String.Join("|", Query("select fk_mnu_id, sec_deleting from sdn_MenuSecurity where sec_code = 'Van Sellers' and fk_mnu_id <= 1005 order by fk_mnu_id").AsEnumerable.Select(Function(r) r(0) & ":" & r(1))))
    End Sub

    <Fact>
    Public Sub ProfileGroupMenuSecurityShowsTheNextGroupsOwnRights()
        Dim vForm As New frmMenuSecurity With {.UserTypeSec = BLLoginNames.UserType.ProfileGroup}
        vForm.Show()
        Try
            ClickModule(vForm, "SellDor")
            ' The test moves to Pre-Sellers without editing, then clicks SellDor again so the
            ' rights list is reloaded for the new group.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Next)
            Assert.Equal("Pre-Sellers", vForm.FormManagement.GetCurrentRow()("usrname"))
            ClickModule(vForm, "SellDor")
            Dim vRows As DataRow() = CType(vForm.lstMenuByModuleRole.DataSource, DataTable).Select("mnu_name = 'Sales'")
            ' Exactly one Sales row is expected, owned by Pre-Sellers with viewing 0. Rows left
            ' over from Van Sellers would add extra entries to the joined text.
            Assert.Equal("Pre-Sellers 0", String.Join("|", vRows.Select(Function(r) r("sec_code") & " " & r("sec_viewing"))))
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub MenuSecurityKeepsTheModulesInTheirOrderOnEveryMove()
        Dim vForm As New frmMenuSecurity With {.UserTypeSec = BLLoginNames.UserType.SQL}
        vForm.Show()
        Try
            ' The order is checked on the first record and again after one Next. The Next taken
            ' after the second check is not asserted.
            For i As Integer = 1 To 2
                ' Nodes(0).Nodes are the children of the first root node, and they must come in
                ' the same order each time.
                Assert.Equal("Calia|JobDor|ShelfDor", String.Join("|", vForm.lstRoleModule.Nodes(0).Nodes.Select(Function(n) n.GetValue("smod_name"))))
                vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Next)
            Next
        Finally
            vForm.Close()
        End Try
    End Sub

    Private Shared Sub ClickModule(ByVal Form As frmMenuSecurity, ByVal Name As String)
        ' Both the focus and the click are needed: the focus picks the node, and the click raises
        ' the form's reaction to it.
        Dim vTree As DevExpress.XtraTreeList.TreeList = Form.lstRoleModule
        ' FindNode returns Nothing when no node has that name, which leaves no node focused.
        vTree.FocusedNode = FindNode(vTree, "smod_name", Name)
        ' Control.OnClick is protected, so reflection raises the Click event on the tree without a
        ' real mouse click.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(vTree, {EventArgs.Empty})
    End Sub

    ''' <summary>The rights list's context menu opened on a column, and one of its items taken.</summary>
    Private Shared Sub ContextMenuItem(ByVal Form As frmMenuSecurity, ByVal Field As String, ByVal Item As String)
        ' The focused column decides which right the menu item applies to.
        Form.lstMenuByModuleRole.FocusedColumn = Form.lstMenuByModuleRole.Columns(Field)
        Form.CustomMnuContext.Show(Form.lstMenuByModuleRole, Drawing.Point.Empty)
        ' First throws InvalidOperationException when no item has that exact text.
        Form.CustomMnuContext.Items.Cast(Of ToolStripItem).First(Function(i) i.Text = Item).PerformClick()
        ' The menu is closed so that it does not stay open for the next step.
        Form.CustomMnuContext.Close()
    End Sub

#End Region

#Region " Report layout by company (S6) "

    <Fact>
    Public Sub ReportLayoutByCompanyAddsACompanyLayoutAndRemovesIt()
        Dim vForm As New frmReportLayoutByCompany
        vForm.Show()
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Add)
            ' Add puts this form straight into Edit.
            Assert.Equal(SD.FormManagementStatus.Edit, vForm.FormManagement.FormStatus)
            vForm.lstMenusStd.FocusedNode = FindNode(vForm.lstMenusStd, "mnu_name", "Invoices")
            ' Both the menu and the standard layout row must be focused before the Add cell is
            ' clicked, because the copy is made from the focused row.
            FocusRow(vForm.GridView1, "rpttitle", "Invoice")

            ' The copy's dialog refuses an empty title, then takes one.
            AnswerDialog("Report Layout", Sub(vView)
                                              Dim vLayout As frmReportLayoutView = CType(vView, frmReportLayoutView)
                                              vLayout.txtRptTitle.EditValue = ""
                                              vLayout.btnOk.PerformClick()
                                              Assert.Contains("Check Report Layout Fields Have Errors", vLayout.SdStatus1.ErrorList)
                                              vLayout.txtRptTitle.EditValue = "Invoice Cedar"
                                              vLayout.btnOk.PerformClick()
                                          End Sub)
            ' The last argument is True, as in the other ClickCell calls.
            ClickCell(vForm.GridView1, vForm.GridView1.FocusedRowHandle, vForm.colAdd, True)
            ' After the dialog the keyboard focus is back in the grid, where Ctrl+S reaches the Save.
            Assert.True(vForm.GridView1.GridControl.ContainsFocus)
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' rptisspecial is a bit column, and Convert.ToString turns it into "True".
            Assert.Equal("True", Scalar("select rptisspecial from swm_ReportLayout where rptcmpseq = 1 and rpttitle = 'Invoice Cedar'"))
            ' The copied sub-report belongs to the saved layout.
            Assert.Equal("Invoice Lines", Scalar("select s.subrpttitle from sdn_SubReportLayout s join swm_ReportLayout r on r.rptcmpseq = s.subrptcmpseq and r.rptseq = s.subrptreportseq where r.rpttitle = @strTitle", "Invoice Cedar"))
            ' The Invoices menu is listed once after the save.
            Assert.Single(CType(vForm.lstMenusStd.DataSource, DataTable).Select("mnu_name = 'Invoices'"))

            ' A company layout is removed with Ctrl+R.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Add)
            vForm.lstMenusStd.FocusedNode = FindNode(vForm.lstMenusStd, "mnu_name", "Invoices")
            FocusRow(vForm.GridView1, "rpttitle", "Invoice Cedar")
            ' The key handler is called directly through reflection with the grid as sender.
            ' KeyData is Control plus R.
            Handler(vForm, "GridView1_KeyDown", vForm.GridView1, New KeyEventArgs(Keys.Control Or Keys.R))
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
        Finally
            vForm.Close()
        End Try
        ' Checked after Close: no layout with that title is left in any company.
        Assert.Null(Scalar("select rptseq from swm_ReportLayout where rpttitle = 'Invoice Cedar'"))
        ' The standard layouts copied for the company at the first save are stored once.
        Assert.Equal("2", Scalar("select count(*) from swm_ReportLayout where rptcmpseq = 1 and menuid = 1001"))
    End Sub

#End Region

#Region " POS security, menu shortcuts, group of users (S7, S8, S9) "

    <Fact>
    Public Sub PosSoSecurityActivatesAPointOfSale()
        Dim vForm As New frmPosSoSecurity
        vForm.Show()
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            FocusRow(vForm.BLSecSOPosGridView, "fk_ps_code", "P02")
            ' The flag is written straight into the focused DataRow, which the save then sends to
            ' the database.
            vForm.BLSecSOPosGridView.GetFocusedDataRow()("sp_active") = True
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
        Finally
            vForm.Close()
        End Try
        ' Convert.ToString turns the bit value into "True".
        Assert.Equal("True", Scalar("select sp_active from swm_SecSOPos where fk_cmp_seq = 1 and fk_ps_code = 'P02'"))
    End Sub

    <Fact>
    Public Sub MenuShortcutsTemplateIsMadeWithItsRulesAndDeleted()
        Dim vForm As New frmMenuShortcuts
        vForm.Show()
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Add)
            ' An empty template must fail on both rules, the name and the empty grid, in one save.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Contains("Name cannot be empty", vForm.SdStatus1.ErrorList)
            Assert.Contains("Please Fill Items In The Grid", vForm.SdStatus1.ErrorList)

            vForm.Msh_nameTextEdit.EditValue = "Van Seller Shortcuts"
            Dim vMenus As DevExpress.XtraGrid.Views.Grid.GridView = vForm.BLAllMenuShortcutsDetailGridView
            ' Rows 0 to 7 of the list of all menus are moved across one by one, which gives eight
            ' shortcuts, the limit. The sender is Nothing, so the handler works from the focused
            ' row.
            For vRow As Integer = 0 To 7
                vMenus.FocusedRowHandle = vRow
                Handler(vForm, "RepositoryItemButtonEditMove_ButtonClick", Nothing, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(vForm.RepositoryItemButtonEditMove.Buttons(0)))
            Next
            ' A ninth move must be refused with the limit message.
            vMenus.FocusedRowHandle = 8
            Assert.Equal("You can have at most 8 Menu Shortcuts", MessageOf(Sub() Handler(vForm, "RepositoryItemButtonEditMove_ButtonClick", Nothing, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(vForm.RepositoryItemButtonEditMove.Buttons(0)))))
            ' Row 0 is already in the template, so it must be refused as a duplicate before the
            ' limit is reached.
            vMenus.FocusedRowHandle = 0
            Assert.Equal("Menu Already Exists in the Menu Shortcuts Grid", MessageOf(Sub() Handler(vForm, "RepositoryItemButtonEditMove_ButtonClick", Nothing, New DevExpress.XtraEditors.Controls.ButtonPressedEventArgs(vForm.RepositoryItemButtonEditMove.Buttons(0)))))

            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' Van Seller Shortcuts already exists with ID 1, so the first name is refused; the
            ' template is then renamed.
            Assert.Contains("Duplicate Menu Shortcut Name with Shortcut ID: 1", vForm.SdStatus1.ErrorList)
            vForm.Msh_nameTextEdit.EditValue = "Presales Shortcuts"
            ' The last shortcut goes up one place.
            vForm.BLMenuShortcutsDetailGridView.FocusedRowHandle = 7
            ' The menu id is kept, so the moved row can still be found after its order changes.
            Dim vLast As String = vForm.BLMenuShortcutsDetailGridView.GetFocusedDataRow()("fk_mnu_id").ToString
            vForm.btnUp.PerformClick()
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
            Dim vId As String = Scalar("select msh_id from swm_MenuShortcutsHeader where msh_name = 'Presales Shortcuts'")
            Assert.Equal(8, Query("select msd_id from swm_MenuShortcutsDetail where fk_msh_id = @intId", vId).Rows.Count)
            ' There are eight shortcuts, so the 7 expected after one step up means the orders run
            ' from 1, with the last one at 8.
            Assert.Equal("7", Scalar("select msd_order from swm_MenuShortcutsDetail where fk_msh_id = @intId and fk_mnu_id = @intMenu", vId, vLast))

            ' A shortcut is removed with its Delete button: in the main window the screen is narrower
            ' and the button lies past the grid's right edge until the grid is scrolled.
            vForm.Width = 1190
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            Dim vBar As HScrollBar = vForm.BLMenuShortcutsDetailGridControl.Controls.OfType(Of DataGridView).First.Controls.OfType(Of HScrollBar).First
            ' ScrollBar.OnScroll is protected. The value Maximum - LargeChange + 1 is the furthest
            ' a user can scroll, so the scroll reaches the grid's right edge.
            GetType(ScrollBar).GetMethod("OnScroll", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(vBar, {New ScrollEventArgs(ScrollEventType.SmallIncrement, vBar.Maximum - vBar.LargeChange + 1)})
            ' The Yes answer is queued before the Delete cell is clicked, because that click asks
            ' for confirmation.
            AnswerMessage("Yes")
            ClickCell(vForm.BLMenuShortcutsDetailGridView, 0, vForm.colDelete, True)
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' Eight rows less the deleted one leaves seven.
            Assert.Equal(7, Query("select msd_id from swm_MenuShortcutsDetail where fk_msh_id = @intId", vId).Rows.Count)

            AnswerMessage("Yes")
            ' Deleting the whole template also asks for confirmation, answered by the Yes queued
            ' just before.
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Delete)
            Assert.Null(Scalar("select msh_id from swm_MenuShortcutsHeader where msh_name = 'Presales Shortcuts'"))
        Finally
            vForm.Close()
        End Try
    End Sub

    <Fact>
    Public Sub GroupOfUsersTakesAMenuShortcutsTemplate()
        Dim vForm As New frmGrpOfUsersParams
        vForm.Show()
        Try
            Assert.Equal("mobileadmin", vForm.FormManagement.GetCurrentRow()("usrname"))
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' The template is picked by the text "Van"; the saved key checked below is 1.
            Pick(vForm.SellDor_msh_nameTextEdit, "Menu Shortcuts", "Van")
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
        Finally
            vForm.Close()
        End Try
        ' Company 1 and gup_code mobileadmin name the one group row the save updates.
        Assert.Equal("1", Scalar("select fk_SellDor_msh_id from swm_GrpOfUsersParams where fk_cmp_seq = 1 and gup_code = 'mobileadmin'"))
    End Sub

#End Region

#Region " Helpers "

    ''' <summary>A handler of the form, run as its control's event runs it.</summary>
    Private Shared Sub Handler(ByVal Form As Form, ByVal Name As String, ParamArray Arguments() As Object)
        ' GetMethod searches public and non-public instance methods. A name that does not exist
        ' gives Nothing, and Invoke then throws NullReferenceException.
        Dim vMethod As MethodInfo = Form.GetType.GetMethod(Name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public)
        ' With no arguments, sender and e are both passed as Nothing. Otherwise the arguments go
        ' through unchanged in order, so callers pass the sender first.
        If Arguments.Length = 0 Then Arguments = {Nothing, Nothing}
        vMethod.Invoke(Form, Arguments)
    End Sub

    ''' <summary>The tree's node whose row holds that value in the field.</summary>
    Private Shared Function FindNode(ByVal Tree As DevExpress.XtraTreeList.TreeList, ByVal Field As String, ByVal Value As String, Optional ByVal Nodes As DevExpress.XtraTreeList.Nodes.TreeListNodes = Nothing) As DevExpress.XtraTreeList.Nodes.TreeListNode
        ' The search goes depth-first, a node before its children, and returns the first match in
        ' tree order.
        For Each vNode As DevExpress.XtraTreeList.Nodes.TreeListNode In If(Nodes, Tree.Nodes)
            ' Convert.ToString turns DBNull into an empty string, and numbers are compared as
            ' text.
            If Convert.ToString(CType(Tree.GetDataRecordByNode(vNode), DataRowView)(Field)) = Value Then Return vNode
            Dim vChild As DevExpress.XtraTreeList.Nodes.TreeListNode = FindNode(Tree, Field, Value, vNode.Nodes)
            ' A match found under a child is returned at once, which ends the search at every
            ' level.
            If vChild IsNot Nothing Then Return vChild
        Next
        Return Nothing
    End Function

    ''' <summary>The text of the message box the action shows (answered with OK).</summary>
    Private Shared Function MessageOf(ByVal Action As Action) As String
        Dim vText As String = Nothing
        ' The message box is answered with OK, and its text is stored in vText. vText stays
        ' Nothing if the action shows no message.
        AnswerMessage("OK", Sub(t) vText = t)
        Action()
        Return vText
    End Function

    Private Shared Function Scalar(ByVal Sql As String, ParamArray Values() As Object) As String
        Dim vTable As DataTable = Query(Sql, Values)
        ' No rows gives Nothing. A NULL in the first cell gives an empty string through
        ' Convert.ToString, so Assert.Null can only detect a missing row.
        If vTable.Rows.Count = 0 Then Return Nothing
        Return Convert.ToString(vTable.Rows(0)(0))
    End Function

#End Region

End Class
