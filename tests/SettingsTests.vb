''' <summary>
''' These tests type into the launcher's boxes and then read the values back with IniFile from
''' Game.ini and Engine.ini under Config and from Launcher.ini. Each test starts from files reset by
''' Lay, and most of them read back only after the form is disposed.
''' </summary>
Public Class SettingsTests
    Private ReadOnly GameIni As String = Path.Combine(Folder, "Config", "Game.ini")
    Private ReadOnly EngineIni As String = Path.Combine(Folder, "Config", "Engine.ini")

    Public Sub New()
        Lay()
    End Sub

    Private Sub TypeIntoEveryBox(ByVal Form As UE3_Launcher.UE3_Launcher)
        ' Spaces and an equals sign are typed on purpose, so the test can check that they are
        ' removed before the value is written.
        Form.PlayerBox.Text = "A Player=1"
        Form.MaxBox.Text = "8"
        Form.HPortBox.Text = "7800"
        Form.IPBox.Text = "localhost"
        Form.JPortBox.Text = "7801"
        ' AdminBox takes a password only after a click enables it.
        Raise(Form.AdminBox, "OnMouseClick", Click())
        Form.AdminBox.Text = "new pw=1"
    End Sub

    <Fact>
    Public Sub BoxesWriteThroughWithSpacesAndEqualsStripped()
        Using Form = Open()
            TypeIntoEveryBox(Form)
        End Using
        Dim Game As New IniFile(GameIni)
        ' The text "A Player=1" is stored as APlayer1, and "new pw=1" is stored as newpw1.
        Assert.Equal("APlayer1", Game.ReadValue("DefaultPlayer", "Name"))
        Assert.Equal("8", Game.ReadValue("Engine.GameInfo", "MaxPlayers"))
        Assert.Equal("newpw1", Game.ReadValue("Engine.AccessControl", "AdminPassword"))
        Assert.Equal("7800", New IniFile(EngineIni).ReadValue("URL", "Port"))
        Assert.Equal("localhost", Ini("Launcher.ini").ReadValue("Join", "LastIP"))
        Assert.Equal("7801", Ini("Launcher.ini").ReadValue("Join", "LastPort"))
    End Sub

    <Fact>
    Public Sub BoxesWriteOnlyLauncherIniUnlessIniIsEnabled()
        ' With [INI] Enabled=True, neither game file may change, even after a language change.
        ' Launcher.ini still gets LastIP.
        Ini("Launcher.ini").WriteValue("INI", "Enabled", "True")
        ' Whole file texts are compared, so any rewrite of either file counts as a change.
        Dim Before() As String = {File.ReadAllText(GameIni), File.ReadAllText(EngineIni)}
        Using Form = Open()
            TypeIntoEveryBox(Form)
            Form.LangList.SelectedItem = "German"
        End Using
        Assert.Equal(Before, {File.ReadAllText(GameIni), File.ReadAllText(EngineIni)})
        Assert.Equal("localhost", Ini("Launcher.ini").ReadValue("Join", "LastIP"))
    End Sub

    <Fact>
    Public Sub LanguageWritesItsCodeToTheEngineIni()
        Using Form = Open()
            Form.LangList.SelectedItem = "German"
            ' This is read while the form is still open, so the language is written as soon as it
            ' is selected, German as DEU and Japanese as JPN.
            Assert.Equal("DEU", New IniFile(EngineIni).ReadValue("Engine.Engine", "Language"))
            Form.LangList.SelectedItem = "Japanese"
            Assert.Equal("JPN", New IniFile(EngineIni).ReadValue("Engine.Engine", "Language"))
        End Using
    End Sub

    <Fact>
    Public Sub DocumentsModeReadsAndWritesTheIniFilesUnderDocuments()
        ' A folder owned by this test is used and then deleted in Finally, even when an assertion
        ' fails.
        Dim Documents As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), "UE3LauncherTests")
        Directory.CreateDirectory(Documents)
        File.WriteAllLines(Path.Combine(Documents, "Game.ini"), {"[DefaultPlayer]", "Name=DocPlayer"})
        File.WriteAllLines(Path.Combine(Documents, "Engine.ini"), {"[URL]", "Port=7900"})
        Dim Launcher As IniFile = Ini("Launcher.ini")
        Launcher.WriteValue("INI", "Documents", "true")
        ' In Documents mode these paths are resolved under Documents rather than the launcher's
        ' folder.
        Launcher.WriteValue("INI", "GameINIPath", "UE3LauncherTests\Game.ini")
        Launcher.WriteValue("INI", "EngineINIPath", "UE3LauncherTests\Engine.ini")
        Try
            Using Form = Open()
                Assert.Equal("DocPlayer", Form.PlayerBox.Text)
                Assert.Equal("7900", Form.HPortBox.Text)
                Form.MaxBox.Text = "8"
            End Using
            ' The Documents Game.ini had no [Engine.GameInfo] section, so the write appends the
            ' section with MaxPlayers.
            Assert.Equal("8", New IniFile(Path.Combine(Documents, "Game.ini")).ReadValue("Engine.GameInfo", "MaxPlayers"))
        Finally
            Directory.Delete(Documents, True)
        End Try
    End Sub
End Class
