' Lets the user pick a caliber, preview a background and text color for it on Label1, and save
' that pair to ColorLegend.ini beside the executable, keyed by caliber. On load, ListBox1 is
' filled with calibers from the database and ListBox2 with every public static property name of
' Color. Clicking a caliber loads its saved colors, with white on black as defaults. Picking a
' color name applies it to the side that CheckBox1's text names. Button1 writes all four keys and
' recolors Form3's list.
Option Compare Text
Imports System.Data.SQLite
Imports System.Drawing.Color

Public Class AmmoLegend
    Private Sub AmmoLegend_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Calibers()
        'Fill the list with all 140 of the predefined colors.
        'Use reflection to get all the color props from the Color structure
        Dim t As Type = GetType(System.Drawing.Color)
        ' Only static public properties are taken, so each name in ListBox2 can be passed back to
        ' Color.FromName.
        Dim props As System.Reflection.PropertyInfo() = t.GetProperties(System.Reflection.BindingFlags.Static Or
            System.Reflection.BindingFlags.Public)
        For Each prop As System.Reflection.PropertyInfo In props
            ListBox2.Items.Add(prop.Name)
        Next
    End Sub

    Sub Calibers()
        Try
            'CALIBER
            Connection()
            SQLcommand = connect.CreateCommand
            SQLcommand.CommandText = "Select * FROM `calibers` ORDER BY caliber"
            Dim DR As SQLiteDataReader
            ListBox1.Items.Clear()
            DR = SQLcommand.ExecuteReader
            While DR.Read
                ListBox1.Items.Add(DR.Item("caliber").ToString)
            End While
            DR.Close()
            DR.Dispose()
            SQLcommand.Dispose()
            connect.Close()
        Catch ex As Exception
            ' Any failure while querying calibers clears pwd and opens the Login form instead of
            ' showing an error.
            pwd = ""
            Login.Show()
        End Try
    End Sub

    Private Sub ListBox1_Click(sender As Object, e As EventArgs) Handles ListBox1.Click
        Label1.ForeColor = Black
        Label1.BackColor = Transparent
        ' The caliber text in Label1 is the INI section name used both here and when Button1
        ' saves.
        Label1.Text = ListBox1.SelectedItem
        Label2.Text = ""
        Label3.Text = ""
        Dim backcolor As String
        Dim backcolorname As String
        Dim forecolor As String
        Dim forecolorname As String
        With New IniFile(Application.StartupPath + "\ColorLegend.ini")
            ' Colors are stored as KnownColor numbers, because CStr on the enum yields its
            ' integer; the names are kept separately for display.
            backcolor = .GetString(Label1.Text, "backcolor", CStr(KnownColor.White))
            backcolorname = .GetString(Label1.Text, "backcolorname", "White")
            forecolor = .GetString(Label1.Text, "forecolor", CStr(KnownColor.Black))
            forecolorname = .GetString(Label1.Text, "forecolorname", "Black")
        End With
        ' If a stored value will not convert to a KnownColor, the exception is swallowed. Label1
        ' then keeps the black-on-transparent reset and any name label not yet reached stays
        ' blank.
        Try
            Label1.BackColor = Color.FromKnownColor(backcolor)
            Label2.Text = backcolorname
            Label1.ForeColor = Color.FromKnownColor(forecolor)
            Label3.Text = forecolorname
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ListBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBox2.SelectedIndexChanged
        ' The branch tests the checkbox caption rather than Checked; CheckBox1_CheckedChanged
        ' keeps the caption in step. Option Compare Text makes the match case-insensitive.
        If CheckBox1.Text = "Back Color" Then
            Label1.BackColor = Color.FromName(ListBox2.SelectedItem)
            Label2.Text = ListBox2.SelectedItem.ToString
        Else
            Label1.ForeColor = Color.FromName(ListBox2.SelectedItem)
            Label3.Text = ListBox2.SelectedItem.ToString
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked Then
            CheckBox1.Text = "Text Color"
        Else
            CheckBox1.Text = "Back Color"
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' ToKnownColor turns the previewed colors back into enum numbers in the same form that
        ' ListBox1_Click reads.
        Dim bc As String = Label1.BackColor.ToKnownColor
        Dim bcn As String = Label2.Text
        Dim fc As String = Label1.ForeColor.ToKnownColor
        Dim fcn As String = Label3.Text
        With New IniFile(Application.StartupPath + "\ColorLegend.ini")
            .WriteString(Label1.Text, "backcolor", bc)
            .WriteString(Label1.Text, "backcolorname", bcn)
            .WriteString(Label1.Text, "forecolor", fc)
            .WriteString(Label1.Text, "forecolorname", fcn)
        End With
        ' Recolors Form3's list right away so the saved legend takes effect there.
        ColorAmmoTypes(Form3.LV1)
    End Sub
End Class
