' Edits the weekly time zones of one group on a remote device. The dialog fetches the group's
' entries through the TCP client when it loads and lays them out in a grid, with one column per
' weekday and one row per property of the entry type. The user fills or clears the selected cells
' from menu items. On OK, reflection rebuilds the entries from the grid and sends them back.
' GroupId and TcpClient must be set before the form is shown, because Load fetches straight away,
' and m_GroupTimezonesList carries the entries between fetch, display and save.
Imports GalneNia

Public Class GroupTimezones

    Dim m_groupId As Integer = 0
    Dim m_groupCode As String = ""
    ''' <summary>
    ''' Replaced through the TcpClient property; both the fetch and the update go through whichever
    ''' client is held here.
    ''' </summary>
    Dim mClient As New GalneNiaTcpClient
    Dim m_GroupTimezonesList As New List(Of GalneNiaGroupTimezones)

    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click
        ' saveTimezones returns 0 only when the update succeeds, so the dialog stays open after a
        ' failed save and the edits are kept.
        If saveTimezones() = 0 Then
            Me.DialogResult = System.Windows.Forms.DialogResult.OK
            Me.Close()
        End If
    End Sub

    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Public Property GroupId As Integer
        Get
            Return m_groupId
        End Get
        Set(ByVal value As Integer)
            m_groupId = value
        End Set
    End Property

    Public Property GroupCode As String
        Get
            Return m_groupCode
        End Get
        Set(ByVal value As String)
            m_groupCode = value
        End Set
    End Property

    Public Property TcpClient As GalneNiaTcpClient
        Get
            Return mClient
        End Get
        Set(ByVal value As GalneNiaTcpClient)
            mClient = value
        End Set
    End Property

    Private Sub GroupTimezones_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The Integer result converts to Boolean, so 0 means success and continues, while 2 from a
        ' failed fetch counts as True and closes the form.
        If loadTimezones() Then
            Me.Close()
        End If

        txtGroupId.Text = m_groupId
        txtGroupCode.Text = m_groupCode

    End Sub

    Public Function loadTimezones() As Integer
        Dim result As Integer = 0
        Dim Err As New GalneNiaErrorClass

        Err = mClient.getGroupTimezones(m_groupId, m_GroupTimezonesList)

        If (Err.errType = GalneNiaErrorClass.ErrorType.SUCCESS) Then
            displayTimeZones(m_GroupTimezonesList)
        Else
            result = 2
            MessageBox.Show(Err.msg, "Fetch Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Return result
    End Function

    Public Sub displayTimeZones(ByVal timeZoneList As List(Of GalneNiaGroupTimezones))

        Dim x, i As Integer
        Dim prop As System.Reflection.PropertyInfo() = Nothing

        DGVTimezones.Columns.Clear()
        ' Column names "1" to "7" are the Day values, so a fetched entry is placed by matching
        ' Day.ToString to a column name, and saveTimezones parses them back with CInt.
        DGVTimezones.Columns.Add("1", "Mon")
        DGVTimezones.Columns.Add("2", "Tue")
        DGVTimezones.Columns.Add("3", "Wed")
        DGVTimezones.Columns.Add("4", "Thu")
        DGVTimezones.Columns.Add("5", "Fri")
        DGVTimezones.Columns.Add("6", "Sat")
        DGVTimezones.Columns.Add("7", "Sun")

        Dim obj As New GalneNiaGroupTimezones
        prop = obj.GetType().GetProperties()
        ' The grid has one row per property of GalneNiaGroupTimezones, and each row header holds
        ' the property name. saveTimezones looks properties up by that header text, so the headers
        ' must stay unchanged.
        DGVTimezones.Rows.Add(prop.Length)

        For x = 0 To prop.Length - 1
            DGVTimezones.Rows(x).HeaderCell.Value = prop(x).Name
        Next

        ' Reads at most seven entries, one per column, and stops early when the list is shorter;
        ' cells of days with no entry stay empty.
        For i = 0 To (DGVTimezones.Columns.Count - 1)
            If (i >= timeZoneList.Count) Then
                Exit For
            End If
            x = 0
            prop = timeZoneList.Item(i).GetType().GetProperties()
            While (x < prop.Length)
                DGVTimezones.Rows(x).Cells(timeZoneList.Item(i).Day.ToString).Value = prop(x).GetValue(timeZoneList(i), Nothing)
                x += 1
            End While
        Next

        ' The first two property rows are hidden but stay in the grid, so saveTimezones still
        ' reads them.
        DGVTimezones.Rows(0).Visible = False
        DGVTimezones.Rows(1).Visible = False

        DGVTimezones.RowHeadersWidth = 90

    End Sub

    Public Function saveTimezones() As Integer
        Dim Err As GalneNiaErrorClass
        Dim result As Integer = 0

        m_GroupTimezonesList.Clear()

        ' The grid builds one object per column, so every save sends seven entries, each under this
        ' group and its column's day, also for a day the device did not return.
        For i As Integer = 0 To DGVTimezones.Columns.Count - 1
            Dim obj As New GalneNiaGroupTimezones
            obj.GroupId = m_groupId
            obj.Day = CInt(DGVTimezones.Columns(i).Name)
            For j As Integer = 0 To DGVTimezones.Rows.Count - 1
                ' The row header holds a property name, so each row maps back to the matching
                ' property of the new object.
                Dim pinfo As System.Reflection.PropertyInfo = obj.GetType().GetProperty(DGVTimezones.Rows(j).HeaderCell.Value.ToString)
                Try
                    ' Every cell value is converted from its text, so "08:30" can be stored in a
                    ' property of a matching type. An empty cell or a failed conversion throws,
                    ' the empty Catch ignores it, and that property keeps its default.
                    pinfo.SetValue(obj, Convert.ChangeType(DGVTimezones.Rows(j).Cells(i).Value.ToString, pinfo.PropertyType), Nothing)
                Catch ex As Exception
                End Try
            Next

            m_GroupTimezonesList.Add(obj)
        Next

        Err = mClient.updateGroupTimezones(m_GroupTimezonesList)

        If (Err.errType = GalneNiaErrorClass.ErrorType.SUCCESS) Then
            MessageBox.Show("Time zones update successfully", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            result = 1
            MessageBox.Show(Err.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If

        Return result

    End Function

    Private Sub AssignTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AssignTimeToolStripMenuItem.Click

        If DGVTimezones.SelectedCells.Count > 0 Then

            Dim frm As New frmAssignTime
            If (frm.ShowDialog() = Windows.Forms.DialogResult.OK) Then
                For Each cell As DataGridViewCell In DGVTimezones.SelectedCells
                    ' Writes 24-hour text, so 2:05 PM becomes "14:05", and the same value goes
                    ' into every selected cell, across days and rows.
                    cell.Value = frm.selectedTime.ToString("HH:mm")
                Next
            End If
            frm.Dispose()
        End If

    End Sub

    Private Sub ClearTimeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearTimeToolStripMenuItem.Click
        If DGVTimezones.SelectedCells.Count > 0 Then

            For Each cell As DataGridViewCell In DGVTimezones.SelectedCells
                ' Clearing writes "00:00" instead of leaving the cell empty, so the cell still
                ' holds a time value when saveTimezones reads it.
                cell.Value = "00:00"
            Next
        End If
    End Sub

End Class
