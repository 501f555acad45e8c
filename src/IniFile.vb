''' <summary>
''' An INI file of sections "[name]" holding lines "key=value", read and written as UTF-16 little
''' endian with a byte order mark, as Module1.OpenFile and SaveFile read and write text. Section
''' and key names compare without regard to case; a value is all that follows the first "=".
''' </summary>
Public Class IniFile

    Private ReadOnly FileName As String

    Public Sub New(ByVal FileName As String)
        Me.FileName = FileName
    End Sub

    ''' <summary>
    ''' The value of the key in the section, or Default where the file, section or key is missing.
    ''' </summary>
    Public Function GetString(ByVal Section As String, ByVal Key As String, ByVal [Default] As String) As String
        Dim lines As List(Of String) = ReadLines()
        Dim i As Integer = FindKey(lines, Section, Key, Nothing)
        If i < 0 Then Return [Default]
        Return lines(i).Substring(lines(i).IndexOf("=") + 1)
    End Function

    ''' <summary>
    ''' Replaces the key's value, or adds the key at the end of its section, or the section at the
    ''' end of the file; every other line stays as it was.
    ''' </summary>
    Public Sub WriteString(ByVal Section As String, ByVal Key As String, ByVal Value As String)
        Dim lines As List(Of String) = ReadLines()
        Dim sectionEnd As Integer
        Dim i As Integer = FindKey(lines, Section, Key, sectionEnd)
        If i >= 0 Then
            lines(i) = Key & "=" & Value
        ElseIf sectionEnd >= 0 Then
            lines.Insert(sectionEnd, Key & "=" & Value)
        Else
            Do While lines.Count > 0 AndAlso lines(lines.Count - 1).Trim() = ""
                lines.RemoveAt(lines.Count - 1)
            Loop
            lines.AddRange(New String() {"[" & Section & "]", Key & "=" & Value, ""})
        End If
        System.IO.File.WriteAllText(FileName, String.Join(vbCrLf, lines.ToArray()), System.Text.Encoding.Unicode)
    End Sub

    Private Function ReadLines() As List(Of String)
        If Not System.IO.File.Exists(FileName) Then Return New List(Of String)
        Dim text As String = System.IO.File.ReadAllText(FileName, System.Text.Encoding.Unicode)
        Return New List(Of String)(text.Split(New String() {vbCrLf, vbLf, vbCr}, StringSplitOptions.None))
    End Function

    ''' <summary>
    ''' The index of the key's line in the section, or -1. SectionEnd is the index after the
    ''' section's last line that is not blank, or -1 where there is no such section.
    ''' </summary>
    Private Function FindKey(ByVal lines As List(Of String), ByVal Section As String, ByVal Key As String, ByRef SectionEnd As Integer) As Integer
        Dim inSection As Boolean = False
        SectionEnd = -1
        For i As Integer = 0 To lines.Count - 1
            Dim line As String = lines(i).Trim()
            If line.StartsWith("[") AndAlso line.EndsWith("]") Then
                If inSection Then Exit For
                inSection = SameName(line.Substring(1, line.Length - 2), Section)
                If inSection Then SectionEnd = i + 1
            ElseIf inSection And line <> "" Then
                Dim equal As Integer = lines(i).IndexOf("=")
                If equal >= 0 AndAlso SameName(lines(i).Substring(0, equal), Key) Then Return i
                SectionEnd = i + 1
            End If
        Next
        Return -1
    End Function

    Private Shared Function SameName(ByVal Name As String, ByVal Wanted As String) As Boolean
        Return String.Equals(Name.Trim(), Wanted, StringComparison.OrdinalIgnoreCase)
    End Function

End Class
