''' <summary>
''' Dialog of rich text whose clicked links open outside the application, closed by one button
''' captioned in the current language.
''' </summary>
Public Class Info

 Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
  Me.Close()
 End Sub

 Private Sub Info_Load(sender As Object, e As EventArgs) Handles MyBase.Load

  ' The caption is entry 1 of TabTexte for the current Langue value.
  Button1.Text = TabTexte(1, Langue)
 End Sub

 Private Sub RichTextBox1_LinkClicked(sender As Object, e As LinkClickedEventArgs) Handles RichTextBox1.LinkClicked
  ' Process.Start hands the link text to the shell, which opens it with the default handler, such
  ' as the browser for a web address.
  System.Diagnostics.Process.Start(e.LinkText)

 End Sub

 Private Sub RichTextBox1_TextChanged(sender As Object, e As EventArgs) Handles RichTextBox1.TextChanged

 End Sub
End Class
