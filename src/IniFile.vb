Imports System.IO

''' <summary>
''' Reads and writes a plain INI file: [section] lines followed by key=value lines. Sections and
''' keys match without regard to case, as Windows INI files do. Writing creates the file.
''' </summary>
Public Class IniFile
    Private ReadOnly FilePath As String

    Public Sub New(path As String)
        FilePath = path
    End Sub

    Private Function ReadLines() As List(Of String)
        If File.Exists(FilePath) Then Return File.ReadAllLines(FilePath).ToList()
        Return New List(Of String)
    End Function

    Private Shared Function IsSection(line As String, section As String) As Boolean
        Dim t As String = line.Trim()
        Return t.StartsWith("[") AndAlso t.EndsWith("]") AndAlso
            String.Equals(t.Substring(1, t.Length - 2).Trim(), section, StringComparison.OrdinalIgnoreCase)
    End Function

    ''' <summary>
    ''' Finds the key's line inside the section. Returns the line index, or -1; sectionEnd is
    ''' where a new key goes (-1 when the section is missing).
    ''' </summary>
    Private Shared Function FindKey(lines As List(Of String), section As String, key As String, ByRef sectionEnd As Integer) As Integer
        Dim inSection As Boolean = False
        sectionEnd = -1
        For i As Integer = 0 To lines.Count - 1
            Dim t As String = lines(i).Trim()
            If t.StartsWith("[") Then
                inSection = IsSection(t, section)
                If inSection Then sectionEnd = i + 1
            ElseIf inSection Then
                Dim eq As Integer = t.IndexOf("="c)
                If eq > 0 AndAlso String.Equals(t.Substring(0, eq).Trim(), key, StringComparison.OrdinalIgnoreCase) Then Return i
                If t <> "" Then sectionEnd = i + 1
            End If
        Next
        Return -1
    End Function

    Public Function GetString(section As String, key As String, defaultValue As String) As String
        Dim lines As List(Of String) = ReadLines()
        Dim sectionEnd As Integer
        Dim i As Integer = FindKey(lines, section, key, sectionEnd)
        If i < 0 Then Return defaultValue
        Return lines(i).Substring(lines(i).IndexOf("="c) + 1).Trim()
    End Function

    Public Sub WriteString(section As String, key As String, value As String)
        Dim lines As List(Of String) = ReadLines()
        Dim sectionEnd As Integer
        Dim i As Integer = FindKey(lines, section, key, sectionEnd)
        If i >= 0 Then
            lines(i) = key & "=" & value
        ElseIf sectionEnd >= 0 Then
            lines.Insert(sectionEnd, key & "=" & value)
        Else
            lines.Add("[" & section & "]")
            lines.Add(key & "=" & value)
        End If
        File.WriteAllLines(FilePath, lines)
    End Sub
End Class
