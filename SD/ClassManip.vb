Namespace SD.ClassManip

#Region "Interfaces"
    ' One chain, so that a member reached as IMyUtil.X, IClassManip.X, IDataManip.X or IFind.X is
    ' the same member: IFind <- IDataManip <- IClassManip <- IMyUtil.
    Public Interface IFind
        Function Find(ByVal strSql As String, ByVal strDefaultQuery As String) As DataTable
        Function FindResult(ByVal strSql As String, ByVal strDefaultQuery As String) As DataTable
    End Interface

    Public Interface IDataManip
        Inherits IFind
        Property DataManip() As SD.DataManip
        Sub SetMainSetting(ByVal SetSettings As SD.MainSettings)
        Function DeleteRow(ByVal dr As DataRow) As Boolean
        Function Fill(ByVal State As SD.MoveCursorStatus, ByVal TrxID As Double) As Boolean
        Function InsertRow(ByVal dr As DataRow) As Boolean
        Function UpdateRow(ByVal dr As DataRow) As Boolean
    End Interface

    Public Interface IClassManip
        Inherits IDataManip
        Sub InitializeClass(ByVal _MyUtil As SD.ClassManip.MyUtil)
        Function MyUtil() As SD.ClassManip.MyUtil
    End Interface

    Public Interface IMyUtil
        Inherits IClassManip
    End Interface
#End Region

    ''' <summary>
    ''' Names of the audit columns MyUtil.Save stamps: CreateBy/CreateByDate on added rows,
    ''' UpdateBy/UpdateByDate on modified rows. A name that is empty or not a column is skipped.
    ''' </summary>
    Public Structure TableStatusFields
        Private pCreateBy As String
        Private pCreateByDate As String
        Private pUpdateBy As String
        Private pUpdateByDate As String

        Public Property CreateBy() As String
            Get
                Return pCreateBy
            End Get
            Set(ByVal value As String)
                pCreateBy = value
            End Set
        End Property

        Public Property CreateByDate() As String
            Get
                Return pCreateByDate
            End Get
            Set(ByVal value As String)
                pCreateByDate = value
            End Set
        End Property

        Public Property UpdateBy() As String
            Get
                Return pUpdateBy
            End Get
            Set(ByVal value As String)
                pUpdateBy = value
            End Set
        End Property

        Public Property UpdateByDate() As String
            Get
                Return pUpdateByDate
            End Get
            Set(ByVal value As String)
                pUpdateByDate = value
            End Set
        End Property
    End Structure

    ''' <summary>
    ''' The helper every BL class owns: clears and saves the owner's rows through the owner's
    ''' InsertRow/UpdateRow/DeleteRow, hands out keys and shares a DataManip between BL classes.
    ''' </summary>
    Public Class MyUtil
        Private pOwner As IMyUtil
        Private pLastQueryRowCount As Integer
        Private pStatusFields As TableStatusFields

        Public Sub New(ByVal Owner As IMyUtil)
            pOwner = Owner
            Owner.InitializeClass(Me)
        End Sub

#Region "Properties"
        Public Property LastQueryRowCount() As Integer
            Get
                Return pLastQueryRowCount
            End Get
            Set(ByVal value As Integer)
                pLastQueryRowCount = value
            End Set
        End Property

        Public Property StatusFields() As TableStatusFields
            Get
                Return pStatusFields
            End Get
            Set(ByVal value As TableStatusFields)
                pStatusFields = value
            End Set
        End Property

        ''' <summary>The owner's rows, when the owner is a DataTable (plain BL classes have none).</summary>
        Private ReadOnly Property OwnerTable() As DataTable
            Get
                Return TryCast(pOwner, DataTable)
            End Get
        End Property
#End Region

#Region "Rows"
        Public Sub Clear()
            pLastQueryRowCount = 0
            If OwnerTable IsNot Nothing Then OwnerTable.Clear()
        End Sub

        ''' <summary>
        ''' The row's value of the column as it stands (while the column is changing: the value before
        ''' the change), the Original one for a deleted row.
        ''' </summary>
        Public Function GetColumnValue(ByVal Column As DataColumn, ByVal Row As DataRow) As Object
            If Row.RowState = DataRowState.Deleted Then Return Row(Column, DataRowVersion.Original)
            Return Row(Column)
        End Function

        ''' <summary>
        ''' Next key for TableName from the database's sequence store (procedure spsd_GetSequence,
        ''' on its own connection so no transaction holds it). ByCompany True keeps one sequence per
        ''' company (the session's CompanySeq), False one for the whole table.
        ''' </summary>
        Public Function GetSequence(ByVal ByCompany As Boolean, ByVal TableName As String) As Object
            Dim vDataManip As SD.DataManip = pOwner.DataManip
            Dim DP As SD.DataParam = vDataManip.CreateParameterManip
            DP.AddDataParameter("@strTableName", SqlDbType.NVarChar, TableName)
            DP.AddDataParameter("@intCmpSeq", SqlDbType.Int, IIf(ByCompany, vDataManip.CurrentMainSettings.CompanySeq, 0))
            Dim vValue As Object = vDataManip.ExecuteSPDisconnectCommandScalar(vDataManip.OwnerSP & "spsd_GetSequence", DP.GetParameterColection)
            DP.Dispose()
            Return CLng(vValue)
        End Function
#End Region

#Region "Save"
        ''' <summary>
        ''' Makes this owner use the DataManip of Other, so one connection and one transaction
        ''' (opened by the form's BeginSave) cover the saves of both.
        ''' </summary>
        Public Sub LinkDataManip(ByVal Other As IMyUtil)
            pOwner.DataManip = Other.DataManip
        End Sub

        ''' <summary>
        ''' Saves the owner's changed rows: deleted rows through DeleteRow, then added and modified
        ''' rows in table order through InsertRow/UpdateRow, after stamping the StatusFields audit
        ''' columns. WithTransaction True runs them in a transaction of their own unless the
        ''' DataManip is already in one. The first row that fails stops the save, rolls back the
        ''' transaction and returns False; the rows are accepted only when all succeed.
        ''' </summary>
        Public Function Save(ByVal WithTransaction As Boolean) As Boolean
            Dim vTable As DataTable = OwnerTable
            If vTable Is Nothing Then Return True
            Dim vDataManip As SD.DataManip = pOwner.DataManip
            Dim vOwnTransaction As Boolean = WithTransaction AndAlso Not vDataManip.InTransaction
            Try
                Dim vDeleted() As DataRow = vTable.Select("", "", DataViewRowState.Deleted)
                Dim vChanged() As DataRow = vTable.Select("", "", DataViewRowState.Added Or DataViewRowState.ModifiedCurrent)
                If vDeleted.Length = 0 AndAlso vChanged.Length = 0 Then Return True
                If vOwnTransaction Then vDataManip.BeginTransaction()

                For Each vRow As DataRow In vDeleted
                    If Not pOwner.DeleteRow(vRow) Then Return SaveFailed(vDataManip)
                Next
                For Each vRow As DataRow In vTable.Rows
                    If Array.IndexOf(vChanged, vRow) < 0 Then Continue For
                    If vRow.RowState = DataRowState.Added Then
                        StampRow(vRow, pStatusFields.CreateBy, pStatusFields.CreateByDate)
                        If Not pOwner.InsertRow(vRow) Then Return SaveFailed(vDataManip)
                    Else
                        StampRow(vRow, pStatusFields.UpdateBy, pStatusFields.UpdateByDate)
                        If Not pOwner.UpdateRow(vRow) Then Return SaveFailed(vDataManip)
                    End If
                Next

                If vOwnTransaction Then vDataManip.CommitTransaction()
                vTable.AcceptChanges()
                Return True
            Catch ex As Exception
                SD.Util.MyUtil.CatchException(ex)
                Return SaveFailed(vDataManip)
            End Try
        End Function

        Private Function SaveFailed(ByVal vDataManip As SD.DataManip) As Boolean
            If vDataManip.InTransaction Then vDataManip.RollbackTransaction()
            Return False
        End Function

        ''' <summary>Writes the session user and the time into the named audit columns.</summary>
        Private Sub StampRow(ByVal Row As DataRow, ByVal UserColumn As String, ByVal DateColumn As String)
            Dim vColumns As DataColumnCollection = Row.Table.Columns
            If Not String.IsNullOrEmpty(UserColumn) AndAlso vColumns.Contains(UserColumn) Then
                Dim vUser As String = pOwner.DataManip.CurrentMainSettings.UserName & ""
                Dim vMax As Integer = vColumns(UserColumn).MaxLength
                If vMax > 0 AndAlso vUser.Length > vMax Then vUser = vUser.Substring(0, vMax)
                Row(UserColumn) = vUser
            End If
            If Not String.IsNullOrEmpty(DateColumn) AndAlso vColumns.Contains(DateColumn) Then
                Row(DateColumn) = Now
            End If
        End Sub
#End Region

    End Class

End Namespace
