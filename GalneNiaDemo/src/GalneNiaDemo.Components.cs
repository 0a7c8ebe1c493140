/*
 * Declares every control of the demo's main window and builds them in InitializeComponent, nesting
 * a connection strip, an eleven-page tab control of device operations, a results grid and a status
 * log inside one docked panel. Each control lives in a private field tagged with the name of the
 * property that InitializeComponent assigns through. The constructor hooks the Load handler and
 * then runs InitializeComponent, so every control exists before Load can fire. Dispose releases
 * the components container, which owns the status box's context menu, and then lets the base form
 * tear down the child controls.
 */
using System;
using System.ComponentModel;
using System.Diagnostics;
using System.Runtime.CompilerServices;
using System.Windows.Forms;
using GalneNia;

namespace GalneNiaDemo
{
	public partial class GalneNiaDemo : System.Windows.Forms.Form
	{
		/// <summary>
		/// Root panel docked to fill the form; the other three panels and the connection strip are
		/// its children, so resizing or hiding it affects the whole window.
		/// </summary>
		[AccessedThroughProperty("PnlMain")]
		private System.Windows.Forms.Panel _PnlMain;

		/// <summary>
		/// Top strip holding the IP, port and com-password inputs and the connect and disconnect
		/// buttons; it is the last of the root panel's four children to be added.
		/// </summary>
		[AccessedThroughProperty("Panel_connection")]
		private System.Windows.Forms.Panel _Panel_connection;

		[AccessedThroughProperty("ButtonComPwd")]
		private System.Windows.Forms.Button _ButtonComPwd;

		[AccessedThroughProperty("TextBoxComPwd")]
		private System.Windows.Forms.TextBox _TextBoxComPwd;

		[AccessedThroughProperty("Label1")]
		private System.Windows.Forms.Label _Label1;

		/// <summary>
		/// Starts with the bold text Disconnected, and nothing in InitializeComponent changes it
		/// afterward.
		/// </summary>
		[AccessedThroughProperty("LabelStatus")]
		private System.Windows.Forms.Label _LabelStatus;

		/// <summary>
		/// Created disabled while Connect starts enabled, so connecting is the first action the
		/// window offers.
		/// </summary>
		[AccessedThroughProperty("ButtonDisconnect")]
		private System.Windows.Forms.Button _ButtonDisconnect;

		[AccessedThroughProperty("ButtonConnect")]
		private System.Windows.Forms.Button _ButtonConnect;

		/// <summary>
		/// Prefilled with 8000, and the IP box below is prefilled with a fixed address, so both
		/// boxes hold values from the start.
		/// </summary>
		[AccessedThroughProperty("TextBoxPort")]
		private System.Windows.Forms.TextBox _TextBoxPort;

		[AccessedThroughProperty("TextBoxIpAdd")]
		private System.Windows.Forms.TextBox _TextBoxIpAdd;

		[AccessedThroughProperty("LabelPort")]
		private System.Windows.Forms.Label _LabelPort;

		[AccessedThroughProperty("LabelIpAdd")]
		private System.Windows.Forms.Label _LabelIpAdd;

		[AccessedThroughProperty("PanelDisplay")]
		private System.Windows.Forms.Panel _PanelDisplay;

		/// <summary>
		/// The grid fills its panel, hides row headers, stretches columns to fill the width and
		/// blocks user-added or user-deleted rows, so only code can change its rows.
		/// </summary>
		[AccessedThroughProperty("DataGridView")]
		private System.Windows.Forms.DataGridView _DataGridView;

		[AccessedThroughProperty("PanelAPIs")]
		private System.Windows.Forms.Panel _PanelAPIs;

		[AccessedThroughProperty("PanelStatus")]
		private System.Windows.Forms.Panel _PanelStatus;

		/// <summary>
		/// Status log docked in the right-hand panel; its context menu is CMStripStatus, whose
		/// single item reads Clear.
		/// </summary>
		[AccessedThroughProperty("RichTextBoxStatus")]
		private System.Windows.Forms.RichTextBox _RichTextBoxStatus;

		/// <summary>
		/// Created with the components container as its owner, which is why Dispose must dispose
		/// that container.
		/// </summary>
		[AccessedThroughProperty("CMStripStatus")]
		private System.Windows.Forms.ContextMenuStrip _CMStripStatus;

		[AccessedThroughProperty("ClearToolStripMenuItem")]
		private System.Windows.Forms.ToolStripMenuItem _ClearToolStripMenuItem;

		/// <summary>
		/// Pages are added in the order User, Group, Functions, Transaction, Network, Web Server,
		/// GPRS, Wifi, Device, DateTime, SystemInfo, and SelectedIndex 0 opens on User. Their
		/// TabIndex values follow a different order, so they do not give a page's position.
		/// </summary>
		[AccessedThroughProperty("TabControlAPIs")]
		private System.Windows.Forms.TabControl _TabControlAPIs;

		[AccessedThroughProperty("TabPageUser")]
		private System.Windows.Forms.TabPage _TabPageUser;

		[AccessedThroughProperty("ButtonClearUsers")]
		private System.Windows.Forms.Button _ButtonClearUsers;

		/// <summary>
		/// Uses the custom format dd/MMM/yyyy, and its initial Value is 1 January 4000 at 15:37, so
		/// the expiry sits far in the future unless someone changes it.
		/// </summary>
		[AccessedThroughProperty("ur_DTPickerExpDt")]
		private System.Windows.Forms.DateTimePicker _ur_DTPickerExpDt;

		[AccessedThroughProperty("ur_LabelExpDt")]
		private System.Windows.Forms.Label _ur_LabelExpDt;

		[AccessedThroughProperty("ButtonDeleteUser")]
		private System.Windows.Forms.Button _ButtonDeleteUser;

		/// <summary>
		/// Labelled Add/Update User, so a single button covers both adding and updating.
		/// </summary>
		[AccessedThroughProperty("ButtonAddUser")]
		private System.Windows.Forms.Button _ButtonAddUser;

		[AccessedThroughProperty("ButtonGetUserDetails")]
		private System.Windows.Forms.Button _ButtonGetUserDetails;

		/// <summary>
		/// DropDownList allows only the six listed modes. The item order fixes each SelectedIndex,
		/// from 0 for Card/Finger/Face to 5 for Card+Finger.
		/// </summary>
		[AccessedThroughProperty("ur_ComboBoxAuthMode")]
		private System.Windows.Forms.ComboBox _ur_ComboBoxAuthMode;

		/// <summary>
		/// Holds the three entries U, A and S at indexes 0 to 2; DropDownList blocks free text.
		/// </summary>
		[AccessedThroughProperty("ur_ComboBoxAccLvl")]
		private System.Windows.Forms.ComboBox _ur_ComboBoxAccLvl;

		[AccessedThroughProperty("ur_TextBoxCard")]
		private System.Windows.Forms.TextBox _ur_TextBoxCard;

		[AccessedThroughProperty("ur_TextBoxPasswd")]
		private System.Windows.Forms.TextBox _ur_TextBoxPasswd;

		[AccessedThroughProperty("ur_TextBoxGId")]
		private System.Windows.Forms.TextBox _ur_TextBoxGId;

		[AccessedThroughProperty("ur_TextBoxUserName")]
		private System.Windows.Forms.TextBox _ur_TextBoxUserName;

		[AccessedThroughProperty("ur_TextBoxUserId")]
		private System.Windows.Forms.TextBox _ur_TextBoxUserId;

		[AccessedThroughProperty("ur_TextBoxFpCount")]
		private System.Windows.Forms.TextBox _ur_TextBoxFpCount;

		[AccessedThroughProperty("ur_LabelFpCount")]
		private System.Windows.Forms.Label _ur_LabelFpCount;

		[AccessedThroughProperty("ur_LabelAuthMode")]
		private System.Windows.Forms.Label _ur_LabelAuthMode;

		[AccessedThroughProperty("ur_LabelAccLvl")]
		private System.Windows.Forms.Label _ur_LabelAccLvl;

		[AccessedThroughProperty("ur_LabelCard")]
		private System.Windows.Forms.Label _ur_LabelCard;

		[AccessedThroughProperty("ur_LabelPasswd")]
		private System.Windows.Forms.Label _ur_LabelPasswd;

		[AccessedThroughProperty("ur_LabelGId")]
		private System.Windows.Forms.Label _ur_LabelGId;

		[AccessedThroughProperty("ur_LabelUserName")]
		private System.Windows.Forms.Label _ur_LabelUserName;

		[AccessedThroughProperty("ur_LabelUserId")]
		private System.Windows.Forms.Label _ur_LabelUserId;

		[AccessedThroughProperty("ButtonGetUserList")]
		private System.Windows.Forms.Button _ButtonGetUserList;

		[AccessedThroughProperty("TabPageGroup")]
		private System.Windows.Forms.TabPage _TabPageGroup;

		[AccessedThroughProperty("ButtonGroupTimezones")]
		private System.Windows.Forms.Button _ButtonGroupTimezones;

		/// <summary>
		/// Multiline description box, 54 pixels tall, placed beside the single-line id and code
		/// boxes.
		/// </summary>
		[AccessedThroughProperty("gr_TextBoxDescrpt")]
		private System.Windows.Forms.TextBox _gr_TextBoxDescrpt;

		[AccessedThroughProperty("gr_TextBoxGroupCode")]
		private System.Windows.Forms.TextBox _gr_TextBoxGroupCode;

		[AccessedThroughProperty("gr_TextBoxGId")]
		private System.Windows.Forms.TextBox _gr_TextBoxGId;

		[AccessedThroughProperty("ButtonDeleteGroup")]
		private System.Windows.Forms.Button _ButtonDeleteGroup;

		[AccessedThroughProperty("ButtonUpdateGroup")]
		private System.Windows.Forms.Button _ButtonUpdateGroup;

		[AccessedThroughProperty("ButtonAddGroup")]
		private System.Windows.Forms.Button _ButtonAddGroup;

		[AccessedThroughProperty("ButtonGetGroups")]
		private System.Windows.Forms.Button _ButtonGetGroups;

		[AccessedThroughProperty("gr_LabelDescrpt")]
		private System.Windows.Forms.Label _gr_LabelDescrpt;

		[AccessedThroughProperty("gr_LabelGroupCode")]
		private System.Windows.Forms.Label _gr_LabelGroupCode;

		[AccessedThroughProperty("gr_LabelGId")]
		private System.Windows.Forms.Label _gr_LabelGId;

		[AccessedThroughProperty("TabPageFunction")]
		private System.Windows.Forms.TabPage _TabPageFunction;

		[AccessedThroughProperty("fun_TextBoxGId")]
		private System.Windows.Forms.TextBox _fun_TextBoxGId;

		[AccessedThroughProperty("fun_TextBoxDescrpt")]
		private System.Windows.Forms.TextBox _fun_TextBoxDescrpt;

		[AccessedThroughProperty("fun_TextBoxFunCode")]
		private System.Windows.Forms.TextBox _fun_TextBoxFunCode;

		[AccessedThroughProperty("fun_TextBoxFunId")]
		private System.Windows.Forms.TextBox _fun_TextBoxFunId;

		[AccessedThroughProperty("fun_LabelFunGId")]
		private System.Windows.Forms.Label _fun_LabelFunGId;

		/// <summary>
		/// Has no Text of its own; the IsDefault label to its left names it.
		/// </summary>
		[AccessedThroughProperty("fun_CheckBxDflt")]
		private System.Windows.Forms.CheckBox _fun_CheckBxDflt;

		[AccessedThroughProperty("fun_ButtonAddFun")]
		private System.Windows.Forms.Button _fun_ButtonAddFun;

		[AccessedThroughProperty("fun_ButtonDelete")]
		private System.Windows.Forms.Button _fun_ButtonDelete;

		[AccessedThroughProperty("fun_LabelIsDEfault")]
		private Label _fun_LabelIsDEfault;

		[AccessedThroughProperty("fun_LabelFunDescrpt")]
		private Label _fun_LabelFunDescrpt;

		[AccessedThroughProperty("ButtonUpdateFun")]
		private Button _ButtonUpdateFun;

		[AccessedThroughProperty("ButtonGetFunctions")]
		private Button _ButtonGetFunctions;

		[AccessedThroughProperty("fun_LabelFunCode")]
		private Label _fun_LabelFunCode;

		[AccessedThroughProperty("fun_LabelFunId")]
		private Label _fun_LabelFunId;

		[AccessedThroughProperty("TabPageTrans")]
		private TabPage _TabPageTrans;

		[AccessedThroughProperty("ButtonClrTransLogs")]
		private Button _ButtonClrTransLogs;

		/// <summary>
		/// Both range pickers use yyyy-MM-dd HH:mm:ss with up/down spinners in place of a calendar
		/// drop-down. Neither sets a Value, so each starts at the date and time it was created.
		/// </summary>
		[AccessedThroughProperty("tr_DateTimePickerTo")]
		private DateTimePicker _tr_DateTimePickerTo;

		[AccessedThroughProperty("tr_DateTimePickerFrom")]
		private DateTimePicker _tr_DateTimePickerFrom;

		[AccessedThroughProperty("ButtonGetTransactionLogs")]
		private Button _ButtonGetTransactionLogs;

		[AccessedThroughProperty("tr_LabelToDateTime")]
		private Label _tr_LabelToDateTime;

		[AccessedThroughProperty("tr_LabelFromDateTime")]
		private Label _tr_LabelFromDateTime;

		[AccessedThroughProperty("TabPageNetwork")]
		private TabPage _TabPageNetwork;

		/// <summary>
		/// A second com-password box, on the Network page, separate from TextBoxComPwd in the
		/// connection strip.
		/// </summary>
		[AccessedThroughProperty("net_TextBoxComPwd")]
		private TextBox _net_TextBoxComPwd;

		[AccessedThroughProperty("net_TextBoxGateWay")]
		private TextBox _net_TextBoxGateWay;

		[AccessedThroughProperty("net_TextBoxSubNet")]
		private TextBox _net_TextBoxSubNet;

		[AccessedThroughProperty("net_TextBoxIpAdd")]
		private TextBox _net_TextBoxIpAdd;

		[AccessedThroughProperty("net_LabelComPwd")]
		private Label _net_LabelComPwd;

		[AccessedThroughProperty("net_ButtonSetNet")]
		private Button _net_ButtonSetNet;

		[AccessedThroughProperty("net_ButtonGetNet")]
		private Button _net_ButtonGetNet;

		[AccessedThroughProperty("net_LabelGateWay")]
		private Label _net_LabelGateWay;

		[AccessedThroughProperty("net_LabelSubNet")]
		private Label _net_LabelSubNet;

		[AccessedThroughProperty("net_LabelIpAdd")]
		private Label _net_LabelIpAdd;

		[AccessedThroughProperty("TabPageWebServer")]
		private TabPage _TabPageWebServer;

		/// <summary>
		/// Holds Local, Web+Local and Web at indexes 0 to 2.
		/// </summary>
		[AccessedThroughProperty("web_ComboBoxFpAuth")]
		private ComboBox _web_ComboBoxFpAuth;

		[AccessedThroughProperty("web_CheckedCacheUsers")]
		private CheckBox _web_CheckedCacheUsers;

		[AccessedThroughProperty("web_LabelFpAuth")]
		private Label _web_LabelFpAuth;

		[AccessedThroughProperty("web_CheckedBxEnableProxy")]
		private CheckBox _web_CheckedBxEnableProxy;

		[AccessedThroughProperty("web_CheckedBxEnable")]
		private CheckBox _web_CheckedBxEnable;

		/// <summary>
		/// Port box, 55 pixels wide, on the same row as the proxy IP box, both beside the Proxy
		/// Address label.
		/// </summary>
		[AccessedThroughProperty("web_TextBoxProxyPort")]
		private TextBox _web_TextBoxProxyPort;

		[AccessedThroughProperty("web_TextBoxProxyIp")]
		private TextBox _web_TextBoxProxyIp;

		[AccessedThroughProperty("web_TextBoxServerAdd")]
		private TextBox _web_TextBoxServerAdd;

		[AccessedThroughProperty("web_LabelProxyAdd")]
		private Label _web_LabelProxyAdd;

		[AccessedThroughProperty("web_ButtonSetWeb")]
		private Button _web_ButtonSetWeb;

		[AccessedThroughProperty("web_ButtonGetWeb")]
		private Button _web_ButtonGetWeb;

		[AccessedThroughProperty("web_LabelServerAdd")]
		private Label _web_LabelServerAdd;

		[AccessedThroughProperty("TabPageGPRS")]
		private TabPage _TabPageGPRS;

		[AccessedThroughProperty("gprs_ButtonSetGPRS")]
		private Button _gprs_ButtonSetGPRS;

		[AccessedThroughProperty("gprs_ButtonGetGPRS")]
		private Button _gprs_ButtonGetGPRS;

		[AccessedThroughProperty("gprs_TextBoxPass")]
		private TextBox _gprs_TextBoxPass;

		[AccessedThroughProperty("gprs_TextBoxUserName")]
		private TextBox _gprs_TextBoxUserName;

		[AccessedThroughProperty("gprs_TextBoxAccessNo")]
		private TextBox _gprs_TextBoxAccessNo;

		[AccessedThroughProperty("gprs_TextBoxAPNname")]
		private TextBox _gprs_TextBoxAPNname;

		[AccessedThroughProperty("grps_LabelPass")]
		private Label _grps_LabelPass;

		[AccessedThroughProperty("gprs_LabelUserName")]
		private Label _gprs_LabelUserName;

		[AccessedThroughProperty("gprs_LabelAccessNo")]
		private Label _gprs_LabelAccessNo;

		[AccessedThroughProperty("gprs_LabelAPNName")]
		private Label _gprs_LabelAPNName;

		/// <summary>
		/// Its status and security boxes are created disabled so they only display values; the
		/// security box starts with WPA2PSK.
		/// </summary>
		[AccessedThroughProperty("TabPageWifi")]
		private TabPage _TabPageWifi;

		[AccessedThroughProperty("btnSetWifi")]
		private Button _btnSetWifi;

		[AccessedThroughProperty("btnGetWifi")]
		private Button _btnGetWifi;

		[AccessedThroughProperty("txtWifiPassword")]
		private TextBox _txtWifiPassword;

		[AccessedThroughProperty("txtWifiSSID")]
		private TextBox _txtWifiSSID;

		[AccessedThroughProperty("Label5")]
		private Label _Label5;

		[AccessedThroughProperty("Label6")]
		private Label _Label6;

		[AccessedThroughProperty("TabPageDeviceSet")]
		private TabPage _TabPageDeviceSet;

		/// <summary>
		/// Unlike the other device combo boxes it gets no items here, so its list stays empty until
		/// code fills it.
		/// </summary>
		[AccessedThroughProperty("device_ComboBoxCardReaderType")]
		private ComboBox _device_ComboBoxCardReaderType;

		[AccessedThroughProperty("device_LabelCardReaderType")]
		private Label _device_LabelCardReaderType;

		[AccessedThroughProperty("device_TextBoxDevId")]
		private TextBox _device_TextBoxDevId;

		[AccessedThroughProperty("device_TextBoxFpMatchTh")]
		private TextBox _device_TextBoxFpMatchTh;

		[AccessedThroughProperty("device_TextBoxPunchInterval")]
		private TextBox _device_TextBoxPunchInterval;

		[AccessedThroughProperty("device_TextBoxDoorOpenTime")]
		private TextBox _device_TextBoxDoorOpenTime;

		[AccessedThroughProperty("device_TextBoxShutDownWait")]
		private TextBox _device_TextBoxShutDownWait;

		[AccessedThroughProperty("device_TextBoxLCDwait")]
		private TextBox _device_TextBoxLCDwait;

		[AccessedThroughProperty("device_TextBoxSrwait")]
		private TextBox _device_TextBoxSrwait;

		[AccessedThroughProperty("device_LabelDevId")]
		private Label _device_LabelDevId;

		[AccessedThroughProperty("device_LabelMatchTh")]
		private Label _device_LabelMatchTh;

		[AccessedThroughProperty("device_LabelPunchTime")]
		private Label _device_LabelPunchTime;

		[AccessedThroughProperty("device_CheckBoxEnablePassback")]
		private CheckBox _device_CheckBoxEnablePassback;

		/// <summary>
		/// The bit lengths 26, 32 and 34 are stored as strings at indexes 0 to 2.
		/// </summary>
		[AccessedThroughProperty("device_ComboBoxWdLen")]
		private ComboBox _device_ComboBoxWdLen;

		[AccessedThroughProperty("device_LabelWdLen")]
		private Label _device_LabelWdLen;

		[AccessedThroughProperty("device_LabelDoorOPenTime")]
		private Label _device_LabelDoorOPenTime;

		/// <summary>
		/// Input and output combo boxes share the list Disable, Card, UserId in the same order, so
		/// a given index means the same choice in both.
		/// </summary>
		[AccessedThroughProperty("device_ComboBoxWeigandIP")]
		private ComboBox _device_ComboBoxWeigandIP;

		[AccessedThroughProperty("device_ComboBoxWdOp")]
		private ComboBox _device_ComboBoxWdOp;

		/// <summary>
		/// Holds On Power, On Reject and Always Off at indexes 0 to 2.
		/// </summary>
		[AccessedThroughProperty("device_ComboBoxRedLED")]
		private ComboBox _device_ComboBoxRedLED;

		[AccessedThroughProperty("device_LabelWeigandIp")]
		private Label _device_LabelWeigandIp;

		[AccessedThroughProperty("device_LabelWdOp")]
		private Label _device_LabelWdOp;

		[AccessedThroughProperty("device_LabelRedLED")]
		private Label _device_LabelRedLED;

		/// <summary>
		/// Checkbox without text; the Enable GPRS label at the left edge of the page names it.
		/// </summary>
		[AccessedThroughProperty("device_CheckBoxEnableGPRS")]
		private CheckBox _device_CheckBoxEnableGPRS;

		[AccessedThroughProperty("device_LabelShutDown")]
		private Label _device_LabelShutDown;

		[AccessedThroughProperty("device_ButtonSetDevice")]
		private Button _device_ButtonSetDevice;

		[AccessedThroughProperty("device_ButtonGetDevice")]
		private Button _device_ButtonGetDevice;

		/// <summary>
		/// Holds Mute, Low, Medium and High at indexes 0 to 3.
		/// </summary>
		[AccessedThroughProperty("device_ComboBoxAudio")]
		private ComboBox _device_ComboBoxAudio;

		[AccessedThroughProperty("device_LabelLCD")]
		private Label _device_LabelLCD;

		[AccessedThroughProperty("device_LabelSswait")]
		private Label _device_LabelSswait;

		[AccessedThroughProperty("device_LabelAudioLvl")]
		private Label _device_LabelAudioLvl;

		[AccessedThroughProperty("device_LabelGRPS")]
		private Label _device_LabelGRPS;

		[AccessedThroughProperty("TabPageDateTime")]
		private TabPage _TabPageDateTime;

		/// <summary>
		/// The current-date and current-time buttons sit below the matching get/set pairs for date
		/// and time.
		/// </summary>
		[AccessedThroughProperty("datetime_ButtonCurrentTime")]
		private Button _datetime_ButtonCurrentTime;

		[AccessedThroughProperty("datetime_ButtonCurrentDt")]
		private Button _datetime_ButtonCurrentDt;

		[AccessedThroughProperty("datetime_ButtonSetTime")]
		private Button _datetime_ButtonSetTime;

		[AccessedThroughProperty("datetime_ButtonGetTime")]
		private Button _datetime_ButtonGetTime;

		[AccessedThroughProperty("datetime_ButtonSetDate")]
		private Button _datetime_ButtonSetDate;

		[AccessedThroughProperty("datetime_ButtonGetDate")]
		private Button _datetime_ButtonGetDate;

		/// <summary>
		/// The time picker shows only HH:mm:ss with spinners and the date picker shows only
		/// yyyy-MM-dd, but each still holds a full DateTime value.
		/// </summary>
		[AccessedThroughProperty("datetime_DateTimePickerTime")]
		private DateTimePicker _datetime_DateTimePickerTime;

		[AccessedThroughProperty("datetime_DateTimePickerDate")]
		private DateTimePicker _datetime_DateTimePickerDate;

		[AccessedThroughProperty("datetime_LabelTime")]
		private Label _datetime_LabelTime;

		[AccessedThroughProperty("datetime_LabelDate")]
		private Label _datetime_LabelDate;

		[AccessedThroughProperty("TabPageSysInfo")]
		private TabPage _TabPageSysInfo;

		[AccessedThroughProperty("sysinfo_btnLockDoor")]
		private Button _sysinfo_btnLockDoor;

		[AccessedThroughProperty("sysinfo_btnUnlockDoor")]
		private Button _sysinfo_btnUnlockDoor;

		/// <summary>
		/// Seconds box, labelled Unlock Door (sec), placed to the left of the unlock and lock
		/// buttons.
		/// </summary>
		[AccessedThroughProperty("sysinfo_txtUnlockTime")]
		private TextBox _sysinfo_txtUnlockTime;

		/// <summary>
		/// Fixed size and not docked, unlike the status log.
		/// </summary>
		[AccessedThroughProperty("sysinfo_RichTextBoxSysInfo")]
		private RichTextBox _sysinfo_RichTextBoxSysInfo;

		[AccessedThroughProperty("sysinfo_lblUnlockDoor")]
		private Label _sysinfo_lblUnlockDoor;

		[AccessedThroughProperty("sysinfo_ButtonUpdate")]
		private Button _sysinfo_ButtonUpdate;

		[AccessedThroughProperty("sysinfo_Button_Restart")]
		private Button _sysinfo_Button_Restart;

		[AccessedThroughProperty("sysinfo_ButtonGet")]
		private Button _sysinfo_ButtonGet;

		/// <summary>
		/// This field and the ones that follow, through btnClearAdmin, belong to the User, Wifi and
		/// Transaction pages even though they are declared here. Declaration order has no effect on
		/// layout.
		/// </summary>
		[AccessedThroughProperty("btnUploadUsers")]
		private Button _btnUploadUsers;

		[AccessedThroughProperty("txtFP")]
		private TextBox _txtFP;

		[AccessedThroughProperty("Label3")]
		private Label _Label3;

		[AccessedThroughProperty("txtWiFiStatus")]
		private TextBox _txtWiFiStatus;

		[AccessedThroughProperty("Label2")]
		private Label _Label2;

		[AccessedThroughProperty("btnDisableWifi")]
		private Button _btnDisableWifi;

		[AccessedThroughProperty("btnEnableWifi")]
		private Button _btnEnableWifi;

		/// <summary>
		/// Multiline and 894 pixels wide, the largest input on the User page.
		/// </summary>
		[AccessedThroughProperty("txtFace")]
		private TextBox _txtFace;

		[AccessedThroughProperty("Label4")]
		private Label _Label4;

		[AccessedThroughProperty("txtWifiSecurity")]
		private TextBox _txtWifiSecurity;

		/// <summary>
		/// Label7 and txtWifiSecurity are configured after the connection strip but still added to
		/// the Wifi page, and Label7 keeps the default margin.
		/// </summary>
		[AccessedThroughProperty("Label7")]
		private Label _Label7;

		[AccessedThroughProperty("ButtonGetUserCount")]
		private Button _ButtonGetUserCount;

		[AccessedThroughProperty("ButtonGetTransactionCount")]
		private Button _ButtonGetTransactionCount;

		[AccessedThroughProperty("btnClearAdmin")]
		private Button _btnClearAdmin;

		/// <summary>
		/// Owns non-control components; in InitializeComponent only the status context menu is
		/// registered with it.
		/// </summary>
		private IContainer components;

		/// <summary>
		/// Each form instance gets its own client, created before InitializeComponent runs.
		/// </summary>
		private GalneNiaTcpClient Client = new GalneNiaTcpClient();

		/// <summary>
		/// Subscribes to Load before building the controls. Load is raised only when the form is
		/// first shown, after InitializeComponent has returned, so the handler can use any control.
		/// </summary>
		public GalneNiaDemo()
		{
			base.Load += GalneNiaDemo_Load;
			InitializeComponent();
		}

		/// <summary>
		/// Managed components are released only on explicit disposal, not during finalization.
		/// </summary>
		[DebuggerNonUserCode]
		protected override void Dispose(bool disposing)
		{
			// The null check covers the case where the container was never created.
			if (disposing && components != null)
			{
				components.Dispose();
			}
			// Runs in both cases, so the base form always disposes its child controls and window
			// handle.
			base.Dispose(disposing);
		}

		/// <summary>
		/// Works in four phases. It creates every control, suspends layout on each container and
		/// calls BeginInit on the grid, sets each control's properties and adds it to its parent,
		/// then calls EndInit on the grid and resumes layout. PerformLayout runs on the tab pages
		/// and the connection strip, whose labels auto-size. Suspending first keeps each of the
		/// many property changes from triggering its own layout pass. AutoScaleDimensions of 8 by
		/// 16 in Font mode rescales the fixed pixel sizes when the system font differs. Any edit
		/// must keep creation before use and keep the Suspend/Resume pairs balanced.
		/// </summary>
		[DebuggerStepThrough]
		private void InitializeComponent()
		{
			components = new System.ComponentModel.Container();
			PnlMain = new System.Windows.Forms.Panel();
			PanelStatus = new System.Windows.Forms.Panel();
			RichTextBoxStatus = new System.Windows.Forms.RichTextBox();
			CMStripStatus = new System.Windows.Forms.ContextMenuStrip(components);
			ClearToolStripMenuItem = new System.Windows.Forms.ToolStripMenuItem();
			PanelDisplay = new System.Windows.Forms.Panel();
			DataGridView = new System.Windows.Forms.DataGridView();
			PanelAPIs = new System.Windows.Forms.Panel();
			TabControlAPIs = new System.Windows.Forms.TabControl();
			TabPageUser = new System.Windows.Forms.TabPage();
			txtFace = new System.Windows.Forms.TextBox();
			Label4 = new System.Windows.Forms.Label();
			txtFP = new System.Windows.Forms.TextBox();
			Label3 = new System.Windows.Forms.Label();
			btnUploadUsers = new System.Windows.Forms.Button();
			ButtonClearUsers = new System.Windows.Forms.Button();
			ButtonGetUserCount = new System.Windows.Forms.Button();
			btnClearAdmin = new System.Windows.Forms.Button();
			ur_DTPickerExpDt = new System.Windows.Forms.DateTimePicker();
			ur_LabelExpDt = new System.Windows.Forms.Label();
			ButtonDeleteUser = new System.Windows.Forms.Button();
			ButtonAddUser = new System.Windows.Forms.Button();
			ButtonGetUserDetails = new System.Windows.Forms.Button();
			ur_ComboBoxAuthMode = new System.Windows.Forms.ComboBox();
			ur_ComboBoxAccLvl = new System.Windows.Forms.ComboBox();
			ur_TextBoxCard = new System.Windows.Forms.TextBox();
			ur_TextBoxPasswd = new System.Windows.Forms.TextBox();
			ur_TextBoxGId = new System.Windows.Forms.TextBox();
			ur_TextBoxUserName = new System.Windows.Forms.TextBox();
			ur_TextBoxUserId = new System.Windows.Forms.TextBox();
			ur_TextBoxFpCount = new System.Windows.Forms.TextBox();
			ur_LabelFpCount = new System.Windows.Forms.Label();
			ur_LabelAuthMode = new System.Windows.Forms.Label();
			ur_LabelAccLvl = new System.Windows.Forms.Label();
			ur_LabelCard = new System.Windows.Forms.Label();
			ur_LabelPasswd = new System.Windows.Forms.Label();
			ur_LabelGId = new System.Windows.Forms.Label();
			ur_LabelUserName = new System.Windows.Forms.Label();
			ur_LabelUserId = new System.Windows.Forms.Label();
			ButtonGetUserList = new System.Windows.Forms.Button();
			TabPageGroup = new System.Windows.Forms.TabPage();
			ButtonGroupTimezones = new System.Windows.Forms.Button();
			gr_TextBoxDescrpt = new System.Windows.Forms.TextBox();
			gr_TextBoxGroupCode = new System.Windows.Forms.TextBox();
			gr_TextBoxGId = new System.Windows.Forms.TextBox();
			ButtonDeleteGroup = new System.Windows.Forms.Button();
			ButtonUpdateGroup = new System.Windows.Forms.Button();
			ButtonAddGroup = new System.Windows.Forms.Button();
			ButtonGetGroups = new System.Windows.Forms.Button();
			gr_LabelDescrpt = new System.Windows.Forms.Label();
			gr_LabelGroupCode = new System.Windows.Forms.Label();
			gr_LabelGId = new System.Windows.Forms.Label();
			TabPageFunction = new System.Windows.Forms.TabPage();
			fun_TextBoxGId = new System.Windows.Forms.TextBox();
			fun_TextBoxDescrpt = new System.Windows.Forms.TextBox();
			fun_TextBoxFunCode = new System.Windows.Forms.TextBox();
			fun_TextBoxFunId = new System.Windows.Forms.TextBox();
			fun_LabelFunGId = new System.Windows.Forms.Label();
			fun_CheckBxDflt = new System.Windows.Forms.CheckBox();
			fun_ButtonAddFun = new System.Windows.Forms.Button();
			fun_ButtonDelete = new System.Windows.Forms.Button();
			fun_LabelIsDEfault = new System.Windows.Forms.Label();
			fun_LabelFunDescrpt = new System.Windows.Forms.Label();
			ButtonUpdateFun = new System.Windows.Forms.Button();
			ButtonGetFunctions = new System.Windows.Forms.Button();
			fun_LabelFunCode = new System.Windows.Forms.Label();
			fun_LabelFunId = new System.Windows.Forms.Label();
			TabPageTrans = new System.Windows.Forms.TabPage();
			ButtonClrTransLogs = new System.Windows.Forms.Button();
			tr_DateTimePickerTo = new System.Windows.Forms.DateTimePicker();
			tr_DateTimePickerFrom = new System.Windows.Forms.DateTimePicker();
			ButtonGetTransactionCount = new System.Windows.Forms.Button();
			ButtonGetTransactionLogs = new System.Windows.Forms.Button();
			tr_LabelToDateTime = new System.Windows.Forms.Label();
			tr_LabelFromDateTime = new System.Windows.Forms.Label();
			TabPageNetwork = new System.Windows.Forms.TabPage();
			net_TextBoxComPwd = new System.Windows.Forms.TextBox();
			net_TextBoxGateWay = new System.Windows.Forms.TextBox();
			net_TextBoxSubNet = new System.Windows.Forms.TextBox();
			net_TextBoxIpAdd = new System.Windows.Forms.TextBox();
			net_LabelComPwd = new System.Windows.Forms.Label();
			net_ButtonSetNet = new System.Windows.Forms.Button();
			net_ButtonGetNet = new System.Windows.Forms.Button();
			net_LabelGateWay = new System.Windows.Forms.Label();
			net_LabelSubNet = new System.Windows.Forms.Label();
			net_LabelIpAdd = new System.Windows.Forms.Label();
			TabPageWebServer = new System.Windows.Forms.TabPage();
			web_ComboBoxFpAuth = new System.Windows.Forms.ComboBox();
			web_CheckedCacheUsers = new System.Windows.Forms.CheckBox();
			web_LabelFpAuth = new System.Windows.Forms.Label();
			web_CheckedBxEnableProxy = new System.Windows.Forms.CheckBox();
			web_CheckedBxEnable = new System.Windows.Forms.CheckBox();
			web_TextBoxProxyPort = new System.Windows.Forms.TextBox();
			web_TextBoxProxyIp = new System.Windows.Forms.TextBox();
			web_TextBoxServerAdd = new System.Windows.Forms.TextBox();
			web_LabelProxyAdd = new System.Windows.Forms.Label();
			web_ButtonSetWeb = new System.Windows.Forms.Button();
			web_ButtonGetWeb = new System.Windows.Forms.Button();
			web_LabelServerAdd = new System.Windows.Forms.Label();
			TabPageGPRS = new System.Windows.Forms.TabPage();
			gprs_ButtonSetGPRS = new System.Windows.Forms.Button();
			gprs_ButtonGetGPRS = new System.Windows.Forms.Button();
			gprs_TextBoxPass = new System.Windows.Forms.TextBox();
			gprs_TextBoxUserName = new System.Windows.Forms.TextBox();
			gprs_TextBoxAccessNo = new System.Windows.Forms.TextBox();
			gprs_TextBoxAPNname = new System.Windows.Forms.TextBox();
			grps_LabelPass = new System.Windows.Forms.Label();
			gprs_LabelUserName = new System.Windows.Forms.Label();
			gprs_LabelAccessNo = new System.Windows.Forms.Label();
			gprs_LabelAPNName = new System.Windows.Forms.Label();
			TabPageWifi = new System.Windows.Forms.TabPage();
			txtWiFiStatus = new System.Windows.Forms.TextBox();
			Label2 = new System.Windows.Forms.Label();
			btnDisableWifi = new System.Windows.Forms.Button();
			btnEnableWifi = new System.Windows.Forms.Button();
			btnSetWifi = new System.Windows.Forms.Button();
			btnGetWifi = new System.Windows.Forms.Button();
			txtWifiPassword = new System.Windows.Forms.TextBox();
			txtWifiSSID = new System.Windows.Forms.TextBox();
			Label5 = new System.Windows.Forms.Label();
			Label6 = new System.Windows.Forms.Label();
			TabPageDeviceSet = new System.Windows.Forms.TabPage();
			device_ComboBoxCardReaderType = new System.Windows.Forms.ComboBox();
			device_LabelCardReaderType = new System.Windows.Forms.Label();
			device_TextBoxDevId = new System.Windows.Forms.TextBox();
			device_TextBoxFpMatchTh = new System.Windows.Forms.TextBox();
			device_TextBoxPunchInterval = new System.Windows.Forms.TextBox();
			device_TextBoxDoorOpenTime = new System.Windows.Forms.TextBox();
			device_TextBoxShutDownWait = new System.Windows.Forms.TextBox();
			device_TextBoxLCDwait = new System.Windows.Forms.TextBox();
			device_TextBoxSrwait = new System.Windows.Forms.TextBox();
			device_LabelDevId = new System.Windows.Forms.Label();
			device_LabelMatchTh = new System.Windows.Forms.Label();
			device_LabelPunchTime = new System.Windows.Forms.Label();
			device_CheckBoxEnablePassback = new System.Windows.Forms.CheckBox();
			device_ComboBoxWdLen = new System.Windows.Forms.ComboBox();
			device_LabelWdLen = new System.Windows.Forms.Label();
			device_LabelDoorOPenTime = new System.Windows.Forms.Label();
			device_ComboBoxWeigandIP = new System.Windows.Forms.ComboBox();
			device_ComboBoxWdOp = new System.Windows.Forms.ComboBox();
			device_ComboBoxRedLED = new System.Windows.Forms.ComboBox();
			device_LabelWeigandIp = new System.Windows.Forms.Label();
			device_LabelWdOp = new System.Windows.Forms.Label();
			device_LabelRedLED = new System.Windows.Forms.Label();
			device_CheckBoxEnableGPRS = new System.Windows.Forms.CheckBox();
			device_LabelShutDown = new System.Windows.Forms.Label();
			device_ButtonSetDevice = new System.Windows.Forms.Button();
			device_ButtonGetDevice = new System.Windows.Forms.Button();
			device_ComboBoxAudio = new System.Windows.Forms.ComboBox();
			device_LabelLCD = new System.Windows.Forms.Label();
			device_LabelSswait = new System.Windows.Forms.Label();
			device_LabelAudioLvl = new System.Windows.Forms.Label();
			device_LabelGRPS = new System.Windows.Forms.Label();
			TabPageDateTime = new System.Windows.Forms.TabPage();
			datetime_ButtonCurrentTime = new System.Windows.Forms.Button();
			datetime_ButtonCurrentDt = new System.Windows.Forms.Button();
			datetime_ButtonSetTime = new System.Windows.Forms.Button();
			datetime_ButtonGetTime = new System.Windows.Forms.Button();
			datetime_ButtonSetDate = new System.Windows.Forms.Button();
			datetime_ButtonGetDate = new System.Windows.Forms.Button();
			datetime_DateTimePickerTime = new System.Windows.Forms.DateTimePicker();
			datetime_DateTimePickerDate = new System.Windows.Forms.DateTimePicker();
			datetime_LabelTime = new System.Windows.Forms.Label();
			datetime_LabelDate = new System.Windows.Forms.Label();
			TabPageSysInfo = new System.Windows.Forms.TabPage();
			sysinfo_btnLockDoor = new System.Windows.Forms.Button();
			sysinfo_btnUnlockDoor = new System.Windows.Forms.Button();
			sysinfo_txtUnlockTime = new System.Windows.Forms.TextBox();
			sysinfo_RichTextBoxSysInfo = new System.Windows.Forms.RichTextBox();
			sysinfo_lblUnlockDoor = new System.Windows.Forms.Label();
			sysinfo_ButtonUpdate = new System.Windows.Forms.Button();
			sysinfo_Button_Restart = new System.Windows.Forms.Button();
			sysinfo_ButtonGet = new System.Windows.Forms.Button();
			Panel_connection = new System.Windows.Forms.Panel();
			ButtonComPwd = new System.Windows.Forms.Button();
			TextBoxComPwd = new System.Windows.Forms.TextBox();
			Label1 = new System.Windows.Forms.Label();
			LabelStatus = new System.Windows.Forms.Label();
			ButtonDisconnect = new System.Windows.Forms.Button();
			ButtonConnect = new System.Windows.Forms.Button();
			TextBoxPort = new System.Windows.Forms.TextBox();
			TextBoxIpAdd = new System.Windows.Forms.TextBox();
			LabelPort = new System.Windows.Forms.Label();
			LabelIpAdd = new System.Windows.Forms.Label();
			Label7 = new System.Windows.Forms.Label();
			txtWifiSecurity = new System.Windows.Forms.TextBox();
			PnlMain.SuspendLayout();
			PanelStatus.SuspendLayout();
			CMStripStatus.SuspendLayout();
			PanelDisplay.SuspendLayout();
			((System.ComponentModel.ISupportInitialize)(DataGridView)).BeginInit();
			PanelAPIs.SuspendLayout();
			TabControlAPIs.SuspendLayout();
			TabPageUser.SuspendLayout();
			TabPageGroup.SuspendLayout();
			TabPageFunction.SuspendLayout();
			TabPageTrans.SuspendLayout();
			TabPageNetwork.SuspendLayout();
			TabPageWebServer.SuspendLayout();
			TabPageGPRS.SuspendLayout();
			TabPageWifi.SuspendLayout();
			TabPageDeviceSet.SuspendLayout();
			TabPageDateTime.SuspendLayout();
			TabPageSysInfo.SuspendLayout();
			Panel_connection.SuspendLayout();
			SuspendLayout();
			//
			//PnlMain
			//
			PnlMain.Controls.Add(PanelStatus);
			PnlMain.Controls.Add(PanelDisplay);
			PnlMain.Controls.Add(PanelAPIs);
			PnlMain.Controls.Add(Panel_connection);
			PnlMain.Dock = System.Windows.Forms.DockStyle.Fill;
			PnlMain.Location = new System.Drawing.Point(0, 0);
			PnlMain.Margin = new System.Windows.Forms.Padding(4);
			PnlMain.Name = "PnlMain";
			PnlMain.Size = new System.Drawing.Size(1455, 709);
			PnlMain.TabIndex = 0;
			//
			//PanelStatus
			//
			PanelStatus.Controls.Add(RichTextBoxStatus);
			PanelStatus.Location = new System.Drawing.Point(1089, 134);
			PanelStatus.Margin = new System.Windows.Forms.Padding(4);
			PanelStatus.Name = "PanelStatus";
			PanelStatus.Size = new System.Drawing.Size(351, 562);
			PanelStatus.TabIndex = 4;
			//
			//RichTextBoxStatus
			//
			RichTextBoxStatus.ContextMenuStrip = CMStripStatus;
			RichTextBoxStatus.Dock = System.Windows.Forms.DockStyle.Fill;
			RichTextBoxStatus.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			RichTextBoxStatus.Location = new System.Drawing.Point(0, 0);
			RichTextBoxStatus.Margin = new System.Windows.Forms.Padding(4);
			RichTextBoxStatus.Name = "RichTextBoxStatus";
			RichTextBoxStatus.Size = new System.Drawing.Size(351, 562);
			RichTextBoxStatus.TabIndex = 0;
			RichTextBoxStatus.Text = "";
			//
			//CMStripStatus
			//
			CMStripStatus.Items.AddRange(new System.Windows.Forms.ToolStripItem[] {ClearToolStripMenuItem});
			CMStripStatus.Name = "CMStripStatus";
			CMStripStatus.Size = new System.Drawing.Size(113, 28);
			//
			//ClearToolStripMenuItem
			//
			ClearToolStripMenuItem.Name = "ClearToolStripMenuItem";
			ClearToolStripMenuItem.Size = new System.Drawing.Size(112, 24);
			ClearToolStripMenuItem.Text = "Clear";
			//
			//PanelDisplay
			//
			PanelDisplay.Controls.Add(DataGridView);
			PanelDisplay.Location = new System.Drawing.Point(12, 399);
			PanelDisplay.Margin = new System.Windows.Forms.Padding(4);
			PanelDisplay.Name = "PanelDisplay";
			PanelDisplay.Size = new System.Drawing.Size(1067, 297);
			PanelDisplay.TabIndex = 3;
			//
			//DataGridView
			//
			DataGridView.AllowUserToAddRows = false;
			DataGridView.AllowUserToDeleteRows = false;
			DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill;
			DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize;
			DataGridView.Dock = System.Windows.Forms.DockStyle.Fill;
			DataGridView.Location = new System.Drawing.Point(0, 0);
			DataGridView.Margin = new System.Windows.Forms.Padding(4);
			DataGridView.Name = "DataGridView";
			DataGridView.RowHeadersVisible = false;
			DataGridView.RowTemplate.Height = 24;
			DataGridView.Size = new System.Drawing.Size(1067, 297);
			DataGridView.TabIndex = 0;
			//
			//PanelAPIs
			//
			PanelAPIs.Controls.Add(TabControlAPIs);
			PanelAPIs.Location = new System.Drawing.Point(4, 107);
			PanelAPIs.Margin = new System.Windows.Forms.Padding(4);
			PanelAPIs.Name = "PanelAPIs";
			PanelAPIs.Size = new System.Drawing.Size(1075, 284);
			PanelAPIs.TabIndex = 2;
			//
			//TabControlAPIs
			//
			TabControlAPIs.Controls.Add(TabPageUser);
			TabControlAPIs.Controls.Add(TabPageGroup);
			TabControlAPIs.Controls.Add(TabPageFunction);
			TabControlAPIs.Controls.Add(TabPageTrans);
			TabControlAPIs.Controls.Add(TabPageNetwork);
			TabControlAPIs.Controls.Add(TabPageWebServer);
			TabControlAPIs.Controls.Add(TabPageGPRS);
			TabControlAPIs.Controls.Add(TabPageWifi);
			TabControlAPIs.Controls.Add(TabPageDeviceSet);
			TabControlAPIs.Controls.Add(TabPageDateTime);
			TabControlAPIs.Controls.Add(TabPageSysInfo);
			TabControlAPIs.Dock = System.Windows.Forms.DockStyle.Fill;
			TabControlAPIs.Location = new System.Drawing.Point(0, 0);
			TabControlAPIs.Margin = new System.Windows.Forms.Padding(4);
			TabControlAPIs.Name = "TabControlAPIs";
			TabControlAPIs.SelectedIndex = 0;
			TabControlAPIs.Size = new System.Drawing.Size(1075, 284);
			TabControlAPIs.TabIndex = 0;
			//
			//TabPageUser
			//
			TabPageUser.Controls.Add(txtFace);
			TabPageUser.Controls.Add(Label4);
			TabPageUser.Controls.Add(txtFP);
			TabPageUser.Controls.Add(Label3);
			TabPageUser.Controls.Add(btnUploadUsers);
			TabPageUser.Controls.Add(ButtonClearUsers);
			TabPageUser.Controls.Add(ButtonGetUserCount);
			TabPageUser.Controls.Add(btnClearAdmin);
			TabPageUser.Controls.Add(ur_DTPickerExpDt);
			TabPageUser.Controls.Add(ur_LabelExpDt);
			TabPageUser.Controls.Add(ButtonDeleteUser);
			TabPageUser.Controls.Add(ButtonAddUser);
			TabPageUser.Controls.Add(ButtonGetUserDetails);
			TabPageUser.Controls.Add(ur_ComboBoxAuthMode);
			TabPageUser.Controls.Add(ur_ComboBoxAccLvl);
			TabPageUser.Controls.Add(ur_TextBoxCard);
			TabPageUser.Controls.Add(ur_TextBoxPasswd);
			TabPageUser.Controls.Add(ur_TextBoxGId);
			TabPageUser.Controls.Add(ur_TextBoxUserName);
			TabPageUser.Controls.Add(ur_TextBoxUserId);
			TabPageUser.Controls.Add(ur_TextBoxFpCount);
			TabPageUser.Controls.Add(ur_LabelFpCount);
			TabPageUser.Controls.Add(ur_LabelAuthMode);
			TabPageUser.Controls.Add(ur_LabelAccLvl);
			TabPageUser.Controls.Add(ur_LabelCard);
			TabPageUser.Controls.Add(ur_LabelPasswd);
			TabPageUser.Controls.Add(ur_LabelGId);
			TabPageUser.Controls.Add(ur_LabelUserName);
			TabPageUser.Controls.Add(ur_LabelUserId);
			TabPageUser.Controls.Add(ButtonGetUserList);
			TabPageUser.Location = new System.Drawing.Point(4, 25);
			TabPageUser.Margin = new System.Windows.Forms.Padding(4);
			TabPageUser.Name = "TabPageUser";
			TabPageUser.Padding = new System.Windows.Forms.Padding(4);
			TabPageUser.Size = new System.Drawing.Size(1067, 255);
			TabPageUser.TabIndex = 0;
			TabPageUser.Text = "User";
			TabPageUser.UseVisualStyleBackColor = true;
			//
			//txtFace
			//
			txtFace.Location = new System.Drawing.Point(107, 184);
			txtFace.Margin = new System.Windows.Forms.Padding(4);
			txtFace.Multiline = true;
			txtFace.Name = "txtFace";
			txtFace.Size = new System.Drawing.Size(894, 61);
			txtFace.TabIndex = 33;
			//
			//Label4
			//
			Label4.AutoSize = true;
			Label4.Location = new System.Drawing.Point(21, 183);
			Label4.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			Label4.Name = "Label4";
			Label4.Size = new System.Drawing.Size(39, 17);
			Label4.TabIndex = 32;
			Label4.Text = "Face";
			//
			//txtFP
			//
			txtFP.Location = new System.Drawing.Point(107, 152);
			txtFP.Margin = new System.Windows.Forms.Padding(4);
			txtFP.Name = "txtFP";
			txtFP.Size = new System.Drawing.Size(180, 22);
			txtFP.TabIndex = 31;
			//
			//Label3
			//
			Label3.AutoSize = true;
			Label3.Location = new System.Drawing.Point(21, 154);
			Label3.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			Label3.Name = "Label3";
			Label3.Size = new System.Drawing.Size(24, 17);
			Label3.TabIndex = 30;
			Label3.Text = "Fp";
			//
			//btnUploadUsers
			//
			btnUploadUsers.Location = new System.Drawing.Point(676, 86);
			btnUploadUsers.Margin = new System.Windows.Forms.Padding(4);
			btnUploadUsers.Name = "btnUploadUsers";
			btnUploadUsers.Size = new System.Drawing.Size(148, 28);
			btnUploadUsers.TabIndex = 29;
			btnUploadUsers.Text = "Upload Users";
			btnUploadUsers.UseVisualStyleBackColor = true;
			//
			//ButtonClearUsers
			//
			ButtonClearUsers.Location = new System.Drawing.Point(853, 86);
			ButtonClearUsers.Margin = new System.Windows.Forms.Padding(4);
			ButtonClearUsers.Name = "ButtonClearUsers";
			ButtonClearUsers.Size = new System.Drawing.Size(148, 28);
			ButtonClearUsers.TabIndex = 28;
			ButtonClearUsers.Text = "Clear Users";
			ButtonClearUsers.UseVisualStyleBackColor = true;
			//
			//ButtonGetUserCount
			//
			ButtonGetUserCount.Location = new System.Drawing.Point(676, 122);
			ButtonGetUserCount.Margin = new System.Windows.Forms.Padding(4);
			ButtonGetUserCount.Name = "ButtonGetUserCount";
			ButtonGetUserCount.Size = new System.Drawing.Size(148, 28);
			ButtonGetUserCount.TabIndex = 40;
			ButtonGetUserCount.Text = "Get User Count";
			ButtonGetUserCount.UseVisualStyleBackColor = true;
			//
			//btnClearAdmin
			//
			btnClearAdmin.Location = new System.Drawing.Point(853, 122);
			btnClearAdmin.Margin = new System.Windows.Forms.Padding(4);
			btnClearAdmin.Name = "btnClearAdmin";
			btnClearAdmin.Size = new System.Drawing.Size(148, 28);
			btnClearAdmin.TabIndex = 41;
			btnClearAdmin.Text = "Clear Admin";
			btnClearAdmin.UseVisualStyleBackColor = true;
			//
			//ur_DTPickerExpDt
			//
			ur_DTPickerExpDt.CustomFormat = "dd/MMM/yyyy";
			ur_DTPickerExpDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
			ur_DTPickerExpDt.Location = new System.Drawing.Point(451, 119);
			ur_DTPickerExpDt.Margin = new System.Windows.Forms.Padding(4);
			ur_DTPickerExpDt.Name = "ur_DTPickerExpDt";
			ur_DTPickerExpDt.Size = new System.Drawing.Size(180, 22);
			ur_DTPickerExpDt.TabIndex = 27;
			ur_DTPickerExpDt.Value = new System.DateTime(4000, 1, 1, 15, 37, 0, 0);
			//
			//ur_LabelExpDt
			//
			ur_LabelExpDt.AutoSize = true;
			ur_LabelExpDt.Location = new System.Drawing.Point(323, 124);
			ur_LabelExpDt.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			ur_LabelExpDt.Name = "ur_LabelExpDt";
			ur_LabelExpDt.Size = new System.Drawing.Size(80, 17);
			ur_LabelExpDt.TabIndex = 24;
			ur_LabelExpDt.Text = "Expiry Date";
			//
			//ButtonDeleteUser
			//
			ButtonDeleteUser.Location = new System.Drawing.Point(853, 49);
			ButtonDeleteUser.Margin = new System.Windows.Forms.Padding(4);
			ButtonDeleteUser.Name = "ButtonDeleteUser";
			ButtonDeleteUser.Size = new System.Drawing.Size(148, 28);
			ButtonDeleteUser.TabIndex = 21;
			ButtonDeleteUser.Text = "Delete User";
			ButtonDeleteUser.UseVisualStyleBackColor = true;
			//
			//ButtonAddUser
			//
			ButtonAddUser.Location = new System.Drawing.Point(853, 12);
			ButtonAddUser.Margin = new System.Windows.Forms.Padding(4);
			ButtonAddUser.Name = "ButtonAddUser";
			ButtonAddUser.Size = new System.Drawing.Size(148, 28);
			ButtonAddUser.TabIndex = 19;
			ButtonAddUser.Text = "Add/Update User";
			ButtonAddUser.UseVisualStyleBackColor = true;
			//
			//ButtonGetUserDetails
			//
			ButtonGetUserDetails.Location = new System.Drawing.Point(676, 48);
			ButtonGetUserDetails.Margin = new System.Windows.Forms.Padding(4);
			ButtonGetUserDetails.Name = "ButtonGetUserDetails";
			ButtonGetUserDetails.Size = new System.Drawing.Size(148, 28);
			ButtonGetUserDetails.TabIndex = 18;
			ButtonGetUserDetails.Text = "Get User Details";
			ButtonGetUserDetails.UseVisualStyleBackColor = true;
			//
			//ur_ComboBoxAuthMode
			//
			ur_ComboBoxAuthMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			ur_ComboBoxAuthMode.FormattingEnabled = true;
			ur_ComboBoxAuthMode.Items.AddRange(new object[] {"Card/Finger/Face", "Finger/Face", "Card", "Id+Pwd", "Id+Finger", "Card+Finger"});
			ur_ComboBoxAuthMode.Location = new System.Drawing.Point(451, 49);
			ur_ComboBoxAuthMode.Margin = new System.Windows.Forms.Padding(4);
			ur_ComboBoxAuthMode.Name = "ur_ComboBoxAuthMode";
			ur_ComboBoxAuthMode.Size = new System.Drawing.Size(180, 24);
			ur_ComboBoxAuthMode.TabIndex = 15;
			//
			//ur_ComboBoxAccLvl
			//
			ur_ComboBoxAccLvl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			ur_ComboBoxAccLvl.FormattingEnabled = true;
			ur_ComboBoxAccLvl.Items.AddRange(new object[] {"U", "A", "S"});
			ur_ComboBoxAccLvl.Location = new System.Drawing.Point(451, 14);
			ur_ComboBoxAccLvl.Margin = new System.Windows.Forms.Padding(4);
			ur_ComboBoxAccLvl.Name = "ur_ComboBoxAccLvl";
			ur_ComboBoxAccLvl.Size = new System.Drawing.Size(180, 24);
			ur_ComboBoxAccLvl.TabIndex = 14;
			ur_ComboBoxAccLvl.Tag = "";
			//
			//ur_TextBoxCard
			//
			ur_TextBoxCard.Location = new System.Drawing.Point(451, 154);
			ur_TextBoxCard.Margin = new System.Windows.Forms.Padding(4);
			ur_TextBoxCard.Name = "ur_TextBoxCard";
			ur_TextBoxCard.Size = new System.Drawing.Size(180, 22);
			ur_TextBoxCard.TabIndex = 13;
			//
			//ur_TextBoxPasswd
			//
			ur_TextBoxPasswd.Location = new System.Drawing.Point(107, 119);
			ur_TextBoxPasswd.Margin = new System.Windows.Forms.Padding(4);
			ur_TextBoxPasswd.Name = "ur_TextBoxPasswd";
			ur_TextBoxPasswd.Size = new System.Drawing.Size(180, 22);
			ur_TextBoxPasswd.TabIndex = 12;
			//
			//ur_TextBoxGId
			//
			ur_TextBoxGId.Location = new System.Drawing.Point(107, 85);
			ur_TextBoxGId.Margin = new System.Windows.Forms.Padding(4);
			ur_TextBoxGId.Name = "ur_TextBoxGId";
			ur_TextBoxGId.Size = new System.Drawing.Size(180, 22);
			ur_TextBoxGId.TabIndex = 11;
			//
			//ur_TextBoxUserName
			//
			ur_TextBoxUserName.Location = new System.Drawing.Point(107, 49);
			ur_TextBoxUserName.Margin = new System.Windows.Forms.Padding(4);
			ur_TextBoxUserName.Name = "ur_TextBoxUserName";
			ur_TextBoxUserName.Size = new System.Drawing.Size(180, 22);
			ur_TextBoxUserName.TabIndex = 10;
			//
			//ur_TextBoxUserId
			//
			ur_TextBoxUserId.Location = new System.Drawing.Point(107, 14);
			ur_TextBoxUserId.Margin = new System.Windows.Forms.Padding(4);
			ur_TextBoxUserId.Name = "ur_TextBoxUserId";
			ur_TextBoxUserId.Size = new System.Drawing.Size(180, 22);
			ur_TextBoxUserId.TabIndex = 9;
			//
			//ur_TextBoxFpCount
			//
			ur_TextBoxFpCount.Location = new System.Drawing.Point(451, 85);
			ur_TextBoxFpCount.Margin = new System.Windows.Forms.Padding(4);
			ur_TextBoxFpCount.Name = "ur_TextBoxFpCount";
			ur_TextBoxFpCount.Size = new System.Drawing.Size(180, 22);
			ur_TextBoxFpCount.TabIndex = 16;
			//
			//ur_LabelFpCount
			//
			ur_LabelFpCount.AutoSize = true;
			ur_LabelFpCount.Location = new System.Drawing.Point(323, 90);
			ur_LabelFpCount.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			ur_LabelFpCount.Name = "ur_LabelFpCount";
			ur_LabelFpCount.Size = new System.Drawing.Size(117, 17);
			ur_LabelFpCount.TabIndex = 8;
			ur_LabelFpCount.Text = "Fingerprint Count";
			//
			//ur_LabelAuthMode
			//
			ur_LabelAuthMode.AutoSize = true;
			ur_LabelAuthMode.Location = new System.Drawing.Point(323, 54);
			ur_LabelAuthMode.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			ur_LabelAuthMode.Name = "ur_LabelAuthMode";
			ur_LabelAuthMode.Size = new System.Drawing.Size(76, 17);
			ur_LabelAuthMode.TabIndex = 7;
			ur_LabelAuthMode.Text = "Auth Mode";
			//
			//ur_LabelAccLvl
			//
			ur_LabelAccLvl.AutoSize = true;
			ur_LabelAccLvl.Location = new System.Drawing.Point(323, 18);
			ur_LabelAccLvl.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			ur_LabelAccLvl.Name = "ur_LabelAccLvl";
			ur_LabelAccLvl.Size = new System.Drawing.Size(91, 17);
			ur_LabelAccLvl.TabIndex = 6;
			ur_LabelAccLvl.Text = "Access Level";
			//
			//ur_LabelCard
			//
			ur_LabelCard.AutoSize = true;
			ur_LabelCard.Location = new System.Drawing.Point(323, 153);
			ur_LabelCard.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			ur_LabelCard.Name = "ur_LabelCard";
			ur_LabelCard.Size = new System.Drawing.Size(38, 17);
			ur_LabelCard.TabIndex = 5;
			ur_LabelCard.Text = "Card";
			//
			//ur_LabelPasswd
			//
			ur_LabelPasswd.AutoSize = true;
			ur_LabelPasswd.Location = new System.Drawing.Point(17, 124);
			ur_LabelPasswd.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			ur_LabelPasswd.Name = "ur_LabelPasswd";
			ur_LabelPasswd.Size = new System.Drawing.Size(69, 17);
			ur_LabelPasswd.TabIndex = 4;
			ur_LabelPasswd.Text = "Password";
			//
			//ur_LabelGId
			//
			ur_LabelGId.AutoSize = true;
			ur_LabelGId.Location = new System.Drawing.Point(17, 92);
			ur_LabelGId.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			ur_LabelGId.Name = "ur_LabelGId";
			ur_LabelGId.Size = new System.Drawing.Size(63, 17);
			ur_LabelGId.TabIndex = 3;
			ur_LabelGId.Text = "Group Id";
			//
			//ur_LabelUserName
			//
			ur_LabelUserName.AutoSize = true;
			ur_LabelUserName.Location = new System.Drawing.Point(17, 55);
			ur_LabelUserName.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			ur_LabelUserName.Name = "ur_LabelUserName";
			ur_LabelUserName.Size = new System.Drawing.Size(79, 17);
			ur_LabelUserName.TabIndex = 2;
			ur_LabelUserName.Text = "User Name";
			//
			//ur_LabelUserId
			//
			ur_LabelUserId.AutoSize = true;
			ur_LabelUserId.Location = new System.Drawing.Point(17, 18);
			ur_LabelUserId.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			ur_LabelUserId.Name = "ur_LabelUserId";
			ur_LabelUserId.Size = new System.Drawing.Size(53, 17);
			ur_LabelUserId.TabIndex = 1;
			ur_LabelUserId.Text = "User Id";
			//
			//ButtonGetUserList
			//
			ButtonGetUserList.Location = new System.Drawing.Point(676, 12);
			ButtonGetUserList.Margin = new System.Windows.Forms.Padding(4);
			ButtonGetUserList.Name = "ButtonGetUserList";
			ButtonGetUserList.Size = new System.Drawing.Size(148, 28);
			ButtonGetUserList.TabIndex = 17;
			ButtonGetUserList.Text = "Get User List";
			ButtonGetUserList.UseVisualStyleBackColor = true;
			//
			//TabPageGroup
			//
			TabPageGroup.Controls.Add(ButtonGroupTimezones);
			TabPageGroup.Controls.Add(gr_TextBoxDescrpt);
			TabPageGroup.Controls.Add(gr_TextBoxGroupCode);
			TabPageGroup.Controls.Add(gr_TextBoxGId);
			TabPageGroup.Controls.Add(ButtonDeleteGroup);
			TabPageGroup.Controls.Add(ButtonUpdateGroup);
			TabPageGroup.Controls.Add(ButtonAddGroup);
			TabPageGroup.Controls.Add(ButtonGetGroups);
			TabPageGroup.Controls.Add(gr_LabelDescrpt);
			TabPageGroup.Controls.Add(gr_LabelGroupCode);
			TabPageGroup.Controls.Add(gr_LabelGId);
			TabPageGroup.Location = new System.Drawing.Point(4, 25);
			TabPageGroup.Margin = new System.Windows.Forms.Padding(4);
			TabPageGroup.Name = "TabPageGroup";
			TabPageGroup.Padding = new System.Windows.Forms.Padding(4);
			TabPageGroup.Size = new System.Drawing.Size(1067, 255);
			TabPageGroup.TabIndex = 1;
			TabPageGroup.Text = "Group";
			TabPageGroup.UseVisualStyleBackColor = true;
			//
			//ButtonGroupTimezones
			//
			ButtonGroupTimezones.Location = new System.Drawing.Point(675, 87);
			ButtonGroupTimezones.Margin = new System.Windows.Forms.Padding(4);
			ButtonGroupTimezones.Name = "ButtonGroupTimezones";
			ButtonGroupTimezones.Size = new System.Drawing.Size(157, 28);
			ButtonGroupTimezones.TabIndex = 10;
			ButtonGroupTimezones.Text = "Group Timezones";
			ButtonGroupTimezones.UseVisualStyleBackColor = true;
			//
			//gr_TextBoxDescrpt
			//
			gr_TextBoxDescrpt.Location = new System.Drawing.Point(432, 20);
			gr_TextBoxDescrpt.Margin = new System.Windows.Forms.Padding(4);
			gr_TextBoxDescrpt.Multiline = true;
			gr_TextBoxDescrpt.Name = "gr_TextBoxDescrpt";
			gr_TextBoxDescrpt.Size = new System.Drawing.Size(199, 54);
			gr_TextBoxDescrpt.TabIndex = 5;
			//
			//gr_TextBoxGroupCode
			//
			gr_TextBoxGroupCode.Location = new System.Drawing.Point(108, 53);
			gr_TextBoxGroupCode.Margin = new System.Windows.Forms.Padding(4);
			gr_TextBoxGroupCode.Name = "gr_TextBoxGroupCode";
			gr_TextBoxGroupCode.Size = new System.Drawing.Size(199, 22);
			gr_TextBoxGroupCode.TabIndex = 4;
			//
			//gr_TextBoxGId
			//
			gr_TextBoxGId.Location = new System.Drawing.Point(108, 20);
			gr_TextBoxGId.Margin = new System.Windows.Forms.Padding(4);
			gr_TextBoxGId.Name = "gr_TextBoxGId";
			gr_TextBoxGId.Size = new System.Drawing.Size(199, 22);
			gr_TextBoxGId.TabIndex = 3;
			//
			//ButtonDeleteGroup
			//
			ButtonDeleteGroup.Location = new System.Drawing.Point(840, 52);
			ButtonDeleteGroup.Margin = new System.Windows.Forms.Padding(4);
			ButtonDeleteGroup.Name = "ButtonDeleteGroup";
			ButtonDeleteGroup.Size = new System.Drawing.Size(157, 28);
			ButtonDeleteGroup.TabIndex = 9;
			ButtonDeleteGroup.Text = "Delete Group";
			ButtonDeleteGroup.UseVisualStyleBackColor = true;
			//
			//ButtonUpdateGroup
			//
			ButtonUpdateGroup.Location = new System.Drawing.Point(675, 52);
			ButtonUpdateGroup.Margin = new System.Windows.Forms.Padding(4);
			ButtonUpdateGroup.Name = "ButtonUpdateGroup";
			ButtonUpdateGroup.Size = new System.Drawing.Size(157, 28);
			ButtonUpdateGroup.TabIndex = 8;
			ButtonUpdateGroup.Text = "Update Group";
			ButtonUpdateGroup.UseVisualStyleBackColor = true;
			//
			//ButtonAddGroup
			//
			ButtonAddGroup.Location = new System.Drawing.Point(675, 16);
			ButtonAddGroup.Margin = new System.Windows.Forms.Padding(4);
			ButtonAddGroup.Name = "ButtonAddGroup";
			ButtonAddGroup.Size = new System.Drawing.Size(157, 28);
			ButtonAddGroup.TabIndex = 7;
			ButtonAddGroup.Text = "Add Group";
			ButtonAddGroup.UseVisualStyleBackColor = true;
			//
			//ButtonGetGroups
			//
			ButtonGetGroups.Location = new System.Drawing.Point(840, 16);
			ButtonGetGroups.Margin = new System.Windows.Forms.Padding(4);
			ButtonGetGroups.Name = "ButtonGetGroups";
			ButtonGetGroups.Size = new System.Drawing.Size(157, 28);
			ButtonGetGroups.TabIndex = 6;
			ButtonGetGroups.Text = "Get Groups";
			ButtonGetGroups.UseVisualStyleBackColor = true;
			//
			//gr_LabelDescrpt
			//
			gr_LabelDescrpt.AutoSize = true;
			gr_LabelDescrpt.Location = new System.Drawing.Point(332, 23);
			gr_LabelDescrpt.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			gr_LabelDescrpt.Name = "gr_LabelDescrpt";
			gr_LabelDescrpt.Size = new System.Drawing.Size(79, 17);
			gr_LabelDescrpt.TabIndex = 2;
			gr_LabelDescrpt.Text = "Description";
			//
			//gr_LabelGroupCode
			//
			gr_LabelGroupCode.AutoSize = true;
			gr_LabelGroupCode.Location = new System.Drawing.Point(8, 59);
			gr_LabelGroupCode.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			gr_LabelGroupCode.Name = "gr_LabelGroupCode";
			gr_LabelGroupCode.Size = new System.Drawing.Size(85, 17);
			gr_LabelGroupCode.TabIndex = 1;
			gr_LabelGroupCode.Text = "Group Code";
			//
			//gr_LabelGId
			//
			gr_LabelGId.AutoSize = true;
			gr_LabelGId.Location = new System.Drawing.Point(8, 23);
			gr_LabelGId.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			gr_LabelGId.Name = "gr_LabelGId";
			gr_LabelGId.Size = new System.Drawing.Size(63, 17);
			gr_LabelGId.TabIndex = 0;
			gr_LabelGId.Text = "Group Id";
			//
			//TabPageFunction
			//
			TabPageFunction.Controls.Add(fun_TextBoxGId);
			TabPageFunction.Controls.Add(fun_TextBoxDescrpt);
			TabPageFunction.Controls.Add(fun_TextBoxFunCode);
			TabPageFunction.Controls.Add(fun_TextBoxFunId);
			TabPageFunction.Controls.Add(fun_LabelFunGId);
			TabPageFunction.Controls.Add(fun_CheckBxDflt);
			TabPageFunction.Controls.Add(fun_ButtonAddFun);
			TabPageFunction.Controls.Add(fun_ButtonDelete);
			TabPageFunction.Controls.Add(fun_LabelIsDEfault);
			TabPageFunction.Controls.Add(fun_LabelFunDescrpt);
			TabPageFunction.Controls.Add(ButtonUpdateFun);
			TabPageFunction.Controls.Add(ButtonGetFunctions);
			TabPageFunction.Controls.Add(fun_LabelFunCode);
			TabPageFunction.Controls.Add(fun_LabelFunId);
			TabPageFunction.Location = new System.Drawing.Point(4, 25);
			TabPageFunction.Margin = new System.Windows.Forms.Padding(4);
			TabPageFunction.Name = "TabPageFunction";
			TabPageFunction.Padding = new System.Windows.Forms.Padding(4);
			TabPageFunction.Size = new System.Drawing.Size(1067, 255);
			TabPageFunction.TabIndex = 4;
			TabPageFunction.Text = "Functions";
			TabPageFunction.UseVisualStyleBackColor = true;
			//
			//fun_TextBoxGId
			//
			fun_TextBoxGId.Location = new System.Drawing.Point(431, 87);
			fun_TextBoxGId.Margin = new System.Windows.Forms.Padding(4);
			fun_TextBoxGId.Name = "fun_TextBoxGId";
			fun_TextBoxGId.Size = new System.Drawing.Size(184, 22);
			fun_TextBoxGId.TabIndex = 14;
			//
			//fun_TextBoxDescrpt
			//
			fun_TextBoxDescrpt.Location = new System.Drawing.Point(429, 21);
			fun_TextBoxDescrpt.Margin = new System.Windows.Forms.Padding(4);
			fun_TextBoxDescrpt.Multiline = true;
			fun_TextBoxDescrpt.Name = "fun_TextBoxDescrpt";
			fun_TextBoxDescrpt.Size = new System.Drawing.Size(184, 54);
			fun_TextBoxDescrpt.TabIndex = 7;
			//
			//fun_TextBoxFunCode
			//
			fun_TextBoxFunCode.Location = new System.Drawing.Point(112, 55);
			fun_TextBoxFunCode.Margin = new System.Windows.Forms.Padding(4);
			fun_TextBoxFunCode.Name = "fun_TextBoxFunCode";
			fun_TextBoxFunCode.Size = new System.Drawing.Size(184, 22);
			fun_TextBoxFunCode.TabIndex = 3;
			//
			//fun_TextBoxFunId
			//
			fun_TextBoxFunId.Location = new System.Drawing.Point(112, 21);
			fun_TextBoxFunId.Margin = new System.Windows.Forms.Padding(4);
			fun_TextBoxFunId.Name = "fun_TextBoxFunId";
			fun_TextBoxFunId.Size = new System.Drawing.Size(184, 22);
			fun_TextBoxFunId.TabIndex = 2;
			//
			//fun_LabelFunGId
			//
			fun_LabelFunGId.AutoSize = true;
			fun_LabelFunGId.Location = new System.Drawing.Point(343, 92);
			fun_LabelFunGId.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			fun_LabelFunGId.Name = "fun_LabelFunGId";
			fun_LabelFunGId.Size = new System.Drawing.Size(63, 17);
			fun_LabelFunGId.TabIndex = 13;
			fun_LabelFunGId.Text = "Group Id";
			//
			//fun_CheckBxDflt
			//
			fun_CheckBxDflt.AutoSize = true;
			fun_CheckBxDflt.Location = new System.Drawing.Point(112, 90);
			fun_CheckBxDflt.Margin = new System.Windows.Forms.Padding(4);
			fun_CheckBxDflt.Name = "fun_CheckBxDflt";
			fun_CheckBxDflt.Size = new System.Drawing.Size(18, 17);
			fun_CheckBxDflt.TabIndex = 12;
			fun_CheckBxDflt.UseVisualStyleBackColor = true;
			//
			//fun_ButtonAddFun
			//
			fun_ButtonAddFun.Location = new System.Drawing.Point(668, 20);
			fun_ButtonAddFun.Margin = new System.Windows.Forms.Padding(4);
			fun_ButtonAddFun.Name = "fun_ButtonAddFun";
			fun_ButtonAddFun.Size = new System.Drawing.Size(159, 28);
			fun_ButtonAddFun.TabIndex = 11;
			fun_ButtonAddFun.Text = "Add Function";
			fun_ButtonAddFun.UseVisualStyleBackColor = true;
			//
			//fun_ButtonDelete
			//
			fun_ButtonDelete.Location = new System.Drawing.Point(835, 54);
			fun_ButtonDelete.Margin = new System.Windows.Forms.Padding(4);
			fun_ButtonDelete.Name = "fun_ButtonDelete";
			fun_ButtonDelete.Size = new System.Drawing.Size(159, 28);
			fun_ButtonDelete.TabIndex = 10;
			fun_ButtonDelete.Text = "Delete Function";
			fun_ButtonDelete.UseVisualStyleBackColor = true;
			//
			//fun_LabelIsDEfault
			//
			fun_LabelIsDEfault.AutoSize = true;
			fun_LabelIsDEfault.Location = new System.Drawing.Point(8, 92);
			fun_LabelIsDEfault.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			fun_LabelIsDEfault.Name = "fun_LabelIsDEfault";
			fun_LabelIsDEfault.Size = new System.Drawing.Size(63, 17);
			fun_LabelIsDEfault.TabIndex = 8;
			fun_LabelIsDEfault.Text = "IsDefault";
			//
			//fun_LabelFunDescrpt
			//
			fun_LabelFunDescrpt.AutoSize = true;
			fun_LabelFunDescrpt.Location = new System.Drawing.Point(343, 26);
			fun_LabelFunDescrpt.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			fun_LabelFunDescrpt.Name = "fun_LabelFunDescrpt";
			fun_LabelFunDescrpt.Size = new System.Drawing.Size(79, 17);
			fun_LabelFunDescrpt.TabIndex = 6;
			fun_LabelFunDescrpt.Text = "Description";
			//
			//ButtonUpdateFun
			//
			ButtonUpdateFun.Location = new System.Drawing.Point(668, 54);
			ButtonUpdateFun.Margin = new System.Windows.Forms.Padding(4);
			ButtonUpdateFun.Name = "ButtonUpdateFun";
			ButtonUpdateFun.Size = new System.Drawing.Size(159, 28);
			ButtonUpdateFun.TabIndex = 5;
			ButtonUpdateFun.Text = "Update Function";
			ButtonUpdateFun.UseVisualStyleBackColor = true;
			//
			//ButtonGetFunctions
			//
			ButtonGetFunctions.Location = new System.Drawing.Point(835, 20);
			ButtonGetFunctions.Margin = new System.Windows.Forms.Padding(4);
			ButtonGetFunctions.Name = "ButtonGetFunctions";
			ButtonGetFunctions.Size = new System.Drawing.Size(159, 28);
			ButtonGetFunctions.TabIndex = 4;
			ButtonGetFunctions.Text = "Get Functions";
			ButtonGetFunctions.UseVisualStyleBackColor = true;
			//
			//fun_LabelFunCode
			//
			fun_LabelFunCode.AutoSize = true;
			fun_LabelFunCode.Location = new System.Drawing.Point(8, 60);
			fun_LabelFunCode.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			fun_LabelFunCode.Name = "fun_LabelFunCode";
			fun_LabelFunCode.Size = new System.Drawing.Size(99, 17);
			fun_LabelFunCode.TabIndex = 1;
			fun_LabelFunCode.Text = "Function Code";
			//
			//fun_LabelFunId
			//
			fun_LabelFunId.AutoSize = true;
			fun_LabelFunId.Location = new System.Drawing.Point(8, 26);
			fun_LabelFunId.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			fun_LabelFunId.Name = "fun_LabelFunId";
			fun_LabelFunId.Size = new System.Drawing.Size(77, 17);
			fun_LabelFunId.TabIndex = 0;
			fun_LabelFunId.Text = "Function Id";
			//
			//TabPageTrans
			//
			TabPageTrans.Controls.Add(ButtonClrTransLogs);
			TabPageTrans.Controls.Add(tr_DateTimePickerTo);
			TabPageTrans.Controls.Add(tr_DateTimePickerFrom);
			TabPageTrans.Controls.Add(ButtonGetTransactionCount);
			TabPageTrans.Controls.Add(ButtonGetTransactionLogs);
			TabPageTrans.Controls.Add(tr_LabelToDateTime);
			TabPageTrans.Controls.Add(tr_LabelFromDateTime);
			TabPageTrans.Location = new System.Drawing.Point(4, 25);
			TabPageTrans.Margin = new System.Windows.Forms.Padding(4);
			TabPageTrans.Name = "TabPageTrans";
			TabPageTrans.Padding = new System.Windows.Forms.Padding(4);
			TabPageTrans.Size = new System.Drawing.Size(1067, 255);
			TabPageTrans.TabIndex = 2;
			TabPageTrans.Text = "Transaction";
			TabPageTrans.UseVisualStyleBackColor = true;
			//
			//ButtonClrTransLogs
			//
			ButtonClrTransLogs.Location = new System.Drawing.Point(703, 122);
			ButtonClrTransLogs.Margin = new System.Windows.Forms.Padding(4);
			ButtonClrTransLogs.Name = "ButtonClrTransLogs";
			ButtonClrTransLogs.Size = new System.Drawing.Size(204, 28);
			ButtonClrTransLogs.TabIndex = 6;
			ButtonClrTransLogs.Text = "Clear All Transactions";
			ButtonClrTransLogs.UseVisualStyleBackColor = true;
			//
			//tr_DateTimePickerTo
			//
			tr_DateTimePickerTo.CustomFormat = "yyyy-MM-dd HH:mm:ss";
			tr_DateTimePickerTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
			tr_DateTimePickerTo.Location = new System.Drawing.Point(133, 54);
			tr_DateTimePickerTo.Margin = new System.Windows.Forms.Padding(4);
			tr_DateTimePickerTo.Name = "tr_DateTimePickerTo";
			tr_DateTimePickerTo.ShowUpDown = true;
			tr_DateTimePickerTo.Size = new System.Drawing.Size(265, 22);
			tr_DateTimePickerTo.TabIndex = 3;
			//
			//tr_DateTimePickerFrom
			//
			tr_DateTimePickerFrom.CustomFormat = "yyyy-MM-dd HH:mm:ss";
			tr_DateTimePickerFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
			tr_DateTimePickerFrom.Location = new System.Drawing.Point(133, 20);
			tr_DateTimePickerFrom.Margin = new System.Windows.Forms.Padding(4);
			tr_DateTimePickerFrom.Name = "tr_DateTimePickerFrom";
			tr_DateTimePickerFrom.ShowUpDown = true;
			tr_DateTimePickerFrom.Size = new System.Drawing.Size(265, 22);
			tr_DateTimePickerFrom.TabIndex = 2;
			//
			//ButtonGetTransactionCount
			//
			ButtonGetTransactionCount.Location = new System.Drawing.Point(703, 53);
			ButtonGetTransactionCount.Margin = new System.Windows.Forms.Padding(4);
			ButtonGetTransactionCount.Name = "ButtonGetTransactionCount";
			ButtonGetTransactionCount.Size = new System.Drawing.Size(204, 28);
			ButtonGetTransactionCount.TabIndex = 5;
			ButtonGetTransactionCount.Text = "Get Transaction Count";
			ButtonGetTransactionCount.UseVisualStyleBackColor = true;
			//
			//ButtonGetTransactionLogs
			//
			ButtonGetTransactionLogs.Location = new System.Drawing.Point(703, 12);
			ButtonGetTransactionLogs.Margin = new System.Windows.Forms.Padding(4);
			ButtonGetTransactionLogs.Name = "ButtonGetTransactionLogs";
			ButtonGetTransactionLogs.Size = new System.Drawing.Size(204, 28);
			ButtonGetTransactionLogs.TabIndex = 4;
			ButtonGetTransactionLogs.Text = "Get Transaction Logs";
			ButtonGetTransactionLogs.UseVisualStyleBackColor = true;
			//
			//tr_LabelToDateTime
			//
			tr_LabelToDateTime.AutoSize = true;
			tr_LabelToDateTime.Location = new System.Drawing.Point(5, 59);
			tr_LabelToDateTime.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			tr_LabelToDateTime.Name = "tr_LabelToDateTime";
			tr_LabelToDateTime.Size = new System.Drawing.Size(90, 17);
			tr_LabelToDateTime.TabIndex = 1;
			tr_LabelToDateTime.Text = "To DateTime";
			//
			//tr_LabelFromDateTime
			//
			tr_LabelFromDateTime.AutoSize = true;
			tr_LabelFromDateTime.Location = new System.Drawing.Point(5, 25);
			tr_LabelFromDateTime.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			tr_LabelFromDateTime.Name = "tr_LabelFromDateTime";
			tr_LabelFromDateTime.Size = new System.Drawing.Size(105, 17);
			tr_LabelFromDateTime.TabIndex = 0;
			tr_LabelFromDateTime.Text = "From DateTime";
			//
			//TabPageNetwork
			//
			TabPageNetwork.Controls.Add(net_TextBoxComPwd);
			TabPageNetwork.Controls.Add(net_TextBoxGateWay);
			TabPageNetwork.Controls.Add(net_TextBoxSubNet);
			TabPageNetwork.Controls.Add(net_TextBoxIpAdd);
			TabPageNetwork.Controls.Add(net_LabelComPwd);
			TabPageNetwork.Controls.Add(net_ButtonSetNet);
			TabPageNetwork.Controls.Add(net_ButtonGetNet);
			TabPageNetwork.Controls.Add(net_LabelGateWay);
			TabPageNetwork.Controls.Add(net_LabelSubNet);
			TabPageNetwork.Controls.Add(net_LabelIpAdd);
			TabPageNetwork.Location = new System.Drawing.Point(4, 25);
			TabPageNetwork.Margin = new System.Windows.Forms.Padding(4);
			TabPageNetwork.Name = "TabPageNetwork";
			TabPageNetwork.Padding = new System.Windows.Forms.Padding(4);
			TabPageNetwork.Size = new System.Drawing.Size(1067, 255);
			TabPageNetwork.TabIndex = 6;
			TabPageNetwork.Text = "Network Settings";
			TabPageNetwork.UseVisualStyleBackColor = true;
			//
			//net_TextBoxComPwd
			//
			net_TextBoxComPwd.Location = new System.Drawing.Point(513, 17);
			net_TextBoxComPwd.Margin = new System.Windows.Forms.Padding(4);
			net_TextBoxComPwd.Name = "net_TextBoxComPwd";
			net_TextBoxComPwd.Size = new System.Drawing.Size(207, 22);
			net_TextBoxComPwd.TabIndex = 9;
			//
			//net_TextBoxGateWay
			//
			net_TextBoxGateWay.Location = new System.Drawing.Point(140, 87);
			net_TextBoxGateWay.Margin = new System.Windows.Forms.Padding(4);
			net_TextBoxGateWay.Name = "net_TextBoxGateWay";
			net_TextBoxGateWay.Size = new System.Drawing.Size(248, 22);
			net_TextBoxGateWay.TabIndex = 5;
			//
			//net_TextBoxSubNet
			//
			net_TextBoxSubNet.Location = new System.Drawing.Point(140, 52);
			net_TextBoxSubNet.Margin = new System.Windows.Forms.Padding(4);
			net_TextBoxSubNet.Name = "net_TextBoxSubNet";
			net_TextBoxSubNet.Size = new System.Drawing.Size(248, 22);
			net_TextBoxSubNet.TabIndex = 4;
			//
			//net_TextBoxIpAdd
			//
			net_TextBoxIpAdd.Location = new System.Drawing.Point(140, 17);
			net_TextBoxIpAdd.Margin = new System.Windows.Forms.Padding(4);
			net_TextBoxIpAdd.Name = "net_TextBoxIpAdd";
			net_TextBoxIpAdd.Size = new System.Drawing.Size(248, 22);
			net_TextBoxIpAdd.TabIndex = 3;
			//
			//net_LabelComPwd
			//
			net_LabelComPwd.AutoSize = true;
			net_LabelComPwd.Location = new System.Drawing.Point(429, 22);
			net_LabelComPwd.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			net_LabelComPwd.Name = "net_LabelComPwd";
			net_LabelComPwd.Size = new System.Drawing.Size(62, 17);
			net_LabelComPwd.TabIndex = 8;
			net_LabelComPwd.Text = "ComPwd";
			//
			//net_ButtonSetNet
			//
			net_ButtonSetNet.Location = new System.Drawing.Point(801, 50);
			net_ButtonSetNet.Margin = new System.Windows.Forms.Padding(4);
			net_ButtonSetNet.Name = "net_ButtonSetNet";
			net_ButtonSetNet.Size = new System.Drawing.Size(189, 28);
			net_ButtonSetNet.TabIndex = 7;
			net_ButtonSetNet.Text = "Set Network Settings";
			net_ButtonSetNet.UseVisualStyleBackColor = true;
			//
			//net_ButtonGetNet
			//
			net_ButtonGetNet.Location = new System.Drawing.Point(801, 16);
			net_ButtonGetNet.Margin = new System.Windows.Forms.Padding(4);
			net_ButtonGetNet.Name = "net_ButtonGetNet";
			net_ButtonGetNet.Size = new System.Drawing.Size(189, 28);
			net_ButtonGetNet.TabIndex = 6;
			net_ButtonGetNet.Text = "Get Network Settings";
			net_ButtonGetNet.UseVisualStyleBackColor = true;
			//
			//net_LabelGateWay
			//
			net_LabelGateWay.AutoSize = true;
			net_LabelGateWay.Location = new System.Drawing.Point(11, 92);
			net_LabelGateWay.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			net_LabelGateWay.Name = "net_LabelGateWay";
			net_LabelGateWay.Size = new System.Drawing.Size(112, 17);
			net_LabelGateWay.TabIndex = 2;
			net_LabelGateWay.Text = "Default Gateway";
			//
			//net_LabelSubNet
			//
			net_LabelSubNet.AutoSize = true;
			net_LabelSubNet.Location = new System.Drawing.Point(11, 57);
			net_LabelSubNet.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			net_LabelSubNet.Name = "net_LabelSubNet";
			net_LabelSubNet.Size = new System.Drawing.Size(90, 17);
			net_LabelSubNet.TabIndex = 1;
			net_LabelSubNet.Text = "Subnet Mask";
			//
			//net_LabelIpAdd
			//
			net_LabelIpAdd.AutoSize = true;
			net_LabelIpAdd.Location = new System.Drawing.Point(11, 22);
			net_LabelIpAdd.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			net_LabelIpAdd.Name = "net_LabelIpAdd";
			net_LabelIpAdd.Size = new System.Drawing.Size(75, 17);
			net_LabelIpAdd.TabIndex = 0;
			net_LabelIpAdd.Text = "Ip Address";
			//
			//TabPageWebServer
			//
			TabPageWebServer.Controls.Add(web_ComboBoxFpAuth);
			TabPageWebServer.Controls.Add(web_CheckedCacheUsers);
			TabPageWebServer.Controls.Add(web_LabelFpAuth);
			TabPageWebServer.Controls.Add(web_CheckedBxEnableProxy);
			TabPageWebServer.Controls.Add(web_CheckedBxEnable);
			TabPageWebServer.Controls.Add(web_TextBoxProxyPort);
			TabPageWebServer.Controls.Add(web_TextBoxProxyIp);
			TabPageWebServer.Controls.Add(web_TextBoxServerAdd);
			TabPageWebServer.Controls.Add(web_LabelProxyAdd);
			TabPageWebServer.Controls.Add(web_ButtonSetWeb);
			TabPageWebServer.Controls.Add(web_ButtonGetWeb);
			TabPageWebServer.Controls.Add(web_LabelServerAdd);
			TabPageWebServer.Location = new System.Drawing.Point(4, 25);
			TabPageWebServer.Margin = new System.Windows.Forms.Padding(4);
			TabPageWebServer.Name = "TabPageWebServer";
			TabPageWebServer.Padding = new System.Windows.Forms.Padding(4);
			TabPageWebServer.Size = new System.Drawing.Size(1067, 255);
			TabPageWebServer.TabIndex = 7;
			TabPageWebServer.Text = "Web Server";
			TabPageWebServer.UseVisualStyleBackColor = true;
			//
			//web_ComboBoxFpAuth
			//
			web_ComboBoxFpAuth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			web_ComboBoxFpAuth.FormattingEnabled = true;
			web_ComboBoxFpAuth.Items.AddRange(new object[] {"Local", "Web+Local", "Web"});
			web_ComboBoxFpAuth.Location = new System.Drawing.Point(355, 94);
			web_ComboBoxFpAuth.Margin = new System.Windows.Forms.Padding(4);
			web_ComboBoxFpAuth.Name = "web_ComboBoxFpAuth";
			web_ComboBoxFpAuth.Size = new System.Drawing.Size(160, 24);
			web_ComboBoxFpAuth.TabIndex = 33;
			//
			//web_CheckedCacheUsers
			//
			web_CheckedCacheUsers.AutoSize = true;
			web_CheckedCacheUsers.Location = new System.Drawing.Point(211, 130);
			web_CheckedCacheUsers.Margin = new System.Windows.Forms.Padding(4);
			web_CheckedCacheUsers.Name = "web_CheckedCacheUsers";
			web_CheckedCacheUsers.Size = new System.Drawing.Size(111, 21);
			web_CheckedCacheUsers.TabIndex = 32;
			web_CheckedCacheUsers.Text = "Cache Users";
			web_CheckedCacheUsers.UseVisualStyleBackColor = true;
			//
			//web_LabelFpAuth
			//
			web_LabelFpAuth.AutoSize = true;
			web_LabelFpAuth.Location = new System.Drawing.Point(207, 97);
			web_LabelFpAuth.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			web_LabelFpAuth.Name = "web_LabelFpAuth";
			web_LabelFpAuth.Size = new System.Drawing.Size(142, 17);
			web_LabelFpAuth.TabIndex = 31;
			web_LabelFpAuth.Text = "Finger Authentication";
			//
			//web_CheckedBxEnableProxy
			//
			web_CheckedBxEnableProxy.AutoSize = true;
			web_CheckedBxEnableProxy.Location = new System.Drawing.Point(17, 50);
			web_CheckedBxEnableProxy.Margin = new System.Windows.Forms.Padding(4);
			web_CheckedBxEnableProxy.Name = "web_CheckedBxEnableProxy";
			web_CheckedBxEnableProxy.Size = new System.Drawing.Size(113, 21);
			web_CheckedBxEnableProxy.TabIndex = 29;
			web_CheckedBxEnableProxy.Text = "Enable Proxy";
			web_CheckedBxEnableProxy.UseVisualStyleBackColor = true;
			//
			//web_CheckedBxEnable
			//
			web_CheckedBxEnable.AutoSize = true;
			web_CheckedBxEnable.Location = new System.Drawing.Point(17, 21);
			web_CheckedBxEnable.Margin = new System.Windows.Forms.Padding(4);
			web_CheckedBxEnable.Name = "web_CheckedBxEnable";
			web_CheckedBxEnable.Size = new System.Drawing.Size(151, 21);
			web_CheckedBxEnable.TabIndex = 28;
			web_CheckedBxEnable.Text = "Enable Web server";
			web_CheckedBxEnable.UseVisualStyleBackColor = true;
			//
			//web_TextBoxProxyPort
			//
			web_TextBoxProxyPort.Location = new System.Drawing.Point(617, 53);
			web_TextBoxProxyPort.Margin = new System.Windows.Forms.Padding(4);
			web_TextBoxProxyPort.Name = "web_TextBoxProxyPort";
			web_TextBoxProxyPort.Size = new System.Drawing.Size(55, 22);
			web_TextBoxProxyPort.TabIndex = 18;
			//
			//web_TextBoxProxyIp
			//
			web_TextBoxProxyIp.Location = new System.Drawing.Point(355, 53);
			web_TextBoxProxyIp.Margin = new System.Windows.Forms.Padding(4);
			web_TextBoxProxyIp.Name = "web_TextBoxProxyIp";
			web_TextBoxProxyIp.Size = new System.Drawing.Size(253, 22);
			web_TextBoxProxyIp.TabIndex = 15;
			//
			//web_TextBoxServerAdd
			//
			web_TextBoxServerAdd.Location = new System.Drawing.Point(355, 17);
			web_TextBoxServerAdd.Margin = new System.Windows.Forms.Padding(4);
			web_TextBoxServerAdd.Name = "web_TextBoxServerAdd";
			web_TextBoxServerAdd.Size = new System.Drawing.Size(317, 22);
			web_TextBoxServerAdd.TabIndex = 1;
			//
			//web_LabelProxyAdd
			//
			web_LabelProxyAdd.AutoSize = true;
			web_LabelProxyAdd.Location = new System.Drawing.Point(207, 52);
			web_LabelProxyAdd.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			web_LabelProxyAdd.Name = "web_LabelProxyAdd";
			web_LabelProxyAdd.Size = new System.Drawing.Size(99, 17);
			web_LabelProxyAdd.TabIndex = 12;
			web_LabelProxyAdd.Text = "Proxy Address";
			//
			//web_ButtonSetWeb
			//
			web_ButtonSetWeb.Location = new System.Drawing.Point(779, 53);
			web_ButtonSetWeb.Margin = new System.Windows.Forms.Padding(4);
			web_ButtonSetWeb.Name = "web_ButtonSetWeb";
			web_ButtonSetWeb.Size = new System.Drawing.Size(189, 28);
			web_ButtonSetWeb.TabIndex = 9;
			web_ButtonSetWeb.Text = "Set Web Server Settings";
			web_ButtonSetWeb.UseVisualStyleBackColor = true;
			//
			//web_ButtonGetWeb
			//
			web_ButtonGetWeb.Location = new System.Drawing.Point(779, 17);
			web_ButtonGetWeb.Margin = new System.Windows.Forms.Padding(4);
			web_ButtonGetWeb.Name = "web_ButtonGetWeb";
			web_ButtonGetWeb.Size = new System.Drawing.Size(189, 28);
			web_ButtonGetWeb.TabIndex = 8;
			web_ButtonGetWeb.Text = "Get Web Server Settings";
			web_ButtonGetWeb.UseVisualStyleBackColor = true;
			//
			//web_LabelServerAdd
			//
			web_LabelServerAdd.AutoSize = true;
			web_LabelServerAdd.Location = new System.Drawing.Point(207, 21);
			web_LabelServerAdd.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			web_LabelServerAdd.Name = "web_LabelServerAdd";
			web_LabelServerAdd.Size = new System.Drawing.Size(139, 17);
			web_LabelServerAdd.TabIndex = 0;
			web_LabelServerAdd.Text = "Web Server Address";
			//
			//TabPageGPRS
			//
			TabPageGPRS.Controls.Add(gprs_ButtonSetGPRS);
			TabPageGPRS.Controls.Add(gprs_ButtonGetGPRS);
			TabPageGPRS.Controls.Add(gprs_TextBoxPass);
			TabPageGPRS.Controls.Add(gprs_TextBoxUserName);
			TabPageGPRS.Controls.Add(gprs_TextBoxAccessNo);
			TabPageGPRS.Controls.Add(gprs_TextBoxAPNname);
			TabPageGPRS.Controls.Add(grps_LabelPass);
			TabPageGPRS.Controls.Add(gprs_LabelUserName);
			TabPageGPRS.Controls.Add(gprs_LabelAccessNo);
			TabPageGPRS.Controls.Add(gprs_LabelAPNName);
			TabPageGPRS.Location = new System.Drawing.Point(4, 25);
			TabPageGPRS.Margin = new System.Windows.Forms.Padding(4);
			TabPageGPRS.Name = "TabPageGPRS";
			TabPageGPRS.Padding = new System.Windows.Forms.Padding(4);
			TabPageGPRS.Size = new System.Drawing.Size(1067, 255);
			TabPageGPRS.TabIndex = 8;
			TabPageGPRS.Text = "GPRS Settings";
			TabPageGPRS.UseVisualStyleBackColor = true;
			//
			//gprs_ButtonSetGPRS
			//
			gprs_ButtonSetGPRS.Location = new System.Drawing.Point(797, 58);
			gprs_ButtonSetGPRS.Margin = new System.Windows.Forms.Padding(4);
			gprs_ButtonSetGPRS.Name = "gprs_ButtonSetGPRS";
			gprs_ButtonSetGPRS.Size = new System.Drawing.Size(189, 28);
			gprs_ButtonSetGPRS.TabIndex = 11;
			gprs_ButtonSetGPRS.Text = "Set GPRS Settings";
			gprs_ButtonSetGPRS.UseVisualStyleBackColor = true;
			//
			//gprs_ButtonGetGPRS
			//
			gprs_ButtonGetGPRS.Location = new System.Drawing.Point(797, 22);
			gprs_ButtonGetGPRS.Margin = new System.Windows.Forms.Padding(4);
			gprs_ButtonGetGPRS.Name = "gprs_ButtonGetGPRS";
			gprs_ButtonGetGPRS.Size = new System.Drawing.Size(189, 28);
			gprs_ButtonGetGPRS.TabIndex = 10;
			gprs_ButtonGetGPRS.Text = "Get GPRS Settings";
			gprs_ButtonGetGPRS.UseVisualStyleBackColor = true;
			//
			//gprs_TextBoxPass
			//
			gprs_TextBoxPass.Location = new System.Drawing.Point(445, 59);
			gprs_TextBoxPass.Margin = new System.Windows.Forms.Padding(4);
			gprs_TextBoxPass.Name = "gprs_TextBoxPass";
			gprs_TextBoxPass.Size = new System.Drawing.Size(220, 22);
			gprs_TextBoxPass.TabIndex = 7;
			//
			//gprs_TextBoxUserName
			//
			gprs_TextBoxUserName.Location = new System.Drawing.Point(445, 23);
			gprs_TextBoxUserName.Margin = new System.Windows.Forms.Padding(4);
			gprs_TextBoxUserName.Name = "gprs_TextBoxUserName";
			gprs_TextBoxUserName.Size = new System.Drawing.Size(220, 22);
			gprs_TextBoxUserName.TabIndex = 6;
			//
			//gprs_TextBoxAccessNo
			//
			gprs_TextBoxAccessNo.Location = new System.Drawing.Point(117, 59);
			gprs_TextBoxAccessNo.Margin = new System.Windows.Forms.Padding(4);
			gprs_TextBoxAccessNo.Name = "gprs_TextBoxAccessNo";
			gprs_TextBoxAccessNo.Size = new System.Drawing.Size(220, 22);
			gprs_TextBoxAccessNo.TabIndex = 5;
			//
			//gprs_TextBoxAPNname
			//
			gprs_TextBoxAPNname.Location = new System.Drawing.Point(117, 23);
			gprs_TextBoxAPNname.Margin = new System.Windows.Forms.Padding(4);
			gprs_TextBoxAPNname.Name = "gprs_TextBoxAPNname";
			gprs_TextBoxAPNname.Size = new System.Drawing.Size(220, 22);
			gprs_TextBoxAPNname.TabIndex = 4;
			//
			//grps_LabelPass
			//
			grps_LabelPass.AutoSize = true;
			grps_LabelPass.Location = new System.Drawing.Point(347, 64);
			grps_LabelPass.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			grps_LabelPass.Name = "grps_LabelPass";
			grps_LabelPass.Size = new System.Drawing.Size(69, 17);
			grps_LabelPass.TabIndex = 3;
			grps_LabelPass.Text = "Password";
			//
			//gprs_LabelUserName
			//
			gprs_LabelUserName.AutoSize = true;
			gprs_LabelUserName.Location = new System.Drawing.Point(347, 28);
			gprs_LabelUserName.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			gprs_LabelUserName.Name = "gprs_LabelUserName";
			gprs_LabelUserName.Size = new System.Drawing.Size(79, 17);
			gprs_LabelUserName.TabIndex = 2;
			gprs_LabelUserName.Text = "User Name";
			//
			//gprs_LabelAccessNo
			//
			gprs_LabelAccessNo.AutoSize = true;
			gprs_LabelAccessNo.Location = new System.Drawing.Point(19, 64);
			gprs_LabelAccessNo.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			gprs_LabelAccessNo.Name = "gprs_LabelAccessNo";
			gprs_LabelAccessNo.Size = new System.Drawing.Size(75, 17);
			gprs_LabelAccessNo.TabIndex = 1;
			gprs_LabelAccessNo.Text = "Access No";
			//
			//gprs_LabelAPNName
			//
			gprs_LabelAPNName.AutoSize = true;
			gprs_LabelAPNName.Location = new System.Drawing.Point(17, 28);
			gprs_LabelAPNName.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			gprs_LabelAPNName.Name = "gprs_LabelAPNName";
			gprs_LabelAPNName.Size = new System.Drawing.Size(77, 17);
			gprs_LabelAPNName.TabIndex = 0;
			gprs_LabelAPNName.Text = "APN Name";
			//
			//TabPageWifi
			//
			TabPageWifi.Controls.Add(txtWifiSecurity);
			TabPageWifi.Controls.Add(Label7);
			TabPageWifi.Controls.Add(txtWiFiStatus);
			TabPageWifi.Controls.Add(Label2);
			TabPageWifi.Controls.Add(btnDisableWifi);
			TabPageWifi.Controls.Add(btnEnableWifi);
			TabPageWifi.Controls.Add(btnSetWifi);
			TabPageWifi.Controls.Add(btnGetWifi);
			TabPageWifi.Controls.Add(txtWifiPassword);
			TabPageWifi.Controls.Add(txtWifiSSID);
			TabPageWifi.Controls.Add(Label5);
			TabPageWifi.Controls.Add(Label6);
			TabPageWifi.Location = new System.Drawing.Point(4, 25);
			TabPageWifi.Margin = new System.Windows.Forms.Padding(3, 2, 3, 2);
			TabPageWifi.Name = "TabPageWifi";
			TabPageWifi.Padding = new System.Windows.Forms.Padding(3, 2, 3, 2);
			TabPageWifi.Size = new System.Drawing.Size(1067, 255);
			TabPageWifi.TabIndex = 13;
			TabPageWifi.Text = "Wifi Settings";
			TabPageWifi.UseVisualStyleBackColor = true;
			//
			//txtWiFiStatus
			//
			txtWiFiStatus.Enabled = false;
			txtWiFiStatus.Location = new System.Drawing.Point(139, 112);
			txtWiFiStatus.Margin = new System.Windows.Forms.Padding(4);
			txtWiFiStatus.Name = "txtWiFiStatus";
			txtWiFiStatus.Size = new System.Drawing.Size(220, 22);
			txtWiFiStatus.TabIndex = 25;
			//
			//Label2
			//
			Label2.AutoSize = true;
			Label2.Location = new System.Drawing.Point(40, 117);
			Label2.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			Label2.Name = "Label2";
			Label2.Size = new System.Drawing.Size(48, 17);
			Label2.TabIndex = 24;
			Label2.Text = "Status";
			//
			//btnDisableWifi
			//
			btnDisableWifi.Location = new System.Drawing.Point(415, 142);
			btnDisableWifi.Margin = new System.Windows.Forms.Padding(4);
			btnDisableWifi.Name = "btnDisableWifi";
			btnDisableWifi.Size = new System.Drawing.Size(189, 28);
			btnDisableWifi.TabIndex = 23;
			btnDisableWifi.Text = "Disable Wifi";
			btnDisableWifi.UseVisualStyleBackColor = true;
			//
			//btnEnableWifi
			//
			btnEnableWifi.Location = new System.Drawing.Point(415, 106);
			btnEnableWifi.Margin = new System.Windows.Forms.Padding(4);
			btnEnableWifi.Name = "btnEnableWifi";
			btnEnableWifi.Size = new System.Drawing.Size(189, 28);
			btnEnableWifi.TabIndex = 22;
			btnEnableWifi.Text = "Enable Wifi";
			btnEnableWifi.UseVisualStyleBackColor = true;
			//
			//btnSetWifi
			//
			btnSetWifi.Location = new System.Drawing.Point(415, 70);
			btnSetWifi.Margin = new System.Windows.Forms.Padding(4);
			btnSetWifi.Name = "btnSetWifi";
			btnSetWifi.Size = new System.Drawing.Size(189, 28);
			btnSetWifi.TabIndex = 21;
			btnSetWifi.Text = "Set Wifi Settings";
			btnSetWifi.UseVisualStyleBackColor = true;
			//
			//btnGetWifi
			//
			btnGetWifi.Location = new System.Drawing.Point(415, 34);
			btnGetWifi.Margin = new System.Windows.Forms.Padding(4);
			btnGetWifi.Name = "btnGetWifi";
			btnGetWifi.Size = new System.Drawing.Size(189, 28);
			btnGetWifi.TabIndex = 20;
			btnGetWifi.Text = "Get Wifi Settings";
			btnGetWifi.UseVisualStyleBackColor = true;
			//
			//txtWifiPassword
			//
			txtWifiPassword.Location = new System.Drawing.Point(139, 76);
			txtWifiPassword.Margin = new System.Windows.Forms.Padding(4);
			txtWifiPassword.Name = "txtWifiPassword";
			txtWifiPassword.Size = new System.Drawing.Size(220, 22);
			txtWifiPassword.TabIndex = 17;
			//
			//txtWifiSSID
			//
			txtWifiSSID.Location = new System.Drawing.Point(139, 39);
			txtWifiSSID.Margin = new System.Windows.Forms.Padding(4);
			txtWifiSSID.Name = "txtWifiSSID";
			txtWifiSSID.Size = new System.Drawing.Size(220, 22);
			txtWifiSSID.TabIndex = 16;
			//
			//Label5
			//
			Label5.AutoSize = true;
			Label5.Location = new System.Drawing.Point(40, 81);
			Label5.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			Label5.Name = "Label5";
			Label5.Size = new System.Drawing.Size(69, 17);
			Label5.TabIndex = 13;
			Label5.Text = "Password";
			//
			//Label6
			//
			Label6.AutoSize = true;
			Label6.Location = new System.Drawing.Point(37, 46);
			Label6.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			Label6.Name = "Label6";
			Label6.Size = new System.Drawing.Size(39, 17);
			Label6.TabIndex = 12;
			Label6.Text = "SSID";
			//
			//TabPageDeviceSet
			//
			TabPageDeviceSet.Controls.Add(device_ComboBoxCardReaderType);
			TabPageDeviceSet.Controls.Add(device_LabelCardReaderType);
			TabPageDeviceSet.Controls.Add(device_TextBoxDevId);
			TabPageDeviceSet.Controls.Add(device_TextBoxFpMatchTh);
			TabPageDeviceSet.Controls.Add(device_TextBoxPunchInterval);
			TabPageDeviceSet.Controls.Add(device_TextBoxDoorOpenTime);
			TabPageDeviceSet.Controls.Add(device_TextBoxShutDownWait);
			TabPageDeviceSet.Controls.Add(device_TextBoxLCDwait);
			TabPageDeviceSet.Controls.Add(device_TextBoxSrwait);
			TabPageDeviceSet.Controls.Add(device_LabelDevId);
			TabPageDeviceSet.Controls.Add(device_LabelMatchTh);
			TabPageDeviceSet.Controls.Add(device_LabelPunchTime);
			TabPageDeviceSet.Controls.Add(device_CheckBoxEnablePassback);
			TabPageDeviceSet.Controls.Add(device_ComboBoxWdLen);
			TabPageDeviceSet.Controls.Add(device_LabelWdLen);
			TabPageDeviceSet.Controls.Add(device_LabelDoorOPenTime);
			TabPageDeviceSet.Controls.Add(device_ComboBoxWeigandIP);
			TabPageDeviceSet.Controls.Add(device_ComboBoxWdOp);
			TabPageDeviceSet.Controls.Add(device_ComboBoxRedLED);
			TabPageDeviceSet.Controls.Add(device_LabelWeigandIp);
			TabPageDeviceSet.Controls.Add(device_LabelWdOp);
			TabPageDeviceSet.Controls.Add(device_LabelRedLED);
			TabPageDeviceSet.Controls.Add(device_CheckBoxEnableGPRS);
			TabPageDeviceSet.Controls.Add(device_LabelShutDown);
			TabPageDeviceSet.Controls.Add(device_ButtonSetDevice);
			TabPageDeviceSet.Controls.Add(device_ButtonGetDevice);
			TabPageDeviceSet.Controls.Add(device_ComboBoxAudio);
			TabPageDeviceSet.Controls.Add(device_LabelLCD);
			TabPageDeviceSet.Controls.Add(device_LabelSswait);
			TabPageDeviceSet.Controls.Add(device_LabelAudioLvl);
			TabPageDeviceSet.Controls.Add(device_LabelGRPS);
			TabPageDeviceSet.Location = new System.Drawing.Point(4, 25);
			TabPageDeviceSet.Margin = new System.Windows.Forms.Padding(4);
			TabPageDeviceSet.Name = "TabPageDeviceSet";
			TabPageDeviceSet.Padding = new System.Windows.Forms.Padding(4);
			TabPageDeviceSet.Size = new System.Drawing.Size(1067, 255);
			TabPageDeviceSet.TabIndex = 9;
			TabPageDeviceSet.Text = "Device Settings";
			TabPageDeviceSet.UseVisualStyleBackColor = true;
			//
			//device_ComboBoxCardReaderType
			//
			device_ComboBoxCardReaderType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			device_ComboBoxCardReaderType.FormattingEnabled = true;
			device_ComboBoxCardReaderType.Location = new System.Drawing.Point(701, 156);
			device_ComboBoxCardReaderType.Margin = new System.Windows.Forms.Padding(4);
			device_ComboBoxCardReaderType.Name = "device_ComboBoxCardReaderType";
			device_ComboBoxCardReaderType.Size = new System.Drawing.Size(139, 24);
			device_ComboBoxCardReaderType.TabIndex = 53;
			//
			//device_LabelCardReaderType
			//
			device_LabelCardReaderType.AutoSize = true;
			device_LabelCardReaderType.Location = new System.Drawing.Point(576, 160);
			device_LabelCardReaderType.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelCardReaderType.Name = "device_LabelCardReaderType";
			device_LabelCardReaderType.Size = new System.Drawing.Size(125, 17);
			device_LabelCardReaderType.TabIndex = 52;
			device_LabelCardReaderType.Text = "Card Reader Type";
			//
			//device_TextBoxDevId
			//
			device_TextBoxDevId.Location = new System.Drawing.Point(655, 122);
			device_TextBoxDevId.Margin = new System.Windows.Forms.Padding(4);
			device_TextBoxDevId.Name = "device_TextBoxDevId";
			device_TextBoxDevId.Size = new System.Drawing.Size(185, 22);
			device_TextBoxDevId.TabIndex = 51;
			//
			//device_TextBoxFpMatchTh
			//
			device_TextBoxFpMatchTh.Location = new System.Drawing.Point(781, 86);
			device_TextBoxFpMatchTh.Margin = new System.Windows.Forms.Padding(4);
			device_TextBoxFpMatchTh.Name = "device_TextBoxFpMatchTh";
			device_TextBoxFpMatchTh.Size = new System.Drawing.Size(59, 22);
			device_TextBoxFpMatchTh.TabIndex = 49;
			//
			//device_TextBoxPunchInterval
			//
			device_TextBoxPunchInterval.Location = new System.Drawing.Point(781, 52);
			device_TextBoxPunchInterval.Margin = new System.Windows.Forms.Padding(4);
			device_TextBoxPunchInterval.Name = "device_TextBoxPunchInterval";
			device_TextBoxPunchInterval.Size = new System.Drawing.Size(59, 22);
			device_TextBoxPunchInterval.TabIndex = 47;
			//
			//device_TextBoxDoorOpenTime
			//
			device_TextBoxDoorOpenTime.Location = new System.Drawing.Point(456, 123);
			device_TextBoxDoorOpenTime.Margin = new System.Windows.Forms.Padding(4);
			device_TextBoxDoorOpenTime.Name = "device_TextBoxDoorOpenTime";
			device_TextBoxDoorOpenTime.Size = new System.Drawing.Size(105, 22);
			device_TextBoxDoorOpenTime.TabIndex = 40;
			//
			//device_TextBoxShutDownWait
			//
			device_TextBoxShutDownWait.Location = new System.Drawing.Point(177, 156);
			device_TextBoxShutDownWait.Margin = new System.Windows.Forms.Padding(4);
			device_TextBoxShutDownWait.Name = "device_TextBoxShutDownWait";
			device_TextBoxShutDownWait.Size = new System.Drawing.Size(105, 22);
			device_TextBoxShutDownWait.TabIndex = 15;
			//
			//device_TextBoxLCDwait
			//
			device_TextBoxLCDwait.Location = new System.Drawing.Point(177, 122);
			device_TextBoxLCDwait.Margin = new System.Windows.Forms.Padding(4);
			device_TextBoxLCDwait.Name = "device_TextBoxLCDwait";
			device_TextBoxLCDwait.Size = new System.Drawing.Size(105, 22);
			device_TextBoxLCDwait.TabIndex = 7;
			//
			//device_TextBoxSrwait
			//
			device_TextBoxSrwait.Location = new System.Drawing.Point(177, 86);
			device_TextBoxSrwait.Margin = new System.Windows.Forms.Padding(4);
			device_TextBoxSrwait.Name = "device_TextBoxSrwait";
			device_TextBoxSrwait.Size = new System.Drawing.Size(105, 22);
			device_TextBoxSrwait.TabIndex = 6;
			//
			//device_LabelDevId
			//
			device_LabelDevId.AutoSize = true;
			device_LabelDevId.Location = new System.Drawing.Point(576, 127);
			device_LabelDevId.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelDevId.Name = "device_LabelDevId";
			device_LabelDevId.Size = new System.Drawing.Size(66, 17);
			device_LabelDevId.TabIndex = 50;
			device_LabelDevId.Text = "Device Id";
			//
			//device_LabelMatchTh
			//
			device_LabelMatchTh.AutoSize = true;
			device_LabelMatchTh.Location = new System.Drawing.Point(576, 91);
			device_LabelMatchTh.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelMatchTh.Name = "device_LabelMatchTh";
			device_LabelMatchTh.Size = new System.Drawing.Size(186, 17);
			device_LabelMatchTh.TabIndex = 48;
			device_LabelMatchTh.Text = "Fingerprint Match Threshold";
			//
			//device_LabelPunchTime
			//
			device_LabelPunchTime.AutoSize = true;
			device_LabelPunchTime.Location = new System.Drawing.Point(576, 57);
			device_LabelPunchTime.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelPunchTime.Name = "device_LabelPunchTime";
			device_LabelPunchTime.Size = new System.Drawing.Size(195, 17);
			device_LabelPunchTime.TabIndex = 46;
			device_LabelPunchTime.Text = "Minimum Punch Interval (Sec)";
			//
			//device_CheckBoxEnablePassback
			//
			device_CheckBoxEnablePassback.AutoSize = true;
			device_CheckBoxEnablePassback.Location = new System.Drawing.Point(576, 18);
			device_CheckBoxEnablePassback.Margin = new System.Windows.Forms.Padding(4);
			device_CheckBoxEnablePassback.Name = "device_CheckBoxEnablePassback";
			device_CheckBoxEnablePassback.Size = new System.Drawing.Size(123, 21);
			device_CheckBoxEnablePassback.TabIndex = 45;
			device_CheckBoxEnablePassback.Text = "Anti Pass back";
			device_CheckBoxEnablePassback.UseVisualStyleBackColor = true;
			//
			//device_ComboBoxWdLen
			//
			device_ComboBoxWdLen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			device_ComboBoxWdLen.FormattingEnabled = true;
			device_ComboBoxWdLen.Items.AddRange(new object[] {"26", "32", "34"});
			device_ComboBoxWdLen.Location = new System.Drawing.Point(456, 158);
			device_ComboBoxWdLen.Margin = new System.Windows.Forms.Padding(4);
			device_ComboBoxWdLen.Name = "device_ComboBoxWdLen";
			device_ComboBoxWdLen.Size = new System.Drawing.Size(105, 24);
			device_ComboBoxWdLen.TabIndex = 44;
			//
			//device_LabelWdLen
			//
			device_LabelWdLen.AutoSize = true;
			device_LabelWdLen.Location = new System.Drawing.Point(303, 161);
			device_LabelWdLen.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelWdLen.Name = "device_LabelWdLen";
			device_LabelWdLen.Size = new System.Drawing.Size(141, 17);
			device_LabelWdLen.TabIndex = 30;
			device_LabelWdLen.Text = "Weigand Format (bit)";
			//
			//device_LabelDoorOPenTime
			//
			device_LabelDoorOPenTime.AutoSize = true;
			device_LabelDoorOPenTime.Location = new System.Drawing.Point(303, 126);
			device_LabelDoorOPenTime.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelDoorOPenTime.Name = "device_LabelDoorOPenTime";
			device_LabelDoorOPenTime.Size = new System.Drawing.Size(149, 17);
			device_LabelDoorOPenTime.TabIndex = 29;
			device_LabelDoorOPenTime.Text = "Door Open Time (sec)";
			//
			//device_ComboBoxWeigandIP
			//
			device_ComboBoxWeigandIP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			device_ComboBoxWeigandIP.FormattingEnabled = true;
			device_ComboBoxWeigandIP.Items.AddRange(new object[] {"Disable", "Card", "UserId"});
			device_ComboBoxWeigandIP.Location = new System.Drawing.Point(456, 87);
			device_ComboBoxWeigandIP.Margin = new System.Windows.Forms.Padding(4);
			device_ComboBoxWeigandIP.Name = "device_ComboBoxWeigandIP";
			device_ComboBoxWeigandIP.Size = new System.Drawing.Size(105, 24);
			device_ComboBoxWeigandIP.TabIndex = 24;
			//
			//device_ComboBoxWdOp
			//
			device_ComboBoxWdOp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			device_ComboBoxWdOp.FormattingEnabled = true;
			device_ComboBoxWdOp.Items.AddRange(new object[] {"Disable", "Card", "UserId"});
			device_ComboBoxWdOp.Location = new System.Drawing.Point(456, 52);
			device_ComboBoxWdOp.Margin = new System.Windows.Forms.Padding(4);
			device_ComboBoxWdOp.Name = "device_ComboBoxWdOp";
			device_ComboBoxWdOp.Size = new System.Drawing.Size(105, 24);
			device_ComboBoxWdOp.TabIndex = 23;
			//
			//device_ComboBoxRedLED
			//
			device_ComboBoxRedLED.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			device_ComboBoxRedLED.FormattingEnabled = true;
			device_ComboBoxRedLED.Items.AddRange(new object[] {"On Power", "On Reject", "Always Off"});
			device_ComboBoxRedLED.Location = new System.Drawing.Point(456, 15);
			device_ComboBoxRedLED.Margin = new System.Windows.Forms.Padding(4);
			device_ComboBoxRedLED.Name = "device_ComboBoxRedLED";
			device_ComboBoxRedLED.Size = new System.Drawing.Size(105, 24);
			device_ComboBoxRedLED.TabIndex = 22;
			//
			//device_LabelWeigandIp
			//
			device_LabelWeigandIp.AutoSize = true;
			device_LabelWeigandIp.Location = new System.Drawing.Point(303, 91);
			device_LabelWeigandIp.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelWeigandIp.Name = "device_LabelWeigandIp";
			device_LabelWeigandIp.Size = new System.Drawing.Size(99, 17);
			device_LabelWeigandIp.TabIndex = 21;
			device_LabelWeigandIp.Text = "Weigand Input";
			//
			//device_LabelWdOp
			//
			device_LabelWdOp.AutoSize = true;
			device_LabelWdOp.Location = new System.Drawing.Point(303, 57);
			device_LabelWdOp.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelWdOp.Name = "device_LabelWdOp";
			device_LabelWdOp.Size = new System.Drawing.Size(111, 17);
			device_LabelWdOp.TabIndex = 20;
			device_LabelWdOp.Text = "Weigand Output";
			//
			//device_LabelRedLED
			//
			device_LabelRedLED.AutoSize = true;
			device_LabelRedLED.Location = new System.Drawing.Point(303, 18);
			device_LabelRedLED.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelRedLED.Name = "device_LabelRedLED";
			device_LabelRedLED.Size = new System.Drawing.Size(65, 17);
			device_LabelRedLED.TabIndex = 19;
			device_LabelRedLED.Text = "Red LED";
			//
			//device_CheckBoxEnableGPRS
			//
			device_CheckBoxEnableGPRS.AutoSize = true;
			device_CheckBoxEnableGPRS.Location = new System.Drawing.Point(181, 17);
			device_CheckBoxEnableGPRS.Margin = new System.Windows.Forms.Padding(4);
			device_CheckBoxEnableGPRS.Name = "device_CheckBoxEnableGPRS";
			device_CheckBoxEnableGPRS.Size = new System.Drawing.Size(18, 17);
			device_CheckBoxEnableGPRS.TabIndex = 18;
			device_CheckBoxEnableGPRS.UseVisualStyleBackColor = true;
			//
			//device_LabelShutDown
			//
			device_LabelShutDown.AutoSize = true;
			device_LabelShutDown.Location = new System.Drawing.Point(15, 161);
			device_LabelShutDown.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelShutDown.Name = "device_LabelShutDown";
			device_LabelShutDown.Size = new System.Drawing.Size(143, 17);
			device_LabelShutDown.TabIndex = 14;
			device_LabelShutDown.Text = "ShutDown Time (min)";
			//
			//device_ButtonSetDevice
			//
			device_ButtonSetDevice.Location = new System.Drawing.Point(857, 48);
			device_ButtonSetDevice.Margin = new System.Windows.Forms.Padding(4);
			device_ButtonSetDevice.Name = "device_ButtonSetDevice";
			device_ButtonSetDevice.Size = new System.Drawing.Size(183, 28);
			device_ButtonSetDevice.TabIndex = 13;
			device_ButtonSetDevice.Text = "Set Device Settings";
			device_ButtonSetDevice.UseVisualStyleBackColor = true;
			//
			//device_ButtonGetDevice
			//
			device_ButtonGetDevice.Location = new System.Drawing.Point(857, 12);
			device_ButtonGetDevice.Margin = new System.Windows.Forms.Padding(4);
			device_ButtonGetDevice.Name = "device_ButtonGetDevice";
			device_ButtonGetDevice.Size = new System.Drawing.Size(183, 28);
			device_ButtonGetDevice.TabIndex = 12;
			device_ButtonGetDevice.Text = "Get Device Settings";
			device_ButtonGetDevice.UseVisualStyleBackColor = true;
			//
			//device_ComboBoxAudio
			//
			device_ComboBoxAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList;
			device_ComboBoxAudio.FormattingEnabled = true;
			device_ComboBoxAudio.Items.AddRange(new object[] {"Mute", "Low", "Medium", "High"});
			device_ComboBoxAudio.Location = new System.Drawing.Point(177, 52);
			device_ComboBoxAudio.Margin = new System.Windows.Forms.Padding(4);
			device_ComboBoxAudio.Name = "device_ComboBoxAudio";
			device_ComboBoxAudio.Size = new System.Drawing.Size(105, 24);
			device_ComboBoxAudio.TabIndex = 9;
			//
			//device_LabelLCD
			//
			device_LabelLCD.AutoSize = true;
			device_LabelLCD.Location = new System.Drawing.Point(15, 127);
			device_LabelLCD.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelLCD.Name = "device_LabelLCD";
			device_LabelLCD.Size = new System.Drawing.Size(126, 17);
			device_LabelLCD.TabIndex = 3;
			device_LabelLCD.Text = "LCD off Time (min)";
			//
			//device_LabelSswait
			//
			device_LabelSswait.AutoSize = true;
			device_LabelSswait.Location = new System.Drawing.Point(15, 91);
			device_LabelSswait.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelSswait.Name = "device_LabelSswait";
			device_LabelSswait.Size = new System.Drawing.Size(163, 17);
			device_LabelSswait.TabIndex = 2;
			device_LabelSswait.Text = "Screensaver Time (min) ";
			//
			//device_LabelAudioLvl
			//
			device_LabelAudioLvl.AutoSize = true;
			device_LabelAudioLvl.Location = new System.Drawing.Point(15, 57);
			device_LabelAudioLvl.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelAudioLvl.Name = "device_LabelAudioLvl";
			device_LabelAudioLvl.Size = new System.Drawing.Size(82, 17);
			device_LabelAudioLvl.TabIndex = 1;
			device_LabelAudioLvl.Text = "Audio Level";
			//
			//device_LabelGRPS
			//
			device_LabelGRPS.AutoSize = true;
			device_LabelGRPS.Location = new System.Drawing.Point(15, 18);
			device_LabelGRPS.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			device_LabelGRPS.Name = "device_LabelGRPS";
			device_LabelGRPS.Size = new System.Drawing.Size(95, 17);
			device_LabelGRPS.TabIndex = 0;
			device_LabelGRPS.Text = "Enable GPRS";
			//
			//TabPageDateTime
			//
			TabPageDateTime.Controls.Add(datetime_ButtonCurrentTime);
			TabPageDateTime.Controls.Add(datetime_ButtonCurrentDt);
			TabPageDateTime.Controls.Add(datetime_ButtonSetTime);
			TabPageDateTime.Controls.Add(datetime_ButtonGetTime);
			TabPageDateTime.Controls.Add(datetime_ButtonSetDate);
			TabPageDateTime.Controls.Add(datetime_ButtonGetDate);
			TabPageDateTime.Controls.Add(datetime_DateTimePickerTime);
			TabPageDateTime.Controls.Add(datetime_DateTimePickerDate);
			TabPageDateTime.Controls.Add(datetime_LabelTime);
			TabPageDateTime.Controls.Add(datetime_LabelDate);
			TabPageDateTime.Location = new System.Drawing.Point(4, 25);
			TabPageDateTime.Margin = new System.Windows.Forms.Padding(4);
			TabPageDateTime.Name = "TabPageDateTime";
			TabPageDateTime.Padding = new System.Windows.Forms.Padding(4);
			TabPageDateTime.Size = new System.Drawing.Size(1067, 255);
			TabPageDateTime.TabIndex = 10;
			TabPageDateTime.Text = "DateTime";
			TabPageDateTime.UseVisualStyleBackColor = true;
			//
			//datetime_ButtonCurrentTime
			//
			datetime_ButtonCurrentTime.Location = new System.Drawing.Point(783, 66);
			datetime_ButtonCurrentTime.Margin = new System.Windows.Forms.Padding(4);
			datetime_ButtonCurrentTime.Name = "datetime_ButtonCurrentTime";
			datetime_ButtonCurrentTime.Size = new System.Drawing.Size(240, 28);
			datetime_ButtonCurrentTime.TabIndex = 13;
			datetime_ButtonCurrentTime.Text = "Set System's Current Time";
			datetime_ButtonCurrentTime.UseVisualStyleBackColor = true;
			//
			//datetime_ButtonCurrentDt
			//
			datetime_ButtonCurrentDt.Location = new System.Drawing.Point(251, 66);
			datetime_ButtonCurrentDt.Margin = new System.Windows.Forms.Padding(4);
			datetime_ButtonCurrentDt.Name = "datetime_ButtonCurrentDt";
			datetime_ButtonCurrentDt.Size = new System.Drawing.Size(240, 28);
			datetime_ButtonCurrentDt.TabIndex = 12;
			datetime_ButtonCurrentDt.Text = "Set System's Current Date";
			datetime_ButtonCurrentDt.UseVisualStyleBackColor = true;
			//
			//datetime_ButtonSetTime
			//
			datetime_ButtonSetTime.Location = new System.Drawing.Point(907, 31);
			datetime_ButtonSetTime.Margin = new System.Windows.Forms.Padding(4);
			datetime_ButtonSetTime.Name = "datetime_ButtonSetTime";
			datetime_ButtonSetTime.Size = new System.Drawing.Size(116, 28);
			datetime_ButtonSetTime.TabIndex = 11;
			datetime_ButtonSetTime.Text = "Set Time";
			datetime_ButtonSetTime.UseVisualStyleBackColor = true;
			//
			//datetime_ButtonGetTime
			//
			datetime_ButtonGetTime.Location = new System.Drawing.Point(783, 31);
			datetime_ButtonGetTime.Margin = new System.Windows.Forms.Padding(4);
			datetime_ButtonGetTime.Name = "datetime_ButtonGetTime";
			datetime_ButtonGetTime.Size = new System.Drawing.Size(111, 28);
			datetime_ButtonGetTime.TabIndex = 10;
			datetime_ButtonGetTime.Text = "Get Time";
			datetime_ButtonGetTime.UseVisualStyleBackColor = true;
			//
			//datetime_ButtonSetDate
			//
			datetime_ButtonSetDate.Location = new System.Drawing.Point(375, 31);
			datetime_ButtonSetDate.Margin = new System.Windows.Forms.Padding(4);
			datetime_ButtonSetDate.Name = "datetime_ButtonSetDate";
			datetime_ButtonSetDate.Size = new System.Drawing.Size(116, 28);
			datetime_ButtonSetDate.TabIndex = 9;
			datetime_ButtonSetDate.Text = "Set Date";
			datetime_ButtonSetDate.UseVisualStyleBackColor = true;
			//
			//datetime_ButtonGetDate
			//
			datetime_ButtonGetDate.Location = new System.Drawing.Point(251, 31);
			datetime_ButtonGetDate.Margin = new System.Windows.Forms.Padding(4);
			datetime_ButtonGetDate.Name = "datetime_ButtonGetDate";
			datetime_ButtonGetDate.Size = new System.Drawing.Size(111, 28);
			datetime_ButtonGetDate.TabIndex = 8;
			datetime_ButtonGetDate.Text = "Get Date";
			datetime_ButtonGetDate.UseVisualStyleBackColor = true;
			//
			//datetime_DateTimePickerTime
			//
			datetime_DateTimePickerTime.CustomFormat = "HH:mm:ss";
			datetime_DateTimePickerTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
			datetime_DateTimePickerTime.Location = new System.Drawing.Point(617, 32);
			datetime_DateTimePickerTime.Margin = new System.Windows.Forms.Padding(4);
			datetime_DateTimePickerTime.Name = "datetime_DateTimePickerTime";
			datetime_DateTimePickerTime.ShowUpDown = true;
			datetime_DateTimePickerTime.Size = new System.Drawing.Size(144, 22);
			datetime_DateTimePickerTime.TabIndex = 7;
			//
			//datetime_DateTimePickerDate
			//
			datetime_DateTimePickerDate.CustomFormat = "yyyy-MM-dd";
			datetime_DateTimePickerDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom;
			datetime_DateTimePickerDate.Location = new System.Drawing.Point(85, 32);
			datetime_DateTimePickerDate.Margin = new System.Windows.Forms.Padding(4);
			datetime_DateTimePickerDate.Name = "datetime_DateTimePickerDate";
			datetime_DateTimePickerDate.Size = new System.Drawing.Size(144, 22);
			datetime_DateTimePickerDate.TabIndex = 6;
			//
			//datetime_LabelTime
			//
			datetime_LabelTime.AutoSize = true;
			datetime_LabelTime.Location = new System.Drawing.Point(559, 37);
			datetime_LabelTime.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			datetime_LabelTime.Name = "datetime_LabelTime";
			datetime_LabelTime.Size = new System.Drawing.Size(39, 17);
			datetime_LabelTime.TabIndex = 5;
			datetime_LabelTime.Text = "Time";
			//
			//datetime_LabelDate
			//
			datetime_LabelDate.AutoSize = true;
			datetime_LabelDate.Location = new System.Drawing.Point(27, 37);
			datetime_LabelDate.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			datetime_LabelDate.Name = "datetime_LabelDate";
			datetime_LabelDate.Size = new System.Drawing.Size(38, 17);
			datetime_LabelDate.TabIndex = 4;
			datetime_LabelDate.Text = "Date";
			//
			//TabPageSysInfo
			//
			TabPageSysInfo.Controls.Add(sysinfo_btnLockDoor);
			TabPageSysInfo.Controls.Add(sysinfo_btnUnlockDoor);
			TabPageSysInfo.Controls.Add(sysinfo_txtUnlockTime);
			TabPageSysInfo.Controls.Add(sysinfo_RichTextBoxSysInfo);
			TabPageSysInfo.Controls.Add(sysinfo_lblUnlockDoor);
			TabPageSysInfo.Controls.Add(sysinfo_ButtonUpdate);
			TabPageSysInfo.Controls.Add(sysinfo_Button_Restart);
			TabPageSysInfo.Controls.Add(sysinfo_ButtonGet);
			TabPageSysInfo.Location = new System.Drawing.Point(4, 25);
			TabPageSysInfo.Margin = new System.Windows.Forms.Padding(4);
			TabPageSysInfo.Name = "TabPageSysInfo";
			TabPageSysInfo.Padding = new System.Windows.Forms.Padding(4);
			TabPageSysInfo.Size = new System.Drawing.Size(1067, 255);
			TabPageSysInfo.TabIndex = 11;
			TabPageSysInfo.Text = "SystemInfo";
			TabPageSysInfo.UseVisualStyleBackColor = true;
			//
			//sysinfo_btnLockDoor
			//
			sysinfo_btnLockDoor.Location = new System.Drawing.Point(921, 57);
			sysinfo_btnLockDoor.Margin = new System.Windows.Forms.Padding(4);
			sysinfo_btnLockDoor.Name = "sysinfo_btnLockDoor";
			sysinfo_btnLockDoor.Size = new System.Drawing.Size(109, 28);
			sysinfo_btnLockDoor.TabIndex = 8;
			sysinfo_btnLockDoor.Text = "Lock Door";
			sysinfo_btnLockDoor.UseVisualStyleBackColor = true;
			//
			//sysinfo_btnUnlockDoor
			//
			sysinfo_btnUnlockDoor.Location = new System.Drawing.Point(921, 21);
			sysinfo_btnUnlockDoor.Margin = new System.Windows.Forms.Padding(4);
			sysinfo_btnUnlockDoor.Name = "sysinfo_btnUnlockDoor";
			sysinfo_btnUnlockDoor.Size = new System.Drawing.Size(109, 28);
			sysinfo_btnUnlockDoor.TabIndex = 7;
			sysinfo_btnUnlockDoor.Text = "Unlock Door";
			sysinfo_btnUnlockDoor.UseVisualStyleBackColor = true;
			//
			//sysinfo_txtUnlockTime
			//
			sysinfo_txtUnlockTime.Location = new System.Drawing.Point(801, 22);
			sysinfo_txtUnlockTime.Margin = new System.Windows.Forms.Padding(4);
			sysinfo_txtUnlockTime.Name = "sysinfo_txtUnlockTime";
			sysinfo_txtUnlockTime.Size = new System.Drawing.Size(99, 22);
			sysinfo_txtUnlockTime.TabIndex = 6;
			//
			//sysinfo_RichTextBoxSysInfo
			//
			sysinfo_RichTextBoxSysInfo.Location = new System.Drawing.Point(21, 21);
			sysinfo_RichTextBoxSysInfo.Margin = new System.Windows.Forms.Padding(4);
			sysinfo_RichTextBoxSysInfo.Name = "sysinfo_RichTextBoxSysInfo";
			sysinfo_RichTextBoxSysInfo.Size = new System.Drawing.Size(451, 147);
			sysinfo_RichTextBoxSysInfo.TabIndex = 3;
			sysinfo_RichTextBoxSysInfo.Text = "";
			//
			//sysinfo_lblUnlockDoor
			//
			sysinfo_lblUnlockDoor.AutoSize = true;
			sysinfo_lblUnlockDoor.Location = new System.Drawing.Point(669, 27);
			sysinfo_lblUnlockDoor.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			sysinfo_lblUnlockDoor.Name = "sysinfo_lblUnlockDoor";
			sysinfo_lblUnlockDoor.Size = new System.Drawing.Size(122, 17);
			sysinfo_lblUnlockDoor.TabIndex = 5;
			sysinfo_lblUnlockDoor.Text = "Unlock Door (sec)";
			//
			//sysinfo_ButtonUpdate
			//
			sysinfo_ButtonUpdate.Location = new System.Drawing.Point(492, 95);
			sysinfo_ButtonUpdate.Margin = new System.Windows.Forms.Padding(4);
			sysinfo_ButtonUpdate.Name = "sysinfo_ButtonUpdate";
			sysinfo_ButtonUpdate.Size = new System.Drawing.Size(145, 28);
			sysinfo_ButtonUpdate.TabIndex = 4;
			sysinfo_ButtonUpdate.Text = "Update Firmware";
			sysinfo_ButtonUpdate.UseVisualStyleBackColor = true;
			//
			//sysinfo_Button_Restart
			//
			sysinfo_Button_Restart.Location = new System.Drawing.Point(492, 57);
			sysinfo_Button_Restart.Margin = new System.Windows.Forms.Padding(4);
			sysinfo_Button_Restart.Name = "sysinfo_Button_Restart";
			sysinfo_Button_Restart.Size = new System.Drawing.Size(145, 28);
			sysinfo_Button_Restart.TabIndex = 2;
			sysinfo_Button_Restart.Text = "Restart Device";
			sysinfo_Button_Restart.UseVisualStyleBackColor = true;
			//
			//sysinfo_ButtonGet
			//
			sysinfo_ButtonGet.Location = new System.Drawing.Point(492, 21);
			sysinfo_ButtonGet.Margin = new System.Windows.Forms.Padding(4);
			sysinfo_ButtonGet.Name = "sysinfo_ButtonGet";
			sysinfo_ButtonGet.Size = new System.Drawing.Size(145, 28);
			sysinfo_ButtonGet.TabIndex = 0;
			sysinfo_ButtonGet.Text = "Get SysInfo";
			sysinfo_ButtonGet.UseVisualStyleBackColor = true;
			//
			//Panel_connection
			//
			Panel_connection.Controls.Add(ButtonComPwd);
			Panel_connection.Controls.Add(TextBoxComPwd);
			Panel_connection.Controls.Add(Label1);
			Panel_connection.Controls.Add(LabelStatus);
			Panel_connection.Controls.Add(ButtonDisconnect);
			Panel_connection.Controls.Add(ButtonConnect);
			Panel_connection.Controls.Add(TextBoxPort);
			Panel_connection.Controls.Add(TextBoxIpAdd);
			Panel_connection.Controls.Add(LabelPort);
			Panel_connection.Controls.Add(LabelIpAdd);
			Panel_connection.Location = new System.Drawing.Point(12, 4);
			Panel_connection.Margin = new System.Windows.Forms.Padding(4);
			Panel_connection.Name = "Panel_connection";
			Panel_connection.Size = new System.Drawing.Size(1428, 96);
			Panel_connection.TabIndex = 1;
			//
			//ButtonComPwd
			//
			ButtonComPwd.Location = new System.Drawing.Point(581, 16);
			ButtonComPwd.Margin = new System.Windows.Forms.Padding(4);
			ButtonComPwd.Name = "ButtonComPwd";
			ButtonComPwd.Size = new System.Drawing.Size(140, 28);
			ButtonComPwd.TabIndex = 9;
			ButtonComPwd.Text = "Set Password";
			ButtonComPwd.UseVisualStyleBackColor = true;
			//
			//TextBoxComPwd
			//
			TextBoxComPwd.Location = new System.Drawing.Point(415, 17);
			TextBoxComPwd.Margin = new System.Windows.Forms.Padding(4);
			TextBoxComPwd.Name = "TextBoxComPwd";
			TextBoxComPwd.Size = new System.Drawing.Size(144, 22);
			TextBoxComPwd.TabIndex = 8;
			//
			//Label1
			//
			Label1.AutoSize = true;
			Label1.Location = new System.Drawing.Point(333, 22);
			Label1.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			Label1.Name = "Label1";
			Label1.Size = new System.Drawing.Size(66, 17);
			Label1.TabIndex = 7;
			Label1.Text = "Com Pwd";
			//
			//LabelStatus
			//
			LabelStatus.AutoSize = true;
			LabelStatus.Font = new System.Drawing.Font("Microsoft Sans Serif", 8.25F, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, ((byte)(0)));
			LabelStatus.Location = new System.Drawing.Point(901, 21);
			LabelStatus.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			LabelStatus.Name = "LabelStatus";
			LabelStatus.Size = new System.Drawing.Size(106, 17);
			LabelStatus.TabIndex = 6;
			LabelStatus.Text = "Disconnected";
			//
			//ButtonDisconnect
			//
			ButtonDisconnect.Enabled = false;
			ButtonDisconnect.Location = new System.Drawing.Point(740, 49);
			ButtonDisconnect.Margin = new System.Windows.Forms.Padding(4);
			ButtonDisconnect.Name = "ButtonDisconnect";
			ButtonDisconnect.Size = new System.Drawing.Size(137, 28);
			ButtonDisconnect.TabIndex = 5;
			ButtonDisconnect.Text = "Disconnect";
			ButtonDisconnect.UseVisualStyleBackColor = true;
			//
			//ButtonConnect
			//
			ButtonConnect.Location = new System.Drawing.Point(740, 16);
			ButtonConnect.Margin = new System.Windows.Forms.Padding(4);
			ButtonConnect.Name = "ButtonConnect";
			ButtonConnect.Size = new System.Drawing.Size(137, 28);
			ButtonConnect.TabIndex = 4;
			ButtonConnect.Text = "Connect";
			ButtonConnect.UseVisualStyleBackColor = true;
			//
			//TextBoxPort
			//
			TextBoxPort.Location = new System.Drawing.Point(127, 51);
			TextBoxPort.Margin = new System.Windows.Forms.Padding(4);
			TextBoxPort.Name = "TextBoxPort";
			TextBoxPort.Size = new System.Drawing.Size(156, 22);
			TextBoxPort.TabIndex = 3;
			TextBoxPort.Text = "8000";
			//
			//TextBoxIpAdd
			//
			TextBoxIpAdd.Location = new System.Drawing.Point(127, 17);
			TextBoxIpAdd.Margin = new System.Windows.Forms.Padding(4);
			TextBoxIpAdd.Name = "TextBoxIpAdd";
			TextBoxIpAdd.Size = new System.Drawing.Size(156, 22);
			TextBoxIpAdd.TabIndex = 2;
			TextBoxIpAdd.Text = "192.168.1.200";
			//
			//LabelPort
			//
			LabelPort.AutoSize = true;
			LabelPort.Location = new System.Drawing.Point(35, 55);
			LabelPort.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			LabelPort.Name = "LabelPort";
			LabelPort.Size = new System.Drawing.Size(34, 17);
			LabelPort.TabIndex = 1;
			LabelPort.Text = "Port";
			//
			//LabelIpAdd
			//
			LabelIpAdd.AutoSize = true;
			LabelIpAdd.Location = new System.Drawing.Point(35, 22);
			LabelIpAdd.Margin = new System.Windows.Forms.Padding(4, 0, 4, 0);
			LabelIpAdd.Name = "LabelIpAdd";
			LabelIpAdd.Size = new System.Drawing.Size(76, 17);
			LabelIpAdd.TabIndex = 0;
			LabelIpAdd.Text = "IP Address";
			//
			//Label7
			//
			Label7.AutoSize = true;
			Label7.Location = new System.Drawing.Point(39, 148);
			Label7.Name = "Label7";
			Label7.Size = new System.Drawing.Size(59, 17);
			Label7.TabIndex = 26;
			Label7.Text = "Security";
			//
			//txtWifiSecurity
			//
			txtWifiSecurity.Enabled = false;
			txtWifiSecurity.Location = new System.Drawing.Point(139, 148);
			txtWifiSecurity.Margin = new System.Windows.Forms.Padding(4);
			txtWifiSecurity.Name = "txtWifiSecurity";
			txtWifiSecurity.Size = new System.Drawing.Size(220, 22);
			txtWifiSecurity.TabIndex = 27;
			txtWifiSecurity.Text = "WPA2PSK";
			//
			//GalneNiaDemo
			//
			AutoScaleDimensions = new System.Drawing.SizeF(8.0F, 16.0F);
			AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font;
			ClientSize = new System.Drawing.Size(1455, 709);
			Controls.Add(PnlMain);
			Margin = new System.Windows.Forms.Padding(4);
			Name = "GalneNiaDemo";
			StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen;
			Text = "FenreNor SDK Demo";
			PnlMain.ResumeLayout(false);
			PanelStatus.ResumeLayout(false);
			CMStripStatus.ResumeLayout(false);
			PanelDisplay.ResumeLayout(false);
			((System.ComponentModel.ISupportInitialize)(DataGridView)).EndInit();
			PanelAPIs.ResumeLayout(false);
			TabControlAPIs.ResumeLayout(false);
			TabPageUser.ResumeLayout(false);
			TabPageUser.PerformLayout();
			TabPageGroup.ResumeLayout(false);
			TabPageGroup.PerformLayout();
			TabPageFunction.ResumeLayout(false);
			TabPageFunction.PerformLayout();
			TabPageTrans.ResumeLayout(false);
			TabPageTrans.PerformLayout();
			TabPageNetwork.ResumeLayout(false);
			TabPageNetwork.PerformLayout();
			TabPageWebServer.ResumeLayout(false);
			TabPageWebServer.PerformLayout();
			TabPageGPRS.ResumeLayout(false);
			TabPageGPRS.PerformLayout();
			TabPageWifi.ResumeLayout(false);
			TabPageWifi.PerformLayout();
			TabPageDeviceSet.ResumeLayout(false);
			TabPageDeviceSet.PerformLayout();
			TabPageDateTime.ResumeLayout(false);
			TabPageDateTime.PerformLayout();
			TabPageSysInfo.ResumeLayout(false);
			TabPageSysInfo.PerformLayout();
			Panel_connection.ResumeLayout(false);
			Panel_connection.PerformLayout();
			ResumeLayout(false);


		}
	}
}
