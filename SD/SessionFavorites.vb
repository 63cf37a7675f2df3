Imports SD.Util

Namespace SD

    ''' <summary>
    ''' Adds a screen to the favourites of the logged user (a row per company, user, module and
    ''' screen, written by spsd_AddFavorite).
    ''' </summary>
    Public Class SDFavorites

#Region "Declarations"
        Private pForm As Form
        Private pFormName As String
        Private pSettings As MainSettings
#End Region

        Public Sub New(ByVal Owner As Form, ByVal FormName As String, ByVal Settings As MainSettings)
            pForm = Owner
            pFormName = FormName
            pSettings = Settings
        End Sub

        ''' <summary>
        ''' True when the favourite was added, False when the user already had it or it failed. Unless
        ''' Silent, the user is told which.
        ''' </summary>
        Public Function AddFavorite(ByVal Silent As Boolean) As Boolean
            Dim vParam As DataParam = Nothing
            Try
                Dim vTitle As String = If(pForm IsNot Nothing, pForm.Text, pFormName)
                Dim vDataManip As New DataManip(pSettings)
                vParam = vDataManip.CreateParameterManip()
                vParam.AddDataParameter("@intCmpSeq", SqlDbType.Int, pSettings.CompanySeq)
                vParam.AddDataParameter("@strUserName", SqlDbType.NVarChar, pSettings.UserName)
                vParam.AddDataParameter("@strModuleName", SqlDbType.NVarChar, pSettings.ModuleName)
                vParam.AddDataParameter("@strFormName", SqlDbType.NVarChar, pFormName)
                vParam.AddDataParameter("@strTitle", SqlDbType.NVarChar, vTitle)
                Dim vAdded As Boolean = MyUtil.GetDecimalValue(vDataManip.ExecuteSPDisconnectCommandScalar(vDataManip.OwnerSP & "spsd_AddFavorite", vParam.GetParameterColection)) = 1
                If Not Silent Then
                    MyUtil.ShowMessage("""" & vTitle & """ " & If(vAdded, "was added to your favorites.", "is already in your favorites."), MessageBoxButtons.OK, MessageBoxIcon.Information)
                End If
                Return vAdded
            Catch ex As Exception
                MyUtil.CatchException(ex)
                Return False
            Finally
                If vParam IsNot Nothing Then vParam.Dispose()
            End Try
        End Function

    End Class

End Namespace
