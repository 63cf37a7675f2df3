Imports System.Linq
Imports SD
Imports System.Data
Imports SD.ClassManip
Imports System.Data.SqlDbType
Imports MobileAdmin.DSBusinessObjects
#Region "CLASS Std Module"
Public Class BLStdModule
    Inherits DSInitialization.spwm_getstdmodulesnavDataTable
    Implements SD.ClassManip.IMyUtil


    ''' <summary>
    ''' Data helper for this table. The constructor builds it from the application settings, and
    ''' SetMainSetting or the property setter replace it, so Fill and Find use whichever one was
    ''' assigned last.
    ''' </summary>
    Private pDataManip As DataManip
    Public Property DataManip() As DataManip Implements IMyUtil.DataManip
        Get
            Return (pDataManip)

        End Get
        Set(ByVal value As DataManip)
            pDataManip = value
        End Set
    End Property

    Private pMyUtil As New MyUtil(Me)

    Public Sub SetMainSetting(ByVal SetSettings As MainSettings) Implements SD.ClassManip.IMyUtil.SetMainSetting
        pDataManip = New DataManip(SetSettings)
    End Sub

    Sub New()
        MyBase.New()
        pDataManip = New DataManip(AppSettings.GetSettings())
    End Sub

    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean _
                            Implements SD.ClassManip.IMyUtil.DeleteRow

    End Function

    ''' <summary>
    ''' Loads module navigation rows through the procedure, passing the module id TrxID and the
    ''' navigation direction State as an integer. Unlike Find, it has no Try block, so database
    ''' errors reach the caller.
    ''' </summary>
    Public Function Fill(ByVal State As SD.MoveCursorStatus, _
                         ByVal TrxID As Double) As Boolean _
                        Implements SD.ClassManip.IMyUtil.Fill

        MyUtil.Clear()
        'RP-978
        Dim dm As SD.DataParam = Me.pDataManip.CreateParameterManip()
        dm.AddDataParameter("@numsmdid", SqlDbType.Decimal, TrxID)

        dm.AddDataParameter("@intnavtype", SqlDbType.Int, State)

        Me.pDataManip.FillDisconnectedDataTable(Me, String.Concat(pDataManip.OwnerSP, "spwm_getstdmodulesnav"), System.Data.CommandType.StoredProcedure, dm.GetParameterColection)
        dm.Dispose()
        ' ENDS RP-978
        If Rows.Count > 0 Then

            Return True
        Else
            Return False
        End If

    End Function

    ''' <summary>
    ''' Lists module name, sub module name and smod_id from the ordered modules view. strSql and
    ''' strDefaultQuery are inserted unchanged between the view name and the ORDER BY, so filters
    ''' must be complete SQL text. The sort on roworder is always applied. On failure the method
    ''' returns Nothing.
    ''' </summary>
    Public Function Find(ByVal strSql As String, _
                         ByVal strDefaultQuery As String) As System.Data.DataTable _
                        Implements SD.ClassManip.IMyUtil.Find
        Dim dt As DataTable
        Try
            dt = DataManip.CreateDisconnectedDataTable(String.Concat("select [module name], [sub module name], smod_id ", _
                                                                      " From ", DataManip.OwnerSP, "vwwm_stdmodulesordered ", _
                                                                     strSql, strDefaultQuery, " order by roworder asc"), _
                                                                     CommandType.Text)

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            dt = Nothing
        End Try
        Return dt
    End Function

    Public Function FindResult(ByVal strSql As String, _
                             ByVal strDefaultQuery As String) As System.Data.DataTable _
                         Implements SD.ClassManip.IMyUtil.FindResult
        ' Delegates to Find with the same filter text.
        Return Me.Find(strSql, strDefaultQuery)
    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) _
                           Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean _
                                   Implements SD.ClassManip.IMyUtil.InsertRow


    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return (pMyUtil)
    End Function

    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean _
                           Implements SD.ClassManip.IMyUtil.UpdateRow

        Return True
    End Function


End Class
#End Region
