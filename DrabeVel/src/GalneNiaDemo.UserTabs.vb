' Drives the demo form's operation tabs against the device client held in Client. Each button
' handler reads and checks the input boxes, calls one Client method, and passes the returned
' GalneNiaErrorClass to checkError, which shows a dialog and may log the failure. printTime and
' printMessage write to RichTextBoxStatus, with time-stamped lines around each call. Lists that
' come back are shown in DataGridView through the reflection-based loadTable, and the load*
' methods copy a fetched record or settings object into the matching controls. The API tab pages
' are enabled only after ConnectToHost succeeds and disabled again after a successful Disconnect.
Imports System.Reflection
Imports GalneNia

Partial Public Class GalneNiaDemo
    Inherits Form

#Region "user defined functions"

    ''' <summary>
    ''' Single reporting point for every client result. Success shows err.msg in an information
    ''' dialog without logging it, while failures are written to the status log and also shown as an
    ''' error dialog.
    ''' </summary>
    Private Sub checkError(ByVal err As GalneNiaErrorClass)
        Select Case err.errType
            Case GalneNiaErrorClass.ErrorType.SUCCESS
                MessageBox.Show(err.msg, "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            ' A connection failure uses fixed text rather than err.msg, so the library's own
            ' message for it is not shown.
            Case GalneNiaErrorClass.ErrorType.CONNECTION_ERROR
                printMessage("Error : Connection error.")
                MessageBox.Show("Connection Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Case Else
                printMessage("Error : " + err.msg)
                MessageBox.Show(err.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Select

    End Sub

    ''' <summary>
    ''' Called only after ConnectToHost reports SUCCESS. It swaps the two connection buttons so only
    ''' one is usable at a time.
    ''' </summary>
    Private Sub connectSignal()
        LabelStatus.Text = "Connected"
        printTime("Connected")
        ButtonConnect.Enabled = False
        ButtonDisconnect.Enabled = True
        ' Each child of TabControlAPIs is a tab page, so this enables every operation tab at once;
        ' disconnectSignal reverses it.
        For Each ctrl As Control In TabControlAPIs.Controls
            ctrl.Enabled = True
        Next
    End Sub
    Private Sub disconnectSignal()
        LabelStatus.Text = "Disconnected"
        printTime("Disconnected")
        ' Writes an empty line to separate this session's entries in the status log.
        printMessage("")
        ButtonConnect.Enabled = True
        ButtonDisconnect.Enabled = False
        For Each ctrl As Control In TabControlAPIs.Controls
            ctrl.Enabled = False
        Next
    End Sub

    'triggers
    Public Sub PunchTriggerMethod(ByVal sender As Object, ByVal message As String)
        ' May be raised off the UI thread, so the log write is queued onto the form's thread with
        ' BeginInvoke and this method returns without waiting for it.
        BeginInvoke(New Action(Of String)(AddressOf printMessage), "server Message: UserId -: " + message)
    End Sub

    ' data grid views
    Private Sub loadTable(Of T)(ByRef list As List(Of T))
        ' The column set comes from the runtime type of the first element, so the list must hold
        ' at least one item and every element is expected to share that type.
        Dim propertyInfos As PropertyInfo() = list(0).[GetType]().GetProperties()
        ' Columns are rebuilt on every call because users, groups and functions each have
        ' different properties.
        DataGridView.Columns.Clear()
        'add columns
        For i As Integer = 0 To propertyInfos.Length - 1
            DataGridView.Columns.Add(propertyInfos(i).Name, propertyInfos(i).Name)
        Next
        ' add rows
        For i As Integer = 0 To list.Count - 1
            ' VB array bounds are inclusive, so with 3 properties this array has indexes 0 to 3
            ' and only 0 to 2 get filled below.
            Dim row As Object() = New Object(propertyInfos.Length) {}
            For j As Integer = 0 To propertyInfos.Length - 1
                ' Reads each property by name from the current item, so cell j matches column j
                ' added above.
                row(j) = list(i).[GetType]().GetProperty(propertyInfos(j).Name).GetValue(list(i), Nothing)
            Next
            DataGridView.Rows.Add(row)
        Next
        printMessage("Row count = " + DataGridView.Rows.Count.ToString())
    End Sub

    'users
    Private Function checkUserInput(ByRef user As GalneNiaUser) As Integer
        ' Returns 0 when all fields parsed and user is filled, 1 when a required box is empty, and
        ' -1 when Group Id or Password is not an integer. Callers send the user to the device only
        ' on 0; both other results have already shown a dialog.
        Dim defUsed As Integer = 1
        If ur_TextBoxUserId.TextLength > 0 AndAlso ur_TextBoxUserName.TextLength > 0 AndAlso ur_TextBoxGId.TextLength > 0 Then
            defUsed = 0
            user.UserId = ur_TextBoxUserId.Text
            user.UserName = ur_TextBoxUserName.Text
            Try
                ' Returning -1 here leaves user only partly filled; callers discard it because
                ' they act only on 0.
                user.GId = Convert.ToInt32(ur_TextBoxGId.Text)
            Catch ex As Exception
                MessageBox.Show("Group Id should be integer type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return -1
            End Try
            ' Spaces are removed before sending, so "12 34 56" becomes "123456".
            user.Card = ur_TextBoxCard.Text.Replace(" ", "")
            If Not String.IsNullOrEmpty(ur_TextBoxPasswd.Text) Then
                Try
                    ' The password must parse as an integer but is stored as the reformatted
                    ' number, so "0042" is sent as "42".
                    user.Password = CStr(Convert.ToInt32(ur_TextBoxPasswd.Text))
                Catch ex As Exception
                    MessageBox.Show("Password should be integer type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Return -1
                End Try
            Else
                ' An empty box is allowed and sends an empty password.
                user.Password = ""
            End If

            user.AccessLevel = ur_ComboBoxAccLvl.Text
            user.AuthMode = ur_ComboBoxAuthMode.Text
            Try
                ' A blank or non-numeric fingerprint count quietly becomes 0 instead of blocking
                ' the upload.
                user.FpCount = Convert.ToInt32(ur_TextBoxFpCount.Text)
            Catch ex As Exception
                user.FpCount = 0
            End Try

            ' Dates are sent as year-month-day, so 5 March 2030 becomes "2030-03-05".
            user.ExpiryDate = ur_DTPickerExpDt.Value.ToString("yyyy-MM-dd")
            user.Fp = txtFP.Text
            user.Face = txtFace.Text
        Else
            ' defUsed is still 1 here, which tells the caller nothing was filled.
            MessageBox.Show("Enter User Id,User Name and Group Id ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return defUsed

    End Function

    'group
    Private Function checkGroupInput(ByRef group As GalneNiaGroup) As Integer
        ' Same return rules as checkUserInput: 0 filled, 1 required box empty, -1 Group Id not an
        ' integer.
        Dim defUsed As Integer = 1

        If gr_TextBoxGId.TextLength > 0 AndAlso gr_TextBoxGroupCode.TextLength > 0 Then
            defUsed = 0
            Try
                group.GroupId = Convert.ToInt32(gr_TextBoxGId.Text)
            Catch ex As Exception
                MessageBox.Show("Group Id should be integer type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return -1
            End Try

            group.Code = gr_TextBoxGroupCode.Text
            ' Description is optional and may be sent empty.
            group.Description = gr_TextBoxDescrpt.Text
        Else
            MessageBox.Show("Enter Group Id and group Code", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
        Return defUsed
    End Function

    ' set password
    Private Sub SetPassword(ByVal password As String)
        ' Thin wrapper that ignores the Boolean result SetCommunicationPassword returns.
        Client.SetCommunicationPassword(password)
    End Sub

    'printers
    Private Sub printTime(ByVal str As String)
        ' Uses a 24-hour clock, so a call at 2:05:09 PM logs "Connected -: 14:05:09".
        RichTextBoxStatus.AppendText(str + " -: " + Now.ToString("HH:mm:ss") + Environment.NewLine)
    End Sub
    Private Sub printMessage(ByVal message As String)
        ' The cross-thread check is switched off only around this one append and switched back on
        ' afterwards.
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = False
        RichTextBoxStatus.AppendText(message + Environment.NewLine)
        System.Windows.Forms.Control.CheckForIllegalCrossThreadCalls = True
    End Sub

    ' Load details
    Private Sub loadUserDetails(ByVal info As GalneNiaUser)
        ' Reverse of checkUserInput: copies a fetched user into the same boxes, so editing and
        ' pressing Add sends it back in the same form.
        ur_TextBoxUserId.Text = info.UserId
        ur_TextBoxUserName.Text = info.UserName
        ur_TextBoxGId.Text = CStr(info.GId)
        ur_TextBoxPasswd.Text = info.Password
        ur_TextBoxCard.Text = info.Card
        ur_ComboBoxAccLvl.Text = info.AccessLevel
        ur_ComboBoxAuthMode.Text = info.AuthMode
        ur_TextBoxFpCount.Text = CStr(info.FpCount)
        txtFP.Text = info.Fp
        txtFace.Text = info.Face
        Try
            ' The picker's Value is passed ByRef, so VB writes the parsed date straight back into
            ' the control; an unreadable date falls back to 4000-01-01.
            If Not DateTime.TryParse(info.ExpiryDate, ur_DTPickerExpDt.Value) Then
                DateTime.TryParse("4000-01-01", ur_DTPickerExpDt.Value)
            End If

        Catch ex As Exception
            ' Reached if writing the parsed date into the picker throws; the same far-future
            ' fallback date is applied.
            DateTime.TryParse("4000-01-01", ur_DTPickerExpDt.Value)
        End Try
    End Sub

#Region "Load Device setting"
    Private Sub loadNetworkSettings(ByVal settings As GalneNiaNetworkSettings)
        net_TextBoxIpAdd.Text = settings.IP
        net_TextBoxSubNet.Text = settings.Mask
        net_TextBoxGateWay.Text = settings.Gateway
        net_TextBoxComPwd.Text = settings.ComPwd
    End Sub

    Private Sub loadWebSettings(ByVal settings As GalneNiaWebserverSettings)
        ' The enable flags arrive as numbers, and any nonzero value ticks the box.
        web_CheckedBxEnable.Checked = settings.WebServerEnabled <> 0
        web_TextBoxServerAdd.Text = settings.WebServerURL
        web_CheckedBxEnableProxy.Checked = settings.ProxyEnabled <> 0
        web_TextBoxProxyIp.Text = settings.ProxyIP
        web_TextBoxProxyPort.Text = CStr(settings.ProxyPort)
        ' FpAuthMode is used directly as the item position in the combo, so the combo's item order
        ' must match the device's numbering.
        web_ComboBoxFpAuth.SelectedIndex = settings.FpAuthMode
        web_CheckedCacheUsers.Checked = settings.CacheUsers <> 0
    End Sub

    Private Sub loadGPRSSettings(ByVal settings As GalneNiaGPRSSettings)
        gprs_TextBoxAPNname.Text = settings.GprsAPNname
        gprs_TextBoxAccessNo.Text = settings.GprsAccessNo
        gprs_TextBoxUserName.Text = settings.GprsUsername
        gprs_TextBoxPass.Text = settings.GprsPasswd
    End Sub

    Private Sub loadWifiSettings(ByVal settings As GalneNiaWifiSettings)

        txtWifiSSID.Text = settings.WifiSSID
        txtWifiPassword.Text = settings.WifiPasswd
        txtWiFiStatus.Text = settings.WifiEnabled
        txtWifiSecurity.Text = settings.WifiSecurity
    End Sub

    Private Sub loadDeviceSetting(ByVal settings As GalneNiaDeviceSettings)
        ' Any nonzero GprsEnabled value ticks the box.
        device_CheckBoxEnableGPRS.Checked = settings.GprsEnabled <> 0
        ' Each combo assignment has its own empty Try, so a value with no matching item leaves
        ' that combo unchanged while the remaining settings still load.
        Try
            device_ComboBoxAudio.SelectedIndex = Convert.ToInt32(settings.AudioLevel)
        Catch ex As Exception
        End Try
        device_TextBoxSrwait.Text = CStr(settings.ScreensaverWaitTime)
        device_TextBoxLCDwait.Text = CStr(settings.LCDoffWaitTime)
        device_TextBoxShutDownWait.Text = CStr(settings.ShutDownWaitTime)

        Try
            device_ComboBoxRedLED.SelectedIndex = settings.RedLEDStatus
        Catch ex As Exception
        End Try
        Try
            device_ComboBoxWdOp.SelectedIndex = settings.WeigandOutput
        Catch ex As Exception
        End Try
        Try
            device_ComboBoxWeigandIP.SelectedIndex = settings.ExitCardReaderOption
        Catch ex As Exception
        End Try
        device_TextBoxDoorOpenTime.Text = CStr(settings.DoorLockOpenInterval)
        Try
            ' Set through Text rather than an index, so the displayed length is the number itself,
            ' for example "26".
            device_ComboBoxWdLen.Text = CStr(settings.WeigandFormatLength)
        Catch ex As Exception
        End Try

        Try
            ' Selects by bound value rather than position; if that assignment throws, the box is
            ' cleared so no earlier reader type is left showing.
            device_ComboBoxCardReaderType.SelectedValue = settings.CardReaderType
        Catch ex As Exception
            device_ComboBoxCardReaderType.Text = ""
        End Try

        device_CheckBoxEnablePassback.Checked = settings.AntiPassback <> 0
        device_TextBoxPunchInterval.Text = CStr(settings.MinPunchInterval)
        device_TextBoxFpMatchTh.Text = CStr(settings.MatchThreshold)
        device_TextBoxDevId.Text = settings.DeviceId
        device_CheckBoxEnablePassback.Checked = settings.AntiPassback <> 0

    End Sub

#End Region

#End Region

#Region "button clicks"

    Private Sub ButtonConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonConnect.Click
        ' Enrollment progress is reset on every connect attempt, before input is checked.
        enrollFp = Nothing
        enrollFpCount = 0
        'check values
        If TextBoxIpAdd.TextLength <> 0 AndAlso TextBoxPort.TextLength <> 0 Then
            'get values
            Dim port As Integer
            Try
                ' A non-numeric port ends the handler before any connection attempt.
                port = Convert.ToInt32(TextBoxPort.Text)
            Catch ex As Exception
                MessageBox.Show("Port should be an integer", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try

            ' The typed password is applied only at exactly 6 characters; any other length
            ' connects without changing it.
            If TextBoxComPwd.TextLength = 6 Then
                Client.SetCommunicationPassword(TextBoxComPwd.Text)
            End If
            Dim err As GalneNiaErrorClass = Client.ConnectToHost(TextBoxIpAdd.Text, port)
            ' The result dialog is shown first, and the tabs are enabled only once it is closed
            ' and the result was SUCCESS.
            checkError(err)
            If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
                connectSignal()
            End If

        Else
            MessageBox.Show("Enter Ip Address and Port Number", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ButtonDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDisconnect.Click
        ' On failure the tabs stay enabled and the status label keeps showing Connected.
        Dim err As GalneNiaErrorClass = Client.Disconnect()
        checkError(err)
        'change status
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            disconnectSignal()
        End If

    End Sub

    Private Sub ButtonComPwd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonComPwd.Click
        ' Only lengths above 6 are refused here, so shorter values, including empty, are passed to
        ' SetCommunicationPassword.
        If (TextBoxComPwd.TextLength > 6) Then
            MessageBox.Show("Password must be 6 digit.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            If (Client.SetCommunicationPassword(TextBoxComPwd.Text)) Then
                MessageBox.Show("Done.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                MessageBox.Show("Error.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If
        End If
    End Sub

#Region "Users"

    Private Sub ButtonGetUserList_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetUserList.Click
        Dim users As New List(Of GalneNiaUser)
        printTime("GetUserList Start")
        ' Fills users in place; only a SUCCESS result fills the table.
        Dim err As GalneNiaErrorClass = Client.getUsersList(users, -1, DateTime.MinValue)
        printTime("GetUserList Receive")

        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            ' Called only on success, so a failed fetch leaves the previous table on screen.
            loadTable(Of GalneNiaUser)(users)
            users.Clear()
        End If
        printTime("GetUserList End")
        printMessage("")
        ' The result dialog comes last so the grid and log are already updated when it appears.
        checkError(err)
    End Sub

    Private Sub ButtonGetUserDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetUserDetails.Click
        Dim users As New List(Of GalneNiaUser)

        ' Only the User Id box is needed; the other fields are overwritten by the fetched record.
        If ur_TextBoxUserId.TextLength > 0 Then
            Dim user = New GalneNiaUser
            printTime("GetUserDetails Start")
            Dim err As GalneNiaErrorClass = Client.getUserDetails(ur_TextBoxUserId.Text, user)
            printTime("GetUserDetails Receive")
            If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
                ' The single user is wrapped in a list so the same loadTable path shows it in the
                ' grid.
                users.Add(user)
                loadTable(Of GalneNiaUser)(users)
                ' Also copies the record into the input boxes so it can be edited and uploaded
                ' again.
                loadUserDetails(user)
                users.Clear()
            End If

            checkError(err)
            printTime("GetUserDetails End")
            printMessage("")
        Else
            MessageBox.Show("Enter User Id", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ButtonAddUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddUser.Click
        Dim users As New List(Of GalneNiaUser)
        Dim user As New GalneNiaUser
        ' Both 1 and -1 already showed a message, so nothing else happens unless the input was
        ' complete and valid.
        Dim defUsed As Integer = checkUserInput(user)
        If defUsed = 0 Then
            printTime("AddUser Start ")
            users.Add(user)
            ' Reuses the list upload to add one user, and also passes the number 30000.
            Dim err As GalneNiaErrorClass = Client.uploadUserList(users, 30000)
            printTime("AddUser End ")
            checkError(err)
            printMessage("")
        End If

    End Sub

    Private Sub ButtonDeleteUser_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeleteUser.Click
        If ur_TextBoxUserId.TextLength > 0 Then
            printTime("DeleteUser Start")
            ' Deletes by the typed User Id without fetching the user first.
            Dim err As GalneNiaErrorClass = Client.deleteUser(ur_TextBoxUserId.Text)
            printTime("DeleteUser End")
            checkError(err)
            printMessage("")
        Else
            MessageBox.Show("Enter User Id", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ButtonClearUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClearUsers.Click
        printTime("ClearUsers Start")
        ' Runs straight from the click, with no confirmation dialog.
        Dim err As GalneNiaErrorClass = Client.clearUsers()
        printTime("ClearUsers End")
        checkError(err)
        printMessage("")
    End Sub
#End Region

#Region "Groups"

    Private Sub ButtonGetGroups_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetGroups.Click
        Dim groups As New List(Of GalneNiaGroup)
        printTime("GetGroups Start")
        ' Same pattern as the user list: the table is filled only on SUCCESS.
        Dim err As GalneNiaErrorClass = Client.getGroupList(groups)
        printTime("GetGroups Receive")
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            loadTable(Of GalneNiaGroup)(groups)
            groups.Clear()
        End If

        printTime("GetGroups End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub ButtonAddGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonAddGroup.Click
        Dim group As New GalneNiaGroup
        ' Only a return of 0 continues; checkGroupInput has already reported other cases.
        Dim defUsed As Integer = checkGroupInput(group)
        If defUsed = 0 Then
            printTime("AddGroup Start")
            Dim err As GalneNiaErrorClass = Client.addGroup(group)
            printTime("AddGroup End")
            checkError(err)
            printMessage("")
        End If
    End Sub

    Private Sub ButtonUpdateGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdateGroup.Click
        Dim group As New GalneNiaGroup
        Dim defUsed As Integer = checkGroupInput(group)
        If defUsed = 0 Then
            printTime("UpdateGroup Start")
            ' Built from the same boxes as Add, so the Group Id picks the group to update.
            Dim err As GalneNiaErrorClass = Client.updateGroup(group)
            printTime("UpdateGroup End")
            checkError(err)
            printMessage("")
        End If
    End Sub

    Private Sub ButtonDeleteGroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDeleteGroup.Click
        If gr_TextBoxGId.TextLength > 0 Then
            Dim gId As Integer
            Try
                ' A non-integer Id stops here before any device call.
                gId = Convert.ToInt32(gr_TextBoxGId.Text)
            Catch ex As Exception
                MessageBox.Show("Group Id should be integer type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            printTime("DeleteGroup Start")
            Dim err As GalneNiaErrorClass = Client.deleteGroup(gId)
            printTime("DeleteGroup End")
            checkError(err)
            printMessage("")
        Else
            MessageBox.Show("Enter Group Id", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub ButtonGroupTimezones_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGroupTimezones.Click
        Dim groups As New List(Of GalneNiaGroup)
        Dim err As GalneNiaErrorClass
        Dim gId As Integer = -1

        Try
            ' An empty box also fails to convert and gets the same message.
            gId = Convert.ToInt32(gr_TextBoxGId.Text)
        Catch ex As Exception
            MessageBox.Show("Group Id should be integer type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Return
        End Try

        ' The full group list is fetched so the typed Id can be checked and its code passed to the
        ' dialog.
        err = Client.getGroupList(groups)
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            For i As Integer = 0 To groups.Count - 1
                ' The first group whose Id matches opens the dialog; if none match, the handler
                ' ends with no message.
                If groups(i).GroupId = gId Then
                    Dim groupTimezone = New GroupTimezones()
                    groupTimezone.GroupId = groups(i).GroupId
                    groupTimezone.GroupCode = groups(i).Code
                    ' The dialog is handed the same Client, so it talks to the device over this
                    ' connection.
                    groupTimezone.TcpClient = Client
                    groupTimezone.StartPosition = FormStartPosition.CenterParent
                    ' Modal, so this handler waits until the dialog closes before returning.
                    groupTimezone.ShowDialog()
                    Return
                End If
            Next
        Else
            checkError(err)
        End If

    End Sub

#End Region
#Region "Functions"
    Private Sub ButtonGetFunctions_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetFunctions.Click
        Dim functions As New List(Of GalneNiaFunction)
        printTime("GetFunctions Start")
        Dim err As GalneNiaErrorClass = Client.getFunctionList(functions)
        printTime("GetFunctions End")
        ' The table is filled only on SUCCESS, after the End time is logged.
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            loadTable(Of GalneNiaFunction)(functions)
            functions.Clear()
        End If
        checkError(err)
        printMessage("")
    End Sub

    Private Sub fun_ButtonAddFun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fun_ButtonAddFun.Click
        If fun_TextBoxFunId.TextLength > 0 AndAlso fun_TextBoxFunCode.TextLength > 0 Then
            Dim fun As New GalneNiaFunction
            Try
                ' Id and Code are required, and the Id must be an integer; other fields have
                ' defaults.
                fun.FunctionId = Convert.ToInt32(fun_TextBoxFunId.Text)
            Catch ex As Exception
                MessageBox.Show("Function Id should be an integer", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            fun.Code = fun_TextBoxFunCode.Text
            fun.Description = fun_TextBoxDescrpt.Text
            If (fun_CheckBxDflt.Checked) Then
                ' The checkbox is sent as 1 or 0, not as a Boolean.
                fun.IsDefault = 1
            Else
                fun.IsDefault = 0
            End If
            Try
                ' A blank or non-numeric Group Id becomes 0 instead of stopping the add.
                fun.GId = Int32.Parse(fun_TextBoxGId.Text)
            Catch ex As Exception
                fun.GId = 0
            End Try
            printTime("AddFunction Start")
            Dim err As GalneNiaErrorClass = Client.addFunction(fun)
            printTime("AddFunction End")
            checkError(err)
            printMessage("")
        Else
            MessageBox.Show("Enter Function Id and Code", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ''' <summary>
    ''' Same input rules and defaults as the add handler; the Function Id picks the entry to update.
    ''' </summary>
    Private Sub ButtonUpdateFun_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonUpdateFun.Click
        If fun_TextBoxFunId.TextLength > 0 AndAlso fun_TextBoxFunCode.TextLength > 0 Then
            Dim fun As New GalneNiaFunction
            Try
                fun.FunctionId = Convert.ToInt32(fun_TextBoxFunId.Text)
            Catch ex As Exception
                MessageBox.Show("Function Id should be an integer", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try
            fun.Code = fun_TextBoxFunCode.Text
            fun.Description = fun_TextBoxDescrpt.Text
            If (fun_CheckBxDflt.Checked) Then
                fun.IsDefault = 1
            Else
                fun.IsDefault = 0
            End If
            Try
                ' As in the add handler, an unreadable Group Id becomes 0.
                fun.GId = Int32.Parse(fun_TextBoxGId.Text)
            Catch ex As Exception
                fun.GId = 0
            End Try
            printTime("UpdateFunction Start")
            Dim err As GalneNiaErrorClass = Client.updateFunction(fun)
            printTime("UpdateFunction End")
            checkError(err)
            printMessage("")
        Else
            MessageBox.Show("Enter Function Id and Code", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub fun_ButtonDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fun_ButtonDelete.Click
        If fun_TextBoxFunId.TextLength > 0 Then
            Try
                printTime("DeleteFunction Start")
                ' The Id is converted inline in the argument, so a non-integer value throws before
                ' deleteFunction runs and is caught below.
                Dim err As GalneNiaErrorClass = Client.deleteFunction(Convert.ToInt32(fun_TextBoxFunId.Text))
                printTime("DeleteFunction End")
                checkError(err)
                printMessage("")
            Catch ex As Exception
                ' The Try covers the client call and result handling too, so any exception thrown
                ' there also ends with this message.
                MessageBox.Show("Function Id should be an integer", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Return
            End Try

        Else
            MessageBox.Show("Enter Function Id ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

#End Region
#End Region
End Class
