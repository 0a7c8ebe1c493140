''' <summary>
''' Covers group and function management on the demo form. Each test first checks that a non-integer
''' id is refused, then adds, updates, lists in the grid and deletes, comparing the exact message
''' each button raises. The time-zone test sets DialogHandler twice: the first pass edits the
''' group's time-zone dialog and the nested time picker it opens; the second pass reopens the
''' dialog, reads back what was saved and cancels.
''' </summary>
Public Class GroupTabTests
    <Fact>
    Public Sub AddUpdateListDeleteGroup()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            h.SetText("gr_TextBoxGId", "x")
                            h.SetText("gr_TextBoxGroupCode", "G1")
                            Assert.Equal("Error: Group Id should be integer type", h.Click("ButtonAddGroup"))
                            h.SetText("gr_TextBoxGId", "1")
                            Assert.Equal("Done: Success", h.Click("ButtonAddGroup"))
                            h.SetText("gr_TextBoxDescrpt", "Night")
                            Assert.Equal("Done: Success", h.Click("ButtonUpdateGroup"))
                            Assert.Equal("Done: Success", h.Click("ButtonGetGroups"))
                            ' The description updated above appears in grid row 0.
                            Assert.Equal("Night", h.Cell(0, "Description"))
                            h.SetText("gr_TextBoxGId", "x")
                            Assert.Equal("Error: Group Id should be integer type", h.Click("ButtonDeleteGroup"))
                            h.SetText("gr_TextBoxGId", "1")
                            Assert.Equal("Done: Success", h.Click("ButtonDeleteGroup"))
                            ' Once the only group is deleted, listing reports no data, with no
                            ' extra text.
                            Assert.Equal("Error: No Data received", h.Click("ButtonGetGroups"))
                        End Sub)
    End Sub

    <Fact>
    Public Sub TimezonesDialogAssignsClearsAndSaves()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            h.SetText("gr_TextBoxGId", "2")
                            h.SetText("gr_TextBoxGroupCode", "G2")
                            h.Click("ButtonAddGroup")
                            Dim days As Integer = 0
                            Dim saved As String = ""
                            h.DialogHandler = Sub(dialog)
                                                  ' The Assign menu item opens this nested dialog. It
                                                  ' gets 08:30 and OK, and DialogHandler serves it as
                                                  ' well because the timer posts each new dialog to
                                                  ' the handler.
                                                  If TypeOf dialog Is DrabeVel.frmAssignTime Then
                                                      h.Ctl(Of DateTimePicker)("DateTimePicker1", dialog).Value = New DateTime(2030, 1, 1, 8, 30, 0)
                                                      h.Click("OK_Button", dialog)
                                                      Return
                                                  End If
                                                  Dim grid As DataGridView = h.Ctl(Of DataGridView)("DGVTimezones", dialog)
                                                  ' Each column is one day of the week, so seven are
                                                  ' expected.
                                                  days = grid.Columns.Count
                                                  ' Selection is cleared first so each menu item acts
                                                  ' on exactly one cell: row 2 is assigned and row 3
                                                  ' is cleared.
                                                  grid.ClearSelection()
                                                  grid.Rows(2).Cells(0).Selected = True
                                                  grid.ContextMenuStrip.Items("AssignTimeToolStripMenuItem").PerformClick()
                                                  grid.ClearSelection()
                                                  grid.Rows(3).Cells(0).Selected = True
                                                  grid.ContextMenuStrip.Items("ClearTimeToolStripMenuItem").PerformClick()
                                                  ' Clicking OK in the dialog saves it; the box that
                                                  ' raises is returned through the dialog's own Click.
                                                  saved = h.Click("OK_Button", dialog)
                                              End Sub
                            h.Click("ButtonGroupTimezones")
                            Assert.Equal(7, days)
                            Assert.Equal("Done: Time zones update successfully", saved)

                            Dim inTime As String = ""
                            Dim outTime As String = ""
                            h.DialogHandler = Sub(dialog)
                                                  Dim grid As DataGridView = h.Ctl(Of DataGridView)("DGVTimezones", dialog)
                                                  inTime = CStr(grid.Rows(2).Cells(0).Value)
                                                  ' The dialog is reopened from saved data, so row 2
                                                  ' shows the assigned time and the cleared row 3
                                                  ' shows 00:00.
                                                  outTime = CStr(grid.Rows(3).Cells(0).Value)
                                                  ' Cancel closes the dialog without saving again.
                                                  h.Click("Cancel_Button", dialog)
                                              End Sub
                            h.Click("ButtonGroupTimezones")
                            Assert.Equal("08:30", inTime)
                            Assert.Equal("00:00", outTime)
                        End Sub)
    End Sub

    <Fact>
    Public Sub AddUpdateListDeleteFunction()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            h.SetText("fun_TextBoxFunId", "x")
                            h.SetText("fun_TextBoxFunCode", "IN")
                            ' A non-integer function id is refused before anything is added.
                            Assert.Equal("Error: Function Id should be an integer", h.Click("fun_ButtonAddFun"))
                            h.SetText("fun_TextBoxFunId", "3")
                            Assert.Equal("Done: Success", h.Click("fun_ButtonAddFun"))
                            h.SetText("fun_TextBoxFunCode", "OUT")
                            Assert.Equal("Done: Success", h.Click("ButtonUpdateFun"))
                            Assert.Equal("Done: Success", h.Click("ButtonGetFunctions"))
                            ' The grid shows the updated code, OUT, in row 0.
                            Assert.Equal("OUT", h.Cell(0, "Code"))
                            Assert.Equal("Done: Success", h.Click("fun_ButtonDelete"))
                            ' A second delete of the same id fails, naming id 3 as missing.
                            Assert.Equal("Error: FunctionId 3 does not exist", h.Click("fun_ButtonDelete"))
                        End Sub)
    End Sub
End Class
