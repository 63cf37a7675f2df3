Imports System.Windows.Forms

''' <summary>
''' Connects the program's session to the test database: the session the program makes at start-up
''' (AppSettings.InitializeApplication, which also sets SD.MainSettings.MySettings), pointed at the
''' database named by MOBILEADMIN_TEST_DB (default mobileadmin_test) on 127.0.0.1 as the seed login
''' mobileadmin/mobileadmin, company 1.
''' </summary>
Friend Module TestDatabase

    Public ReadOnly Property Name() As String
        Get
            Dim vName As String = Environment.GetEnvironmentVariable("MOBILEADMIN_TEST_DB")
            If String.IsNullOrEmpty(vName) Then Return "mobileadmin_test"
            Return vName
        End Get
    End Property

    ' Closes the message boxes the program shows on a failure (SD.Util.MyUtil), so that a failing
    ' test ends with its asserts instead of waiting for a click; a box an answer waits for is left
    ' to it. The timer ticks in the message box's own loop, on the thread of the test that made it.
    <ThreadStatic> Private pMessageCloser As Timer

    ''' <summary>The session, connected; made once and reused by every test.</summary>
    Public Function Connect() As SD.MainSettings
        If pMessageCloser Is Nothing Then
            pMessageCloser = New Timer With {.Interval = 50}
            AddHandler pMessageCloser.Tick, Sub() CloseMessageBoxes()
            pMessageCloser.Start()
        End If
        If SD.MainSettings.MySettings Is Nothing Then
            AppSettings.InitializeApplication()
        End If
        Dim vSettings As SD.MainSettings = SD.MainSettings.MySettings
        vSettings.Server = "127.0.0.1"
        vSettings.Database = Name
        vSettings.UserName = "mobileadmin"
        vSettings.UserPassword = "mobileadmin"
        vSettings.CompanySeq = 1
        Return vSettings
    End Function

    ' The dialogs answers wait for: their captions (Nothing for a message box).
    <ThreadStatic> Private pAwaited As List(Of String)

    ''' <summary>Answers the next modal dialog with that caption (a message box when Caption is
    ''' Nothing) once it shows; a message box an answer waits for is not closed.</summary>
    Public Sub AnswerDialog(ByVal Caption As String, ByVal Answer As Action(Of Form))
        If pAwaited Is Nothing Then pAwaited = New List(Of String)
        pAwaited.Add(Caption)
        Dim vTimer As New Timer With {.Interval = 20}
        AddHandler vTimer.Tick, Sub()
                                    Dim vDialog As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso If(Caption Is Nothing, IsMessageBox(f), f.Text = Caption))
                                    If vDialog Is Nothing Then Exit Sub
                                    vTimer.Dispose()
                                    pAwaited.Remove(Caption)
                                    Answer(vDialog)
                                End Sub
        vTimer.Start()
    End Sub

    ''' <summary>Answers the next message box with that button; Shown gets its text.</summary>
    Public Sub AnswerMessage(ByVal Button As String, Optional ByVal Shown As Action(Of String) = Nothing)
        AnswerDialog(Nothing, Sub(vBox)
                                  ' Mono's message box keeps its text in msgbox_text.
                                  If Shown IsNot Nothing Then Shown(Convert.ToString(vBox.GetType.GetField("msgbox_text", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)?.GetValue(vBox)))
                                  AllControls(vBox).OfType(Of Button).First(Function(b) b.Text.Replace("&", "") = Button).PerformClick()
                              End Sub)
    End Sub

    ''' <summary>A left click on the part of a grid cell the grid shows, given to the grid as the
    ''' mouse gives it (OnButton: at its right edge, on the cell editor's button).</summary>
    Public Sub ClickCell(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView, ByVal RowHandle As Integer, ByVal Column As DevExpress.XtraGrid.Columns.GridColumn, Optional ByVal OnButton As Boolean = False)
        Dim vInner As DataGridView = View.GridControl.Controls.OfType(Of DataGridView).First
        Dim vCell As Drawing.Rectangle = Drawing.Rectangle.Intersect(vInner.GetCellDisplayRectangle(vInner.Columns.Cast(Of DataGridViewColumn).First(Function(c) c.Tag Is Column).Index, RowHandle, False), vInner.ClientRectangle)
        Dim vClick As New MouseEventArgs(MouseButtons.Left, 1, If(OnButton, vCell.Right - 6, vCell.X + vCell.Width \ 2), vCell.Y + vCell.Height \ 2, 0)
        For Each vName As String In {"OnMouseDown", "OnMouseUp"}
            GetType(Control).GetMethod(vName, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(vInner, {vClick})
        Next
    End Sub

    ''' <summary>F2 in the field, then the pick searched for and taken in the look-up list.</summary>
    Public Sub Pick(ByVal Editor As Control, ByVal Caption As String, ByVal Text As String)
        AnswerDialog(Caption, Sub(vList)
                                  AllControls(vList).OfType(Of TextBox).First.Text = Text
                                  AllControls(vList).OfType(Of Button).First(Function(b) b.Text = "OK").PerformClick()
                              End Sub)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(Editor, {New KeyEventArgs(Keys.F2)})
    End Sub

    ''' <summary>Runs the SQL on the test database with the values as its parameters, in the order
    ''' their names first appear.</summary>
    Public Function Query(ByVal Sql As String, ParamArray Values() As Object) As DataTable
        Dim vNames = System.Text.RegularExpressions.Regex.Matches(Sql, "@\w+").Cast(Of System.Text.RegularExpressions.Match).Select(Function(m) m.Value).Distinct.ToList
        Return New SD.DataManip(Connect()).CreateDisconnectedDataTable(Sql, CommandType.Text, Values.Select(Function(v, i) New MySqlConnector.MySqlParameter(vNames(i), v)).ToList)
    End Function

    ''' <summary>Focuses the view's row that shows that value in the field.</summary>
    Public Sub FocusRow(ByVal View As DevExpress.XtraGrid.Views.Grid.GridView, ByVal Field As String, ByVal Value As String)
        For vRow As Integer = 0 To View.RowCount - 1
            If Convert.ToString(View.GetRowCellValue(vRow, Field)) = Value Then View.FocusedRowHandle = vRow : Exit Sub
        Next
        Throw New InvalidOperationException(Value & " is not listed")
    End Sub

    Public Function AllControls(ByVal Parent As Control) As IEnumerable(Of Control)
        Return Parent.Controls.Cast(Of Control).SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function

    Private Function IsMessageBox(ByVal Dialog As Form) As Boolean
        Return Dialog.GetType.Name.Contains("MessageBox")
    End Function

    Private Sub CloseMessageBoxes()
        If pAwaited IsNot Nothing AndAlso pAwaited.Contains(Nothing) Then Exit Sub
        For Each vForm As Form In Application.OpenForms.Cast(Of Form).ToArray
            If vForm.Modal AndAlso IsMessageBox(vForm) Then vForm.Close()
        Next
    End Sub

End Module
