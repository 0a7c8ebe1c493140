Public Class ConnectionTests
    <Fact>
    Public Sub ConnectDisconnectAndPassword()
        DemoHarness.Run(Sub(h)
                            h.SetText("TextBoxIpAdd", "127.0.0.1")
                            h.SetText("TextBoxPort", "port")
                            ' A non-numeric port raises a single error box, and no connection is
                            ' made.
                            Assert.Equal("Error: Port should be an integer", h.Click("ButtonConnect"))
                            h.Connect()
                            Assert.Equal("Connected", h.Ctl(Of Label)("LabelStatus").Text)
                            h.SetText("TextBoxComPwd", "1234567")
                            ' A seven-digit communication password is refused by the form, while
                            ' an empty one is accepted.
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
                            ' The status box scrolls before the punches arrive; they are shown by the
                            ' form's own thread, so not while that thread is busy.
                            h.Ctl(Of RichTextBox)("RichTextBoxStatus").AppendText(String.Join(vbLf, Enumerable.Range(1, 60)) & vbLf)
                            For Each id In {"77", "78", "79"}
                                h.Terminal.Punch(id)
                            Next
                            ' The script runs on the form's UI thread, so it is blocked while it
                            ' sleeps. The assertion below checks that no punch was shown during
                            ' that time.
                            Threading.Thread.Sleep(1000)
                            Assert.DoesNotContain("UserId -: 77", h.Status)
                            ' Pumps messages for up to five seconds until the last punch appears.
                            ' Waiting for the last punch, 79, covers 77 as well.
                            Dim until As DateTime = DateTime.Now.AddSeconds(5)
                            While Not h.Status.Contains("UserId -: 79") AndAlso DateTime.Now < until
                                Application.DoEvents()
                            End While
                            Assert.Contains("server Message: UserId -: 77", h.Status)
                            Assert.Contains("server Message: UserId -: 79", h.Status)
                            ' Clearing goes through the context menu item, which leaves the box
                            ' with exactly empty text.
                            h.Ctl(Of RichTextBox)("RichTextBoxStatus").ContextMenuStrip.Items("ClearToolStripMenuItem").PerformClick()
                            Assert.Equal("", h.Status)
                        End Sub)
    End Sub
End Class
