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
            ' The zero-width ID column hides the row id that LV1_Click uses as its lookup key.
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
            ' Dates are saved as yyyy/MM/dd text, so sorting that text descending puts newer notes
            ' first: 2024/03/01 comes before 2023/12/31.
            SQLcommand.CommandText = "Select `id`, `title`, `date` FROM `GeneralNotes` ORDER BY `date` DESC"
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                Dim lvl As New ListViewItem
                ' Only id, title and date are read here; the note text is fetched for a single row
                ' when it is clicked.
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
            ' With nothing selected, SelectedItems(0) throws and the Catch leaves the editor as it
            ' was.
            SQLcommand.Parameters.AddWithValue("@id", LV1.SelectedItems(0).Text)
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                Label2.Text = rdr("id").ToString
                TextBox1.Text = rdr("title").ToString
                TextBox2.Text = rdr("note").ToString
                ' The date text is converted to a Date on assignment, which reverses the
                ' yyyy/MM/dd format that Button1 writes.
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
        ' An empty title gives a refusal message and nothing is written. Otherwise an empty Label2
        ' inserts and a loaded id updates, with @p3 taking the id after the three values.
        If SaveRecord(TextBox1.Text, If(TextBox1.Text = "", "Title must be present to continue.", ""), Label2.Text,
                      "UPDATE `GeneralNotes` SET `title`=@p0,`note`=@p1,`date`=@p2 WHERE `id`=@p3;",
                      "INSERT INTO `GeneralNotes` (`title`,`note`,`date`) VALUES (@p0,@p1,@p2);",
                      TextBox1.Text, TextBox2.Text, DTP1.Value.ToString("yyyy/MM/dd")) Then
            Refreshme()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Clearing Label2 turns the next save into an INSERT.
        Label2.Text = ""
        TextBox1.Clear()
        TextBox2.Clear()
        DTP1.Value = Date.Now
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DeleteRecord("GeneralNotes", Label2.Text, TextBox1.Text) Then
            ' The editor is cleared after a delete, so Label2 no longer holds the removed id.
            Button2_Click(Nothing, Nothing)
            Refreshme()
        End If
    End Sub
End Class
