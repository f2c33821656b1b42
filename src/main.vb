''' <summary>
''' Greets the stored login in a message box and again as centred text in RichTextBox1.
''' </summary>
Public Class main

    Private Sub main_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        MsgBox("Witaj " & My.Settings.Login)
        RichTextBox1.SelectionAlignment = HorizontalAlignment.Center
        RichTextBox1.Text = "Witaj " & My.Settings.Login
    End Sub
End Class
