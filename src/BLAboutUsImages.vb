''' <summary>
''' Declares an empty class that has no members or behavior.
''' </summary>
Public Class BLAboutUsImages

End Class
