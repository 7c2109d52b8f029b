Imports System.Drawing

''' <summary>
''' The constructor resets the database and seeds one weapon (id 1, serial S1) and two 9mm ammo
''' rows. Federal has 4 boxes of 50 and tac 30; Winchester has 1 box and tac 0.
''' </summary>
Public Class RangeTests
    Public Sub New()
        FreshStart()
        Run(Sub()
                ExecSQL("INSERT INTO `wep` (`brand`,`model`,`serial`,`caliber`) VALUES ('Glock','19','S1','9mm')")
                ExecSQL("INSERT INTO `ammo` (`caliber`,`brand`,`style`,`perbox`,`boxes`,`tac`,`weight`) VALUES ('9mm','Federal','FMJ','50','4','30','115'), ('9mm','Winchester','JHP','50','1','0','124')")
            End Sub)
    End Sub

    <Fact>
    Public Sub RangeVisitIsAddedEditedAndDeletedAndCountsAmmo()
        Run(Sub()
                ' The Ammo window stays unopened until the visit is saved, as for a new user.
                App.Form1.Show()
                ' Button4 opens Form7; choosing the first weapon in CB2 fills CB4 with its serial.
                Click(App.Form1.Button4)
                Dim range = App.Form7
                Assert.True(range.Visible)
                range.CB2.SelectedIndex = 0
                Assert.Equal("S1", range.CB4.Text)

                ' Button4 on the visit form lists ammo in AmmoUSE. The expected 170 fits 4 × 50 =
                ' 200 rounds less the 30 already used.
                Click(range.Button4)
                Assert.Equal("170", App.AmmoUSE.LV1.Items(0).SubItems(6).Text)
                ' Double-clicking the ammo row copies its brand and caliber into the visit form.
                ClickRow(App.AmmoUSE.LV1, 0, "OnDoubleClick")
                Assert.Equal("Federal", range.TextBox2.Text)
                Assert.Equal("9mm", range.CB1.Text)

                range.TextBox1.Text = "North"
                range.TextBox5.Text = "20"
                Answer("Yes", "OK")
                ' Saving adds TextBox5's 20 to Federal's tac, 30 + 20 = 50, and Form3 shows that
                ' in column 7. Winchester stays at 0.
                Click(range.Button1)
                Assert.Equal({"North|1|Federal|FMJ|20"}, Column("SELECT rangename || '|' || wid || '|' || ammobrand || '|' || style || '|' || tac2day FROM `range`"))
                Assert.Contains("New Item has been Added.", Messages)
                Assert.Equal(1, range.LV1.Items.Count)
                Assert.Equal({"50", "0"}, Column("SELECT tac FROM ammo ORDER BY id"))
                App.Form3.Show()
                Assert.Equal("50", App.Form3.LV1.Items(0).SubItems(7).Text)

                ' Editing the loaded visit leaves tac at 50, so an update does not add its rounds
                ' again.
                ClickRow(range.LV1, 0)
                range.TextBox1.Text = "South"
                Answer("Yes", "OK")
                Click(range.Button1)
                Assert.Equal({"South|1"}, Column("SELECT rangename || '|' || wid FROM `range`"))
                Assert.Equal({"50", "0"}, Column("SELECT tac FROM ammo ORDER BY id"))

                Answer("Yes", "OK")
                ' Deleting the visit also leaves tac unchanged at 50.
                Click(range.Button3)
                Assert.Empty(Column("SELECT id FROM `range`"))

                ' Save after Delete adds the new visit, and its TAC adds to the ammo's count.
                range.TextBox1.Text = "East"
                range.TextBox5.Text = "5"
                ' Messages is cleared so the checks below see only this save's boxes. It must
                ' report Added, not Updated, and tac rises by 5 to 55.
                Messages.Clear()
                Answer("Yes", "OK")
                Click(range.Button1)
                Assert.Equal({"East"}, Column("SELECT rangename FROM `range`"))
                Assert.Contains("New Item has been Added.", Messages)
                Assert.DoesNotContain("New Item has been Updated.", Messages)
                Assert.Equal({"55", "0"}, Column("SELECT tac FROM ammo ORDER BY id"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RangeVisitNeedsARangeName()
        Run(Sub()
                App.Form7.Show()
                Answer("Yes", "OK")
                ' Without a range name, Save refuses and no row is written.
                Click(App.Form7.Button1)
                Assert.Contains("Range Name must be present to continue.", Messages)
                Assert.Empty(Column("SELECT id FROM `range`"))
            End Sub)
    End Sub

    <Fact>
    Public Sub RangePicturesAreSavedShownAndDeleted()
        Run(Sub()
                ' One visit is seeded so LV1 has a row to load before a picture is chosen.
                ExecSQL("INSERT INTO `range` (`rangename`,`wid`) VALUES ('North',1)")
                Dim range = App.Form7
                range.Show()
                Answer("OK")
                ' Before a visit is loaded, PB1 only warns and opens no picture window.
                Click(range.PB1)
                Assert.Contains("No Range record chosen..", Messages)
                ClickRow(range.LV1, 0)
                Click(range.PB1)
                Dim pics = App.RangePics
                Assert.True(pics.Visible)
                ' Save and Delete with no thumbnail clicked only ask for one.
                Answer("OK", "OK")
                Click(pics.Button3)
                Click(pics.Button2)
                Assert.Equal(2, Messages.Where(Function(m) m = "No Picture chosen..").Count)

                ' Clicking the empty PB2 asks a question, answered No. xfile is then set to a
                ' Base64 JPEG, and Button3 saves exactly that text into pic2.
                Answer("No")
                Click(pics.PB2)
                xfile = ImageToBase64(New Bitmap(MakeJpeg("range.jpg")), Imaging.ImageFormat.Jpeg)
                Click(pics.Button3)
                Assert.Equal({xfile}, Column("SELECT pic2 FROM `range`"))
                Assert.NotNull(pics.PB2.Image)
                ' PBX is cleared so that clicking PB2 must put the picture back into it.
                pics.PBX.Image = Nothing
                Click(pics.PB2)
                Assert.NotNull(pics.PBX.Image)
                Dim jpg As String = IO.Path.Combine(Folder, "temp", "temp.jpg")
                ' temp.jpg is deleted first, so finding it afterwards proves the double-click
                ' wrote it out.
                IO.File.Delete(jpg)
                Raise(pics.PBX, "OnDoubleClick")
                Assert.True(IO.File.Exists(jpg))
                Assert.Equal(jpg, ViewerFile())

                Answer("Yes", "OK")
                ' Delete with Yes empties pic2 and clears PB2.
                Click(pics.Button2)
                Assert.Equal({""}, Column("SELECT pic2 FROM `range`"))
                Assert.Null(pics.PB2.Image)
            End Sub)
    End Sub

    <Fact>
    Public Sub AmmoLegendColoursTheAmmoList()
        Run(Sub()
                ' A caliber row is needed so ListBox1 has an item to select.
                ExecSQL("INSERT INTO `calibers` (`caliber`) VALUES ('9mm')")
                Dim legend = App.AmmoLegend
                legend.Show()
                legend.ListBox1.SelectedIndex = 0
                Click(legend.ListBox1)
                legend.ListBox2.SelectedItem = "Red"
                Click(legend.Button1)
                ' The colour is saved under section 9MM, in upper case, as the KnownColor number.
                Assert.Equal(CInt(KnownColor.Red).ToString(), New IniFile(IO.Path.Combine(Folder, "ColorLegend.ini")).GetString("9MM", "BackColor", ""))

                App.Form1.Show()
                ' CheckBox3 on Form1 also colours Form3's ammo list, and unticking it resets the
                ' rows to WhiteSmoke.
                App.Form1.CheckBox3.Checked = True
                Assert.Equal(Color.Red, App.Form3.LV1.Items(0).BackColor)
                App.Form1.CheckBox3.Checked = False
                Assert.Equal(Color.WhiteSmoke, App.Form3.LV1.Items(0).BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub GridLinesToggleAndAreRemembered()
        Run(Sub()
                App.Form1.Show()
                ' The starting value may be either, so the toggle is checked against it. A new
                ' MySettings instance must also see the new GL value.
                Dim before As Boolean = App.Form1.LV1.GridLines
                Click(App.Form1.GridLinesToolStripMenuItem)
                Assert.Equal(Not before, App.Form1.LV1.GridLines)
                Assert.Equal(Not before, App.Form1.LV2.GridLines)
                Assert.Equal(Not before, New Global.MyGunSafe.My.MySettings().GL)
            End Sub)
    End Sub
End Class
