Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the real demo form on its own UI thread against a terminal stand-in. A WinForms Timer
''' closes each message box, keeping its caption and text, and hands other dialogs to the test.
''' </summary>
Public Class DemoHarness
    ''' <summary>
    ''' Start(0) returns the port that Connect later types into the form.
    ''' </summary>
    Public ReadOnly Terminal As New TerminalStandIn()
    Public ReadOnly Port As Integer
    Public Form As Form
    ''' <summary>
    ''' Each closed message box is recorded in order as caption, ": " and text; Click returns the
    ''' entries added during its own call.
    ''' </summary>
    Public ReadOnly Messages As New List(Of String)
    Public DialogHandler As Action(Of Form)
    ''' <summary>
    ''' Forms already dealt with. HashSet.Add returns False for a form already in the set, so a box
    ''' still open on the next tick is neither recorded twice nor handed to the dialog handler
    ''' again.
    ''' </summary>
    Private handled As New HashSet(Of Form)

    Public Sub New()
        Port = Terminal.Start(0)
    End Sub

    ''' <summary>
    ''' The script runs from the form's Shown event, so it executes on the UI thread with the form
    ''' visible. A failure is caught there and rethrown on the calling thread.
    ''' </summary>
    Public Shared Sub Run(ByVal script As Action(Of DemoHarness))
        Dim h As New DemoHarness()
        Dim failure As Exception = Nothing
        Dim ui As New Thread(Sub()
                                 h.Form = New DrabeVel.GalneNiaDemo()
                                 ' A WinForms Timer ticks through the message loop, so it keeps
                                 ' firing inside a modal box's loop and during Click's DoEvents.
                                 ' This is what closes the boxes that block PerformClick.
                                 Dim closer As New Windows.Forms.Timer With {.Interval = 100}
                                 AddHandler closer.Tick, AddressOf h.OnTick
                                 AddHandler h.Form.Shown, Sub()
                                                             Try
                                                                 script(h)
                                                             Catch ex As Exception
                                                                 failure = ex
                                                             End Try
                                                             ' Stopping the timer and closing the form ends
                                                             ' Application.Run, which lets the thread finish and
                                                             ' Join return.
                                                             closer.Stop()
                                                             h.Form.Close()
                                                         End Sub
                                 closer.Start()
                                 Application.Run(h.Form)
                             End Sub)
        ' WinForms and its common dialogs need a single-threaded apartment.
        ui.SetApartmentState(ApartmentState.STA)
        ui.Start()
        If Not ui.Join(30000) Then
            failure = New TimeoutException("The form did not finish")
        End If
        h.Terminal.Stop()
        If failure IsNot Nothing Then
            ' Keeps the original exception as the InnerException so its stack trace survives the
            ' rethrow.
            Throw New Exception(failure.Message, failure)
        End If
    End Sub

    Private Sub OnTick(ByVal sender As Object, ByVal e As EventArgs)
        ' The loop works on a copy because closing a form changes OpenForms during enumeration.
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            If open Is Form OrElse Not open.Visible OrElse Not handled.Add(open) Then
                Continue For
            End If
            ' A form with a private msgbox_text field is treated as a message box; its caption
            ' comes from Text.
            Dim text As FieldInfo = open.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If text IsNot Nothing Then
                Messages.Add(open.Text & ": " & CStr(text.GetValue(open)))
                open.Close()
            ElseIf DialogHandler IsNot Nothing Then
                ' Posted, so that this Tick ends and the timer keeps serving the dialogs it opens.
                Dim handler As Action(Of Form) = DialogHandler
                open.BeginInvoke(Sub() handler(open))
            End If
        Next
    End Sub

    Public Function Ctl(Of T As Control)(ByVal name As String, Optional ByVal owner As Control = Nothing) As T
        ' Find searches nested controls, and indexing with (0) throws if nothing matches, which
        ' fails the test. owner lets the method search inside dialogs.
        Return CType(If(owner, Form).Controls.Find(name, True)(0), T)
    End Function

    Public Sub SetText(ByVal name As String, ByVal text As String)
        Ctl(Of Control)(name).Text = text
    End Sub

    ''' <summary>
    ''' Shows the button's tab, clicks it, and gives back the message boxes it raised.
    ''' </summary>
    Public Function Click(ByVal name As String, Optional ByVal owner As Control = Nothing) As String
        Dim button As Button = Ctl(Of Button)(name, owner)
        Dim page As Control = button.Parent
        ' PerformClick raises Click only on a button that can be selected, and a button on a
        ' hidden tab page cannot be, so its tab page is selected first.
        While page IsNot Nothing AndAlso Not TypeOf page Is TabPage
            page = page.Parent
        End While
        If page IsNot Nothing Then
            CType(page.Parent, TabControl).SelectedTab = CType(page, TabPage)
        End If
        Dim before As Integer = Messages.Count
        button.PerformClick()
        ' DoEvents lets posted work and pending timer ticks run before the new messages are
        ' collected. The result is "" if no box appeared.
        Application.DoEvents()
        Return String.Join(" | ", Messages.Skip(before))
    End Function

    Public Sub Connect()
        SetText("TextBoxIpAdd", "127.0.0.1")
        SetText("TextBoxPort", Port.ToString())
        Assert.Equal("Done: Connected", Click("ButtonConnect"))
    End Sub

    Public ReadOnly Property Grid As DataGridView
        Get
            Return Ctl(Of DataGridView)("DataGridView")
        End Get
    End Property

    Public ReadOnly Property Status As String
        Get
            Return Ctl(Of RichTextBox)("RichTextBoxStatus").Text
        End Get
    End Property

    Public Function Cell(ByVal row As Integer, ByVal column As String) As String
        ' CStr turns a Nothing cell value into "".
        Return CStr(Grid.Rows(row).Cells(column).Value)
    End Function
End Class
