Option Compare Text
Imports System.Data.SQLite

''' <summary>
''' The ammunition list and its editor. The list is the one AmmoUSE shows.
''' </summary>
Public Class Form3
    Private Sub Form3_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            With LV1
                .View = View.Details
                .FullRowSelect = True
                ' The ID column has width 0, so it stays hidden, but its text is the row id that
                ' LV1_Click looks up.
                .Columns.Add("ID", 0)
                .Columns.Add("Purchase Date", 110)
                .Columns.Add("MANUFACTURE", 200)
                .Columns.Add("CALIBER", 120)
                .Columns.Add("WEIGHT", 80)
                .Columns.Add("Style/Type", 170)
                .Columns.Add("Available", 90)
                .Columns.Add("TAC", 80)
            End With
            LV1.GridLines = My.Settings.GL
            ' Each combo is filled from its lookup table, the same tables that Form2 edits.
            FillCombo(CB1, "Select `caliber` FROM `calibers` ORDER BY `caliber`")
            FillCombo(CB2, "Select `style` FROM `bullet` ORDER BY `style`")
            FillCombo(CB3, "Select `type` FROM `shotgun` ORDER BY `type`")
            FillCombo(CB4, "Select `count` FROM `boxcount` ORDER BY `count`")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        ' This call sits outside the Try, so the list still loads when a combo query fails. ina is
        ' the row index that LV1_Click last stored.
        Refreshme(ina)
    End Sub

    ''' <summary>
    ''' Lists the ammunition and re-selects row index when it still exists.
    ''' </summary>
    Public Sub Refreshme(index As Integer)
        AmmoUSE.Refreshme(LV1)
        ' An index from before a deletion can point past the end; the range check then leaves
        ' nothing selected.
        If index >= 0 AndAlso index < LV1.Items.Count Then
            LV1.Items(index).Selected = True
            ' A list that was never shown has no room to scroll in, and Mono throws there.
            If LV1.Visible Then LV1.Items(index).EnsureVisible()
        End If
    End Sub

    Private Sub LV1_Click(sender As Object, e As EventArgs) Handles LV1.Click
        Try
            ' The index is stored before the query so Refreshme can reselect this row after a
            ' save. With nothing selected, SelectedItems(0) throws and the Catch leaves the fields
            ' unchanged.
            ina = LV1.SelectedItems(0).Index
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select * FROM `ammo` WHERE `id`=@id"
            SQLcommand.Parameters.AddWithValue("@id", LV1.SelectedItems(0).Text)
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                Label2.Text = rdr("id").ToString
                CB1.Text = rdr("caliber").ToString
                TextBox1.Text = rdr("brand").ToString
                CB2.Text = rdr("style").ToString
                CB3.Text = rdr("shotshell").ToString
                TextBox2.Text = rdr("weight").ToString
                CB4.Text = rdr("perbox").ToString
                TextBox3.Text = rdr("boxes").ToString
                TextBox4.Text = rdr("tac").ToString
                ' The stored text is converted to a Date on assignment; Button1 writes it in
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
        ' Label2 holds the loaded row's id: empty means INSERT, anything else UPDATE.
        If SaveRecord(TextBox1.Text, If(TextBox1.Text = "" Or CB1.Text = "", "Manufacture and Caliber must be present to continue.", ""), Label2.Text,
                      "UPDATE `ammo` SET `caliber`=@p0,`brand`=@p1,`style`=@p2,`shotshell`=@p3,`weight`=@p4,`perbox`=@p5,`boxes`=@p6,`purchasedate`=@p7,`tac`=@p8 WHERE `id`=@p9;",
                      "INSERT INTO `ammo` (`caliber`,`brand`,`style`,`shotshell`,`weight`,`perbox`,`boxes`,`purchasedate`,`tac`) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8);",
                      CB1.Text, TextBox1.Text, CB2.Text, CB3.Text, TextBox2.Text, CB4.Text, TextBox3.Text, DTP1.Value.ToString("yyyy/MM/dd"), TextBox4.Text) Then
            Refreshme(ina)
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Emptying Label2 makes the next save an INSERT instead of overwriting the loaded row.
        Label2.Text = ""
        CB1.Text = ""
        CB2.Text = ""
        CB3.Text = ""
        CB4.Text = ""
        TextBox1.Clear()
        TextBox2.Clear()
        TextBox3.Clear()
        TextBox4.Clear()
        DTP1.Value = Date.Now
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If DeleteRecord("ammo", Label2.Text, TextBox1.Text) Then
            ' After a delete the form is cleared, so Label2 no longer holds the removed id.
            Button2_Click(Nothing, Nothing)
            Refreshme(ina)
        End If
    End Sub
End Class
