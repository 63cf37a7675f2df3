Imports SD.Util

Namespace SD

    ''' <summary>
    ''' The change-flow panel of a monitoring screen: the module and transaction type it works on and
    ''' the companies whose transactions it would change (ResetCompanies, from the company filter).
    ''' </summary>
    Public Class ucChangeFlow
        Inherits UserControl

#Region "Declarations"
        Private pModuleId As Integer
        Private pMyAppSettings As MainSettings
        Private pTrxType As TransactionType
        ''' <summary>
        ''' Distinct company sequences from the last ResetCompanies call, in first-seen order; an
        ''' empty list means the session's company.
        ''' </summary>
        Private pCompanies As New List(Of Integer)
        Private lblCompanies As New Label
#End Region

        Public Sub New()
            lblCompanies.Name = "lblCompanies"
            lblCompanies.Dock = DockStyle.Top
            lblCompanies.AutoSize = True
            Me.Controls.Add(lblCompanies)
            ' Sets the label before any ResetCompanies call, so a new panel already shows the
            ' session's company.
            ShowCompanies()
        End Sub

#Region "Properties"
        Public Property ModuleId() As Integer
            Get
                Return pModuleId
            End Get
            Set(ByVal value As Integer)
                pModuleId = value
            End Set
        End Property

        Public Property MyAppSettings() As MainSettings
            Get
                Return pMyAppSettings
            End Get
            Set(ByVal value As MainSettings)
                pMyAppSettings = value
            End Set
        End Property

        Public Property TrxType() As TransactionType
            Get
                Return pTrxType
            End Get
            Set(ByVal value As TransactionType)
                pTrxType = value
            End Set
        End Property
#End Region

        ''' <summary>
        ''' Takes the company sequences as a list like "(12,13)" or "12,13"; empty means the session's
        ''' company.
        ''' </summary>
        Public Sub ResetCompanies(ByVal CompanySeqs As String)
            Try
                pCompanies.Clear()
                ' Outer parentheses and spaces are trimmed before the split on commas. For
                ' example, "(12, 13,12)" gives "12", " 13" and "12". Nothing becomes "" and yields
                ' no companies.
                For Each vPart As String In If(CompanySeqs, "").Trim("("c, ")"c, " "c).Split(","c)
                    Dim vSeq As Integer
                    ' Parts that are not integers, such as "abc" or the empty part in "12,,13",
                    ' are skipped silently, and a repeated number is kept once. "(12, 13,12)" ends
                    ' as 12, 13.
                    If Integer.TryParse(vPart.Trim, vSeq) AndAlso Not pCompanies.Contains(vSeq) Then pCompanies.Add(vSeq)
                Next
                ShowCompanies()
            Catch ex As Exception
                MyUtil.CatchException(ex)
            End Try
        End Sub

        Private Sub ShowCompanies()
            If pCompanies.Count = 0 Then
                lblCompanies.Text = "Companies: the session's company"
            Else
                ' Lists the sequences in stored order, e.g. "Companies: 12, 13".
                lblCompanies.Text = "Companies: " & String.Join(", ", pCompanies.Select(Function(c) c.ToString).ToArray)
            End If
        End Sub

    End Class

End Namespace
