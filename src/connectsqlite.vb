Imports System.IO
Imports System.IO.File
Imports System.IO.Path
Imports System.Data
Imports System.Data.SQLite
Imports System.Data.Common
Imports System.Windows

Module connectsqlite

    Public connect As SQLiteConnection
    Public SQLcommand As SQLiteCommand
    Public SQLcommand2 As SQLiteCommand

    Public Sub Connection()
        Try

            Dim DBfile As String
            DBfile = Path.Combine(Application.StartupPath, "data.db")
            If File.Exists(DBfile) Then
                ' A wrong password fails at the first read after Open, made here so that it lands
                ' in the Catch below.
                connect = New SQLiteConnection(New SQLiteConnectionStringBuilder With {.DataSource = DBfile, .Version = 3, .Password = pwd}.ToString, True)

                If connect.State = ConnectionState.Closed Then
                    connect.Open()
                    Call New SQLiteCommand("SELECT count(*) FROM sqlite_master", connect).ExecuteScalar()
                End If

            Else

                Dim response As Integer
                response = MsgBox("Database File not found, Do you wish to repair?", vbYesNo, "Database Repair")
                If response = vbYes Then 'Yes
                    progress.Label1.Text = "Create new Database"
                    progress.Text = "Create Database"
                    progress.Show()
                    progress.Cursor = Cursors.WaitCursor
                    DataCreat.CreateData()
                    Form1.Refreshme(inx, "Brand")
                    progress.Cursor = Cursors.Default
                    progress.PB1.Value = 0
                    MsgBox("Successful. Restart MyGunSafe to refresh data")
                    progress.Close()
                    ' This calls itself again so the file-exists branch opens the new database. If
                    ' CreateData produced no data.db, the repair prompt appears again.
                    Connection()
                End If

                ' If the user answers No, connect is left as it was, which is Nothing on a first
                ' call.
                Exit Sub

            End If

        Catch ex As Exception
            progress.Close()
            Form4.Cursor = Cursors.Default
            Form4.PB1.Visible = False
            Form4.PB1.Value = 0
            MsgBox("Failed to connect to SQLite Database", vbInformation, "Warning")
            ' Clearing pwd and showing Login makes the user enter the password again before the
            ' next try.
            Module1.pwd = ""
            Login.Show()
        End Try
    End Sub

    ''' <summary>
    ''' Fills a combo box with the first column of each row that sql reads.
    ''' </summary>
    Public Sub FillCombo(cb As ComboBox, sql As String)
        cb.Items.Clear()
        Connection()
        SQLcommand = connect.CreateCommand
        SQLcommand.CommandText = sql
        Dim rdr As SQLiteDataReader = SQLcommand.ExecuteReader()
        While rdr.Read()
            cb.Items.Add(rdr(0).ToString)
        End While
        rdr.Close()
        rdr.Dispose()
        SQLcommand.Dispose()
        connect.Close()
    End Sub

    ''' <summary>
    ''' Runs one statement that reads nothing, its values bound in order as @p0, @p1 and so on.
    ''' </summary>
    Public Sub ExecSQL(sql As String, ParamArray values() As Object)
        Connection()
        SQLcommand = connect.CreateCommand
        SQLcommand.CommandText = sql
        For i As Integer = 0 To values.Length - 1
            SQLcommand.Parameters.AddWithValue("@p" & i, values(i))
        Next
        SQLcommand.ExecuteNonQuery()
        SQLcommand.Dispose()
        connect.Close()
    End Sub

    ''' <summary>
    ''' Save as Form7 does it, for the other editors: asks, refuses with the message missing when
    ''' it is not empty, then updates row id, or inserts when id is empty. The values are bound as
    ''' @p0, @p1 and so on, with id after them for the update. Returns True when a row was written.
    ''' </summary>
    Public Function SaveRecord(name As String, missing As String, id As String, updateSql As String, insertSql As String, ParamArray values() As Object) As Boolean
        Try
            If MsgBox("Are you sure you want to ADD/EDIT this item '" & name & "' ? ", MsgBoxStyle.YesNo, "Add/Edit") = MsgBoxResult.Yes Then
                If missing = "" Then
                    If id <> "" Then
                        ExecSQL(updateSql, values.Concat({id}).ToArray())
                        MsgBox("New Item has been Updated.", MsgBoxStyle.Exclamation, "Item Add/Update")
                    Else
                        ExecSQL(insertSql, values)
                        MsgBox("New Item has been Added.", MsgBoxStyle.Exclamation, "Item Add/Update")
                    End If
                    Return True
                Else
                    MsgBox(missing, MsgBoxStyle.Exclamation, "Information Needed")
                End If
            Else
                MsgBox("Canceled!")
            End If
        Catch ex As Exception
            MsgBox(ex.HResult & ", " & ex.Message, MsgBoxStyle.OkCancel, "Database error")
        End Try
        Return False
    End Function

    ''' <summary>
    ''' Delete as Form7 does it: needs a loaded row id, asks, then deletes it from table. Returns
    ''' True when the row was deleted.
    ''' </summary>
    Public Function DeleteRecord(table As String, id As String, name As String) As Boolean
        Try
            If id <> "" Then
                If MsgBox("Are you sure you want to delete this record? '" & name & "'", MsgBoxStyle.YesNo, "Delete Record") = MsgBoxResult.Yes Then
                    ExecSQL("DELETE FROM `" & table & "` WHERE `id`=@p0", id)
                    MsgBox("Item Deleted successfully.", MsgBoxStyle.OkCancel, "Item Delete")
                    Return True
                Else
                    MsgBox("Canceled Delete.", MsgBoxStyle.OkCancel, "Item Delete")
                End If
            Else
                MsgBox("Canceled Delete because no item was selected.", MsgBoxStyle.Exclamation, "Cancel Delete")
            End If
        Catch ex As Exception
            MsgBox(ex.HResult & ", " & ex.Message, MsgBoxStyle.OkCancel, "Database error")
        End Try
        Return False
    End Function

End Module
