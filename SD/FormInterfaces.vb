Imports System.Windows.Forms

Namespace SD

#Region " Data form interfaces "

    ''' <summary>
    ''' The members FormManagement calls on a data form: one per navigator action, plus the hooks
    ''' it runs around them (locking, status change, links between the form's tables).
    ''' </summary>
    Public Interface IForm
        Function ActionSent(ByVal frm As IFrmMain, ByVal e As SDEventArgs) As Boolean
        Function Browse() As Boolean
        ''' <summary>
        ''' False makes the engine reject the table's changes and report "not deleted" unless the
        ''' form already added an error.
        ''' </summary>
        Function Delete() As Boolean
        Sub EditedForm(ByVal IsAdd As Boolean)
        ''' <summary>
        ''' Runs before SetupFormLink whenever the engine starts, moves or adds a record, so that
        ''' the links are made on fresh tables.
        ''' </summary>
        Function FillBlankInForm() As Boolean
        Function FormManagement() As FormManagement
        Sub FormStatusChanged(ByVal NewFormStatus As FormManagementStatus)
        ''' <summary>
        ''' Called on every status change, just before FormStatusChanged.
        ''' </summary>
        Sub LockUnlock(ByVal FromAction As FormManagementStatus)
        ''' <summary>
        ''' True when a record was reached; the engine then remembers its key. When a move fails,
        ''' the engine falls back to Current.
        ''' </summary>
        Function MoveCursor(ByVal MoveStatus As MoveCursorStatus) As Boolean
        Function PrintReport(ByVal PreviewReport As Boolean) As Boolean
        ''' <summary>
        ''' True lets the engine reload the shown record, but only while browsing.
        ''' </summary>
        Function RefreshForm(ByVal FromAction As FormManagementStatus) As Boolean
        ''' <summary>
        ''' False or an exception rolls the open transaction back and keeps the form in its edit
        ''' status.
        ''' </summary>
        Function Save() As Boolean
        Function Search() As Boolean
        Sub SetupFormLink()
        ''' <summary>
        ''' False stops the save before Save runs and opens the error list.
        ''' </summary>
        Function ValidateForm() As Boolean
    End Interface

    Public Interface IFormEdit
        ''' <summary>
        ''' False cancels a new record, or returns an edited one to browsing; True is followed by
        ''' EditedForm.
        ''' </summary>
        Function EditForm(ByVal IsAdd As Boolean) As Boolean
    End Interface

    Public Interface IFormScreenMap
        ''' <summary>
        ''' Called on activation, after the tree is cleared and given a root with the form's
        ''' caption.
        ''' </summary>
        Sub FillCustomScreenMap(ByVal SDScreenMap As SDScreenMap)
        ''' <summary>
        ''' Setup makes Add edit the shown record.
        ''' </summary>
        Function ScreenType() As SDScreenMap.ScreenType
    End Interface

    Public Interface IFormManagement
        Inherits IForm, IFormEdit, IFormScreenMap
    End Interface

#End Region

#Region " Main window "

    ''' <summary>
    ''' The MDI main window: FormManagement tells it when a child is activated, deactivated or
    ''' closed, and reads the screen-map tree from it.
    ''' </summary>
    Public Interface IFrmMain
        Function ActionSent(ByVal frm As IFormManagement, ByVal e As SDEventArgs) As Boolean
        Sub ActionSentFromChild(ByVal frm As IFormManagement, ByVal Action As ActionFromChild)
        Function GetScreenMapTree() As DevExpress.XtraTreeList.TreeList
        Sub InitializeModule(ByVal WithClose As Boolean)
        Sub LoadForm(ByVal ModulePath As String, ByVal MenuName As String, ByVal cmpSeq As Integer, ByVal FormTag As String, ByVal FormID As String, ByVal ServerName As String, ByVal DatabaseName As String, ByVal Dsn As String, Optional ByVal isDotNet As Boolean = False)
        Sub LoadFormAddMode(ByVal ModulePath As String, ByVal MenuName As String, ByVal cmpSeq As Integer, ByVal FormTag As String, ByVal defaultValue1 As String, ByVal DatabaseName As String, ByVal defaultValue2 As String, Optional ByVal isDotNet As Boolean = False)
        Sub LoadFormExeHook(ByVal FormName As Form, ByVal ExeName As String, ByVal cmpseq As Integer, ByVal ScreenTag As String, ByVal ScreenId As String, ByVal servername As String, ByVal databasename As String, ByVal dsn As String)
    End Interface

    Public Class SDEventArgs
        Inherits EventArgs
    End Class

#End Region

End Namespace
