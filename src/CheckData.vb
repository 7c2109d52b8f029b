''' <summary>
''' Creates each table of data.db when it is missing, with the columns of MyCheckList's layout.
''' Picture columns default to '' because the forms compare them with "".
''' </summary>
Module CheckData

    ''' <summary>
    ''' Every table gets the same autoincrementing id key first, then the given columns. IF NOT
    ''' EXISTS makes a second call do nothing, so an existing table with fewer columns keeps them,
    ''' and only AlterTable adds the rest.
    ''' </summary>
    Private Sub CreateTable(table As String, columns As String)
        Try
            ExecSQL("CREATE TABLE IF NOT EXISTS `" & table & "` (`id` INTEGER NOT NULL PRIMARY KEY AUTOINCREMENT UNIQUE, " & columns & ");")
        Catch ex As Exception
            ' A failure is only reported, with the table's name, so DataCreat.CreateData still
            ' goes on to create the tables after it.
            MsgBox("Table " & table & ", " & ex.Message)
        End Try
    End Sub

    Public Sub Accessories1()
        CreateTable("accessories", "`accessory` TEXT, `brand` TEXT, `model` TEXT, `count` TEXT, `wepid` INTEGER, `notes` TEXT, `capacity` TEXT, `accid` INTEGER, `description` TEXT, `pdate` TEXT NOT NULL DEFAULT '04/18/1775', `pfrom` TEXT, `pic` TEXT, `cost` TEXT, `manual` TEXT, `pdf` BLOB")
    End Sub

    Public Sub Acclist1()
        CreateTable("acclist", "`accessory` TEXT")
    End Sub

    Public Sub Actiontypes1()
        CreateTable("actiontypes", "`types` TEXT")
    End Sub

    Public Sub Ammo1()
        ' `+p` must stay in backticks because + is not allowed in a bare SQLite name, and every
        ' statement that names this column needs the quotes too.
        CreateTable("ammo", "`caliber` TEXT, `style` TEXT, `perbox` TEXT, `boxes` TEXT, `weight` TEXT, `brand` TEXT, `cost` TEXT, `purchasedate` TEXT NOT NULL DEFAULT '04/18/1775', `purchasedfrom` TEXT, `tac` TEXT, `notes` TEXT, `roundcost` TEXT, `shotshell` TEXT, `+p` INTEGER NOT NULL DEFAULT 0, `FPS` TEXT, `receipt` BLOB")
    End Sub

    Public Sub BoxCount1()
        ' count is INTEGER, unlike the TEXT counts elsewhere, so ordering is numeric: 50 sorts
        ' before 100, where text order would put 100 first.
        CreateTable("boxcount", "`count` INTEGER")
    End Sub

    Public Sub Bullettypes1()
        CreateTable("bullet", "`style` TEXT")
    End Sub

    Public Sub Calibers1()
        CreateTable("calibers", "`caliber` TEXT")
    End Sub

    Public Sub Maintenance1()
        CreateTable("maintenance", "`sid` INTEGER, `date` TEXT NOT NULL DEFAULT '04/18/1775', `parts` TEXT, `workcompleted` TEXT, `notes` TEXT, `datecleaned` TEXT NOT NULL DEFAULT '04/18/1775', `cleaned` INTEGER NOT NULL DEFAULT 0")
    End Sub

    Public Sub Range1()
        CreateTable("range", "`rangename` TEXT, `weapon` TEXT, `model` TEXT, `caliber` TEXT, `tac2day` TEXT, `weight` TEXT, `pic1` TEXT DEFAULT '', `pic2` TEXT DEFAULT '', `pic3` TEXT DEFAULT '', `pic4` TEXT DEFAULT '', `pic5` TEXT DEFAULT '', `date` TEXT NOT NULL DEFAULT '04/18/1775', `serial` TEXT, `wid` INTEGER, `ammobrand` TEXT, `style` TEXT")
    End Sub

    Public Sub Shotgun1()
        CreateTable("shotgun", "`type` TEXT")
    End Sub

    Public Sub WEP1()
        ' An INSERT that names only brand still gets '' in each picture column, 0 in soldgiftloan
        ' and the default text in purchased, which NewRowsGetEmptyPicturesAndDefaults checks.
        CreateTable("wep", "`model` TEXT, `brand` TEXT, `blength` TEXT, `action` TEXT, `serial` TEXT, `caliber` TEXT, `purchasep` TEXT, `purchased` TEXT NOT NULL DEFAULT '04/18/1775', `purchasef` TEXT, `tac` TEXT, `manual` TEXT, `pdf` BLOB, `notes` TEXT, `wtype` TEXT, `prate` INTEGER, `pic1` TEXT DEFAULT '', `pic2` TEXT DEFAULT '', `pic3` TEXT DEFAULT '', `pic4` TEXT DEFAULT '', `pic5` TEXT DEFAULT '', `pic6` TEXT DEFAULT '', `pic7` TEXT DEFAULT '', `pic8` TEXT DEFAULT '', `pic9` TEXT DEFAULT '', `pic10` TEXT DEFAULT '', `receipt` BLOB, `soldgiftloan` INTEGER NOT NULL DEFAULT 0")
    End Sub

    Public Sub Weptypes1()
        CreateTable("weptypes", "`types` TEXT")
    End Sub

    Public Sub CreateOtherpdfs1()
        CreateTable("otherpdfs", "`description` TEXT, `tabid` INTEGER, `data` BLOB")
    End Sub

    Public Sub Structures1()
        ' table and column are SQL keywords, so these names work only inside backticks.
        CreateTable("structure", "`table` TEXT, `column` TEXT, `type` TEXT")
    End Sub

    Public Sub Tools1()
        ' purchasedate has no default here, unlike the other date columns, so a row inserted
        ' without it holds NULL.
        CreateTable("tools", "`brand` TEXT, `model` TEXT, `description` TEXT, `notes` TEXT, `serial` TEXT, `purchasedate` TEXT, `manual` BLOB, `Manualname` TEXT")
    End Sub

    Public Sub GeneralNotes1()
        CreateTable("GeneralNotes", "`title` TEXT, `note` TEXT, `date` TEXT, `receipt` BLOB, `receiptname` TEXT")
    End Sub

    ''' <summary>
    ''' Asks, then adds one missing column the way MyCheckList's Execute does.
    ''' </summary>
    Public Sub AlterTable(TableName As String, ColumnName As String, typeName As String)
        ' Any answer but Yes leaves the table unchanged; the tests answer No and then find no FPS
        ' column.
        If MsgBox("Add column '" & ColumnName & "' (" & typeName & ") to table '" & TableName & "'?", MsgBoxStyle.YesNo, "Update Database") = MsgBoxResult.Yes Then
            MyCheckList.UpdateTables(TableName, ColumnName, typeName)
        End If
    End Sub

End Module
