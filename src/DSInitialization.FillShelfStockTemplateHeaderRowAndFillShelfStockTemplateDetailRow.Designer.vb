Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_FillShelfStockTemplateHeaderRow
        Inherits Global.System.Data.DataRow

        Private tablespwm_FillShelfStockTemplateHeader As spwm_FillShelfStockTemplateHeaderDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property act_name() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.act_nameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'act_name' in table 'spwm_FillShelfStockTemplateHeader' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.act_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fk_cura_seq() As Integer
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_cura_seqColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cura_seq' in table 'spwm_FillShelfStockTemplateHeader' i" & _
                            "s DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_cura_seqColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property cura_code1() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.cura_code1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cura_code1' in table 'spwm_FillShelfStockTemplateHeader' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.cura_code1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property cura_name1() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.cura_name1Column), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cura_name1' in table 'spwm_FillShelfStockTemplateHeader' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.cura_name1Column) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property cura_dec() As Integer
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.cura_decColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'cura_dec' in table 'spwm_FillShelfStockTemplateHeader' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.cura_decColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property sth_date() As Date
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_dateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sth_date' in table 'spwm_FillShelfStockTemplateHeader' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_dateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property sth_desc() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_descColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sth_desc' in table 'spwm_FillShelfStockTemplateHeader' is DB" & _
                            "Null.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_descColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property sth_addUser() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_addUserColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sth_addUser' in table 'spwm_FillShelfStockTemplateHeader' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_addUserColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property sth_addDate() As Date
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_addDateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sth_addDate' in table 'spwm_FillShelfStockTemplateHeader' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_addDateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property sth_updUser() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_updUserColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sth_updUser' in table 'spwm_FillShelfStockTemplateHeader' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_updUserColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property sth_updDate() As Date
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_updDateColumn), Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'sth_updDate' in table 'spwm_FillShelfStockTemplateHeader' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Date)
                Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_updDateColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Isfk_cust_aux_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.fk_cust_aux_idColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setfk_cust_aux_idNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_cust_aux_idColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Iscust_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.cust_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setcust_nameNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.cust_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Iscust_cc_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.cust_cc_idColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setcust_cc_idNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.cust_cc_idColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Iscust_cc_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.cust_cc_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setcust_cc_nameNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.cust_cc_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Isfk_cc_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.fk_cc_idColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setfk_cc_idNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_cc_idColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Iscc_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.cc_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setcc_nameNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.cc_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Isfk_act_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.fk_act_idColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setfk_act_idNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_act_idColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Isact_nameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.act_nameColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setact_nameNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.act_nameColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Isfk_cura_seqNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.fk_cura_seqColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setfk_cura_seqNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.fk_cura_seqColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Iscura_code1Null() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.cura_code1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setcura_code1Null()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.cura_code1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Iscura_name1Null() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.cura_name1Column)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setcura_name1Null()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.cura_name1Column) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Iscura_decNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.cura_decColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setcura_decNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.cura_decColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Issth_dateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.sth_dateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setsth_dateNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_dateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Issth_descNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.sth_descColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setsth_descNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_descColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Issth_addUserNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.sth_addUserColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setsth_addUserNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_addUserColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Issth_addDateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.sth_addDateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setsth_addDateNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_addDateColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Issth_updUserNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.sth_updUserColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setsth_updUserNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_updUserColumn) = Global.System.Convert.DBNull
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Issth_updDateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateHeader.sth_updDateColumn)
        End Function

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Sub Setsth_updDateNull()
            Me(Me.tablespwm_FillShelfStockTemplateHeader.sth_updDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class

    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_FillShelfStockTemplateDetailRow
        Inherits Global.System.Data.DataRow

        Private tablespwm_FillShelfStockTemplateDetail As spwm_FillShelfStockTemplateDetailDataTable

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_FillShelfStockTemplateDetail = CType(Me.Table, spwm_FillShelfStockTemplateDetailDataTable)
        End Sub

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fk_sth_seq() As Integer
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateDetail.fk_sth_seqColumn), Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_sth_seq' in table 'spwm_FillShelfStockTemplateDetail' is " & _
                            "DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablespwm_FillShelfStockTemplateDetail.fk_sth_seqColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property std_seq() As Integer
            Get
                Return CType(Me(Me.tablespwm_FillShelfStockTemplateDetail.std_seqColumn), Integer)
            End Get
            Set(ByVal value As Integer)
                Me(Me.tablespwm_FillShelfStockTemplateDetail.std_seqColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fk_ia_item_id() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateDetail.fk_ia_item_idColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_ia_item_id' in table 'spwm_FillShelfStockTemplateDetail' i" & _
                            "s DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablespwm_FillShelfStockTemplateDetail.fk_ia_item_idColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ia_item_code() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateDetail.ia_item_codeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ia_item_code' in table 'spwm_FillShelfStockTemplateDetail' is" & _
                            " DBNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablespwm_FillShelfStockTemplateDetail.ia_item_codeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property ia_name() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateDetail.ia_nameColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'ia_name' in table 'spwm_FillShelfStockTemplateDetail' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablespwm_FillShelfStockTemplateDetail.ia_nameColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property std_item_price() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateDetail.std_item_priceColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'std_item_price' in table 'spwm_FillShelfStockTemplateDetail'" & _
                            " is DBNull.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablespwm_FillShelfStockTemplateDetail.std_item_priceColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property fk_un_code() As String
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateDetail.fk_un_codeColumn), String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_un_code' in table 'spwm_FillShelfStockTemplateDetail' is D" & _
                            "BNull.", e)
                End Try
            End Get
            Set(ByVal value As String)
                Me(Me.tablespwm_FillShelfStockTemplateDetail.fk_un_codeColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Property std_qty() As Decimal
            Get
                Try
                    Return CType(Me(Me.tablespwm_FillShelfStockTemplateDetail.std_qtyColumn), Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'std_qty' in table 'spwm_FillShelfStockTemplateDetail' is DBNu" & _
                            "ll.", e)
                End Try
            End Get
            Set(ByVal value As Decimal)
                Me(Me.tablespwm_FillShelfStockTemplateDetail.std_qtyColumn) = value
            End Set
        End Property

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")> _
        Public Function Isfk_sth_seqNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillShelfStockTemplateDetail.fk_sth_seqColumn)
        End Function

    End Class

End Class
