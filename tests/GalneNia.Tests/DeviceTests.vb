''' <summary>
''' Checks that the client's device requests round-trip through the terminal: transaction logs built
''' from punches, settings written and read back, date and time, system information, restart,
''' firmware upload, fingerprint capture, door control, user pictures and password-guarded device
''' details. Each test opens its own TerminalFixture, so terminal state starts fresh and the Using
''' block disconnects and stops it at the end. Most checks pair a set with a get, or repeat a
''' request to see the error a second attempt returns.
''' </summary>
Public Class DeviceTests
    <Fact>
    Public Sub TransactionLogsFromPunches()
        Using t As New TerminalFixture()
            ' Starting a minute back brackets both punches even if the clock ticks during the
            ' test.
            Dim start As DateTime = DateTime.Now.AddMinutes(-1)
            t.Terminal.Punch("1")
            t.Terminal.Punch("2")
            Dim logs As New List(Of GalneNiaTransaction)
            TerminalFixture.Ok(t.Client.getTransactionLogs(start, DateTime.Now.AddMinutes(1), logs))
            Assert.Equal({"1", "2"}, logs.Select(Function(l) l.UserId))
            Dim count As Integer
            TerminalFixture.Ok(t.Client.getTransactionsCount(count, start, DateTime.Now.AddMinutes(1)))
            Assert.Equal(2, count)
            Dim later As New List(Of GalneNiaTransaction)
            ' Starting the range at the second log's own TDate returns nothing, so a log stamped
            ' at the start bound is left out.
            Assert.Equal(GalneNiaErrorClass.ErrorType.NORECODRFOUND, t.Client.getTransactionLogs(DateTime.Parse(logs(1).TDate), DateTime.Now.AddMinutes(1), later).errType)

            ' This range ends at start and both punches come after it, so nothing is deleted and
            ' the unranged count below stays 2.
            TerminalFixture.Ok(t.Client.deleteTransactionLogs(start.AddDays(-1), start))
            t.Client.getTransactionsCount(count)
            Assert.Equal(2, count)
            TerminalFixture.Ok(t.Client.deleteTransactionLogs(start, DateTime.Now.AddMinutes(1)))
            t.Client.getTransactionsCount(count)
            Assert.Equal(0, count)
            ' A fresh punch before clearTransactions shows it removes logs regardless of their
            ' date.
            t.Terminal.Punch("3")
            TerminalFixture.Ok(t.Client.clearTransactions())
            t.Client.getTransactionsCount(count)
            Assert.Equal(0, count)

            ' More logs than one reply of 500 carries.
            For i As Integer = 1 To 500
                t.Terminal.Punch(i.ToString())
            Next
            ' Moving the device date a day ahead stamps punch 501 on a later day than the first
            ' 500; the two-day range still spans both, and the last of the 501 entries must be it.
            TerminalFixture.Ok(t.Client.setDeviceDate(start.AddDays(1).ToString("yyyy-MM-dd")))
            t.Terminal.Punch("501")
            Dim all As New List(Of GalneNiaTransaction)
            TerminalFixture.Ok(t.Client.getTransactionLogs(start, start.AddDays(2), all))
            Assert.Equal(501, all.Count)
            Assert.Equal("501", all(500).UserId)
        End Using
    End Sub

    <Fact>
    Public Sub NetworkPasswordBecomesTheKey()
        Using t As New TerminalFixture()
            Dim network As New GalneNiaNetworkSettings
            TerminalFixture.Ok(t.Client.getNetworkSettings(network))
            network.ComPwd = "9876"
            ' Changing ComPwd on the terminal makes the client's old password stop working at
            ' once, as the next request shows.
            TerminalFixture.Ok(t.Client.setNetworkSettings(network))
            Dim count As Integer
            Assert.Equal(GalneNiaErrorClass.ErrorType.ACCESS_DENIED, t.Client.getUsersCount(count).errType)
            t.Client.SetCommunicationPassword("9876")
            Dim again As New GalneNiaNetworkSettings
            TerminalFixture.Ok(t.Client.getNetworkSettings(again))
            Assert.Equal("9876", again.ComPwd)
        End Using
    End Sub

    <Fact>
    Public Sub SettingsAreKept()
        Using t As New TerminalFixture()
            TerminalFixture.Ok(t.Client.setWebserverSettings(New GalneNiaWebserverSettings With {.WebServerURL = "http://server/post", .WebServerEnabled = 1, .CacheUsers = 1}))
            Dim web As New GalneNiaWebserverSettings
            TerminalFixture.Ok(t.Client.getWebserverSettings(web))
            Assert.Equal("http://server/post", web.WebServerURL)
            Assert.Equal(1, web.CacheUsers)

            TerminalFixture.Ok(t.Client.setGPRSSettings(New GalneNiaGPRSSettings With {.GprsAPNname = "apn", .GprsAccessNo = "*99#", .GprsUsername = "u", .GprsPasswd = "p"}))
            Dim gprs As New GalneNiaGPRSSettings
            TerminalFixture.Ok(t.Client.getGPRSSettings(gprs))
            Assert.Equal("*99#", gprs.GprsAccessNo)

            TerminalFixture.Ok(t.Client.setWifiSettings(New GalneNiaWifiSettings With {.WifiSSID = "office", .WifiPasswd = "secret", .WifiEnabled = "0", .WifiSecurity = "WPA2"}))
            ' Stored with WifiEnabled "0" and then switched on, so the read back must show the
            ' toggle's value "1".
            TerminalFixture.Ok(t.Client.EnableDisableWifi(1))
            Dim wifi As New GalneNiaWifiSettings
            TerminalFixture.Ok(t.Client.getWifiSettings(wifi))
            Assert.Equal("office", wifi.WifiSSID)
            Assert.Equal("1", wifi.WifiEnabled)

            Dim device As New GalneNiaDeviceSettings
            ' Read first and written back whole, so only the two changed fields differ from what
            ' the terminal held.
            TerminalFixture.Ok(t.Client.getDeviceSettings(device))
            device.AudioLevel = GalneNiaDeviceSettings.AudioStatus.High
            device.MatchThreshold = 80
            TerminalFixture.Ok(t.Client.setDeviceSettings(device))
            Dim back As New GalneNiaDeviceSettings
            TerminalFixture.Ok(t.Client.getDeviceSettings(back))
            Assert.Equal(GalneNiaDeviceSettings.AudioStatus.High, back.AudioLevel)
            Assert.Equal(80, back.MatchThreshold)
        End Using
    End Sub

    <Fact>
    Public Sub DateAndTimeAreSet()
        Using t As New TerminalFixture()
            TerminalFixture.Ok(t.Client.setDeviceDate("2031-02-03"))
            TerminalFixture.Ok(t.Client.setDeviceTime("10:20:30"))
            Dim day As String = ""
            Dim time As String = ""
            TerminalFixture.Ok(t.Client.getDeviceDate(day))
            TerminalFixture.Ok(t.Client.getDeviceTime(time))
            Assert.Equal("2031-02-03", day)
            ' Only the tens digit of the seconds is checked, so the clock may run on between set
            ' and get, e.g. to 10:20:34.
            Assert.StartsWith("10:20:3", time)
        End Using
    End Sub

    <Fact>
    Public Sub SystemInfoCarriesTheSerial()
        Using t As New TerminalFixture()
            Dim info As String = ""
            Dim serial As String = ""
            TerminalFixture.Ok(t.Client.getSystemInfo(info))
            TerminalFixture.Ok(t.Client.getDeviceSerialNumber(serial))
            Assert.StartsWith("SN", serial)
            ' The serial is expected inside the system info text, right after the label "Serial
            ' No: ".
            Assert.Contains("Serial No: " & serial, info)
        End Using
    End Sub

    <Fact>
    Public Sub RestartDisconnects()
        Using t As New TerminalFixture()
            TerminalFixture.Ok(t.Client.restartDevice())
            ' Restarting drops the connection; Dispose then calls Disconnect on an already closed
            ' client.
            Assert.False(t.Client.IsConnected())
        End Using
    End Sub

    <Fact>
    Public Sub FirmwareGoesInChunks()
        Using t As New TerminalFixture()
            ' Upper bound 119999 gives 120000 bytes, the count the success message must report.
            Dim image(120000 - 1) As Byte
            Dim err As GalneNiaErrorClass = t.Client.updateFirmware(image)
            TerminalFixture.Ok(err)
            Assert.Equal("Firmware updated, 120000 bytes", err.msg)
            Assert.Equal(GalneNiaErrorClass.ErrorType.INVALID_INPUT, t.Client.updateFirmware(Nothing).errType)
        End Using
    End Sub

    <Fact>
    Public Sub CaptureDeliversAFingerprint()
        Using t As New TerminalFixture()
            Dim captured As GalneNiaCaptureFp = Nothing
            ' The callback comes later, so the captured fingerprint is polled for before the
            ' capture is stopped.
            TerminalFixture.Ok(t.Client.StartCapture(Sub(fp, err) captured = fp))
            TerminalFixture.WaitFor(Function() captured IsNot Nothing)
            Assert.False(String.IsNullOrEmpty(captured.Fp))
            TerminalFixture.Ok(t.Client.StopCapture())
        End Using
    End Sub

    <Fact>
    Public Sub DoorUnlocksAndLocks()
        Using t As New TerminalFixture()
            TerminalFixture.Ok(t.Client.unlockDoor(5))
            TerminalFixture.Ok(t.Client.lockDoor(0))
        End Using
    End Sub

    <Fact>
    Public Sub UserPictureStoredAndDeleted()
        Using t As New TerminalFixture()
            t.Client.uploadUserList(New List(Of GalneNiaUser) From {TerminalFixture.User("1")})
            TerminalFixture.Ok(t.Client.updateUserPicture(New GalneNiaUserPicture With {.UserId = "1", .UserPicture = "AAAA"}))
            ' User 1 was uploaded just above; user 2 never was, so its picture is refused.
            Assert.Equal(GalneNiaErrorClass.ErrorType.USER_DOESNOT_EXIST, t.Client.updateUserPicture(New GalneNiaUserPicture With {.UserId = "2", .UserPicture = "AAAA"}).errType)
            TerminalFixture.Ok(t.Client.deteteUserPicture("1"))
            ' A second delete finds no picture left.
            Assert.Equal(GalneNiaErrorClass.ErrorType.USER_PIC_DOESNOT_EXIST, t.Client.deteteUserPicture("1").errType)
        End Using
    End Sub

    <Fact>
    Public Sub DeviceDetailsBehindTheirPassword()
        Using t As New TerminalFixture()
            Dim details As New GalneNiaDeviceDetails
            ' A wrong password fails with the message "wrong password"; the same password also
            ' guards the set below.
            Assert.Equal("wrong password", t.Client.getDeviceDetails(details, "guess").msg)
            TerminalFixture.Ok(t.Client.getDeviceDetails(details, "DEVICE_DETAILS_PASSWORD"))
            details.Model = "Lobby"
            TerminalFixture.Ok(t.Client.setDeviceDetails(details, "DEVICE_DETAILS_PASSWORD"))
            Dim back As New GalneNiaDeviceDetails
            t.Client.getDeviceDetails(back, "DEVICE_DETAILS_PASSWORD")
            Assert.Equal("Lobby", back.Model)
        End Using
    End Sub
End Class
