Imports DevExpress.XtraTreeList
Imports DevExpress.XtraTreeList.Nodes

Namespace SD

    ''' <summary>
    ''' The screen map of the active data form, shown in the main window's help tree
    ''' (IFrmMain.GetScreenMapTree, columns Type and Description). FormManagement fills it when a
    ''' form is activated: a root with the form's title, then the form's own roots
    ''' (IFormScreenMap.FillCustomScreenMap).
    ''' </summary>
    Public Class SDScreenMap

        Public Enum ScreenType
            None
            Browse
            BrowseAndEditScreen
            BrowseCustomScreen
            BrowseHeader
            Browsing
            CompanyParam
            DisplayForms
            DisplayScreen
            Form
            Grid
            Header
            Listing
            MainForm
            MultiTransacItemGrid
            Other
            RegProfiles
            Report
            Secondary_Medium
            Setup
            TblAuditTrail
        End Enum

        Private Shared ReadOnly pShortcuts As String(,) = { _
            {"Ctrl+N", "Add a record; in a grid, add a row"}, _
            {"Ctrl+E", "Edit the record"}, _
            {"Ctrl+D", "Delete the record"}, _
            {"Ctrl+S", "Save"}, _
            {"Ctrl+Z", "Cancel the changes"}, _
            {"Ctrl+B", "Browse the records"}, _
            {"Ctrl+F", "Find a record"}, _
            {"F2", "Open the look-up of the field"}, _
            {"Ctrl+R", "Remove the grid row"}}

        Private pTree As TreeList

        Public Sub New(ByVal Tree As TreeList)
            pTree = Tree
        End Sub

        Friend Sub Clear()
            If pTree IsNot Nothing Then pTree.ClearNodes()
        End Sub

        ''' <summary>
        ''' Adds a root node; WithShortcuts lists the keyboard shortcuts of the data forms under it.
        ''' </summary>
        Public Sub AddRoot(ByVal Caption As String, ByVal WithShortcuts As Boolean)
            If pTree Is Nothing Then Exit Sub
            Dim Root As TreeListNode = pTree.AppendNode(New Object() {Caption, ""}, CType(Nothing, TreeListNode))
            If WithShortcuts Then
                For i As Integer = 0 To pShortcuts.GetUpperBound(0)
                    pTree.AppendNode(New Object() {pShortcuts(i, 0), pShortcuts(i, 1)}, Root)
                Next
                Root.Expanded = True
            End If
        End Sub

    End Class

End Namespace
