Imports System.Windows.Forms

''' <summary>
''' Screens opened on the test database and driven as a user drives them: the navigator's
''' buttons, the editors' values, a menu item, the MDI windows.
''' </summary>
Public Class FormsTests

    ''' <summary>
    ''' xUnit builds a new instance of this class for each test, so every test starts by calling
    ''' TestDatabase.Connect here. The tests change the general-parameters screen through its
    ''' navigator and editors, then read the table back through a new BLGeneralParameters, so only
    ''' what reached the database counts as saved. They assert FormStatus after each navigator
    ''' action: Browse after a successful Save, Edit after a refused one. Every window is closed or
    ''' disposed in a Finally block, so a failed assertion does not leave screens open.
    ''' </summary>
    Public Sub New()
        TestDatabase.Connect()
    End Sub

    <Fact>
    Public Sub GeneralParametersEditedThroughTheNavigatorAreSaved()
        ' A new Guid in every run means the assertion cannot pass on a URL left behind by an
        ' earlier run.
        Dim vUrl As String = "https://www.example.com/" & Guid.NewGuid.ToString("N")
        Dim vDay As Integer
        Dim vForm As New frmGeneralParameters
        vForm.Show()
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            Assert.Equal(SD.FormManagementStatus.Edit, vForm.FormManagement.FormStatus)

            vForm.Gp_WebsiteURLTextEdit.EditValue = vUrl
            ' Moves to the next day and wraps at 7, so the saved value always differs from the
            ' loaded one and stays in 0..6; for example, 6 gives (6 + 1) Mod 7 = 0.
            vDay = (CInt(vForm.Gp_FirstDayOfWeekLookUpEdit.EditValue) + 1) Mod 7
            vForm.Gp_FirstDayOfWeekLookUpEdit.EditValue = vDay

            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
        Finally
            vForm.Close()
        End Try

        ' A separate BLGeneralParameters object fills from the database, and Rows(0) assumes the
        ' parameters are stored in their first row.
        Dim vSaved As New BLGeneralParameters
        Assert.True(vSaved.Fill())
        Assert.Equal(vUrl, vSaved.Rows(0)(vSaved.gp_WebsiteURLColumn))
        Assert.Equal(vDay, CInt(vSaved.Rows(0)(vSaved.gp_FirstDayOfWeekColumn)))
    End Sub

    <Fact>
    Public Sub GeneralParametersKeepAClearedWebsiteUrlWithItsErrorUntilItIsCorrected()
        Dim vUrl As String = "https://www.example.com/" & Guid.NewGuid.ToString("N")
        Dim vForm As New frmGeneralParameters
        vForm.Show()
        Try
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Edit)
            ' Clearing through TypeInto, and not through EditValue, takes the path a user takes;
            ' the assertion below shows that the row then holds an empty string.
            TypeInto(vForm.Gp_WebsiteURLTextEdit, "", vForm.Gp_FacebookURLTextEdit)
            Assert.Equal("", vForm.FormManagement.GetCurrentRow(False)("gp_WebsiteURL"))

            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            ' A refused save must report the error, stay in Edit and keep the empty text rather
            ' than bring back the old URL.
            Assert.Contains("Website Url cannot be empty", vForm.SdStatus1.ErrorList)
            Assert.Equal(SD.FormManagementStatus.Edit, vForm.FormManagement.FormStatus)
            Assert.Equal("", vForm.Gp_WebsiteURLTextEdit.Text)

            TypeInto(vForm.Gp_WebsiteURLTextEdit, vUrl, vForm.Gp_FacebookURLTextEdit)
            vForm.SdNavigatorBar1.PerformAction(SD.SDNavigatorBar.NavigationType.Save)
            Assert.Equal(SD.FormManagementStatus.Browse, vForm.FormManagement.FormStatus)
        Finally
            vForm.Close()
        End Try
        Dim vSaved As New BLGeneralParameters
        Assert.True(vSaved.Fill())
        Assert.Equal(vUrl, vSaved.Rows(0)(vSaved.gp_WebsiteURLColumn))
    End Sub

    <Fact>
    Public Sub MainMenuItemOpensItsScreen()
        ' The main window is not shown: showing it starts the log-in.
        Dim vMain As New frmMain
        TestDatabase.Connect()
        Try
            vMain.MnuPosSoSecurity.PerformClick()
            Assert.Contains(vMain.MdiChildren, Function(f) TypeOf f Is frmPosSoSecurity)
            ' Edit → Add runs the add action once.
            Dim vClick = GetType(DevExpress.XtraBars.BarItem).GetField("ItemClickEvent", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic)
            Assert.Single(DirectCast(vClick.GetValue(vMain.BarSubItemEditAddMenu), [Delegate]).GetInvocationList)
        Finally
            vMain.Dispose()
        End Try

        ' A main window made for the menu of a host program still opens screens.
        AppSettings.GetSettings.IsFromMenu = True
        vMain = New frmMain
        Try
            vMain.MnuPosSoSecurity.PerformClick()
            Assert.Contains(vMain.MdiChildren, Function(f) TypeOf f Is frmPosSoSecurity)
        Finally
            ' IsFromMenu is a shared setting, so it is reset in Finally; otherwise later tests
            ' would build their main window for a host menu.
            AppSettings.GetSettings.IsFromMenu = False
            vMain.Dispose()
        End Try
    End Sub

    <Fact>
    Public Sub MinimizedScreensAreRestoredToTheirSize()
        ' Window → Minimize All, Restore All in a shown MDI window (frmMain's start would log in).
        Using vMain As New Form With {.IsMdiContainer = True, .Size = New Drawing.Size(1200, 800)}
            vMain.Show()
            For Each vScreen As Form In {New frmGeneralParameters, New frmVdraByMonth}
                vScreen.MdiParent = vMain
                vScreen.Show()
            Next
            ' Sizes are taken before any state change, in MdiChildren order, which the comparison
            ' below relies on.
            Dim vSizes As Drawing.Size() = vMain.MdiChildren.Select(Function(f) f.Size).ToArray
            ' The state loop is the outer one, so every screen is minimized before any is
            ' restored, as Minimize All then Restore All would do.
            For Each vState In {FormWindowState.Minimized, FormWindowState.Normal}
                For Each vScreen As Form In vMain.MdiChildren
                    vScreen.WindowState = vState
                Next
            Next
            Assert.Equal(vSizes, vMain.MdiChildren.Select(Function(f) f.Size).ToArray)
        End Using
    End Sub

    ''' <summary>Text typed as the user does: into the field, all of it replaced, on to the next field.</summary>
    Private Shared Sub TypeInto(ByVal Editor As DevExpress.XtraEditors.TextEdit, ByVal Text As String, ByVal NextField As Control)
        Editor.Focus()
        ' The first TextBox among the editor's child controls receives the text; First throws if
        ' there is none.
        Dim vBox As TextBox = Editor.Controls.OfType(Of TextBox).First
        vBox.SelectAll()
        vBox.SelectedText = Text
        ' Leaving the editor for the next field is what lets the typed value reach the form's
        ' current row.
        NextField.Focus()
    End Sub

End Class
