' Event handlers for a Windows Forms demo that drives a GalneNia device through the shared Client
' object. Most handlers follow one pattern: read the tab's controls, fill a GalneNia settings
' object, make one Client call between printTime markers, pass the returned GalneNiaErrorClass to
' checkError, and finish with printMessage(""). On success, the "get" handlers put the returned
' object into a one-element list for loadTable and also pass it to the matching load…Settings
' method to fill the tab. Transaction logs are the exception: they are fetched in repeated
' batches, and the date window moves forward after each one.
Imports GalneNia

Partial Public Class GalneNiaDemo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Name/Value pair of strings that both start as empty strings, so reading either property
    ''' before it is set gives "" and not Nothing.
    ''' </summary>
    Public Class ComboBoxValue
        Private mName As String = ""
        Public Property Name() As String
            Get
                Return mName
            End Get
            Set(ByVal value As String)
                mName = value
            End Set
        End Property
        Private mValue As String = ""
        Public Property Value() As String
            Get
                Return mValue
            End Get
            Set(ByVal value As String)
                mValue = value
            End Set
        End Property
    End Class

#Region "Automatic Generated"

    ' Transaction Logs
    Private Sub ButtonGetTransactionLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonGetTransactionLogs.Click
        ' The From picker value is the moving lower bound of the paging loop below; the To picker
        ' value stays fixed as the upper bound.
        Dim dtFrom As DateTime = Me.tr_DateTimePickerFrom.Value
        Dim dtTo = Me.tr_DateTimePickerTo.Value
        Dim transactionAllList As New List(Of GalneNiaTransaction)
        printTime("GetTransactionLogs Start")
        Dim err As New GalneNiaErrorClass
        ' Each pass asks for logs from dtFrom to dtTo and then moves dtFrom up to the newest TDate
        ' in the batch. For example, with a window of 08:00 to 18:00 and a newest record at 11:30,
        ' the next request starts at 11:30. The loop ends when dtFrom reaches dtTo or a branch
        ' below exits.
        While dtFrom < dtTo
            ' A new list is made for each batch, so only the records gathered in
            ' transactionAllList carry over between requests.
            Dim transactionList As New List(Of GalneNiaTransaction)
            err = Client.getTransactionLogs(dtFrom, dtTo, transactionList, 0)
            If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
                For i = 0 To transactionList.Count - 1

                    ' A record newer than the requested upper bound means the window is used up.
                    ' Setting dtFrom to dtTo ends the While, and that record is not added.
                    If (DateTime.Parse(transactionList.Item(i).TDate) > dtTo) Then
                        dtFrom = dtTo
                        Exit For
                    End If
                    transactionAllList.Add(transactionList.Item(i))

                    ' TDate is parsed from text on each comparison, so a TDate that DateTime.Parse
                    ' cannot read throws here.
                    If (DateTime.Parse(transactionList.Item(i).TDate) > dtFrom) Then
                        dtFrom = DateTime.Parse(transactionList.Item(i).TDate)
                    End If
                Next
            ElseIf err.errType = GalneNiaErrorClass.ErrorType.NORECODRFOUND And transactionAllList.Count > 0 Then
                err.errType = GalneNiaErrorClass.ErrorType.SUCCESS
                err.msg = "Finished."
                Exit While
            Else
                MessageBox.Show(err.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
                Exit While
            End If
        End While
        printTime("GetTransactionLogs Receive")
        ' err holds the status of the last request, or the SUCCESS converted above, so the table
        ' is loaded only when paging did not stop on a real error.
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            loadTable(transactionAllList)
            transactionAllList.Clear()
        End If
        printTime("GetTransactionLogs End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub ButtonDelTransLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonDelTransLogs.Click
        printTime("DeleteTransactionLogs Start")
        ' Deletion uses the picker values as they are now. Unlike the fetch above, it is one call
        ' with no paging.
        Dim err As GalneNiaErrorClass = Client.deleteTransactionLogs(Me.tr_DateTimePickerFrom.Value, Me.tr_DateTimePickerTo.Value)
        printTime("DeleteTransactionLogs End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub ButtonClrTransLogs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonClrTransLogs.Click
        printTime("ClearTransactions Start")
        Dim err As GalneNiaErrorClass = Client.clearTransactions()
        printTime("ClearTransactions End")
        checkError(err)
        printMessage("")
    End Sub

    ' Communication
    Private Sub net_ButtonGetNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net_ButtonGetNet.Click
        Dim networksettingsList As New List(Of GalneNiaNetworkSettings)
        Dim networksettings As New GalneNiaNetworkSettings
        printTime("GetNetworkSettings Start")
        Dim err As GalneNiaErrorClass = Client.getNetworkSettings(networksettings)
        printTime("GetNetworkSettings Receive")
        ' Nothing is shown unless the call succeeded; checkError runs either way with the result.
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            ' loadTable receives a list, so the single settings object is wrapped in a one-element
            ' list.
            networksettingsList.Add(networksettings)
            loadTable(networksettingsList)
            loadNetworkSettings(networksettings)
            networksettingsList.Clear()
        End If
        printTime("GetNetworkSettings End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub net_ButtonSetNet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles net_ButtonSetNet.Click
        Dim networksettings As New GalneNiaNetworkSettings
        ' IP and mask are required. Gateway and ComPwd may be empty and are sent as they are.
        If Me.net_TextBoxIpAdd.TextLength > 0 AndAlso Me.net_TextBoxSubNet.TextLength > 0 Then
            networksettings.IP = Me.net_TextBoxIpAdd.Text
            networksettings.Mask = Me.net_TextBoxSubNet.Text
            networksettings.Gateway = Me.net_TextBoxGateWay.Text
            networksettings.ComPwd = Me.net_TextBoxComPwd.Text
            ' An empty ComPwd is accepted. A non-empty one of any length other than 6 shows this
            ' message, but the request below is still sent.
            If (Me.net_TextBoxComPwd.TextLength > 0) AndAlso Not (Me.net_TextBoxComPwd.TextLength = 6) Then
                MessageBox.Show("ComPwd must be 6 digit.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End If

            printTime("SetNetworkSettings Start")
            Dim err As GalneNiaErrorClass = Client.setNetworkSettings(networksettings)
            printTime("SetNetworkSettings End")
            ' On success the device's own message is shown in an information box; only failures go
            ' to checkError.
            If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
                MessageBox.Show(err.msg, "Done", MessageBoxButtons.OK, MessageBoxIcon.Information)
            Else
                checkError(err)
            End If
            printMessage("")
        Else
            MessageBox.Show("Enter Ip and sub net mask.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub web_ButtonGetWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles web_ButtonGetWeb.Click
        Dim webserversettingsList As New List(Of GalneNiaWebserverSettings)
        Dim webserversettings As New GalneNiaWebserverSettings
        printTime("GetWebSettings Start")
        Dim err As GalneNiaErrorClass = Client.getWebserverSettings(webserversettings)
        printTime("GetWebSettings Recevive")
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            webserversettingsList.Add(webserversettings)
            loadTable(webserversettingsList)
            loadWebSettings(webserversettings)
            webserversettingsList.Clear()
        End If
        printTime("GetWebSettings End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub web_ButtonSetWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles web_ButtonSetWeb.Click
        Dim webserversettings As New GalneNiaWebserverSettings
        ' Only the server URL is checked for content; the other fields are read whatever they
        ' hold.
        If Me.web_TextBoxServerAdd.TextLength > 0 Then
            webserversettings.WebServerURL = Me.web_TextBoxServerAdd.Text

            ' The device fields take integers, so the two checkboxes become 1 or 0.
            If (web_CheckedBxEnable.Checked = True) Then
                webserversettings.WebServerEnabled = 1
            Else
                webserversettings.WebServerEnabled = 0
            End If

            If (web_CheckedBxEnableProxy.Checked = True) Then
                webserversettings.ProxyEnabled = 1
            Else
                webserversettings.ProxyEnabled = 0
            End If

            webserversettings.ProxyIP = Me.web_TextBoxProxyIp.Text

            ' Convert.ToInt32 throws on text that is not a number or is out of Int32 range, and ""
            ' counts as not a number. Any of these sends port 0 instead of cancelling the save.
            Try
                webserversettings.ProxyPort = Convert.ToInt32(Me.web_TextBoxProxyPort.Text)
            Catch ex As Exception
                webserversettings.ProxyPort = 0
            End Try

            ' SelectedIndex is sent as the mode value, so the combo box item order must match the
            ' device's numbering, and an empty selection sends -1.
            webserversettings.FpAuthMode = Me.web_ComboBoxFpAuth.SelectedIndex
            ' Convert.ToInt32 on a Boolean gives 1 for checked and 0 for unchecked.
            webserversettings.CacheUsers = Convert.ToInt32(web_CheckedCacheUsers.Checked)
            printTime("SetWebSettings Start")
            Dim err As GalneNiaErrorClass = Client.setWebserverSettings(webserversettings)

            printTime("SetWebSettings End")
            checkError(err)
            printMessage("")
        Else
            MessageBox.Show("Enter Server URL and Port.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub gprs_ButtonGetGPRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gprs_ButtonGetGPRS.Click
        Dim gprssettingsList As New List(Of GalneNiaGPRSSettings)
        Dim gprssettings As New GalneNiaGPRSSettings
        printTime("GetGPRSSettings Start")
        Dim err As GalneNiaErrorClass = Client.getGPRSSettings(gprssettings)

        printTime("GetGPRSSettings Receive")
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            gprssettingsList.Add(gprssettings)
            loadTable(gprssettingsList)
            loadGPRSSettings(gprssettings)
            gprssettingsList.Clear()
        End If
        printTime("GetGPRSSettings End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub gprs_ButtonSetGPRS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gprs_ButtonSetGPRS.Click
        Dim gprssettings As New GalneNiaGPRSSettings
        ' APN name and access number are required; username and password may be empty.
        If (Me.gprs_TextBoxAPNname.TextLength > 0 AndAlso Me.gprs_TextBoxAccessNo.TextLength > 0) Then
            gprssettings.GprsAPNname = Me.gprs_TextBoxAPNname.Text
            gprssettings.GprsAccessNo = Me.gprs_TextBoxAccessNo.Text
            gprssettings.GprsUsername = Me.gprs_TextBoxUserName.Text
            gprssettings.GprsPasswd = Me.gprs_TextBoxPass.Text

            printTime("SetGPRSSettings Start")
            Dim err As GalneNiaErrorClass = Client.setGPRSSettings(gprssettings)
            printTime("SetGPRSSettings End")
            checkError(err)
            printMessage("")
        Else
            MessageBox.Show("Enter APNname and AccessNo.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    ' Device
    Private Sub device_ButtonGetDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles device_ButtonGetDevice.Click
        Dim devicesettingsList As New List(Of GalneNiaDeviceSettings)
        Dim devicesettings As New GalneNiaDeviceSettings
        printTime("GetDeviceSettings Start")
        Dim err As GalneNiaErrorClass = Client.getDeviceSettings(devicesettings)
        printTime("GetDeviceSettings Receive")
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            devicesettingsList.Add(devicesettings)
            loadTable(devicesettingsList)
            loadDeviceSetting(devicesettings)
            devicesettingsList.Clear()
        End If
        printTime("GetDeviceSettings End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub device_ButtonSetDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles device_ButtonSetDevice.Click
        Dim devicesettings As New GalneNiaDeviceSettings
        If (device_CheckBoxEnableGPRS.Checked = True) Then
            devicesettings.GprsEnabled = 1
        Else
            devicesettings.GprsEnabled = 0
        End If
        ' The audio combo box index is cast straight to the AudioStatus enum, so its item order
        ' must match the enum's values.
        devicesettings.AudioLevel = CType(Me.device_ComboBoxAudio.SelectedIndex, GalneNiaDeviceSettings.AudioStatus)

        ' The four required timing fields are checked in this order. The first one that is not an
        ' integer shows its message, and the device is not contacted.
        If Not Int32.TryParse(Me.device_TextBoxSrwait.Text, devicesettings.ScreensaverWaitTime) Then
            MessageBox.Show("Screensaver time must be an Integer.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Not Int32.TryParse(Me.device_TextBoxLCDwait.Text, devicesettings.LCDoffWaitTime) Then
            MessageBox.Show("LCD off time must be an Integer.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Not Int32.TryParse(Me.device_TextBoxShutDownWait.Text, devicesettings.ShutDownWaitTime) Then
            MessageBox.Show("Shutdown time must be an Integer.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
        ElseIf Not Int32.TryParse(Me.device_TextBoxDoorOpenTime.Text, devicesettings.DoorLockOpenInterval) Then
            MessageBox.Show("Door open time must be an Integer.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' The Red LED, Wiegand output and exit reader values are combo box indexes, so they
            ' depend on the order of the items.
            devicesettings.RedLEDStatus = device_ComboBoxRedLED.SelectedIndex
            devicesettings.WeigandOutput = device_ComboBoxWdOp.SelectedIndex
            devicesettings.ExitCardReaderOption = device_ComboBoxWeigandIP.SelectedIndex
            ' On a failed parse TryParse writes 0, so a non-numeric Wiegand length is sent as 0
            ' and no message is shown.
            If Int32.TryParse(Me.device_ComboBoxWdLen.Text, devicesettings.WeigandFormatLength) Then
            End If
            devicesettings.AntiPassback = Convert.ToInt32(device_CheckBoxEnablePassback.Checked)
            ' Unlike the required fields above, these two fall back to defaults when the text is
            ' not an integer: 1 for the punch interval and 100 for the match threshold.
            If Not Int32.TryParse(Me.device_TextBoxPunchInterval.Text, devicesettings.MinPunchInterval) Then
                devicesettings.MinPunchInterval = 1
            End If
            If Not Int32.TryParse(Me.device_TextBoxFpMatchTh.Text, devicesettings.MatchThreshold) Then
                devicesettings.MatchThreshold = 100
            End If
            devicesettings.DeviceId = Me.device_TextBoxDevId.Text
            devicesettings.AntiPassback = Convert.ToInt32(device_CheckBoxEnablePassback.Checked)
            ' SelectedValue comes from the combo box's value binding, not its index, unlike the
            ' other combo boxes in this handler.
            devicesettings.CardReaderType = Me.device_ComboBoxCardReaderType.SelectedValue
            printTime("SetDeviceSettings Start")
            Dim err As GalneNiaErrorClass = Client.setDeviceSettings(devicesettings)
            printTime("SetDeviceSettings End")
            checkError(err)
            printMessage("")
        End If
    End Sub

    ' Date And Time
    Private Sub datetime_ButtonGetDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datetime_ButtonGetDate.Click
        Dim deviceDate As String = ""
        printTime("GetDate Start")
        Dim err As GalneNiaErrorClass = Client.getDeviceDate(deviceDate)
        printTime("GetDate End")
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            ' The grid's columns are rebuilt as a plain Name/Value pair, replacing whatever
            ' loadTable last put there, and the device's date string is shown as it was received.
            DataGridView.Columns.Clear()
            DataGridView.Columns.Add("Name", "Name")
            DataGridView.Columns.Add("Value", "Value")
            DataGridView.Rows.Add(New Object() {"Current Date", deviceDate})
        Else
            checkError(err)
        End If
        printMessage("")
    End Sub

    Private Sub datetime_ButtonSetDate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datetime_ButtonSetDate.Click
        printTime("SetDate Start")
        ' Only the date part of the picker is sent, in year-month-day order with dash separators.
        Dim err As GalneNiaErrorClass = Client.setDeviceDate(Me.datetime_DateTimePickerDate.Value.ToString("yyyy-MM-dd"))
        printTime("SetDate End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub datetime_ButtonCurrentDt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datetime_ButtonCurrentDt.Click
        printTime("SetDate Start")
        ' Uses the PC's local clock, so the device gets the local date of this machine.
        Dim err As GalneNiaErrorClass = Client.setDeviceDate(DateTime.Now.ToString("yyyy-MM-dd"))
        printTime("SetDate End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub datetime_ButtonGetTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datetime_ButtonGetTime.Click
        Dim deviceTime As String = ""
        printTime("GetTime Start")
        Dim err As GalneNiaErrorClass = Client.getDeviceTime(deviceTime)
        printTime("GetTime End")
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            ' Same Name/Value layout as the date query; the two handlers rebuild the grid the same
            ' way.
            DataGridView.Columns.Clear()
            DataGridView.Columns.Add("Name", "Name")
            DataGridView.Columns.Add("Value", "Value")
            DataGridView.Rows.Add(New Object() {"Current Time", deviceTime})
        Else
            checkError(err)
        End If
        printMessage("")
    End Sub

    Private Sub datetime_ButtonSetTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datetime_ButtonSetTime.Click
        printTime("SetTime Start")
        ' "HH" gives a 24-hour hour, so 2:05:09 PM is sent as "14:05:09". In a custom format ":"
        ' is the culture's time separator, so the exact text depends on the current culture.
        Dim err As GalneNiaErrorClass = Client.setDeviceTime(Me.datetime_DateTimePickerTime.Value.ToString("HH:mm:ss"))
        printTime("SetTime End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub datetime_ButtonCurrentTime_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles datetime_ButtonCurrentTime.Click
        printTime("SetTime Start")
        ' Sends the PC's current local time in the same format as the picker-based setter.
        Dim err As GalneNiaErrorClass = Client.setDeviceTime(DateTime.Now.ToString("HH:mm:ss"))
        printTime("SetTime End")
        checkError(err)
        printMessage("")
    End Sub
    ' SystemInfo
    Private Sub sysinfo_ButtonGet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sysinfo_ButtonGet.Click
        Dim info As String = ""
        Dim err As GalneNiaErrorClass = Client.getDeviceSerialNumber(info)

        printTime("GetSystemInfo Start")
        ' info and err are both reassigned here, so the text box shows the system info and
        ' checkError reports this call's result.
        err = Client.getSystemInfo(info)
        printTime("GetSystemInfo End")
        Me.sysinfo_RichTextBoxSysInfo.Text = info

        checkError(err)
        printMessage("")
    End Sub

    Private Sub sysinfo_Button_Restart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sysinfo_Button_Restart.Click
        Dim err As GalneNiaErrorClass = Client.restartDevice()
        checkError(err)
        ' The connection is treated as lost only when the device accepted the restart; after a
        ' failure the session stays as it was.
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            disconnectSignal()
        End If
        printMessage("")
    End Sub

    Private Sub ClearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClearToolStripMenuItem.Click
        RichTextBoxStatus.Clear()
    End Sub

    Private Sub sysinfo_ButtonUpdate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sysinfo_ButtonUpdate.Click
        Dim fsDlg As New OpenFileDialog
        Dim result As DialogResult = fsDlg.ShowDialog()
        If result = DialogResult.OK Then
            ' The file is checked again before reading, and the whole image is read into one byte
            ' array and sent in a single call. Cancelling the dialog does nothing.
            If System.IO.File.Exists(fsDlg.FileName) Then
                Dim err As New GalneNiaErrorClass
                printMessage("UpdateFirmware Start")
                err = Client.updateFirmware(System.IO.File.ReadAllBytes(fsDlg.FileName))
                printMessage("UpdateFirmware Receive")
                checkError(err)
                printMessage("UpdateFirmware End")
                printMessage("")

            End If
        End If
    End Sub

    Private Sub ur_TextBoxCard_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ur_TextBoxCard.TextChanged
        ' Assigning Text can raise this handler again; that pass finds no spaces, so it ends at
        ' once.
        ur_TextBoxCard.Text = ur_TextBoxCard.Text.Replace(" ", "")
        ' Replacing Text moves the caret to the start, so it is put back at the end to let typing
        ' continue.
        ur_TextBoxCard.SelectionStart = ur_TextBoxCard.Text.Length
    End Sub


    Private Sub fing_ButtonClearFps_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' enrollFp and enrollFpCount are reset together, so the count never refers to data that is
        ' gone.
        enrollFp = Nothing
        enrollFpCount = 0
    End Sub

    Private Sub sysinfo_btnUnlockDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sysinfo_btnUnlockDoor.Click
        Dim unlkSecs As Integer = 0
        ' Text that is not an integer stops here; any integer, including 0 or a negative one, is
        ' passed to unlockDoor as it is.
        If Not Int32.TryParse(sysinfo_txtUnlockTime.Text, unlkSecs) Then
            MessageBox.Show("Unlock time must be a Number.", "Invalid input", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            Dim err As New GalneNiaErrorClass
            printMessage("UnlockDoor Start")
            err = Client.unlockDoor(unlkSecs)
            printMessage("UnlockDoor Receive")
            checkError(err)
            printMessage("UnlockDoor End")
            printMessage("")

        End If

    End Sub

    Private Sub sysinfo_btnLockDoor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sysinfo_btnLockDoor.Click
        Dim err As New GalneNiaErrorClass
        printMessage("LockDoor Start")
        ' Always passes a fixed 0; this tab has no input for the lock call.
        err = Client.lockDoor(0)
        printMessage("LockDoor Receive")
        checkError(err)
        printMessage("LockDoor End")
        printMessage("")

    End Sub

    Private Sub btnGetWifi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGetWifi.Click
        Dim wifiSettingsList As New List(Of GalneNiaWifiSettings)
        Dim settings As New GalneNiaWifiSettings
        printTime("GetWifiSettings Start")
        Dim err As GalneNiaErrorClass = Client.getWifiSettings(settings)

        printTime("GetWifiSettings Receive")
        If err.errType = GalneNiaErrorClass.ErrorType.SUCCESS Then
            wifiSettingsList.Add(settings)
            loadTable(wifiSettingsList)
            loadWifiSettings(settings)
            wifiSettingsList.Clear()
        End If
        printTime("GetWifiSettings End")
        checkError(err)
        printMessage("")
    End Sub

    Private Sub btnSetWifi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSetWifi.Click
        Dim wifisettings As New GalneNiaWifiSettings
        ' SSID and password are both required; the security field is free text and may be empty.
        If (Me.txtWifiSSID.TextLength > 0 AndAlso Me.txtWifiPassword.TextLength > 0) Then
            wifisettings.WifiSSID = Me.txtWifiSSID.Text
            wifisettings.WifiPasswd = Me.txtWifiPassword.Text
            wifisettings.WifiSecurity = Me.txtWifiSecurity.Text
            printTime("SetWifiSettings Start")
            Dim err As GalneNiaErrorClass = Client.setWifiSettings(wifisettings)
            printTime("SetWifiSettings End")
            checkError(err)
            printMessage("")
        Else
            MessageBox.Show("Enter SSID and Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End If
    End Sub

    Private Sub btnUploadUsers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnUploadUsers.Click
        Dim userinfo As New List(Of GalneNiaUser)
        ' Builds 99 users with ids and names "1" to "99", no card, face, fingerprint or password,
        ' and one shared access level, auth mode and expiry.
        For i = 1 To 99
            Dim user As New GalneNiaUser
            user.UserId = CStr(i)
            user.AccessLevel = "U"
            user.AuthMode = "Card/Finger/Face"
            user.Card = ""
            user.ExpiryDate = "4000-01-01"
            user.Face = ""
            user.Fp = ""
            user.GId = 0
            user.Password = ""
            user.UserName = CStr(i)
            userinfo.Add(user)
        Next
        ' The whole list goes in one call with 30000 as its second argument; only the combined
        ' result is checked.
        Dim err As GalneNiaErrorClass = Client.uploadUserList(userinfo, 30000)

        checkError(err)
    End Sub

    Private Sub btnEnableWifi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEnableWifi.Click
        ' 1 turns Wi-Fi on. The disable button passes 0.
        Dim err As GalneNiaErrorClass = Client.EnableDisableWifi(1)
        checkError(err)
    End Sub

    Private Sub btnDisableWifi_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisableWifi.Click
        ' Same call as the enable button, with 0 in place of 1.
        Dim err As GalneNiaErrorClass = Client.EnableDisableWifi(0)
        checkError(err)
    End Sub
#End Region
End Class
