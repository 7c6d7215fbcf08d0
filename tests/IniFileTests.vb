''' <summary>
''' IniFile is tested against one file in the temp folder. The constructor deletes that file, so
''' each test starts without it, and the results are checked on the raw lines.
''' </summary>
Public Class IniFileTests
    Private ReadOnly Path As String = System.IO.Path.Combine(System.IO.Path.GetTempPath(), "IniFileTests.ini")

    Public Sub New()
        File.Delete(Path)
    End Sub

    <Fact>
    Public Sub ReadValueGivesTheTrimmedValueOrNothingWhenMissing()
        Dim Ini As New IniFile(Path)
        Assert.Equal("", Ini.ReadValue("URL", "Port"))
        ' Port=1 in another section and the commented line must not match. [url] and PORT match
        ' regardless of case, and the spaces around the value are trimmed.
        File.WriteAllLines(Path, {"[Other]", "Port=1", "[url]", "; Port=2", "PORT = 7777 "})
        Assert.Equal("7777", Ini.ReadValue("URL", "Port"))
        Assert.Equal("", Ini.ReadValue("Missing", "Port"))
        Assert.Equal("", Ini.ReadValue("URL", "Host"))
    End Sub

    <Fact>
    Public Sub WriteValueReplacesInPlaceOrAddsKeySectionAndFile()
        Dim Ini As New IniFile(Path)
        Ini.WriteValue("URL", "Port", "7777")
        Assert.Equal({"[URL]", "Port=7777"}, File.ReadAllLines(Path))
        File.WriteAllLines(Path, {"; kept", "[URL]", "Port=7777", "Host=a=b", "", "[Engine.Engine]", "Language=INT"})
        Ini.WriteValue("url", "PORT", "7778")
        Ini.WriteValue("URL", "Map", "Canyon")
        Ini.WriteValue("Engine.GameInfo", "MaxPlayers", "8")
        ' Map lands after Host and before the blank line, because the insert goes just after the
        ' section's last non-blank line. Host=a=b keeps everything after its first equals sign.
        Assert.Equal({"; kept", "[URL]", "Port=7778", "Host=a=b", "Map=Canyon", "", "[Engine.Engine]", "Language=INT", "[Engine.GameInfo]", "MaxPlayers=8"}, File.ReadAllLines(Path))
        Assert.Equal("a=b", Ini.ReadValue("URL", "Host"))
    End Sub
End Class
