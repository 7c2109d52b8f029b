Imports System.IO

Public Class RuleTests
    <Fact>
    Public Sub IniFileReadsAndWritesWithoutCase()
        Dim file As String = Path.Combine(Path.GetTempPath(), "mgs-test.ini")
        IO.File.Delete(file)
        Dim ini As New IniFile(file)
        Assert.Equal("164", ini.GetString("Rifle", "backcolor", "164"))
        ini.WriteString("Rifle", "backcolor", "141")
        ini.WriteString("Pistol", "backcolor", "35")
        ini.WriteString("RIFLE", "ForeColor", "7")
        ini.WriteString("rifle", "BACKCOLOR", "142")
        Assert.Equal("142", ini.GetString("rifle", "backcolor", ""))
        Assert.Equal("7", ini.GetString("Rifle", "forecolor", ""))
        Assert.Equal("35", ini.GetString("pistol", "BackColor", ""))
        Assert.Equal("x", ini.GetString("Pistol", "forecolor", "x"))
        Assert.Equal({"[Rifle]", "BACKCOLOR=142", "ForeColor=7", "[Pistol]", "backcolor=35"}, IO.File.ReadAllLines(file))
    End Sub

    <Fact>
    Public Sub LimitWidthWrapsAtWordsOnly()
        Assert.Equal("short text", LimitWidth("short text", 20))
        Assert.Equal("averyveryverylongword", LimitWidth("averyveryverylongword", 5))
        Assert.Equal("aa bbb" & vbCrLf & "cccc dd", LimitWidth("aa bbb cccc dd", 10))
        Assert.Equal("aa" & vbCrLf & "bbbbbbbbbbbb" & vbCrLf & "cc", LimitWidth("aa bbbbbbbbbbbb cc", 5))
        ' LimitWidthspace breaks at the same places but joins with the given separator.
        Assert.Equal("aa bbb|cccc dd", LimitWidthspace("aa bbb cccc dd", 10, "|"))
        Assert.Equal("aa|bbbbbbbbbbbb|cc", LimitWidthspace("aa bbbbbbbbbbbb cc", 5, "|"))
    End Sub

    <Fact>
    Public Sub ManufactureAndModelAreSplitAtTheComma()
        GetManModel("Colt, Python")
        Assert.Equal("Colt".PadRight(25), Manufacture)
        Assert.Equal(" Python", Modelx)
        GetManModel("Ruger")
        Assert.Equal("Ruger".PadRight(25), Manufacture)
        Assert.Equal("", Modelx)
        LoadCBbox("Colt,Python")
        Assert.Equal("Colt".PadRight(25) & ", ", Manufacture)
        Assert.Equal("Python", Modelx)
        Assert.Equal("O''Brien''s", SQLtxt("O'Brien's"))
    End Sub
End Class
