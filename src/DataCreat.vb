Imports System.IO
Imports System.Data.SQLite

Module DataCreat

    ''' <summary>
    ''' Creates data.db next to the program and every table in it, stepping progress.PB1 once for
    ''' each table.
    ''' </summary>
    Public Sub CreateData()
        ' The file goes beside the program rather than in the current directory, and CreateFile
        ' starts it as an empty database that the creators then fill.
        SQLiteConnection.CreateFile(Path.Combine(Application.StartupPath, "data.db"))
        Dim creators() As Action = {AddressOf CheckData.Accessories1, AddressOf CheckData.Acclist1, AddressOf CheckData.Actiontypes1,
            AddressOf CheckData.Ammo1, AddressOf CheckData.BoxCount1, AddressOf CheckData.Bullettypes1, AddressOf CheckData.Calibers1,
            AddressOf CheckData.Maintenance1, AddressOf CheckData.Range1, AddressOf CheckData.Shotgun1, AddressOf CheckData.WEP1,
            AddressOf CheckData.Weptypes1, AddressOf CheckData.CreateOtherpdfs1, AddressOf CheckData.Structures1,
            AddressOf CheckData.Tools1, AddressOf CheckData.GeneralNotes1}
        ' With the maximum set to the number of creators, the bar fills one step per table, 16
        ' steps in all.
        progress.PB1.Maximum = creators.Length
        For Each create As Action In creators
            create()
            progress.PB1.Value += 1
            ' Refresh repaints the bar at once, because the loop keeps the UI thread busy until
            ' every table exists.
            progress.PB1.Refresh()
        Next
    End Sub

End Module
