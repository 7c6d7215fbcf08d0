<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Every test class lays its files into the same folder and shares one game.log. The assembly
''' attribute above therefore runs the tests one at a time.
''' </summary>
Public Class StartTests
    Public Sub New()
        Lay()
    End Sub

    <Fact>
    Public Sub ShowsLauncherIniAndGameIniValues()
        Using Form = Open()
            Assert.Equal("Stand-in Game", Form.Title.Text)
            Assert.Equal({"MP-Canyon", "MP-Depot", "MP-Harbor"}, Form.MapsList.Items.Cast(Of String)())
            ' The maps keep this order, and the first one starts selected.
            Assert.Equal("MP-Canyon", Form.MapsList.SelectedItem)
            Assert.Equal(13, Form.LangList.Items.Count)
            Assert.Equal("127.0.0.1", Form.IPBox.Text)
            Assert.Equal("7777", Form.JPortBox.Text)
            Assert.Equal("Player", Form.PlayerBox.Text)
            Assert.Equal("Stand-in Server", Form.ServerBox.Text)
            Assert.Equal("16", Form.MaxBox.Text)
            Assert.Equal("7777", Form.HPortBox.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ChatPanelBearsLoadProgressBeforeThePageExists()
        Using Form = Open()
            ' Raising progress right after Open, before any page has loaded, must not throw.
            Raise(Form.WebBrowser1, "OnProgressChanged", New WebBrowserProgressChangedEventArgs(1, 10))
        End Using
    End Sub

    <Fact>
    Public Sub ErrorsWhenLauncherIniGameExeOrIniFilesAreMissing()
        Const Initializing As String = "Error initializing. Please make sure the launcher exe and ini are placed right!"
        ' Either missing file gives the same initializing message, and the form disposes itself.
        For Each Missing As String In {"Launcher.ini", "Game.exe"}
            Lay()
            File.Delete(Path.Combine(Folder, Missing))
            Dim Form As UE3_Launcher.UE3_Launcher = Nothing
            ' Form is assigned inside the lambda so it can be checked after the box is answered.
            Assert.Equal({Initializing}, Answering(Sub() Form = Open()))
            Assert.True(Form.IsDisposed)
        Next
        Lay()
        ' With Enabled false and Engine.ini deleted, the load error appears instead. The test
        ' disposes the form itself because it keeps no reference to it.
        Ini("Launcher.ini").WriteValue("INI", "Enabled", "false")
        File.Delete(Path.Combine(Folder, "Config", "Engine.ini"))
        Assert.Equal({"Error loading INI files. Please run the game once to generate them!"}, Answering(Sub() Open().Dispose()))
    End Sub
End Class
