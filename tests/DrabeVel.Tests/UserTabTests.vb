Public Class UserTabTests
    <Fact>
    Public Sub AddListDetailsDeleteUser()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            h.SetText("ur_TextBoxUserId", "5")
                            Assert.Equal("Error: Enter User Id,User Name and Group Id ", h.Click("ButtonAddUser"))
                            h.SetText("ur_TextBoxUserName", "Ann")
                            h.SetText("ur_TextBoxGId", "x")
                            Assert.Equal("Error: Group Id should be integer type", h.Click("ButtonAddUser"))
                            h.SetText("ur_TextBoxGId", "1")
                            h.SetText("ur_TextBoxCard", "12 34")
                            Assert.Equal("1234", h.Ctl(Of TextBox)("ur_TextBoxCard").Text)
                            Assert.Equal("Done: Success", h.Click("ButtonAddUser"))

                            Assert.Equal("Done: Success", h.Click("ButtonGetUserList"))
                            Assert.Equal("Ann", h.Cell(0, "UserName"))

                            h.SetText("ur_TextBoxUserName", "")
                            h.SetText("ur_TextBoxCard", "")
                            Assert.Equal("Done: Success", h.Click("ButtonGetUserDetails"))
                            Assert.Equal("Ann", h.Ctl(Of TextBox)("ur_TextBoxUserName").Text)
                            Assert.Equal("1234", h.Ctl(Of TextBox)("ur_TextBoxCard").Text)

                            Assert.Equal("Done: Success", h.Click("ButtonDeleteUser"))
                            Assert.Equal("Error: UserId 5 does not exist", h.Click("ButtonDeleteUser"))
                        End Sub)
    End Sub

    <Fact>
    Public Sub UploadThenClearUsers()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            Assert.Equal("Done: Success", h.Click("btnUploadUsers"))
                            h.Click("ButtonGetUserList")
                            Assert.Equal({"1", "2", "3", "4", "5"}, Enumerable.Range(0, 5).Select(Function(i) h.Cell(i, "UserId")))
                            Assert.Equal("Done: Success", h.Click("ButtonClearUsers"))
                            Assert.Equal("Error: No Data received", h.Click("ButtonGetUserList"))
                        End Sub)
    End Sub
End Class
