Option Compare Text
Imports System.Data.SQLite

''' <summary>
''' The tools list and its editor, kept in table tools.
''' </summary>
Public Class Tools
    Private Sub Tools_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        With LV1
            .View = View.Details
            .FullRowSelect = True
            ' Width 0 hides the ID column; its text is the row id that LV1_Click queries by.
            .Columns.Add("ID", 0)
            .Columns.Add("Manufacture", 160)
            .Columns.Add("Model", 130)
            .Columns.Add("Description", 160)
            .Columns.Add("Serial", 100)
        End With
        LV1.GridLines = My.Settings.GL
        Refreshme()
    End Sub

    Sub Refreshme()
        Try
            ' Items are cleared first because each save and each delete rebuilds the whole list.
            LV1.Items.Clear()
            Connection()
            SQLcommand = connect.CreateCommand
            ' Rows are sorted by brand text, so Lyman lists before Wheeler. notes and purchasedate
            ' are left for LV1_Click to read.
            SQLcommand.CommandText = "Select `id`, `brand`, `model`, `description`, `serial` FROM `tools` ORDER BY `brand`"
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                Dim lvl As New ListViewItem
                ' The id becomes the hidden item text that LV1_Click reads back.
                lvl.Text = rdr("id")
                lvl.SubItems.Add(rdr("brand").ToString)
                lvl.SubItems.Add(rdr("model").ToString)
                lvl.SubItems.Add(rdr("description").ToString)
                lvl.SubItems.Add(rdr("serial").ToString)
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
            SQLcommand.CommandText = "Select * FROM `tools` WHERE `id`=@id"
            ' With nothing selected, SelectedItems(0) throws and the Catch leaves the editor
            ' unchanged.
            SQLcommand.Parameters.AddWithValue("@id", LV1.SelectedItems(0).Text)
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                Label2.Text = rdr("id").ToString
                TextBox1.Text = rdr("brand").ToString
                TextBox2.Text = rdr("model").ToString
                TextBox3.Text = rdr("description").ToString
                TextBox4.Text = rdr("serial").ToString
                TextBox5.Text = rdr("notes").ToString
                ' The stored text is converted to a Date on assignment; Button1 stores it in
                ' yyyy/MM/dd form.
                DTP1.Value = rdr("purchasedate").ToString
            End While
            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()
        Catch ex As Exception
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty manufacture gives the refusal message and no row is written. Values bind in
        ' order to @p0 through @p5, matching both column lists, so purchasedate comes before
        ' notes; the UPDATE's @p6 takes Label2's id.
        If SaveRecord(TextBox1.Text, If(TextBox1.Text = "", "Manufacture must be present to continue.", ""), Label2.Text,
                      "UPDATE `tools` SET `brand`=@p0,`model`=@p1,`description`=@p2,`serial`=@p3,`purchasedate`=@p4,`notes`=@p5 WHERE `id`=@p6;",
                      "INSERT INTO `tools` (`brand`,`model`,`description`,`serial`,`purchasedate`,`notes`) VALUES (@p0,@p1,@p2,@p3,@p4,@p5);",
                      TextBox1.Text, TextBox2.Text, TextBox3.Text, TextBox4.Text, DTP1.Value.ToString("yyyy/MM/dd"), TextBox5.Text) Then
            ' The list reloads after a save, and because it is sorted by brand an edited row can
            ' move.
            Refreshme()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' With Label2 emptied, the next save inserts a new tool.
        Label2.Text = ""
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        TextBox5.Clear()
        DTP1.Value = Date.Now
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DeleteRecord("tools", Label2.Text, TextBox1.Text) Then
            ' Clearing after the delete removes the deleted id from Label2 before the list
            ' reloads.
            Button2_Click(Nothing, Nothing)
            Refreshme()
        End If
    End Sub
End Class
