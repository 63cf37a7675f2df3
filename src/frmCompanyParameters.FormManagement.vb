' Implements the SD.IFormManagement contract so the shared form manager, which FormManagement
' hands back as MyUtil, can drive this company parameters screen through its blank-fill, add, edit
' and delete cycle. Header values come from MyUtil's current row, while the BLRecMop and BLRetMop
' grid views supply their focused rows. FillBlankInForm replaces both grid business objects, and
' EditForm fills the dual lists only when adding. LockUnlock then sets the panels, dual lists,
' template lookup and both grids from the status it is given.
Imports SD.Util
Imports System
Imports System.Data.SqlClient
Imports SD.Util.MyUtil
Imports SD.Util.UtilConst.MobileSalesWebService
Imports SD
Imports SD.Util.MobileSalesCoreWebService


Partial Public Class frmCompanyParameters
    Inherits DevExpress.XtraEditors.XtraForm
    Implements SD.IFormManagement

#Region " Public Properties "

    ''' <summary>
    ''' The getter falls back to SD.MainSettings.MySettings while the field is Nothing, so assigning
    ''' Nothing makes the next read return the shared settings again.
    ''' </summary>
    Public Property MainSettings() As SD.MainSettings
        Get
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
        End Set
    End Property

#End Region

#Region " Private Properties "

    ''' <summary>
    ''' WithEndEdit is passed straight to MyUtil.GetCurrentRow, and the row it returns is typed as
    ''' the company parameters row.
    ''' </summary>
    Private Function GetHeaderRow(Optional ByVal WithEndEdit As Boolean = False) As DSInitialization.spwm_FillCompanyParametersRow
        Return MyUtil.GetCurrentRow(WithEndEdit)
    End Function

    ''' <summary>
    ''' WithEndEdit is ignored here, and DirectCast throws InvalidCastException if the focused row
    ''' is of another type.
    ''' </summary>
    Private Function GetGridRow(Optional ByVal WithEndEdit As Boolean = False) As DSInitialization.spwm_FillRecMopRow

        Return DirectCast(BLRecMopGridView.GetFocusedDataRow, DSInitialization.spwm_FillRecMopRow)

    End Function

    ''' <summary>
    ''' Same as GetGridRow but for the BLRetMop grid, and its required WithEndEdit argument is also
    ''' unused.
    ''' </summary>
    Private Function GetRetGridRow(ByVal WithEndEdit As Boolean) As DSInitialization.spwm_FillRetMopRow

        Return DirectCast(BLRetMopGridView.GetFocusedDataRow, DSInitialization.spwm_FillRetMopRow)

    End Function

#End Region

#Region " Public Functions "

    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function

    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse


    End Function

    ''' <summary>
    ''' An exception from MyUtil.FormDelete is caught and reported as False, so the caller only ever
    ''' gets a success flag.
    ''' </summary>
    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete

        Try
            If Not MyUtil.FormDelete() Then
                Return False
            End If
        Catch ex As Exception
            Return False
        End Try
        Return True

    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm

        ' Adding puts focus on the company field, and editing puts it on Wa_nameTextEdit.
        If IsAdd Then
            CompanyTextEdit.Focus()
        Else
            Wa_nameTextEdit.Focus()
        End If

    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm

        ' The dual lists are filled only for a new record, and the method returns True in both
        ' cases.
        If IsAdd Then
            FillDualLists()
        End If
        Return True

    End Function

    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm

        ' Each old business object's MyUtil is cleared before the field is replaced, and the
        ' Nothing assignment between them is overwritten at once.
        pBLRecMop.MyUtil.Clear()
        pBLRecMop = Nothing
        pBLRecMop = New BLRecMop

        pBLRetMop.MyUtil.Clear()
        pBLRetMop = Nothing
        pBLRetMop = New BLRetMop

        Return True

    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap

    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement

        Return MyUtil

    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged


    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock

        ' The header panel gets True for Add or BeforeEdit, while every other panel gets True only
        ' for Add.
        MyUtil.LockUnlockControls(pnlHeader, FromAction = FormManagementStatus.Add Or FromAction = FormManagementStatus.BeforeEdit)
        MyUtil.LockUnlockControls(pnlProfiles, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(pnlProducts, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(pnlGeneral, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PnlDfMOP, FromAction = FormManagementStatus.Add)

        MyUtil.LockUnlockControls(pnlRetMOP, FromAction = FormManagementStatus.Add)

        'Panels
        MyUtil.LockUnlockControls(PanelControl1, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PanelControl2, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PanelControl3, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PanelControl4, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PanelControl5, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PanelControl6, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PanelControl7, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PanelControl8, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PanelControl9, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PanelControl10, FromAction = FormManagementStatus.Add)
        MyUtil.LockUnlockControls(PanelControl11, FromAction = FormManagementStatus.Add)

        'Dual Lists
        DualList1.Enabled = Not (FromAction = FormManagementStatus.Add)
        ' Both dual lists are enabled exactly when the status is not Add, which is the opposite of
        ' the flag passed to the panels.
        DualList2.Enabled = Not (FromAction = FormManagementStatus.Add)

        ' AndAlso checks that a header row exists before its column is read. For example, under
        ' Edit a row whose ExistsShelfStockCountTemplate value is 0 enables the lookup, while a
        ' value of 1 disables it.
        Par_ShelfStockCountTemplateByLookUpEdit.Enabled = FromAction <> FormManagementStatus.Add AndAlso _
                                                   (Not IsNothing(GetHeaderRow(False))) AndAlso _
                                                    SD.Util.MyUtil.IsNumberZero(GetHeaderRow(False).Item(pBLParam.ExistsShelfStockCountTemplateColumn.ColumnName))

        Dim StrBrands As String() = {""}
        ' Each grid is called twice, first with False and no list, then with the Add flag, True
        ' and StrBrands.
        MyUtil.LockUnlockGrid(BLRecMopGridControl, False, False, Nothing)
        MyUtil.LockUnlockGrid(BLRecMopGridControl, FromAction = FormManagementStatus.Add, True, StrBrands)

        MyUtil.LockUnlockGrid(BLRetMopGridControl, False, False, Nothing)
        MyUtil.LockUnlockGrid(BLRetMopGridControl, FromAction = FormManagementStatus.Add, True, StrBrands)

    End Sub

#End Region

End Class
