''' <summary>
''' Drives the ammunition, tools and general notes windows through a refused save, two adds, an edit
''' and a delete, checking each result both in the window and with direct SQL. The constructor's
''' FreshStart resets state before each test, and each body runs inside Run. Answer gives the
''' replies for the message boxes that the next click raises, and Messages gathers their texts.
''' Every editor follows the same cycle: an empty id saves as an insert, ClickRow loads a row's id
''' so the next save updates it, Button2 clears the id, and Button3 deletes the loaded row.
''' </summary>
Public Class InventoryWindowTests
    Public Sub New()
        FreshStart()
    End Sub

    <Fact>
    Public Sub AmmoIsAddedEditedDeletedAndNeedsBrandAndCaliber()
        Run(Sub()
                ' The calibers and the box count seed the lookup tables that Form3_Load copies
                ' into its combos.
                ExecSQL("INSERT INTO `calibers` (`caliber`) VALUES ('9mm'), ('.308')")
                ExecSQL("INSERT INTO `boxcount` (`count`) VALUES (50)")
                Dim ammo = App.Form3
                ammo.Show()
                Assert.Contains(".308", ammo.CB1.Items.Cast(Of String))
                ammo.TextBox1.Text = "Federal"
                Answer("Yes", "OK")
                ' Federal without a caliber is refused, and no row is written.
                Click(ammo.Button1)
                Assert.Contains("Manufacture and Caliber must be present to continue.", Messages)
                Assert.Empty(Column("SELECT id FROM ammo"))

                ammo.CB1.Text = "9mm"
                ammo.CB4.Text = "50"
                ammo.TextBox3.Text = "4"
                Answer("Yes", "OK")
                Click(ammo.Button1)
                Click(ammo.Button2)
                ammo.CB1.Text = ".308"
                ammo.TextBox1.Text = "Hornady"
                Answer("Yes", "OK")
                Click(ammo.Button1)
                Assert.Equal(2, ammo.LV1.Items.Count)
                ' The second row is Federal: 50 per box times 4 boxes gives 200 available.
                Assert.Equal("200", ammo.LV1.Items(1).SubItems(6).Text)

                ClickRow(ammo.LV1, 1)
                ' Clicking stores the row index in ina, which the save below uses to reselect the
                ' row.
                Assert.Equal(1, ina)
                Assert.Equal("Federal", ammo.TextBox1.Text)
                ammo.TextBox4.Text = "25"
                Answer("Yes", "OK")
                Click(ammo.Button1)
                ' A TAC of 25 lowers the available count from 200 to 175, and the same row is
                ' selected again.
                Assert.Equal("175", ammo.LV1.Items(1).SubItems(6).Text)
                Assert.True(ammo.LV1.Items(1).Selected)

                Answer("Yes", "OK")
                Click(ammo.Button3)
                Assert.Equal({"Hornady"}, Column("SELECT brand FROM ammo"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ToolsAreAddedEditedDeletedAndNeedAManufacture()
        Run(Sub()
                Dim tools = App.Tools
                tools.Show()
                Answer("Yes", "OK")
                Click(tools.Button1)
                Assert.Contains("Manufacture must be present to continue.", Messages)
                tools.TextBox1.Text = "Wheeler"
                tools.TextBox3.Text = "Torque wrench"
                Answer("Yes", "OK")
                Click(tools.Button1)
                Click(tools.Button2)
                tools.TextBox1.Text = "Lyman"
                Answer("Yes", "OK")
                ' Button2 cleared every field, so the Lyman row is saved with an empty serial and
                ' description.
                Click(tools.Button1)
                Assert.Equal(2, tools.LV1.Items.Count)

                ClickRow(tools.LV1, 1)
                ' Row 1 is Wheeler, so its description loads into TextBox3.
                Assert.Equal("Torque wrench", tools.TextBox3.Text)
                tools.TextBox4.Text = "W-1"
                Answer("Yes", "OK")
                Click(tools.Button1)
                Assert.Equal({"Lyman|", "Wheeler|W-1"}, Column("SELECT brand || '|' || ifnull(serial, '') FROM tools ORDER BY brand"))

                Answer("Yes", "OK")
                Click(tools.Button3)
                Assert.Equal({"Lyman"}, Column("SELECT brand FROM tools"))
            End Sub)
    End Sub

    <Fact>
    Public Sub NotesAreAddedEditedDeletedAndNeedATitle()
        Run(Sub()
                Dim notes = App.GeneralNotes
                notes.Show()
                notes.TextBox2.Text = "untitled"
                Answer("Yes", "OK")
                ' The refused save keeps the typed note, so the later save stores untitled along
                ' with the title.
                Click(notes.Button1)
                Assert.Contains("Title must be present to continue.", Messages)
                notes.TextBox1.Text = "Safe combination"
                notes.DTP1.Value = New Date(2024, 3, 1)
                Answer("Yes", "OK")
                Click(notes.Button1)
                ClickRow(notes.LV1, 0)
                Assert.Equal("untitled", notes.TextBox2.Text)
                notes.TextBox2.Text = "changed"
                Answer("Yes", "OK")
                Click(notes.Button1)
                ' The date picker's value is stored as yyyy/MM/dd text.
                Assert.Equal({"Safe combination|changed|2024/03/01"}, Column("SELECT title || '|' || note || '|' || date FROM GeneralNotes"))

                Answer("Yes", "OK")
                Click(notes.Button3)
                Assert.Empty(Column("SELECT id FROM GeneralNotes"))
            End Sub)
    End Sub
End Class
