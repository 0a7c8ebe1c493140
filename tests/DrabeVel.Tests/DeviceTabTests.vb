Imports System.IO

Public Class DeviceTabTests
    <Fact>
    Public Sub TransactionLogsGetDeleteClear()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            h.Terminal.Punch("1")
                            h.Terminal.Punch("2")
                            ' Moves the end of the range one minute ahead so that punches made
                            ' just now fall inside it.
                            h.Ctl(Of DateTimePicker)("tr_DateTimePickerTo").Value = DateTime.Now.AddMinutes(1)
                            Assert.Equal("Done: Finished.", h.Click("ButtonGetTransactionLogs"))
                            ' Rows come back in punch order, user 1 then user 2.
                            Assert.Equal({"1", "2"}, Enumerable.Range(0, 2).Select(Function(i) h.Cell(i, "UserId")))
                            Assert.Equal("Done: Success", h.Click("ButtonDelTransLogs"))
                            ' After the logs are deleted, a fetch reports no data. The check uses
                            ' a prefix because more text may follow.
                            Assert.StartsWith("Error: No Data received", h.Click("ButtonGetTransactionLogs"))
                            h.Terminal.Punch("3")
                            ' Clearing also removes the punch made after the delete, so the
                            ' following fetch again has no data.
                            Assert.Equal("Done: Success", h.Click("ButtonClrTransLogs"))
                            Assert.StartsWith("Error: No Data received", h.Click("ButtonGetTransactionLogs"))
                        End Sub)
    End Sub

    <Fact>
    Public Sub SettingsTabsGetAndSet()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            Assert.Equal("Done: Success", h.Click("net_ButtonGetNet"))
                            ' The mask text box is filled from the terminal's current setting.
                            Assert.Equal("255.0.0.0", h.Ctl(Of TextBox)("net_TextBoxSubNet").Text)
                            h.SetText("net_TextBoxSubNet", "")
                            ' An empty mask is refused by the form itself, with its own error
                            ' text.
                            Assert.Equal("Error: Enter Ip and sub net mask.", h.Click("net_ButtonSetNet"))
                            h.SetText("net_TextBoxSubNet", "255.255.0.0")
                            Assert.Equal("Done: Configuration has sent successfully. Please try to reconnect.", h.Click("net_ButtonSetNet"))
                            h.Click("net_ButtonGetNet")
                            ' After the set, the new mask shows in the grid's Mask column.
                            Assert.Equal("255.255.0.0", h.Cell(0, "Mask"))

                            h.SetText("web_TextBoxServerAdd", "http://server/post")
                            h.Ctl(Of CheckBox)("web_CheckedCacheUsers").Checked = True
                            Assert.Equal("Done: Success", h.Click("web_ButtonSetWeb"))
                            ' The fields are blanked before the get, so the values checked
                            ' afterwards can only have come back from the terminal.
                            h.SetText("web_TextBoxServerAdd", "")
                            h.Ctl(Of CheckBox)("web_CheckedCacheUsers").Checked = False
                            Assert.Equal("Done: Success", h.Click("web_ButtonGetWeb"))
                            Assert.Equal("http://server/post", h.Ctl(Of TextBox)("web_TextBoxServerAdd").Text)
                            Assert.True(h.Ctl(Of CheckBox)("web_CheckedCacheUsers").Checked)
                            ' The enable box was never set, so it reads back unchecked.
                            Assert.False(h.Ctl(Of CheckBox)("web_CheckedBxEnable").Checked)

                            ' Runs with both GPRS fields still empty, so the form refuses it.
                            Assert.Equal("Error: Enter APNname and AccessNo.", h.Click("gprs_ButtonSetGPRS"))
                            h.SetText("gprs_TextBoxAPNname", "apn")
                            h.SetText("gprs_TextBoxAccessNo", "*99#")
                            Assert.Equal("Done: Success", h.Click("gprs_ButtonSetGPRS"))
                            h.SetText("gprs_TextBoxAccessNo", "")
                            ' Access number is blanked first; the get restores it from the
                            ' terminal.
                            Assert.Equal("Done: Success", h.Click("gprs_ButtonGetGPRS"))
                            Assert.Equal("*99#", h.Ctl(Of TextBox)("gprs_TextBoxAccessNo").Text)

                            h.SetText("txtWifiSSID", "office")
                            h.SetText("txtWifiPassword", "secret")
                            Assert.Equal("Done: Success", h.Click("btnSetWifi"))
                            Assert.Equal("Done: Success", h.Click("btnEnableWifi"))
                            h.Click("btnGetWifi")
                            ' Wifi status reads "1" after enable and "0" after disable, and the
                            ' SSID survives the round trip.
                            Assert.Equal("1", h.Ctl(Of TextBox)("txtWiFiStatus").Text)
                            Assert.Equal("office", h.Ctl(Of TextBox)("txtWifiSSID").Text)
                            Assert.Equal("Done: Success", h.Click("btnDisableWifi"))
                            h.Click("btnGetWifi")
                            Assert.Equal("0", h.Ctl(Of TextBox)("txtWiFiStatus").Text)

                            Assert.Equal("Done: Success", h.Click("device_ButtonGetDevice"))
                            Assert.Equal("Medium", h.Ctl(Of ComboBox)("device_ComboBoxAudio").Text)
                            h.SetText("device_TextBoxSrwait", "soon")
                            ' A non-integer screensaver time raises a box captioned "Invalid
                            ' Input" instead of "Error".
                            Assert.Equal("Invalid Input: Screensaver time must be an Integer.", h.Click("device_ButtonSetDevice"))
                            h.SetText("device_TextBoxSrwait", "30")
                            h.Ctl(Of ComboBox)("device_ComboBoxAudio").SelectedIndex = 3
                            Assert.Equal("Done: Success", h.Click("device_ButtonSetDevice"))
                            h.SetText("device_TextBoxSrwait", "")
                            h.Click("device_ButtonGetDevice")
                            Assert.Equal("30", h.Ctl(Of TextBox)("device_TextBoxSrwait").Text)
                            ' The audio setting round-trips as a combo box index, 3 here, while
                            ' "Medium" above is the text shown for the initial value.
                            Assert.Equal(3, h.Ctl(Of ComboBox)("device_ComboBoxAudio").SelectedIndex)
                        End Sub)
    End Sub

    <Fact>
    Public Sub DateAndTimeButtons()
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            h.Ctl(Of DateTimePicker)("datetime_DateTimePickerDate").Value = New DateTime(2031, 2, 3)
                            Assert.Equal("Done: Success", h.Click("datetime_ButtonSetDate"))
                            h.Click("datetime_ButtonGetDate")
                            Assert.Equal("2031-02-03", h.Cell(0, "Value"))
                            h.Ctl(Of DateTimePicker)("datetime_DateTimePickerTime").Value = New DateTime(2031, 2, 3, 10, 20, 30)
                            Assert.Equal("Done: Success", h.Click("datetime_ButtonSetTime"))
                            h.Click("datetime_ButtonGetTime")
                            ' The terminal clock keeps running after the set, so only the prefix
                            ' is compared, allowing seconds 30 to 39.
                            Assert.StartsWith("10:20:3", h.Cell(0, "Value"))
                            Assert.Equal("Done: Success", h.Click("datetime_ButtonCurrentDt"))
                            Assert.Equal("Done: Success", h.Click("datetime_ButtonCurrentTime"))
                            h.Click("datetime_ButtonGetDate")
                            ' After the date is set to the current one, the get shows today's date
                            ' in yyyy-MM-dd format.
                            Assert.Equal(DateTime.Now.ToString("yyyy-MM-dd"), h.Cell(0, "Value"))
                        End Sub)
    End Sub

    <Fact>
    Public Sub SystemInfoFirmwareDoorRestart()
        Dim image As String = Path.GetTempFileName()
        ' New Byte(70000) has an upper bound of 70000, so the file holds 70001 bytes, the count
        ' the success message must report.
        File.WriteAllBytes(image, New Byte(70000) {})
        DemoHarness.Run(Sub(h)
                            h.Connect()
                            Assert.Equal("Done: Success", h.Click("sysinfo_ButtonGet"))
                            Assert.Contains("Serial No: SN", h.Ctl(Of RichTextBox)("sysinfo_RichTextBoxSysInfo").Text)

                            ' The file dialog is handed to this handler, which types the path into
                            ' its file name box and presses Open.
                            h.DialogHandler = Sub(dialog)
                                                  ' The file dialog: its file name box is the editable combo box.
                                                  dialog.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = image
                                                  dialog.Controls.OfType(Of Button)().First(Function(b) b.Text = "Open").PerformClick()
                                              End Sub
                            Assert.Equal("Done: Firmware updated, 70001 bytes", h.Click("sysinfo_ButtonUpdate"))

                            h.SetText("sysinfo_txtUnlockTime", "ten")
                            ' A non-numeric unlock time raises a box captioned "Invalid input".
                            Assert.Equal("Invalid input: Unlock time must be a Number.", h.Click("sysinfo_btnUnlockDoor"))
                            h.SetText("sysinfo_txtUnlockTime", "10")
                            Assert.Equal("Done: Success", h.Click("sysinfo_btnUnlockDoor"))
                            Assert.Equal("Done: Success", h.Click("sysinfo_btnLockDoor"))

                            Assert.Equal("Done: Request has sent successfully. Please try to reconnect.", h.Click("sysinfo_Button_Restart"))
                            ' A restart drops the connection, so the status label reads
                            ' Disconnected.
                            Assert.Equal("Disconnected", h.Ctl(Of Label)("LabelStatus").Text)
                        End Sub)
        ' Runs after Run returns, once the form and terminal are finished with the file.
        File.Delete(image)
    End Sub
End Class
