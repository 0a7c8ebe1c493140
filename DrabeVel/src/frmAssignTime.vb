''' <summary>
''' Lets the user pick a date and time, with the picker starting at the current moment. OK copies
''' the picker value into selectedTime and returns DialogResult.OK. Cancel returns Cancel and leaves
''' selectedTime unset, so read it only after OK.
''' </summary>
Public Class frmAssignTime

    Public selectedTime As DateTime

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        selectedTime = DateTimePicker1.Value
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub frmAssignTime_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        DateTimePicker1.Value = Date.Now
    End Sub
End Class
