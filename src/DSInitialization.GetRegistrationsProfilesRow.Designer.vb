Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GetRegistrationsProfilesRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_GetRegistrationsProfiles As spwm_GetRegistrationsProfilesDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_firstname() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_firstnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_firstname' in table 'spwm_GetRegistrationsProfiles' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_firstnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_lastname() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_lastnameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_lastname' in table 'spwm_GetRegistrationsProfiles' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_lastnameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_username() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_usernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_username' in table 'spwm_GetRegistrationsProfiles' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_usernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_password() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_passwordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_password' in table 'spwm_GetRegistrationsProfiles' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_passwordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_wsurl() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_wsurlColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_wsurl' in table 'spwm_GetRegistrationsProfiles' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_wsurlColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_email() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_emailColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_email' in table 'spwm_GetRegistrationsProfiles' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_emailColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_mobilenbr() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_mobilenbrColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_mobilenbr' in table 'spwm_GetRegistrationsProfiles' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_mobilenbrColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_createddate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_createddateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_createddate' in table 'spwm_GetRegistrationsProfiles' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_createddateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_active() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_activeColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_active' in table 'spwm_GetRegistrationsProfiles' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_activeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_devicetoken() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_devicetokenColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_devicetoken' in table 'spwm_GetRegistrationsProfiles' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_devicetokenColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_devicetype() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_devicetypeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_devicetype' in table 'spwm_GetRegistrationsProfiles' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_devicetypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_cmp_seq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.fk_cmp_seqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_cmp_seq' in table 'spwm_GetRegistrationsProfiles' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.fk_cmp_seqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_wa_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.fk_wa_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_wa_code' in table 'spwm_GetRegistrationsProfiles' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.fk_wa_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_AuxType() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_AuxTypeColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_AuxType' in table 'spwm_GetRegistrationsProfiles' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_AuxTypeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_aux_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.fk_aux_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_aux_id' in table 'spwm_GetRegistrationsProfiles' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.fk_aux_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_blocked() As Boolean
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_blockedColumn),Boolean)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_blocked' in table 'spwm_GetRegistrationsProfiles' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_blockedColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property CmpCode() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.CmpCodeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'CmpCode' in table 'spwm_GetRegistrationsProfiles' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.CmpCodeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property wa_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.wa_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'wa_name' in table 'spwm_GetRegistrationsProfiles' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.wa_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AuxName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.AuxNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AuxName' in table 'spwm_GetRegistrationsProfiles' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.AuxNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_WsName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_WsNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_WsName' in table 'spwm_GetRegistrationsProfiles' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_WsNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_SOUsername() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_SOUsernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_SOUsername' in table 'spwm_GetRegistrationsProfiles' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_SOUsernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_ps_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.fk_ps_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_ps_code' in table 'spwm_GetRegistrationsProfiles' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.fk_ps_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property POSName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.POSNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'POSName' in table 'spwm_GetRegistrationsProfiles' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.POSNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_bat_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.fk_bat_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_bat_code' in table 'spwm_GetRegistrationsProfiles' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.fk_bat_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property BatchName() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.BatchNameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'BatchName' in table 'spwm_GetRegistrationsProfiles' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.BatchNameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property AccCmpSeq() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.AccCmpSeqColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'AccCmpSeq' in table 'spwm_GetRegistrationsProfiles' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.AccCmpSeqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_NotificationSent() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_NotificationSentColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_NotificationSent' in table 'spwm_GetRegistrationsProfiles'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_NotificationSentColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RpauxUsername() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.RpauxUsernameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RpauxUsername' in table 'spwm_GetRegistrationsProfiles' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.RpauxUsernameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property RpauxPassword() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.RpauxPasswordColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'RpauxPassword' in table 'spwm_GetRegistrationsProfiles' is DB"& _ 
                            "Null.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.RpauxPasswordColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotifStatus() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.NotifStatusColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotifStatus' in table 'spwm_GetRegistrationsProfiles' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.NotifStatusColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property NotifInfo() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.NotifInfoColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'NotifInfo' in table 'spwm_GetRegistrationsProfiles' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.NotifInfoColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property rg_app() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.rg_appColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'rg_app' in table 'spwm_GetRegistrationsProfiles' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.rg_appColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property smod_secByProfileGrp() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.smod_secByProfileGrpColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'smod_secByProfileGrp' in table 'spwm_GetRegistrationsProfiles'"& _ 
                            " is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.smod_secByProfileGrpColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property pr_id() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.pr_idColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'pr_id' in table 'spwm_GetRegistrationsProfiles' is DBNull.",  _
                            e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.pr_idColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_grp_seq() As Decimal
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GetRegistrationsProfiles.fk_grp_seqColumn),Decimal)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_grp_seq' in table 'spwm_GetRegistrationsProfiles' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GetRegistrationsProfiles.fk_grp_seqColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
