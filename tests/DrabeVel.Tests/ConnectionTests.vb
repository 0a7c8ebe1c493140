Public Class ConnectionTests
    <Fact>
    Public Sub ConnectDisconnectAndPassword()
        DemoHarness.Run(Sub(h)
                            h.SetText("TextBoxIpAdd", "127.0.0.1")
                            h.SetText("TextBoxPort", "port")
                            Assert.Equal("Error: Port should be an integer", h.Click("ButtonConnect"))
                            h.Connect()
                            Assert.Equal("Connected", h.Ctl(Of Label)("LabelStatus").Text)
                            h.SetText("TextBoxComPwd", "1234567")
                            Assert.Equal("Error: Password must be 6 digit.", h.Click("ButtonComPwd"))
                            h.SetText("TextBoxComPwd", "")
                            Assert.Equal("Done: Done.", h.Click("ButtonComPwd"))
                            Assert.Equal("Done: Disconnected", h.Click("ButtonDisconnect"))
                            Assert.Equal("Disconnected", h.Ctl(Of Label)("LabelStatus").Text)
                        End Sub)
    End Sub

    <Fact>
    Public Sub PunchShowsAndStatusClears()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            h.Click("ButtonGetUserList")
                            h.Terminal.Punch("77")
                            Dim until As DateTime = DateTime.Now.AddSeconds(5)
                            While Not h.Status.Contains("UserId -: 77") AndAlso DateTime.Now < until
                                Application.DoEvents()
                            End While
                            Assert.Contains("server Message: UserId -: 77", h.Status)
                            h.Ctl(Of RichTextBox)("RichTextBoxStatus").ContextMenuStrip.Items("ClearToolStripMenuItem").PerformClick()
                            Assert.Equal("", h.Status)
                        End Sub)
    End Sub
End Class
