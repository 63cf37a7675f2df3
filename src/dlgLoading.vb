''' <summary>
''' A DevExpress wait form whose caption and description go to the base form and are also copied
''' onto progressPanel1, which adjusts its height to fit the text. ProcessCommand only forwards to
''' the base.
''' </summary>
Public Class dlgLoading
    Inherits DevExpress.XtraWaitForm.WaitForm
    Public Sub New()
        InitializeComponent()
        progressPanel1.AutoHeight = True
    End Sub
    Public Enum WaitFormCommand
        SomeCommandId
    End Enum
    Public Overrides Sub SetCaption(caption As String)
        MyBase.SetCaption(caption)
        Me.progressPanel1.Caption = caption
    End Sub
    Public Overrides Sub SetDescription(description As String)
        MyBase.SetDescription(description)
        Me.progressPanel1.Description = description
    End Sub
    Public Overrides Sub ProcessCommand(cmd As [Enum], arg As Object)
        MyBase.ProcessCommand(cmd, arg)
    End Sub
End Class
