Imports System.Windows.Forms
Imports DevExpress.XtraGrid.Columns
Imports DevExpress.XtraGrid.Views.Base
Imports DevExpress.XtraGrid.Views.Grid

Namespace SD

    ''' <summary>
    ''' Grid helper of a FormManagement (FormManagement.SDGrid): grid options, and the keyboard
    ''' row commands of the data forms' grids (Ctrl+N a new row linked to the header, Ctrl+R
    ''' removes the focused row).
    ''' </summary>
    Public Class SDFormGrid

#Region " Attributes "
        Private pFormManagement As FormManagement
        Private pLockedViews As New HashSet(Of ColumnView)
#End Region

        Friend Sub New(ByVal Owner As FormManagement)
            pFormManagement = Owner
        End Sub

#Region " Methods "
        Public Sub SetProperties(ByVal View As GridView, ByVal ShowGroupPanel As Boolean, ByVal ShowAutoFilterRow As Boolean, ByVal ShowFooter As Boolean, _
                                 Optional ByVal ColumnAutoWidth As Boolean = True, Optional ByVal AllowSort As Boolean = True, _
                                 Optional ByVal AllowGroup As Boolean = True, Optional ByVal Editable As Boolean = True, _
                                 Optional ByVal RowAutoHeight As Boolean = False)
            If View Is Nothing Then Exit Sub
            View.OptionsView.ShowGroupPanel = ShowGroupPanel
            View.OptionsView.ShowAutoFilterRow = ShowAutoFilterRow
            View.OptionsView.ShowFooter = ShowFooter
            View.OptionsView.ColumnAutoWidth = ColumnAutoWidth
            View.OptionsView.RowAutoHeight = RowAutoHeight
            View.OptionsCustomization.AllowSort = AllowSort
            View.OptionsCustomization.AllowGroup = AllowGroup
            View.OptionsBehavior.Editable = Editable
        End Sub

        ''' <summary>
        ''' "N" for Ctrl+N (new row), "R" for Ctrl+R (remove row), "" for any other key.
        ''' </summary>
        Public Function GetGridKeyPress(ByVal View As GridView, ByVal e As KeyEventArgs) As String
            If e Is Nothing OrElse Not e.Control OrElse e.Alt Then Return ""
            Select Case e.KeyCode
                Case Keys.N
                    Return "N"
                Case Keys.R
                    Return "R"
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Runs the row command of the key. Ctrl+N adds a row to the grid's table (its key columns
        ''' taken from HeaderRow through the relation RelationName made by LinkTable), focuses it on
        ''' FieldName and returns it in NewRow; Ctrl+R deletes the focused row and, when the grid's
        ''' table is the parent of RelationName, its child rows. Returns "N", "R", or "" when
        ''' nothing was done (other key, grid locked, no table).
        ''' </summary>
        Public Function GridKeyPress(ByVal View As GridView, ByVal e As KeyEventArgs, ByVal FieldName As String, ByVal HeaderRow As DataRow, _
                                     ByVal RelationName As String, Optional ByRef NewRow As DataRow = Nothing) As String
            Dim Key As String = GetGridKeyPress(View, e)
            If Key = "" OrElse View Is Nothing OrElse pLockedViews.Contains(View) Then Return ""
            Dim Table As DataTable = GetViewTable(View)
            If Table Is Nothing Then Return ""
            Dim Relation As DataRelation = Nothing
            If Not String.IsNullOrEmpty(RelationName) AndAlso pFormManagement.LinkDataSet IsNot Nothing AndAlso pFormManagement.LinkDataSet.Relations.Contains(RelationName) Then
                Relation = pFormManagement.LinkDataSet.Relations(RelationName)
            End If
            Try
                If Key = "N" Then
                    View.CloseEditor()
                    View.UpdateCurrentRow()
                    Dim Row As DataRow = Table.NewRow()
                    If Relation IsNot Nothing AndAlso HeaderRow IsNot Nothing AndAlso Relation.ChildTable Is Table Then
                        For i As Integer = 0 To Relation.ChildColumns.Length - 1
                            If HeaderRow.Table.Columns.Contains(Relation.ParentColumns(i).ColumnName) Then
                                Row(Relation.ChildColumns(i)) = HeaderRow(Relation.ParentColumns(i).ColumnName)
                            End If
                        Next
                    End If
                    Table.Rows.Add(Row)
                    NewRow = Row
                    View.FocusedRowHandle = View.RowCount - 1
                    FocusColumn(View, FieldName)
                Else
                    Dim Row As DataRow = View.GetFocusedDataRow()
                    If Row Is Nothing Then Return ""
                    View.CloseEditor()
                    If Relation IsNot Nothing AndAlso Relation.ParentTable Is Table Then
                        For Each Child As DataRow In Row.GetChildRows(Relation)
                            Child.Delete()
                        Next
                    End If
                    Row.Delete()
                    FocusColumn(View, FieldName)
                End If
                e.Handled = True
                Return Key
            Catch ex As Exception
                Util.MyUtil.CatchException(ex)
                Return ""
            End Try
        End Function

        ''' <summary>
        ''' Escape outside an open cell editor is swallowed, so it does not throw away the row.
        ''' </summary>
        Public Sub SuppressEscape(ByVal View As GridView, ByVal e As KeyEventArgs)
            If e Is Nothing OrElse View Is Nothing Then Exit Sub
            If e.KeyCode = Keys.Escape AndAlso Not View.IsEditing Then
                e.Handled = True
                e.SuppressKeyPress = True
            End If
        End Sub
#End Region

#Region " Friend "
        Friend Sub SetRowsLocked(ByVal View As ColumnView, ByVal Lock As Boolean)
            If Lock Then
                pLockedViews.Add(View)
            Else
                pLockedViews.Remove(View)
            End If
        End Sub

        ''' <summary>
        ''' The DataTable behind a grid view (its grid's DataSource: a table, a view or a binding
        ''' source over one).
        ''' </summary>
        Friend Shared Function GetViewTable(ByVal View As BaseView) As DataTable
            If View Is Nothing OrElse View.GridControl Is Nothing Then Return Nothing
            Return SourceTable(View.GridControl.DataSource)
        End Function

        Private Shared Function SourceTable(ByVal Source As Object) As DataTable
            If TypeOf Source Is DataTable Then Return CType(Source, DataTable)
            If TypeOf Source Is DataView Then Return CType(Source, DataView).Table
            If TypeOf Source Is BindingSource Then
                Dim Binding As BindingSource = CType(Source, BindingSource)
                If TypeOf Binding.List Is DataView Then Return CType(Binding.List, DataView).Table
                Return SourceTable(Binding.DataSource)
            End If
            If TypeOf Source Is DataSet Then
                Dim Set1 As DataSet = CType(Source, DataSet)
                If Set1.Tables.Count > 0 Then Return Set1.Tables(0)
            End If
            Return Nothing
        End Function

        Private Shared Sub FocusColumn(ByVal View As GridView, ByVal FieldName As String)
            If String.IsNullOrEmpty(FieldName) Then Exit Sub
            Dim Col As GridColumn = View.Columns.ColumnByFieldName(FieldName)
            If Col IsNot Nothing Then View.FocusedColumn = Col
        End Sub
#End Region

    End Class

End Namespace
