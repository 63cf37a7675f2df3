''' <summary>
''' Overview of every news/event or every service (NewsServices) with the sub-items of the
''' focused one. A double-click opens the item in frmNewsEvents.
''' </summary>
Public Class frmNewsEventsList
    Private pNewsServices As BLNewsEvents.ScreenType = BLNewsEvents.ScreenType.NewsEvents
    Private pBLNewsEvents As BLNewsEvents
    Private pBLSubNewsEvents As BlSubNewsEvents

    ''' <summary>
    ''' Set on an open overview (the print preview of frmNewsEvents shows the default instance
    ''' again), the lists are read again for that type.
    ''' </summary>
    Public Property NewsServices() As BLNewsEvents.ScreenType
        Get
            Return pNewsServices
        End Get
        Set(ByVal value As BLNewsEvents.ScreenType)
            pNewsServices = value
            If pBLNewsEvents IsNot Nothing Then FillLists()
        End Set
    End Property

    Private Sub frmNewsEventsList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        FillLists()
    End Sub

    Private Sub FillLists()
        Try
            Me.Text = CStr(IIf(pNewsServices = BLNewsEvents.ScreenType.Services, "Services Overview", "News / Events Overview"))
            ' As in frmNewsEvents: a till date only for news/events, where the date is the from date.
            colSubTillDate.Visible = pNewsServices = BLNewsEvents.ScreenType.NewsEvents
            colSubDate.Caption = CStr(IIf(pNewsServices = BLNewsEvents.ScreenType.NewsEvents, "From Date", "Date"))
            pBLNewsEvents = New BLNewsEvents(pNewsServices)
            pBLSubNewsEvents = New BlSubNewsEvents(CType(pNewsServices, BlSubNewsEvents.ScreenType))
            pBLNewsEvents.Fill(BLNewsEvents.Status.All)
            pBLSubNewsEvents.Fill(BLNewsEvents.Status.All)
            NewsEventsBindingSource.DataSource = pBLNewsEvents
            SubNewsEventsBindingSource.DataSource = pBLSubNewsEvents
            ShowSubItems()
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try
    End Sub

    Private Sub ShowSubItems()
        Dim dr As DataRow = grvNewsEvents.GetFocusedDataRow
        ' Only the sub-items of the focused item are listed.
        SubNewsEventsBindingSource.Filter = pBLSubNewsEvents.ParentIDColumn.ColumnName & " = " & CStr(IIf(dr Is Nothing, "0", dr.Item(pBLNewsEvents.IDColumn).ToString))
    End Sub

    Private Sub grvNewsEvents_FocusedRowChanged(ByVal sender As Object, ByVal e As DevExpress.XtraGrid.Views.Base.FocusedRowChangedEventArgs) Handles grvNewsEvents.FocusedRowChanged
        If pBLSubNewsEvents IsNot Nothing Then ShowSubItems()
    End Sub

    Private Sub grvNewsEvents_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grvNewsEvents.DoubleClick
        Dim dr As DataRow = grvNewsEvents.GetFocusedDataRow
        If dr Is Nothing Then Exit Sub
        Dim RunForms As New AppRunForm(Me.MdiParent)
        RunForms.OpenNewsServices(pNewsServices, CDbl(dr.Item(pBLNewsEvents.IDColumn)))
    End Sub

End Class
