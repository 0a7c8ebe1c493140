''' <summary>
''' Checks the terminal's user records through the client: batch upload, counts and lists with and
''' without a group filter, details of one user, deletion by id, the last-deleted time, and clearing
''' ordinary users apart from admins. Users come from TerminalFixture.User, which names them "User "
''' &amp; id, and each test starts from an empty terminal of its own.
''' </summary>
Public Class UserTests
    <Fact>
    Public Sub UploadCountAndListInBatches()
        Using t As New TerminalFixture()
            Dim users As New List(Of GalneNiaUser)
            For i As Integer = 1 To 12
                ' Users 1 to 3 go into group 2 and 4 to 12 into group 1, giving the counts 12, 3
                ' and 9 below.
                users.Add(TerminalFixture.User(CStr(i), If(i <= 3, 2, 1)))
            Next
            TerminalFixture.Ok(t.Client.uploadUserList(users))
            Dim count As Integer
            TerminalFixture.Ok(t.Client.getUsersCount(count))
            Assert.Equal(12, count)
            TerminalFixture.Ok(t.Client.getUsersCount(count, 2))
            Assert.Equal(3, count)

            Dim list As New List(Of GalneNiaUser)
            TerminalFixture.Ok(t.Client.getUsersList(list))
            ' The list comes back in upload order, with a TimeStamp filled in by the terminal
            ' since User sets none.
            Assert.Equal(Enumerable.Range(1, 12).Select(Function(i) CStr(i)), list.Select(Function(u) u.UserId))
            Assert.Equal("User 1", list(0).UserName)
            Assert.False(String.IsNullOrEmpty(list(0).TimeStamp))
            Dim groupList As New List(Of GalneNiaUser)
            TerminalFixture.Ok(t.Client.getUsersList(groupList, 1))
            Assert.Equal(9, groupList.Count)
        End Using
    End Sub

    <Fact>
    Public Sub EmptyTerminalListsNoRecord()
        Using t As New TerminalFixture()
            Dim list As New List(Of GalneNiaUser)
            Assert.Equal(GalneNiaErrorClass.ErrorType.NORECODRFOUND, t.Client.getUsersList(list).errType)
        End Using
    End Sub

    <Fact>
    Public Sub DetailsOfKnownAndUnknownUser()
        Using t As New TerminalFixture()
            Dim sent As GalneNiaUser = TerminalFixture.User("7", 3)
            ' A card is set so the details read can be seen carrying it back.
            sent.Card = "1234"
            t.Client.uploadUserList(New List(Of GalneNiaUser) From {sent})
            Dim user As New GalneNiaUser
            TerminalFixture.Ok(t.Client.getUserDetails("7", user))
            Assert.Equal("User 7", user.UserName)
            Assert.Equal(3, user.GId)
            Assert.Equal("1234", user.Card)
            Assert.Equal(GalneNiaErrorClass.ErrorType.USER_DOESNOT_EXIST, t.Client.getUserDetails("8", New GalneNiaUser).errType)
        End Using
    End Sub

    <Fact>
    Public Sub IdListAndDelete()
        Using t As New TerminalFixture()
            t.Client.uploadUserList(New List(Of GalneNiaUser) From {TerminalFixture.User("1"), TerminalFixture.User("2")})
            Dim stamp As DateTime
            ' Before any deletion there is no last-deleted time to report.
            Assert.Equal(GalneNiaErrorClass.ErrorType.NORECODRFOUND, t.Client.getLastDeletedUserTime(stamp).errType)
            TerminalFixture.Ok(t.Client.deleteUser("1"))
            Assert.Equal(GalneNiaErrorClass.ErrorType.USER_DOESNOT_EXIST, t.Client.deleteUser("1").errType)
            Dim ids As New List(Of String)
            TerminalFixture.Ok(t.Client.getUserIdList(ids))
            Assert.Equal({"2"}, ids)
            TerminalFixture.Ok(t.Client.getLastDeletedUserTime(stamp))
            ' The time lies within a minute of now, bracketing the delete just made.
            Assert.InRange(stamp, DateTime.Now.AddMinutes(-1), DateTime.Now.AddMinutes(1))
        End Using
    End Sub

    <Fact>
    Public Sub ClearUsersKeepsAdminsAndClearAdminRemovesThem()
        Using t As New TerminalFixture()
            ' User 2 has access level "A", which clearUsers keeps and clearAdmin removes.
            t.Client.uploadUserList(New List(Of GalneNiaUser) From {TerminalFixture.User("1"), TerminalFixture.User("2", 0, "A")})
            TerminalFixture.Ok(t.Client.clearUsers())
            Dim ids As New List(Of String)
            t.Client.getUserIdList(ids)
            Assert.Equal({"2"}, ids)
            TerminalFixture.Ok(t.Client.clearAdmin())
            ' The same list is reused; Assert.Empty passes only if the call drops the earlier "2"
            ' before filling it.
            t.Client.getUserIdList(ids)
            Assert.Empty(ids)
        End Using
    End Sub
End Class
