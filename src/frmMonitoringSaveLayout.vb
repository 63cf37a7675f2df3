' Collects a name, description and default flag for a monitoring layout and closes with OK and a
' Seq value for the caller. In update mode, Load puts a single header row in dtHeader and binds
' the editors to it. Pressing F2 in the name field, or leaving it, opens a help screen that fills
' that row from existing layouts matching cmpseq, moduleId, TrxType and User. Save needs a
' non-blank name and description and no duplicate reported by pblmonitoringLayout. The caller must
' set UpdateLayout, the filters and pblmonitoringLayout before the form loads, because Load and
' Save read them.
Imports SD

Public Class frmMonitoringSaveLayout
    Public UpdateLayout As Boolean
    Public Seq As Integer
    Public cmpseq, moduleId, TrxType As Integer
    Public User As String
    Public pblmonitoringLayout As blMonitoringLayout
    ''' <summary>
    ''' Holds at most one row, and only in update mode; its Seq column is what Save hands back.
    ''' </summary>
    Private dtHeader As New DataTable

#Region "btn Save & Cancel control"
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        'Tambah validasi agar nama layout tidak boleh duplicate

        Dim intSeqReg As Double

        If Trim(txtName.Text) = "" Or Trim(txtDescription.Text) = "" Then
            Util.MyUtil.ShowMessage("Name and Description should be filled", MessageBoxButtons.OK, MessageBoxIcon.Hand)
        Else
            ' Outside update mode there is no row, so a new layout is checked with Seq 0.
            If dtHeader.Rows.Count = 0 Then
                intSeqReg = 0
            Else
                ' In update mode this is the Seq written by a help-screen pick, or 0 if nothing
                ' was picked, because Load seeds the row with 0.
                intSeqReg = dtHeader(0)("Seq")
            End If
            ' On a duplicate the dialog stays open so the user can rename.
            If pblmonitoringLayout.blnCheckDuplicateMonitoringLayout(intSeqReg, txtName.Text) = True Then
                Util.MyUtil.ShowMessage("Cannot Have Duplication in Layout Name", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                ' DialogResult is set before Close so the caller sees OK and can read Seq.
                DialogResult = System.Windows.Forms.DialogResult.OK
                Seq = intSeqReg
                Me.Close()
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Seq = 0
        Me.Close()
    End Sub
#End Region

#Region "form control"
    Private Sub frmMonitoringSaveLayout_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Seq is reset first so the seeded row starts at 0.
        Seq = 0
        If UpdateLayout = True Then
            lblName.Font = New Font("Tahoma", 8, FontStyle.Underline)
            ' Create header columns.
            dtHeader.Columns.Add("Seq", System.Type.GetType("System.Int32"))
            dtHeader.Columns.Add("Name", System.Type.GetType("System.String"))
            dtHeader.Columns.Add("Description", System.Type.GetType("System.String"))
            dtHeader.Columns.Add("Default", System.Type.GetType("System.Boolean"))
            ' The row is seeded from the controls' current values, so adding the bindings does not
            ' blank fields the caller already filled.
            dtHeader.Rows.Add(Seq, txtName.Text, txtDescription.Text, chkDefault.Checked)

            ' These two-way bindings make help-screen writes to the row show in the editors, and
            ' user edits reach the row.
            txtName.DataBindings.Add(New Binding("EditValue", dtHeader, "Name", True))
            txtDescription.DataBindings.Add(New Binding("EditValue", dtHeader, "Description", True))
            chkDefault.DataBindings.Add(New Binding("EditValue", dtHeader, "Default", True))
        Else
            lblName.Font = New Font("Tahoma", 8)
        End If
    End Sub
#End Region

#Region "Help Screen Event"
    Private Sub TxtName_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtName.KeyDown
        ' Only update mode has the dtHeader row that the help screen needs.
        If UpdateLayout = False Then Exit Sub
        If IsF2KeyDown(e) Then ShowMonitoringLayoutHelp(True)
    End Sub

    Private Sub TxtName_Validating(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtName.Validating
        If UpdateLayout = False Then Exit Sub
        ShowMonitoringLayoutHelp(False)
    End Sub

    Private Function ShowMonitoringLayoutHelp(ByVal blnToKey As Boolean) As Boolean
        Try
            ' A read-only name skips the lookup and counts as success.
            If txtName.Properties.ReadOnly = True Then Return True

            Dim blInq As New blInquiry(MainSettings.MySettings.DataManip)
            Dim Help As New SDHelpScreen
            Dim strReturnVal As String = ""

            Help.BlnFromF2 = blnToKey
            Help.TouchScreen = False
            Help.OnlyForDisplay = txtName.Properties.ReadOnly
            Help.SetHeaderValue("Monitoring Layout")
            ' The value bindings below write the chosen help row into this header row.
            Help.SourceDataRow = dtHeader.Rows(0)
            Help.CallerControl = Me

            Help.AddValueBinding(txtName, "Seq", "Sequence", DBNull.Value)
            Help.AddValueBinding("Name", "Name", DBNull.Value)
            Help.AddValueBinding("Description", "Description", DBNull.Value)
            Help.AddValueBinding("Default", "Default", DBNull.Value)

            ' The trimmed typed name serves as the search filter.
            Help.Initialize(blInq.GetMonitoringLayoutHelp(txtName.Text.Trim, cmpseq, moduleId, TrxType, User))
            Help.AutoFitColumn = True
            If Help.Show Then
                ' Commits the values just written into the row.
                dtHeader.AcceptChanges()
                Return True
            End If
        Catch ex As Exception
            Util.MyUtil.CatchException(ex)
        End Try

        Return False
    End Function

    Private Function IsF2KeyDown(ByVal e As System.Windows.Forms.KeyEventArgs) As Boolean
        ' Only a plain F2 counts; Alt, Shift or Ctrl with F2 is ignored.
        If e.KeyCode = Keys.F2 And (e.Alt = False And e.Shift = False And e.Control = False) Then Return True
        Return False
    End Function
#End Region
End Class
