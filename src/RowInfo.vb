''' <summary>
''' Pairs a DevExpress grid view with a row handle inside it; both are set by the constructor and
''' remain publicly writable.
''' </summary>
Public Class RowInfo
    Public View As DevExpress.XtraGrid.Views.Grid.GridView
    Public RowHandle As Integer
    Public Sub New(ByVal viewValue As DevExpress.XtraGrid.Views.Grid.GridView, ByVal rowHandleValue As Integer)
        RowHandle = rowHandleValue
        View = viewValue
    End Sub
End Class
