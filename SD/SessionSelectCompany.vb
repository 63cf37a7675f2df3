Imports SD.Util

Namespace SD

    ''' <summary>
    ''' Chooses the session's company from the companies of the logged user (spsd_GetCompanies) and
    ''' puts its code, name, address, telephone, VAT number and currencies into the settings.
    ''' </summary>
    Public Class SDSelectCompany

#Region "Declarations"
        ''' <summary>
        ''' The chosen company is written into these settings; the user name and current CompanySeq
        ''' are read from them.
        ''' </summary>
        Private pSettings As MainSettings
#End Region

        Public Sub New(ByVal Settings As MainSettings)
            pSettings = Settings
        End Sub

#Region "Select"
        ''' <summary>
        ''' Prompts with the list of companies; False when the user cancels or has none.
        ''' </summary>
        Public Function SelectCompany() As Boolean
            ' Errors from the query or the dialog are shown through CatchException and count as no
            ' selection.
            Try
                Dim dtCompanies As DataTable = GetCompanies()
                ' Only this prompting overload tells the user that the list is empty.
                If dtCompanies Is Nothing OrElse dtCompanies.Rows.Count = 0 Then
                    MyUtil.ShowMessage("No company is available for the user " & pSettings.UserName & ".", MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
                    Return False
                End If
                ' The current CompanySeq is passed so the dialog opens on the company already in
                ' use.
                Using frm As New frmSDSelectCompany(dtCompanies, pSettings.CompanySeq)
                    ' Cancel, or OK with no row, returns False and leaves the settings untouched.
                    If frm.ShowDialog() <> DialogResult.OK OrElse frm.SelectedRow Is Nothing Then Return False
                    ApplyCompany(frm.SelectedRow)
                End Using
                Return True
            Catch ex As Exception
                MyUtil.CatchException(ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Selects the given company without a prompt; False when the user has no such company.
        ''' </summary>
        Public Function SelectCompany(ByVal CompanySeq As Integer) As Boolean
            Try
                Dim dtCompanies As DataTable = GetCompanies()
                ' An empty table falls through the loop to False, silently.
                If dtCompanies Is Nothing Then Return False
                For Each dr As DataRow In dtCompanies.Rows
                    ' The first row whose CmpSeq matches wins; CInt needs the column to be
                    ' non-null.
                    If CInt(dr("CmpSeq")) = CompanySeq Then
                        ApplyCompany(dr)
                        Return True
                    End If
                Next
                Return False
            Catch ex As Exception
                MyUtil.CatchException(ex)
                Return False
            End Try
        End Function

        ''' <summary>
        ''' Both overloads call this, so each call runs the query anew; the caller owns the returned
        ''' table.
        ''' </summary>
        Private Function GetCompanies() As DataTable
            Dim vDataManip As New DataManip(pSettings)
            Dim vParam As DataParam = vDataManip.CreateParameterManip()
            Try
                vParam.AddDataParameter("@strUserName", SqlDbType.NVarChar, pSettings.UserName)
                Return vDataManip.CreateDisconnectedDataTable(vDataManip.OwnerSP & "spsd_GetCompanies", CommandType.StoredProcedure, vParam.GetParameterColection)
            Finally
                ' The parameters are disposed whether the query succeeds or throws; an exception
                ' reaches the caller's Catch.
                vParam.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' The chosen company's values go into the settings, then the menu rights of that company
        ''' are read again.
        ''' </summary>
        Private Sub ApplyCompany(ByVal dr As DataRow)
            ' Every value is overwritten from the row, so nothing from the previous company
            ' remains.
            pSettings.CompanySeq = CInt(dr("CmpSeq"))
            pSettings.CompanyName = MyUtil.GetStringValue(dr("CmpName"))
            pSettings.CompanyAdress = MyUtil.GetStringValue(dr("CmpAddress"))
            pSettings.CompanyTel = MyUtil.GetStringValue(dr("CmpTel"))
            pSettings.CompanyVatRegNo = MyUtil.GetStringValue(dr("CmpVatRegNo"))
            pSettings.Currency.FirstLocal = MyUtil.GetStringValue(dr("FirstLocal"))
            pSettings.Currency.FirstLocalDecimal = CInt(MyUtil.GetDecimalValue(dr("FirstLocalDecimal")))
            pSettings.Currency.SecondLocal = MyUtil.GetStringValue(dr("SecondLocal"))
            pSettings.Currency.SecondLocalDecimal = CInt(MyUtil.GetDecimalValue(dr("SecondLocalDecimal")))

            ' FillMenuSecurity reads the CompanySeq set above, so it must run after it; otherwise
            ' the old company's rights would stay.
            Dim vCommon As New SDCommon(pSettings)
            vCommon.FillMenuSecurity()
        End Sub
#End Region

    End Class

    ''' <summary>
    ''' The company list of SDSelectCompany: code and name, double-click or Enter chooses.
    ''' </summary>
    Public Class frmSDSelectCompany
        Inherits Form

#Region "Declarations"
        Friend WithEvents grdCompanies As New DataGridView
        Friend WithEvents btnOK As New Button
        Friend WithEvents btnCancel As New Button
        ''' <summary>
        ''' Stays Nothing unless OK is pressed with a current row.
        ''' </summary>
        Private pSelectedRow As DataRow
#End Region

        Public Sub New(ByVal Companies As DataTable, ByVal CurrentCompanySeq As Integer)
            Me.Text = "Select A Company"
            Me.Name = "frmSDSelectCompany"
            Me.StartPosition = FormStartPosition.CenterScreen
            Me.Size = New Size(460, 360)
            Me.MinimizeBox = False
            Me.MaximizeBox = False

            grdCompanies.Name = "grdCompanies"
            grdCompanies.Dock = DockStyle.Fill
            grdCompanies.ReadOnly = True
            grdCompanies.AllowUserToAddRows = False
            grdCompanies.AllowUserToDeleteRows = False
            grdCompanies.MultiSelect = False
            grdCompanies.SelectionMode = DataGridViewSelectionMode.FullRowSelect
            grdCompanies.RowHeadersVisible = False
            ' Only code and name are shown, but the bound table keeps its other columns, such as
            ' CmpSeq, which the code below reads.
            grdCompanies.AutoGenerateColumns = False
            grdCompanies.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "CmpCode", .HeaderText = "Code", .Width = 90})
            grdCompanies.Columns.Add(New DataGridViewTextBoxColumn With {.DataPropertyName = "CmpName", .HeaderText = "Name", .AutoSizeMode = DataGridViewAutoSizeColumnMode.Fill})
            grdCompanies.DataSource = Companies

            Dim pnlButtons As New FlowLayoutPanel
            pnlButtons.FlowDirection = FlowDirection.RightToLeft
            pnlButtons.Dock = DockStyle.Bottom
            pnlButtons.Height = 36
            btnOK.Name = "btnOK"
            btnOK.Text = "OK"
            btnCancel.Name = "btnCancel"
            btnCancel.Text = "Cancel"
            ' Cancel closes the dialog by itself; OK goes through btnOK_Click.
            btnCancel.DialogResult = DialogResult.Cancel
            pnlButtons.Controls.Add(btnCancel)
            pnlButtons.Controls.Add(btnOK)

            Me.Controls.Add(grdCompanies)
            Me.Controls.Add(pnlButtons)
            ' Enter chooses the current row and Escape cancels.
            Me.AcceptButton = btnOK
            Me.CancelButton = btnCancel

            ' The selection is done once the form is shown, when the bound grid has its rows; the
            ' lambda keeps the sequence number until then.
            AddHandler Me.Shown, Sub() SelectCompanyRow(CurrentCompanySeq)
        End Sub

        ''' <summary>
        ''' The company row chosen with OK.
        ''' </summary>
        Public ReadOnly Property SelectedRow() As DataRow
            Get
                Return pSelectedRow
            End Get
        End Property

        Private Sub SelectCompanyRow(ByVal CompanySeq As Integer)
            ' If no row matches, the grid's default current row stays as it is.
            For Each r As DataGridViewRow In grdCompanies.Rows
                Dim drv As DataRowView = TryCast(r.DataBoundItem, DataRowView)
                If drv IsNot Nothing AndAlso CInt(drv("CmpSeq")) = CompanySeq Then
                    ' Setting CurrentCell moves CurrentRow, which is what btnOK_Click reads.
                    grdCompanies.CurrentCell = r.Cells(0)
                    Exit For
                End If
            Next
        End Sub

        Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
            ' With no current row (for example, an empty grid), the dialog stays open.
            If grdCompanies.CurrentRow Is Nothing Then Return
            ' The underlying DataRow, not the grid row, is kept, so ApplyCompany can read columns
            ' the grid does not show.
            pSelectedRow = CType(grdCompanies.CurrentRow.DataBoundItem, DataRowView).Row
            Me.DialogResult = DialogResult.OK
        End Sub

        Private Sub grdCompanies_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles grdCompanies.CellDoubleClick
            ' A RowIndex of -1 is the header row, so double-clicking a header does not choose.
            If e.RowIndex >= 0 Then btnOK.PerformClick()
        End Sub

    End Class

End Namespace
