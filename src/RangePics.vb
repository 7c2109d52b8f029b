' Shows and edits up to five pictures stored as Base64 text in columns pic1 to pic5 of the range
' row whose id is Xid. Thumbnails PB1 to PB5 are filled on load and after every save or delete.
' Clicking a thumbnail sets PicNum and shows that picture full size in PBX. Button1 picks a file
' and keeps its Base64 text in xfile, which Button3 then writes into the column for PicNum, while
' Button2 blanks that column. Each database step calls Connection() and closes the shared
' connection itself.
Option Compare Text
Imports System.ComponentModel
Imports System.Data.SQLite
Public Class RangePics
    ''' <summary>
    ''' Slot 1 to 5 of the last clicked thumbnail. It stays 0 until one is clicked, and Button2 and
    ''' Button3 check for 0 before touching the database.
    ''' </summary>
    Dim PicNum As Integer
    ''' <summary>
    ''' Loads one column for the current Xid and shows it in PBX. picid arrives as the slot number,
    ''' so 3 gives column Pic3. If the column is empty, it offers to pick a file through Button1's
    ''' handler.
    ''' </summary>
    Sub ViewImage(picid As String)
        Dim targetfield As String = "Pic" & picid
        Dim strPic As String = ""
        Connection()
        SQLcommand = connect.CreateCommand
        SQLcommand.CommandText = "SELECT `" & targetfield & "` FROM range WHERE id = @id"
        SQLcommand.Parameters.AddWithValue("@id", CStr(Xid))
        Dim SQLreader As SQLiteDataReader = SQLcommand.ExecuteReader()
        ' Since id selects one row, this loop runs once or not at all. With no row, strPic stays
        ' empty and the add prompt appears.
        While SQLreader.Read()
            strPic = SQLreader(targetfield).ToString
        End While

        If strPic <> "" Then
            PBX.Image = Base64ToImage(strPic)
        Else
            If MsgBox("Would you like to add an image?", MsgBoxStyle.YesNo, "Add Image") = MsgBoxResult.Yes Then
                Me.Button1_Click(Nothing, Nothing)
            End If
        End If
        SQLreader.Close()
        SQLreader.Dispose()
        SQLcommand.Dispose()
        connect.Close()

    End Sub
    ''' <summary>
    ''' Fills the five thumbnails once when the form opens, using the same query as Refreshme.
    ''' </summary>
    Private Sub RangePics_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Any exception ends loading silently, leaving the later boxes empty while the form still
        ' opens.
        Try
            Connection()

            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select id, pic1, pic2, pic3, pic4, pic5 FROM range WHERE id=@id"
            SQLcommand.Parameters.AddWithValue("@id", CStr(Xid))
            ' Get a single record from SQLite
            Dim SQLreader As SQLiteDataReader = SQLcommand.ExecuteReader
            While SQLreader.Read
                ' An empty string marks a slot with no picture, as written by Button2.
                If SQLreader("pic1") <> "" Then
                    PB1.Image = Base64ToImage(SQLreader("pic1"))
                End If
                If SQLreader("pic2") <> "" Then
                    PB2.Image = Base64ToImage(SQLreader("pic2"))
                End If
                If SQLreader("pic3") <> "" Then
                    PB3.Image = Base64ToImage(SQLreader("pic3"))
                End If
                If SQLreader("pic4") <> "" Then
                    PB4.Image = Base64ToImage(SQLreader("pic4"))
                End If
                If SQLreader("pic5") <> "" Then
                    PB5.Image = Base64ToImage(SQLreader("pic5"))
                End If
            End While
            SQLreader.Close()
            SQLreader.Dispose()
            SQLcommand.Dispose()
            connect.Close()
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Only stages the picture: xfile holds the JPEG Base64 text until Button3 writes it. The label
    ''' shows 0 if no thumbnail was clicked first.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim theDialog As New OpenFileDialog With {
            .Filter = "Image (*.jpg)|*.jpg|All Files|*.*"
        }
        If theDialog.ShowDialog() = DialogResult.OK Then
            Dim bmp As Bitmap
            ' A copy, so the picked file is not kept locked while the picture is shown.
            Using img As Image = Image.FromFile(theDialog.FileName)
                bmp = New Bitmap(img)
            End Using
            xfile = ImageToBase64(bmp, Imaging.ImageFormat.Jpeg)
            ' The old PBX picture is disposed before replacement so its resources are released.
            If PBX.Image IsNot Nothing Then PBX.Image.Dispose()
            PBX.Image = bmp
            Label1.Text = "Picture " & PicNum.ToString & " selected"
        End If
    End Sub

    ''' <summary>
    ''' Each thumbnail handler sets PicNum before ViewImage, so a later file pick, save or delete
    ''' targets that slot.
    ''' </summary>
    Private Sub PB1_Click(sender As Object, e As EventArgs) Handles PB1.Click
        PicNum = 1
        Label1.Text = "Picture 1 selected"
        ViewImage(1)
    End Sub

    ''' <summary>
    ''' Saves the staged xfile into column Pic plus PicNum, then reloads the thumbnails here and in
    ''' Form7.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If PicNum = 0 Then
            MsgBox("No Picture chosen..", MsgBoxStyle.OkOnly, "INFO")
            Exit Sub
        End If
        Dim targetfield As String = "Pic" & PicNum.ToString
        Connection()
        SQLcommand = connect.CreateCommand
        SQLcommand.CommandTimeout = 5
        SQLcommand.CommandText = "UPDATE range SET " & targetfield & "=@pic WHERE id=@id"
        ' Appending empty text turns an unset xfile into an empty string, which the loaders read
        ' as no picture.
        SQLcommand.Parameters.AddWithValue("@pic", xfile & "")
        SQLcommand.Parameters.AddWithValue("@id", CStr(Xid))
        SQLcommand.ExecuteNonQuery()
        SQLcommand.Dispose()
        connect.Close()
        Refreshme()
        Form7.RefreshMe()
    End Sub

    Private Sub PB2_Click(sender As Object, e As EventArgs) Handles PB2.Click
        PicNum = 2
        Label1.Text = "Picture 2 selected"
        ViewImage(2)
    End Sub

    Private Sub PB3_Click(sender As Object, e As EventArgs) Handles PB3.Click
        PicNum = 3
        Label1.Text = "Picture 3 selected"
        ViewImage(3)
    End Sub

    Private Sub PB4_Click(sender As Object, e As EventArgs) Handles PB4.Click
        PicNum = 4
        Label1.Text = "Picture 4 selected"
        ViewImage(4)
    End Sub

    Private Sub PB5_Click(sender As Object, e As EventArgs) Handles PB5.Click
        PicNum = 5
        Label1.Text = "Picture 5 selected"
        ViewImage(5)
    End Sub

    ''' <summary>
    ''' Deletes by writing an empty string into the one column, so the row and the other four slots
    ''' stay intact.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If PicNum = 0 Then
            MsgBox("No Picture chosen..", MsgBoxStyle.OkOnly, "INFO")
            Exit Sub
        End If
        Dim targetfield As String = "Pic" & PicNum.ToString
        If MsgBox("Are you sure you want to delete this picture? ", MsgBoxStyle.YesNo, "Delete Picture") = MsgBoxResult.Yes Then
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "UPDATE `range` SET `" & targetfield & "`='' WHERE id=@id"
            SQLcommand.Parameters.AddWithValue("@id", CStr(Xid))
            SQLcommand.ExecuteNonQuery()
            SQLcommand.Dispose()
            connect.Close()
            MsgBox("Item Deleted successfully.", MsgBoxStyle.OkCancel, "Item Delete")
            Refreshme()
            Form7.RefreshMe()
        End If
    End Sub
    ''' <summary>
    ''' Disposes the current thumbnails first, so a deleted picture disappears and old bitmaps are
    ''' released. It then reloads all five as on form load.
    ''' </summary>
    Private Sub Refreshme()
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

            Connection()

            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select id, pic1, pic2, pic3, pic4, pic5 FROM range WHERE id=@id"
            SQLcommand.Parameters.AddWithValue("@id", CStr(Xid))
            ' Get a single record from SQLite
            Dim SQLreader As SQLiteDataReader = SQLcommand.ExecuteReader
            While SQLreader.Read
                If SQLreader("pic1") <> "" Then
                    PB1.Image = Base64ToImage(SQLreader("pic1"))
                End If
                If SQLreader("pic2") <> "" Then
                    PB2.Image = Base64ToImage(SQLreader("pic2"))
                End If
                If SQLreader("pic3") <> "" Then
                    PB3.Image = Base64ToImage(SQLreader("pic3"))
                End If
                If SQLreader("pic4") <> "" Then
                    PB4.Image = Base64ToImage(SQLreader("pic4"))
                End If
                If SQLreader("pic5") <> "" Then
                    PB5.Image = Base64ToImage(SQLreader("pic5"))
                End If
            End While
            SQLreader.Close()
            SQLreader.Dispose()
            SQLcommand.Dispose()
            connect.Close()
        Catch ex As Exception
        End Try

    End Sub
    ''' <summary>
    ''' Returns focus to Form7 as this form closes.
    ''' </summary>
    Private Sub RangePics_Closing(sender As Object, e As CancelEventArgs) Handles Me.Closing
        Form7.BringToFront()
        Form7.Focus()
    End Sub

    ''' <summary>
    ''' Caps the height at 542 and centres Panel1 less 8 pixels. For example, with a width of 800
    ''' and a panel of 400, Left is 400 - 200 - 8 = 192.
    ''' </summary>
    Private Sub RangePics_Resize(sender As Object, e As EventArgs) Handles Me.Resize
        If Me.Height > 542 Then
            Me.Height = 542
        End If
        Me.Panel1.Left = (Me.Width / 2) - (Me.Panel1.Width / 2) - 8
    End Sub

    ''' <summary>
    ''' Writes the shown picture to temp\temp.jpg under the program folder, overwriting any earlier
    ''' copy, so an outside viewer can open it.
    ''' </summary>
    Private Sub PBX_DoubleClick(sender As Object, e As EventArgs) Handles PBX.DoubleClick

        Try
            If Not System.IO.Directory.Exists(Application.StartupPath + "\temp") Then
                System.IO.Directory.CreateDirectory(Application.StartupPath + "\temp")
            End If
            Dim jpg As String = IO.Path.Combine(Application.StartupPath, "temp", "temp.jpg")
            PBX.Image.Save(jpg, System.Drawing.Imaging.ImageFormat.Jpeg)
            ' Opens the saved copy in the program associated with .jpg files.
            OpenFile(jpg)
        Catch ex As Exception
            ' Any failure, including an empty PBX, shows only the exception's numeric HResult.
            MsgBox(ex.HResult.ToString, MsgBoxStyle.OkCancel, "Error")
        End Try
    End Sub
End Class
