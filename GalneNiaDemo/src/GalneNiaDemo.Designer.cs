using System;
using System.Collections.Generic;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using Microsoft.VisualBasic;
using Microsoft.VisualBasic.CompilerServices;
using GalneNia;
namespace GalneNiaDemo;

public partial class GalneNiaDemo : Form
{
	internal virtual Label device_LabelPunchTime
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelPunchTime;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelPunchTime = value;
		}
	}

	internal virtual CheckBox device_CheckBoxEnablePassback
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_CheckBoxEnablePassback;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_CheckBoxEnablePassback = value;
		}
	}

	internal virtual ComboBox device_ComboBoxWdLen
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_ComboBoxWdLen;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_ComboBoxWdLen = value;
		}
	}

	internal virtual Label device_LabelWdLen
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelWdLen;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelWdLen = value;
		}
	}

	internal virtual Label device_LabelDoorOPenTime
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelDoorOPenTime;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelDoorOPenTime = value;
		}
	}

	internal virtual ComboBox device_ComboBoxWeigandIP
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_ComboBoxWeigandIP;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_ComboBoxWeigandIP = value;
		}
	}

	internal virtual ComboBox device_ComboBoxWdOp
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_ComboBoxWdOp;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_ComboBoxWdOp = value;
		}
	}

	internal virtual ComboBox device_ComboBoxRedLED
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_ComboBoxRedLED;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_ComboBoxRedLED = value;
		}
	}

	internal virtual Label device_LabelWeigandIp
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelWeigandIp;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelWeigandIp = value;
		}
	}

	internal virtual Label device_LabelWdOp
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelWdOp;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelWdOp = value;
		}
	}

	internal virtual Label device_LabelRedLED
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelRedLED;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelRedLED = value;
		}
	}

	internal virtual CheckBox device_CheckBoxEnableGPRS
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_CheckBoxEnableGPRS;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_CheckBoxEnableGPRS = value;
		}
	}

	internal virtual Label device_LabelShutDown
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelShutDown;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelShutDown = value;
		}
	}

	internal virtual Button device_ButtonSetDevice
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_ButtonSetDevice;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = device_ButtonSetDevice_Click;
			if (_device_ButtonSetDevice != null)
			{
				_device_ButtonSetDevice.Click -= handler;
			}
			_device_ButtonSetDevice = value;
			if (_device_ButtonSetDevice != null)
			{
				_device_ButtonSetDevice.Click += handler;
			}
		}
	}

	internal virtual Button device_ButtonGetDevice
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_ButtonGetDevice;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = device_ButtonGetDevice_Click;
			if (_device_ButtonGetDevice != null)
			{
				_device_ButtonGetDevice.Click -= handler;
			}
			_device_ButtonGetDevice = value;
			if (_device_ButtonGetDevice != null)
			{
				_device_ButtonGetDevice.Click += handler;
			}
		}
	}

	internal virtual ComboBox device_ComboBoxAudio
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_ComboBoxAudio;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_ComboBoxAudio = value;
		}
	}

	internal virtual Label device_LabelLCD
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelLCD;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelLCD = value;
		}
	}

	internal virtual Label device_LabelSswait
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelSswait;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelSswait = value;
		}
	}

	internal virtual Label device_LabelAudioLvl
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelAudioLvl;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelAudioLvl = value;
		}
	}

	internal virtual Label device_LabelGRPS
	{
		[DebuggerNonUserCode]
		get
		{
			return _device_LabelGRPS;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_device_LabelGRPS = value;
		}
	}

	internal virtual TabPage TabPageDateTime
	{
		[DebuggerNonUserCode]
		get
		{
			return _TabPageDateTime;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_TabPageDateTime = value;
		}
	}

	internal virtual Button datetime_ButtonCurrentTime
	{
		[DebuggerNonUserCode]
		get
		{
			return _datetime_ButtonCurrentTime;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = datetime_ButtonCurrentTime_Click;
			if (_datetime_ButtonCurrentTime != null)
			{
				_datetime_ButtonCurrentTime.Click -= handler;
			}
			_datetime_ButtonCurrentTime = value;
			if (_datetime_ButtonCurrentTime != null)
			{
				_datetime_ButtonCurrentTime.Click += handler;
			}
		}
	}

	internal virtual Button datetime_ButtonCurrentDt
	{
		[DebuggerNonUserCode]
		get
		{
			return _datetime_ButtonCurrentDt;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = datetime_ButtonCurrentDt_Click;
			if (_datetime_ButtonCurrentDt != null)
			{
				_datetime_ButtonCurrentDt.Click -= handler;
			}
			_datetime_ButtonCurrentDt = value;
			if (_datetime_ButtonCurrentDt != null)
			{
				_datetime_ButtonCurrentDt.Click += handler;
			}
		}
	}

	internal virtual Button datetime_ButtonSetTime
	{
		[DebuggerNonUserCode]
		get
		{
			return _datetime_ButtonSetTime;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = datetime_ButtonSetTime_Click;
			if (_datetime_ButtonSetTime != null)
			{
				_datetime_ButtonSetTime.Click -= handler;
			}
			_datetime_ButtonSetTime = value;
			if (_datetime_ButtonSetTime != null)
			{
				_datetime_ButtonSetTime.Click += handler;
			}
		}
	}

	internal virtual Button datetime_ButtonGetTime
	{
		[DebuggerNonUserCode]
		get
		{
			return _datetime_ButtonGetTime;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = datetime_ButtonGetTime_Click;
			if (_datetime_ButtonGetTime != null)
			{
				_datetime_ButtonGetTime.Click -= handler;
			}
			_datetime_ButtonGetTime = value;
			if (_datetime_ButtonGetTime != null)
			{
				_datetime_ButtonGetTime.Click += handler;
			}
		}
	}

	internal virtual Button datetime_ButtonSetDate
	{
		[DebuggerNonUserCode]
		get
		{
			return _datetime_ButtonSetDate;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = datetime_ButtonSetDate_Click;
			if (_datetime_ButtonSetDate != null)
			{
				_datetime_ButtonSetDate.Click -= handler;
			}
			_datetime_ButtonSetDate = value;
			if (_datetime_ButtonSetDate != null)
			{
				_datetime_ButtonSetDate.Click += handler;
			}
		}
	}

	internal virtual Button datetime_ButtonGetDate
	{
		[DebuggerNonUserCode]
		get
		{
			return _datetime_ButtonGetDate;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = datetime_ButtonGetDate_Click;
			if (_datetime_ButtonGetDate != null)
			{
				_datetime_ButtonGetDate.Click -= handler;
			}
			_datetime_ButtonGetDate = value;
			if (_datetime_ButtonGetDate != null)
			{
				_datetime_ButtonGetDate.Click += handler;
			}
		}
	}

	internal virtual DateTimePicker datetime_DateTimePickerTime
	{
		[DebuggerNonUserCode]
		get
		{
			return _datetime_DateTimePickerTime;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_datetime_DateTimePickerTime = value;
		}
	}

	internal virtual DateTimePicker datetime_DateTimePickerDate
	{
		[DebuggerNonUserCode]
		get
		{
			return _datetime_DateTimePickerDate;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_datetime_DateTimePickerDate = value;
		}
	}

	internal virtual Label datetime_LabelTime
	{
		[DebuggerNonUserCode]
		get
		{
			return _datetime_LabelTime;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_datetime_LabelTime = value;
		}
	}

	internal virtual Label datetime_LabelDate
	{
		[DebuggerNonUserCode]
		get
		{
			return _datetime_LabelDate;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_datetime_LabelDate = value;
		}
	}

	internal virtual TabPage TabPageSysInfo
	{
		[DebuggerNonUserCode]
		get
		{
			return _TabPageSysInfo;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_TabPageSysInfo = value;
		}
	}

	internal virtual Button sysinfo_btnLockDoor
	{
		[DebuggerNonUserCode]
		get
		{
			return _sysinfo_btnLockDoor;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = sysinfo_btnLockDoor_Click;
			if (_sysinfo_btnLockDoor != null)
			{
				_sysinfo_btnLockDoor.Click -= handler;
			}
			_sysinfo_btnLockDoor = value;
			if (_sysinfo_btnLockDoor != null)
			{
				_sysinfo_btnLockDoor.Click += handler;
			}
		}
	}

	internal virtual Button sysinfo_btnUnlockDoor
	{
		[DebuggerNonUserCode]
		get
		{
			return _sysinfo_btnUnlockDoor;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = sysinfo_btnUnlockDoor_Click;
			if (_sysinfo_btnUnlockDoor != null)
			{
				_sysinfo_btnUnlockDoor.Click -= handler;
			}
			_sysinfo_btnUnlockDoor = value;
			if (_sysinfo_btnUnlockDoor != null)
			{
				_sysinfo_btnUnlockDoor.Click += handler;
			}
		}
	}

	internal virtual TextBox sysinfo_txtUnlockTime
	{
		[DebuggerNonUserCode]
		get
		{
			return _sysinfo_txtUnlockTime;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_sysinfo_txtUnlockTime = value;
		}
	}

	internal virtual RichTextBox sysinfo_RichTextBoxSysInfo
	{
		[DebuggerNonUserCode]
		get
		{
			return _sysinfo_RichTextBoxSysInfo;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_sysinfo_RichTextBoxSysInfo = value;
		}
	}

	internal virtual Label sysinfo_lblUnlockDoor
	{
		[DebuggerNonUserCode]
		get
		{
			return _sysinfo_lblUnlockDoor;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_sysinfo_lblUnlockDoor = value;
		}
	}

	internal virtual Button sysinfo_ButtonUpdate
	{
		[DebuggerNonUserCode]
		get
		{
			return _sysinfo_ButtonUpdate;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = sysinfo_ButtonUpdate_Click;
			if (_sysinfo_ButtonUpdate != null)
			{
				_sysinfo_ButtonUpdate.Click -= handler;
			}
			_sysinfo_ButtonUpdate = value;
			if (_sysinfo_ButtonUpdate != null)
			{
				_sysinfo_ButtonUpdate.Click += handler;
			}
		}
	}

	internal virtual Button sysinfo_Button_Restart
	{
		[DebuggerNonUserCode]
		get
		{
			return _sysinfo_Button_Restart;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = sysinfo_Button_Restart_Click;
			if (_sysinfo_Button_Restart != null)
			{
				_sysinfo_Button_Restart.Click -= handler;
			}
			_sysinfo_Button_Restart = value;
			if (_sysinfo_Button_Restart != null)
			{
				_sysinfo_Button_Restart.Click += handler;
			}
		}
	}

	internal virtual Button sysinfo_ButtonGet
	{
		[DebuggerNonUserCode]
		get
		{
			return _sysinfo_ButtonGet;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = sysinfo_ButtonGet_Click;
			if (_sysinfo_ButtonGet != null)
			{
				_sysinfo_ButtonGet.Click -= handler;
			}
			_sysinfo_ButtonGet = value;
			if (_sysinfo_ButtonGet != null)
			{
				_sysinfo_ButtonGet.Click += handler;
			}
		}
	}

	internal virtual Button btnUploadUsers
	{
		[DebuggerNonUserCode]
		get
		{
			return _btnUploadUsers;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = btnUploadUsers_Click;
			if (_btnUploadUsers != null)
			{
				_btnUploadUsers.Click -= handler;
			}
			_btnUploadUsers = value;
			if (_btnUploadUsers != null)
			{
				_btnUploadUsers.Click += handler;
			}
		}
	}

	internal virtual TextBox txtFP
	{
		[DebuggerNonUserCode]
		get
		{
			return _txtFP;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_txtFP = value;
		}
	}

	internal virtual Label Label3
	{
		[DebuggerNonUserCode]
		get
		{
			return _Label3;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_Label3 = value;
		}
	}

	internal virtual TextBox txtWiFiStatus
	{
		[DebuggerNonUserCode]
		get
		{
			return _txtWiFiStatus;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_txtWiFiStatus = value;
		}
	}

	internal virtual Label Label2
	{
		[DebuggerNonUserCode]
		get
		{
			return _Label2;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_Label2 = value;
		}
	}

	internal virtual Button btnDisableWifi
	{
		[DebuggerNonUserCode]
		get
		{
			return _btnDisableWifi;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = btnDisableWifi_Click;
			if (_btnDisableWifi != null)
			{
				_btnDisableWifi.Click -= handler;
			}
			_btnDisableWifi = value;
			if (_btnDisableWifi != null)
			{
				_btnDisableWifi.Click += handler;
			}
		}
	}

	internal virtual Button btnEnableWifi
	{
		[DebuggerNonUserCode]
		get
		{
			return _btnEnableWifi;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = btnEnableWifi_Click;
			if (_btnEnableWifi != null)
			{
				_btnEnableWifi.Click -= handler;
			}
			_btnEnableWifi = value;
			if (_btnEnableWifi != null)
			{
				_btnEnableWifi.Click += handler;
			}
		}
	}

	internal virtual TextBox txtFace
	{
		[DebuggerNonUserCode]
		get
		{
			return _txtFace;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_txtFace = value;
		}
	}

	internal virtual Label Label4
	{
		[DebuggerNonUserCode]
		get
		{
			return _Label4;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_Label4 = value;
		}
	}

	internal virtual TextBox txtWifiSecurity
	{
		[DebuggerNonUserCode]
		get
		{
			return _txtWifiSecurity;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_txtWifiSecurity = value;
		}
	}

	internal virtual Label Label7
	{
		[DebuggerNonUserCode]
		get
		{
			return _Label7;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			_Label7 = value;
		}
	}

	internal virtual Button ButtonGetUserCount
	{
		[DebuggerNonUserCode]
		get
		{
			return _ButtonGetUserCount;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = ButtonGetUserCount_Click;
			if (_ButtonGetUserCount != null)
			{
				_ButtonGetUserCount.Click -= handler;
			}
			_ButtonGetUserCount = value;
			if (_ButtonGetUserCount != null)
			{
				_ButtonGetUserCount.Click += handler;
			}
		}
	}

	internal virtual Button ButtonGetTransactionCount
	{
		[DebuggerNonUserCode]
		get
		{
			return _ButtonGetTransactionCount;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = ButtonGetTransactionCount_Click;
			if (_ButtonGetTransactionCount != null)
			{
				_ButtonGetTransactionCount.Click -= handler;
			}
			_ButtonGetTransactionCount = value;
			if (_ButtonGetTransactionCount != null)
			{
				_ButtonGetTransactionCount.Click += handler;
			}
		}
	}

	internal virtual Button btnClearAdmin
	{
		[DebuggerNonUserCode]
		get
		{
			return _btnClearAdmin;
		}
		[MethodImpl(MethodImplOptions.Synchronized)]
		[DebuggerNonUserCode]
		set
		{
			EventHandler handler = btnClearAdmin_Click;
			if (_btnClearAdmin != null)
			{
				_btnClearAdmin.Click -= handler;
			}
			_btnClearAdmin = value;
			if (_btnClearAdmin != null)
			{
				_btnClearAdmin.Click += handler;
			}
		}
	}

	private void GalneNiaDemo_Load(object sender, EventArgs e)
	{
		Client.objPunchDelegate = PunchTriggerMethod;
		foreach (Control item in TabControlAPIs.Controls)
		{
			item.Enabled = false;
		}
		ur_ComboBoxAccLvl.SelectedIndex = 0;
		ur_ComboBoxAuthMode.SelectedIndex = 1;
		device_ComboBoxAudio.SelectedIndex = 2;
		web_ComboBoxFpAuth.SelectedIndex = 0;
		tr_DateTimePickerFrom.Value = DateAndTime.Now.AddMonths(-1);
		tr_DateTimePickerTo.Value = DateAndTime.Now;
		DateTime.TryParse("4000-01-01", out var result);
		ur_DTPickerExpDt.Value = result;
		List<ComboBoxValue> cardTypes = new List<ComboBoxValue>();
		ComboBoxValue noReader = new ComboBoxValue();
		noReader.Name = "";
		noReader.Value = "";
		cardTypes.Add(noReader);
		ComboBoxValue emReader = new ComboBoxValue();
		emReader.Name = "EM";
		emReader.Value = "Proxy";
		cardTypes.Add(emReader);
		ComboBoxValue mifareReader = new ComboBoxValue();
		mifareReader.Name = "Mifare";
		mifareReader.Value = "MifarePlain";
		cardTypes.Add(mifareReader);
		ComboBoxValue digantMifareReader = new ComboBoxValue();
		digantMifareReader.Name = "Digant Mifare";
		digantMifareReader.Value = "MifareDigant";
		cardTypes.Add(digantMifareReader);
		ComboBoxValue hidReader = new ComboBoxValue();
		hidReader.Name = "HID Multi Class";
		hidReader.Value = "HIDiClassSE";
		cardTypes.Add(hidReader);
		ComboBoxValue qrReader = new ComboBoxValue();
		qrReader.Name = "QR Reader";
		qrReader.Value = "QrMotorola";
		cardTypes.Add(qrReader);
		device_ComboBoxCardReaderType.DataSource = cardTypes;
		device_ComboBoxCardReaderType.DisplayMember = "Name";
		device_ComboBoxCardReaderType.ValueMember = "Value";
	}
}
