''' <summary>
''' Drives the user tab through DemoHarness.Run, pressing its buttons and checking the status text
''' each press yields, the grid cells and the text boxes. Each test connects first. Every later step
''' relies on the terminal state left by the earlier ones: user 5 must be added before it can be
''' listed, read back and deleted, and the 99 uploaded users must exist before clearing them empties
''' the list.
''' </summary>
Public Class UserTabTests
    <Fact>
    Public Sub AddListDetailsDeleteUser()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            h.SetText("ur_TextBoxUserId", "5")
                            ' Only the user id is filled in, so the add is refused before the
                            ' group id is even looked at.
                            Assert.Equal("Error: Enter User Id,User Name and Group Id ", h.Click("ButtonAddUser"))
                            h.SetText("ur_TextBoxUserName", "Ann")
                            h.SetText("ur_TextBoxGId", "x")
                            Assert.Equal("Error: Group Id should be integer type", h.Click("ButtonAddUser"))
                            h.SetText("ur_TextBoxGId", "1")
                            ' Typed a character at a time at the cursor.
                            For Each c As Char In "12 34"
                                h.Ctl(Of TextBox)("ur_TextBoxCard").SelectedText = c
                            Next
                            ' The space in "12 34" is not kept, so only the four digits remain in
                            ' the card box.
                            Assert.Equal("1234", h.Ctl(Of TextBox)("ur_TextBoxCard").Text)
                            Assert.Equal("Done: Success", h.Click("ButtonAddUser"))

                            Assert.Equal("Done: Success", h.Click("ButtonGetUserList"))
                            Assert.Equal("Ann", h.Cell(0, "UserName"))

                            ' Name and card are blanked so the asserts below can pass only if the
                            ' details request refills them from user id 5.
                            h.SetText("ur_TextBoxUserName", "")
                            h.SetText("ur_TextBoxCard", "")
                            Assert.Equal("Done: Success", h.Click("ButtonGetUserDetails"))
                            Assert.Equal("Ann", h.Ctl(Of TextBox)("ur_TextBoxUserName").Text)
                            Assert.Equal("1234", h.Ctl(Of TextBox)("ur_TextBoxCard").Text)

                            Assert.Equal("Done: Success", h.Click("ButtonDeleteUser"))
                            ' A second delete of the same id reports that it no longer exists.
                            Assert.Equal("Error: UserId 5 does not exist", h.Click("ButtonDeleteUser"))
                        End Sub)
    End Sub

    <Fact>
    Public Sub UploadThenClearUsers()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            Assert.Equal("Done: Success", h.Click("btnUploadUsers"))
                            h.Click("ButtonGetUserList")
                            ' The upload yields ids 1 to 99 in order; the grid's blank new-entry
                            ' row is left out of the comparison.
                            Assert.Equal(Enumerable.Range(1, 99).Select(Function(i) CStr(i)), h.Grid.Rows.Cast(Of DataGridViewRow)().Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("UserId").Value)))
                            Assert.Equal("U", h.Cell(0, "AccessLevel"))
                            Assert.Equal("Card/Finger/Face", h.Cell(0, "AuthMode"))
                            Assert.Equal("Done: Success", h.Click("ButtonClearUsers"))
                            Assert.Equal("Error: No Data received", h.Click("ButtonGetUserList"))
                        End Sub)
    End Sub
End Class
