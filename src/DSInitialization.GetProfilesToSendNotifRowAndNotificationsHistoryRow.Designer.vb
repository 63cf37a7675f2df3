Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GetProfilesToSendNotifRow
        Inherits Global.System.Data.DataRow
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_passwordNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_passwordColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_WsNameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_WsNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_WsNameNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_WsNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_wsurlNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_wsurlColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_wsurlNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_wsurlColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_emailNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_emailColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_emailNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_emailColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_mobilenbrNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_mobilenbrColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_mobilenbrNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_mobilenbrColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_createddateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_createddateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_createddateNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_createddateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsCmpCodeNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.CmpCodeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetCmpCodeNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.CmpCodeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_cmp_seqNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.fk_cmp_seqColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_cmp_seqNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.fk_cmp_seqColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrg_AuxTypeNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rg_AuxTypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrg_AuxTypeNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rg_AuxTypeColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsAuxNameNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.AuxNameColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetAuxNameNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.AuxNameColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isfk_aux_idNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.fk_aux_idColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setfk_aux_idNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.fk_aux_idColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSendNotNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.SendNotColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSendNotNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.SendNotColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsSendingNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.SendingColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetSendingNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.SendingColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function IsNotInfoNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.NotInfoColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub SetNotInfoNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.NotInfoColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgt_devicetokenNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rgt_devicetokenColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgt_devicetokenNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rgt_devicetokenColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isrgt_devicetypeNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GetProfilesToSendNotif.rgt_devicetypeColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setrgt_devicetypeNull()
            Me(Me.tablespwm_GetProfilesToSendNotif.rgt_devicetypeColumn) = Global.System.Convert.DBNull
        End Sub
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_NotificationsHistoryRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_NotificationsHistory As spwm_NotificationsHistoryDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_NotificationsHistory = CType(Me.Table,spwm_NotificationsHistoryDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nh_id() As Integer
            Get
                Return CType(Me(Me.tablespwm_NotificationsHistory.nh_idColumn),Integer)
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.nh_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_rg_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.fk_rg_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_rg_id' in table 'spwm_NotificationsHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.fk_rg_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nh_devicetoken() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.nh_devicetokenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nh_devicetoken' in table 'spwm_NotificationsHistory' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.nh_devicetokenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nh_devicetype() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.nh_devicetypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nh_devicetype' in table 'spwm_NotificationsHistory' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.nh_devicetypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nh_AuxType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.nh_AuxTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nh_AuxType' in table 'spwm_NotificationsHistory' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.nh_AuxTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nh_NotificationSent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.nh_NotificationSentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nh_NotificationSent' in table 'spwm_NotificationsHistory' "& _ 
                            "is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.nh_NotificationSentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nh_Notification() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.nh_NotificationColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nh_Notification' in table 'spwm_NotificationsHistory' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.nh_NotificationColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nh_NotificationSentDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.nh_NotificationSentDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nh_NotificationSentDate' in table 'spwm_NotificationsHisto"& _ 
                            "ry' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.nh_NotificationSentDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nh_NotificationSentUser() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.nh_NotificationSentUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nh_NotificationSentUser' in table 'spwm_NotificationsHisto"& _ 
                            "ry' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.nh_NotificationSentUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nh_NotificationProtocol() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.nh_NotificationProtocolColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nh_NotificationProtocol' in table 'spwm_NotificationsHisto"& _ 
                            "ry' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.nh_NotificationProtocolColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AuxTypeDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.AuxTypeDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuxTypeDesc' in table 'spwm_NotificationsHistory' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.AuxTypeDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotificationSentDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.NotificationSentDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotificationSentDesc' in table 'spwm_NotificationsHistory'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.NotificationSentDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotificationProtocolDesc() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.NotificationProtocolDescColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotificationProtocolDesc' in table 'spwm_NotificationsHist"& _ 
                            "ory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.NotificationProtocolDescColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property nh_NotificationInfo() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.nh_NotificationInfoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'nh_NotificationInfo' in table 'spwm_NotificationsHistory' i"& _ 
                            "s DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.nh_NotificationInfoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_firstname() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.rg_firstnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_firstname' in table 'spwm_NotificationsHistory' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.rg_firstnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_lastname() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.rg_lastnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_lastname' in table 'spwm_NotificationsHistory' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.rg_lastnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_username() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.rg_usernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_username' in table 'spwm_NotificationsHistory' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.rg_usernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_password() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.rg_passwordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_password' in table 'spwm_NotificationsHistory' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.rg_passwordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_wsurl() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.rg_wsurlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_wsurl' in table 'spwm_NotificationsHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.rg_wsurlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_WsName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.rg_WsNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_WsName' in table 'spwm_NotificationsHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.rg_WsNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_email() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.rg_emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_email' in table 'spwm_NotificationsHistory' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.rg_emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_mobilenbr() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_NotificationsHistory.rg_mobilenbrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_mobilenbr' in table 'spwm_NotificationsHistory' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_NotificationsHistory.rg_mobilenbrColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
