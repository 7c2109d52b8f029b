Imports System.Drawing
Imports System.IO

''' <summary>
''' Each test drives App.Form1, and the windows it opens, on the Ui module's single UI thread. It
''' then checks the rows in data.db through Column and the text shown in the controls.
''' </summary>
Public Class MainWindowTests
    Public Sub New()
        ' xUnit builds a new instance for each test, so FreshStart runs before every test. It
        ' closes open forms, deletes data.db and both colour legend ini files, and rebuilds the
        ' database, so rows from one test never reach the next.
        FreshStart()
    End Sub

    Private Shared Sub AddWeapon(brand As String, model As String, wtype As String, purchased As String, Optional sold As Integer = 0)
        ExecSQL("INSERT INTO `wep` (`brand`,`model`,`wtype`,`purchased`,`soldgiftloan`) VALUES (@p0,@p1,@p2,@p3,@p4)", brand, model, wtype, purchased, sold)
    End Sub

    Private Shared Function Listed() As String
        ' Joins the text of SubItems(1) of LV1's rows in display order, giving for example
        ' "Beretta,Colt"; the tests compare it with brands.
        Return String.Join(",", App.Form1.LV1.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text))
    End Function

    <Fact>
    Public Sub WeaponIsAddedUpdatedAndNeedsAManufacture()
        Run(Sub()
                Dim main = App.Form1
                main.Show()
                ' Only the model is filled in, so Save must refuse with the manufacture message.
                ' The queued Yes and OK answer the next two message boxes in that order.
                main.TextBox2.Text = "19"
                Answer("Yes", "OK")
                Click(main.Button1)
                Assert.Contains("Manufacture must be present to continue.", Messages)

                main.TextBox1.Text = "Glock"
                main.CB3.Text = "Pistol"
                main.CheckBox1.Checked = False
                Answer("Yes", "OK")
                Click(main.Button1)
                ' SQLite's || operator joins the columns into one string per row, so a whole row
                ' is checked in one comparison; the trailing 0 shows a new weapon is saved unsold.
                Assert.Equal({"Glock|19|Pistol|0"}, Column("SELECT brand || '|' || model || '|' || wtype || '|' || soldgiftloan FROM wep"))
                Assert.Equal("Weapons: 1", main.Label18.Text)

                ' Clicking row 0 loads the saved weapon, so the next Save updates it. The single
                ' row found afterwards proves no second insert happened.
                ClickRow(main.LV1, 0)
                main.TextBox2.Text = "17"
                Answer("Yes", "OK")
                Click(main.Button1)
                Assert.Equal({"Glock|17"}, Column("SELECT brand || '|' || model FROM wep"))
                Assert.Contains("New Item has been Updated.", Messages)
            End Sub)
    End Sub

    <Fact>
    Public Sub ClickingAWeaponLoadsItsFieldsPicturesAndRangeVisits()
        Run(Sub()
                ' The picture is stored as Base64 JPEG text in pic4 only, so after loading PB4
                ' must hold an image and PB1 none.
                Dim pic As String = ImageToBase64(New Bitmap(MakeJpeg("wep.jpg")), Imaging.ImageFormat.Jpeg)
                ExecSQL("INSERT INTO `wep` (`brand`,`model`,`notes`,`pic4`,`soldgiftloan`) VALUES ('Colt','Python','blued',@p0,0)", pic)
                ' Two visits belong to wid 1 and one to wid 2. Only the loaded weapon's visits
                ' count, so LV2 gets 2 rows and xTac is 20 + 30 = 50, with East's 99 left out.
                ExecSQL("INSERT INTO `range` (`rangename`,`wid`,`tac2day`) VALUES ('North',1,'20'), ('South',1,'30'), ('East',2,'99')")
                Dim main = App.Form1
                main.Show()
                ClickRow(main.LV1, 0)
                ' sID holds the loaded weapon's id; the first row in the fresh table is expected
                ' to be id 1.
                Assert.Equal(1, sID)
                Assert.Equal("1", main.Label16.Text)
                Assert.Equal("Python", main.TextBox2.Text)
                Assert.Equal("blued", main.TextBox9.Text)
                Assert.NotNull(main.PB4.Image)
                Assert.Null(main.PB1.Image)
                Assert.Equal(2, main.LV2.Items.Count)
                Assert.Equal(50, main.xTac)
                Assert.Equal("Total TAC: 50", main.Label19.Text)

                ' Button2 clears the form: sID returns to 0, and the fields, pictures and visit
                ' list are emptied.
                Click(main.Button2)
                Assert.Equal(0, sID)
                Assert.Equal("", main.TextBox1.Text)
                Assert.Null(main.PB4.Image)
                Assert.Equal(0, main.LV2.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub DeleteAsksAndNeedsALoadedWeapon()
        Run(Sub()
                AddWeapon("Colt", "Python", "Pistol", "2020/01/01")
                Dim main = App.Form1
                main.Show()
                ' With no weapon loaded, Delete shows only one message box, so a single OK is
                ' queued.
                Answer("OK")
                Click(main.Button3)
                Assert.Contains("Canceled Delete because no item was selected.", Messages)
                ClickRow(main.LV1, 0)
                ' No at the confirmation keeps the row; the later Yes removes it and the count
                ' label drops to 0.
                Answer("No", "OK")
                Click(main.Button3)
                Assert.Single(Column("SELECT id FROM wep"))
                Answer("Yes", "OK")
                Click(main.Button3)
                Assert.Empty(Column("SELECT id FROM wep"))
                Assert.Equal("Weapons: 0", main.Label18.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub PreviousAndNextLoadTheNeighbouringWeapon()
        Run(Sub()
                AddWeapon("Beretta", "92", "Pistol", "2020/01/01")
                AddWeapon("Colt", "Python", "Pistol", "2020/01/01")
                Dim main = App.Form1
                main.Show()
                ' Beretta is row 0 and Button9 moves to the next weapon. Pressing it again on the
                ' last weapon stays on Colt rather than wrapping, and Button8 then goes back to
                ' Beretta.
                ClickRow(main.LV1, 0)
                Click(main.Button9)
                Assert.Equal("Colt", main.TextBox1.Text)
                Click(main.Button9)
                Assert.Equal("Colt", main.TextBox1.Text)
                Click(main.Button8)
                Assert.Equal("Beretta", main.TextBox1.Text)
            End Sub)
    End Sub

    <Fact>
    Public Sub SortMenusOrderTheList()
        Run(Sub()
                ' The two rows differ in every sortable field: Beretta has Zeta, Rifle and 2021,
                ' while Colt has Alpha, Pistol and 2019. Each sort therefore shows up as which
                ' brand comes first.
                AddWeapon("Beretta", "Zeta", "Rifle", "2021/05/01")
                AddWeapon("Colt", "Alpha", "Pistol", "2019/05/01")
                Dim main = App.Form1
                main.Show()
                ' The list starts with Beretta first, before any sort menu is used.
                Assert.Equal("Beretta,Colt", Listed())
                Click(main.ToolStripMenuItem4)
                Assert.Equal("Colt,Beretta", Listed())
                Click(main.ToolStripMenuItem3)
                Assert.Equal("Beretta,Colt", Listed())
                Click(main.ToolStripMenuItem6)
                Assert.Equal("Colt,Beretta", Listed())
                Click(main.ToolStripMenuItem8)
                Assert.Equal("Colt,Beretta", Listed())
            End Sub)
    End Sub

    <Fact>
    Public Sub SoldWeaponsShowOnlyWhenAsked()
        Run(Sub()
                ' Beretta is saved with soldgiftloan 1. Setting CheckBox2.Checked alone refreshes
                ' the list, without any click.
                AddWeapon("Beretta", "92", "Pistol", "2020/01/01", 1)
                AddWeapon("Colt", "Python", "Pistol", "2020/01/01")
                Dim main = App.Form1
                main.Show()
                Assert.Equal("Colt", Listed())
                main.CheckBox2.Checked = True
                Assert.Equal("Beretta,Colt", Listed())
                main.CheckBox2.Checked = False
                Assert.Equal("Colt", Listed())
            End Sub)
    End Sub

    <Fact>
    Public Sub ColorLegendColoursWeaponsByType()
        Run(Sub()
                AddWeapon("Beretta", "92", "Rifle", "2020/01/01")
                AddWeapon("Colt", "Python", "Pistol", "2020/01/01")
                ' Only Rifle gets an entry in WepColorLegend.ini, written as the KnownColor number
                ' in text; Pistol has none.
                Dim ini As New IniFile(Path.Combine(Folder, "WepColorLegend.ini"))
                ini.WriteString("Rifle", "backcolor", CInt(KnownColor.Red).ToString())
                Dim main = App.Form1
                main.Show()
                main.CheckBox3.Checked = True
                Assert.Equal(Color.Red, main.LV1.Items(0).BackColor)
                ' Colt's type has no legend entry, so its row gets the colour built from 164.
                ' Unticking CheckBox3 resets rows to WhiteSmoke.
                Assert.Equal(Color.FromKnownColor(164), main.LV1.Items(1).BackColor)
                main.CheckBox3.Checked = False
                Assert.Equal(Color.WhiteSmoke, main.LV1.Items(0).BackColor)
            End Sub)
    End Sub

    <Fact>
    Public Sub PictureIsStoredInItsSlotForTheLoadedWeapon()
        Run(Sub()
                Dim main = App.Form1
                main.Show()
                ' With no weapon loaded, clicking a picture box only reports that none is chosen
                ' and opens no dialog.
                Answer("OK")
                Click(main.PB3)
                Assert.Contains("No weapon chosen..", Messages)
                AddWeapon("Colt", "Python", "Pistol", "2020/01/01")
                ' The row was inserted after the form loaded, so the list is refreshed before row
                ' 0 is clicked.
                Click(main.UpdateToolStripMenuItem)
                ClickRow(main.LV1, 0)
                ' Setting Dialog and PickFile makes the Ui timer type the path into OFD1 and press
                ' its open button once the dialog is visible. PickFile is cleared after one use.
                Dialog = main.OFD1
                PickFile = MakeJpeg("slot.jpg")
                Click(main.PB3)
                Assert.NotNull(main.PB3.Image)
                ' pic2 stays empty while pic3 is filled, so the picture went only into PB3's own
                ' column.
                Assert.Equal({""}, Column("SELECT pic2 FROM wep"))
                Assert.NotEqual({""}, Column("SELECT pic3 FROM wep"))
            End Sub)
    End Sub

    <Fact>
    Public Sub ManualAndReceiptAreStoredThenOpened()
        Run(Sub()
                ' The file sits in Files, outside the folder the dialogs open in. Its text
                ' "%PDF-1.4 manual" is 15 characters, which is the length(pdf) checked below.
                Dim pdf As String = Path.Combine(Files, "manual.pdf")
                File.WriteAllText(pdf, "%PDF-1.4 manual")
                Dim main = App.Form1
                main.Show()
                Answer("OK")
                Click(main.Button7)
                Assert.Contains("No weapon chosen..", Messages)
                AddWeapon("Colt", "Python", "Pistol", "2020/01/01")
                Click(main.UpdateToolStripMenuItem)
                ClickRow(main.LV1, 0)
                Dialog = main.OFD1
                PickFile = pdf
                ' Double-clicking TextBox4 picks the manual. The file name goes into manual and
                ' the bytes into pdf, while receipt stays null, hence the ifnull.
                Raise(main.TextBox4, "OnDoubleClick")
                Assert.Equal("manual.pdf", main.TextBox4.Text)
                Assert.Equal({"manual.pdf|15"}, Column("SELECT manual || '|' || length(pdf) FROM wep"))
                Assert.Equal({""}, Column("SELECT ifnull(receipt, '') FROM wep"))

                Dim opened As String = Path.Combine(Folder, "temp", "pdf1.pdf")
                ' The old copy is deleted first, so reading it afterwards proves
                ' ToolStripMenuItem9 wrote the manual to temp/pdf1.pdf. ViewerFile waits for the
                ' path handed to the viewer.
                File.Delete(opened)
                Click(main.ToolStripMenuItem9)
                Assert.Equal("%PDF-1.4 manual", File.ReadAllText(opened))
                Assert.Equal(opened, ViewerFile())

                PickFile = pdf
                ' Button6 stores the same file as the receipt, also 15 bytes long.
                Click(main.Button6)
                Assert.Equal({"15"}, Column("SELECT length(receipt) FROM wep"))
                ' The receipt opens while the viewer still holds the manual open.
                Using viewer As New FileStream(opened, FileMode.Open, FileAccess.Read, FileShare.Read)
                    ' FileShare.Read admits other readers but blocks writers, so pdf1.pdf cannot
                    ' be rewritten here. The receipt must go to its own receipt1.pdf.
                    Raise(main.TextBox10, "OnDoubleClick")
                End Using
                opened = Path.Combine(Folder, "temp", "receipt1.pdf")
                Assert.Equal("%PDF-1.4 manual", File.ReadAllText(opened))
                Assert.Equal(opened, ViewerFile())
            End Sub)
    End Sub

    <Fact>
    Public Sub OtherPdfsAreKeptPerWeapon()
        Run(Sub()
                Dim pdf As String = Path.Combine(Files, "warranty.pdf")
                File.WriteAllText(pdf, "%PDF-1.4 warranty")
                AddWeapon("Beretta", "92", "Pistol", "2020/01/01")
                AddWeapon("Colt", "Python", "Pistol", "2020/01/01")
                Dim main = App.Form1
                main.Show()
                Answer("OK")
                ' With no weapon loaded, Button5 only warns and opens no window.
                Click(main.Button5)
                Assert.Contains("No weapon chosen..", Messages)

                ClickRow(main.LV1, 0)
                ' ToolStripMenuItem2 opens OtherPDFs for the loaded weapon, whose brand shows in
                ' Label1.
                Click(main.ToolStripMenuItem2)
                Dim pdfs = App.OtherPDFs
                Assert.Equal("Beretta", pdfs.Label1.Text)
                Dialog = pdfs.OFD1
                ' Adding the same file twice gives two rows, so duplicates are kept.
                For Each n As Integer In {1, 2}
                    PickFile = pdf
                    Click(pdfs.Button1)
                Next
                Assert.Equal(2, pdfs.LV1.Items.Count)
                Assert.Equal("warranty.pdf", pdfs.LV1.Items(0).SubItems(1).Text)
                ' The double-clicked first row is written out to temp/otherpdfs1.pdf and handed to
                ' the viewer.
                ClickRow(pdfs.LV1, 0, "OnDoubleClick")
                Dim opened As String = Path.Combine(Folder, "temp", "otherpdfs1.pdf")
                Assert.Equal("%PDF-1.4 warranty", File.ReadAllText(opened))
                Assert.Equal(opened, ViewerFile())
                ' The second PDF opens while the viewer still holds the first open.
                pdfs.LV1.Items(0).Selected = False
                Using viewer As New FileStream(opened, FileMode.Open, FileAccess.Read, FileShare.Read)
                    ClickRow(pdfs.LV1, 1, "OnDoubleClick")
                End Using
                Assert.Equal(Path.Combine(Folder, "temp", "otherpdfs2.pdf"), ViewerFile())

                ' With the window still open, the next weapon's own list shows.
                ClickRow(main.LV1, 1)
                ' Button5 on the already open window reloads its list for Colt, which starts
                ' empty.
                Click(main.Button5)
                Assert.Equal("Colt", pdfs.Label1.Text)
                Assert.Equal(0, pdfs.LV1.Items.Count)
                PickFile = pdf
                Click(pdfs.Button1)
                Assert.Equal(1, pdfs.LV1.Items.Count)
                ' Rows are grouped by tabid, the weapon's id: Beretta (1) holds two and Colt (2)
                ' holds one.
                Assert.Equal({"1|2", "2|1"}, Column("SELECT tabid || '|' || count(*) FROM otherpdfs GROUP BY tabid"))
                ClickRow(main.LV1, 0)
                Click(main.Button5)
                ' Back on Beretta the list shows two rows again, so switching weapons reloads the
                ' list rather than appending to it.
                Assert.Equal(2, pdfs.LV1.Items.Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub EditFieldsAddAndDeleteListValues()
        Run(Sub()
                Dim main = App.Form1
                main.Show()
                ' The Calibers and ShotShell menus both open App.Form2, which edits a different
                ' table for each; the window title tells which.
                Click(main.CalibersToolStripMenuItem)
                Dim list = App.Form2
                Assert.Equal("Calibers", list.Text)
                ' Adding with an empty TextBox1 only warns and writes nothing.
                Answer("OK")
                Click(list.Button1)
                Assert.Contains("Enter a value to add.", Messages)
                list.TextBox1.Text = "9mm"
                Click(list.Button1)
                Assert.Equal({"9mm"}, Column("SELECT caliber FROM calibers"))
                ' An add also refreshes CB1 on the main form, and the delete below removes the
                ' value there too.
                Assert.Contains("9mm", main.CB1.Items.Cast(Of String))

                list.ListBox1.SelectedIndex = 0
                Answer("Yes")
                Click(list.Button2)
                Assert.Empty(Column("SELECT caliber FROM calibers"))
                Assert.Empty(main.CB1.Items)

                ' The same window, opened from ShotShell, writes to shotgun.type instead of
                ' calibers.
                Click(main.ShotShellToolStripMenuItem)
                list.TextBox1.Text = "Buckshot"
                Click(list.Button1)
                Assert.Equal({"Buckshot"}, Column("SELECT type FROM shotgun"))
            End Sub)
    End Sub

    <Fact>
    Public Sub MenusOpenTheirWindows()
        Run(Sub()
                Dim main = App.Form1
                main.Show()
                ' Each menu only opens a window; the check reads Visible on the default instances.
                Click(main.AmmoToolStripMenuItem)
                Click(main.AmmoColorLegendToolStripMenuItem)
                Click(main.ToolsToolStripMenuItem)
                Click(main.GeneralNotesToolStripMenuItem)
                Click(main.UpdateDatabaseToolStripMenuItem)
                Click(main.PasswordToolStripMenuItem)
                Click(main.ToolStripMenuItem1)
                Assert.True(App.Form3.Visible And App.AmmoLegend.Visible And App.Tools.Visible And App.GeneralNotes.Visible And
                            App.MyCheckList.Visible And App.Form4.Visible And App.Form7.Visible)
                Answer("OK")
                Click(main.AboutToolStripMenuItem)
                ' The About box text must end in a four-part dotted number; only the pattern is
                ' checked.
                Assert.Matches("\d+\.\d+\.\d+\.\d+$", Messages.Last())
            End Sub)
    End Sub
End Class
