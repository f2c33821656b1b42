''' <summary>
''' Saves the two typed fields into My.Settings as the stored login and password, then swaps this
''' window for Form1.
''' </summary>
Public Class Rejestracja

    Private Sub FlatButton1_Click(sender As Object, e As EventArgs) Handles FlatButton1.Click
        My.Settings.Login = FlatTextBox1.Text
        My.Settings.Hasło = FlatTextBox2.Text
        Me.Hide()
        Form1.Show()
        Me.Close()
    End Sub
End Class
