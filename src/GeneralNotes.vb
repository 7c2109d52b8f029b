Option Compare Text
Imports System.Data.SQLite

''' <summary>
''' The general notes list and its editor, kept in table GeneralNotes.
''' </summary>
Public Class GeneralNotes
    Private Sub GeneralNotes_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With LV1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("ID", 0)
            .Columns.Add("Title", 400)
            .Columns.Add("Date", 150)
        End With
        LV1.GridLines = My.Settings.GL
        Refreshme()
    End Sub

    Sub Refreshme()
        Try
            LV1.Items.Clear()
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select `id`, `title`, `date` FROM `GeneralNotes` ORDER BY `date` DESC"
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                Dim lvl As New ListViewItem
                lvl.Text = rdr("id")
                lvl.SubItems.Add(rdr("title").ToString)
                lvl.SubItems.Add(rdr("date").ToString)
                LV1.Items.Add(lvl)
            End While
            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()
            Colors(LV1)
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub LV1_Click(sender As Object, e As EventArgs) Handles LV1.Click
        Try
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select * FROM `GeneralNotes` WHERE `id`=@id"
            SQLcommand.Parameters.AddWithValue("@id", LV1.SelectedItems(0).Text)
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                Label2.Text = rdr("id").ToString
                TextBox1.Text = rdr("title").ToString
                TextBox2.Text = rdr("note").ToString
                DTP1.Value = rdr("date").ToString
            End While
            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            If MsgBox("Are you sure you want to ADD/EDIT this item '" & TextBox1.Text & "' ? ", MsgBoxStyle.YesNo, "Add/Edit") = MsgBoxResult.Yes Then
                If TextBox1.Text <> "" Then
                    Dim values() As Object = {TextBox1.Text, TextBox2.Text, DTP1.Value.ToString("yyyy/MM/dd"), Label2.Text}
                    If Label2.Text <> "" Then
                        ExecSQL("UPDATE `GeneralNotes` SET `title`=@p0,`note`=@p1,`date`=@p2 WHERE `id`=@p3;", values)
                        MsgBox("New Item has been Updated.", MsgBoxStyle.Exclamation, "Item Add/Update")
                    Else
                        ExecSQL("INSERT INTO `GeneralNotes` (`title`,`note`,`date`) VALUES (@p0,@p1,@p2);", values)
                        MsgBox("New Item has been Added.", MsgBoxStyle.Exclamation, "Item Add/Update")
                    End If
                    Refreshme()
                Else
                    MsgBox("Title must be present to continue.", MsgBoxStyle.Exclamation, "Information Needed")
                End If
            Else
                MsgBox("Canceled!")
            End If
        Catch ex As Exception
            MsgBox(ex.HResult & ", " & ex.Message, MsgBoxStyle.OkCancel, "Database error")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Label2.Text = ""
        TextBox1.Clear()
        TextBox2.Clear()
        DTP1.Value = Date.Now
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            If Label2.Text <> "" Then
                If MsgBox("Are you sure you want to delete this record? '" & TextBox1.Text & "'", MsgBoxStyle.YesNo, "Delete Record") = MsgBoxResult.Yes Then
                    ExecSQL("DELETE FROM `GeneralNotes` WHERE `id`=@p0", Label2.Text)
                    Button2_Click(Nothing, Nothing)
                    Refreshme()
                    MsgBox("Item Deleted successfully.", MsgBoxStyle.OkCancel, "Item Delete")
                Else
                    MsgBox("Canceled Delete.", MsgBoxStyle.OkCancel, "Item Delete")
                End If
            Else
                MsgBox("Canceled Delete because no item was selected.", MsgBoxStyle.Exclamation, "Cancel Delete")
            End If
        Catch ex As Exception
            MsgBox(ex.HResult & ", " & ex.Message, MsgBoxStyle.OkCancel, "Database error")
        End Try
    End Sub
End Class
