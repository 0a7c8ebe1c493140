''' <summary>
''' Exercises the terminal's group, group timezone and function records through the client: add,
''' update, list and delete, with the error each reports on a duplicate or missing id. Every test
''' uses its own TerminalFixture, so each list read holds only what that test added.
''' </summary>
Public Class GroupTests
    <Fact>
    Public Sub AddUpdateListDeleteGroup()
        Using t As New TerminalFixture()
            TerminalFixture.Ok(t.Client.addGroup(New GalneNiaGroup With {.GroupId = 5, .Code = "G5", .Description = "Day shift"}))
            ' The duplicate is found by GroupId alone; a different Code does not make it a new
            ' group.
            Assert.Equal(GalneNiaErrorClass.ErrorType.GROUP_EXISTS, t.Client.addGroup(New GalneNiaGroup With {.GroupId = 5, .Code = "X"}).errType)
            TerminalFixture.Ok(t.Client.updateGroup(New GalneNiaGroup With {.GroupId = 5, .Code = "G5", .Description = "Night shift"}))
            Dim groups As New List(Of GalneNiaGroup)
            TerminalFixture.Ok(t.Client.getGroupList(groups))
            Assert.Equal("Night shift", groups.Single().Description)
            TerminalFixture.Ok(t.Client.deleteGroup(5))
            Assert.Equal(GalneNiaErrorClass.ErrorType.GROUP_DOESNOT_EXIST, t.Client.deleteGroup(5).errType)
            ' After deletion an update is refused too, not turned into an add.
            Assert.Equal(GalneNiaErrorClass.ErrorType.GROUP_DOESNOT_EXIST, t.Client.updateGroup(New GalneNiaGroup With {.GroupId = 5}).errType)
        End Using
    End Sub

    <Fact>
    Public Sub GroupTimezonesReadAndUpdate()
        Using t As New TerminalFixture()
            t.Client.addGroup(New GalneNiaGroup With {.GroupId = 1, .Code = "G1", .Description = ""})
            Dim zones As New List(Of GalneNiaGroupTimezones)
            TerminalFixture.Ok(t.Client.getGroupTimezones(1, zones))
            ' A group comes with one timezone entry per day, Day 1 to 7, each closing at 23:59
            ' until changed.
            Assert.Equal(Enumerable.Range(1, 7), zones.Select(Function(z) z.Day))
            Assert.All(zones, Sub(z) Assert.Equal("23:59", z.OutTime1))
            ' Index 2 is Day 3; only its InTime1 changes before the whole list is sent back.
            zones(2).InTime1 = "08:30"
            TerminalFixture.Ok(t.Client.updateGroupTimezones(zones))
            Dim again As New List(Of GalneNiaGroupTimezones)
            t.Client.getGroupTimezones(1, again)
            Assert.Equal("08:30", again(2).InTime1)
            Assert.Equal(GalneNiaErrorClass.ErrorType.GROUP_DOESNOT_EXIST, t.Client.getGroupTimezones(9, New List(Of GalneNiaGroupTimezones)).errType)
        End Using
    End Sub

    <Fact>
    Public Sub AddUpdateListDeleteFunction()
        Using t As New TerminalFixture()
            TerminalFixture.Ok(t.Client.addFunction(New GalneNiaFunction With {.FunctionId = 3, .Code = "IN", .Description = "Check in", .IsDefault = 1, .GId = 2}))
            ' Only FunctionId is set, yet it still clashes with function 3.
            Assert.Equal(GalneNiaErrorClass.ErrorType.FUNCTION_EXISTS, t.Client.addFunction(New GalneNiaFunction With {.FunctionId = 3}).errType)
            ' The update carries no IsDefault or GId; only the Code is checked afterwards.
            TerminalFixture.Ok(t.Client.updateFunction(New GalneNiaFunction With {.FunctionId = 3, .Code = "OUT", .Description = "Check out"}))
            Dim funs As New List(Of GalneNiaFunction)
            TerminalFixture.Ok(t.Client.getFunctionList(funs))
            Assert.Equal("OUT", funs.Single().Code)
            TerminalFixture.Ok(t.Client.deleteFunction(3))
            Assert.Equal(GalneNiaErrorClass.ErrorType.FUNCTION_DOESNOT_EXIST, t.Client.deleteFunction(3).errType)
        End Using
    End Sub
End Class
