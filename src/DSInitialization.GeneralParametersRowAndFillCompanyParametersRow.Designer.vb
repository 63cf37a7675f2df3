Option Strict Off
Option Explicit On

Partial Public Class DSInitialization
    Inherits Global.System.Data.DataSet
    
    Partial Public Class spwm_GeneralParametersRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_GeneralParameters As spwm_GeneralParametersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gp_UpdUser() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GeneralParameters.gp_UpdUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gp_UpdUser' in table 'spwm_GeneralParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GeneralParameters.gp_UpdUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gp_UpdDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GeneralParameters.gp_UpdDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gp_UpdDate' in table 'spwm_GeneralParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GeneralParameters.gp_UpdDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gp_FirstDayOfWeek() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GeneralParameters.gp_FirstDayOfWeekColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gp_FirstDayOfWeek' in table 'spwm_GeneralParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GeneralParameters.gp_FirstDayOfWeekColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gp_UploadedVoiceNotesLocalPath() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GeneralParameters.gp_UploadedVoiceNotesLocalPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gp_UploadedVoiceNotesLocalPath' in table 'spwm_GeneralParame"& _ 
                            "ters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GeneralParameters.gp_UploadedVoiceNotesLocalPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gp_UploadedImagesLocalPath() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GeneralParameters.gp_UploadedImagesLocalPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gp_UploadedImagesLocalPath' in table 'spwm_GeneralParameters"& _ 
                            "' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GeneralParameters.gp_UploadedImagesLocalPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gp_gpsSaveTrx() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GeneralParameters.gp_gpsSaveTrxColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gp_gpsSaveTrx' in table 'spwm_GeneralParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GeneralParameters.gp_gpsSaveTrxColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gp_gpsCheckInOut() As Integer
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GeneralParameters.gp_gpsCheckInOutColumn),Integer)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gp_gpsCheckInOut' in table 'spwm_GeneralParameters' is DBNull"& _ 
                            ".", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GeneralParameters.gp_gpsCheckInOutColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property gp_InvQrCodeImagesLocalPath() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_GeneralParameters.gp_InvQrCodeImagesLocalPathColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'gp_InvQrCodeImagesLocalPath' in table 'spwm_GeneralParameter"& _ 
                            "s' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_GeneralParameters.gp_InvQrCodeImagesLocalPathColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_WebsiteURLNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_WebsiteURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_WebsiteURLNull()
            Me(Me.tablespwm_GeneralParameters.gp_WebsiteURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_ImagesLocalPathNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_ImagesLocalPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_ImagesLocalPathNull()
            Me(Me.tablespwm_GeneralParameters.gp_ImagesLocalPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_MainImagesLocalPathNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_MainImagesLocalPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_MainImagesLocalPathNull()
            Me(Me.tablespwm_GeneralParameters.gp_MainImagesLocalPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_FacebookURLNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_FacebookURLColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_FacebookURLNull()
            Me(Me.tablespwm_GeneralParameters.gp_FacebookURLColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_TwitterNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_TwitterColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_TwitterNull()
            Me(Me.tablespwm_GeneralParameters.gp_TwitterColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_TrxCountNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_TrxCountColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_TrxCountNull()
            Me(Me.tablespwm_GeneralParameters.gp_TrxCountColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_ProcessSONull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_ProcessSOColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_ProcessSONull()
            Me(Me.tablespwm_GeneralParameters.gp_ProcessSOColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_AddUserNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_AddUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_AddUserNull()
            Me(Me.tablespwm_GeneralParameters.gp_AddUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_AddDateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_AddDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_AddDateNull()
            Me(Me.tablespwm_GeneralParameters.gp_AddDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_UpdUserNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_UpdUserColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_UpdUserNull()
            Me(Me.tablespwm_GeneralParameters.gp_UpdUserColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_UpdDateNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_UpdDateColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_UpdDateNull()
            Me(Me.tablespwm_GeneralParameters.gp_UpdDateColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_FirstDayOfWeekNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_FirstDayOfWeekColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_FirstDayOfWeekNull()
            Me(Me.tablespwm_GeneralParameters.gp_FirstDayOfWeekColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_UploadedVoiceNotesLocalPathNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_UploadedVoiceNotesLocalPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_UploadedVoiceNotesLocalPathNull()
            Me(Me.tablespwm_GeneralParameters.gp_UploadedVoiceNotesLocalPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_UploadedImagesLocalPathNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_UploadedImagesLocalPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_UploadedImagesLocalPathNull()
            Me(Me.tablespwm_GeneralParameters.gp_UploadedImagesLocalPathColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_gpsSaveTrxNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_gpsSaveTrxColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_gpsSaveTrxNull()
            Me(Me.tablespwm_GeneralParameters.gp_gpsSaveTrxColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_gpsCheckInOutNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_gpsCheckInOutColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_gpsCheckInOutNull()
            Me(Me.tablespwm_GeneralParameters.gp_gpsCheckInOutColumn) = Global.System.Convert.DBNull
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Function Isgp_InvQrCodeImagesLocalPathNull() As Boolean
            Return Me.IsNull(Me.tablespwm_GeneralParameters.gp_InvQrCodeImagesLocalPathColumn)
        End Function
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Sub Setgp_InvQrCodeImagesLocalPathNull()
            Me(Me.tablespwm_GeneralParameters.gp_InvQrCodeImagesLocalPathColumn) = Global.System.Convert.DBNull
        End Sub
        
    End Class
    
    '''<summary>
    '''Represents strongly named DataRow class.
    '''</summary>
    Partial Public Class spwm_FillCompanyParametersRow
        Inherits Global.System.Data.DataRow
        
        Private tablespwm_FillCompanyParameters As spwm_FillCompanyParametersDataTable
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Friend Sub New(ByVal rb As Global.System.Data.DataRowBuilder)
            MyBase.New(rb)
            Me.tablespwm_FillCompanyParameters = CType(Me.Table,spwm_FillCompanyParametersDataTable)
        End Sub
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_Cmp_Seq() As Integer
            Get
                Return CType(Me(Me.tablespwm_FillCompanyParameters.fk_Cmp_SeqColumn),Integer)
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.fk_Cmp_SeqColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_ItemaUdf() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_ItemaUdfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_ItemaUdf' in table 'spwm_FillCompanyParameters' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_ItemaUdfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_ItemaSdUdf() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_ItemaSdUdfColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_ItemaSdUdf' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_ItemaSdUdfColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_AddUser() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_AddUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_AddUser' in table 'spwm_FillCompanyParameters' is DBNu"& _ 
                            "ll.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_AddUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_AddDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_AddDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_AddDate' in table 'spwm_FillCompanyParameters' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_AddDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_UpdUser() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_UpdUserColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_UpdUser' in table 'spwm_FillCompanyParameters' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_UpdUserColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property par_UpdDate() As Date
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.par_UpdDateColumn),Date)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'par_UpdDate' in table 'spwm_FillCompanyParameters' is DBNul"& _ 
                            "l.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.par_UpdDateColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property company() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.companyColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'company' in table 'spwm_FillCompanyParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.companyColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_df_wa_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.fk_df_wa_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_df_wa_code' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.fk_df_wa_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property wa_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.wa_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'wa_name' in table 'spwm_FillCompanyParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.wa_nameColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property fk_df_bat_code() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.fk_df_bat_codeColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'fk_df_bat_code' in table 'spwm_FillCompanyParameters' is DBN"& _ 
                            "ull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.fk_df_bat_codeColumn) = value
            End Set
        End Property
        
        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Data.Design.TypedDataSetGenerator", "4.0.0.0")>  _
        Public Property bat_name() As String
            Get
                Try 
                    Return CType(Me(Me.tablespwm_FillCompanyParameters.bat_nameColumn),String)
                Catch e As Global.System.InvalidCastException
                    Throw New Global.System.Data.StrongTypingException("The value for column 'bat_name' in table 'spwm_FillCompanyParameters' is DBNull.", e)
                End Try
            End Get
            Set
                Me(Me.tablespwm_FillCompanyParameters.bat_nameColumn) = value
            End Set
        End Property
        
    End Class
    
End Class
