Option Compare Text
Imports System.Data.SQLite

''' <summary>
''' Edits one lookup list (calibers, action types, ...). ShowList names the table and column;
''' after each change Form1's combo boxes are reloaded.
''' </summary>
Public Class Form2
    Private ListTable As String
    Private ListColumn As String

    ''' <summary>
    ''' The table and column must be set before Refreshme runs, because its query is built from
    ''' them. Show and then BringToFront bring an already open list to the front.
    ''' </summary>
    Public Sub ShowList(table As String, column As String, title As String)
        ListTable = table
        ListColumn = column
        Text = title
        Refreshme()
        Show()
        BringToFront()
    End Sub

    Private Sub Refreshme()
        Try
            ListBox1.Items.Clear()
            ' Each item is a DictionaryEntry: Key is the shown text, Value the row id that Delete
            ' uses.
            ListBox1.DisplayMember = "Key"
            ListBox1.ValueMember = "Value"
            Connection()
            SQLcommand = connect.CreateCommand
            ' Rows come back sorted by the list column. The id is read with them so each entry can
            ' be deleted by key rather than by its text.
            SQLcommand.CommandText = "Select `id`, `" & ListColumn & "` FROM `" & ListTable & "` ORDER BY `" & ListColumn & "`"
            Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
            While rdr.Read()
                ListBox1.Items.Add(New DictionaryEntry(rdr(ListColumn).ToString, rdr("id").ToString))
            End While
            rdr.Close()
            rdr.Dispose()
            SQLcommand.Dispose()
            connect.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Input that is only whitespace counts as empty, and the stored value is trimmed as well.
        If TextBox1.Text.Trim() = "" Then
            MsgBox("Enter a value to add.", MsgBoxStyle.Exclamation, "Information Needed")
            Exit Sub
        End If
        Try
            ExecSQL("INSERT INTO `" & ListTable & "` (`" & ListColumn & "`) VALUES (@p0);", TextBox1.Text.Trim())
            TextBox1.Clear()
            Refreshme()
            ' Form1's combo boxes are reloaded so the new entry shows there without reopening it.
            Form1.LoadCombos()
        Catch ex As Exception
            MsgBox(ex.HResult & ", " & ex.Message, MsgBoxStyle.OkCancel, "Database error")
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' With nothing selected, the id passed is empty; the lists reload only when DeleteRecord
        ' returns True.
        If DeleteRecord(ListTable, If(ListBox1.SelectedItem Is Nothing, "", ListBox1.SelectedItem.Value), ListBox1.Text) Then
            Refreshme()
            Form1.LoadCombos()
        End If
    End Sub
End Class
