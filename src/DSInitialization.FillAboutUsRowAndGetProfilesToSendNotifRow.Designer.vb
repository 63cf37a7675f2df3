Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_FillAboutUsRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_FillAboutUs As spwm_FillAboutUsDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property au_Description() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillAboutUs.au_DescriptionColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'au_Description' in table 'spwm_FillAboutUs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillAboutUs.au_DescriptionColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property au_DescriptionHtml() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillAboutUs.au_DescriptionHtmlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'au_DescriptionHtml' in table 'spwm_FillAboutUs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillAboutUs.au_DescriptionHtmlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property au_AddUser() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillAboutUs.au_AddUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'au_AddUser' in table 'spwm_FillAboutUs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillAboutUs.au_AddUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property au_AddDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillAboutUs.au_AddDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'au_AddDate' in table 'spwm_FillAboutUs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillAboutUs.au_AddDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property au_UpdUser() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillAboutUs.au_UpdUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'au_UpdUser' in table 'spwm_FillAboutUs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillAboutUs.au_UpdUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property au_UpdDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillAboutUs.au_UpdDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'au_UpdDate' in table 'spwm_FillAboutUs' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillAboutUs.au_UpdDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isau_DescriptionNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillAboutUs.au_DescriptionColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setau_DescriptionNull()
            Me(Me.tablespwm_FillAboutUs.au_DescriptionColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isau_DescriptionHtmlNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillAboutUs.au_DescriptionHtmlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setau_DescriptionHtmlNull()
            Me(Me.tablespwm_FillAboutUs.au_DescriptionHtmlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isau_AddUserNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillAboutUs.au_AddUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setau_AddUserNull()
            Me(Me.tablespwm_FillAboutUs.au_AddUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isau_AddDateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillAboutUs.au_AddDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setau_AddDateNull()
            Me(Me.tablespwm_FillAboutUs.au_AddDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isau_UpdUserNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillAboutUs.au_UpdUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setau_UpdUserNull()
            Me(Me.tablespwm_FillAboutUs.au_UpdUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isau_UpdDateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_FillAboutUs.au_UpdDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setau_UpdDateNull()
            Me(Me.tablespwm_FillAboutUs.au_UpdDateColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_GetProfilesToSendNotifRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_GetProfilesToSendNotif As spwm_GetProfilesToSendNotifDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_GetProfilesToSendNotif = CType(Me.Table,spwm_GetProfilesToSendNotifDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_id' in table 'spwm_GetProfilesToSendNotif' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_firstname() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_firstnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_firstname' in table 'spwm_GetProfilesToSendNotif' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_firstnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_lastname() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_lastnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_lastname' in table 'spwm_GetProfilesToSendNotif' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_lastnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_username() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_usernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_username' in table 'spwm_GetProfilesToSendNotif' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_usernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_password() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_passwordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_password' in table 'spwm_GetProfilesToSendNotif' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_passwordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_WsName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_WsNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_WsName' in table 'spwm_GetProfilesToSendNotif' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_WsNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_wsurl() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_wsurlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_wsurl' in table 'spwm_GetProfilesToSendNotif' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_wsurlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_email() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_email' in table 'spwm_GetProfilesToSendNotif' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_mobilenbr() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_mobilenbrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_mobilenbr' in table 'spwm_GetProfilesToSendNotif' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_mobilenbrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_createddate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_createddateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_createddate' in table 'spwm_GetProfilesToSendNotif' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_createddateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CmpCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.CmpCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CmpCode' in table 'spwm_GetProfilesToSendNotif' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.CmpCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cmp_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.fk_cmp_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cmp_seq' in table 'spwm_GetProfilesToSendNotif' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.fk_cmp_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_AuxType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rg_AuxTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_AuxType' in table 'spwm_GetProfilesToSendNotif' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rg_AuxTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AuxName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.AuxNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuxName' in table 'spwm_GetProfilesToSendNotif' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.AuxNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_aux_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.fk_aux_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_aux_id' in table 'spwm_GetProfilesToSendNotif' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.fk_aux_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property SendNot() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.SendNotColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'SendNot' in table 'spwm_GetProfilesToSendNotif' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.SendNotColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property Sending() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.SendingColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'Sending' in table 'spwm_GetProfilesToSendNotif' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.SendingColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotInfo() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.NotInfoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotInfo' in table 'spwm_GetProfilesToSendNotif' is DBNull."& _ 
                            "", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.NotInfoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgt_devicetoken() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rgt_devicetokenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgt_devicetoken' in table 'spwm_GetProfilesToSendNotif' is D"& _ 
                            "BNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rgt_devicetokenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rgt_devicetype() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetProfilesToSendNotif.rgt_devicetypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rgt_devicetype' in table 'spwm_GetProfilesToSendNotif' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetProfilesToSendNotif.rgt_devicetypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_idNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_firstnameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_firstnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_firstnameNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_firstnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_lastnameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_lastnameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_lastnameNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_lastnameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_usernameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_usernameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_usernameNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_usernameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_passwordNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_passwordColumn)
        End Function
        
    End Class
    
End Class
