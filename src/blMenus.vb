' Models one menu entry (id, display name, path and an executable-type flag) and can also collect
' a list of such entries for a company, user and role. FillMenus passes the three values as
' parameters to the owner-prefixed stored procedure. It loads the result into a disconnected
' DataTable and appends one new blMenus per returned row to ListOfMenus. Every instance, including
' each one built per row, gets its own DataManip from AppSettings.GetSettings. SetMainSetting
' replaces it with one built from other settings.
Imports SD.Util.MyUtil

Public Class blMenus
    Implements SD.ClassManip.IMyUtil
    Private pDataManip As SD.DataManip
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
    Private _id As Integer
    Private _Name As String
    Private _Exe As String
    Private _Exetype As Boolean
    ''' <summary>
    ''' Starts as Nothing and is only created by FillMenus, so reading ListOfMenus before a fill
    ''' returns Nothing.
    ''' </summary>
    Private _ListOfMenus As List(Of blMenus)

    ''' <summary>
    ''' Shortcuts Menu Id
    ''' </summary>
    ''' <value>Should be an integer</value>
    ''' <returns>An integer</returns>
    Public Property Id As Integer
        Get
            Return _id
        End Get
        Set(ByVal value As Integer)
            _id = value
        End Set
    End Property

    ''' <summary>
    ''' spsdn_Display
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>Gets spsdn_Display</returns>
    Public Property Name() As String
        Get
            Return _Name
        End Get
        Set(ByVal value As String)
            _Name = value
        End Set
    End Property
    ''' <summary>
    ''' spsdn_Path
    ''' </summary>
    ''' <value>String</value>
    ''' <returns>Gets The spsdn_path</returns>
    Public Property Exe() As String
        Get
            Return _Exe
        End Get
        Set(ByVal value As String)
            _Exe = value
        End Set
    End Property
    ''' <summary>
    ''' For uniformity 0 on the database means false and any other value is true
    ''' </summary>
    ''' <value>Boolean</value>
    ''' <returns>Gets the Executable type</returns>
    Public Property Exetype() As Boolean
        Get
            Return _Exetype
        End Get
        Set(ByVal value As Boolean)
            _Exetype = value
        End Set
    End Property


    ''' <summary>
    ''' Shortcuts Constructor (Dont Forget Your Default constructor is also considerde a constructor)
    ''' </summary>
    ''' <param name="dbId">spsdn_CodeId</param>
    ''' <param name="menuname">spsdn_Display</param>
    ''' <param name="exename">spsdn_Path</param>
    ''' <param name="exetypeid">spsdn_Type</param>
    ''' <remarks>Note :: Your internal variables must be set before the constructor exists</remarks>
    Sub New(ByVal dbId As Integer, ByVal menuname As String, ByVal exename As String, ByVal exetypeid As Integer)
        ' Runs once per object, so a fill that returns 20 rows also builds 20 separate DataManip
        ' instances.
        pDataManip = New SD.DataManip(AppSettings.GetSettings)
        Id = dbId
        Name = menuname
        Exe = exename
        ' The Integer is implicitly converted to Boolean here, so an exetypeid of 0 gives False
        ' and one of 2 gives True.
        Exetype = exetypeid
    End Sub

#Region "Methods"
    Public Property ListOfMenus As List(Of blMenus)
        Get
            Return _ListOfMenus
        End Get
        Set(ByVal value As List(Of blMenus))
            _ListOfMenus = value
        End Set
    End Property

    Public Function DeleteRow(ByVal dr As DataRow) As Boolean Implements SD.ClassManip.IMyUtil.DeleteRow

    End Function

    Public Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean Implements SD.ClassManip.IMyUtil.Fill

    End Function

    Public Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.Find

    End Function

    Public Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As System.Data.DataTable Implements SD.ClassManip.IMyUtil.FindResult

    End Function

    Public Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil) Implements SD.ClassManip.IMyUtil.InitializeClass

    End Sub

    Public Function InsertRow(ByVal dr As DataRow) As Boolean Implements SD.ClassManip.IMyUtil.InsertRow

    End Function

    Public Function MyUtil() As SD.ClassManip.MyUtil Implements SD.ClassManip.IMyUtil.MyUtil

    End Function


    Public Function UpdateRow(ByVal dr As DataRow) As Boolean Implements SD.ClassManip.IMyUtil.UpdateRow

    End Function

    ''' <summary>
    ''' Appends to the existing list without clearing it, so calling this twice with the same
    ''' arguments leaves each menu in the list twice.
    ''' </summary>
    Public Sub FillMenus(ByVal CmpID As Integer, ByVal UserName As String, ByVal RoleName As String)
        Dim table As New DataTable
        Dim pdatap As SD.DataParam = DataManip.CreateParameterManip

        ' The company id is sent as a Decimal even though it arrives as an Integer.
        pdatap.AddDataParameter("@cmp", SqlDbType.Decimal, CmpID)
        pdatap.AddDataParameter("@usrname", SqlDbType.VarChar, UserName)
        pdatap.AddDataParameter("@rolename", SqlDbType.VarChar, RoleName)
        ' The procedure name is built by prefixing DataManip.OwnerSP, so the owner/schema comes
        ' from the settings rather than this code.
        DataManip.FillDisconnectedDataTable(table, DataManip.OwnerSP & "spsdn_getmenumodule", CommandType.StoredProcedure, pdatap.GetParameterColection)
        If IsNothing(ListOfMenus) Then
            ListOfMenus = New List(Of blMenus)
        End If

        If table.Rows.Count > 0 Then
            For Each dr As DataRow In table.Rows
                ' Each column value is an Object that is implicitly converted to the constructor's
                ' parameter types, so a DBNull in any of the four columns throws an
                ' InvalidCastException and stops the loop partway through the list.
                ListOfMenus.Add(New blMenus(dr.Item("smd_id"), dr.Item("smd_name"), dr.Item("smd_path"), dr.Item("ExeType")))
            Next
        End If
    End Sub

    ''' <summary>
    ''' Only the DataManip is set, so Id is 0, Name and Exe are Nothing, Exetype is False and
    ''' ListOfMenus is Nothing until assigned or filled.
    ''' </summary>
    Sub New()
        pDataManip = New SD.DataManip(AppSettings.GetSettings)
    End Sub
#End Region

End Class
