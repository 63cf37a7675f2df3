''' <summary>
''' Loads every row that spwm_Getwservices returns into this typed table and exposes it through the
''' shared helper interface, with no path for writing changes back. The interface Fill ignores its
''' cursor state and transaction id, clears the table and reloads it. The insert, update and delete
''' members return True without touching the database. The data access object comes from AppSettings
''' at construction unless SetMainSetting or DataManip replaces it.
''' </summary>
Public Class BLWServices
    Inherits DSInitialization.spwm_GetwservicesDataTable
    Implements SD.ClassManip.IMyUtil

    Private pDataManip As New SD.DataManip(AppSettings.GetSettings)
    Private pMyUtil As New SD.ClassManip.MyUtil(Me)

#Region "BLWServices"
    Private CurrentRow As DSInitialization.spwm_GetwservicesRow

    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New SD.DataManip(SetSettings)
    End Sub

    Public Property DataManip() As SD.DataManip Implements SD.ClassManip.IMyUtil.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set
    End Property
#End Region

    ''' <summary>
    ''' Reports success without deleting anything.
    ''' </summary>
    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow

        Return True
    End Function

    ''' <summary>
    ''' Neither argument is used, and the procedure gets an empty parameter list. Returns True only
    ''' when at least one row came back, and False on an empty result or a caught exception.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill
        MyUtil.Clear()

        Dim prmFill As SD.DataParam
        prmFill = pDataManip.CreateParameterManip()
        Try

            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_Getwservices", CommandType.StoredProcedure, prmFill.GetParameterColection)
            prmFill.Dispose()

            If Rows.Count > 0 Then

                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            SD.Util.CatchException(ex)
            Return False
        End Try
    End Function

    Public Function Find(ByVal strSql As System.String, ByVal strDefaultQuery As System.String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

        Return Nothing
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult

        ' Delegates to Find, which returns Nothing, so no search result is produced.
        Return find(strSql, strDefaultQuery)
    End Function

    ''' <summary>
    ''' Hands the helper a TableStatusFields with no column names set, so no audit columns are named
    ''' for this table.
    ''' </summary>
    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass
        Dim vStatusFields As SD.ClassManip.TableStatusFields = New SD.ClassManip.TableStatusFields

        _MyUtil.StatusFields = vStatusFields
    End Sub

    ''' <summary>
    ''' Like UpdateRow below, this returns True so callers see success while nothing is stored.
    ''' </summary>
    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow

        Return True
    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil

        Return pMyUtil
    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

        Return True
    End Function

End Class
