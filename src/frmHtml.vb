''' <summary>
''' Closes the form whenever its KeyDown handler receives the Escape key.
''' </summary>
Public Class frmHtml
    Private Sub frmHtml_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
