''' <summary>
''' Tests IniFile on copies of the shipped files that NewHome makes, so that writes only touch a
''' fresh folder. One test reads values, and the defaults for a missing key, section and file. The
''' other writes, then compares the whole file text and its first two bytes.
''' </summary>
Public Class IniFileTests

    <Fact>
    Public Sub ReadsWholeValuesAndDefaults()
        Dim home As String = NewHome()
        Dim keyboard As New IniFile(App_Path & "keyboard.ini")
        ' GetString does not trim the value, so a value of a single space comes back whole.
        Assert.Equal(" ", keyboard.GetString("kbd0", "space1", "?"))
        Assert.Equal(ChrW(&HA0), keyboard.GetString("kbd0", "space2", "?"))
        Assert.Equal(ChrW(&H200B), keyboard.GetString("kbd0", "space0", "?"))
        Assert.Equal("ឮ|ឭ|\", keyboard.GetString("KBD0", "\", "?"))
        Assert.Equal("?", keyboard.GetString("kbd0", "no such key", "?"))
        Assert.Equal("?", keyboard.GetString("no such section", "q", "?"))
        Assert.Equal("?", New IniFile(App_Path & "missing.ini").GetString("kbd0", "q", "?"))
        ' A key of another section is not found.
        Assert.Equal("?", New IniFile(App_Path & "config.ini").GetString("misc", "title", "?"))
    End Sub

    <Fact>
    Public Sub WritesReplaceAndAddAndKeepTheRest()
        Dim home As String = NewHome()
        Dim path As String = App_Path & "userprofiles.ini"
        Dim ini As New IniFile(path)
        ini.WriteString("settings", "current user", "user01")
        ini.WriteString("settings", "new key", "a=b")
        ini.WriteString("user01", "name", "Sokha")
        Call New IniFile(App_Path & "new.ini").WriteString("s", "k", "v")

        ' Before adding a section, WriteString drops the trailing blank lines and then ends the
        ' file with an empty line. So [user01] follows name=Guest directly, and the text ends with
        ' one line break.
        Assert.Equal("[settings]" & vbCrLf & "lesson folder=lessons" & vbCrLf & "current user=user01" & vbCrLf & "new key=a=b" & vbCrLf & vbCrLf &
                     "[user00]" & vbCrLf & "name=Guest" & vbCrLf & "[user01]" & vbCrLf & "name=Sokha" & vbCrLf, ReadUtf16(path))
        Assert.Equal("a=b", ini.GetString("settings", "new key", ""))
        ' The files stay UTF-16 with a byte order mark, which Module1.OpenFile reads.
        Assert.Equal("[s]" & vbCrLf & "k=v" & vbCrLf, OpenFile(App_Path & "new.ini"))
        ' FF FE is the little-endian byte order mark that Encoding.Unicode writes.
        Assert.Equal({&HFF, &HFE}, IO.File.ReadAllBytes(path).Take(2).Select(Function(b) CInt(b)))
    End Sub

End Class
