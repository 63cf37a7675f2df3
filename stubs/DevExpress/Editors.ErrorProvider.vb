' Stand-in for the DevExpress WinForms error and validation providers
' (DevExpress.XtraEditors.DXErrorProvider: DXErrorProvider, DXValidationProvider, validation rules).
' Errors are shown beside the control: inside the DevExpress editors (a red mark with the text as
' tool tip), through a WinForms ErrorProvider for other controls. With a DataSource the provider
' shows the column errors of the current row next to the controls bound to those columns.

Imports System.ComponentModel

Namespace Global.DevExpress.XtraEditors.DXErrorProvider

    Public Enum ValidationMode
        None
        Auto
        Manual
    End Enum

    Public Enum ErrorType
        None
        [Default]
        Information
        Warning
        Critical
        User1
    End Enum

    ''' <summary>Shows error texts beside controls.</summary>
    Public Class DXErrorProvider
        Inherits Component
        Implements ISupportInitialize
        Private pErrors As New Dictionary(Of Control, String)
        Private pWinErrors As New ErrorProvider With {.BlinkStyle = ErrorBlinkStyle.NeverBlink}
        Private pDataSource As Object
        Private pDataMember As String = ""
        Private pContainer As ContainerControl
        Private pCM As CurrencyManager
        Private pTable As DataTable
        Private pInit As Integer

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Sub New(parentControl As ContainerControl)
            pContainer = parentControl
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

        Public Property DataMember As String
            Get
                Return pDataMember
            End Get
            Set(value As String)
                pDataMember = If(value, "")
                Hook()
            End Set
        End Property

        Public ReadOnly Property HasErrors As Boolean
            Get
                Return pErrors.Values.Any(Function(s) s <> "")
            End Get
        End Property

        Public Sub SetError(control As Control, errorText As String)
            SetError(control, errorText, ErrorType.Default)
        End Sub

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

        Public Function GetError(control As Control) As String
            Dim s As String = Nothing
            If control IsNot Nothing AndAlso pErrors.TryGetValue(control, s) Then Return s
            Return ""
        End Function

        Public Function GetErrorType(control As Control) As ErrorType
            Return If(GetError(control) = "", ErrorType.None, ErrorType.Default)
        End Function

        Public Function GetControlsWithError() As IList(Of Control)
            Return pErrors.Where(Function(kv) kv.Value <> "").Select(Function(kv) kv.Key).ToList()
        End Function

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
                pCM = TryCast(pContainer.BindingContext(pDataSource, pDataMember), CurrencyManager)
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
        Public Property ErrorType As ErrorType = ErrorType.Default

        ''' <summary>Whether the control's value passes the rule.</summary>
        Public Overridable Function Validate(control As Control, value As Object) As Boolean
            Return True
        End Function
    End Class

    Public Enum ConditionOperator
        None
        Equals
        NotEquals
        Between
        NotBetween
        Less
        Greater
        GreaterOrEqual
        LessOrEqual
        BeginsWith
        EndsWith
        Contains
        NotContains
        [Like]
        NotLike
        IsBlank
        IsNotBlank
        AnyOf
        NotAnyOf
    End Enum

    ''' <summary>A rule comparing the value with Value1 (and Value2) by ConditionOperator.</summary>
    Public Class ConditionValidationRule
        Inherits ValidationRuleBase

        Public Sub New()
        End Sub

        Public Sub New(conditionOperator As ConditionOperator, value1 As Object)
            Me.ConditionOperator = conditionOperator
            Me.Value1 = value1
        End Sub

        Public Property ConditionOperator As ConditionOperator = ConditionOperator.None
        Public Property Value1 As Object
        Public Property Value2 As Object
        Public Property CaseSensitive As Boolean

        Public Overrides Function Validate(control As Control, value As Object) As Boolean
            Dim blank = value Is Nothing OrElse IsDBNull(value) OrElse Convert.ToString(value).Trim() = ""
            Dim s = If(blank, "", Convert.ToString(value))
            Dim cmp = StringComparison.CurrentCultureIgnoreCase
            If CaseSensitive Then cmp = StringComparison.CurrentCulture
            Select Case ConditionOperator
                Case ConditionOperator.IsBlank : Return blank
                Case ConditionOperator.IsNotBlank : Return Not blank
                Case ConditionOperator.Equals : Return XtraGrid.Views.Base.ColumnView.CompareValues(value, Value1) = 0
                Case ConditionOperator.NotEquals : Return XtraGrid.Views.Base.ColumnView.CompareValues(value, Value1) <> 0
                Case ConditionOperator.Less : Return XtraGrid.Views.Base.ColumnView.CompareValues(value, Value1) < 0
                Case ConditionOperator.LessOrEqual : Return XtraGrid.Views.Base.ColumnView.CompareValues(value, Value1) <= 0
                Case ConditionOperator.Greater : Return XtraGrid.Views.Base.ColumnView.CompareValues(value, Value1) > 0
                Case ConditionOperator.GreaterOrEqual : Return XtraGrid.Views.Base.ColumnView.CompareValues(value, Value1) >= 0
                Case ConditionOperator.Between : Return XtraGrid.Views.Base.ColumnView.CompareValues(value, Value1) >= 0 AndAlso XtraGrid.Views.Base.ColumnView.CompareValues(value, Value2) <= 0
                Case ConditionOperator.NotBetween : Return Not (XtraGrid.Views.Base.ColumnView.CompareValues(value, Value1) >= 0 AndAlso XtraGrid.Views.Base.ColumnView.CompareValues(value, Value2) <= 0)
                Case ConditionOperator.BeginsWith : Return s.StartsWith(Convert.ToString(Value1), cmp)
                Case ConditionOperator.EndsWith : Return s.EndsWith(Convert.ToString(Value1), cmp)
                Case ConditionOperator.Contains : Return s.IndexOf(Convert.ToString(Value1), cmp) >= 0
                Case ConditionOperator.NotContains : Return s.IndexOf(Convert.ToString(Value1), cmp) < 0
                Case Else : Return True
            End Select
        End Function
    End Class

    Public Class ValidationFailedEventArgs
        Inherits EventArgs
        Private pControl As Control

        Public Sub New(control As Control, errorText As String)
            pControl = control
            Me.ErrorText = errorText
        End Sub

        Public ReadOnly Property InvalidControl As Control
            Get
                Return pControl
            End Get
        End Property

        Public Property ErrorText As String
    End Class

    Public Delegate Sub ValidationFailedEventHandler(sender As Object, e As ValidationFailedEventArgs)

    ''' <summary>Checks controls against their rules (on leaving them in Auto mode, on Validate()
    ''' always) and shows the failing rules' texts beside them.</summary>
    Public Class DXValidationProvider
        Inherits Component
        Implements ISupportInitialize
        Private pRules As New Dictionary(Of Control, ValidationRuleBase)
        Private pInvalid As New List(Of Control)
        Private pErrors As New DXErrorProvider
        Private pMode As ValidationMode = ValidationMode.Auto

        Public Event ValidationFailed As ValidationFailedEventHandler
        Public Event ValidationSucceeded As EventHandler

        Public Sub New()
        End Sub

        Public Sub New(container As IContainer)
            container.Add(Me)
        End Sub

        Public Property ValidationMode As ValidationMode
            Get
                Return pMode
            End Get
            Set(value As ValidationMode)
                pMode = value
            End Set
        End Property

        Public Sub SetValidationRule(control As Control, rule As ValidationRuleBase)
            If control Is Nothing Then Return
            If rule Is Nothing Then
                If pRules.Remove(control) Then RemoveHandler control.Validating, AddressOf Control_Validating
                RemoveControlError(control)
                Return
            End If
            If Not pRules.ContainsKey(control) Then AddHandler control.Validating, AddressOf Control_Validating
            pRules(control) = rule
        End Sub

        Public Function GetValidationRule(control As Control) As ValidationRuleBase
            Dim r As ValidationRuleBase = Nothing
            If control IsNot Nothing AndAlso pRules.TryGetValue(control, r) Then Return r
            Return Nothing
        End Function

        Public Function GetInvalidControls() As IList(Of Control)
            Return pInvalid.ToList()
        End Function

        ''' <summary>Checks every control with a rule; False when one fails.</summary>
        Public Function Validate() As Boolean
            Dim ok = True
            For Each c In pRules.Keys.ToList()
                If Not ValidateControl(c) Then ok = False
            Next
            Return ok
        End Function

        Public Function Validate(control As Control) As Boolean
            Return ValidateControl(control)
        End Function

        Private Function ValueOf(c As Control) As Object
            Dim be = TryCast(c, BaseEdit)
            If be IsNot Nothing Then
                be.DoValidate()
                Return be.EditValue
            End If
            Return c.Text
        End Function

        Private Function ValidateControl(c As Control) As Boolean
            Dim rule = GetValidationRule(c)
            If rule Is Nothing Then Return True
            If rule.Validate(c, ValueOf(c)) Then
                RemoveControlError(c)
                RaiseEvent ValidationSucceeded(Me, EventArgs.Empty)
                Return True
            End If
            If Not pInvalid.Contains(c) Then pInvalid.Add(c)
            pErrors.SetError(c, rule.ErrorText, rule.ErrorType)
            RaiseEvent ValidationFailed(Me, New ValidationFailedEventArgs(c, rule.ErrorText))
            Return False
        End Function

        Public Sub RemoveControlError(control As Control)
            pInvalid.Remove(control)
            pErrors.SetError(control, "")
        End Sub

        Private Sub Control_Validating(sender As Object, e As CancelEventArgs)
            If pMode = ValidationMode.Auto Then ValidateControl(DirectCast(sender, Control))
        End Sub

        Public Overridable Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Overridable Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
