''' <summary>
''' Checks the typed credentials against the login and password kept in My.Settings and opens main
''' on a match, while the other button switches to Rejestracja.
''' </summary>
Public Class Form1

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub FlatButton2_Click(sender As Object, e As EventArgs) Handles FlatButton2.Click
        Me.Hide()
        Rejestracja.Show()
        Me.Close()
    End Sub

    Private Sub FlatButton1_Click(sender As Object, e As EventArgs) Handles FlatButton1.Click
        ' The empty-login test stops two blank boxes from matching unset settings.
        If My.Settings.Login <> "" And My.Settings.Login = FlatTextBox1.Text And My.Settings.Hasło = FlatTextBox2.Text Then
            Me.Hide()
            main.Show()
            Me.Close()
        Else
            MsgBox("Złe hasło lub login!", MsgBoxStyle.Critical)
        End If
    End Sub
End Class
