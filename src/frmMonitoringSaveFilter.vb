''' <summary>
''' Dialog that collects a name and description for saving a monitoring filter and returns a
''' sequence number through the public Seq field. The caller sets UpdateFilter, cmpseq, moduleId,
''' TrxType and User before showing it. In update mode, loading binds a one-row table to the two
''' text boxes, and a lookup screen (opened with F2 or on leaving the name box) works with that row.
''' Save returns OK with Seq read from the row, or 0 when there is no row. Cancel returns Cancel
''' with Seq 0.
''' </summary>
Public Class frmMonitoringSaveFilter
    Public UpdateFilter As Boolean
    Public Seq As Integer
    Public cmpseq As Integer
    Public moduleId As Integer
    Public TrxType As Integer
    Public User As String

    Private dtHeader As New DataTable

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        If txtName.Text = "" Or txtDescription.Text = "" Then
            SD.Util.MyUtil.ShowMessage("Name and Description should be filled", MessageBoxButtons.OK, MessageBoxIcon.Stop)
            Exit Sub
        End If

        ' DialogResult is set before Close so the caller sees OK.
        Me.DialogResult = Windows.Forms.DialogResult.OK

        ' dtHeader gets a row only in update mode, so a new filter always returns Seq 0.
        If dtHeader.Rows.Count = 0 Then
            Seq = 0
        Else
            Seq = dtHeader(0)("Seq")
        End If

        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Seq = 0
        Me.Close()
    End Sub

    Private Sub frmMonitoringSaveFilter_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Seq = 0
        If UpdateFilter Then
            lblName.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Underline)

            ' The columns and row exist only when UpdateFilter is true, which is why both name-box
            ' handlers exit early otherwise; ShowMonitoringFilterHelp reads Rows(0).
            dtHeader.Columns.Add("Seq", Type.GetType("System.Int32"))
            dtHeader.Columns.Add("Name", Type.GetType("System.String"))
            dtHeader.Columns.Add("Description", Type.GetType("System.String"))
            ' The row starts with Seq 0, so saving without picking an existing filter still yields
            ' 0.
            dtHeader.Rows.Add(Seq, txtName.Text, txtDescription.Text)

            txtName.DataBindings.Add(New Windows.Forms.Binding("EditValue", dtHeader, "Name", True))
            txtDescription.DataBindings.Add(New Windows.Forms.Binding("EditValue", dtHeader, "Description", True))
        Else
            lblName.Font = New System.Drawing.Font("Tahoma", 8)
        End If
    End Sub

    Private Sub TxtName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        If Not UpdateFilter Then Exit Sub

        If IsF2KeyDown(e) Then
            ShowMonitoringFilterHelp(True)
        End If
    End Sub

    Private Sub TxtName_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtName.Validating
        If Not UpdateFilter Then Exit Sub

        ' Lookup runs with blnToKey False here, unlike F2. Its result is ignored, so validation is
        ' never cancelled.
        ShowMonitoringFilterHelp()
    End Sub

    Private Function ShowMonitoringFilterHelp(Optional ByVal blnToKey As Boolean = False) As Boolean
        Try
            ' A read-only name box skips the lookup and counts as success.
            If txtName.Properties.ReadOnly Then Return True
            Dim oBl As New blInquiry(SD.MainSettings.MySettings.DataManip)
            Dim RC As New SD.SDHelpScreen
            Dim strFilter As String = ""

            RC.BlnFromF2 = blnToKey
            RC.TouchScreen = False
            RC.OnlyForDisplay = txtName.Properties.ReadOnly
            RC.SetHeaderValue("Monitoring Filter")

            ' The bound row goes to the help screen. The column names below match those created on
            ' load.
            RC.SourceDataRow = dtHeader.Rows(0)
            RC.CallerControl = Me

            RC.AddValueBinding(txtName, "Seq", "Sequence", DBNull.Value)
            RC.AddValueBinding("Name", "Name", DBNull.Value)
            RC.AddValueBinding("Description", "Description", DBNull.Value)

            RC.Initialize(oBl.GetMonitoringFilterHelp(txtName.Text.Trim, cmpseq, moduleId, TrxType, User))
            RC.AutoFitColumn = True

            If RC.Show() Then
                ' Row edits are committed only after a confirmed pick. A cancelled lookup or an
                ' exception falls through to False.
                dtHeader.AcceptChanges()
                Return True
            End If

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
        End Try

        Return False
    End Function

    Private Function IsF2KeyDown(ByVal e As System.Windows.Forms.KeyEventArgs) As Boolean
        ' F2 counts only with no Alt, Shift or Control held.
        If (e.KeyCode = Keys.F2) And (Not e.Alt And Not e.Shift And Not e.Control) Then
            Return True
        Else
            Return False
        End If
    End Function
End Class
