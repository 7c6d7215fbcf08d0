Partial Class UE3_Launcher
    ''' <summary>
    ''' Reads the game's paths and host arguments from Launcher.ini beside the launcher. Load moves
    ''' DocGame and DocEngine under the Documents folder when [INI] Documents=true.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        LauncherINI = New IniFile(Application.StartupPath & "\Launcher.ini")
        GameExe = Application.StartupPath & "\" & LauncherINI.ReadValue("General", "GameExe")
        CustomArgs = LauncherINI.ReadValue("Host", "CustomArgs")
        DocGame = Application.StartupPath & "\" & LauncherINI.ReadValue("INI", "GameINIPath")
        DocEngine = Application.StartupPath & "\" & LauncherINI.ReadValue("INI", "EngineINIPath")
    End Sub
End Class
