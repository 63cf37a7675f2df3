' Stand-in for the DevExpress WinForms skins and look-and-feel (DevExpress.Skins.SkinManager,
' DevExpress.LookAndFeel.UserLookAndFeel, DevExpress.UserSkins.OfficeSkins). The skins are names
' only: choosing one changes nothing; forms are drawn as WinForms draws them.

Namespace Global.DevExpress.Skins

    Public Class SkinContainer
        Private pName As String

        Public Sub New(skinName As String)
            pName = skinName
        End Sub

        Public ReadOnly Property SkinName As String
            Get
                Return pName
            End Get
        End Property

        Public Overrides Function ToString() As String
            Return pName
        End Function
    End Class

    Public Class SkinContainerCollection
        Inherits System.Collections.ObjectModel.Collection(Of SkinContainer)

        Default Public Overloads ReadOnly Property Item(skinName As String) As SkinContainer
            Get
                Return Me.FirstOrDefault(Function(s) String.Equals(s.SkinName, skinName, StringComparison.OrdinalIgnoreCase))
            End Get
        End Property
    End Class

    ''' <summary>The registered skins.</summary>
    Public Class SkinManager
        Private Shared pDefault As New SkinManager
        Private pSkins As New SkinContainerCollection

        Private Sub New()
            RegisterSkin("Default")
            RegisterSkin("Classic")
        End Sub

        Public Shared ReadOnly Property [Default] As SkinManager
            Get
                Return pDefault
            End Get
        End Property

        Public ReadOnly Property Skins As SkinContainerCollection
            Get
                Return pSkins
            End Get
        End Property

        ''' <summary>Lets forms take the chosen skin (forms keep the WinForms look).</summary>
        Public Shared Sub EnableFormSkins()
        End Sub

        Friend Sub RegisterSkin(name As String)
            If pSkins(name) Is Nothing Then pSkins.Add(New SkinContainer(name))
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.LookAndFeel

    ''' <summary>The look chosen for the application's controls.</summary>
    Public Class UserLookAndFeel
        Private Shared pDefault As New UserLookAndFeel

        Public Shared ReadOnly Property [Default] As UserLookAndFeel
            Get
                Return pDefault
            End Get
        End Property

        ''' <summary>Chooses a skin by name (the controls keep their look).</summary>
        Public Sub SetSkinStyle(skinName As String)
        End Sub
    End Class

End Namespace

Namespace Global.DevExpress.UserSkins
    ''' <summary>The office-style skins; Register adds their names to the skin manager.</summary>
    Public Class OfficeSkins
        Public Shared Sub Register()
            For Each n In {"Office Blue", "Office Black", "Office Silver"}
                Skins.SkinManager.Default.RegisterSkin(n)
            Next
        End Sub
    End Class
End Namespace
