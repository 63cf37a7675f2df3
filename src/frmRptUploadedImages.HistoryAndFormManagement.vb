' Adds search-history navigation and small UI handlers to the report form, and declares its
' IFormManagement members. RefreshFromSearchHistory moves CurrentHistorySeq within 1 to HistorySeq
' and calls sEnableDisableHistory to refresh the back and next buttons. It then reads the matching
' row from dtSearchHistory, rebuilds the filter pairs from their quote-delimited strings, and
' hands them to UcSearchFillter to apply again. Other handlers host the pivot customization form
' in a panel, switch layout items from a combo box, and add the form to favorites.
Imports DevExpress.XtraCharts
Imports DevExpress.XtraLayout
Imports SD.LanguageHelper
Partial Public Class frmRptUploadedImages
    Inherits System.Windows.Forms.Form
    Implements SD.IFormManagement

#Region "    Code Added From Customization"

    ''' <summary>
    ''' Members are numbered from 1, so no member takes the default value zero.
    ''' </summary>
    Public Enum Steps
        PreviousClick = 1
        NextClick = 2
        ChangeStatusClick = 3
    End Enum

    ''' <summary>
    ''' Any Action other than "Back" steps forward. For example, with CurrentHistorySeq 3 and
    ''' HistorySeq 5, "Back" moves to 2 and "Next" moves to 4. At either end, the method exits
    ''' before touching the buttons or the filters.
    ''' </summary>
    Private Sub RefreshFromSearchHistory(ByVal Action As String)
        If dtSearchHistory.Rows.Count = 0 Then
            Exit Sub
        End If

        If Action = "Back" Then
            If CurrentHistorySeq > 1 Then
                CurrentHistorySeq -= 1
                sEnableDisableHistory()
            Else
                Exit Sub
            End If
        Else
            If CurrentHistorySeq < HistorySeq Then
                CurrentHistorySeq += 1
                sEnableDisableHistory()
            Else
                Exit Sub
            End If
        End If

        ' If no row has this sequence, FirstOrDefault gives Nothing and no filters are applied.
        ' The cursor and the buttons have already moved by this point.
        Dim dr As DataRow = dtSearchHistory.Select(" HistorySeq = " & CurrentHistorySeq.ToString()).FirstOrDefault
        If dr IsNot Nothing Then
            Dim FiltersDic As New Dictionary(Of String, String)
            Dim sFiltersDisplay As String
            Dim sFilters As String

            sFilters = dr.Item("Filters").ToString
            sFiltersDisplay = dr.Item("FiltersDisplay").ToString

            ' Both strings are split on the double-quote character and paired by index. For
            ' example, Filters A"B with FiltersDisplay x"y yields A→x and B→y. Empty filter
            ' segments are skipped. Dictionary.Add throws if the same key appears twice.
            Dim aFilters() As String = sFilters.Split(Chr(34))
            Dim aFiltersDisplay() As String = sFiltersDisplay.Split(Chr(34))

            For i = 0 To aFilters.Count - 1 Step 1
                If aFilters(i) <> "" Then
                    FiltersDic.Add(aFilters(i), aFiltersDisplay(i))
                End If
            Next i

            Me.UcSearchFillter.SetFilters(FiltersDic)

            ' The flag is cleared just before ApplyFilterExplicit, so it is False while the
            ' replayed filter is applied.
            Me.InsertIntoHistory = False

            Me.UcSearchFillter.ApplyFilterExplicit()

        End If

    End Sub

    ''' <summary>
    ''' Back is disabled only at position 1, and Next only at HistorySeq. With a single entry (both
    ''' equal to 1), both buttons are disabled. Any position strictly between the ends leaves both
    ''' enabled.
    ''' </summary>
    Private Sub sEnableDisableHistory()
        If Me.CurrentHistorySeq = 1 Then
            Me.bbrBackSearch.Enabled = False
        Else
            Me.bbrBackSearch.Enabled = True
        End If

        If Me.CurrentHistorySeq = Me.HistorySeq Then
            Me.bbrNextSearch.Enabled = False
        Else
            Me.bbrNextSearch.Enabled = True
        End If

        If Me.CurrentHistorySeq > 1 And Me.CurrentHistorySeq < Me.HistorySeq Then
            Me.bbrBackSearch.Enabled = True
            Me.bbrNextSearch.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Setting ParentControl places the pivot grid's customization form inside panPivotGridFilters,
    ''' and Fill docking makes it take the whole panel.
    ''' </summary>
    Private Sub PivotGridControl_ShowingCustomizationForm(ByVal sender As Object, ByVal e As DevExpress.XtraPivotGrid.CustomizationFormShowingEventArgs) Handles pivotGridControl.ShowingCustomizationForm
        'Dock customization form to our place
        e.ParentControl = panPivotGridFilters
        e.CustomizationForm.Dock = DockStyle.Fill
    End Sub

    ''' <summary>
    ''' Index 0 shows the change-flow item and hides the update-values item. Any other index,
    ''' including -1 when nothing is selected, does the reverse.
    ''' </summary>
    Private Sub cboUpdateValues_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cboUpdateValues.SelectedIndexChanged
        If cboUpdateValues.SelectedIndex = 0 Then
            lciChangeFlow.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            lciUpdateValues.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        Else
            lciChangeFlow.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
            lciUpdateValues.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always

        End If
    End Sub

    ''' <summary>
    ''' This button only steps backward through the history.
    ''' </summary>
    Private Sub ddbSearchHistory_Click(sender As Object, e As EventArgs) Handles ddbSearchHistory.Click
        RefreshFromSearchHistory("Back")
    End Sub

    ''' <summary>
    ''' The favorite is keyed by this form's Name and built with the current application settings.
    ''' </summary>
    Private Sub btnAddToFavorites_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddToFavorites.Click
        Dim finance As New SD.SDFavorites(Me, Me.Name, AppSettings.GetSettings())

        If finance.AddFavorite(False) Then
            Exit Sub
        End If
    End Sub

#End Region

#Region "    IFormManagement Implementation"

    ''' <summary>
    ''' These members have no bodies, so by Visual Basic defaults the Boolean functions return False
    ''' and the others return Nothing.
    ''' </summary>
    Public Function ActionSent(ByVal frm As SD.IFrmMain, ByVal e As SD.SDEventArgs) As Boolean Implements SD.IFormManagement.ActionSent

    End Function

    Public Function Browse() As Boolean Implements SD.IFormManagement.Browse

    End Function

    Public Function Delete() As Boolean Implements SD.IFormManagement.Delete

    End Function

    Public Sub EditedForm(ByVal IsAdd As Boolean) Implements SD.IFormManagement.EditedForm

    End Sub

    Public Function EditForm(ByVal IsAdd As Boolean) As Boolean Implements SD.IFormManagement.EditForm

    End Function

    Public Function FillBlankInForm() As Boolean Implements SD.IFormManagement.FillBlankInForm

    End Function

    Public Sub FillCustomScreenMap(ByVal SDScreenMap As SD.SDScreenMap) Implements SD.IFormManagement.FillCustomScreenMap

    End Sub

    Public Function FormManagement() As SD.FormManagement Implements SD.IFormManagement.FormManagement

    End Function

    Public Sub FormStatusChanged(ByVal NewFormStatus As SD.FormManagementStatus) Implements SD.IFormManagement.FormStatusChanged

    End Sub

    Public Sub LockUnlock(ByVal FromAction As SD.FormManagementStatus) Implements SD.IFormManagement.LockUnlock

    End Sub

    Public Function MoveCursor(ByVal MoveStatus As SD.MoveCursorStatus) As Boolean Implements SD.IFormManagement.MoveCursor

    End Function

    Public Function PrintReport(ByVal PreviewReport As Boolean) As Boolean Implements SD.IFormManagement.PrintReport

    End Function

    Public Function RefreshForm(ByVal FromAction As SD.FormManagementStatus) As Boolean Implements SD.IFormManagement.RefreshForm

    End Function

    Public Function Save() As Boolean Implements SD.IFormManagement.Save


    End Function

    Public Function ScreenType() As SD.SDScreenMap.ScreenType Implements SD.IFormManagement.ScreenType

    End Function

    Public Function Search() As Boolean Implements SD.IFormManagement.Search

    End Function

    Public Sub SetupFormLink() Implements SD.IFormManagement.SetupFormLink

    End Sub

    Public Function ValidateForm() As Boolean Implements SD.IFormManagement.ValidateForm

    End Function

#End Region

End Class
