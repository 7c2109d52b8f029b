' Shows the ammo inventory and lets the user double-click a row to pass its details to Form7 and
' close. Refreshme is Shared and takes the ListView as a parameter. It fills rows in the column
' order set in AmmoUSE_Load, then colors them by caliber legend or by Colors, depending on
' Form1.CheckBox3.
Option Compare Text
Imports System.Data.SQLite
Imports System.Windows.Forms.ListView

Public Class AmmoUSE
    Shared Sub Refreshme(LV1 As ListView)
        Dim dr As SQLiteDataReader = Nothing
        Try
            LV1.Items.Clear()
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select * FROM `ammo` ORDER BY `caliber`, `brand`, `style`, `shotshell`"
            dr = SQLcommand.ExecuteReader
            Do While dr.Read
                Dim newrow As New ListViewItem
                newrow.Text = dr("id")
                newrow.SubItems.Add(dr("purchasedate").ToString)
                newrow.SubItems.Add(dr("brand").ToString)
                newrow.SubItems.Add(dr("caliber").ToString)
                newrow.SubItems.Add(dr("weight").ToString)
                ' Shows style only when shotshell is empty and style is not; otherwise shotshell
                ' is shown, even when empty.
                If dr("shotshell").ToString = "" And Not dr("style").ToString = "" Then
                    newrow.SubItems.Add(dr("style").ToString)
                Else
                    newrow.SubItems.Add(dr("shotshell").ToString)
                End If
                ' Available is perbox times boxes minus tac. Val gives 0 for non-numeric text, so
                ' 50 per box, 4 boxes and tac 30 gives 170.
                newrow.SubItems.Add(Val(dr("perbox").ToString) * Val(dr("boxes").ToString) - Val(dr("tac").ToString))
                newrow.SubItems.Add(dr("tac").ToString)
                LV1.Items.Add(newrow)
            Loop
            dr.Close()
            dr.Dispose()
            SQLcommand.Dispose()
            connect.Close()

            If Form1.CheckBox3.Checked = True Then
                ColorAmmoTypes(LV1)
            Else
                Colors(LV1)
            End If
        Catch ex As Exception
            ' Closes the reader if it was opened before the failure, then reports the message.
            If dr IsNot Nothing Then dr.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub AmmoUSE_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Column order must match the subitem order built in Refreshme, which LV1_DoubleClick
        ' reads by index.
        With LV1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("ID", 50)
            .Columns.Add("Purchase Date", 120)
            .Columns.Add("MANUFACTURE", 300)
            .Columns.Add("CALIBER", 150)
            .Columns.Add("WEIGHT", 100)
            .Columns.Add("Style/Type", 250)
            .Columns.Add("Available", 100)
            .Columns.Add("TAC", 100)
        End With
        Refreshme(LV1)
    End Sub

    Private Sub LV1_DoubleClick(sender As Object, e As EventArgs) Handles LV1.DoubleClick
        ' Assumes a selected row. Index 7 is the TAC column, index 4 weight, 3 caliber, 2 brand
        ' and 5 style or type.
        AmmoCount = LV1.SelectedItems.Item(0).SubItems(7).Text
        AmmoID = LV1.SelectedItems.Item(0).Text
        AmmoWeight = LV1.SelectedItems.Item(0).SubItems(4).Text
        AmmoCaliber = LV1.SelectedItems.Item(0).SubItems(3).Text
        Form7.CB1.Text = AmmoCaliber
        Form7.TextBox4.Text = AmmoWeight
        Form7.TextBox2.Text = LV1.SelectedItems.Item(0).SubItems(2).Text
        Form7.TextBox3.Text = LV1.SelectedItems.Item(0).SubItems(5).Text
        Me.Close()
    End Sub
End Class
