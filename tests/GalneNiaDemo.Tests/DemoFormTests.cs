/*
 * xUnit tests drive the demo form through DemoHarness. Each test runs a script on the form's own
 * UI thread against a fresh harness terminal. The script types into controls found by name, clicks
 * buttons and compares the result with expected strings. Click returns every message box raised by
 * a button, each as "caption: text" and joined with " | ". Most tests call Connect first so that
 * commands reach the terminal. Any other window, such as a file or time dialog, goes to the
 * DialogHandler set by the test.
 */
using System;
using System.IO;
using System.Linq;
using System.Windows.Forms;
using Xunit;

namespace GalneNiaDemo.Tests
{
	public class DemoFormTests
	{
		[Fact]
		public void ConnectDisconnectAndPassword()
		{
			DemoHarness.Run(h =>
			{
				h.SetText("TextBoxIpAdd", "127.0.0.1");
				// A non-integer port is rejected with an error box.
				h.SetText("TextBoxPort", "port");
				Assert.Equal("Error: Port should be an integer", h.Click("ButtonConnect"));
				h.Connect();
				Assert.Equal("Connected", h.Ctl<Label>("LabelStatus").Text);
				// Seven digits, one more than the six-digit rule allows.
				h.SetText("TextBoxComPwd", "1234567");
				Assert.Equal("Error: Password must be 6 digit.", h.Click("ButtonComPwd"));
				// An empty password is accepted.
				h.SetText("TextBoxComPwd", "");
				Assert.Equal("Done: Done.", h.Click("ButtonComPwd"));
				// Disconnecting both raises a message box and resets the status label.
				Assert.Equal("Done: Disconnected", h.Click("ButtonDisconnect"));
				Assert.Equal("Disconnected", h.Ctl<Label>("LabelStatus").Text);
			});
		}

		[Fact]
		public void PunchShowsAndStatusClears()
		{
			DemoHarness.Run(h =>
			{
				h.Connect();
				h.Click("ButtonGetUserList");
				// The status box scrolls before the punches arrive; they are shown by the
				// form's own thread, so not while that thread is busy.
				h.Ctl<RichTextBox>("RichTextBoxStatus").AppendText(string.Join("\n", Enumerable.Range(1, 60)) + "\n");
				foreach (string id in new[] { "77", "78", "79" })
				{
					// The terminal pushes each punch to the connected form.
					h.Terminal.Punch(id);
				}
				// Sleeping blocks the form's own thread, so no queued punch can have been shown
				// yet and 77 must still be missing.
				System.Threading.Thread.Sleep(1000);
				Assert.DoesNotContain("UserId -: 77", h.Status);
				// Pump messages for up to five seconds, until the last punch, 79, appears;
				// DoEvents runs the queued updates.
				DateTime until = DateTime.Now.AddSeconds(5);
				while (!h.Status.Contains("UserId -: 79") && DateTime.Now < until)
				{
					Application.DoEvents();
				}
				// These checks run even if the wait timed out, so a lost punch fails here.
				Assert.Contains("server Message: UserId -: 77", h.Status);
				Assert.Contains("server Message: UserId -: 79", h.Status);
				// The Clear item in the status box's context menu empties all of its text.
				h.Ctl<RichTextBox>("RichTextBoxStatus").ContextMenuStrip.Items["ClearToolStripMenuItem"].PerformClick();
				Assert.Equal("", h.Status);
			});
		}

		[Fact]
		public void AddListDetailsDeleteUser()
		{
			DemoHarness.Run(h =>
			{
				h.Connect();
				// Only the user id is filled in, so the required-field check fires.
				h.SetText("ur_TextBoxUserId", "5");
				Assert.Equal("Error: Enter User Id,User Name and Group Id ", h.Click("ButtonAddUser"));
				h.SetText("ur_TextBoxUserName", "Ann");
				// The group id "x" fails the integer check.
				h.SetText("ur_TextBoxGId", "x");
				Assert.Equal("Error: Group Id should be integer type", h.Click("ButtonAddUser"));
				h.SetText("ur_TextBoxGId", "1");
				// Typed a character at a time at the cursor.
				foreach (char c in "12 34")
				{
					h.Ctl<TextBox>("ur_TextBoxCard").SelectedText = c.ToString();
				}
				// The space was dropped, leaving only the digits in the card box.
				Assert.Equal("1234", h.Ctl<TextBox>("ur_TextBoxCard").Text);
				Assert.Equal("Done: Success", h.Click("ButtonAddUser"));
				Assert.Equal("Done: Success", h.Click("ButtonGetUserList"));
				Assert.Equal("Ann", h.Cell(0, "UserName"));
				// The name is blanked so that the details call must refill it from the terminal.
				h.SetText("ur_TextBoxUserName", "");
				Assert.Equal("Done: Success", h.Click("ButtonGetUserDetails"));
				Assert.Equal("Ann", h.Ctl<TextBox>("ur_TextBoxUserName").Text);
				Assert.Equal("1234", h.Ctl<TextBox>("ur_TextBoxCard").Text);
				Assert.Equal("Done: Success", h.Click("ButtonDeleteUser"));
				// The second delete fails because user 5 is already gone, and the error names the
				// id.
				Assert.Equal("Error: UserId 5 does not exist", h.Click("ButtonDeleteUser"));
			});
		}

		[Fact]
		public void UploadCountClearUsersAndAdmins()
		{
			DemoHarness.Run(h =>
			{
				h.Connect();
				// The upload leaves 99 users on the terminal, as the count and the list below
				// show.
				Assert.Equal("Done: Success", h.Click("btnUploadUsers"));
				Assert.Equal("Done: Success", h.Click("ButtonGetUserCount"));
				Assert.Contains("User count = 99", h.Status);
				h.Click("ButtonGetUserList");
				// The ids must run "1" to "99" in order; the grid's placeholder row for new
				// entries is skipped.
				Assert.Equal(Enumerable.Range(1, 99).Select(i => i.ToString()), h.Ctl<DataGridView>("DataGridView").Rows.Cast<DataGridViewRow>().Where(r => !r.IsNewRow).Select(r => (string)r.Cells["UserId"].Value));
				Assert.Equal("U", h.Cell(0, "AccessLevel"));
				Assert.Equal("Card/Finger/Face", h.Cell(0, "AuthMode"));
				h.SetText("ur_TextBoxUserId", "500");
				h.SetText("ur_TextBoxUserName", "Boss");
				h.SetText("ur_TextBoxGId", "0");
				// This user, added with access level index 1, is the only one left after
				// ButtonClearUsers. btnClearAdmin then removes it, leaving the list empty.
				h.Ctl<ComboBox>("ur_ComboBoxAccLvl").SelectedIndex = 1;
				h.Click("ButtonAddUser");
				Assert.Equal("Done: Success", h.Click("ButtonClearUsers"));
				h.Click("ButtonGetUserCount");
				Assert.Contains("User count = 1", h.Status);
				Assert.Equal("Done: Success", h.Click("btnClearAdmin"));
				// An empty list is reported as an error box.
				Assert.Equal("Error: No Data received", h.Click("ButtonGetUserList"));
			});
		}

		[Fact]
		public void GroupsAndTimezonesDialog()
		{
			DemoHarness.Run(h =>
			{
				h.Connect();
				h.SetText("gr_TextBoxGId", "x");
				h.SetText("gr_TextBoxGroupCode", "G2");
				Assert.Equal("Error: Group Id should be integer type", h.Click("ButtonAddGroup"));
				h.SetText("gr_TextBoxGId", "2");
				Assert.Equal("Done: Success", h.Click("ButtonAddGroup"));
				// Only the description changes; the update targets group 2.
				h.SetText("gr_TextBoxDescrpt", "Night");
				Assert.Equal("Done: Success", h.Click("ButtonUpdateGroup"));
				Assert.Equal("Done: Success", h.Click("ButtonGetGroups"));
				Assert.Equal("Night", h.Cell(0, "Description"));

				// The handler writes these values. The modal dialog blocks Click until the handler
				// closes it, so they are set by the time Click returns.
				int days = 0;
				string saved = "";
				h.DialogHandler = dialog =>
				{
					// One handler serves both windows: the time picker opened by the Assign Time
					// menu item, and the timezone grid.
					if (dialog is DrabeVel.frmAssignTime)
					{
						// The date part plays no role; the cell reads back as "08:30".
						h.Ctl<DateTimePicker>("DateTimePicker1", dialog).Value = new DateTime(2030, 1, 1, 8, 30, 0);
						h.Click("OK_Button", dialog);
						return;
					}
					DataGridView grid = h.Ctl<DataGridView>("DGVTimezones", dialog);
					// The grid has one column per day, seven in all.
					days = grid.Columns.Count;
					grid.ClearSelection();
					// Row 2 is assigned a time and row 3 is cleared; the second dialog reads both
					// back.
					grid.Rows[2].Cells[0].Selected = true;
					grid.ContextMenuStrip.Items["AssignTimeToolStripMenuItem"].PerformClick();
					grid.ClearSelection();
					grid.Rows[3].Cells[0].Selected = true;
					grid.ContextMenuStrip.Items["ClearTimeToolStripMenuItem"].PerformClick();
					// Clicking OK returns the save message raised as the dialog closes.
					saved = h.Click("OK_Button", dialog);
				};
				h.Click("ButtonGroupTimezones");
				Assert.Equal(7, days);
				Assert.Equal("Done: Time zones update successfully", saved);
				string inTime = "";
				string outTime = "";
				h.DialogHandler = dialog =>
				{
					DataGridView grid = h.Ctl<DataGridView>("DGVTimezones", dialog);
					inTime = Convert.ToString(grid.Rows[2].Cells[0].Value);
					outTime = Convert.ToString(grid.Rows[3].Cells[0].Value);
					// Cancel closes the dialog without saving again.
					h.Click("Cancel_Button", dialog);
				};
				h.Click("ButtonGroupTimezones");
				Assert.Equal("08:30", inTime);
				Assert.Equal("00:00", outTime);

				h.SetText("gr_TextBoxGId", "x");
				Assert.Equal("Error: Group Id should be integer type", h.Click("ButtonDeleteGroup"));
				h.SetText("gr_TextBoxGId", "2");
				Assert.Equal("Done: Success", h.Click("ButtonDeleteGroup"));
				// After the delete, the group list is empty and reported as an error.
				Assert.Equal("Error: No Data received", h.Click("ButtonGetGroups"));
			});
		}

		[Fact]
		public void AddUpdateListDeleteFunction()
		{
			DemoHarness.Run(h =>
			{
				h.Connect();
				h.SetText("fun_TextBoxFunId", "x");
				h.SetText("fun_TextBoxFunCode", "IN");
				// Both add and delete reject a non-integer function id.
				Assert.Equal("Error: Function Id should be an integer", h.Click("fun_ButtonAddFun"));
				Assert.Equal("Error: Function Id should be an integer", h.Click("fun_ButtonDelete"));
				h.SetText("fun_TextBoxFunId", "3");
				Assert.Equal("Done: Success", h.Click("fun_ButtonAddFun"));
				// Only the code changes for function 3.
				h.SetText("fun_TextBoxFunCode", "OUT");
				Assert.Equal("Done: Success", h.Click("ButtonUpdateFun"));
				Assert.Equal("Done: Success", h.Click("ButtonGetFunctions"));
				Assert.Equal("OUT", h.Cell(0, "Code"));
				Assert.Equal("Done: Success", h.Click("fun_ButtonDelete"));
				// Deleting again fails and names the missing id.
				Assert.Equal("Error: FunctionId 3 does not exist", h.Click("fun_ButtonDelete"));
			});
		}

		[Fact]
		public void TransactionLogsCountAndClear()
		{
			DemoHarness.Run(h =>
			{
				h.Connect();
				// Each punch becomes a transaction log entry.
				h.Terminal.Punch("1");
				h.Terminal.Punch("2");
				// The upper bound is moved a minute ahead so the punches just made fall inside the
				// range.
				h.Ctl<DateTimePicker>("tr_DateTimePickerTo").Value = DateTime.Now.AddMinutes(1);
				Assert.Equal("Done: Finished.", h.Click("ButtonGetTransactionLogs"));
				// The logs are listed in punch order.
				Assert.Equal(new[] { "1", "2" }, Enumerable.Range(0, 2).Select(i => h.Cell(i, "UserId")));
				Assert.Equal("Done: Success", h.Click("ButtonGetTransactionCount"));
				Assert.Contains("Transaction count = 2", h.Status);
				Assert.Equal("Done: Success", h.Click("ButtonClrTransLogs"));
				// StartsWith allows for further message boxes joined after the first one.
				Assert.StartsWith("Error: No Data received", h.Click("ButtonGetTransactionLogs"));
			});
		}

		[Fact]
		public void SettingsTabsGetAndSet()
		{
			DemoHarness.Run(h =>
			{
				h.Connect();
				Assert.Equal("Done: Success", h.Click("net_ButtonGetNet"));
				// Reading the network settings fills the mask box.
				Assert.Equal("255.0.0.0", h.Ctl<TextBox>("net_TextBoxSubNet").Text);
				h.SetText("net_TextBoxSubNet", "");
				Assert.Equal("Error: Enter Ip and sub net mask.", h.Click("net_ButtonSetNet"));
				h.SetText("net_TextBoxSubNet", "255.255.0.0");
				Assert.Equal("Done: Configuration has sent successfully. Please try to reconnect.", h.Click("net_ButtonSetNet"));
				h.Click("net_ButtonGetNet");
				// The values read back appear as a grid row with a Mask column.
				Assert.Equal("255.255.0.0", h.Cell(0, "Mask"));

				// Round trip: set the web values, blank the fields, then get them back from the
				// terminal.
				h.SetText("web_TextBoxServerAdd", "http://server/post");
				h.Ctl<CheckBox>("web_CheckedCacheUsers").Checked = true;
				Assert.Equal("Done: Success", h.Click("web_ButtonSetWeb"));
				h.SetText("web_TextBoxServerAdd", "");
				h.Ctl<CheckBox>("web_CheckedCacheUsers").Checked = false;
				Assert.Equal("Done: Success", h.Click("web_ButtonGetWeb"));
				Assert.Equal("http://server/post", h.Ctl<TextBox>("web_TextBoxServerAdd").Text);
				Assert.True(h.Ctl<CheckBox>("web_CheckedCacheUsers").Checked);
				// The enable box stays unchecked because it was never set.
				Assert.False(h.Ctl<CheckBox>("web_CheckedBxEnable").Checked);

				// With the APN name and access number unset, the set command is refused.
				Assert.Equal("Error: Enter APNname and AccessNo.", h.Click("gprs_ButtonSetGPRS"));
				h.SetText("gprs_TextBoxAPNname", "apn");
				h.SetText("gprs_TextBoxAccessNo", "*99#");
				Assert.Equal("Done: Success", h.Click("gprs_ButtonSetGPRS"));
				h.SetText("gprs_TextBoxAccessNo", "");
				Assert.Equal("Done: Success", h.Click("gprs_ButtonGetGPRS"));
				Assert.Equal("*99#", h.Ctl<TextBox>("gprs_TextBoxAccessNo").Text);

				h.SetText("txtWifiSSID", "office");
				h.SetText("txtWifiPassword", "secret");
				Assert.Equal("Done: Success", h.Click("btnSetWifi"));
				Assert.Equal("Done: Success", h.Click("btnEnableWifi"));
				h.Click("btnGetWifi");
				// The status reads "1" after enabling and "0" after disabling.
				Assert.Equal("1", h.Ctl<TextBox>("txtWiFiStatus").Text);
				Assert.Equal("Done: Success", h.Click("btnDisableWifi"));
				h.Click("btnGetWifi");
				Assert.Equal("0", h.Ctl<TextBox>("txtWiFiStatus").Text);

				Assert.Equal("Done: Success", h.Click("device_ButtonGetDevice"));
				Assert.Equal("Medium", h.Ctl<ComboBox>("device_ComboBoxAudio").Text);
				h.SetText("device_TextBoxSrwait", "soon");
				// This rejection uses the caption "Invalid Input" instead of "Error".
				Assert.Equal("Invalid Input: Screensaver time must be an Integer.", h.Click("device_ButtonSetDevice"));
				h.SetText("device_TextBoxSrwait", "30");
				// Index 3 must survive the set-and-get round trip.
				h.Ctl<ComboBox>("device_ComboBoxAudio").SelectedIndex = 3;
				Assert.Equal("Done: Success", h.Click("device_ButtonSetDevice"));
				h.SetText("device_TextBoxSrwait", "");
				h.Click("device_ButtonGetDevice");
				Assert.Equal("30", h.Ctl<TextBox>("device_TextBoxSrwait").Text);
				Assert.Equal(3, h.Ctl<ComboBox>("device_ComboBoxAudio").SelectedIndex);
			});
		}

		[Fact]
		public void DateAndTimeButtons()
		{
			DemoHarness.Run(h =>
			{
				h.Connect();
				h.Ctl<DateTimePicker>("datetime_DateTimePickerDate").Value = new DateTime(2031, 2, 3);
				Assert.Equal("Done: Success", h.Click("datetime_ButtonSetDate"));
				h.Click("datetime_ButtonGetDate");
				Assert.Equal("2031-02-03", h.Cell(0, "Value"));
				h.Ctl<DateTimePicker>("datetime_DateTimePickerTime").Value = new DateTime(2031, 2, 3, 10, 20, 30);
				Assert.Equal("Done: Success", h.Click("datetime_ButtonSetTime"));
				h.Click("datetime_ButtonGetTime");
				// Only the start is compared, so seconds that pass between set and get do not
				// matter.
				Assert.StartsWith("10:20:3", h.Cell(0, "Value"));
				Assert.Equal("Done: Success", h.Click("datetime_ButtonCurrentDt"));
				Assert.Equal("Done: Success", h.Click("datetime_ButtonCurrentTime"));
				h.Click("datetime_ButtonGetDate");
				// Setting the current date makes the terminal report today's date.
				Assert.Equal(DateTime.Now.ToString("yyyy-MM-dd"), h.Cell(0, "Value"));
			});
		}

		[Fact]
		public void SystemInfoFirmwareDoorRestart()
		{
			// A temporary file of 70001 zero bytes serves as the image, and its length appears in
			// the success message.
			string image = Path.GetTempFileName();
			File.WriteAllBytes(image, new byte[70001]);
			DemoHarness.Run(h =>
			{
				h.Connect();
				Assert.Equal("Done: Success", h.Click("sysinfo_ButtonGet"));
				Assert.Contains("Serial No: SN", h.Ctl<RichTextBox>("sysinfo_RichTextBoxSysInfo").Text);
				h.DialogHandler = dialog =>
				{
					// The file dialog: its file name box is the editable combo box.
					dialog.Controls.OfType<ComboBox>().First(c => c.DropDownStyle == ComboBoxStyle.DropDown).Text = image;
					// Fills the file-name box with the image path and presses Open.
					dialog.Controls.OfType<Button>().First(b => b.Text == "Open").PerformClick();
				};
				Assert.Equal("Done: Firmware updated, 70001 bytes", h.Click("sysinfo_ButtonUpdate"));
				h.SetText("sysinfo_txtUnlockTime", "ten");
				Assert.Equal("Invalid input: Unlock time must be a Number.", h.Click("sysinfo_btnUnlockDoor"));
				h.SetText("sysinfo_txtUnlockTime", "10");
				Assert.Equal("Done: Success", h.Click("sysinfo_btnUnlockDoor"));
				Assert.Equal("Done: Success", h.Click("sysinfo_btnLockDoor"));
				Assert.Equal("Done: Request has sent successfully. Please try to reconnect.", h.Click("sysinfo_Button_Restart"));
				// A restart also drops the connection.
				Assert.Equal("Disconnected", h.Ctl<Label>("LabelStatus").Text);
			});
			File.Delete(image);
		}
	}
}
