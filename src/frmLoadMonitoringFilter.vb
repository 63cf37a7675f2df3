''' <summary>
''' Lets the user pick a saved monitoring filter from a read-only grid and hands the choice back
''' through the MonitoringFilter property. The caller must assign that property before showing the
''' form, because Load fills the grid from its LoadFilter result. Double-clicking a row copies that
''' row's columns into the same object and closes with OK. Escape closes with Cancel and leaves the
''' object's fields as they were, so the caller should read the property only after an OK result.
''' </summary>
Public Class frmLoadMonitoringFilter

    Property MonitoringFilter() As blMonitoringFilter
        Get
            Return _blMonitoringFilter
        End Get
        Set(ByVal value As blMonitoringFilter)
            _blMonitoringFilter = value
        End Set
    End Property
    ''' <summary>
    ''' The form never creates this object; it only fills in the instance the caller supplied.
    ''' </summary>
    Private _blMonitoringFilter As blMonitoringFilter

    Private Sub frmLoadMonitoringFilter_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then

            ' Cancel tells a ShowDialog caller that no filter was chosen.
            DialogResult = Windows.Forms.DialogResult.Cancel
            Close()

        End If
    End Sub

    Private Sub frmLoadMonitoringFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grdFilters.DataSource = MonitoringFilter.LoadFilter
        ' The grid is read-only so that a double-click selects the row instead of opening a cell
        ' editor.
        grvFilters.OptionsBehavior.Editable = False
    End Sub

    Private Sub grvFilters_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grvFilters.DoubleClick
        ' With no focused data row, such as on an empty grid, the dialog stays open and the object
        ' is left untouched.
        If grvFilters.GetFocusedDataRow() Is Nothing Then Exit Sub

        ' CInt, CStr and CDate throw on a DBNull value, so these columns must hold data for the
        ' copy to finish.
        MonitoringFilter.fk_cmp_seq = CInt(grvFilters.GetFocusedDataRow().Item("fk_cmp_seq"))
        MonitoringFilter.Seq = CInt(grvFilters.GetFocusedDataRow().Item("mf_Seq"))
        MonitoringFilter.ModuleId = CInt(grvFilters.GetFocusedDataRow().Item("mf_Module"))
        MonitoringFilter.TrxType = CInt(grvFilters.GetFocusedDataRow().Item("mf_TrxType"))
        MonitoringFilter.Name = CStr(grvFilters.GetFocusedDataRow().Item("mf_name"))
        MonitoringFilter.Description = CStr(grvFilters.GetFocusedDataRow().Item("mf_description"))
        MonitoringFilter.User = CStr(grvFilters.GetFocusedDataRow().Item("mf_User"))
        MonitoringFilter.OriginalUser = CStr(grvFilters.GetFocusedDataRow().Item("mf_originalUser"))
        MonitoringFilter.Filters = CStr(grvFilters.GetFocusedDataRow().Item("mf_Filters"))
        MonitoringFilter.FiltersDisplay = CStr(grvFilters.GetFocusedDataRow().Item("mf_FiltersDisplay"))
        MonitoringFilter.DbFields = CStr(grvFilters.GetFocusedDataRow().Item("mf_DbFields"))
        ' ToString turns a DBNull data area into an empty string, where the CStr casts around it
        ' would throw.
        MonitoringFilter.DbDataArea = grvFilters.GetFocusedDataRow().Item("mf_DbDataArea").ToString()
        MonitoringFilter.AddUser = CStr(grvFilters.GetFocusedDataRow().Item("mf_addUser"))
        MonitoringFilter.AddDate = CDate(grvFilters.GetFocusedDataRow().Item("mf_addDate"))
        MonitoringFilter.UpdateUser = CStr(grvFilters.GetFocusedDataRow().Item("mf_updateUser"))
        MonitoringFilter.UpdateDate = CDate(grvFilters.GetFocusedDataRow().Item("mf_updateDate"))

        ' OK is set only after every field has been copied, so an exception above leaves the
        ' dialog open without a result.
        DialogResult = Windows.Forms.DialogResult.OK

        Close()

    End Sub
End Class
