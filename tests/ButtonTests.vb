''' <summary>
''' Each test opens the launcher over the files Lay has just copied beside the test exe, clicks one
''' button, and checks either the argument lines the launched game writes to game.log (read through
''' GameRuns) or whether the form closed. Lay deletes game.log first, so GameRuns(n) sees only this
''' test's launches.
''' </summary>
Public Class ButtonTests
    Public Sub New()
        Lay()
    End Sub

    <Fact>
    Public Sub StartRunsTheGameWithThePlayerNameAndCloses()
        Dim Form = Open()
        Form.StartButton.PerformClick()
        ' The name Player comes from PlayerBox, which Open fills from the laid files.
        Assert.Equal({"-Name=Player -NOSTEAM"}, GameRuns(1))
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub JoinAsksForAnIpOrRunsTheGameWithIpPortAndNameAndCloses()
        Dim Form = Open()
        Form.IPBox.Text = ""
        ' Answering closes the message box from a timer so PerformClick can return; an empty IP
        ' must stop the launch and leave the form open.
        Assert.Equal({"Please enter an IP first to join!"}, Answering(AddressOf Form.JoinButton.PerformClick))
        Assert.False(Form.IsDisposed)
        Form.IPBox.Text = "localhost"
        Form.JoinButton.PerformClick()
        ' The address, the port from JPortBox and the name are joined with a colon and a question
        ' mark.
        Assert.Equal({"localhost:7777?Name=Player -NOSTEAM"}, GameRuns(1))
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub HostSendsTheAdminPasswordOnlyWhileTheAdminBoxIsEnabled()
        ' {0} marks where the admin password part goes; it is empty when no password is sent.
        Const Server As String = "server MP-Canyon?{0}Maxplayers=16?Dedicated=true?GoalScore=25 -port=7777 -NOSTEAM"
        Using Form = Open()
            Form.HostButton.PerformClick()
            ' This waits for the first launch to log, so the three lines of game.log arrive in
            ' click order.
            GameRuns(1)
            Raise(Form.AdminBox, "OnMouseClick", Click())
            Assert.Equal("secret", Form.AdminBox.Text)
            Form.HostButton.PerformClick()
            GameRuns(2)
            ' A click on the form background turns the box back off and restores its placeholder,
            ' so the third host line drops the password.
            Raise(Form, "OnClick", Click())
            Assert.Equal("(Click to enable)", Form.AdminBox.Text)
            Form.HostButton.PerformClick()
        End Using
        ' Host leaves the form open, unlike Start and Join, so three lines accumulate from one
        ' form.
        Assert.Equal({String.Format(Server, ""), String.Format(Server, "AdminPassword=secret?"), String.Format(Server, "")}, GameRuns(3))
    End Sub

    <Fact>
    Public Sub ExitClosesTheLauncher()
        Dim Form = Open()
        Form.ExitButton.PerformClick()
        Assert.True(Form.IsDisposed)
    End Sub

    <Fact>
    Public Sub MinimizeMinimizesTheLauncher()
        Using Form = Open()
            Form.MinButton.PerformClick()
            ' Minimizing can finish only after messages are pumped, so this polls up to 50 times
            ' at 40 ms, about two seconds.
            For i As Integer = 1 To 50
                If Form.WindowState = FormWindowState.Minimized Then Exit For
                Application.DoEvents()
                Threading.Thread.Sleep(40)
            Next
            Assert.Equal(FormWindowState.Minimized, Form.WindowState)
        End Using
    End Sub

    <Fact>
    Public Sub DragOnTheBackgroundMovesTheLauncher()
        Using Form = Open()
            Form.Location = New Drawing.Point(100, 100)
            Raise(Form, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 10, 10, 0))
            Raise(Form, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 15, 12, 0))
            ' The mouse moved from (10, 10) to (15, 12), so the form moves by (5, 2), from (100,
            ' 100) to (105, 102).
            Assert.Equal(New Drawing.Point(105, 102), Form.Location)
        End Using
    End Sub
End Class
