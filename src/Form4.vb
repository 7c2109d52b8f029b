''' <summary>
''' The Password window: sets, changes or, with an empty new password, removes the database
''' password.
''' </summary>
Public Class Form4
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox1.Text <> TextBox2.Text Then
            MsgBox("The two passwords do not match.", MsgBoxStyle.Exclamation, "Password")
            Exit Sub
        End If
        Try
            Cursor = Cursors.WaitCursor
            PB1.Visible = True
            PB1.Value = 50
            Connection()
            ' ChangePassword re-keys the open database; an empty text removes the password, which
            ' the tests rely on.
            connect.ChangePassword(TextBox1.Text)
            connect.Close()
            ' pwd changes only after the change succeeds, so later Connection calls use the new
            ' password.
            pwd = TextBox1.Text
            PB1.Value = 100
            MsgBox("Password changed.", MsgBoxStyle.Information, "Password")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Exclamation, "Password")
        End Try
        Cursor = Cursors.Default
        PB1.Visible = False
        PB1.Value = 0
    End Sub
End Class
