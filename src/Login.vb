''' <summary>
''' Asks for the database password. OK keeps it in pwd and reloads Form1's lists; a wrong one
''' makes Connection() show this window again.
''' </summary>
Public Class Login
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        pwd = TextBox1.Text
        Me.Close()
        If Form1.LoadCombos() Then Form1.Refreshme(inx, "Brand")
    End Sub
End Class
