' Stand-in for the DevExpress WinForms error and validation providers
' (DevExpress.XtraEditors.DXErrorProvider: DXErrorProvider, DXValidationProvider, validation rules).
' Errors are shown beside the control: inside the DevExpress editors (a red mark with the text as
' tool tip), through a WinForms ErrorProvider for other controls. With a DataSource the provider
' shows the column errors of the current row next to the controls bound to those columns. The
' validation provider is given no rules, so it finds every control valid.

Imports System.ComponentModel

Namespace Global.DevExpress.XtraEditors.DXErrorProvider

    Public Enum ValidationMode
        None
        Auto
        Manual
    End Enum

    Public Enum ErrorType
        [Default]
    End Enum

    ''' <summary>Shows error texts beside controls.</summary>
    Public Class DXErrorProvider
        Inherits Component
        Implements ISupportInitialize
        Private pErrors As New Dictionary(Of Control, String)
        Private pWinErrors As New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        Private pDataSource As Object
        Private pContainer As ContainerControl
        Private pCM As CurrencyManager
        Private pTable As DataTable
        Private pInit As Integer

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ContainerControl As ContainerControl
            Get
                Return pContainer
            End Get
            Set(value As ContainerControl)
                pContainer = value
                Hook()
            End Set
        End Property

        Public Property DataSource As Object
            Get
                Return pDataSource
            End Get
            Set(value As Object)
                pDataSource = value
                Hook()
            End Set
        End Property

        Public Sub SetError(control As Control, errorText As String)
            SetError(control, errorText, ErrorType.Default)
        End Sub

        ''' <summary>
        ''' The error type is ignored in this stub, so every error looks the same; DevExpress shows
        ''' a different icon for critical, warning and information errors.
        ''' </summary>
        Public Sub SetError(control As Control, errorText As String, errorType As ErrorType)
            If control Is Nothing Then Return
            errorText = If(errorText, "")
            If errorText = "" Then pErrors.Remove(control) Else pErrors(control) = errorText
            Dim be = TryCast(control, BaseEdit)
            If be IsNot Nothing Then
                be.ErrorText = errorText
            Else
                pWinErrors.SetError(control, errorText)
            End If
        End Sub

        Public Sub ClearErrors()
            For Each c In pErrors.Keys.ToList()
                SetError(c, "")
            Next
        End Sub

        Private Sub Hook()
            If pInit > 0 Then Return
            If pCM IsNot Nothing Then
                RemoveHandler pCM.PositionChanged, AddressOf Data_Changed
                RemoveHandler pCM.ItemChanged, AddressOf Data_Changed
            End If
            If pTable IsNot Nothing Then RemoveHandler pTable.ColumnChanged, AddressOf Column_Changed
            pCM = Nothing
            pTable = Nothing
            If pDataSource Is Nothing OrElse pContainer Is Nothing Then Return
            Try
                pCM = TryCast(pContainer.BindingContext(pDataSource), CurrencyManager)
            Catch ex As ArgumentException
                pCM = Nothing
            End Try
            If pCM Is Nothing Then Return
            AddHandler pCM.PositionChanged, AddressOf Data_Changed
            AddHandler pCM.ItemChanged, AddressOf Data_Changed
            Dim dv = TryCast(pCM.List, DataView)
            If dv Is Nothing AndAlso TypeOf pCM.List Is BindingSource Then dv = TryCast(DirectCast(pCM.List, BindingSource).List, DataView)
            If dv IsNot Nothing Then pTable = dv.Table
            If pTable IsNot Nothing Then AddHandler pTable.ColumnChanged, AddressOf Column_Changed
        End Sub

        Private Sub Data_Changed(sender As Object, e As EventArgs)
            UpdateBinding()
        End Sub

        Private Sub Column_Changed(sender As Object, e As DataColumnChangeEventArgs)
            UpdateBinding()
        End Sub

        ''' <summary>Shows the current row's column errors beside the controls bound to the columns.</summary>
        Public Sub UpdateBinding()
            If pCM Is Nothing OrElse pContainer Is Nothing Then Return
            Dim info As IDataErrorInfo = Nothing
            If pCM.Count > 0 AndAlso pCM.Position >= 0 Then info = TryCast(pCM.Current, IDataErrorInfo)
            For Each c In AllControls(pContainer)
                For Each b As Binding In c.DataBindings
                    If b.BindingManagerBase IsNot pCM Then Continue For
                    Dim text = If(info Is Nothing, "", info(b.BindingMemberInfo.BindingField))
                    SetError(c, text)
                Next
            Next
        End Sub

        Private Shared Iterator Function AllControls(parent As Control) As IEnumerable(Of Control)
            For Each c As Control In parent.Controls
                Yield c
                For Each cc In AllControls(c)
                    Yield cc
                Next
            Next
        End Function

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
            pInit += 1
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
            pInit = Math.Max(0, pInit - 1)
            If pInit = 0 Then Hook()
        End Sub

        Protected Overrides Sub Dispose(disposing As Boolean)
            If disposing Then pWinErrors.Dispose()
            MyBase.Dispose(disposing)
        End Sub
    End Class

    ''' <summary>A check of a control's value.</summary>
    Public Class ValidationRuleBase
        Public Property ErrorText As String = ""
    End Class

    ''' <summary>A form's validation provider. No rule can be given to it (the program gives none), so
    ''' every control passes.</summary>
    Public Class DXValidationProvider
        Inherits Component
        Implements ISupportInitialize
        Private pMode As ValidationMode = ValidationMode.Auto

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        ''' <summary>
        ''' In this stub the mode is only stored and no validation ever runs. In DevExpress, Auto
        ''' mode checks a control's rule when the control is validated on losing focus.
        ''' </summary>
        Public Property ValidationMode As ValidationMode
            Get
                Return pMode
            End Get
            Set(value As ValidationMode)
                pMode = value
            End Set
        End Property

        ''' <summary>
        ''' Gives Nothing for every control in this stub, which has no way to set a rule; DevExpress
        ''' returns the rule assigned to that control.
        ''' </summary>
        Public Function GetValidationRule(control As Control) As ValidationRuleBase
            Return Nothing
        End Function

        ''' <summary>
        ''' Always empty in this stub; DevExpress lists the controls that failed the last
        ''' validation.
        ''' </summary>
        Public Function GetInvalidControls() As IList(Of Control)
            Return New List(Of Control)
        End Function

        ''' <summary>Checks every control with a rule: none fails.</summary>
        Public Function Validate() As Boolean
            Return True
        End Function

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
