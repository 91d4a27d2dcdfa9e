' The config.ini rules the start and the language change rest on.
Public Class IniFileTests
    ''' <summary>
    ''' Each test gets a fresh temporary file, since xUnit builds a new instance of the class for
    ''' every test.
    ''' </summary>
    Private ReadOnly path As String = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".ini")

    Private Function GetKey(section As String, key As String) As String
        Dim value As String = Nothing
        ' A False return gives Nothing, so a missing file, section or key all read as Nothing.
        Return If(formMain.IniFileGetKey(path, section, key, value), value, Nothing)
    End Function

    <Fact> Public Sub GetKeyReadsItsSectionAndSkipsComments()
        ' Lines starting with ; or # are skipped, and the quotes and spaces around es-ES are
        ' dropped.
        IO.File.WriteAllLines(path, {"top=1", "[A]", "; lang=xx", "# lang=yy", "lang = ""es-ES"" ", "[B]", "lang=en-GB"})
        Assert.Equal("es-ES", GetKey("A", "lang"))
        Assert.Equal("en-GB", GetKey("B", "lang"))
        ' top sits above any section header, yet it is still found when section B is asked for.
        Assert.Equal("1", GetKey("B", "top"))
        Assert.Null(GetKey("C", "lang"))
        Assert.Null(GetKey("A", "model"))
        IO.File.Delete(path)
        Assert.Null(GetKey("A", "lang"))
    End Sub

    <Fact> Public Sub SetKeyReplacesInItsSectionElseAddsKeepingOtherLines()
        IO.File.WriteAllLines(path, {"; settings", "[A]", "lang=en-GB", "ip=127.0.0.1", "", "[B]", "lang=en-GB"})
        Assert.True(formMain.IniFileSetKey(path, "B", "lang", "es-ES"))
        Assert.True(formMain.IniFileSetKey(path, "A", "model", "X"))
        Assert.True(formMain.IniFileSetKey(path, "C", "icon", "a.ico"))
        ' A new key goes after its section's last key, before the blank line; a new section is
        ' appended at the end.
        Assert.Equal({"; settings", "[A]", "lang=en-GB", "ip=127.0.0.1", "model=X", "", "[B]", "lang=es-ES", "[C]", "icon=a.ico"}, IO.File.ReadAllLines(path))
        IO.File.Delete(path)
        ' A missing file is created, holding the section and key.
        Assert.True(formMain.IniFileSetKey(path, "APPCONFIG", "lang", "es-ES"))
        Assert.Equal("es-ES", GetKey("APPCONFIG", "lang"))
        IO.File.Delete(path)
    End Sub
End Class
