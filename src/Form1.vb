Imports System.Data.SqlClient
Imports System.Data.Common
Imports Microsoft.Win32
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports System.Data.SQLite
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These fields are Public, so other forms in the program can read and change them; renaming
    ''' any of them means updating every caller as well.
    ''' </summary>
    Public w1 As Integer
    Public w2 As Integer
    Public w3 As Integer


    ' Variables
    Public xTac As Long

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Builds both list views' columns before anything fills them, then applies the saved grid-line
    ''' and show-all settings. The weapons are listed only when the lookup boxes loaded, so a failed
    ''' read leaves Login on screen instead of raising a second error.
    ''' </summary>
    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            With LV1
                .View = View.Details
                .FullRowSelect = True
                ' Width 0 hides the id while keeping it as the item text that LV1_Click reads.
                .Columns.Add("ID", 0)
                .Columns.Add("Manufacture", 200)
                .Columns.Add("Model", 190)
                .Columns.Add("Type", 110)
                .Columns.Add("Caliber", 100)
                .Columns.Add("Serial", 95)
            End With
            With LV2
                .View = View.Details
                .FullRowSelect = True
                .Columns.Add("Date", 210)
                .Columns.Add("Range", 200)
                .Columns.Add("Ammo", 170)
                .Columns.Add("TAC Today", 95)
            End With
            LV1.GridLines = My.Settings.GL
            LV2.GridLines = My.Settings.GL
            ' Changing Checked here raises CheckBox2_CheckedChanged, so when the saved setting is
            ' True the list is filled once here and again by the Refreshme call below.
            CheckBox2.Checked = My.Settings.SoldGiftedLoaned
            ' The list starts sorted by brand, and Refreshme re-selects row inx only if that index
            ' exists in the new list.
            If LoadCombos() Then Refreshme(inx, "Brand")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Paints every header of both lists in bold 12-point Consolas on light gray. Left-aligned
    ''' headers match neither branch and keep the StringFormat default of near alignment.
    ''' </summary>
    Private Sub LV1_DrawColumnHeader(sender As Object, e As DrawListViewColumnHeaderEventArgs) Handles LV1.DrawColumnHeader, LV2.DrawColumnHeader
        Dim sf As New StringFormat()
        If e.Header.TextAlign = HorizontalAlignment.Center Then
            sf.Alignment = StringAlignment.Center
        ElseIf e.Header.TextAlign = HorizontalAlignment.Right Then
            sf.Alignment = StringAlignment.Far
        End If
        e.DrawBackground()
        ' The gray fill covers whatever DrawBackground drew, so the gray is what shows behind the
        ' text.
        e.Graphics.FillRectangle(Brushes.LightGray, e.Bounds)
        ' The font and StringFormat are created for each header and disposed at the end because
        ' both hold GDI resources.
        Dim f As New Font("Consolas", 12, FontStyle.Bold)
        e.Graphics.DrawString(e.Header.Text, f, Brushes.Black, e.Bounds, sf)
        f.Dispose()
        sf.Dispose()
    End Sub

    Private Sub LV1_DrawItem(sender As Object, e As DrawListViewItemEventArgs) Handles LV1.DrawItem, LV2.DrawItem
        ' Only the headers are drawn by hand; rows are left to the default drawing.
        e.DrawDefault = True
    End Sub

    ''' <summary>
    ''' Fills the caliber, action and type boxes from their lookup tables. Form2 calls this after
    ''' each change to a list. Returns False when the data could not be read, after Login is shown.
    ''' </summary>
    Public Function LoadCombos() As Boolean
        Try
            ' The boxes fill in order, and an exception from any of them skips the ones after it,
            ' so those keep their earlier items.
            FillCombo(CB1, "Select `caliber` FROM `calibers` ORDER BY `caliber`")
            FillCombo(CB2, "Select `types` FROM `actiontypes` ORDER BY `types`")
            FillCombo(CB3, "Select `types` FROM `weptypes` ORDER BY `types`")
            Return True
        Catch ex As Exception
            ' pwd is cleared and Login is shown, the same recovery Refreshme uses when its read
            ' fails.
            pwd = ""
            Login.Show()
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Lists the weapons ordered by orderBy, a column name that only the code passes, and
    ''' re-selects row index when it still exists. Sold, gifted or loaned weapons show only while
    ''' CheckBox2 is checked.
    ''' </summary>
    Public Sub Refreshme(index As Integer, orderBy As String)
        Try
            ' Clearing first means a failed read leaves the list empty rather than showing stale
            ' rows.
            LV1.Items.Clear()
            Connection()
            SQLcommand = connect.CreateCommand
            ' Both queries select the same six columns in LV1's column order and differ only in
            ' the soldgiftloan filter. With CheckBox2 clear, a weapon whose soldgiftloan is 1 is
            ' left out.
            If CheckBox2.Checked Then
                SQLcommand.CommandText = "Select `id`, `brand`, `model`, `wtype`, `caliber`, `serial` FROM `wep` ORDER BY `" & orderBy & "`"
            Else
                SQLcommand.CommandText = "Select `id`, `brand`, `model`, `wtype`, `caliber`, `serial` FROM `wep` WHERE `soldgiftloan`=0 ORDER BY `" & orderBy & "`"
            End If
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                Dim lvl As New ListViewItem
                ' The id becomes the item text, which fills the hidden ID column that LV1_Click
                ' reads back into sID.
                lvl.Text = rdr("id")
                lvl.SubItems.Add(rdr("brand").ToString)
                lvl.SubItems.Add(rdr("model").ToString)
                lvl.SubItems.Add(rdr("wtype").ToString)
                lvl.SubItems.Add(rdr("caliber").ToString)
                lvl.SubItems.Add(rdr("serial").ToString)
                LV1.Items.Add(lvl)
            End While
            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()

            ' CheckBox3 chooses between the two coloring routines, and both run only after all
            ' rows are in the list.
            If CheckBox3.Checked Then
                ColorTypes(LV1)
            Else
                Colors(LV1)
            End If
            ' The count covers only the listed rows, so sold, gifted or loaned weapons count only
            ' while they are shown.
            Label18.Text = "Weapons: " & LV1.Items.Count
            ' The index is only range-checked, so after a new sort or filter it can highlight a
            ' different weapon. For example, inx 5 in a list of 4 rows selects nothing.
            If index >= 0 AndAlso index < LV1.Items.Count Then
                LV1.Items(index).Selected = True
                LV1.Items(index).EnsureVisible()
            End If
        Catch ex As Exception
            pwd = ""
            Login.Show()
        End Try
    End Sub

    Private Function PicBox(slot As Integer) As PictureBox
        ' Looks for the control named "PB" plus slot among GroupBox1's children, so slot 3 gives
        ' PB3, one of the ten boxes wired in PB_Click.
        Return CType(GroupBox1.Controls("PB" & slot), PictureBox)
    End Function

    ''' <summary>
    ''' Each image is disposed before the slot is emptied, because images from Image.FromFile keep
    ''' their file locked and hold memory until disposed.
    ''' </summary>
    Private Sub ClearPictures()
        For slot As Integer = 1 To 10
            If PicBox(slot).Image IsNot Nothing Then
                PicBox(slot).Image.Dispose()
            End If
            PicBox(slot).Image = Nothing
        Next
    End Sub

    ''' <summary>
    ''' Loads the clicked weapon into the edit fields, its pictures and then its range visits. inx
    ''' and sID record the loaded row and id for the arrow buttons, PDFs and pictures. Any error
    ''' ends the load silently, possibly with the fields only partly filled.
    ''' </summary>
    Private Sub LV1_Click(sender As Object, e As EventArgs) Handles LV1.Click
        Try
            ' With no selected row, SelectedItems(0) throws and the click is ignored.
            inx = LV1.SelectedItems(0).Index
            sID = LV1.SelectedItems(0).Text
            ' Pictures are cleared before the read, so a weapon with fewer stored pictures shows
            ' no leftovers from the previous one.
            ClearPictures()
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select * FROM `wep` WHERE `id`=@id"
            SQLcommand.Parameters.AddWithValue("@id", CStr(sID))
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                Label16.Text = rdr("id").ToString
                TextBox1.Text = rdr("brand").ToString
                TextBox2.Text = rdr("model").ToString
                TextBox3.Text = rdr("serial").ToString
                TextBox4.Text = rdr("manual").ToString
                CB1.Text = rdr("caliber").ToString
                CB2.Text = rdr("action").ToString
                CB3.Text = rdr("wtype").ToString
                TextBox5.Text = rdr("blength").ToString
                TextBox6.Text = rdr("purchasep").ToString
                TextBox8.Text = rdr("tac").ToString
                TextBox9.Text = rdr("notes").ToString
                TextBox10.Text = rdr("purchasef").ToString
                TextBox11.Text = rdr("prate").ToString
                ' Only the value 1, which Button1_Click writes for a checked box, sets CheckBox1.
                ' Empty or any other value gives Val 0 or another number and leaves it clear.
                CheckBox1.Checked = (Val(rdr("soldgiftloan").ToString) = 1)
                For slot As Integer = 1 To 10
                    ' Empty picture columns are skipped, and those slots stay blank after
                    ' ClearPictures. Filled ones hold the Base64 text that StorePicture writes.
                    If rdr("pic" & slot).ToString <> "" Then
                        PicBox(slot).Image = Base64ToImage(rdr("pic" & slot))
                    End If
                Next
                ' The yyyy/MM/dd text written by Button1_Click is converted to a Date when
                ' assigned. An empty or unreadable value throws, which ends the load before the
                ' range visits are listed.
                DTP1.Value = rdr("purchased").ToString
            End While
            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()

            ' RangeVisits opens its own connection and uses the sID set above, so it must run
            ' after this reader's connection is closed.
            RangeVisits()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Lists the loaded weapon's range visits in LV2 and totals their TAC into xTac.
    ''' </summary>
    Private Sub RangeVisits()
        ' The list and xTac are reset so visits and totals do not carry over from the previously
        ' loaded weapon.
        LV2.Items.Clear()
        xTac = 0
        Connection()
        SQLcommand = connect.CreateCommand
        SQLcommand.CommandText = "Select `date`, `rangename`, `ammobrand`, `style`, `tac2day` FROM `range` WHERE `wid`=@wid ORDER BY `date` DESC"
        SQLcommand.Parameters.AddWithValue("@wid", CStr(sID))
        Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
        While rdr.Read()
            Dim lvl As New ListViewItem
            lvl.Text = rdr("date").ToString
            lvl.SubItems.Add(rdr("rangename").ToString)
            ' The Ammo column joins ammo brand and style with one space, so brand "A" and style
            ' "B" show as "A B".
            lvl.SubItems.Add(rdr("ammobrand").ToString & " " & rdr("style").ToString)
            lvl.SubItems.Add(rdr("tac2day").ToString)
            LV2.Items.Add(lvl)
            ' Val reads a leading number, and empty or non-numeric text counts as 0. Visits of
            ' "50", "" and "25" give a total of 75.
            xTac += Val(rdr("tac2day").ToString)
        End While
        rdr.Close()
        rdr.Dispose()
        SQLcommand.Dispose()
        connect.Close()
        Colors(LV2)
        Label19.Text = "Total TAC: " & xTac
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Label16 holds the loaded weapon's id: empty means INSERT, anything else UPDATE of that id.
        If SaveRecord(TextBox1.Text, If(TextBox1.Text = "", "Manufacture must be present to continue.", ""), Label16.Text,
                      "UPDATE `wep` SET `brand`=@p0,`model`=@p1,`serial`=@p2,`manual`=@p3,`caliber`=@p4,`action`=@p5,`blength`=@p6,`purchasep`=@p7,`purchased`=@p8,`tac`=@p9,`notes`=@p10,`purchasef`=@p11,`prate`=@p12,`wtype`=@p13,`soldgiftloan`=@p14 WHERE `id`=@p15;",
                      "INSERT INTO `wep` (`brand`,`model`,`serial`,`manual`,`caliber`,`action`,`blength`,`purchasep`,`purchased`,`tac`,`notes`,`purchasef`,`prate`,`wtype`,`soldgiftloan`) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14);",
                      TextBox1.Text, TextBox2.Text, TextBox3.Text, TextBox4.Text, CB1.Text, CB2.Text, TextBox5.Text, TextBox6.Text,
                      DTP1.Value.ToString("yyyy/MM/dd"), TextBox8.Text, TextBox9.Text, TextBox10.Text, TextBox11.Text, CB3.Text, If(CheckBox1.Checked, 1, 0)) Then
            ' The list is reloaded with the old inx, so after an insert the new weapon is not
            ' necessarily the highlighted row.
            Refreshme(inx, "Brand")
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' With sID 0 and Label16 empty, Button1_Click inserts a new record, while StoredPdf,
        ' StorePicture and Button5 refuse to act.
        sID = 0
        Label16.Text = ""
        For Each box As TextBox In {TextBox1, TextBox2, TextBox3, TextBox4, TextBox5, TextBox6, TextBox8, TextBox9, TextBox10, TextBox11}
            box.Clear()
        Next
        CB1.Text = ""
        CB2.Text = ""
        CB3.Text = ""
        CheckBox1.Checked = False
        ' A new entry's purchase date starts at today.
        DTP1.Value = Date.Now
        ClearPictures()
        LV2.Items.Clear()
        xTac = 0
        Label19.Text = "Total TAC: 0"
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' On success the form is cleared and the list reloaded with the same inx. Deleting row 3
        ' of 5 highlights the weapon that was row 4, but it is not loaded into the fields.
        If DeleteRecord("wep", Label16.Text, TextBox1.Text) Then
            Button2_Click(Nothing, Nothing)
            Refreshme(inx, "Brand")
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click, ToolStripMenuItem1.Click
        Form7.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click, ToolStripMenuItem2.Click
        ' Brand, model and serial go to OtherPDFs' labels before it is shown, so it is labeled for
        ' the weapon loaded here.
        If sID > 0 Then
            OtherPDFs.Label1.Text = TextBox1.Text
            OtherPDFs.Label2.Text = TextBox2.Text
            OtherPDFs.Label3.Text = TextBox3.Text
            ' Load lists the PDFs on first opening; an open window is listed again for this weapon.
            If OtherPDFs.Visible Then OtherPDFs.Refreshme()
            OtherPDFs.Show()
        Else
            MsgBox("No weapon chosen..", MsgBoxStyle.OkOnly, "INFO")
        End If
    End Sub

    ''' <summary>
    ''' Opens the weapon's PDF kept in column (receipt or pdf) the way OtherPDFs opens one. When
    ''' none is stored, one picked with OFD1 is stored, and for the manual its file name too.
    ''' </summary>
    Private Sub StoredPdf(column As String)
        If sID = 0 Then
            MsgBox("No weapon chosen..", MsgBoxStyle.OkOnly, "INFO")
            Exit Sub
        End If
        Try
            Connection()
            SQLcommand = connect.CreateCommand
            ' Only the fixed names "receipt" and "pdf" reach column, from Button6_Click and
            ' Button7_Click.
            SQLcommand.CommandText = "SELECT `" & column & "` FROM `wep` WHERE `id`=@id"
            SQLcommand.Parameters.AddWithValue("@id", CStr(sID))
            ' ExecuteScalar gives Nothing when no row matches and DBNull for an empty column, and
            ' both lead to the file-picking branch.
            Dim pdf = SQLcommand.ExecuteScalar()
            SQLcommand.Dispose()
            connect.Close()
            If pdf IsNot Nothing AndAlso Not IsDBNull(pdf) Then
                If Not IO.Directory.Exists(Application.StartupPath & "\temp") Then
                    IO.Directory.CreateDirectory(Application.StartupPath & "\temp")
                End If
                ' A temp file of its own for each stored PDF, as in OtherPDFs.
                Dim temp As String = Application.StartupPath & "\temp\" & column & sID & ".pdf"
                ' The stored bytes overwrite the same temp file each time this weapon's PDF of
                ' this kind is opened.
                IO.File.WriteAllBytes(temp, pdf)
                OpenFile(temp)
            Else
                OFD1.Filter = "PDF Files|*.pdf"
                OFD1.FileName = ""
                If OFD1.ShowDialog() = DialogResult.OK Then
                    ' For the manual, the statement also sets manual to SafeFileName, the picked
                    ' name without its folder, so a picked "...\guide.pdf" stores "guide.pdf". For
                    ' the receipt, @p2 is passed but does not appear in the SQL.
                    Dim name As String = If(column = "pdf", ", `manual`=@p2", "")
                    ExecSQL("UPDATE `wep` SET `" & column & "`=@p0" & name & " WHERE `id`=@p1", IO.File.ReadAllBytes(OFD1.FileName), CStr(sID), OFD1.SafeFileName)
                    ' TextBox4 shows the same manual name that LV1_Click reads from the manual
                    ' column.
                    If column = "pdf" Then TextBox4.Text = OFD1.SafeFileName
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click, TextBox10.DoubleClick
        StoredPdf("receipt")
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click, ToolStripMenuItem9.Click, TextBox4.DoubleClick
        StoredPdf("pdf")
    End Sub

    ''' <summary>
    ''' Highlights and loads the row at index. An out-of-range index does nothing, such as -1 from
    ''' Button8 on the first row.
    ''' </summary>
    Private Sub SelectWeapon(index As Integer)
        If index >= 0 AndAlso index < LV1.Items.Count Then
            LV1.Items(index).Selected = True
            LV1.Items(index).EnsureVisible()
            LV1_Click(Nothing, Nothing)
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        SelectWeapon(inx - 1)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        SelectWeapon(inx + 1)
    End Sub

    Private Sub PB_Click(sender As Object, e As EventArgs) Handles PB1.Click, PB2.Click, PB3.Click, PB4.Click, PB5.Click, PB6.Click, PB7.Click, PB8.Click, PB9.Click, PB10.Click
        ' The slot comes from the control name: "PB7" minus its first two characters is "7", which
        ' gives slot 7.
        StorePicture(CInt(CType(sender, PictureBox).Name.Substring(2)))
    End Sub

    ''' <summary>
    ''' Stores an image picked with OFD1 in column pic1 to pic10 of the loaded weapon.
    ''' </summary>
    Private Sub StorePicture(slot As Integer)
        If sID = 0 Then
            MsgBox("No weapon chosen..", MsgBoxStyle.OkOnly, "INFO")
            Exit Sub
        End If
        OFD1.Filter = "Image (*.jpg)|*.jpg|All Files|*.*"
        OFD1.FileName = ""
        If OFD1.ShowDialog() = DialogResult.OK Then
            Try
                ' The bitmap keeps the picked file locked until ClearPictures disposes it on the
                ' next load or clear.
                Dim bmp As Bitmap = Image.FromFile(OFD1.FileName)
                ' The picture is stored as Base64 text of a JPEG encoding, whatever format the
                ' picked file had, and LV1_Click turns it back with Base64ToImage.
                ExecSQL("UPDATE `wep` SET `pic" & slot & "`=@p0 WHERE `id`=@p1", ImageToBase64(bmp, Imaging.ImageFormat.Jpeg), CStr(sID))
                ' The picture box changes only after the store succeeded, so on failure the old
                ' picture stays.
                PicBox(slot).Image = bmp
            Catch ex As Exception
                MsgBox(ex.Message)
            End Try
        End If
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        ' The choice goes to My.Settings, which Form1_Load reads to restore the box.
        My.Settings.SoldGiftedLoaned = CheckBox2.Checked
        Refreshme(inx, "Brand")
    End Sub

    Private Sub CheckBox3_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox3.CheckedChanged
        ' Both this list and Form3's list are redrawn, since CheckBox3 picks the coloring; Form3
        ' gets ina as its row to re-select.
        Refreshme(inx, "Brand")
        Form3.Refreshme(ina)
    End Sub

    Private Sub GridLinesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GridLinesToolStripMenuItem.Click
        ' The toggle is saved at once and applied to both lists.
        My.Settings.GL = Not My.Settings.GL
        My.Settings.Save()
        LV1.GridLines = My.Settings.GL
        LV2.GridLines = My.Settings.GL
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem3.Click
        ' Each sort item passes a fixed column name to Refreshme's ORDER BY. SQLite column names
        ' ignore case, so "brand" here and "Brand" elsewhere sort alike.
        Refreshme(inx, "brand")
    End Sub

    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        Refreshme(inx, "model")
    End Sub

    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        Refreshme(inx, "caliber")
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click
        Refreshme(inx, "wtype")
    End Sub

    Private Sub ToolStripMenuItem7_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem7.Click
        Refreshme(inx, "serial")
    End Sub

    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click
        Refreshme(inx, "purchased")
    End Sub

    Private Sub UpdateToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateToolStripMenuItem.Click
        ' The lookup boxes reload first, and the list refreshes only if they loaded.
        If LoadCombos() Then Refreshme(inx, "Brand")
    End Sub

    Private Sub ExitToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub CalibersToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CalibersToolStripMenuItem.Click
        ' Each lookup list is edited through Form2.ShowList with its table, column and title. Of
        ' these lists, only the first three fill CB1 to CB3 through LoadCombos.
        Form2.ShowList("calibers", "caliber", "Calibers")
    End Sub

    Private Sub ActionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ActionToolStripMenuItem.Click
        Form2.ShowList("actiontypes", "types", "Action")
    End Sub

    Private Sub WeaponTypesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles WeaponTypesToolStripMenuItem.Click
        Form2.ShowList("weptypes", "types", "Weapon Types")
    End Sub

    Private Sub BoxCountToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BoxCountToolStripMenuItem.Click
        Form2.ShowList("boxcount", "count", "Box Count")
    End Sub

    Private Sub BulletTypesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles BulletTypesToolStripMenuItem.Click
        Form2.ShowList("bullet", "style", "Bullet Types")
    End Sub

    Private Sub AccessoryListToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AccessoryListToolStripMenuItem.Click
        Form2.ShowList("acclist", "accessory", "Accessory List")
    End Sub

    Private Sub ShotShellToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ShotShellToolStripMenuItem.Click
        Form2.ShowList("shotgun", "type", "Shot Shell")
    End Sub

    Private Sub AmmoToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AmmoToolStripMenuItem.Click
        Form3.Show()
    End Sub

    Private Sub AmmoColorLegendToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AmmoColorLegendToolStripMenuItem.Click
        AmmoLegend.Show()
    End Sub

    Private Sub ToolsToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ToolsToolStripMenuItem.Click
        Tools.Show()
    End Sub

    Private Sub GeneralNotesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles GeneralNotesToolStripMenuItem.Click
        GeneralNotes.Show()
    End Sub

    Private Sub UpdateDatabaseToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles UpdateDatabaseToolStripMenuItem.Click
        MyCheckList.Show()
    End Sub

    Private Sub PasswordToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasswordToolStripMenuItem.Click
        Form4.Show()
    End Sub

    Private Sub AboutToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AboutToolStripMenuItem.Click
        ' The title and version come from the assembly information.
        MsgBox(My.Application.Info.Title & " " & My.Application.Info.Version.ToString, MsgBoxStyle.Information, "About")
    End Sub

End Class
