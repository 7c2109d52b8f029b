' Keeps range-visit records in the SQLite table range: lists them, loads one into editable fields
' with up to five pictures, and adds, updates or deletes it. On load the list is filled newest
' first, and the caliber and weapon combos are filled too. Clicking a row reads the full record,
' sets Xid and shows its fields. Picking a weapon in CB2 looks up its wep row to fill model,
' serial and id and to set xWid. Save writes the fields back, and a new record also adds the day's
' count to the ammo row chosen through AmmoUSE. Each database step opens the shared connection
' with Connection(), reuses the shared SQLcommand and closes both before the next step.
Option Compare Text
Imports System.ComponentModel
Imports System.Data.SQLite

Public Class Form7
    ''' <summary>
    ''' Draws each header on a light gray fill in bold 12-point Consolas. A new StringFormat aligns
    ''' text to the left, so only Center and Right headers need mapping, to Center and Far. The font
    ''' and format are made and disposed on every call, so nothing outlives the paint.
    ''' </summary>
    Private Sub LV1_DrawColumnHeader(sender As Object, e As DrawListViewColumnHeaderEventArgs) Handles LV1.DrawColumnHeader
        Dim sf As New StringFormat()
        If e.Header.TextAlign = HorizontalAlignment.Center Then
            sf.Alignment = StringAlignment.Center
        ElseIf e.Header.TextAlign = HorizontalAlignment.Right Then
            sf.Alignment = StringAlignment.Far
        End If
        e.DrawBackground()
        e.Graphics.FillRectangle(Brushes.LightGray, e.Bounds)
        Dim f As New Font("Consolas", 12, FontStyle.Bold)
        e.Graphics.DrawString(e.Header.Text, f, Brushes.Black, e.Bounds, sf)
        f.Dispose()
        sf.Dispose()
    End Sub

    ''' <summary>
    ''' Only the headers are drawn by hand; rows and subitems keep the ListView's own drawing.
    ''' </summary>
    Private Sub LV1_DrawItem(sender As Object, e As DrawListViewItemEventArgs) Handles LV1.DrawItem
        e.DrawDefault = True
    End Sub

    ''' <summary>
    ''' All five picture boxes act the same way: RangePics opens only after a list click has set Xid
    ''' above 0, and closing this form puts Xid back to 0.
    ''' </summary>
    Private Sub PB1_Click(sender As Object, e As EventArgs) Handles PB1.Click
        If Xid > 0 Then
            RangePics.Show()
        Else
            MsgBox("No Range record chosen..", MsgBoxStyle.OkOnly, "INFO")
        End If
    End Sub

    Private Sub PB2_Click(sender As Object, e As EventArgs) Handles PB2.Click
        If Xid > 0 Then
            RangePics.Show()
        Else
            MsgBox("No Range record chosen..", MsgBoxStyle.OkOnly, "INFO")
        End If
    End Sub

    Private Sub PB3_Click(sender As Object, e As EventArgs) Handles PB3.Click
        If Xid > 0 Then
            RangePics.Show()
        Else
            MsgBox("No Range record chosen..", MsgBoxStyle.OkOnly, "INFO")
        End If
    End Sub

    Private Sub PB4_Click(sender As Object, e As EventArgs) Handles PB4.Click
        If Xid > 0 Then
            RangePics.Show()
        Else
            MsgBox("No Range record chosen..", MsgBoxStyle.OkOnly, "INFO")
        End If
    End Sub

    Private Sub PB5_Click(sender As Object, e As EventArgs) Handles PB5.Click
        If Xid > 0 Then
            RangePics.Show()
        Else
            MsgBox("No Range record chosen..", MsgBoxStyle.OkOnly, "INFO")
        End If
    End Sub

    ''' <summary>
    ''' Pictures from the last record are disposed before anything new is read, so a record with
    ''' fewer pictures never shows leftovers in the empty boxes.
    ''' </summary>
    Private Sub LV1_Click(sender As Object, e As EventArgs) Handles LV1.Click

        ' Disposing before dropping the reference frees the bitmap's resources at once instead of
        ' waiting for garbage collection.
        If PB1.Image IsNot Nothing Then PB1.Image.Dispose()
        PB1.Image = Nothing

        If PB2.Image IsNot Nothing Then PB2.Image.Dispose()
        PB2.Image = Nothing

        If PB3.Image IsNot Nothing Then PB3.Image.Dispose()
        PB3.Image = Nothing

        If PB4.Image IsNot Nothing Then PB4.Image.Dispose()
        PB4.Image = Nothing

        If PB5.Image IsNot Nothing Then PB5.Image.Dispose()
        PB5.Image = Nothing

        ' Enabled here and disabled by New and at load, so picture clicks work only once a row has
        ' been clicked.
        PB1.Enabled = True
        PB2.Enabled = True
        PB3.Enabled = True
        PB4.Enabled = True
        PB5.Enabled = True

        ' Declared outside the Try so the Catch can close a reader left open by a failed read.
        Dim rdr As SQLiteDataReader = Nothing
        Try
            ' Column 0 is the hidden ID column (width 0). With no selected row, SelectedItems(0)
            ' throws and the Catch ignores the click.
            Xid = LV1.SelectedItems(0).Text
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select * FROM range WHERE ID=@id"
            SQLcommand.Parameters.AddWithValue("@id", LV1.SelectedItems(0).Text)
            rdr = SQLcommand.ExecuteReader()
            ' Every matching row is copied into the same fields, so if more than one came back the
            ' last one's values would be shown.
            While rdr.Read()
                Label2.Text = rdr("id").ToString
                TextBox1.Text = rdr("rangename").ToString
                TextBox2.Text = rdr("ammobrand").ToString
                TextBox3.Text = rdr("style").ToString
                ' The stored text is converted to a date on assignment. Text that doesn't parse
                ' throws, and the Catch leaves the later fields as they were.
                DTP1.Value = rdr("date").ToString
                CB1.Text = rdr("caliber").ToString
                LoadCBbox(rdr("weapon").ToString)
                ' Manufacture and Modelx are read right after LoadCBbox runs for this row's weapon
                ' value, and are joined with no separator.
                CB2.Text = Manufacture & Modelx
                CB3.Text = rdr("model").ToString
                CB4.Text = rdr("serial").ToString
                TextBox4.Text = rdr("weight").ToString
                TextBox5.Text = rdr("tac2day").ToString
                ' CB5 gets the saved wid, and GetNewID below copies it into xWid, so saving
                ' without picking the weapon again keeps the same wid.
                CB5.Text = rdr("wid").ToString

                ' Pictures are stored as Base64 text, and an empty column means no picture, so
                ' that box stays empty.
                If rdr("pic1") <> "" Then
                    PB1.Image = Base64ToImage(rdr("pic1"))
                End If

                If rdr("pic2") <> "" Then
                    PB2.Image = Base64ToImage(rdr("pic2"))
                End If

                If rdr("pic3") <> "" Then
                    PB3.Image = Base64ToImage(rdr("pic3"))
                End If

                If rdr("pic4") <> "" Then
                    PB4.Image = Base64ToImage(rdr("pic4"))
                End If

                If rdr("pic5") <> "" Then
                    PB5.Image = Base64ToImage(rdr("pic5"))
                End If
            End While

            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()

            ' Runs only after every field is filled, because it reads CB5.
            GetNewID()

        Catch ex As Exception
            If rdr IsNot Nothing Then rdr.Close()
            connect.Close()
        End Try
    End Sub

    Private Sub Form7_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Setting this can raise CB6_CheckedChanged and run Weapon once early. The explicit
            ' call below covers the case where the value doesn't change.
            CB6.Checked = My.Settings.SoldGiftedLoaned

            PB1.Enabled = False
            PB2.Enabled = False
            PB3.Enabled = False
            PB4.Enabled = False
            PB5.Enabled = False

            With LV1
                .View = View.Details
                .FullRowSelect = True
                ' Width 0 hides the key column. LV1_Click reads its text as the record id.
                .Columns.Add("ID", 0)
                .Columns.Add("RANGE", 270)
                .Columns.Add("MANUFACTURE".PadRight(25) & "MODEL", 440)
                .Columns.Add("DATE", 210)
            End With

            LV1.Items.Clear()
            LV1.GridLines = My.Settings.GL
            Connection()
            SQLcommand = connect.CreateCommand
            ' Dates are stored as zero-padded text with the year first, so sorting the text
            ' descending also sorts the visits from newest to oldest.
            SQLcommand.CommandText = "Select id, weapon, model, rangename, date FROM range ORDER BY date DESC"
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()

                Dim lvl As New ListViewItem
                lvl.Text = rdr("id")
                lvl.SubItems.Add(rdr("rangename").ToString)
                ' Manufacture and Modelx are read right after this call, so each row shows the
                ' pair for its own weapon value.
                GetManModel(rdr("weapon").ToString)
                lvl.SubItems.Add(Manufacture & " - " & Modelx)
                lvl.SubItems.Add(rdr("date").ToString)
                LV1.Items.Add(lvl)
            End While

            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()

            Colors(LV1)

            Calibers()
            Weapon()
            ' Shown with a 12-hour clock and AM/PM, but Save writes a 24-hour form, so the sort
            ' order doesn't depend on this display format.
            DTP1.Format = DateTimePickerFormat.Custom
            DTP1.CustomFormat = "yyyy/MM/dd hh:mm:ss tt"

        Catch ex As Exception
            ' A failure anywhere in loading stops the rest of the setup, including the caliber and
            ' weapon lists.
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills CB2 with the weapons from wep. With CB6 unchecked, only rows whose soldgiftloan is '0'
    ''' are listed. CB3 to CB5 are cleared too because they depend on the CB2 pick. Errors are
    ''' swallowed and leave the combos empty.
    ''' </summary>
    Sub Weapon()
        Try
            Connection()
            SQLcommand = connect.CreateCommand
            If CB6.Checked = False Then
                SQLcommand.CommandText = "Select `id`, `brand`, `model`, `serial`, `caliber` FROM `wep` WHERE `soldgiftloan`='0' ORDER BY `wtype`,`caliber`,`brand`"

            Else
                SQLcommand.CommandText = "Select `id`, `brand`, `model`, `serial`, `caliber` FROM `wep` ORDER BY `wtype`,`caliber`,`brand`"
            End If

            CB2.Items.Clear()
            CB3.Items.Clear()
            CB4.Items.Clear()
            CB5.Items.Clear()


            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            ' Each item is a DictionaryEntry: Key is the text shown and Value is the wep id that
            ' the CB2 handlers query by.
            CB2.DisplayMember = "Key"
            CB2.ValueMember = "Value"
            While rdr.Read()

                ' The brand is padded to 25 characters so models line up. Save strips every space
                ' again, so brand "Abc" with model "Xy2" is saved as "Abc,Xy2".
                CB2.Items.Add(New DictionaryEntry(rdr("brand").ToString.PadRight(25) & ", " & rdr("model").ToString, rdr("id").ToString))
            End While

            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()

        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Fills CB1 with every caliber in alphabetical order. Any failure here clears pwd and opens
    ''' Login.
    ''' </summary>
    Sub Calibers()
        Try
            CB1.Items.Clear()

            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select * FROM `calibers` ORDER BY caliber"

            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                CB1.Items.Add(rdr("caliber").ToString)
            End While

            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()

        Catch ex As Exception
            pwd = ""
            Login.Show()
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim tac As String = "0"
        Dim wid As String = ""

        Try
            ' A connection left open by an earlier failure is closed first, so Connection() starts
            ' from a closed state.
            If connect.State = ConnectionState.Open Then
                connect.Close()
            End If
            If MsgBox("Are you sure you want to ADD/EDIT this item '" & TextBox1.Text & "' ? ", MsgBoxStyle.YesNo, "Add/Edit") = MsgBoxResult.Yes Then
                If TextBox1.Text <> "" Then

                    Connection()
                    SQLcommand = connect.CreateCommand
                    ' Five seconds, so a locked database gives an error quickly instead of a long
                    ' hang.
                    SQLcommand.CommandTimeout = 5
                    ' After a list click CB2.Text holds Manufacture & Modelx; after a pick it
                    ' holds the padded "brand, model" text. Either way every space is removed
                    ' before saving.
                    wid = CB2.Text
                    wid = wid.Replace(" ", "")
                    ' Label2 holds the loaded record's id and decides the mode: empty means
                    ' INSERT, anything else means UPDATE of that id. Only LV1_Click fills it and
                    ' New and Delete empty it, so after an insert it stays empty and a second Save
                    ' adds another row.
                    If Label2.Text <> "" Then
                        SQLcommand.CommandText = "UPDATE `range` SET `rangename`=@rangename,`date`=@date,`weapon`=@weapon,`model`=@model,`serial`=@serial,`caliber`=@caliber,`tac2day`=@tac2day,`weight`=@weight,`wid`=@wid,`ammobrand`=@ammobrand,`style`=@style WHERE `id`=@id;"
                        SQLcommand.Parameters.AddWithValue("@id", Label2.Text)
                    Else
                        SQLcommand.CommandText = "INSERT INTO `range` (`rangename`,`date`,`weapon`,`model`,`serial`,`caliber`,`tac2day`,`weight`,`wid`,`ammobrand`,`style`) VALUES (@rangename,@date,@weapon,@model,@serial,@caliber,@tac2day,@weight,@wid,@ammobrand,@style);"
                    End If
                    SQLcommand.Parameters.AddWithValue("@rangename", TextBox1.Text)
                    ' A 24-hour clock, so the list's ORDER BY date keeps visits of one day in order.
                    ' LV1_Click assigns this stored text straight back to DTP1.Value.
                    SQLcommand.Parameters.AddWithValue("@date", DTP1.Value.ToString("yyyy/MM/dd HH:mm:ss"))
                    SQLcommand.Parameters.AddWithValue("@weapon", wid)
                    SQLcommand.Parameters.AddWithValue("@model", CB3.Text)
                    SQLcommand.Parameters.AddWithValue("@serial", CB4.Text)
                    SQLcommand.Parameters.AddWithValue("@caliber", CB1.Text)
                    SQLcommand.Parameters.AddWithValue("@tac2day", TextBox5.Text)
                    SQLcommand.Parameters.AddWithValue("@weight", TextBox4.Text)
                    ' Taken from xWid, not CB5, so it holds the last value set by a CB2 pick or by
                    ' GetNewID after a list click. An unparsable CB5 gives 0.
                    SQLcommand.Parameters.AddWithValue("@wid", CStr(xWid))
                    SQLcommand.Parameters.AddWithValue("@ammobrand", TextBox2.Text)
                    SQLcommand.Parameters.AddWithValue("@style", TextBox3.Text)

                    SQLcommand.ExecuteNonQuery()
                    SQLcommand.Dispose()
                    connect.Close()

                    'Update ammo
                    If Label2.Text = "" Then
                        ' Val reads leading digits and treats blank as 0, so "12 rds" counts as 12
                        ' and an empty field as 0. AmmoCount and AmmoID come from the pick in
                        ' AmmoUSE (Button4); AmmoCount then follows the count written here.
                        tac = Val(AmmoCount) + Val(TextBox5.Text)

                        Connection()
                        SQLcommand = connect.CreateCommand
                        SQLcommand.CommandTimeout = 5
                        SQLcommand.CommandText = "UPDATE `ammo` SET `tac`=@tac WHERE `id`=@id;"
                        SQLcommand.Parameters.AddWithValue("@tac", tac)
                        SQLcommand.Parameters.AddWithValue("@id", CStr(AmmoID))
                        SQLcommand.ExecuteNonQuery()
                        SQLcommand.Dispose()
                        connect.Close()
                        ' Keeping the new total means a second insert before another pick adds on
                        ' top of 550 and not on top of the old 500.
                        AmmoCount = tac
                        Form3.Refreshme(0)
                    End If

                    ' Rebuilds the list and disposes the pictures, but the fields and Label2 keep
                    ' their values, so the message below still reports the right mode.
                    RefreshMe()

                    If Label2.Text <> "" Then
                        MsgBox("New Item has been Updated.", MsgBoxStyle.Exclamation, "Item Add/Update")
                    Else
                        MsgBox("New Item has been Added.", MsgBoxStyle.Exclamation, "Item Add/Update")
                    End If
                Else
                    MsgBox("Range Name must be present to continue.", MsgBoxStyle.Exclamation, "Information Needed")
                End If
            Else
                MsgBox("Canceled!")
            End If
        Catch ex As Exception
            ' Covers a failed update, insert or ammo update. If the ammo update fails, the range
            ' row has already been written.
            MsgBox(ex.HResult & ", " & ex.Message, MsgBoxStyle.OkCancel, "Database error")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' An empty Label2 makes the next Save an insert.
        Label2.Text = ""
        TextBox1.Clear()
        TextBox4.Clear()
        CB1.Text = ""
        CB2.Text = ""
        CB3.Text = ""
        CB4.Text = ""
        CB5.Text = ""
        TextBox5.Clear()
        ' New records start at the current date and time.
        DTP1.Value = Date.Now

        If PB1.Image IsNot Nothing Then PB1.Image.Dispose()
        PB1.Image = Nothing

        If PB2.Image IsNot Nothing Then PB2.Image.Dispose()
        PB2.Image = Nothing

        If PB3.Image IsNot Nothing Then PB3.Image.Dispose()
        PB3.Image = Nothing

        If PB4.Image IsNot Nothing Then PB4.Image.Dispose()
        PB4.Image = Nothing

        If PB5.Image IsNot Nothing Then PB5.Image.Dispose()
        PB5.Image = Nothing

        ' Pictures stay disabled until a row is clicked, to match the state at load.
        PB1.Enabled = False
        PB2.Enabled = False
        PB3.Enabled = False
        PB4.Enabled = False
        PB5.Enabled = False
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Try
            ' Only a record loaded from the list can be deleted, because Label2 holds its id.
            If Label2.Text <> "" Then
                If connect.State = ConnectionState.Open Then
                    connect.Close()
                End If
                If MsgBox("Are you sure you want to delete this record? '" & TextBox1.Text & "'", MsgBoxStyle.YesNo, "Delete Record") = MsgBoxResult.Yes Then
                    Connection()
                    SQLcommand = connect.CreateCommand
                    SQLcommand.CommandText = "DELETE FROM `range` WHERE id=@id"
                    SQLcommand.Parameters.AddWithValue("@id", Label2.Text)
                    SQLcommand.ExecuteNonQuery()
                    SQLcommand.Dispose()
                    connect.Close()

                    ' The list is rebuilt before the fields are cleared, so the deleted row is
                    ' gone even if clearing the fields fails.
                    RefreshMe()
                    ' Clearing Label2 turns the next Save into an insert instead of an update of
                    ' the deleted id.
                    Label2.Text = ""
                    TextBox1.Clear()
                    TextBox4.Clear()
                    CB1.Text = ""
                    CB2.Text = ""
                    CB3.Text = ""
                    CB4.Text = ""
                    TextBox5.Clear()
                    DTP1.Value = Date.Now
                    If PB1.Image IsNot Nothing Then PB1.Image.Dispose()
                    PB1.Image = Nothing

                    If PB2.Image IsNot Nothing Then PB2.Image.Dispose()
                    PB2.Image = Nothing

                    If PB3.Image IsNot Nothing Then PB3.Image.Dispose()
                    PB3.Image = Nothing

                    If PB4.Image IsNot Nothing Then PB4.Image.Dispose()
                    PB4.Image = Nothing

                    If PB5.Image IsNot Nothing Then PB5.Image.Dispose()
                    PB5.Image = Nothing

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

    ''' <summary>
    ''' Reloads the list with the same query and order as the load. The old pictures are disposed,
    ''' but the text fields are left alone.
    ''' </summary>
    Sub RefreshMe()
        Try
            If PB1.Image IsNot Nothing Then PB1.Image.Dispose()
            PB1.Image = Nothing

            If PB2.Image IsNot Nothing Then PB2.Image.Dispose()
            PB2.Image = Nothing

            If PB3.Image IsNot Nothing Then PB3.Image.Dispose()
            PB3.Image = Nothing

            If PB4.Image IsNot Nothing Then PB4.Image.Dispose()
            PB4.Image = Nothing

            If PB5.Image IsNot Nothing Then PB5.Image.Dispose()
            PB5.Image = Nothing

            LV1.Items.Clear()

            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select id, weapon, model, rangename, date FROM range ORDER BY date DESC"
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()

                Dim lvl As New ListViewItem
                ' The id goes into the hidden first column, where LV1_Click reads it back.
                lvl.Text = rdr("id")
                lvl.SubItems.Add(rdr("rangename").ToString)
                GetManModel(rdr("weapon").ToString)
                lvl.SubItems.Add(Manufacture & " - " & Modelx)
                lvl.SubItems.Add(rdr("date").ToString)
                LV1.Items.Add(lvl)
            End While

            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()

            ' Called again because the list was rebuilt.
            Colors(LV1)

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Form7_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        ' Without this reset, a picture click after the form is reopened would use the last
        ' record's Xid.
        Xid = 0
    End Sub

    ''' <summary>
    ''' Looks up the picked weapon by the Value stored in its DictionaryEntry, then fills model,
    ''' serial and id, each with its single value. If nothing is selected, reading Value throws, the
    ''' Catch closes the connection, and CB3 to CB5 stay empty.
    ''' </summary>
    Private Sub CB2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles CB2.SelectedIndexChanged
        CB3.Text = ""
        CB3.Items.Clear()
        CB4.Text = ""
        CB4.Items.Clear()
        CB5.Items.Clear()
        CB5.Text = ""
        Try

            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select * FROM `wep` WHERE `id`=@id"
            SQLcommand.Parameters.AddWithValue("@id", CB2.SelectedItem.Value)
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                CB3.Items.Add(rdr("model").ToString)
                ' SelectedText puts the value into the text area, which has just been cleared, so
                ' the box shows the looked-up value.
                CB3.SelectedText = rdr("model").ToString
                CB4.Items.Add(rdr("serial").ToString)
                CB4.SelectedText = rdr("serial").ToString
                CB5.Items.Add(rdr("id").ToString)
                CB5.SelectedText = rdr("id").ToString
            End While

            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()
            ' Val turns an empty or non-numeric CB5 into 0, which Save then writes as wid.
            xWid = Val(CB5.Text)
        Catch ex As Exception
            connect.Close()
        End Try
    End Sub


    ''' <summary>
    ''' Copies the id that LV1_Click put in CB5 into xWid, so an update without a new weapon pick
    ''' keeps the stored wid.
    ''' </summary>
    Private Sub GetNewID()
        xWid = Val(CB5.Text)
    End Sub

    ''' <summary>
    ''' Runs the same lookup as a selection change. A click made before any item is selected fails
    ''' at SelectedItem.Value and only clears CB3 to CB5.
    ''' </summary>
    Private Sub CB2_Click(sender As Object, e As EventArgs) Handles CB2.Click
        CB3.Text = ""
        CB3.Items.Clear()
        CB4.Text = ""
        CB4.Items.Clear()
        CB5.Items.Clear()
        CB5.Text = ""
        Try

            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select * FROM `wep` WHERE `id`=@id"
            SQLcommand.Parameters.AddWithValue("@id", CB2.SelectedItem.Value)
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                CB3.Items.Add(rdr("model").ToString)
                CB3.SelectedText = rdr("model").ToString
                CB4.Items.Add(rdr("serial").ToString)
                CB4.SelectedText = rdr("serial").ToString
                CB5.Items.Add(rdr("id").ToString)
                CB5.SelectedText = rdr("id").ToString
            End While

            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()
            xWid = Val(CB5.Text)
        Catch ex As Exception
            connect.Close()
        End Try
    End Sub

    Private Sub CB6_CheckedChanged(sender As Object, e As EventArgs) Handles CB6.CheckedChanged
        ' Reloads the weapon list under the new filter, which also clears the current weapon,
        ' model, serial and id.
        Weapon()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Show is not modal, so this form stays usable while AmmoUSE is open.
        AmmoUSE.Show()
    End Sub
End Class
