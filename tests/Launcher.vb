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

    ''' <summary>The lines the stand-in game has logged, once it has logged Count of them.</summary>
    Public Function GameRuns(ByVal Count As Integer) As String()
        Dim Lines() As String = {}
        For i As Integer = 1 To 100
            If File.Exists(GameLog) Then Lines = File.ReadAllLines(GameLog)
            If Lines.Length >= Count Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Return Lines
    End Function

    ''' <summary>Raises a control's event as the user's mouse does, through its protected On... method.</summary>
    Public Sub Raise(ByVal Target As Control, ByVal Method As String, ByVal Args As EventArgs)
        Target.GetType().GetMethod(Method, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Target, {Args})
    End Sub

    Public Function Click() As MouseEventArgs
        Return New MouseEventArgs(MouseButtons.Left, 1, 5, 5, 0)
    End Function

    ''' <summary>Runs Action, answering each message box it shows; gives the boxes' texts.</summary>
    Public Function Answering(ByVal Action As Action) As List(Of String)
        Dim Said As New List(Of String)
        Using Timer As New Timer With {.Interval = 50}
            AddHandler Timer.Tick,
                Sub()
                    For Each Box As Form In Application.OpenForms.Cast(Of Form)().ToList()
                        If Box.GetType().Name = "MessageBoxForm" Then
                            Said.Add(Box.GetType().GetProperty("UIAMessage", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(Box))
                            Box.Close()
                        End If
                    Next
                End Sub
            Timer.Start()
            Action()
        End Using
        Return Said
    End Function
End Module
