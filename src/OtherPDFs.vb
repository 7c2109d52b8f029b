' Keeps PDF files inside the SQLite table otherpdfs, where each row holds the file name as
' description, the current sID as tabid and the file bytes as data. Refreshme fills LV1 with the
' rows whose tabid matches sID, and adding (Button1) and deleting (Button2) both end by calling it
' so that the list follows the table. A double-click reads a row's bytes back, writes them to a
' file under temp and passes that path to OpenFile. Each database step opens connectSQLite with
' Connection, creates a fresh command on its shared connect, and closes the connection when done.
' Option Compare Text makes string comparisons in this file ignore case.
Option Compare Text
Imports System.Data.SQLite
Imports System.IO

Public Class OtherPDFs
    ''' <summary>
    ''' Paints each header with a light gray fill and bold Segoe UI 10 text. Alignment comes from
    ''' the column's TextAlign, and left alignment keeps the StringFormat default. The font and
    ''' format are created on every call and disposed at the end.
    ''' </summary>
    Private Sub LV1_DrawColumnHeader(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewColumnHeaderEventArgs) Handles LV1.DrawColumnHeader
        Dim sf As New StringFormat()
        If e.Header.TextAlign = HorizontalAlignment.Center Then
            sf.Alignment = StringAlignment.Center
        ElseIf e.Header.TextAlign = HorizontalAlignment.Right Then
            sf.Alignment = StringAlignment.Far
        End If

        e.DrawBackground()
        e.Graphics.FillRectangle(Brushes.LightGray, e.Bounds)
        Dim font1 As New Drawing.Font("Segoe UI", 10, FontStyle.Bold)
        e.Graphics.DrawString(e.Header.Text, font1, Drawing.Brushes.Black, e.Bounds, sf)
        font1.Dispose()
        sf.Dispose()
    End Sub
    Private Sub LV1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawListViewItemEventArgs) Handles LV1.DrawItem
        ' Items keep the stock drawing, so only the headers look custom.
        e.DrawDefault = True
    End Sub

    Private Sub OtherPDFs_Load(sender As Object, e As EventArgs) Handles Me.Load
        With LV1
            .View = View.Details
            .FullRowSelect = True
            ' Width 0 hides this column, but the item Text under it holds the row id that the
            ' double-click and delete handlers bind as @id.
            .Columns.Add("ID", 0)
            .Columns.Add("Description", 720)
        End With
        Refreshme()
    End Sub
    Public Sub Refreshme()
        Dim rdr As SQLiteDataReader = Nothing
        Try
            connectSQLite.Connection()
            connectSQLite.SQLcommand = connectSQLite.connect.CreateCommand()
            ' Only rows for the current sID are listed, with sID passed as text, and they are
            ' ordered by id.
            connectSQLite.SQLcommand.CommandText = "Select `id`,`description`,`tabid` FROM `otherpdfs` Where `tabid`=@tabid ORDER BY `id`"
            connectSQLite.SQLcommand.Parameters.AddWithValue("tabid", CStr(sID))
            rdr = connectSQLite.SQLcommand.ExecuteReader()
            ' The list is cleared only once the reader exists, so a failing query leaves the
            ' previous items on screen.
            LV1.Items.Clear()
            Do While rdr.Read
                Dim lvitem As New ListViewItem
                lvitem.Text = rdr("id")
                lvitem.SubItems.Add(rdr("description").ToString)
                LV1.Items.Add(lvitem)
            Loop
            rdr.Close()
            rdr.Dispose()
            connectSQLite.SQLcommand.Dispose()
            connectSQLite.connect.Close()
        Catch ex As Exception
            If rdr IsNot Nothing Then rdr.Close()
            connectSQLite.connect.Close()
            ' The error is shown as its HResult followed by the message.
            MsgBox(ex.HResult & " " & ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The manuals folder is made beforehand so the dialog can start there.
        If Not IO.Directory.Exists(Application.StartupPath & "\manuals") Then
            IO.Directory.CreateDirectory(Application.StartupPath & "\manuals")
        End If
        Try
            Dim pdfPath As String
            Dim pdfFile As String
            With OFD1
                .Filter = "PDF Files|*.pdf"
                .InitialDirectory = Application.StartupPath & "\manuals\"
                .FileName = ""
            End With
            If OFD1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                pdfPath = OFD1.FileName
                ' SafeFileName drops the folder, so a pick of C:\docs\guide.pdf stores the
                ' description guide.pdf.
                pdfFile = OFD1.SafeFileName
                If pdfPath <> "" Then
                    Cursor = Cursors.WaitCursor
                    connectSQLite.Connection()
                    connectSQLite.SQLcommand = connectSQLite.connect.CreateCommand()
                    connectSQLite.SQLcommand.CommandTimeout = 10
                    ' The whole file is read into memory and bound below as the BLOB parameter
                    ' @pdfFile.
                    Dim pdf() As Byte = File.ReadAllBytes(pdfPath)
                    connectSQLite.SQLcommand.CommandText = "INSERT INTO `otherpdfs` (`description`,`tabid`,`data`) values (@description,@tabid,@pdfFile);"
                    connectSQLite.SQLcommand.Parameters.AddWithValue("description", pdfFile)
                    connectSQLite.SQLcommand.Parameters.AddWithValue("tabid", CStr(sID))
                    connectSQLite.SQLcommand.Parameters.AddWithValue("pdfFile", pdf)
                    connectSQLite.SQLcommand.ExecuteNonQuery()
                    connectSQLite.SQLcommand.Dispose()
                    connectSQLite.connect.Close()
                    Cursor = Cursors.Default
                End If
            Else
                MsgBox("Canceled.")
            End If
        Catch ex As Exception
            Cursor = Cursors.Default
            MsgBox("There was a problem adding the PDF file." & vbCrLf & ex.Message, MsgBoxStyle.OkCancel, "Save error.")
        End Try
        ' The list is reread after a save, a cancel or a failure alike.
        Refreshme()
    End Sub

    Private Sub LV1_DoubleClick(sender As Object, e As EventArgs) Handles LV1.DoubleClick
        If Not IO.Directory.Exists(Application.StartupPath & "\temp") Then
            IO.Directory.CreateDirectory(Application.StartupPath & "\temp")
        End If
        Try
            connectSQLite.Connection()
            connectSQLite.SQLcommand = connectSQLite.connect.CreateCommand()
            connectSQLite.SQLcommand.CommandTimeout = 10
            connectSQLite.SQLcommand.CommandText = "SELECT `data` FROM `otherpdfs` WHERE id =@id"
            ' With no selection, SelectedItems(0) throws, and the Catch closes the connection and
            ' shows the message.
            connectSQLite.SQLcommand.Parameters.AddWithValue("id", LV1.SelectedItems(0).Text)
            Dim exist = connectSQLite.SQLcommand.ExecuteScalar()
            ' A row whose data is NULL stops here, after the command and connection are released.
            If IsDBNull(exist) Then
                MsgBox("No receipt found..")
                connectSQLite.SQLcommand.Dispose()
                connectSQLite.connect.Close()
                Exit Sub
            End If
            Dim pdf() As Byte = exist
            ' Each stored PDF has a temp file of its own, named by its id, so one still held open
            ' by the viewer does not stop another from opening. FileMode.Create truncates it.
            Dim temp As String = Application.StartupPath & "\temp\otherpdfs" & LV1.SelectedItems(0).Text & ".pdf"
            ' The Using block closes the stream before OpenFile runs, so the file is complete and
            ' no longer held by this process.
            Using fs As New FileStream(temp, FileMode.Create)
                fs.Write(pdf, 0, pdf.Length)
            End Using

            OpenFile(temp)
            connectSQLite.SQLcommand.Dispose()
            connectSQLite.connect.Close()
        Catch ex As Exception
            connectSQLite.connect.Close()
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Try
            ' With nothing selected, SelectedItems(0) throws before this test and lands in the
            ' Catch, so the Else branch handles only an empty id.
            If LV1.SelectedItems(0).Text <> "" Then
                If MsgBox("Are you sure you want to delete this record? '" & LV1.SelectedItems(0).SubItems(1).Text & "'", MsgBoxStyle.YesNo, "Delete PDF") = MsgBoxResult.Yes Then
                    connectSQLite.Connection()
                    connectSQLite.SQLcommand = connectSQLite.connect.CreateCommand()
                    connectSQLite.SQLcommand.CommandText = "DELETE FROM `otherpdfs` WHERE id=@id"
                    connectSQLite.SQLcommand.Parameters.AddWithValue("id", LV1.SelectedItems(0).Text)
                    connectSQLite.SQLcommand.ExecuteNonQuery()
                    connectSQLite.SQLcommand.Dispose()
                    connectSQLite.connect.Close()
                    ' The list is refreshed only after a confirmed delete, and a refusal leaves it
                    ' as it was.
                    MsgBox("Item Deleted successfully.", MsgBoxStyle.OkCancel, "Item Delete")
                    Refreshme()
                Else
                    MsgBox("Canceled Delete.", MsgBoxStyle.OkCancel, "Item Delete")
                End If
            Else
                MsgBox("Canceled Delete because no item was selected.", MsgBoxStyle.Exclamation, "Cancel Delete")
            End If
        Catch ex As Exception
            MsgBox("Nothing selected or invalid entry", MsgBoxStyle.OkCancel, "Error")
        End Try


    End Sub

    Private Sub LV1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles LV1.SelectedIndexChanged

    End Sub
End Class
