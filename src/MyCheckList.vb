' Compares the live SQLite database with a hard-coded list of expected tables and columns, and
' adds whatever is missing. On load it lists the database's real tables in LV1, the expected
' table/column/type triples in LV2 (newStructure) and the expected table names in ListBox1
' (ListAllTables). SearchList probes each LV2 column with a SELECT and copies the ones that fail
' into lv3, so it must run before Button2, which issues one ALTER TABLE per lv3 row. Check4Tables
' hands a missing table to the matching CheckData routine. Every query reuses the shared
' Connection(), connect and SQLcommand in turn, and Option Compare Text makes the Select Case name
' matches case-insensitive.
Option Compare Text

Imports System.Data.SQLite
Imports System.Threading

Public Class MyCheckList

    ''' <summary>
    ''' Column list for one table, rebuilt by MyList; stays Nothing when MyList gets a name it does
    ''' not know.
    ''' </summary>
    Public names() As String
    ''' <summary>
    ''' Expected table names set by ListAllTables; the same sixteen names appear in the Check4Tables
    ''' and MyList cases.
    ''' </summary>
    Public TableNames() As String
    ''' <summary>
    ''' Builds the three lists in order: the real schema (LV1), then the expected schema (LV2), then
    ''' the table picker (ListBox1). A failure reading the database is only reported, so LV2 and
    ''' ListBox1 are still filled.
    ''' </summary>
    Private Sub MyCheckList_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' LV1, LV2 and lv3 share one column layout, so a row can be read the same way everywhere:
        ' Text is the table, SubItems(1) the column and SubItems(2) the type.
        With LV1
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("Table", 100)
            .Columns.Add("Column", 100)
            .Columns.Add("Type", 230)
        End With

        With LV2
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("Table", 100)
            .Columns.Add("Column", 100)
            .Columns.Add("Type", 230)
        End With

        With lv3
            .View = View.Details
            .FullRowSelect = True
            .Columns.Add("Table", 100)
            .Columns.Add("Column", 100)
            .Columns.Add("Type", 230)
        End With

        'Fill the orginal Database structure!
        Try

            Connection()
            SQLcommand = connect.CreateCommand
            ' In LIKE, the underscore matches any single character, so any name made of "sqlite"
            ' plus at least one more character is left out, which hides SQLite's internal tables.
            SQLcommand.CommandText = "SELECT * FROM sqlite_master WHERE type='table' AND `name` NOT LIKE 'sqlite_%'"
            Dim reader As SQLiteDataReader = SQLcommand.ExecuteReader()

            LV1.Items.Clear()
            While reader.Read
                Dim row As New ListViewItem
                ' Only tables are listed here, so the Column cell repeats the table name and the
                ' Type cell always reads "table"; double-clicking a row shows its real columns in
                ' ListBox3.
                row.Text = reader("name")
                row.SubItems.Add(reader("name").ToString)
                row.SubItems.Add(reader("type").ToString)

                LV1.Items.Add(row)
            End While

            reader.Close()
            reader.Dispose()
            SQLcommand.Dispose()
            connect.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
        newStructure()
        ListAllTables()

    End Sub

    ''' <summary>
    ''' Looks up TableName in sqlite_master and, if the count is not exactly 1, warns and calls the
    ''' CheckData routine that creates that table. For example, with no "tools" table the count is
    ''' 0, so Tools1 runs. A name not listed in the cases is only reported.
    ''' </summary>
    Sub Check4Tables(TableName As String)

        Connection()
        SQLcommand = connect.CreateCommand

        ' The name is passed as a parameter, so a table name containing quotes cannot break the
        ' query text.
        SQLcommand.CommandText = "Select count(*) As cnt FROM sqlite_master WHERE type='table' AND name=@name"
        SQLcommand.Parameters.AddWithValue("@name", TableName)
        Dim reader As SQLiteDataReader = SQLcommand.ExecuteReader
        While reader.Read
            ' count(*) always yields exactly one row, so TableExist ends up holding that count.
            TableExist = reader("cnt")
        End While
        reader.Close()
        reader.Dispose()
        SQLcommand.Dispose()
        connect.Close()

        If TableExist <> 1 Then
            MsgBox("Table " & TableName & " not found")
            ' Under Option Compare Text these string cases ignore case, so "generalnotes" would
            ' still reach GeneralNotes1.
            Select Case TableName
                Case "accessories"
                    CheckData.Accessories1()
                Case "acclist"
                    CheckData.Acclist1()
                Case "actiontypes"
                    CheckData.Actiontypes1()
                Case "ammo"
                    CheckData.Ammo1()
                Case "boxcount"
                    CheckData.BoxCount1()
                Case "bullet"
                    CheckData.Bullettypes1()
                Case "calibers"
                    CheckData.Calibers1()
                Case "maintenance"
                    CheckData.Maintenance1()
                Case "range"
                    CheckData.Range1()
                Case "shotgun"
                    CheckData.Shotgun1()
                Case "wep"
                    CheckData.WEP1()
                Case "weptypes"
                    CheckData.Weptypes1()
                Case "otherpdfs"
                    CheckData.CreateOtherpdfs1()
                Case "structure"
                    CheckData.Structures1()
                Case "tools"
                    CheckData.Tools1()
                Case "GeneralNotes"
                    CheckData.GeneralNotes1()
            End Select
        End If

    End Sub


    ''' <summary>
    ''' Checks every expected column by selecting it from its table; any exception (missing table or
    ''' missing column) counts as missing, and the row is copied into lv3. Label7 and Label8 show
    ''' the table and column being checked, and Label3 shows a running counter.
    ''' </summary>
    Sub SearchList()
        Dim tblN As String = ""
        Dim tblC As String = ""
        Dim tblT As String = ""

        Dim i As Integer = 0

        lv3.Items.Clear()

        Label3.Text = i

        For Each expected As ListViewItem In LV2.Items
            ' The loop runs on the UI thread, so the labels are repainted with Refresh; the short
            ' sleep slows the loop so each name stays visible briefly.
            Thread.Sleep(10)
            tblN = expected.Text
            tblC = expected.SubItems(1).Text
            tblT = expected.SubItems(2).Text

            Label7.Text = tblN
            Label8.Text = tblC

            Label7.Refresh()
            Label8.Refresh()

            Try

                Connection()
                SQLcommand = connect.CreateCommand
                ' Backticks quote the names, so a column such as "+p" in ammo becomes SELECT `+p`
                ' FROM `ammo` and is read as an identifier, not an expression.
                SQLcommand.CommandText = "SELECT `" + tblC + "` FROM `" + tblN + "`"
                Dim reader1 As SQLiteDataReader = SQLcommand.ExecuteReader
                ' Only whether the SELECT succeeds matters; the rows it returns are read and
                ' ignored.
                While reader1.Read
                    'ok got a hit
                End While
                reader1.Close()
                reader1.Dispose()
                SQLcommand.Dispose()
                connect.Close()

            Catch ex As Exception
                ' The missing row keeps the expected type text, which UpdateTables later uses
                ' verbatim in ALTER TABLE.
                Dim missing As New ListViewItem
                missing.Text = tblN
                missing.SubItems.Add(tblC)
                missing.SubItems.Add(tblT)
                lv3.Items.Add(missing)

                i += 1
                Label3.Text = i
                Label3.Refresh()
            End Try

            tblN = ""
            tblC = ""
            i += 1
            Label3.Text = i
            Label3.Refresh()
        Next

        MsgBox("Complete")
    End Sub

    ''' <summary>
    ''' Appends one column with ALTER TABLE, splicing the type text in unchanged, for example ALTER
    ''' TABLE 'ammo' ADD COLUMN 'FPS' TEXT;. SQLite rejects ADD COLUMN with UNIQUE, or with NOT NULL
    ''' but no non-null default, so the id rows fail here. The error is shown and swallowed, and the
    ''' caller carries on.
    ''' </summary>
    Sub UpdateTables(TableName As String, ColumnName As String, typeName As String)

        Try
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "ALTER TABLE '" & TableName & "' ADD COLUMN '" & ColumnName & "' " & typeName & ";"
            SQLcommand.ExecuteNonQuery()
            SQLcommand.Dispose()
            connect.Close()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If MsgBox("You are about to write changes to your database...BACKUP YOUR DATA before executing changes..", MsgBoxStyle.YesNo, "WARNING") = MsgBoxResult.Yes Then
            Try
                ' Loops over a copied list because item.Remove() changes lv3.Items during the
                ' loop. Since UpdateTables catches its own errors, each row is removed whether or
                ' not its ALTER TABLE succeeded.
                For Each item As ListViewItem In lv3.Items.Cast(Of ListViewItem).ToList()
                    UpdateTables(item.Text, item.SubItems(1).Text, item.SubItems(2).Text)
                    item.Remove()
                Next
            Catch ex As Exception

            End Try
            MsgBox("Complete, Close and restart MyGunSafe... Database update is complete.")
        Else
            MsgBox("Canceled..")
        End If
    End Sub

    ''' <summary>
    ''' Fills names with the column list for one table. It clears names first, so an unmatched name
    ''' leaves Nothing rather than the previous table's list.
    ''' </summary>
    Private Sub MyList(mlist As String)
        names = Nothing

        Select Case mlist
            Case "accessories"
                names = New String() {"id", "accessory", "brand", "model", "count", "wepid", "notes", "capacity", "accid", "description", "pdate", "pfrom", "pic", "cost", "manual", "pdf"}
            Case "acclist"
                names = New String() {"id", "accessory"}
            Case "actiontypes"
                names = New String() {"id", "types"}
            Case "ammo"
                names = New String() {"id", "caliber", "style", "perbox", "boxes", "weight", "brand", "cost", "purchasedate", "purchasedfrom", "tac", "notes", "roundcost", "shotshell", "+p", "FPS", "receipt"}
            Case "boxcount"
                names = New String() {"id", "count"}
            Case "bullet"
                names = New String() {"id", "style"}
            Case "calibers"
                names = New String() {"id", "caliber"}
            Case "maintenance"
                names = New String() {"id", "sid", "date", "parts", "workcompleted", "notes", "datecleaned", "cleaned"}
            Case "range"
                names = New String() {"id", "rangename", "weapon", "model", "caliber", "tac2day", "weight", "pic1", "pic2", "pic3", "pic4", "pic5", "date", "serial", "wid", "ammobrand", "style"}
            Case "shotgun"
                names = New String() {"id", "type"}
            Case "wep"
                names = New String() {"id", "model", "brand", "blength", "action", "serial", "caliber", "purchasep", "purchased", "purchasef", "tac", "manual", "pdf", "notes", "wtype", "prate", "pic1", "pic2", "pic3", "pic4", "pic5", "pic6", "pic7", "pic8", "pic9", "pic10", "receipt", "soldgiftloan"}
            Case "weptypes"
                names = New String() {"id", "types"}
            Case "otherpdfs"
                names = New String() {"id", "description", "tabid", "data"}
            Case "structure"
                names = New String() {"id", "table", "column", "type"}
            Case "tools"
                names = New String() {"id", "brand", "model", "description", "notes", "serial", "purchasedate", "manual", "Manualname"}
            Case "GeneralNotes"
                names = New String() {"id", "title", "note", "date", "receipt", "receiptname"}
        End Select
    End Sub

    ''' <summary>
    ''' Loads the expected schema into LV2 from "table,column,type" strings. Each string is split on
    ''' commas into exactly three parts, so a type containing a comma would be cut short. Table
    ''' names differ in case in some entries ("Accessories"), which SQLite accepts because
    ''' identifiers are case-insensitive.
    ''' </summary>
    Sub newStructure()


        ' Current structure for the program.
        Try
            LV2.Items.Clear()
            Dim listed() As String = {"accessories,id,Integer Not NULL UNIQUE", "accessories,accessory,TEXT", "accessories,brand,TEXT", "accessories,model,TEXT", "accessories,count,TEXT", "accessories,wepid,Integer", "Accessories,notes,TEXT", "accessories,capacity,TEXT",
                "accessories,accid,Integer", "accessories,description,TEXT", "accessories,pdate,TEXT Not NULL Default '04/18/1775'", "Accessories,pfrom,TEXT", "accessories,pic,TEXT", "accessories,manual,TEXT", "accessories,pdf,BLOB", "acclist,id,INTEGER Not NULL UNIQUE",
                "acclist,accessory,TEXT",
                "actiontypes,id,INTEGER Not NULL UNIQUE", "actiontypes,types,TEXT",
                "ammo,id,INTEGER Not NULL UNIQUE", "ammo,caliber,TEXT", "ammo,style,TEXT", "ammo,perbox,TEXT", "ammo,boxes,TEXT", "ammo,weight,TEXT", "ammo,brand,TEXT", "ammo,cost,TEXT", "ammo,purchasedate,TEXT Not NULL DEFAULT '04/18/1775'", "ammo,purchasedfrom,TEXT", "ammo,tac,TEXT", "ammo,notes,TEXT", "ammo,roundcost,TEXT",
                "ammo,shotshell,TEXT", "ammo,+p,INTEGER NOT NULL DEFAULT 0", "ammo,FPS,TEXT", "ammo,receipt,BLOB",
                "boxcount,id,INTEGER Not NULL UNIQUE", "boxcount,count,INTEGER",
                "bullet,id,INTEGER Not NULL UNIQUE", "bullet,style,TEXT",
                "calibers,id,INTEGER Not NULL UNIQUE", "calibers,caliber,TEXT",
                "maintenance,id,INTEGER Not NULL UNIQUE", "maintenance,sid,INTEGER", "maintenance,date,TEXT Not NULL DEFAULT '04/18/1775'", "maintenance,parts,TEXT", "maintenance,workcompleted,TEXT", "maintenance,notes,TEXT", "maintenance,datecleaned,TEXT NOT NULL DEFAULT '04/18/1775'",
                "maintenance,cleaned,INTEGER Not NULL DEFAULT 0",
                "range,id,INTEGER Not NULL UNIQUE", "range,rangename,TEXT", "range,date,TEXT NOT NULL DEFAULT '04/18/1775'", "range,weapon,TEXT", "range,model,TEXT", "range,caliber,TEXT", "range,tac2day,TEXT", "range,weight,TEXT", "range,pic1,TEXT", "range,pic2,TEXT", "range,pic3,TEXT", "range,pic4,TEXT", "range,pic5,TEXT",
                "range,serial,TEXT", "range,wid,INTEGER",
                "shotgun,id,INTEGER Not NULL UNIQUE", "shotgun,type,TEXT",
                "weptypes,id,INTEGER Not NULL UNIQUE", "weptypes,types,TEXT",
                "wep,id,INTEGER Not NULL UNIQUE", "wep,model,TEXT", "wep,brand,TEXT", "wep,blength,TEXT", "wep,action,TEXT", "wep,serial,TEXT", "wep,caliber,TEXT", "wep,purchasep,TEXT", "wep,purchased,TEXT Not NULL DEFAULT '04/18/1775'", "wep,purchasef,TEXT",
                "wep,tac,TEXT", "wep,manual,TEXT", "wep,pdf,BLOB", "wep,notes,TEXT", "wep,wtype,TEXT", "wep,pic1,TEXT", "wep,pic2,TEXT", "wep,pic3,TEXT", "wep,pic4,TEXT", "wep,pic5,TEXT", "wep,pic6,TEXT", "wep,pic7,TEXT", "wep,pic8,TEXT", "wep,pic9,TEXT", "wep,pic10,TEXT", "wep,prate,INTEGER", "wep,receipt,BLOB", "wep,soldgiftloan,INTEGER Not NULL DEFAULT 0",
                "otherpdfs,id,INTEGER Not NULL UNIQUE", "otherpdfs,tabid,INTEGER", "otherpdfs,description,TEXT", "otherpdfs,data,BLOB",
                "GeneralNotes,id,INTEGER Not NULL UNIQUE", "GeneralNotes,title,TEXT", "GeneralNotes,note,TEXT", "GeneralNotes,date,TEXT", "GeneralNotes,receipt,BLOB", "GeneralNotes,receiptname,TEXT",
                "structure,id,INTEGER Not NULL UNIQUE", "structure,table,TEXT", "structure,column,TEXT", "structure,type,TEXT",
                "tools,id,INTEGER Not NULL UNIQUE", "tools,brand,TEXT", "tools,model,TEXT", "tools,description,TEXT", "tools,notes,TEXT", "tools,serial,TEXT", "tools,purchasedate,TEXT", "tools,manual,BLOB", "tools,Manualname,TEXT"}
            For Each entry As String In listed
                Dim parts As String() = entry.Split(","c)

                Dim row As New ListViewItem
                ' parts(0) is the table, parts(1) the column and parts(2) the full type clause
                ' with any NOT NULL or DEFAULT text.
                row.Text = parts(0)
                row.SubItems.Add(parts(1))
                row.SubItems.Add(parts(2))
                LV2.Items.Add(row)
            Next
        Catch ex As Exception
            MsgBox("Structures , " & ex.Message)
        End Try

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        SearchList()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Checks each table named in ListBox1, one after another; a missing table is created
        ' before the next one is checked.
        For i As Integer = 0 To ListBox1.Items.Count - 1
            Check4Tables(ListBox1.Items(i).ToString)
        Next
        MsgBox("Table check is complete")
    End Sub

    ''' <summary>
    ''' Lists the column names of the table selected in ListBox1 into ListBox2. The name is wrapped
    ''' in backticks here, unlike in the click handler.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Try
            Dim tblN As String = ListBox1.Text
            ListBox2.Items.Clear()
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "PRAGMA table_info (`" + tblN + "`)"
            Dim reader1 As SQLiteDataReader = SQLcommand.ExecuteReader

            While reader1.Read
                ListBox2.Items.Add(reader1("name").ToString)
            End While

            reader1.Close()
            reader1.Dispose()
            SQLcommand.Dispose()

            MsgBox("Complete")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Fills ListBox1 with the expected table names. Nothing clears ListBox1 first, so each call
    ''' adds the names again.
    ''' </summary>
    Private Sub ListAllTables()
        Try
            TableNames = New String() {"accessories", "acclist", "actiontypes", "ammo", "boxcount", "bullet", "calibers",
                                   "maintenance", "range", "shotgun", "wep", "weptypes", "otherpdfs", "structure", "tools", "GeneralNotes"}
            ' This loop variable is local and hides the names field, which the loop leaves
            ' unchanged.
            For Each names As String In TableNames
                ListBox1.Items.Add(names)
            Next
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Shows the columns of the table just clicked in ListBox1 in ListBox2, with no completion
    ''' message.
    ''' </summary>
    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        Try
            Dim tblN As String = ListBox1.Text
            ListBox2.Items.Clear()
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "PRAGMA table_info(" + tblN + ")"
            Dim reader1 As SQLiteDataReader = SQLcommand.ExecuteReader

            While reader1.Read
                ListBox2.Items.Add(reader1("name").ToString)
            End While

            reader1.Close()
            reader1.Dispose()
            SQLcommand.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    ''' <summary>
    ''' Passes the selected missing row's table, column and type to CheckData.AlterTable. With no
    ''' row selected, SelectedItems(0) throws.
    ''' </summary>
    Private Sub lv3_DoubleClick(sender As Object, e As EventArgs) Handles lv3.DoubleClick
        CheckData.AlterTable(lv3.SelectedItems(0).Text, lv3.SelectedItems(0).SubItems(1).Text, lv3.SelectedItems(0).SubItems(2).Text)
    End Sub

    ''' <summary>
    ''' Lists the real columns of the double-clicked database table in ListBox3, for comparison with
    ''' the expected ones.
    ''' </summary>
    Private Sub LV1_DoubleClick(sender As Object, e As EventArgs) Handles LV1.DoubleClick
        Try
            Dim tblN As String = LV1.SelectedItems(0).Text
            ListBox3.Items.Clear()
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "PRAGMA table_info(" + tblN + ")"
            Dim reader1 As SQLiteDataReader = SQLcommand.ExecuteReader

            While reader1.Read
                ListBox3.Items.Add(reader1("name").ToString)
            End While

            reader1.Close()
            reader1.Dispose()
            SQLcommand.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    Private Sub lv3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles lv3.SelectedIndexChanged

    End Sub


End Class
