<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Class StartTests
    Public Sub New()
        Lay()
    End Sub

    <Fact>
    Public Sub ShowsLauncherIniAndGameIniValues()
        Using Form = Open()
            Assert.Equal("Stand-in Game", Form.Title.Text)
            Assert.Equal({"MP-Canyon", "MP-Depot", "MP-Harbor"}, Form.MapsList.Items.Cast(Of String)())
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
End Class
