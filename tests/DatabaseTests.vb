Imports System.IO

Public Class DatabaseTests
    Public Sub New()
        ' xUnit builds a new instance for each test, so every test starts from the state
        ' FreshStart sets up.
        FreshStart()
    End Sub

    <Fact>
    Public Sub MissingDatabaseIsCreatedWithEveryTable()
        Run(Sub()
                ' With data.db gone, Connection offers to repair it; Answer supplies Yes for that
                ' prompt and OK for the message that follows.
                File.Delete(Path.Combine(Folder, "data.db"))
                Answer("Yes", "OK")
                Connection()
                Assert.Contains("Database File not found, Do you wish to repair?", Messages)
                Dim tables = Column("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%' ORDER BY name")
                ' The sixteen names must match the creators in DataCreat, and sorting both sides
                ' makes the check ignore order.
                Assert.Equal({"accessories", "acclist", "actiontypes", "ammo", "boxcount", "bullet", "calibers", "GeneralNotes",
                              "maintenance", "otherpdfs", "range", "shotgun", "structure", "tools", "wep", "weptypes"}.OrderBy(Function(t) t), tables.OrderBy(Function(t) t))

                ' Started from another folder, the program lists the data.db beside it.
                ExecSQL("INSERT INTO `wep` (`brand`) VALUES (@p0)", "Colt")
                ' With Files holding no data.db, Form1 can only have counted the Colt row from the
                ' database in Folder.
                File.Delete(Path.Combine(Files, "data.db"))
                Directory.SetCurrentDirectory(Files)
                App.Form1.Show()
                Assert.Equal("Weapons: 1", App.Form1.Label18.Text)
                ' No data.db appears in the working directory, so opening the data did not create
                ' one there.
                Assert.False(File.Exists(Path.Combine(Files, "data.db")))
            End Sub)
    End Sub

    <Fact>
    Public Sub NewRowsGetEmptyPicturesAndDefaults()
        Run(Sub()
                ExecSQL("INSERT INTO `wep` (`brand`) VALUES (@p0)", "Colt")
                ExecSQL("INSERT INTO `range` (`rangename`) VALUES (@p0)", "North")
                ' Only brand is given, so pic10, soldgiftloan and purchased all come from column
                ' defaults.
                Assert.Equal({"|0|04/18/1775"}, Column("SELECT pic10 || '|' || soldgiftloan || '|' || purchased FROM wep"))
                Assert.Equal({""}, Column("SELECT pic1 FROM range"))
            End Sub)
    End Sub

    <Fact>
    Public Sub PasswordIsSetRefusedWithoutItAndRemoved()
        Run(Sub()
                App.Form4.Show()
                App.Form4.TextBox1.Text = "secret"
                App.Form4.TextBox2.Text = "secret"
                Answer("OK")
                Click(App.Form4.Button1)
                Assert.Equal("secret", pwd)

                ' A wrong password is refused and brings Login up.
                pwd = "wrong"
                Answer("OK")
                ' The OK answers the message that reports the failed connection.
                Connection()
                Assert.Contains("Failed to connect to SQLite Database", Messages)
                Assert.True(App.Login.Visible)
                Assert.Equal("", pwd)

                ' Login with the right password opens the data for App.Form1.
                App.Login.TextBox1.Text = "secret"
                Click(App.Login.Button1)
                Assert.Equal("secret", pwd)
                ' Login's button reloads Form1, whose label then counts zero weapons in the
                ' password-protected database.
                Assert.Equal("Weapons: 0", App.Form1.Label18.Text)

                App.Form4.Show()
                App.Form4.TextBox1.Text = ""
                App.Form4.TextBox2.Text = ""
                Answer("OK")
                Click(App.Form4.Button1)
                pwd = ""
                ' Reading all 16 tables with an empty pwd shows that the password was removed.
                Assert.Equal(16, Column("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%'").Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub PasswordsThatDifferAreNotApplied()
        Run(Sub()
                App.Form4.Show()
                App.Form4.TextBox1.Text = "one"
                App.Form4.TextBox2.Text = "two"
                Answer("OK")
                Click(App.Form4.Button1)
                Assert.Contains("The two passwords do not match.", Messages)
                ' A mismatch returns before ChangePassword, so pwd stays empty and the database
                ' still opens without a password.
                Assert.Equal("", pwd)
                Assert.Equal(16, Column("SELECT name FROM sqlite_master WHERE type='table' AND name NOT LIKE 'sqlite_%'").Count)
            End Sub)
    End Sub

    <Fact>
    Public Sub UpdateDatabaseAddsMissingColumnAndTable()
        Run(Sub()
                ExecSQL("DROP TABLE `tools`")
                ExecSQL("ALTER TABLE `ammo` RENAME TO `ammo_old`")
                ' The copy keeps every ammo column except notes and FPS, so those two should be
                ' reported missing.
                ExecSQL("CREATE TABLE `ammo` AS SELECT `id`, `caliber`, `style`, `perbox`, `boxes`, `weight`, `brand`, `cost`, `purchasedate`, `purchasedfrom`, `tac`, `roundcost`, `shotshell`, `+p`, `receipt` FROM `ammo_old`")
                App.MyCheckList.Show()
                Answer("OK")
                Click(App.MyCheckList.Button1)
                ' Each lv3 row has the table as its text and the column name in its second
                ' subitem.
                Dim missing = App.MyCheckList.lv3.Items.Cast(Of ListViewItem).Select(Function(i) i.Text & "." & i.SubItems(1).Text).ToList()
                Assert.Contains("ammo.FPS", missing)
                Assert.Contains("ammo.notes", missing)
                Assert.Contains("tools.brand", missing)
                Assert.DoesNotContain("ammo.caliber", missing)

                ' A double-click asks before adding the one column.
                App.MyCheckList.lv3.Items.Cast(Of ListViewItem).First(Function(i) i.SubItems(1).Text = "FPS").Selected = True
                Answer("No")
                ' Answering No to AlterTable's prompt must leave FPS absent.
                Raise(App.MyCheckList.lv3, "OnDoubleClick")
                Assert.Empty(Column("SELECT name FROM pragma_table_info('ammo') WHERE name='FPS'"))

                ' The table check creates tools, then Execute adds both columns.
                Answer("OK", "OK")
                ' The table check recreates tools and reports it; the two OKs answer its messages.
                Click(App.MyCheckList.Button3)
                Assert.Contains("Table tools not found", Messages)
                ' Only the ammo rows are kept, because the new tools table already has every
                ' column.
                App.MyCheckList.lv3.Items.Cast(Of ListViewItem).Where(Function(i) i.Text <> "ammo").ToList().ForEach(Sub(i) i.Remove())
                Answer("Yes", "OK")
                Click(App.MyCheckList.Button2)
                Assert.Empty(App.MyCheckList.lv3.Items)
                Assert.Equal({"notes", "FPS"}, Column("SELECT name FROM pragma_table_info('ammo') WHERE name IN ('FPS', 'notes')"))
                ' tools exists again but starts with no rows.
                Assert.Equal({"0"}, Column("SELECT count(*) FROM `tools`"))
            End Sub)
    End Sub
End Class
