Namespace SD

    ''' <summary>
    ''' The rights of the logged user on one menu item, as FormManagement.FillSecurity reads them
    ''' from MainSettings.MenuSecurity. A new object grants everything.
    ''' </summary>
    Public Class FormSecurityCustom

#Region " Attributes "
        Private pAllowAdd As Boolean = True
        Private pAllowDelete As Boolean = True
        Private pAllowEdit As Boolean = True
        Private pAllowPrint As Boolean = True
        Private pAllowView As Boolean = True
        Private pMenuName As String
#End Region

#Region " Properties "
        Public Property AllowAdd() As Boolean
            Get
                Return pAllowAdd
            End Get
            Set(ByVal value As Boolean)
                pAllowAdd = value
            End Set
        End Property

        Public Property AllowDelete() As Boolean
            Get
                Return pAllowDelete
            End Get
            Set(ByVal value As Boolean)
                pAllowDelete = value
            End Set
        End Property

        Public Property AllowEdit() As Boolean
            Get
                Return pAllowEdit
            End Get
            Set(ByVal value As Boolean)
                pAllowEdit = value
            End Set
        End Property

        Public Property AllowPrint() As Boolean
            Get
                Return pAllowPrint
            End Get
            Set(ByVal value As Boolean)
                pAllowPrint = value
            End Set
        End Property

        Public Property AllowView() As Boolean
            Get
                Return pAllowView
            End Get
            Set(ByVal value As Boolean)
                pAllowView = value
            End Set
        End Property

        ''' <summary>
        ''' The menu control name the rights were read for; also the key of the form's report
        ''' layouts (ReportManip.SelectReportLayout).
        ''' </summary>
        Public Property MenuName() As String
            Get
                Return pMenuName
            End Get
            Set(ByVal value As String)
                pMenuName = value
            End Set
        End Property
#End Region

    End Class

End Namespace
