' Lets the user pick a saved monitoring layout from a read-only grid and returns only the chosen
' layout's sequence number through the MonitoringLayout property. The caller must set that
' property before showing the form. Load clears DefaultLayout and then calls LoadLayout on the
' same object. Ctrl+R deletes the focused layout, first through DeleteLayout and then from the
' grid, and refocuses a neighbouring row.
Imports SD.Util

Public Class frmLoadMonitoringLayout

    Property MonitoringLayout() As blMonitoringLayout
        Get
            Return _blMonitoringLayout
        End Get
        Set(ByVal value As blMonitoringLayout)
            _blMonitoringLayout = value
        End Set
    End Property
    Private _blMonitoringLayout As blMonitoringLayout

    Private Sub frmLoadMonitoringLayout_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        If e.KeyCode = Keys.Escape Then
            DialogResult = Windows.Forms.DialogResult.Cancel
            Close()
        End If
    End Sub

    Private Sub frmLoadMonitoringLayout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' This is set before LoadLayout runs, so the grid is filled with DefaultLayout already
        ' False.
        MonitoringLayout.DefaultLayout = False
        grdLayouts.DataSource = MonitoringLayout.LoadLayout
        grvLayouts.OptionsBehavior.Editable = False
    End Sub

    Private Sub grvLayouts_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles grvLayouts.DoubleClick
        ' Only Seq is set here; every other member of the layout object keeps the value it already
        ' had.
        MonitoringLayout.Seq = CInt(grvLayouts.GetFocusedDataRow().Item("mlh_seq"))
        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub grvLayouts_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grvLayouts.KeyDown
        Try
            Dim eValue As String = ""

            ' The comparison binds tighter than And, so this requires Control to be held together
            ' with the R key.
            If e.Control And e.KeyCode = Keys.R Then
                eValue = "R"
            End If

            Select Case eValue
                Case "R"
                    Dim li_rowhandle As Integer
                    li_rowhandle = grvLayouts.FocusedRowHandle
                    ' The layout's key is read from the column at index 1 of the focused row.
                    MonitoringLayout.DeleteLayout(CDbl(grvLayouts.GetFocusedDataRow().Item(1)))

                    Me.grvLayouts.DeleteRow(Me.grvLayouts.FocusedRowHandle)
                    ' Focus moves to the row above the deleted one. Deleting handle 3 focuses
                    ' handle 2, and deleting handle 0 keeps handle 0, which is now the former
                    ' second row.
                    If li_rowhandle < 1 Then
                        li_rowhandle = 0
                    Else
                        li_rowhandle = li_rowhandle - 1
                    End If
                    If Me.grvLayouts.RowCount > 0 Then
                        Me.grvLayouts.FocusedRowHandle = li_rowhandle
                    End If

                Case Else
                    eValue = ""
            End Select
        Catch ex As Exception
            ' If DeleteLayout throws, the exception lands here before the grid row is removed.
            MyUtil.CatchException(ex)
        End Try
    End Sub
End Class
