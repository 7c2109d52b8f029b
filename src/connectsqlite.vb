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
                connect = New SQLiteConnection("Data Source=data.db;Version=3;Password=" & pwd & ";")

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
                    Dim mld As String
                    progress.Show()
                    progress.Cursor = Cursors.WaitCursor
                    mld = ""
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

End Module
