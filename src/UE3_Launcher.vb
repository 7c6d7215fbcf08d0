' Runs a launcher form that starts a game executable as a local client, as a client joining a
' given address, or as a dedicated server, building each command line from the form's text boxes.
' On load it reads launcher settings for the INI file paths, the map and language lists, the last
' join address and the title. When INI editing is enabled, it also fills fields from the game and
' engine INI files. Most change handlers then write each edit straight back through one of the
' three IniFile objects, so the files track the form while it is open. A web browser pane shows a
' chat page and restyles it as it loads.
Imports System.IO

Public Class UE3_Launcher
    ''' <summary>
    ''' Launcher settings; most handlers check its INI/Enabled value before touching the game or
    ''' engine files, but the join address and port are written here unconditionally.
    ''' </summary>
    Dim LauncherINI As IniFile
    ''' <summary>
    ''' DocGame and DocEngine hold full paths to the game and engine INI files; CustomArgs is
    ''' appended as-is after ?Dedicated=true in the host URL, so any options it carries need their
    ''' own leading '?'.
    ''' </summary>
    Dim GameExe, DocGame, DocEngine, CustomArgs As String
    ''' <summary>
    ''' Created in Load from DocGame and DocEngine; all reads and writes of game and engine settings
    ''' go through these two objects.
    ''' </summary>
    Dim GameINI, EngineINI As IniFile
    '----------------------------------------------------------------------------'
    '                           CLIENT DRAGGING CODE                             '
    '----------------------------------------------------------------------------'
    Private IsDraggingForm As Boolean
    ''' <summary>
    ''' Cursor position inside the form when the left button went down; it stays fixed so the same
    ''' grab point stays under the cursor for the whole drag.
    ''' </summary>
    Private MousePos As Point

    Private Sub UE3_Launcher_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsDraggingForm = True
            MousePos = e.Location
        End If
    End Sub

    Private Sub UE3_Launcher_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsDraggingForm = False
        End If
    End Sub

    Private Sub UE3_Launcher_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove
        If IsDraggingForm Then
            ' e.Location is relative to the form, so the difference from the grab point is how far
            ' the cursor moved, e.g. grabbed at (10,10) and now at (15,12) shifts the form by
            ' (5,2), which puts the cursor back over the grab point for the next event.
            Me.Location = Me.Location + (e.Location - Me.MousePos)
        End If
    End Sub

    '----------------------------------------------------------------------------'
    '                           START BUTTON CODE                                '
    '----------------------------------------------------------------------------'
    Private Sub StartButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles StartButton.Click
        ' The name is passed as a switch, and PlayerBox has spaces and '=' stripped on every edit,
        ' so the name stays a single token in this command line.
        Process.Start(GameExe, " -Name=" + PlayerBox.Text + " -NOSTEAM")
        Me.Close()
    End Sub

    '----------------------------------------------------------------------------'
    '                              JOIN BUTTON CODE                              '
    '----------------------------------------------------------------------------'
    Private Sub JoinButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JoinButton.Click
        ' Only the IP is checked; an empty port still yields an address ending in ':'.
        If IPBox.Text = "" Then
            MsgBox("Please enter an IP first to join!")
        Else
            Process.Start(GameExe, " " + IPBox.Text + ":" + JPortBox.Text + "?Name=" + PlayerBox.Text + " -NOSTEAM")
            Me.Close()
        End If
    End Sub

    '----------------------------------------------------------------------------'
    '                              HOST BUTTON CODE                              '
    '----------------------------------------------------------------------------'
    Private Sub HostButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HostButton.Click
        ' AdminBox is editable only after it is clicked and goes back to read-only when the form
        ' body is clicked, so the password is sent only while editing is on; e.g. map MapA,
        ' password pw, max 16, port 7777 and empty CustomArgs give "server
        ' MapA?AdminPassword=pw?Maxplayers=16?Dedicated=true -port=7777 -NOSTEAM".
        If AdminBox.ReadOnly = False Then
            'Starts server with admin password
            Process.Start(GameExe, "server " & MapsList.SelectedItem & "?AdminPassword=" & AdminBox.Text & "?Maxplayers=" & MaxBox.Text & "?Dedicated=true" & CustomArgs & " -port=" & HPortBox.Text & " -NOSTEAM")
        Else
            'Starts server with no admin password
            Process.Start(GameExe, "server " & MapsList.SelectedItem & "?Maxplayers=" & MaxBox.Text & "?Dedicated=true" & CustomArgs & " -port=" & HPortBox.Text & " -NOSTEAM")
        End If
    End Sub

    Private Sub UE3_Launcher_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Use document directory instead?
        If LauncherINI.ReadValue("INI", "Documents") = "true" Then
            ' The configured path is taken as relative to My Documents, e.g. a GameINIPath of
            ' Game\Config\Game.ini becomes the Documents folder plus \Game\Config\Game.ini.
            DocGame = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\" + LauncherINI.ReadValue("INI", "GameINIPath")
            DocEngine = Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments) + "\" + LauncherINI.ReadValue("INI", "EngineINIPath")
        End If
        'Is INI disabled? If so, check and see if INIs exist. I not, show error and exit!
        If LauncherINI.ReadValue("INI", "Enabled") = "false" Then
            ' Or evaluates both File.Exists calls, so either file missing shows the message.
            If Not File.Exists(DocGame) Or Not File.Exists(DocEngine) Then
                MsgBox("Error loading INI files. Please run the game once to generate them!")
                Me.Close()
            End If
        End If
        ' Created only after the paths above are resolved, so they point at the document-folder
        ' files when that option is on.
        GameINI = New IniFile(DocGame)
        EngineINI = New IniFile(DocEngine)
        'Checks if .ini file exists in startup path.
        If Not System.IO.File.Exists(Application.StartupPath & "\Launcher.ini") Or Not File.Exists(GameExe) Then
            MsgBox("Error initializing. Please make sure the launcher exe and ini are placed right!")
            Me.Close()
        End If
        'Read maps from INI and add it to the maps list
        Dim MS As String = LauncherINI.ReadValue("Host", "Maps")
        Dim strParts() As String
        ' Split keeps empty pieces, so "A;B;" adds A, B and a blank entry to the map list.
        strParts = MS.Split(";")
        Dim S As String
        For Each S In strParts
            MapsList.Items.Add(S)
        Next
        'Read langs from INI and add it to the langs list
        Dim Lngs As String = LauncherINI.ReadValue("General", "Languages")
        Dim Langs() As String
        ' These entries must match the display names tested in LangList_SelectedIndexChanged to
        ' have any effect.
        Langs = Lngs.Split(";")
        Dim L As String
        For Each L In Langs
            LangList.Items.Add(L)
        Next
        'Set first map in list as default
        MapsList.SelectedIndex = 0
        'Set webbrowser to desired ID of chat in constructor file
        WebBrowser1.Url = New Uri("http://www.yourshoutbox.com/shoutbox/sb.php?key=" + LauncherINI.ReadValue("Chat", "Key") + "&width=220&height=428&expanded=0&plain=0&&scroll=6")
        'Set last used IP and port
        IPBox.Text = LauncherINI.ReadValue("Join", "LastIP")
        ' Assigning IPBox and JPortBox here fires their TextChanged handlers, which write the same
        ' values back to the launcher INI.
        JPortBox.Text = LauncherINI.ReadValue("Join", "LastPort")
        'Set title from INI
        Title.Text = LauncherINI.ReadValue("General", "GameTitle")
        'Read data and set fields depending on INI
        If LauncherINI.ReadValue("INI", "Enabled") = "true" Then
            'Read INIs changed in settings box
            ServerBox.Text = GameINI.ReadValue("Engine.GameReplicationInfo", "ServerName")
            ' This assignment runs PlayerBox_TextChanged, which strips spaces and '=' and, with
            ' INI editing on, writes the cleaned name back to the game INI.
            PlayerBox.Text = GameINI.ReadValue("DefaultPlayer", "Name")
            MaxBox.Text = GameINI.ReadValue("Engine.GameInfo", "MaxPlayers")
            HPortBox.Text = EngineINI.ReadValue("URL", "Port")

        End If

    End Sub

    ''' <summary>
    ''' The Text assignments below raise this event again; the nested run finds nothing left to
    ''' strip, so the recursion stops after one level.
    ''' </summary>
    Private Sub PlayerBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PlayerBox.TextChanged
        'Remove spaces from box to prevent issues
        PlayerBox.Text = PlayerBox.Text.Replace(" ", "")
        'Remove = sign
        PlayerBox.Text = PlayerBox.Text.Replace("=", "")
        ' Writes on every keystroke, so the game INI always holds the box's current, stripped
        ' name.
        If LauncherINI.ReadValue("INI", "Enabled") = "true" Then
            'Write to game ini
            GameINI.WriteValue("DefaultPlayer", "Name", PlayerBox.Text)
        End If
    End Sub

    ''' <summary>
    ''' The value is written as typed, with no numeric check, and the same box feeds Maxplayers in
    ''' the host command line.
    ''' </summary>
    Private Sub MaxBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MaxBox.TextChanged
        If LauncherINI.ReadValue("INI", "Enabled") = "true" Then
            'Write to game ini
            GameINI.WriteValue("Engine.GameInfo", "MaxPlayers", MaxBox.Text)
        End If
    End Sub

    ''' <summary>
    ''' The host port is saved to the engine INI and is also passed as -port when hosting.
    ''' </summary>
    Private Sub HPortBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HPortBox.TextChanged
        If LauncherINI.ReadValue("INI", "Enabled") = "true" Then
            'Write to enigne ini
            EngineINI.WriteValue("URL", "Port", HPortBox.Text)
        End If
    End Sub

    ''' <summary>
    ''' Saved on every edit regardless of the INI/Enabled setting, so Load can restore it next time.
    ''' </summary>
    Private Sub IPBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IPBox.TextChanged
        'Write to MAIN ini
        LauncherINI.WriteValue("Join", "LastIP", IPBox.Text)
    End Sub

    Private Sub JPortBox_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles JPortBox.TextChanged
        'Write to MAIN ini
        LauncherINI.WriteValue("Join", "LastPort", JPortBox.Text)
    End Sub

    Private Sub ExitButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitButton.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clicking turns on editing and, with INI editing on, replaces the placeholder text with the
    ''' stored admin password.
    ''' </summary>
    Private Sub AdminBox_MouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles AdminBox.MouseClick
        'Allow typing of password
        AdminBox.ReadOnly = False
        If LauncherINI.ReadValue("INI", "Enabled") = "true" Then
            'Read pass
            AdminBox.Text = GameINI.ReadValue("Engine.AccessControl", "AdminPassword")
        End If
    End Sub

    ''' <summary>
    ''' '=' is stripped before the write but spaces only after it; typing "a b" first writes "a b",
    ''' then the space-free assignment re-raises this handler, which writes "ab". While the box is
    ''' read-only, as after the placeholder is set, nothing is written.
    ''' </summary>
    Private Sub AdminBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles AdminBox.TextChanged
        'Remove = sign
        AdminBox.Text = AdminBox.Text.Replace("=", "")
        If AdminBox.ReadOnly = False Then
            If LauncherINI.ReadValue("INI", "Enabled") = "true" Then
                'Writes pass to ini
                GameINI.WriteValue("Engine.AccessControl", "AdminPassword", AdminBox.Text)
            End If
            'Remove spaces
            AdminBox.Text = AdminBox.Text.Replace(" ", "")

        End If
    End Sub

    ''' <summary>
    ''' Maps each display name to a language code in Engine.Engine/Language; names must match the
    ''' list entries exactly, including the spelling "Korian", and an unmatched name writes nothing.
    ''' </summary>
    Private Sub LangList_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LangList.SelectedIndexChanged
        If LauncherINI.ReadValue("INI", "Enabled") = "true" Then 'Filters language
            'If language is x, change to that.
            If LangList.SelectedItem = "English" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "INT")
            End If
            If LangList.SelectedItem = "Chinese" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "CHN")
            End If
            If LangList.SelectedItem = "German" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "DEU")
            End If
            If LangList.SelectedItem = "Spanish" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "ESN")
            End If
            If LangList.SelectedItem = "French" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "FRA")
            End If
            If LangList.SelectedItem = "Italian" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "ITA")
            End If
            If LangList.SelectedItem = "Korian" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "KOR")
            End If
            If LangList.SelectedItem = "Polish" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "POL")
            End If
            If LangList.SelectedItem = "Russian" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "RUS")
            End If
            If LangList.SelectedItem = "Czech" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "CZE")
            End If
            If LangList.SelectedItem = "Hungarian" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "HUN")
            End If
            If LangList.SelectedItem = "Japanese" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "JPN")
            End If
            If LangList.SelectedItem = "Slovenian" Then
                EngineINI.WriteValue("Engine.Engine", "Language", "SLO")
            End If
        End If
    End Sub

    ''' <summary>
    ''' Opens the game INI file with whatever program is associated with its file type.
    ''' </summary>
    Private Sub GameButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GameButton.Click
        Process.Start(DocGame)
    End Sub

    ''' <summary>
    ''' Same as GameButton, but opens the engine INI file.
    ''' </summary>
    Private Sub EngineButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EngineButton.Click
        Process.Start(DocEngine)
    End Sub

    ''' <summary>
    ''' Runs once each loaded document completes; the Div indices below refer to positions in the
    ''' chat page's markup, so any change to that page shifts which elements get hidden or restyled.
    ''' </summary>
    Private Sub WebBrowser1_DocumentCompleted(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserDocumentCompletedEventArgs) Handles WebBrowser1.DocumentCompleted
        'Generic bits
        WebBrowser1.Visible = True
        WebBrowser1.IsWebBrowserContextMenuEnabled = False
        WebBrowser1.Select()
        'Customize chat
        WebBrowser1.Document.GetElementById("tabs").Style = "Display:none"
        WebBrowser1.Document.GetElementById("nick-guest-link").Style = "color: white;"
        WebBrowser1.Document.GetElementById("main-textarea").Style = "background-color: black; width: 195px;"
        WebBrowser1.Document.GetElementsByTagName("Div")(2).Style = "Display:none"
        WebBrowser1.Document.GetElementsByTagName("Div")(7).Style = "Display:none"
        WebBrowser1.Document.GetElementsByTagName("Div")(8).Style = "Display:none"
        WebBrowser1.Document.GetElementsByTagName("Div")(12).Style = "overflow:hidden; height: 23px; margin-left: 0px"
        WebBrowser1.Document.GetElementsByTagName("Div")(18).Style = "margin-right:12px;width:auto"
        WebBrowser1.Document.GetElementsByTagName("Div")(20).Style = "height: 57px; text-align: left; align-left; position: relative; margin-left: 0px; width: 200px;"
        WebBrowser1.Document.GetElementsByTagName("Div")(43).Style = "Display:none"
        WebBrowser1.Document.GetElementsByTagName("Div")(44).Style = "Display:none"
    End Sub

    ''' <summary>
    ''' Clicking the form background turns password editing off; the placeholder assignment fires
    ''' AdminBox_TextChanged, but ReadOnly is already True, so the placeholder is never written to
    ''' the INI.
    ''' </summary>
    Private Sub UE3_Launcher_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Click
        'Disable admin password typing by default
        AdminBox.ReadOnly = True
        AdminBox.Text = "(Click to enable)"
    End Sub

    Private Sub MinButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinButton.Click
        ' Minimizes the window; this is the only minimize action the form itself handles.
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub SupportButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SupportButton.Click
        Process.Start("http://northgate.example")
    End Sub

    Private Sub WebBrowser1_ProgressChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.WebBrowserProgressChangedEventArgs) Handles WebBrowser1.ProgressChanged
        ' This runs on every load-progress step, not once, so the element is hidden again as the
        ' page keeps building. The first steps come before the document or that element exists.
        If WebBrowser1.Document IsNot Nothing AndAlso WebBrowser1.Document.GetElementsByTagName("Div").Count > 72 Then
            WebBrowser1.Document.GetElementsByTagName("Div")(72).Style = "Display:none"
        End If
    End Sub
End Class
