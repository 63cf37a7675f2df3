' Shows month-level records from BLVdraByMonth in a grid for a chosen date range, with the SD form
' framework driving the form through the IFormManagement methods. On load the form registers its
' security key, validator, error provider, binding source, navigator and status bar with the
' shared FormManagement helper, then sets the default dates. Browse checks the range and fills the
' table. Save passes rows whose deleted column is non-zero to DeleteSelectedRows and then reloads
' the same range. Most other interface members return True or do nothing, so those framework
' actions go ahead without form-specific work.
Imports SD.ClassManip

Public Class frmVdraByMonth
    Implements SD.IFormManagement
#Region "Attributes"
    ''' <summary>
    ''' Shared helper that the framework reaches through FormManagement(); it keeps the
    ''' registrations made in the Load handler.
    ''' </summary>
    Dim MyUtil As New SD.FormManagement(Me)
    ''' <summary>
    ''' Table the grid is bound to through BLVdraByMonthBindingSource; Browse and Save both refill
    ''' it from the current date pickers.
    ''' </summary>
    Private pBLVdraByMonth As New BLVdraByMonth
    Private _MainSettings As SD.MainSettings
#End Region

#Region "Properties"
    Public Property MainSettings() As SD.MainSettings
        Get
            ' Falls back to the global settings object when empty, so assigning Nothing makes the
            ' next read return SD.MainSettings.MySettings again.
            If _MainSettings Is Nothing Then
                _MainSettings = SD.MainSettings.MySettings
            End If
            Return _MainSettings
        End Get
        Set(ByVal value As SD.MainSettings)
            _MainSettings = value
        End Set
    End Property
    Private pHeaderRow As DataRow

    Private Function GetHeaderRow()
        Return pHeaderRow
    End Function

#End Region

#Region "Events"
    Private Sub frmVdraByMonth_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Security is looked up under the key MnuVdraByMonth, so this string must match the menu
        ' entry's key.
        MyUtil.FillSecurity(Me.MainSettings, "MnuVdraByMonth")
        MyUtil.AddValidationControl(Me.SdValidator1)
        MyUtil.AddErrorProviderControl(Me.DxErrorProvider1)
        DxErrorProvider1.ClearErrors()
        ' vdra_monthColumn is passed to the helper with the navigator and status bar that the
        ' helper drives.
        MyUtil.InitializeForm(pBLVdraByMonth, BLVdraByMonthBindingSource, pBLVdraByMonth.vdra_monthColumn, Me.SdNavigatorBar1, Me.SdStatus1)
        MyUtil.UseMultiThread = False
        grdVdraByMonth.ShowOnlyPredefinedDetails = True
        MyUtil.SDGrid.SetProperties(Me.BLVdraByMonthGridView, False, False, False, True, True, True, True, False)
        ' Adding, deleting, saving, viewing, printing, the inquiry filter and jumping to first or
        ' last are removed from the bar.
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.AddNew)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Delete)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.First)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Last)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Save)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.View)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Print)
        SdNavigatorBar1.HideButton(SD.SDNavigatorBar.NavigationType.Custom_InquiryFilter)
        ' The range defaults to the first of January of the login year through the login date, so
        ' a login in March shows January up to that March day.
        dtFromDate.DateTime = "01/01/" & AppSettings.GetSettings.LoginDate.Year
        dtTillDate.DateTime = AppSettings.GetSettings.LoginDate.Date
        dtFromDate.Focus()
    End Sub

#End Region

#Region "IFormManagement Implementation"
    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent
        Return True
    End Function

    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse
        MyUtil.ClearStatusError()
        ' Only the date parts are compared, so equal From and Till dates pass and load a single
        ' day, while a reversed range reports an error and leaves the table as it was.
        If dtFromDate.DateTime.Date > dtTillDate.DateTime.Date Then
            SdStatus1.AddError("Wrong Date Interval, From Date should be less then Till Date")
            Return False
        End If
        pBLVdraByMonth.Fill(dtFromDate.DateTime.Date, dtTillDate.DateTime.Date)
        Return True
    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete
        Return True
    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm
    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm
        Return True
    End Function

    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm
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
        ' Whether the grid is locked depends only on whether the form is entering add mode; the
        ' other arguments are fixed.
        MyUtil.LockUnlockGrid(grdVdraByMonth, FromAction = SD.FormManagementStatus.AddMode, True, Nothing)
    End Sub

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport
        Return True
    End Function

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor
        Return True
    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm
        Return True
    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save
        Try
            Dim DelRows As DataTable
            ' CopyToDataTable throws when no row is flagged, and the Catch turns that into False,
            ' so a save with nothing marked for deletion reports failure.
            DelRows = pBLVdraByMonth.Select("deleted <> 0").CopyToDataTable()

            pBLVdraByMonth.DataManip.OpenConnection()
            ' The connection is opened before DeleteSelectedRows and closed in the Finally block.
            If pBLVdraByMonth.DeleteSelectedRows(DelRows) = True Then
                ' The reload uses the pickers as they are now, so a range changed since the last
                ' Browse takes effect here.
                pBLVdraByMonth.Fill(dtFromDate.DateTime.Date, dtTillDate.DateTime.Date)
            Else
                Return False
            End If
        Catch ex As Exception
            ' Any exception is reported only as False; the Finally block still closes the
            ' connection, also when the code returns early.
            Return False
        Finally
            pBLVdraByMonth.DataManip.CloseConnection()
        End Try
        Return True
    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType
        Return SD.SDScreenMap.ScreenType.Browsing
    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search
        Return True
    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink

    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm
        ' Clears earlier status errors; no fields are checked, so validation returns True every
        ' time.
        MyUtil.ClearStatusError()
        Dim ReturnedValue As Boolean = True
        Return ReturnedValue
    End Function

#End Region

End Class
