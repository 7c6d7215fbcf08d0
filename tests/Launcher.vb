''' <summary>
''' Lays the stand-in game and the shipped Launcher.ini beside the test exe (Application.StartupPath,
''' where the launcher looks for them) and opens the launcher as the program does.
''' </summary>
Module Launcher
    Public ReadOnly Folder As String = Application.StartupPath
    Public ReadOnly GameLog As String = Path.Combine(Folder, "game.log")

    Public Sub Lay()
        Dim Game As String = Path.Combine(Folder, "game")
        For Each Source As String In Directory.GetFiles(Game, "*", SearchOption.AllDirectories)
            Dim Target As String = Path.Combine(Folder, Source.Substring(Game.Length + 1))
            Directory.CreateDirectory(Path.GetDirectoryName(Target))
            File.Copy(Source, Target, True)
        Next
        File.Delete(GameLog)
    End Sub

    Public Function Open() As UE3_Launcher.UE3_Launcher
        Dim Form As New UE3_Launcher.UE3_Launcher()
        Form.Show()
        Application.DoEvents()
        Return Form
    End Function

    Public Function Ini(ByVal Name As String) As IniFile
        Return New IniFile(Path.Combine(Folder, Name))
    End Function
End Module
