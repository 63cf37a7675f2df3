Option Strict On
Option Explicit On


Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "4.0.0.0"), _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()> _
    Friend Class ResCommon_text

        Private Shared resourceMan As Global.System.Resources.ResourceManager

        Private Shared resourceCulture As Global.System.Globalization.CultureInfo

        Friend Sub New()
        End Sub

        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("SD.ResCommon_text", GetType(ResCommon_text).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property

        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set(ByVal value As Global.System.Globalization.CultureInfo)
                resourceCulture = value
            End Set
        End Property

        Friend Shared ReadOnly Property AltReportDataSourceCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("AltReportDataSourceCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AltReportPathCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("AltReportPathCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AltReportTitleCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("AltReportTitleCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AltSubReportDataSourceCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("AltSubReportDataSourceCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AltSubReportPathCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("AltSubReportPathCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property AltSubReportTitleCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("AltSubReportTitleCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property CheckDiagnosticError() As String
            Get
                Return ResourceManager.GetString("CheckDiagnosticError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DeleteTemplate() As String
            Get
                Return ResourceManager.GetString("DeleteTemplate", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property DescriptionCannotBeNull() As String
            Get
                Return ResourceManager.GetString("DescriptionCannotBeNull", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Diagniostic() As String
            Get
                Return ResourceManager.GetString("Diagniostic", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property GridnameCannotBeNull() As String
            Get
                Return ResourceManager.GetString("GridnameCannotBeNull", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ItemInUse() As String
            Get
                Return ResourceManager.GetString("ItemInUse", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property MenuCannotBeNull() As String
            Get
                Return ResourceManager.GetString("MenuCannotBeNull", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property Message() As String
            Get
                Return ResourceManager.GetString("Message", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngAddFav() As String
            Get
                Return ResourceManager.GetString("mngAddFav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngAddForm() As String
            Get
                Return ResourceManager.GetString("mngAddForm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngAlreadyFav() As String
            Get
                Return ResourceManager.GetString("mngAlreadyFav", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngCancelTrx() As String
            Get
                Return ResourceManager.GetString("mngCancelTrx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngCannotBrowse() As String
            Get
                Return ResourceManager.GetString("mngCannotBrowse", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngCannotDeleteTrx() As String
            Get
                Return ResourceManager.GetString("mngCannotDeleteTrx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngCannotMoveFirst() As String
            Get
                Return ResourceManager.GetString("mngCannotMoveFirst", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngCannotMoveLast() As String
            Get
                Return ResourceManager.GetString("mngCannotMoveLast", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngCannotMoveNext() As String
            Get
                Return ResourceManager.GetString("mngCannotMoveNext", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngCannotMovePrevious() As String
            Get
                Return ResourceManager.GetString("mngCannotMovePrevious", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngCannotSave() As String
            Get
                Return ResourceManager.GetString("mngCannotSave", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngCannotSearch() As String
            Get
                Return ResourceManager.GetString("mngCannotSearch", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngDeleteTrx() As String
            Get
                Return ResourceManager.GetString("mngDeleteTrx", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngEditForm() As String
            Get
                Return ResourceManager.GetString("mngEditForm", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngErrorLoading() As String
            Get
                Return ResourceManager.GetString("mngErrorLoading", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngExitApp() As String
            Get
                Return ResourceManager.GetString("mngExitApp", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngGridError() As String
            Get
                Return ResourceManager.GetString("mngGridError", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngLoad() As String
            Get
                Return ResourceManager.GetString("mngLoad", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngLoadReport() As String
            Get
                Return ResourceManager.GetString("mngLoadReport", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngSave() As String
            Get
                Return ResourceManager.GetString("mngSave", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property mngSaveBeforeExit() As String
            Get
                Return ResourceManager.GetString("mngSaveBeforeExit", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property NoHelpScreenAvailable() As String
            Get
                Return ResourceManager.GetString("NoHelpScreenAvailable", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReportDataSourceCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("ReportDataSourceCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReportPathCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("ReportPathCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property ReportTitleCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("ReportTitleCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SubmoduleCannotBeNull() As String
            Get
                Return ResourceManager.GetString("SubmoduleCannotBeNull", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SubReportDataSourceCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("SubReportDataSourceCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SubReportPathCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("SubReportPathCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property SubReportTitleCannotBeEmpty() As String
            Get
                Return ResourceManager.GetString("SubReportTitleCannotBeEmpty", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UnlockYourJv() As String
            Get
                Return ResourceManager.GetString("UnlockYourJv", resourceCulture)
            End Get
        End Property

        Friend Shared ReadOnly Property UserCannotBeNull() As String
            Get
                Return ResourceManager.GetString("UserCannotBeNull", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
