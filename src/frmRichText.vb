''' <summary>
''' Rich-text editor dialog. The caller sets rchTxt's text before ShowDialog and reads
''' rchTxt.Text / HtmlText back after it closes.
''' </summary>
Public Class frmRichText
    Private Sub frmRichText_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then Me.Close()
    End Sub

End Class
