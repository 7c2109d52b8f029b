Option Compare Text

Imports System.Math
Imports System.Text
Imports System.Data.SQLite
Imports System.IO
Imports Microsoft.VisualBasic
Module Module1

    Public sID, Xid, sxID, mID As Integer
    Public pwd As String
    Public MinTotalCnt As Long = My.Settings.MinTotal
    Public MinCnt As Long = My.Settings.MinCount
    Public TotalCnt As Long
    Public xfile As String
    Public Manufacture As String
    Public Modelx As String
    Public PDFRopen As String
    Public TableExist As Integer
    Public inx As Integer = 0
    Public ina As Integer = 0
    Public xWid As Integer = 0
    Public SelectedID As Int32
    Public preview As Int32

    Public PistolBC As Color
    Public PistolFC As Color
    Public PistolSEMIBC As Color
    Public PistolSEMIFC As Color
    Public RifleBC As Color
    Public RifleFC As Color
    Public RifleSEMIBC As Color
    Public RifleSEMIFC As Color
    Public ShotgunBC As Color
    Public ShotgunFC As Color
    Public OtherBC As Color
    Public OtherFC As Color
    Public SoldGiftedBC As Color
    Public SoldGiftedFC As Color

    Public Sub GetLegend()
        PistolBC = My.Settings.PistolBC
        PistolFC = My.Settings.PistolFC
        PistolSEMIBC = My.Settings.PistolSEMIBC
        PistolSEMIFC = My.Settings.PistolSEMIFC
        RifleBC = My.Settings.RifleBC
        RifleFC = My.Settings.RifleFC
        RifleSEMIBC = My.Settings.RifleSEMIBC
        RifleSEMIFC = My.Settings.RifleSEMIFC
        ShotgunBC = My.Settings.ShotgunBC
        ShotgunFC = My.Settings.ShotgunFC
        OtherBC = My.Settings.OtherBC
        OtherFC = My.Settings.OtherFC
        SoldGiftedBC = My.Settings.SoldGiftedBC
        SoldGiftedFC = My.Settings.SoldGiftedFC
    End Sub
    Public Function LimitWidthspace(text As String, maxCharacters As Integer, SplitSign As String) As String

        Dim FormattedText As String = ""
        ' Only the first character of Environment.NewLine is used. On Windows that is CR, so any
        ' LF stays at the start of the next piece.
        Dim EnterSplittedText As List(Of String) = text.Split(CChar(Environment.NewLine)).ToList()

        'Loop for each line to make sure it has no new lines
        For i As Integer = 0 To EnterSplittedText.Count - 1

            'Split the line at spaces and put its words into a list
            Dim splittedLine As List(Of String) = EnterSplittedText(i).Split(" ").ToList()

            'If the text has less characters than the maximum one OR the line is just one word its ok to leave it as it is.
            If text.Length < maxCharacters OrElse splittedLine.Count = 1 Then
                ' Pieces from different original lines are appended with no separator between
                ' them.
                FormattedText &= EnterSplittedText(i)
            Else

                'Else the line has to be seperated and rebuild to keep the character limit
                Dim newLine As New List(Of String)
                'Grab the first word into a temp string that holds the line that is currently worked on
                Dim temp As String = splittedLine(0)
                ' Example with maxCharacters 10 and "aa bbb cccc dd": "aa bbb cccc" is 11, so "aa
                ' bbb" is emitted. Then "cccc dd" (7) is added at the last word.
                For length As Integer = 1 To splittedLine.Count - 1
                    'Check if the temp plus the word we want to put in are longer than the line limit
                    If (temp + " " + splittedLine(length)).Length > maxCharacters Then
                        'If its longer then add the temp line to a list. It has to be there
                        newLine.Add(temp)
                        'Then put the current word to the temp and check with the next word again
                        temp = splittedLine(length)

                        'If we checked all words we have to add the remaining temp to the list too
                        If length = splittedLine.Count - 1 Then
                            newLine.Add(temp)
                        End If
                    Else
                        'If the maximum is not exceeded than we add the word with the previous added words together
                        'and check with the next word if are too long or not and if there are any other words
                        If length = splittedLine.Count - 1 Then
                            newLine.Add(temp & " " & splittedLine(length))
                        End If
                        temp += " " & splittedLine(length)
                    End If
                Next

                ' SplitSign goes only between wrapped parts of the same line, never after the last
                ' one.
                FormattedText &= String.Join(SplitSign, newLine.ToArray())
            End If
        Next

        Return FormattedText
    End Function

    ''' <summary>
    ''' A word longer than maxCharacters is never broken. It ends up alone on its own line, still
    ''' over the limit.
    ''' </summary>
    Public Function LimitWidth(text As String, maxCharacters As Integer) As String

        ' Keep the word boundaries, well mostly
        Dim words As List(Of String) =
            text.Split(" "c).ToList()

        ' If the text is already shorter than the max, return it as is
        ' Same with a single word that is too long
        If text.Length < maxCharacters OrElse words.Count = 1 Then
            Return text
        End If

        ' If you made it this far, it goes into a loop
        ' Also we established we have more than one word
        Dim result As New List(Of String)

        ' start with first word is a good bet
        Dim line As String = words(0)
        For i As Integer = 1 To words.Count - 1
            ' Testing to see if we have to bump it to another line
            If (line & " " & words(i)).Length > maxCharacters Then
                ' If it was too long we add the previous row to the results
                result.Add(line)
                ' Keep the iterated word for the next line and start again
                line = words(i)
                ' If it was the last word no iteration will take place to add it. So we'll have to
                If i = words.Count - 1 Then
                    result.Add(line)
                End If
            Else
                ' There is room with this word (or that is the last word)
                ' so add it back, then add the built up line.
                If i = words.Count - 1 Then
                    result.Add(line & " " & words(i))
                End If
                ' set line up to be tested again
                line = line & " " & words(i)
            End If
        Next

        ' Lines are joined with CRLF whatever the platform newline is.
        Return String.Join(Constants.vbCrLf, result.ToArray())
    End Function

    Public Sub GetManModel(mods As String)
        Try
            ' InStr gives the comma position, and any nonzero value counts as True.
            If InStr(mods, ",") Then
                Dim parts() As String = mods.Split(",")
                ' PadRight only pads to 25 characters. Longer names are not cut.
                Manufacture = parts(0).PadRight(25)
                ' Only the text up to a second comma is kept, and any space after the first comma
                ' stays at the start of Modelx.
                Modelx = parts(1)
            Else
                Manufacture = mods.PadRight(25)
                Modelx = ""
            End If
        Catch ex As Exception
        End Try

    End Sub
    Public Sub LoadCBbox(Data As String)
        Try
            If InStr(Data, ",") Then
                Dim parts() As String = Data.Split(",")
                ' Unlike GetManModel, this appends ", " after the padded manufacturer.
                Manufacture = parts(0).PadRight(25) & ", "
                Modelx = parts(1)

            Else
                Manufacture = Data.PadRight(25)
                Modelx = ""

            End If
        Catch ex As Exception
        End Try

    End Sub
    Public Sub Errmsg(msg As String, num As String)
        Dim getdt As String
        ' "d" and "T" give the short date and long time of the current culture.
        getdt = Format(Now, "d")
        Dim logtime As String
        logtime = Format(Now, "T")

        msg = getdt & " " & logtime & " " & msg & " " & num
        Dim logfile As String
        logfile = "error.log"
        Dim logdir As String
        logdir = Application.StartupPath & "\"
        If Not File.Exists(logdir & logfile) Then
            If Not Directory.Exists(logdir) Then
                Directory.CreateDirectory(logdir)
            End If
            Using sw As StreamWriter = File.CreateText(logdir & logfile)
                sw.WriteLine(msg)
            End Using
        Else
            Using sw As StreamWriter = File.AppendText(logdir & logfile)
                sw.WriteLine(msg)
            End Using
        End If
    End Sub

    Public Function ImageToBase64(ByVal image As System.Drawing.Image,
  ByVal format As System.Drawing.Imaging.ImageFormat) As String
        Using ms As New MemoryStream()
            ' Convert Image to byte[]
            Dim imageBytes As Byte()
            ' The bytes are re-encoded in the given format, so the stored text depends on format,
            ' not on the image's original encoding.
            image.Save(ms, format)
            imageBytes = ms.ToArray()
            Dim base64String As String = Convert.ToBase64String(imageBytes)
            Return base64String
        End Using

    End Function
    ' Convert Base64 (text) to Image  

    Public Function Base64ToImage(base64String As String) As Image

        Dim serializedImage = Convert.FromBase64String(base64String)
        Dim memoryStream As MemoryStream = New MemoryStream(serializedImage, 0, serializedImage.Length)
        memoryStream.Write(serializedImage, 0, serializedImage.Length)
        ' Image.FromStream needs its stream to stay open for the image's whole lifetime, so
        ' memoryStream is not disposed here.
        Dim image As System.Drawing.Image = System.Drawing.Image.FromStream(memoryStream, True)

        Return image

    End Function

    ''' <summary>
    ''' Opens file in the program associated with its type; on Unix that is xdg-open, to which
    ''' Mono's Process.Start does not hand documents.
    ''' </summary>
    Public Sub OpenFile(file As String)
        If Environment.OSVersion.Platform = PlatformID.Unix Then
            Process.Start(New ProcessStartInfo("xdg-open", """" & file.Replace("\", "/") & """") With {.UseShellExecute = False})
        Else
            Process.Start(file)
        End If
    End Sub

    Public Sub Colors(ByVal LV As ListView)
        On Error Resume Next
        Dim icount As Integer
        For icount = 0 To LV.Items.Count - 1
            ' Even rows get WhiteSmoke and odd rows White, so the list shows alternating bands.
            If icount Mod 2 = 0 Then

                LV.Items(icount).BackColor = System.Drawing.Color.WhiteSmoke
            Else
                LV.Items(icount).BackColor = System.Drawing.Color.White
            End If

        Next
    End Sub

    Public Sub ColorTypes(LV As ListView)
        Dim i As Integer
        Dim key As String
        Dim backcolor, forecolor As String
        Dim legendpath As String
        legendpath = Application.StartupPath & "\WepColorLegend.ini"
        Dim iniFile As IniFile = New IniFile(legendpath)
        For i = 0 To LV.Items.Count - 1
            ' The fourth column's text is the INI section. A type with no section gets black text
            ' on white.
            key = LV.Items(i).SubItems(3).Text

            With iniFile
                backcolor = .GetString(key, "backcolor", CStr(KnownColor.White))
                forecolor = .GetString(key, "forecolor", CStr(KnownColor.Black))
            End With

            ' The INI values are converted to KnownColor, so they must be numeric KnownColor
            ' values rather than colour names.
            LV.Items(i).BackColor = Drawing.Color.FromKnownColor(backcolor)
            LV.Items(i).ForeColor = Drawing.Color.FromKnownColor(forecolor)
            ' Only columns 0 to 3 get the foreground colour. Further columns keep their own.
            LV.Items(i).SubItems(1).ForeColor = Drawing.Color.FromKnownColor(forecolor)
            LV.Items(i).SubItems(2).ForeColor = Drawing.Color.FromKnownColor(forecolor)
            LV.Items(i).SubItems(3).ForeColor = Drawing.Color.FromKnownColor(forecolor)

        Next i

    End Sub

    Public Sub ColorAmmoTypes(LV As ListView)
        Dim i As Integer
        Dim key As String
        Dim backcolor, forecolor As String
        Dim legendpath As String
        ' Ammunition rows use ColorLegend.ini, while weapons use WepColorLegend.ini.
        legendpath = Application.StartupPath & "\ColorLegend.ini"
        Dim iniFile As IniFile = New IniFile(legendpath)
        For i = 0 To LV.Items.Count - 1
            key = LV.Items(i).SubItems(3).Text

            With iniFile
                backcolor = .GetString(key, "backcolor", CStr(KnownColor.White))
                forecolor = .GetString(key, "forecolor", CStr(KnownColor.Black))
            End With

            LV.Items(i).BackColor = Drawing.Color.FromKnownColor(backcolor)
            LV.Items(i).ForeColor = Drawing.Color.FromKnownColor(forecolor)
            LV.Items(i).SubItems(1).ForeColor = Drawing.Color.FromKnownColor(forecolor)
            LV.Items(i).SubItems(2).ForeColor = Drawing.Color.FromKnownColor(forecolor)
            LV.Items(i).SubItems(3).ForeColor = Drawing.Color.FromKnownColor(forecolor)

        Next i

    End Sub

    Public Sub ColorTypesAccessories(LV As ListView)
        Dim i As Integer
        Dim key As String
        Dim backcolor, forecolor As String
        Dim legendpath As String
        legendpath = Application.StartupPath & "\WepColorLegend.ini"
        Dim iniFile As IniFile = New IniFile(legendpath)
        For i = 0 To LV.Items.Count - 1
            ' The key comes from the fifth column here, but still only columns 0 to 3 are
            ' coloured.
            key = LV.Items(i).SubItems(4).Text

            With iniFile
                backcolor = .GetString(key, "backcolor", CStr(KnownColor.White))
                forecolor = .GetString(key, "forecolor", CStr(KnownColor.Black))
            End With

            LV.Items(i).BackColor = Drawing.Color.FromKnownColor(backcolor)
            LV.Items(i).ForeColor = Drawing.Color.FromKnownColor(forecolor)
            LV.Items(i).SubItems(1).ForeColor = Drawing.Color.FromKnownColor(forecolor)
            LV.Items(i).SubItems(2).ForeColor = Drawing.Color.FromKnownColor(forecolor)
            LV.Items(i).SubItems(3).ForeColor = Drawing.Color.FromKnownColor(forecolor)

        Next i

    End Sub

    Public Sub ColorCB(cb As ComboBox)
        Dim colorIndex As String = ""
        Dim i, WID As Integer
        Dim backcolor, forecolor As String
        Dim legendpath As String
        legendpath = Application.StartupPath & "\WepColorLegend.ini"
        Dim iniFile As IniFile = New IniFile(legendpath)
        ' Connection() replaces the shared connect object each time it is called.
        connectsqlite.Connection()
        connectsqlite.SQLcommand = connect.CreateCommand

        For i = 0 To cb.Items.Count - 1
            ' Each item must expose a value property holding a wep id. The lookup runs once per
            ' item.
            WID = cb.Items(i).value.ToString
            SQLcommand.CommandText = "Select `wtype` FROM `wep` WHERE `id`=@id"
            SQLcommand.Parameters.Clear()
            SQLcommand.Parameters.AddWithValue("@id", CStr(WID))

            Dim SQLreader As SQLiteDataReader = SQLcommand.ExecuteReader

            While SQLreader.Read
                colorIndex = SQLreader.Item("wtype").ToString


                With iniFile
                    backcolor = .GetString(colorIndex, "backcolor", CStr(KnownColor.White))
                    forecolor = .GetString(colorIndex, "forecolor", CStr(KnownColor.Black))
                End With

            End While
            SQLreader.Close()
            SQLreader.Dispose()
        Next i

        SQLcommand.Dispose()
        ' This closes the shared connection, so later users of connect must call Connection()
        ' again.
        connect.Close()
    End Sub

    Public Function SQLtxt(ByVal str As String) As String

        ' Doubling single quotes lets the value sit inside a single-quoted SQL literal.
        str = Replace(str, "'", "''")
        Return str

    End Function

    Public AmmoCount, AmmoWeight, AmmoCaliber As String
    Public AmmoID As Integer

End Module
