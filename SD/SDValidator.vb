Imports System.ComponentModel

Namespace SD

    ''' <summary>
    ''' The validation provider the data forms put on their designer; FormManagement runs it in
    ''' ValidateSDValidators (AddValidationControl). Validation waits until the designer's
    ''' initialization (BeginInit ... EndInit) is over.
    ''' </summary>
    Public Class SDValidator
        Inherits DevExpress.XtraEditors.DXErrorProvider.DXValidationProvider
        Implements ISupportInitialize

        Private pInitializing As Boolean

        Public Sub New()
            MyBase.New()
        End Sub

        Public Sub New(ByVal Container As IContainer)
            MyBase.New()
            If Container IsNot Nothing Then Container.Add(Me)
        End Sub

        Friend ReadOnly Property IsInitializing() As Boolean
            Get
                Return pInitializing
            End Get
        End Property

        Private Sub BeginInitialize() Implements ISupportInitialize.BeginInit
            pInitializing = True
        End Sub

        Private Sub EndInitialize() Implements ISupportInitialize.EndInit
            pInitializing = False
        End Sub

    End Class

End Namespace
