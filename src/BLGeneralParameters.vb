' Reads the general-parameter rows through a stored procedure and writes one edited row back
' through another, with this object serving as the typed DataTable that holds them. Fill runs
' spwm_GeneralParameters into Me, and the interface Fill forwards to it. UpdateRow copies fourteen
' columns of a row into parameters for spwm_UpdateGeneralParameters. InitializeClass tells a
' MyUtil which columns carry the creating and updating user and date. The ColumnChanging handler
' flags column errors on rows as values are edited, and those errors stay on the row for callers
' to inspect.
Imports SD
Imports SD.Util
Imports SD.ClassManip

Public Class BLGeneralParameters
    Inherits DSInitialization.spwm_GeneralParametersDataTable
    Implements IMyUtil

    Private pDataManip As DataManip
    Private pMyUtil As SD.ClassManip.MyUtil
    Private CurrentRow As DSInitialization.spwm_GeneralParametersRow


    ''' <summary>
    ''' Every data call reads pDataManip, so it is created here from the application settings.
    ''' SetMainSetting or the DataManip setter can replace it later.
    ''' </summary>
    Public Sub New()
        pDataManip = New DataManip(AppSettings.GetSettings)
        pMyUtil = New SD.ClassManip.MyUtil(Me)
    End Sub

#Region "IDataManip"

    ''' <summary>
    ''' Replaces the DataManip outright, so later calls use the new settings, including the OwnerSP
    ''' prefix.
    ''' </summary>
    Public Sub SetMainSetting(ByVal SetSettings As SD.MainSettings) Implements SD.ClassManip.IDataManip.SetMainSetting
        pDataManip = New DataManip(SetSettings)
    End Sub

    Public Property DataManip As SD.DataManip Implements SD.ClassManip.IDataManip.DataManip
        Get
            Return pDataManip
        End Get
        Set(ByVal value As SD.DataManip)
            pDataManip = value
        End Set
    End Property

    Public Function DeleteRow(ByVal dr As System.Data.DataRow) As Boolean Implements IDataManip.DeleteRow
        Return True
    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements IDataManip.Fill
        ' Fill() returns a boxed Boolean, so CBool unwraps it. State and TrxID are not used.
        Return CBool(Fill())
    End Function

    ''' <summary>
    ''' Declared As Object, but every path returns a Boolean: True when at least one row was loaded,
    ''' and False for an empty result or a caught exception.
    ''' </summary>
    Public Function Fill() As Object
        MyUtil.Clear()
        ' No parameters are added, yet the empty collection is still passed, so the procedure is
        ' called without arguments.
        Dim DP As DataParam = pDataManip.CreateParameterManip

        Try


            pDataManip.FillDisconnectedDataTable(Me, pDataManip.OwnerSP & "spwm_GeneralParameters", CommandType.StoredProcedure, DP.GetParameterColection)
            DP.Dispose()

            If Me.Rows.Count > 0 Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False

        End Try

    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IDataManip.Find
        Return Nothing
    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IDataManip.FindResult
        Return Find(strSql, strDefaultQuery)
    End Function

    ''' <summary>
    ''' Maps the four audit roles to column names with the gp_ prefix used by this table's other
    ''' columns. The mapping is then assigned to the StatusFields of the MyUtil passed in, which is
    ''' not necessarily pMyUtil.
    ''' </summary>
    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements IMyUtil.InitializeClass

        Dim State As New SD.ClassManip.TableStatusFields()
        With State
            .CreateBy = "gp_AddUser"
            .CreateByDate = "gp_AddDate"
            .UpdateBy = "gp_UpdUser"
            .UpdateByDate = "gp_UpdDate"

        End With
        _MyUtil.StatusFields = State

    End Sub

    Public Function InsertRow(ByVal dr As System.Data.DataRow) As Boolean Implements IDataManip.InsertRow

        Return True

    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil
        Return pMyUtil
    End Function

    ''' <summary>
    ''' dr must be of this table's typed row type, because assigning it to CurrentRow converts it
    ''' before the Try block. Each value is read from the row by column name. Returns True only when
    ''' ExecuteSPCommandNonQuery reports at least one affected row.
    ''' </summary>
    Public Function UpdateRow(ByVal dr As System.Data.DataRow) As Boolean Implements IDataManip.UpdateRow
        CurrentRow = dr
        Dim DP As DataParam = DataManip.CreateParameterManip
        Try
            DP.AddDataParameter("@intSeq", SqlDbType.Int, CurrentRow(gp_SeqColumn.ColumnName))
            DP.AddDataParameter("@strWebsiteURL", SqlDbType.NVarChar, CurrentRow(gp_WebsiteURLColumn.ColumnName))
            DP.AddDataParameter("@strImagesLocalPath", SqlDbType.NVarChar, CurrentRow(gp_ImagesLocalPathColumn.ColumnName))
            DP.AddDataParameter("@strMainImagesLocalPath", SqlDbType.NVarChar, CurrentRow(gp_MainImagesLocalPathColumn.ColumnName))
            DP.AddDataParameter("@strFacebookURL", SqlDbType.NVarChar, CurrentRow(gp_FacebookURLColumn.ColumnName))
            DP.AddDataParameter("@strTwitter", SqlDbType.NVarChar, CurrentRow(gp_TwitterColumn.ColumnName))
            DP.AddDataParameter("@intTrxCount", SqlDbType.Int, CurrentRow(gp_TrxCountColumn.ColumnName))
            DP.AddDataParameter("@intProcessSO", SqlDbType.Int, CurrentRow(gp_ProcessSOColumn.ColumnName))
            DP.AddDataParameter("@intFirstDayOfWeek", SqlDbType.Int, CurrentRow(gp_FirstDayOfWeekColumn.ColumnName))
            DP.AddDataParameter("@strUploadedImagesLocalPath", SqlDbType.NVarChar, CurrentRow(gp_UploadedImagesLocalPathColumn.ColumnName))
            DP.AddDataParameter("@strUploadedVoiceNotesLocalPath", SqlDbType.NVarChar, CurrentRow(gp_UploadedVoiceNotesLocalPathColumn.ColumnName))
            DP.AddDataParameter("@intGpsSaveTrx", SqlDbType.Int, CurrentRow(gp_gpsSaveTrxColumn.ColumnName))
            DP.AddDataParameter("@intGpsCheckInOut", SqlDbType.Int, CurrentRow(gp_gpsCheckInOutColumn.ColumnName))
            DP.AddDataParameter("@strInvQrCodeImagesLocalPath", SqlDbType.NVarChar, CurrentRow(gp_InvQrCodeImagesLocalPathColumn.ColumnName))

            ' The affected-row count is stored in MyUtil.LastQueryRowCount, so callers can read it
            ' after the call as well as through the Boolean result.
            MyUtil.LastQueryRowCount = DataManip.ExecuteSPCommandNonQuery(DataManip.OwnerSP & "spwm_UpdateGeneralParameters", DP.GetParameterColection)
            DP.Dispose()
            ' Drops the reference so the field does not keep the updated row after a successful
            ' call.
            CurrentRow = Nothing

            Return MyUtil.LastQueryRowCount > 0
        Catch ex As Exception
            SD.Util.MyUtil.CatchException(ex)
            Return False
        End Try
    End Function
#End Region
    ''' <summary>
    ''' Fires before a proposed value is stored. SetColumnError only flags the row and does not
    ''' reject the change. Each checked column returns once handled, and a non-empty value sets its
    ''' error to an empty string, which removes the flag. Columns not listed here are left
    ''' untouched.
    ''' </summary>
    Private Sub BLGeneralParameters_ColumnChanging(ByVal sender As System.Object, ByVal e As System.Data.DataColumnChangeEventArgs) Handles MyBase.ColumnChanging
        Dim strColumnName As String = e.Column.ColumnName

        If strColumnName = gp_WebsiteURLColumn.ColumnName Then
            If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                e.Row.SetColumnError(e.Column, "Website Url cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If

            Return
        End If

        If strColumnName = gp_ImagesLocalPathColumn.ColumnName Then
            If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                e.Row.SetColumnError(e.Column, "Images Local Path cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If

            Return
        End If

        If strColumnName = gp_UploadedImagesLocalPathColumn.ColumnName Then
            If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                e.Row.SetColumnError(e.Column, "Uploaded Images Local Path cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If

            Return
        End If

        If strColumnName = gp_UploadedVoiceNotesLocalPathColumn.ColumnName Then
            If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                e.Row.SetColumnError(e.Column, "Uploaded VoiceNotes Local Path cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If

            Return
        End If

        If strColumnName = gp_MainImagesLocalPathColumn.ColumnName Then
            If SD.Util.MyUtil.IsStringEmpty(e.ProposedValue, True) Then
                e.Row.SetColumnError(e.Column, "Banner Images Local Path cannot be empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If

            Return
        End If

        ' Unlike the string checks above, this one tests the proposed value with IsNumberZero.
        ' Because it is the last check, it needs no Return.
        If strColumnName = gp_TrxCountColumn.ColumnName Then
            If SD.Util.MyUtil.IsNumberZero(e.ProposedValue) Then
                e.Row.SetColumnError(e.Column, "Number Of Transactions In Customer Balance Cannot Be Empty")
            Else
                e.Row.SetColumnError(e.Column, "")
            End If
        End If

    End Sub
End Class
