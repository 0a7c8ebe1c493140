/*
 * Event handlers for a Windows Forms demo that drives a GalneNia device through the shared Client
 * object. Each button handler reads and checks input from its tab, calls one Client method from
 * inside the click handler on the UI thread, and reports the returned GalneNiaErrorClass through
 * checkError. Data that comes back as objects is shown two ways: loadTable fills the shared
 * DataGridView by reflection, and the load*Settings helpers copy the fields back into the tab's
 * controls, so the user can edit them and send them with the matching set handler. Progress goes
 * to RichTextBoxStatus through printTime and printMessage, usually as Start, Receive and End
 * markers around each call. A successful connect enables the API tab pages, and a disconnect or a
 * successful restart disables them again.
 */
using System;
using System.Collections.Generic;
using System.IO;
using System.Reflection;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using GalneNia;

namespace GalneNiaDemo
{
	public partial class GalneNiaDemo : System.Windows.Forms.Form
	{
		/// <summary>
		/// Name/value pair for combo box items.
		/// </summary>
		public class ComboBoxValue
		{
			public string Name { get; set; } = "";

			public string Value { get; set; } = "";
		}

		/// <summary>
		/// Shows the outcome of a Client call in a message box. SUCCESS shows err.msg as
		/// information and writes nothing to the log. CONNECTION_ERROR logs and shows a fixed text
		/// instead of err.msg. Any other type logs "Error : " plus err.msg and shows it. Callers
		/// run their own SUCCESS check either before or after this, so the order of the box and the
		/// grid update differs between handlers.
		/// </summary>
		private void checkError(GalneNiaErrorClass err)
		{
			switch (err.errType)
			{
			case GalneNiaErrorClass.ErrorType.SUCCESS:
				MessageBox.Show(err.msg, "Done", MessageBoxButtons.OK, MessageBoxIcon.Information);
				break;
			case GalneNiaErrorClass.ErrorType.CONNECTION_ERROR:
				printMessage("Error : Connection error.");
				MessageBox.Show("Connection Error", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
				break;
			default:
				printMessage("Error : " + err.msg);
				MessageBox.Show(err.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
				break;
			}
		}

		/// <summary>
		/// Runs only after ConnectToHost returns SUCCESS. It flips the Connect and Disconnect
		/// buttons and enables every page in TabControlAPIs, so the API buttons can be used.
		/// </summary>
		private void connectSignal()
		{
			LabelStatus.Text = "Connected";
			printTime("Connected");
			ButtonConnect.Enabled = false;
			ButtonDisconnect.Enabled = true;
			foreach (Control ctrl in TabControlAPIs.Controls)
			{
				ctrl.Enabled = true;
			}
		}

		/// <summary>
		/// The reverse of connectSignal. It is called after a successful Disconnect and after a
		/// successful restartDevice. The empty printMessage writes a blank separator line to the
		/// status log.
		/// </summary>
		private void disconnectSignal()
		{
			LabelStatus.Text = "Disconnected";
			printTime("Disconnected");
			printMessage("");
			ButtonConnect.Enabled = true;
			ButtonDisconnect.Enabled = false;
			foreach (Control ctrl in TabControlAPIs.Controls)
			{
				ctrl.Enabled = false;
			}
		}

		/// <summary>
		/// Takes a punch message and passes it to printMessage on the form's UI thread through
		/// BeginInvoke. That makes it usable from whatever thread raises the notification. The call
		/// returns without waiting for the line to be written.
		/// </summary>
		public void PunchTriggerMethod(object sender, string message)
		{
			BeginInvoke(new Action<string>(printMessage), "server Message: UserId -: " + message);
		}

		/// <summary>
		/// Rebuilds the shared grid from any list of objects. One column is made per public
		/// property of the first element's runtime type, named after that property. Then one row is
		/// added per item, using those same properties in the same order. The list must hold at
		/// least one item, because list[0] is read before any loop runs.
		/// </summary>
		private void loadTable<T>(List<T> list)
		{
			// Every column and every value comes from this one array. Items of a different runtime
			// type than the first would be read through the first item's properties.
			PropertyInfo[] propertyInfos = list[0].GetType().GetProperties();
			DataGridView.Columns.Clear();
			foreach (PropertyInfo info in propertyInfos)
			{
				DataGridView.Columns.Add(info.Name, info.Name);
			}
			foreach (T item in list)
			{
				// The array is sized one longer than the property list, and the extra last slot is
				// left null.
				object[] row = new object[propertyInfos.Length + 1];
				for (int j = 0; j < propertyInfos.Length; j++)
				{
					row[j] = propertyInfos[j].GetValue(item, null);
				}
				DataGridView.Rows.Add(row);
			}
			printMessage("Row count = " + DataGridView.Rows.Count.ToString());
		}

		/// <summary>
		/// Fills the given user from the User tab. It returns 0 on success, -1 when Group Id or
		/// Password is not an integer (after a message box), and 1 when User Id, User Name or Group
		/// Id is empty. Callers send the user only on 0. The object may already be partly filled
		/// when -1 is returned.
		/// </summary>
		private int checkUserInput(GalneNiaUser user)
		{
			if (ur_TextBoxUserId.TextLength > 0 && ur_TextBoxUserName.TextLength > 0 && ur_TextBoxGId.TextLength > 0)
			{
				user.UserId = ur_TextBoxUserId.Text;
				user.UserName = ur_TextBoxUserName.Text;
				try
				{
					user.GId = Convert.ToInt32(ur_TextBoxGId.Text);
				}
				catch (Exception)
				{
					MessageBox.Show("Group Id should be integer type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
					return -1;
				}
				// Spaces are stripped, so "12 34 56" is stored as "123456". The card box's
				// TextChanged handler strips them as the user types as well.
				user.Card = ur_TextBoxCard.Text.Replace(" ", "");
				if (!string.IsNullOrEmpty(ur_TextBoxPasswd.Text))
				{
					// The password must parse as an int, and it is then written back as the parsed
					// number. For example, "0042" becomes "42" and "+7" becomes "7". An empty box
					// skips the parse and sends "".
					try
					{
						user.Password = Convert.ToString(Convert.ToInt32(ur_TextBoxPasswd.Text));
					}
					catch (Exception)
					{
						MessageBox.Show("Password should be integer type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
						return -1;
					}
				}
				else
				{
					user.Password = "";
				}
				user.AccessLevel = ur_ComboBoxAccLvl.Text;
				user.AuthMode = ur_ComboBoxAuthMode.Text;
				// Unlike Group Id and Password, a bad or empty fingerprint count does not reject
				// the form. It quietly becomes 0.
				try
				{
					user.FpCount = Convert.ToInt32(ur_TextBoxFpCount.Text);
				}
				catch (Exception)
				{
					user.FpCount = 0;
				}
				// The expiry is sent as text in year-month-day form, taken from the picker value,
				// for example "2030-12-31".
				user.ExpiryDate = ur_DTPickerExpDt.Value.ToString("yyyy-MM-dd");
				user.Fp = txtFP.Text;
				user.Face = txtFace.Text;
				return 0;
			}
			MessageBox.Show("Enter User Id,User Name and Group Id ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			return 1;
		}

		/// <summary>
		/// Same return rule as checkUserInput: 0 means the group is filled, -1 means Group Id is
		/// not an integer, and 1 means Group Id or Group Code is empty. Description may be left
		/// empty.
		/// </summary>
		private int checkGroupInput(GalneNiaGroup group)
		{
			if (gr_TextBoxGId.TextLength > 0 && gr_TextBoxGroupCode.TextLength > 0)
			{
				try
				{
					group.GroupId = Convert.ToInt32(gr_TextBoxGId.Text);
				}
				catch (Exception)
				{
					MessageBox.Show("Group Id should be integer type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
					return -1;
				}
				group.Code = gr_TextBoxGroupCode.Text;
				group.Description = gr_TextBoxDescrpt.Text;
				return 0;
			}
			MessageBox.Show("Enter Group Id and group Code", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			return 1;
		}

		/// <summary>
		/// Appends a log line stamped with the PC's local clock as hours:minutes:seconds, for
		/// example "Connected -: 14:05:09".
		/// </summary>
		private void printTime(string str)
		{
			RichTextBoxStatus.AppendText(str + " -: " + DateAndTime.Now.ToString("HH:mm:ss") + Environment.NewLine);
		}

		/// <summary>
		/// Appends a line to the status box. The static cross-thread check is turned off for the
		/// append and turned back on right after, which affects every control in the process while
		/// it is off.
		/// </summary>
		private void printMessage(string message)
		{
			Control.CheckForIllegalCrossThreadCalls = false;
			RichTextBoxStatus.AppendText(message + Environment.NewLine);
			Control.CheckForIllegalCrossThreadCalls = true;
		}

		/// <summary>
		/// Copies a fetched user into the User tab so it can be edited and sent again through Add
		/// User. The numeric fields are shown as their decimal text.
		/// </summary>
		private void loadUserDetails(GalneNiaUser info)
		{
			ur_TextBoxUserId.Text = info.UserId;
			ur_TextBoxUserName.Text = info.UserName;
			ur_TextBoxGId.Text = Convert.ToString(info.GId);
			ur_TextBoxPasswd.Text = info.Password;
			ur_TextBoxCard.Text = info.Card;
			ur_ComboBoxAccLvl.Text = info.AccessLevel;
			ur_ComboBoxAuthMode.Text = info.AuthMode;
			ur_TextBoxFpCount.Text = Convert.ToString(info.FpCount);
			txtFP.Text = info.Fp;
			txtFace.Text = info.Face;
			DateTime expiry;
			// DateTimePicker.Value throws when set below MinDate. So an expiry that does not
			// parse, or that falls below the picker's minimum, is replaced by 4000-01-01, the same
			// far-off date btnUploadUsers gives its generated users.
			if (!DateTime.TryParse(info.ExpiryDate, out expiry) || expiry < ur_DTPickerExpDt.MinDate)
			{
				DateTime.TryParse("4000-01-01", out expiry);
			}
			ur_DTPickerExpDt.Value = expiry;
		}

		private void loadNetworkSettings(GalneNiaNetworkSettings settings)
		{
			net_TextBoxIpAdd.Text = settings.IP;
			net_TextBoxSubNet.Text = settings.Mask;
			net_TextBoxGateWay.Text = settings.Gateway;
			net_TextBoxComPwd.Text = settings.ComPwd;
		}

		/// <summary>
		/// The device returns its flags as integers. Any non-zero value ticks the box, so 1 and 2
		/// both show as checked.
		/// </summary>
		private void loadWebSettings(GalneNiaWebserverSettings settings)
		{
			web_CheckedBxEnable.Checked = settings.WebServerEnabled != 0;
			web_TextBoxServerAdd.Text = settings.WebServerURL;
			web_CheckedBxEnableProxy.Checked = settings.ProxyEnabled != 0;
			web_TextBoxProxyIp.Text = settings.ProxyIP;
			web_TextBoxProxyPort.Text = Convert.ToString(settings.ProxyPort);
			// FpAuthMode is used directly as a list position. A value outside the combo's items
			// makes SelectedIndex throw, and unlike loadDeviceSetting this is not caught.
			web_ComboBoxFpAuth.SelectedIndex = settings.FpAuthMode;
			web_CheckedCacheUsers.Checked = settings.CacheUsers != 0;
		}

		private void loadGPRSSettings(GalneNiaGPRSSettings settings)
		{
			gprs_TextBoxAPNname.Text = settings.GprsAPNname;
			gprs_TextBoxAccessNo.Text = settings.GprsAccessNo;
			gprs_TextBoxUserName.Text = settings.GprsUsername;
			gprs_TextBoxPass.Text = settings.GprsPasswd;
		}

		private void loadWifiSettings(GalneNiaWifiSettings settings)
		{
			txtWifiSSID.Text = settings.WifiSSID;
			txtWifiPassword.Text = settings.WifiPasswd;
			txtWiFiStatus.Text = settings.WifiEnabled;
			txtWifiSecurity.Text = settings.WifiSecurity;
		}

		/// <summary>
		/// Fills the Device tab from fetched settings. Each combo is set by index inside its own
		/// try block. An out-of-range value throws ArgumentOutOfRangeException, and the empty catch
		/// leaves that combo on its previous selection while the remaining fields still load.
		/// </summary>
		private void loadDeviceSetting(GalneNiaDeviceSettings settings)
		{
			device_CheckBoxEnableGPRS.Checked = settings.GprsEnabled != 0;
			try
			{
				// AudioLevel is converted from its enum to its integer value, which is used as the
				// combo index. device_ButtonSetDevice casts the index back the same way.
				device_ComboBoxAudio.SelectedIndex = Convert.ToInt32(settings.AudioLevel);
			}
			catch (Exception)
			{
			}
			device_TextBoxSrwait.Text = Convert.ToString(settings.ScreensaverWaitTime);
			device_TextBoxLCDwait.Text = Convert.ToString(settings.LCDoffWaitTime);
			device_TextBoxShutDownWait.Text = Convert.ToString(settings.ShutDownWaitTime);
			try
			{
				device_ComboBoxRedLED.SelectedIndex = settings.RedLEDStatus;
			}
			catch (Exception)
			{
			}
			try
			{
				device_ComboBoxWdOp.SelectedIndex = settings.WeigandOutput;
			}
			catch (Exception)
			{
			}
			try
			{
				device_ComboBoxWeigandIP.SelectedIndex = settings.ExitCardReaderOption;
			}
			catch (Exception)
			{
			}
			device_TextBoxDoorOpenTime.Text = Convert.ToString(settings.DoorLockOpenInterval);
			// Weigand length is set through the combo's Text, not its index, so a length that is
			// not in the list still shows.
			device_ComboBoxWdLen.Text = Convert.ToString(settings.WeigandFormatLength);
			try
			{
				// The card reader type is selected by value, not by index. If setting
				// SelectedValue throws, the combo's text is cleared so no stale type stays shown.
				device_ComboBoxCardReaderType.SelectedValue = settings.CardReaderType;
			}
			catch (Exception)
			{
				device_ComboBoxCardReaderType.Text = "";
			}
			device_CheckBoxEnablePassback.Checked = settings.AntiPassback != 0;
			device_TextBoxPunchInterval.Text = Convert.ToString(settings.MinPunchInterval);
			device_TextBoxFpMatchTh.Text = Convert.ToString(settings.MatchThreshold);
			device_TextBoxDevId.Text = settings.DeviceId;
		}

		/// <summary>
		/// Connects to the device at the entered IP and port. Both boxes must be non-empty and the
		/// port must parse as an int. On SUCCESS, the tabs are unlocked through connectSignal after
		/// checkError has shown its box.
		/// </summary>
		private void ButtonConnect_Click(object sender, EventArgs e)
		{
			if (TextBoxIpAdd.TextLength != 0 && TextBoxPort.TextLength != 0)
			{
				int port;
				try
				{
					port = Convert.ToInt32(TextBoxPort.Text);
				}
				catch (Exception)
				{
					MessageBox.Show("Port should be an integer", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
					return;
				}
				// The communication password is applied before ConnectToHost, and only when it is
				// exactly six characters. A box of any other length is ignored here, not reported.
				if (TextBoxComPwd.TextLength == 6)
				{
					Client.SetCommunicationPassword(TextBoxComPwd.Text);
				}
				GalneNiaErrorClass err = Client.ConnectToHost(TextBoxIpAdd.Text, port);
				checkError(err);
				if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
				{
					connectSignal();
				}
			}
			else
			{
				MessageBox.Show("Enter Ip Address and Port Number", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		private void ButtonDisconnect_Click(object sender, EventArgs e)
		{
			GalneNiaErrorClass err = Client.Disconnect();
			checkError(err);
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				disconnectSignal();
			}
		}

		/// <summary>
		/// Sets the communication password on the client without connecting. The bool result from
		/// SetCommunicationPassword picks between the Done box and the Error box.
		/// </summary>
		private void ButtonComPwd_Click(object sender, EventArgs e)
		{
			if (TextBoxComPwd.TextLength > 6)
			{
				MessageBox.Show("Password must be 6 digit.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
			else if (Client.SetCommunicationPassword(TextBoxComPwd.Text))
			{
				MessageBox.Show("Done.", "Done", MessageBoxButtons.OK, MessageBoxIcon.Information);
			}
			else
			{
				MessageBox.Show("Error.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		private void ButtonGetUserList_Click(object sender, EventArgs e)
		{
			List<GalneNiaUser> users = new List<GalneNiaUser>();
			printTime("GetUserList Start");
			// The -1 and DateTime.MinValue arguments are passed unchanged to getUsersList and
			// control what it returns. The grid is filled only on SUCCESS, and loadTable needs at
			// least one user in the list.
			GalneNiaErrorClass err = Client.getUsersList(ref users, -1, DateTime.MinValue);
			printTime("GetUserList Receive");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				loadTable(users);
			}
			printTime("GetUserList End");
			printMessage("");
			checkError(err);
		}

		private void ButtonGetUserCount_Click(object sender, EventArgs e)
		{
			int count = 0;
			printTime("GetUserCount Start");
			GalneNiaErrorClass err = Client.getUsersCount(ref count);
			printTime("GetUserCount End");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				printMessage("User count = " + count.ToString());
			}
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// Fetches one user by the id in the User Id box. On SUCCESS it shows that user as a
		/// one-row table and also copies it into the form fields, so it can be changed and uploaded
		/// again.
		/// </summary>
		private void ButtonGetUserDetails_Click(object sender, EventArgs e)
		{
			if (ur_TextBoxUserId.TextLength > 0)
			{
				GalneNiaUser user = new GalneNiaUser();
				printTime("GetUserDetails Start");
				GalneNiaErrorClass err = Client.getUserDetails(ur_TextBoxUserId.Text, ref user);
				printTime("GetUserDetails Receive");
				if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
				{
					loadTable(new List<GalneNiaUser> { user });
					loadUserDetails(user);
				}
				checkError(err);
				printTime("GetUserDetails End");
				printMessage("");
			}
			else
			{
				MessageBox.Show("Enter User Id", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		/// <summary>
		/// Adds a user by uploading a one-element list with the same 30000 argument as the bulk
		/// upload. Nothing is sent unless checkUserInput returned 0.
		/// </summary>
		private void ButtonAddUser_Click(object sender, EventArgs e)
		{
			GalneNiaUser user = new GalneNiaUser();
			if (checkUserInput(user) == 0)
			{
				printTime("AddUser Start ");
				GalneNiaErrorClass err = Client.uploadUserList(new List<GalneNiaUser> { user }, 30000);
				printTime("AddUser End ");
				checkError(err);
				printMessage("");
			}
		}

		private void ButtonDeleteUser_Click(object sender, EventArgs e)
		{
			if (ur_TextBoxUserId.TextLength > 0)
			{
				printTime("DeleteUser Start");
				GalneNiaErrorClass err = Client.deleteUser(ur_TextBoxUserId.Text);
				printTime("DeleteUser End");
				checkError(err);
				printMessage("");
			}
			else
			{
				MessageBox.Show("Enter User Id", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		private void ButtonClearUsers_Click(object sender, EventArgs e)
		{
			printTime("ClearUsers Start");
			// The cast to GalneNiaErrorClass implies clearUsers is declared with a different
			// return type. A result of any other type would throw InvalidCastException here.
			GalneNiaErrorClass err = (GalneNiaErrorClass)Client.clearUsers();
			printTime("ClearUsers End");
			checkError(err);
			printMessage("");
		}

		private void btnClearAdmin_Click(object sender, EventArgs e)
		{
			printTime("ClearAdmin Start");
			GalneNiaErrorClass err = (GalneNiaErrorClass)Client.clearAdmin();
			printTime("ClearAdmin End");
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// Builds 99 users with ids and names "1" to "99", access level "U", group 0, no card,
		/// password or biometrics, and expiry 4000-01-01. It sends all of them in one
		/// uploadUserList call, and the only feedback is checkError's box.
		/// </summary>
		private void btnUploadUsers_Click(object sender, EventArgs e)
		{
			List<GalneNiaUser> userinfo = new List<GalneNiaUser>();
			for (int i = 1; i <= 99; i++)
			{
				GalneNiaUser user = new GalneNiaUser();
				user.UserId = Convert.ToString(i);
				user.AccessLevel = "U";
				user.AuthMode = "Card/Finger/Face";
				user.Card = "";
				user.ExpiryDate = "4000-01-01";
				user.Face = "";
				user.Fp = "";
				user.GId = 0;
				user.Password = "";
				user.UserName = Convert.ToString(i);
				userinfo.Add(user);
			}
			checkError(Client.uploadUserList(userinfo, 30000));
		}

		/// <summary>
		/// Setting Text inside its own TextChanged handler triggers the handler again. The second
		/// pass finds no spaces left, so the text stays the same. The caret is moved to the end
		/// because reassigning Text would otherwise move it away from where the user was typing.
		/// </summary>
		private void ur_TextBoxCard_TextChanged(object sender, EventArgs e)
		{
			ur_TextBoxCard.Text = ur_TextBoxCard.Text.Replace(" ", "");
			ur_TextBoxCard.SelectionStart = ur_TextBoxCard.Text.Length;
		}

		/// <summary>
		/// Lists all groups in the grid. loadTable runs only on SUCCESS, and it needs the list to
		/// be non-empty.
		/// </summary>
		private void ButtonGetGroups_Click(object sender, EventArgs e)
		{
			List<GalneNiaGroup> groups = new List<GalneNiaGroup>();
			printTime("GetGroups Start");
			GalneNiaErrorClass err = Client.getGroupList(ref groups);
			printTime("GetGroups Receive");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				loadTable(groups);
			}
			printTime("GetGroups End");
			checkError(err);
			printMessage("");
		}

		private void ButtonAddGroup_Click(object sender, EventArgs e)
		{
			GalneNiaGroup group = new GalneNiaGroup();
			if (checkGroupInput(group) == 0)
			{
				printTime("AddGroup Start");
				GalneNiaErrorClass err = Client.addGroup(group);
				printTime("AddGroup End");
				checkError(err);
				printMessage("");
			}
		}

		/// <summary>
		/// Builds the group from the same form fields as Add Group. The entered Group Id picks
		/// which group updateGroup changes.
		/// </summary>
		private void ButtonUpdateGroup_Click(object sender, EventArgs e)
		{
			GalneNiaGroup group = new GalneNiaGroup();
			if (checkGroupInput(group) == 0)
			{
				printTime("UpdateGroup Start");
				GalneNiaErrorClass err = Client.updateGroup(group);
				printTime("UpdateGroup End");
				checkError(err);
				printMessage("");
			}
		}

		private void ButtonDeleteGroup_Click(object sender, EventArgs e)
		{
			// An empty Group Id box gets its own message. Text that is not an integer is rejected
			// separately before deleteGroup is called.
			if (gr_TextBoxGId.TextLength > 0)
			{
				int gId;
				try
				{
					gId = Convert.ToInt32(gr_TextBoxGId.Text);
				}
				catch (Exception)
				{
					MessageBox.Show("Group Id should be integer type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
					return;
				}
				printTime("DeleteGroup Start");
				GalneNiaErrorClass err = Client.deleteGroup(gId);
				printTime("DeleteGroup End");
				checkError(err);
				printMessage("");
			}
			else
			{
				MessageBox.Show("Enter Group Id", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		/// <summary>
		/// Opens the timezone dialog for the group whose id is entered. The full group list is
		/// fetched first because the dialog also needs that group's Code. An empty box fails
		/// Convert.ToInt32 and shows the integer message.
		/// </summary>
		private void ButtonGroupTimezones_Click(object sender, EventArgs e)
		{
			List<GalneNiaGroup> groups = new List<GalneNiaGroup>();
			int gId;
			try
			{
				gId = Convert.ToInt32(gr_TextBoxGId.Text);
			}
			catch (Exception)
			{
				MessageBox.Show("Group Id should be integer type", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
				return;
			}
			GalneNiaErrorClass err = Client.getGroupList(ref groups);
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				// The first group with a matching id opens the dialog as a modal, centred on this
				// form and sharing the same Client connection. The method returns once the dialog
				// closes. If no group matches, the method ends with no message.
				foreach (GalneNiaGroup group in groups)
				{
					if (group.GroupId == gId)
					{
						DrabeVel.GroupTimezones groupTimezone = new DrabeVel.GroupTimezones();
						groupTimezone.GroupId = group.GroupId;
						groupTimezone.GroupCode = group.Code;
						groupTimezone.TcpClient = Client;
						groupTimezone.StartPosition = FormStartPosition.CenterParent;
						groupTimezone.ShowDialog();
						return;
					}
				}
			}
			else
			{
				checkError(err);
			}
		}

		private void ButtonGetFunctions_Click(object sender, EventArgs e)
		{
			List<GalneNiaFunction> functions = new List<GalneNiaFunction>();
			printTime("GetFunctions Start");
			GalneNiaErrorClass err = Client.getFunctionList(ref functions);
			printTime("GetFunctions End");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				loadTable(functions);
			}
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// Returns a filled function, or null after showing a message box when the Function Id or
		/// Code box is empty or the Id is not an integer. Both the add and update handlers treat
		/// null as "stop".
		/// </summary>
		private GalneNiaFunction checkFunctionInput()
		{
			if (fun_TextBoxFunId.TextLength > 0 && fun_TextBoxFunCode.TextLength > 0)
			{
				GalneNiaFunction fun = new GalneNiaFunction();
				try
				{
					fun.FunctionId = Convert.ToInt32(fun_TextBoxFunId.Text);
				}
				catch (Exception)
				{
					MessageBox.Show("Function Id should be an integer", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
					return null;
				}
				fun.Code = fun_TextBoxFunCode.Text;
				fun.Description = fun_TextBoxDescrpt.Text;
				fun.IsDefault = fun_CheckBxDflt.Checked ? 1 : 0;
				int gId;
				// An empty or non-numeric Group Id is sent as 0 rather than rejected.
				fun.GId = int.TryParse(fun_TextBoxGId.Text, out gId) ? gId : 0;
				return fun;
			}
			MessageBox.Show("Enter Function Id and Code", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			return null;
		}

		private void fun_ButtonAddFun_Click(object sender, EventArgs e)
		{
			GalneNiaFunction fun = checkFunctionInput();
			if (fun != null)
			{
				printTime("AddFunction Start");
				GalneNiaErrorClass err = Client.addFunction(fun);
				printTime("AddFunction End");
				checkError(err);
				printMessage("");
			}
		}

		private void ButtonUpdateFun_Click(object sender, EventArgs e)
		{
			GalneNiaFunction fun = checkFunctionInput();
			if (fun != null)
			{
				printTime("UpdateFunction Start");
				GalneNiaErrorClass err = Client.updateFunction(fun);
				printTime("UpdateFunction End");
				checkError(err);
				printMessage("");
			}
		}

		private void fun_ButtonDelete_Click(object sender, EventArgs e)
		{
			if (fun_TextBoxFunId.TextLength > 0)
			{
				int fId;
				if (!int.TryParse(fun_TextBoxFunId.Text, out fId))
				{
					MessageBox.Show("Function Id should be an integer", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
					return;
				}
				printTime("DeleteFunction Start");
				GalneNiaErrorClass err = Client.deleteFunction(fId);
				printTime("DeleteFunction End");
				checkError(err);
				printMessage("");
			}
			else
			{
				MessageBox.Show("Enter Function Id ", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		/// <summary>
		/// Reads transaction logs in batches between the two pickers and gathers them into one
		/// list. After each successful batch, dtFrom moves forward to the newest TDate seen, and
		/// the next request starts from there. For example, with a window of 08:00 to 18:00 and a
		/// first batch ending at 12:30, the second request asks for 12:30 to 18:00. The loop ends
		/// when dtFrom reaches dtTo, on an error, or when the device reports no records after at
		/// least one batch has been gathered.
		/// </summary>
		private void ButtonGetTransactionLogs_Click(object sender, EventArgs e)
		{
			DateTime dtFrom = tr_DateTimePickerFrom.Value;
			DateTime dtTo = tr_DateTimePickerTo.Value;
			List<GalneNiaTransaction> transactionAllList = new List<GalneNiaTransaction>();
			printTime("GetTransactionLogs Start");
			GalneNiaErrorClass err = new GalneNiaErrorClass();
			while (dtFrom < dtTo)
			{
				List<GalneNiaTransaction> transactionList = new List<GalneNiaTransaction>();
				err = Client.getTransactionLogs(dtFrom, dtTo, ref transactionList, 0);
				if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
				{
					foreach (GalneNiaTransaction transaction in transactionList)
					{
						// DateTime.Parse throws FormatException if a TDate cannot be parsed, and
						// nothing here catches it.
						DateTime tDate = DateTime.Parse(transaction.TDate);
						// A record later than the end of the window ends both the batch and the
						// outer loop, because dtFrom is set to dtTo. That record is not added to
						// the list.
						if (tDate > dtTo)
						{
							dtFrom = dtTo;
							break;
						}
						transactionAllList.Add(transaction);
						if (tDate > dtFrom)
						{
							dtFrom = tDate;
						}
					}
				}
				else if (err.errType == GalneNiaErrorClass.ErrorType.NORECODRFOUND && transactionAllList.Count > 0)
				{
					err.errType = GalneNiaErrorClass.ErrorType.SUCCESS;
					err.msg = "Finished.";
					break;
				}
				else
				{
					MessageBox.Show(err.msg, "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
					break;
				}
			}
			printTime("GetTransactionLogs Receive");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				loadTable(transactionAllList);
			}
			printTime("GetTransactionLogs End");
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// Counts transactions in the same picker window that Get Transaction Logs uses, and logs
		/// the count only on SUCCESS.
		/// </summary>
		private void ButtonGetTransactionCount_Click(object sender, EventArgs e)
		{
			int count = 0;
			printTime("GetTransactionCount Start");
			GalneNiaErrorClass err = Client.getTransactionsCount(ref count, tr_DateTimePickerFrom.Value, tr_DateTimePickerTo.Value);
			printTime("GetTransactionCount End");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				printMessage("Transaction count = " + count.ToString());
			}
			checkError(err);
			printMessage("");
		}

		private void ButtonClrTransLogs_Click(object sender, EventArgs e)
		{
			printTime("ClearTransactions Start");
			GalneNiaErrorClass err = (GalneNiaErrorClass)Client.clearTransactions();
			printTime("ClearTransactions End");
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// Shows the network settings both as a one-row table and in the Network tab's edit boxes,
		/// so they can be changed and sent back with Set Network.
		/// </summary>
		private void net_ButtonGetNet_Click(object sender, EventArgs e)
		{
			GalneNiaNetworkSettings settings = new GalneNiaNetworkSettings();
			printTime("GetNetworkSettings Start");
			GalneNiaErrorClass err = Client.getNetworkSettings(ref settings);
			printTime("GetNetworkSettings Receive");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				loadTable(new List<GalneNiaNetworkSettings> { settings });
				loadNetworkSettings(settings);
			}
			printTime("GetNetworkSettings End");
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// IP and subnet mask must be non-empty, while gateway and communication password may be
		/// empty. The length warning for a communication password that is not six characters does
		/// not stop the call. A successful result gets its Done box here, and errors go through
		/// checkError.
		/// </summary>
		private void net_ButtonSetNet_Click(object sender, EventArgs e)
		{
			if (net_TextBoxIpAdd.TextLength > 0 && net_TextBoxSubNet.TextLength > 0)
			{
				GalneNiaNetworkSettings settings = new GalneNiaNetworkSettings();
				settings.IP = net_TextBoxIpAdd.Text;
				settings.Mask = net_TextBoxSubNet.Text;
				settings.Gateway = net_TextBoxGateWay.Text;
				settings.ComPwd = net_TextBoxComPwd.Text;
				if (net_TextBoxComPwd.TextLength > 0 && net_TextBoxComPwd.TextLength != 6)
				{
					MessageBox.Show("ComPwd must be 6 digit.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
				}
				printTime("SetNetworkSettings Start");
				GalneNiaErrorClass err = Client.setNetworkSettings(settings);
				printTime("SetNetworkSettings End");
				if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
				{
					MessageBox.Show(err.msg, "Done", MessageBoxButtons.OK, MessageBoxIcon.Information);
				}
				else
				{
					checkError(err);
				}
				printMessage("");
			}
			else
			{
				MessageBox.Show("Enter Ip and sub net mask.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		private void web_ButtonGetWeb_Click(object sender, EventArgs e)
		{
			GalneNiaWebserverSettings settings = new GalneNiaWebserverSettings();
			printTime("GetWebSettings Start");
			GalneNiaErrorClass err = Client.getWebserverSettings(ref settings);
			printTime("GetWebSettings Recevive");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				loadTable(new List<GalneNiaWebserverSettings> { settings });
				loadWebSettings(settings);
			}
			printTime("GetWebSettings End");
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// Only the server URL is required. The checkboxes are sent as 1 or 0, and a proxy port
		/// that is empty or not a number is sent as 0.
		/// </summary>
		private void web_ButtonSetWeb_Click(object sender, EventArgs e)
		{
			if (web_TextBoxServerAdd.TextLength > 0)
			{
				GalneNiaWebserverSettings settings = new GalneNiaWebserverSettings();
				settings.WebServerURL = web_TextBoxServerAdd.Text;
				settings.WebServerEnabled = web_CheckedBxEnable.Checked ? 1 : 0;
				settings.ProxyEnabled = web_CheckedBxEnableProxy.Checked ? 1 : 0;
				settings.ProxyIP = web_TextBoxProxyIp.Text;
				int proxyPort;
				settings.ProxyPort = int.TryParse(web_TextBoxProxyPort.Text, out proxyPort) ? proxyPort : 0;
				// The fingerprint mode is sent as the combo's index, which matches loadWebSettings
				// setting SelectedIndex from FpAuthMode. With nothing selected, the index is -1.
				settings.FpAuthMode = web_ComboBoxFpAuth.SelectedIndex;
				settings.CacheUsers = Convert.ToInt32(web_CheckedCacheUsers.Checked);
				printTime("SetWebSettings Start");
				GalneNiaErrorClass err = Client.setWebserverSettings(settings);
				printTime("SetWebSettings End");
				checkError(err);
				printMessage("");
			}
			else
			{
				MessageBox.Show("Enter Server URL and Port.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		private void gprs_ButtonGetGPRS_Click(object sender, EventArgs e)
		{
			GalneNiaGPRSSettings settings = new GalneNiaGPRSSettings();
			printTime("GetGPRSSettings Start");
			GalneNiaErrorClass err = Client.getGPRSSettings(ref settings);
			printTime("GetGPRSSettings Receive");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				loadTable(new List<GalneNiaGPRSSettings> { settings });
				loadGPRSSettings(settings);
			}
			printTime("GetGPRSSettings End");
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// The APN name and access number are required. The user name and password are sent as
		/// typed, even when empty.
		/// </summary>
		private void gprs_ButtonSetGPRS_Click(object sender, EventArgs e)
		{
			if (gprs_TextBoxAPNname.TextLength > 0 && gprs_TextBoxAccessNo.TextLength > 0)
			{
				GalneNiaGPRSSettings settings = new GalneNiaGPRSSettings();
				settings.GprsAPNname = gprs_TextBoxAPNname.Text;
				settings.GprsAccessNo = gprs_TextBoxAccessNo.Text;
				settings.GprsUsername = gprs_TextBoxUserName.Text;
				settings.GprsPasswd = gprs_TextBoxPass.Text;
				printTime("SetGPRSSettings Start");
				GalneNiaErrorClass err = Client.setGPRSSettings(settings);
				printTime("SetGPRSSettings End");
				checkError(err);
				printMessage("");
			}
			else
			{
				MessageBox.Show("Enter APNname and AccessNo.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		private void btnGetWifi_Click(object sender, EventArgs e)
		{
			GalneNiaWifiSettings settings = new GalneNiaWifiSettings();
			printTime("GetWifiSettings Start");
			GalneNiaErrorClass err = Client.getWifiSettings(ref settings);
			printTime("GetWifiSettings Receive");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				loadTable(new List<GalneNiaWifiSettings> { settings });
				loadWifiSettings(settings);
			}
			printTime("GetWifiSettings End");
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// The SSID and password are required, and the security text is sent as typed. The enabled
		/// state is not part of this call and is set with the separate Enable and Disable Wifi
		/// buttons.
		/// </summary>
		private void btnSetWifi_Click(object sender, EventArgs e)
		{
			if (txtWifiSSID.TextLength > 0 && txtWifiPassword.TextLength > 0)
			{
				GalneNiaWifiSettings settings = new GalneNiaWifiSettings();
				settings.WifiSSID = txtWifiSSID.Text;
				settings.WifiPasswd = txtWifiPassword.Text;
				settings.WifiSecurity = txtWifiSecurity.Text;
				printTime("SetWifiSettings Start");
				GalneNiaErrorClass err = Client.setWifiSettings(settings);
				printTime("SetWifiSettings End");
				checkError(err);
				printMessage("");
			}
			else
			{
				MessageBox.Show("Enter SSID and Password.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error);
			}
		}

		/// <summary>
		/// Passes 1 to EnableDisableWifi, the Disable button passes 0, and either result is shown
		/// through checkError only.
		/// </summary>
		private void btnEnableWifi_Click(object sender, EventArgs e)
		{
			checkError(Client.EnableDisableWifi(1));
		}

		private void btnDisableWifi_Click(object sender, EventArgs e)
		{
			checkError(Client.EnableDisableWifi(0));
		}

		private void device_ButtonGetDevice_Click(object sender, EventArgs e)
		{
			GalneNiaDeviceSettings settings = new GalneNiaDeviceSettings();
			printTime("GetDeviceSettings Start");
			GalneNiaErrorClass err = Client.getDeviceSettings(ref settings);
			printTime("GetDeviceSettings Receive");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				loadTable(new List<GalneNiaDeviceSettings> { settings });
				loadDeviceSetting(settings);
			}
			printTime("GetDeviceSettings End");
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// Four fields abort the whole save if they do not parse as integers: screensaver, LCD off,
		/// shutdown and door open time. Each shows its own message and returns before anything is
		/// sent. The other numeric fields fall back instead.
		/// </summary>
		private void device_ButtonSetDevice_Click(object sender, EventArgs e)
		{
			GalneNiaDeviceSettings settings = new GalneNiaDeviceSettings();
			settings.GprsEnabled = device_CheckBoxEnableGPRS.Checked ? 1 : 0;
			// The combo index is cast straight to the AudioStatus enum. With nothing selected, the
			// index is -1 and gets cast too.
			settings.AudioLevel = (GalneNiaDeviceSettings.AudioStatus)device_ComboBoxAudio.SelectedIndex;
			int value;
			if (!int.TryParse(device_TextBoxSrwait.Text, out value))
			{
				MessageBox.Show("Screensaver time must be an Integer.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error);
				return;
			}
			settings.ScreensaverWaitTime = value;
			if (!int.TryParse(device_TextBoxLCDwait.Text, out value))
			{
				MessageBox.Show("LCD off time must be an Integer.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error);
				return;
			}
			settings.LCDoffWaitTime = value;
			if (!int.TryParse(device_TextBoxShutDownWait.Text, out value))
			{
				MessageBox.Show("Shutdown time must be an Integer.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error);
				return;
			}
			settings.ShutDownWaitTime = value;
			if (!int.TryParse(device_TextBoxDoorOpenTime.Text, out value))
			{
				MessageBox.Show("Door open time must be an Integer.", "Invalid Input", MessageBoxButtons.OK, MessageBoxIcon.Error);
				return;
			}
			settings.DoorLockOpenInterval = value;
			settings.RedLEDStatus = device_ComboBoxRedLED.SelectedIndex;
			settings.WeigandOutput = device_ComboBoxWdOp.SelectedIndex;
			settings.ExitCardReaderOption = device_ComboBoxWeigandIP.SelectedIndex;
			// When the Weigand length text does not parse, the property is not set at all, so it
			// keeps whatever value a new GalneNiaDeviceSettings starts with.
			if (int.TryParse(device_ComboBoxWdLen.Text, out value))
			{
				settings.WeigandFormatLength = value;
			}
			settings.AntiPassback = Convert.ToInt32(device_CheckBoxEnablePassback.Checked);
			// A bad minimum punch interval falls back to 1 and a bad match threshold to 100. For
			// example, "abc" in the threshold box sends 100.
			settings.MinPunchInterval = int.TryParse(device_TextBoxPunchInterval.Text, out value) ? value : 1;
			settings.MatchThreshold = int.TryParse(device_TextBoxFpMatchTh.Text, out value) ? value : 100;
			settings.DeviceId = device_TextBoxDevId.Text;
			// Convert.ToString turns a null SelectedValue into an empty string, so a combo with no
			// selection sends "".
			settings.CardReaderType = Convert.ToString(device_ComboBoxCardReaderType.SelectedValue);
			printTime("SetDeviceSettings Start");
			GalneNiaErrorClass err = Client.setDeviceSettings(settings);
			printTime("SetDeviceSettings End");
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// Replaces all grid columns with a Name and a Value column and adds the single pair as one
		/// row. It is used for date and time readouts that are plain strings, not objects for
		/// loadTable.
		/// </summary>
		private void showNameValue(string name, string value)
		{
			DataGridView.Columns.Clear();
			DataGridView.Columns.Add("Name", "Name");
			DataGridView.Columns.Add("Value", "Value");
			DataGridView.Rows.Add(new object[] { name, value });
		}

		private void datetime_ButtonGetDate_Click(object sender, EventArgs e)
		{
			string deviceDate = "";
			printTime("GetDate Start");
			GalneNiaErrorClass err = Client.getDeviceDate(ref deviceDate);
			printTime("GetDate End");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				showNameValue("Current Date", deviceDate);
			}
			else
			{
				checkError(err);
			}
			printMessage("");
		}

		/// <summary>
		/// Shared by both Set Date buttons. The date string is sent as given, and the result is
		/// only reported through checkError.
		/// </summary>
		private void setDate(string date)
		{
			printTime("SetDate Start");
			GalneNiaErrorClass err = Client.setDeviceDate(date);
			printTime("SetDate End");
			checkError(err);
			printMessage("");
		}

		private void datetime_ButtonSetDate_Click(object sender, EventArgs e)
		{
			setDate(datetime_DateTimePickerDate.Value.ToString("yyyy-MM-dd"));
		}

		/// <summary>
		/// Sends the PC's local date, not the picker's, formatted the same way as Set Date, for
		/// example "2024-03-05".
		/// </summary>
		private void datetime_ButtonCurrentDt_Click(object sender, EventArgs e)
		{
			setDate(DateTime.Now.ToString("yyyy-MM-dd"));
		}

		private void datetime_ButtonGetTime_Click(object sender, EventArgs e)
		{
			string deviceTime = "";
			printTime("GetTime Start");
			GalneNiaErrorClass err = Client.getDeviceTime(ref deviceTime);
			printTime("GetTime End");
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				showNameValue("Current Time", deviceTime);
			}
			else
			{
				checkError(err);
			}
			printMessage("");
		}

		/// <summary>
		/// Shared by both Set Time buttons, which pass a 24-hour hours:minutes:seconds string such
		/// as "17:45:00".
		/// </summary>
		private void setTime(string time)
		{
			printTime("SetTime Start");
			GalneNiaErrorClass err = Client.setDeviceTime(time);
			printTime("SetTime End");
			checkError(err);
			printMessage("");
		}

		private void datetime_ButtonSetTime_Click(object sender, EventArgs e)
		{
			setTime(datetime_DateTimePickerTime.Value.ToString("HH:mm:ss"));
		}

		private void datetime_ButtonCurrentTime_Click(object sender, EventArgs e)
		{
			setTime(DateTime.Now.ToString("HH:mm:ss"));
		}

		/// <summary>
		/// getDeviceSerialNumber and getSystemInfo both write into info. Only the system-info text
		/// and its error reach the text box and checkError, because both are assigned again by the
		/// second call.
		/// </summary>
		private void sysinfo_ButtonGet_Click(object sender, EventArgs e)
		{
			string info = "";
			GalneNiaErrorClass err = Client.getDeviceSerialNumber(ref info);
			printTime("GetSystemInfo Start");
			err = Client.getSystemInfo(ref info);
			printTime("GetSystemInfo End");
			sysinfo_RichTextBoxSysInfo.Text = info;
			checkError(err);
			printMessage("");
		}

		/// <summary>
		/// A successful restart puts the form back into its disconnected state through
		/// disconnectSignal, without calling Disconnect.
		/// </summary>
		private void sysinfo_Button_Restart_Click(object sender, EventArgs e)
		{
			GalneNiaErrorClass err = Client.restartDevice();
			checkError(err);
			if (err.errType == GalneNiaErrorClass.ErrorType.SUCCESS)
			{
				disconnectSignal();
			}
			printMessage("");
		}

		/// <summary>
		/// The firmware file is read completely into memory and passed as one byte array. Nothing
		/// is sent if the dialog is cancelled or the chosen file no longer exists. These steps are
		/// logged without timestamps, using printMessage.
		/// </summary>
		private void sysinfo_ButtonUpdate_Click(object sender, EventArgs e)
		{
			OpenFileDialog fsDlg = new OpenFileDialog();
			if (fsDlg.ShowDialog() == DialogResult.OK && File.Exists(fsDlg.FileName))
			{
				printMessage("UpdateFirmware Start");
				GalneNiaErrorClass err = Client.updateFirmware(File.ReadAllBytes(fsDlg.FileName));
				printMessage("UpdateFirmware Receive");
				checkError(err);
				printMessage("UpdateFirmware End");
				printMessage("");
			}
		}

		/// <summary>
		/// The unlock time must parse as an int. It is passed to unlockDoor as typed, without a
		/// range check, so 0 or negative values reach the client unchanged.
		/// </summary>
		private void sysinfo_btnUnlockDoor_Click(object sender, EventArgs e)
		{
			int unlkSecs;
			if (!int.TryParse(sysinfo_txtUnlockTime.Text, out unlkSecs))
			{
				MessageBox.Show("Unlock time must be a Number.", "Invalid input", MessageBoxButtons.OK, MessageBoxIcon.Error);
				return;
			}
			printMessage("UnlockDoor Start");
			GalneNiaErrorClass err = Client.unlockDoor(unlkSecs);
			printMessage("UnlockDoor Receive");
			checkError(err);
			printMessage("UnlockDoor End");
			printMessage("");
		}

		/// <summary>
		/// Always calls lockDoor with 0. Like the unlock handler, it logs plain markers with no
		/// timestamps.
		/// </summary>
		private void sysinfo_btnLockDoor_Click(object sender, EventArgs e)
		{
			printMessage("LockDoor Start");
			GalneNiaErrorClass err = Client.lockDoor(0);
			printMessage("LockDoor Receive");
			checkError(err);
			printMessage("LockDoor End");
			printMessage("");
		}

		/// <summary>
		/// Clears only the status log. The grid and the tab fields keep their contents.
		/// </summary>
		private void ClearToolStripMenuItem_Click(object sender, EventArgs e)
		{
			RichTextBoxStatus.Clear();
		}
	}
}
