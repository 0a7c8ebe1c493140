Partial Class GalneNiaDemo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.PnlMain = New System.Windows.Forms.Panel()
        Me.PanelStatus = New System.Windows.Forms.Panel()
        Me.RichTextBoxStatus = New System.Windows.Forms.RichTextBox()
        Me.CMStripStatus = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ClearToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PanelDisplay = New System.Windows.Forms.Panel()
        Me.DataGridView = New System.Windows.Forms.DataGridView()
        Me.PanelAPIs = New System.Windows.Forms.Panel()
        Me.TabControlAPIs = New System.Windows.Forms.TabControl()
        Me.TabPageUser = New System.Windows.Forms.TabPage()
        Me.txtFace = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.txtFP = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnUploadUsers = New System.Windows.Forms.Button()
        Me.ButtonClearUsers = New System.Windows.Forms.Button()
        Me.ur_DTPickerExpDt = New System.Windows.Forms.DateTimePicker()
        Me.ur_LabelExpDt = New System.Windows.Forms.Label()
        Me.ButtonDeleteUser = New System.Windows.Forms.Button()
        Me.ButtonAddUser = New System.Windows.Forms.Button()
        Me.ButtonGetUserDetails = New System.Windows.Forms.Button()
        Me.ur_ComboBoxAuthMode = New System.Windows.Forms.ComboBox()
        Me.ur_ComboBoxAccLvl = New System.Windows.Forms.ComboBox()
        Me.ur_TextBoxCard = New System.Windows.Forms.TextBox()
        Me.ur_TextBoxPasswd = New System.Windows.Forms.TextBox()
        Me.ur_TextBoxGId = New System.Windows.Forms.TextBox()
        Me.ur_TextBoxUserName = New System.Windows.Forms.TextBox()
        Me.ur_TextBoxUserId = New System.Windows.Forms.TextBox()
        Me.ur_TextBoxFpCount = New System.Windows.Forms.TextBox()
        Me.ur_LabelFpCount = New System.Windows.Forms.Label()
        Me.ur_LabelAuthMode = New System.Windows.Forms.Label()
        Me.ur_LabelAccLvl = New System.Windows.Forms.Label()
        Me.ur_LabelCard = New System.Windows.Forms.Label()
        Me.ur_LabelPasswd = New System.Windows.Forms.Label()
        Me.ur_LabelGId = New System.Windows.Forms.Label()
        Me.ur_LabelUserName = New System.Windows.Forms.Label()
        Me.ur_LabelUserId = New System.Windows.Forms.Label()
        Me.ButtonGetUserList = New System.Windows.Forms.Button()
        Me.TabPageGroup = New System.Windows.Forms.TabPage()
        Me.ButtonGroupTimezones = New System.Windows.Forms.Button()
        Me.gr_TextBoxDescrpt = New System.Windows.Forms.TextBox()
        Me.gr_TextBoxGroupCode = New System.Windows.Forms.TextBox()
        Me.gr_TextBoxGId = New System.Windows.Forms.TextBox()
        Me.ButtonDeleteGroup = New System.Windows.Forms.Button()
        Me.ButtonUpdateGroup = New System.Windows.Forms.Button()
        Me.ButtonAddGroup = New System.Windows.Forms.Button()
        Me.ButtonGetGroups = New System.Windows.Forms.Button()
        Me.gr_LabelDescrpt = New System.Windows.Forms.Label()
        Me.gr_LabelGroupCode = New System.Windows.Forms.Label()
        Me.gr_LabelGId = New System.Windows.Forms.Label()
        Me.TabPageFunction = New System.Windows.Forms.TabPage()
        Me.fun_TextBoxGId = New System.Windows.Forms.TextBox()
        Me.fun_TextBoxDescrpt = New System.Windows.Forms.TextBox()
        Me.fun_TextBoxFunCode = New System.Windows.Forms.TextBox()
        Me.fun_TextBoxFunId = New System.Windows.Forms.TextBox()
        Me.fun_LabelFunGId = New System.Windows.Forms.Label()
        Me.fun_CheckBxDflt = New System.Windows.Forms.CheckBox()
        Me.fun_ButtonAddFun = New System.Windows.Forms.Button()
        Me.fun_ButtonDelete = New System.Windows.Forms.Button()
        Me.fun_LabelIsDEfault = New System.Windows.Forms.Label()
        Me.fun_LabelFunDescrpt = New System.Windows.Forms.Label()
        Me.ButtonUpdateFun = New System.Windows.Forms.Button()
        Me.ButtonGetFunctions = New System.Windows.Forms.Button()
        Me.fun_LabelFunCode = New System.Windows.Forms.Label()
        Me.fun_LabelFunId = New System.Windows.Forms.Label()
        Me.TabPageTrans = New System.Windows.Forms.TabPage()
        Me.ButtonClrTransLogs = New System.Windows.Forms.Button()
        Me.tr_DateTimePickerTo = New System.Windows.Forms.DateTimePicker()
        Me.tr_DateTimePickerFrom = New System.Windows.Forms.DateTimePicker()
        Me.ButtonDelTransLogs = New System.Windows.Forms.Button()
        Me.ButtonGetTransactionLogs = New System.Windows.Forms.Button()
        Me.tr_LabelToDateTime = New System.Windows.Forms.Label()
        Me.tr_LabelFromDateTime = New System.Windows.Forms.Label()
        Me.TabPageNetwork = New System.Windows.Forms.TabPage()
        Me.net_TextBoxComPwd = New System.Windows.Forms.TextBox()
        Me.net_TextBoxGateWay = New System.Windows.Forms.TextBox()
        Me.net_TextBoxSubNet = New System.Windows.Forms.TextBox()
        Me.net_TextBoxIpAdd = New System.Windows.Forms.TextBox()
        Me.net_LabelComPwd = New System.Windows.Forms.Label()
        Me.net_ButtonSetNet = New System.Windows.Forms.Button()
        Me.net_ButtonGetNet = New System.Windows.Forms.Button()
        Me.net_LabelGateWay = New System.Windows.Forms.Label()
        Me.net_LabelSubNet = New System.Windows.Forms.Label()
        Me.net_LabelIpAdd = New System.Windows.Forms.Label()
        Me.TabPageWebServer = New System.Windows.Forms.TabPage()
        Me.web_ComboBoxFpAuth = New System.Windows.Forms.ComboBox()
        Me.web_CheckedCacheUsers = New System.Windows.Forms.CheckBox()
        Me.web_LabelFpAuth = New System.Windows.Forms.Label()
        Me.web_CheckedBxEnableProxy = New System.Windows.Forms.CheckBox()
        Me.web_CheckedBxEnable = New System.Windows.Forms.CheckBox()
        Me.web_TextBoxProxyPort = New System.Windows.Forms.TextBox()
        Me.web_TextBoxProxyIp = New System.Windows.Forms.TextBox()
        Me.web_TextBoxServerAdd = New System.Windows.Forms.TextBox()
        Me.web_LabelProxyAdd = New System.Windows.Forms.Label()
        Me.web_ButtonSetWeb = New System.Windows.Forms.Button()
        Me.web_ButtonGetWeb = New System.Windows.Forms.Button()
        Me.web_LabelServerAdd = New System.Windows.Forms.Label()
        Me.TabPageGPRS = New System.Windows.Forms.TabPage()
        Me.gprs_ButtonSetGPRS = New System.Windows.Forms.Button()
        Me.gprs_ButtonGetGPRS = New System.Windows.Forms.Button()
        Me.gprs_TextBoxPass = New System.Windows.Forms.TextBox()
        Me.gprs_TextBoxUserName = New System.Windows.Forms.TextBox()
        Me.gprs_TextBoxAccessNo = New System.Windows.Forms.TextBox()
        Me.gprs_TextBoxAPNname = New System.Windows.Forms.TextBox()
        Me.grps_LabelPass = New System.Windows.Forms.Label()
        Me.gprs_LabelUserName = New System.Windows.Forms.Label()
        Me.gprs_LabelAccessNo = New System.Windows.Forms.Label()
        Me.gprs_LabelAPNName = New System.Windows.Forms.Label()
        Me.TabPageWifi = New System.Windows.Forms.TabPage()
        Me.txtWiFiStatus = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.btnDisableWifi = New System.Windows.Forms.Button()
        Me.btnEnableWifi = New System.Windows.Forms.Button()
        Me.btnSetWifi = New System.Windows.Forms.Button()
        Me.btnGetWifi = New System.Windows.Forms.Button()
        Me.txtWifiPassword = New System.Windows.Forms.TextBox()
        Me.txtWifiSSID = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TabPageDeviceSet = New System.Windows.Forms.TabPage()
        Me.device_ComboBoxCardReaderType = New System.Windows.Forms.ComboBox()
        Me.device_LabelCardReaderType = New System.Windows.Forms.Label()
        Me.device_TextBoxDevId = New System.Windows.Forms.TextBox()
        Me.device_TextBoxFpMatchTh = New System.Windows.Forms.TextBox()
        Me.device_TextBoxPunchInterval = New System.Windows.Forms.TextBox()
        Me.device_TextBoxDoorOpenTime = New System.Windows.Forms.TextBox()
        Me.device_TextBoxShutDownWait = New System.Windows.Forms.TextBox()
        Me.device_TextBoxLCDwait = New System.Windows.Forms.TextBox()
        Me.device_TextBoxSrwait = New System.Windows.Forms.TextBox()
        Me.device_LabelDevId = New System.Windows.Forms.Label()
        Me.device_LabelMatchTh = New System.Windows.Forms.Label()
        Me.device_LabelPunchTime = New System.Windows.Forms.Label()
        Me.device_CheckBoxEnablePassback = New System.Windows.Forms.CheckBox()
        Me.device_ComboBoxWdLen = New System.Windows.Forms.ComboBox()
        Me.device_LabelWdLen = New System.Windows.Forms.Label()
        Me.device_LabelDoorOPenTime = New System.Windows.Forms.Label()
        Me.device_ComboBoxWeigandIP = New System.Windows.Forms.ComboBox()
        Me.device_ComboBoxWdOp = New System.Windows.Forms.ComboBox()
        Me.device_ComboBoxRedLED = New System.Windows.Forms.ComboBox()
        Me.device_LabelWeigandIp = New System.Windows.Forms.Label()
        Me.device_LabelWdOp = New System.Windows.Forms.Label()
        Me.device_LabelRedLED = New System.Windows.Forms.Label()
        Me.device_CheckBoxEnableGPRS = New System.Windows.Forms.CheckBox()
        Me.device_LabelShutDown = New System.Windows.Forms.Label()
        Me.device_ButtonSetDevice = New System.Windows.Forms.Button()
        Me.device_ButtonGetDevice = New System.Windows.Forms.Button()
        Me.device_ComboBoxAudio = New System.Windows.Forms.ComboBox()
        Me.device_LabelLCD = New System.Windows.Forms.Label()
        Me.device_LabelSswait = New System.Windows.Forms.Label()
        Me.device_LabelAudioLvl = New System.Windows.Forms.Label()
        Me.device_LabelGRPS = New System.Windows.Forms.Label()
        Me.TabPageDateTime = New System.Windows.Forms.TabPage()
        Me.datetime_ButtonCurrentTime = New System.Windows.Forms.Button()
        Me.datetime_ButtonCurrentDt = New System.Windows.Forms.Button()
        Me.datetime_ButtonSetTime = New System.Windows.Forms.Button()
        Me.datetime_ButtonGetTime = New System.Windows.Forms.Button()
        Me.datetime_ButtonSetDate = New System.Windows.Forms.Button()
        Me.datetime_ButtonGetDate = New System.Windows.Forms.Button()
        Me.datetime_DateTimePickerTime = New System.Windows.Forms.DateTimePicker()
        Me.datetime_DateTimePickerDate = New System.Windows.Forms.DateTimePicker()
        Me.datetime_LabelTime = New System.Windows.Forms.Label()
        Me.datetime_LabelDate = New System.Windows.Forms.Label()
        Me.TabPageSysInfo = New System.Windows.Forms.TabPage()
        Me.sysinfo_btnLockDoor = New System.Windows.Forms.Button()
        Me.sysinfo_btnUnlockDoor = New System.Windows.Forms.Button()
        Me.sysinfo_txtUnlockTime = New System.Windows.Forms.TextBox()
        Me.sysinfo_RichTextBoxSysInfo = New System.Windows.Forms.RichTextBox()
        Me.sysinfo_lblUnlockDoor = New System.Windows.Forms.Label()
        Me.sysinfo_ButtonUpdate = New System.Windows.Forms.Button()
        Me.sysinfo_Button_Restart = New System.Windows.Forms.Button()
        Me.sysinfo_ButtonGet = New System.Windows.Forms.Button()
        Me.Panel_connection = New System.Windows.Forms.Panel()
        Me.ButtonComPwd = New System.Windows.Forms.Button()
        Me.TextBoxComPwd = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.LabelStatus = New System.Windows.Forms.Label()
        Me.ButtonDisconnect = New System.Windows.Forms.Button()
        Me.ButtonConnect = New System.Windows.Forms.Button()
        Me.TextBoxPort = New System.Windows.Forms.TextBox()
        Me.TextBoxIpAdd = New System.Windows.Forms.TextBox()
        Me.LabelPort = New System.Windows.Forms.Label()
        Me.LabelIpAdd = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.txtWifiSecurity = New System.Windows.Forms.TextBox()
        Me.PnlMain.SuspendLayout()
        Me.PanelStatus.SuspendLayout()
        Me.CMStripStatus.SuspendLayout()
        Me.PanelDisplay.SuspendLayout()
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.PanelAPIs.SuspendLayout()
        Me.TabControlAPIs.SuspendLayout()
        Me.TabPageUser.SuspendLayout()
        Me.TabPageGroup.SuspendLayout()
        Me.TabPageFunction.SuspendLayout()
        Me.TabPageTrans.SuspendLayout()
        Me.TabPageNetwork.SuspendLayout()
        Me.TabPageWebServer.SuspendLayout()
        Me.TabPageGPRS.SuspendLayout()
        Me.TabPageWifi.SuspendLayout()
        Me.TabPageDeviceSet.SuspendLayout()
        Me.TabPageDateTime.SuspendLayout()
        Me.TabPageSysInfo.SuspendLayout()
        Me.Panel_connection.SuspendLayout()
        Me.SuspendLayout()
        '
        'PnlMain
        '
        Me.PnlMain.Controls.Add(Me.PanelStatus)
        Me.PnlMain.Controls.Add(Me.PanelDisplay)
        Me.PnlMain.Controls.Add(Me.PanelAPIs)
        Me.PnlMain.Controls.Add(Me.Panel_connection)
        Me.PnlMain.Dock = System.Windows.Forms.DockStyle.Fill
        Me.PnlMain.Location = New System.Drawing.Point(0, 0)
        Me.PnlMain.Margin = New System.Windows.Forms.Padding(4)
        Me.PnlMain.Name = "PnlMain"
        Me.PnlMain.Size = New System.Drawing.Size(1455, 709)
        Me.PnlMain.TabIndex = 0
        '
        'PanelStatus
        '
        Me.PanelStatus.Controls.Add(Me.RichTextBoxStatus)
        Me.PanelStatus.Location = New System.Drawing.Point(1089, 134)
        Me.PanelStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelStatus.Name = "PanelStatus"
        Me.PanelStatus.Size = New System.Drawing.Size(351, 562)
        Me.PanelStatus.TabIndex = 4
        '
        'RichTextBoxStatus
        '
        Me.RichTextBoxStatus.ContextMenuStrip = Me.CMStripStatus
        Me.RichTextBoxStatus.Dock = System.Windows.Forms.DockStyle.Fill
        Me.RichTextBoxStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RichTextBoxStatus.Location = New System.Drawing.Point(0, 0)
        Me.RichTextBoxStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.RichTextBoxStatus.Name = "RichTextBoxStatus"
        Me.RichTextBoxStatus.Size = New System.Drawing.Size(351, 562)
        Me.RichTextBoxStatus.TabIndex = 0
        Me.RichTextBoxStatus.Text = ""
        '
        'CMStripStatus
        '
        Me.CMStripStatus.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ClearToolStripMenuItem})
        Me.CMStripStatus.Name = "CMStripStatus"
        Me.CMStripStatus.Size = New System.Drawing.Size(113, 28)
        '
        'ClearToolStripMenuItem
        '
        Me.ClearToolStripMenuItem.Name = "ClearToolStripMenuItem"
        Me.ClearToolStripMenuItem.Size = New System.Drawing.Size(112, 24)
        Me.ClearToolStripMenuItem.Text = "Clear"
        '
        'PanelDisplay
        '
        Me.PanelDisplay.Controls.Add(Me.DataGridView)
        Me.PanelDisplay.Location = New System.Drawing.Point(12, 399)
        Me.PanelDisplay.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelDisplay.Name = "PanelDisplay"
        Me.PanelDisplay.Size = New System.Drawing.Size(1067, 297)
        Me.PanelDisplay.TabIndex = 3
        '
        'DataGridView
        '
        Me.DataGridView.AllowUserToAddRows = False
        Me.DataGridView.AllowUserToDeleteRows = False
        Me.DataGridView.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.DataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DataGridView.Location = New System.Drawing.Point(0, 0)
        Me.DataGridView.Margin = New System.Windows.Forms.Padding(4)
        Me.DataGridView.Name = "DataGridView"
        Me.DataGridView.RowHeadersVisible = False
        Me.DataGridView.RowTemplate.Height = 24
        Me.DataGridView.Size = New System.Drawing.Size(1067, 297)
        Me.DataGridView.TabIndex = 0
        '
        'PanelAPIs
        '
        Me.PanelAPIs.Controls.Add(Me.TabControlAPIs)
        Me.PanelAPIs.Location = New System.Drawing.Point(4, 107)
        Me.PanelAPIs.Margin = New System.Windows.Forms.Padding(4)
        Me.PanelAPIs.Name = "PanelAPIs"
        Me.PanelAPIs.Size = New System.Drawing.Size(1075, 284)
        Me.PanelAPIs.TabIndex = 2
        '
        'TabControlAPIs
        '
        Me.TabControlAPIs.Controls.Add(Me.TabPageUser)
        Me.TabControlAPIs.Controls.Add(Me.TabPageGroup)
        Me.TabControlAPIs.Controls.Add(Me.TabPageFunction)
        Me.TabControlAPIs.Controls.Add(Me.TabPageTrans)
        Me.TabControlAPIs.Controls.Add(Me.TabPageNetwork)
        Me.TabControlAPIs.Controls.Add(Me.TabPageWebServer)
        Me.TabControlAPIs.Controls.Add(Me.TabPageGPRS)
        Me.TabControlAPIs.Controls.Add(Me.TabPageWifi)
        Me.TabControlAPIs.Controls.Add(Me.TabPageDeviceSet)
        Me.TabControlAPIs.Controls.Add(Me.TabPageDateTime)
        Me.TabControlAPIs.Controls.Add(Me.TabPageSysInfo)
        Me.TabControlAPIs.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControlAPIs.Location = New System.Drawing.Point(0, 0)
        Me.TabControlAPIs.Margin = New System.Windows.Forms.Padding(4)
        Me.TabControlAPIs.Name = "TabControlAPIs"
        Me.TabControlAPIs.SelectedIndex = 0
        Me.TabControlAPIs.Size = New System.Drawing.Size(1075, 284)
        Me.TabControlAPIs.TabIndex = 0
        '
        'TabPageUser
        '
        Me.TabPageUser.Controls.Add(Me.txtFace)
        Me.TabPageUser.Controls.Add(Me.Label4)
        Me.TabPageUser.Controls.Add(Me.txtFP)
        Me.TabPageUser.Controls.Add(Me.Label3)
        Me.TabPageUser.Controls.Add(Me.btnUploadUsers)
        Me.TabPageUser.Controls.Add(Me.ButtonClearUsers)
        Me.TabPageUser.Controls.Add(Me.ur_DTPickerExpDt)
        Me.TabPageUser.Controls.Add(Me.ur_LabelExpDt)
        Me.TabPageUser.Controls.Add(Me.ButtonDeleteUser)
        Me.TabPageUser.Controls.Add(Me.ButtonAddUser)
        Me.TabPageUser.Controls.Add(Me.ButtonGetUserDetails)
        Me.TabPageUser.Controls.Add(Me.ur_ComboBoxAuthMode)
        Me.TabPageUser.Controls.Add(Me.ur_ComboBoxAccLvl)
        Me.TabPageUser.Controls.Add(Me.ur_TextBoxCard)
        Me.TabPageUser.Controls.Add(Me.ur_TextBoxPasswd)
        Me.TabPageUser.Controls.Add(Me.ur_TextBoxGId)
        Me.TabPageUser.Controls.Add(Me.ur_TextBoxUserName)
        Me.TabPageUser.Controls.Add(Me.ur_TextBoxUserId)
        Me.TabPageUser.Controls.Add(Me.ur_TextBoxFpCount)
        Me.TabPageUser.Controls.Add(Me.ur_LabelFpCount)
        Me.TabPageUser.Controls.Add(Me.ur_LabelAuthMode)
        Me.TabPageUser.Controls.Add(Me.ur_LabelAccLvl)
        Me.TabPageUser.Controls.Add(Me.ur_LabelCard)
        Me.TabPageUser.Controls.Add(Me.ur_LabelPasswd)
        Me.TabPageUser.Controls.Add(Me.ur_LabelGId)
        Me.TabPageUser.Controls.Add(Me.ur_LabelUserName)
        Me.TabPageUser.Controls.Add(Me.ur_LabelUserId)
        Me.TabPageUser.Controls.Add(Me.ButtonGetUserList)
        Me.TabPageUser.Location = New System.Drawing.Point(4, 25)
        Me.TabPageUser.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageUser.Name = "TabPageUser"
        Me.TabPageUser.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageUser.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageUser.TabIndex = 0
        Me.TabPageUser.Text = "User"
        Me.TabPageUser.UseVisualStyleBackColor = True
        '
        'txtFace
        '
        Me.txtFace.Location = New System.Drawing.Point(107, 184)
        Me.txtFace.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFace.Multiline = True
        Me.txtFace.Name = "txtFace"
        Me.txtFace.Size = New System.Drawing.Size(894, 61)
        Me.txtFace.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(21, 183)
        Me.Label4.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(39, 17)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Face"
        '
        'txtFP
        '
        Me.txtFP.Location = New System.Drawing.Point(107, 152)
        Me.txtFP.Margin = New System.Windows.Forms.Padding(4)
        Me.txtFP.Name = "txtFP"
        Me.txtFP.Size = New System.Drawing.Size(180, 22)
        Me.txtFP.TabIndex = 31
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(21, 154)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(24, 17)
        Me.Label3.TabIndex = 30
        Me.Label3.Text = "Fp"
        '
        'btnUploadUsers
        '
        Me.btnUploadUsers.Location = New System.Drawing.Point(676, 86)
        Me.btnUploadUsers.Margin = New System.Windows.Forms.Padding(4)
        Me.btnUploadUsers.Name = "btnUploadUsers"
        Me.btnUploadUsers.Size = New System.Drawing.Size(148, 28)
        Me.btnUploadUsers.TabIndex = 29
        Me.btnUploadUsers.Text = "Upload Users"
        Me.btnUploadUsers.UseVisualStyleBackColor = True
        '
        'ButtonClearUsers
        '
        Me.ButtonClearUsers.Location = New System.Drawing.Point(853, 86)
        Me.ButtonClearUsers.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonClearUsers.Name = "ButtonClearUsers"
        Me.ButtonClearUsers.Size = New System.Drawing.Size(148, 28)
        Me.ButtonClearUsers.TabIndex = 28
        Me.ButtonClearUsers.Text = "Clear Users"
        Me.ButtonClearUsers.UseVisualStyleBackColor = True
        '
        'ur_DTPickerExpDt
        '
        Me.ur_DTPickerExpDt.CustomFormat = "dd/MMM/yyyy"
        Me.ur_DTPickerExpDt.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.ur_DTPickerExpDt.Location = New System.Drawing.Point(451, 119)
        Me.ur_DTPickerExpDt.Margin = New System.Windows.Forms.Padding(4)
        Me.ur_DTPickerExpDt.Name = "ur_DTPickerExpDt"
        Me.ur_DTPickerExpDt.Size = New System.Drawing.Size(180, 22)
        Me.ur_DTPickerExpDt.TabIndex = 27
        Me.ur_DTPickerExpDt.Value = New Date(4000, 1, 1, 15, 37, 0, 0)
        '
        'ur_LabelExpDt
        '
        Me.ur_LabelExpDt.AutoSize = True
        Me.ur_LabelExpDt.Location = New System.Drawing.Point(323, 124)
        Me.ur_LabelExpDt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ur_LabelExpDt.Name = "ur_LabelExpDt"
        Me.ur_LabelExpDt.Size = New System.Drawing.Size(80, 17)
        Me.ur_LabelExpDt.TabIndex = 24
        Me.ur_LabelExpDt.Text = "Expiry Date"
        '
        'ButtonDeleteUser
        '
        Me.ButtonDeleteUser.Location = New System.Drawing.Point(853, 49)
        Me.ButtonDeleteUser.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonDeleteUser.Name = "ButtonDeleteUser"
        Me.ButtonDeleteUser.Size = New System.Drawing.Size(148, 28)
        Me.ButtonDeleteUser.TabIndex = 21
        Me.ButtonDeleteUser.Text = "Delete User"
        Me.ButtonDeleteUser.UseVisualStyleBackColor = True
        '
        'ButtonAddUser
        '
        Me.ButtonAddUser.Location = New System.Drawing.Point(853, 12)
        Me.ButtonAddUser.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAddUser.Name = "ButtonAddUser"
        Me.ButtonAddUser.Size = New System.Drawing.Size(148, 28)
        Me.ButtonAddUser.TabIndex = 19
        Me.ButtonAddUser.Text = "Add/Update User"
        Me.ButtonAddUser.UseVisualStyleBackColor = True
        '
        'ButtonGetUserDetails
        '
        Me.ButtonGetUserDetails.Location = New System.Drawing.Point(676, 48)
        Me.ButtonGetUserDetails.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonGetUserDetails.Name = "ButtonGetUserDetails"
        Me.ButtonGetUserDetails.Size = New System.Drawing.Size(148, 28)
        Me.ButtonGetUserDetails.TabIndex = 18
        Me.ButtonGetUserDetails.Text = "Get User Details"
        Me.ButtonGetUserDetails.UseVisualStyleBackColor = True
        '
        'ur_ComboBoxAuthMode
        '
        Me.ur_ComboBoxAuthMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ur_ComboBoxAuthMode.FormattingEnabled = True
        Me.ur_ComboBoxAuthMode.Items.AddRange(New Object() {"Card/Finger/Face", "Finger/Face", "Card", "Id+Pwd", "Id+Finger", "Card+Finger"})
        Me.ur_ComboBoxAuthMode.Location = New System.Drawing.Point(451, 49)
        Me.ur_ComboBoxAuthMode.Margin = New System.Windows.Forms.Padding(4)
        Me.ur_ComboBoxAuthMode.Name = "ur_ComboBoxAuthMode"
        Me.ur_ComboBoxAuthMode.Size = New System.Drawing.Size(180, 24)
        Me.ur_ComboBoxAuthMode.TabIndex = 15
        '
        'ur_ComboBoxAccLvl
        '
        Me.ur_ComboBoxAccLvl.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ur_ComboBoxAccLvl.FormattingEnabled = True
        Me.ur_ComboBoxAccLvl.Items.AddRange(New Object() {"U", "A", "S"})
        Me.ur_ComboBoxAccLvl.Location = New System.Drawing.Point(451, 14)
        Me.ur_ComboBoxAccLvl.Margin = New System.Windows.Forms.Padding(4)
        Me.ur_ComboBoxAccLvl.Name = "ur_ComboBoxAccLvl"
        Me.ur_ComboBoxAccLvl.Size = New System.Drawing.Size(180, 24)
        Me.ur_ComboBoxAccLvl.TabIndex = 14
        Me.ur_ComboBoxAccLvl.Tag = ""
        '
        'ur_TextBoxCard
        '
        Me.ur_TextBoxCard.Location = New System.Drawing.Point(451, 154)
        Me.ur_TextBoxCard.Margin = New System.Windows.Forms.Padding(4)
        Me.ur_TextBoxCard.Name = "ur_TextBoxCard"
        Me.ur_TextBoxCard.Size = New System.Drawing.Size(180, 22)
        Me.ur_TextBoxCard.TabIndex = 13
        '
        'ur_TextBoxPasswd
        '
        Me.ur_TextBoxPasswd.Location = New System.Drawing.Point(107, 119)
        Me.ur_TextBoxPasswd.Margin = New System.Windows.Forms.Padding(4)
        Me.ur_TextBoxPasswd.Name = "ur_TextBoxPasswd"
        Me.ur_TextBoxPasswd.Size = New System.Drawing.Size(180, 22)
        Me.ur_TextBoxPasswd.TabIndex = 12
        '
        'ur_TextBoxGId
        '
        Me.ur_TextBoxGId.Location = New System.Drawing.Point(107, 85)
        Me.ur_TextBoxGId.Margin = New System.Windows.Forms.Padding(4)
        Me.ur_TextBoxGId.Name = "ur_TextBoxGId"
        Me.ur_TextBoxGId.Size = New System.Drawing.Size(180, 22)
        Me.ur_TextBoxGId.TabIndex = 11
        '
        'ur_TextBoxUserName
        '
        Me.ur_TextBoxUserName.Location = New System.Drawing.Point(107, 49)
        Me.ur_TextBoxUserName.Margin = New System.Windows.Forms.Padding(4)
        Me.ur_TextBoxUserName.Name = "ur_TextBoxUserName"
        Me.ur_TextBoxUserName.Size = New System.Drawing.Size(180, 22)
        Me.ur_TextBoxUserName.TabIndex = 10
        '
        'ur_TextBoxUserId
        '
        Me.ur_TextBoxUserId.Location = New System.Drawing.Point(107, 14)
        Me.ur_TextBoxUserId.Margin = New System.Windows.Forms.Padding(4)
        Me.ur_TextBoxUserId.Name = "ur_TextBoxUserId"
        Me.ur_TextBoxUserId.Size = New System.Drawing.Size(180, 22)
        Me.ur_TextBoxUserId.TabIndex = 9
        '
        'ur_TextBoxFpCount
        '
        Me.ur_TextBoxFpCount.Location = New System.Drawing.Point(451, 85)
        Me.ur_TextBoxFpCount.Margin = New System.Windows.Forms.Padding(4)
        Me.ur_TextBoxFpCount.Name = "ur_TextBoxFpCount"
        Me.ur_TextBoxFpCount.Size = New System.Drawing.Size(180, 22)
        Me.ur_TextBoxFpCount.TabIndex = 16
        '
        'ur_LabelFpCount
        '
        Me.ur_LabelFpCount.AutoSize = True
        Me.ur_LabelFpCount.Location = New System.Drawing.Point(323, 90)
        Me.ur_LabelFpCount.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ur_LabelFpCount.Name = "ur_LabelFpCount"
        Me.ur_LabelFpCount.Size = New System.Drawing.Size(117, 17)
        Me.ur_LabelFpCount.TabIndex = 8
        Me.ur_LabelFpCount.Text = "Fingerprint Count"
        '
        'ur_LabelAuthMode
        '
        Me.ur_LabelAuthMode.AutoSize = True
        Me.ur_LabelAuthMode.Location = New System.Drawing.Point(323, 54)
        Me.ur_LabelAuthMode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ur_LabelAuthMode.Name = "ur_LabelAuthMode"
        Me.ur_LabelAuthMode.Size = New System.Drawing.Size(76, 17)
        Me.ur_LabelAuthMode.TabIndex = 7
        Me.ur_LabelAuthMode.Text = "Auth Mode"
        '
        'ur_LabelAccLvl
        '
        Me.ur_LabelAccLvl.AutoSize = True
        Me.ur_LabelAccLvl.Location = New System.Drawing.Point(323, 18)
        Me.ur_LabelAccLvl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ur_LabelAccLvl.Name = "ur_LabelAccLvl"
        Me.ur_LabelAccLvl.Size = New System.Drawing.Size(91, 17)
        Me.ur_LabelAccLvl.TabIndex = 6
        Me.ur_LabelAccLvl.Text = "Access Level"
        '
        'ur_LabelCard
        '
        Me.ur_LabelCard.AutoSize = True
        Me.ur_LabelCard.Location = New System.Drawing.Point(323, 153)
        Me.ur_LabelCard.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ur_LabelCard.Name = "ur_LabelCard"
        Me.ur_LabelCard.Size = New System.Drawing.Size(38, 17)
        Me.ur_LabelCard.TabIndex = 5
        Me.ur_LabelCard.Text = "Card"
        '
        'ur_LabelPasswd
        '
        Me.ur_LabelPasswd.AutoSize = True
        Me.ur_LabelPasswd.Location = New System.Drawing.Point(17, 124)
        Me.ur_LabelPasswd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ur_LabelPasswd.Name = "ur_LabelPasswd"
        Me.ur_LabelPasswd.Size = New System.Drawing.Size(69, 17)
        Me.ur_LabelPasswd.TabIndex = 4
        Me.ur_LabelPasswd.Text = "Password"
        '
        'ur_LabelGId
        '
        Me.ur_LabelGId.AutoSize = True
        Me.ur_LabelGId.Location = New System.Drawing.Point(17, 92)
        Me.ur_LabelGId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ur_LabelGId.Name = "ur_LabelGId"
        Me.ur_LabelGId.Size = New System.Drawing.Size(63, 17)
        Me.ur_LabelGId.TabIndex = 3
        Me.ur_LabelGId.Text = "Group Id"
        '
        'ur_LabelUserName
        '
        Me.ur_LabelUserName.AutoSize = True
        Me.ur_LabelUserName.Location = New System.Drawing.Point(17, 55)
        Me.ur_LabelUserName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ur_LabelUserName.Name = "ur_LabelUserName"
        Me.ur_LabelUserName.Size = New System.Drawing.Size(79, 17)
        Me.ur_LabelUserName.TabIndex = 2
        Me.ur_LabelUserName.Text = "User Name"
        '
        'ur_LabelUserId
        '
        Me.ur_LabelUserId.AutoSize = True
        Me.ur_LabelUserId.Location = New System.Drawing.Point(17, 18)
        Me.ur_LabelUserId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.ur_LabelUserId.Name = "ur_LabelUserId"
        Me.ur_LabelUserId.Size = New System.Drawing.Size(53, 17)
        Me.ur_LabelUserId.TabIndex = 1
        Me.ur_LabelUserId.Text = "User Id"
        '
        'ButtonGetUserList
        '
        Me.ButtonGetUserList.Location = New System.Drawing.Point(676, 12)
        Me.ButtonGetUserList.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonGetUserList.Name = "ButtonGetUserList"
        Me.ButtonGetUserList.Size = New System.Drawing.Size(148, 28)
        Me.ButtonGetUserList.TabIndex = 17
        Me.ButtonGetUserList.Text = "Get User List"
        Me.ButtonGetUserList.UseVisualStyleBackColor = True
        '
        'TabPageGroup
        '
        Me.TabPageGroup.Controls.Add(Me.ButtonGroupTimezones)
        Me.TabPageGroup.Controls.Add(Me.gr_TextBoxDescrpt)
        Me.TabPageGroup.Controls.Add(Me.gr_TextBoxGroupCode)
        Me.TabPageGroup.Controls.Add(Me.gr_TextBoxGId)
        Me.TabPageGroup.Controls.Add(Me.ButtonDeleteGroup)
        Me.TabPageGroup.Controls.Add(Me.ButtonUpdateGroup)
        Me.TabPageGroup.Controls.Add(Me.ButtonAddGroup)
        Me.TabPageGroup.Controls.Add(Me.ButtonGetGroups)
        Me.TabPageGroup.Controls.Add(Me.gr_LabelDescrpt)
        Me.TabPageGroup.Controls.Add(Me.gr_LabelGroupCode)
        Me.TabPageGroup.Controls.Add(Me.gr_LabelGId)
        Me.TabPageGroup.Location = New System.Drawing.Point(4, 25)
        Me.TabPageGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageGroup.Name = "TabPageGroup"
        Me.TabPageGroup.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageGroup.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageGroup.TabIndex = 1
        Me.TabPageGroup.Text = "Group"
        Me.TabPageGroup.UseVisualStyleBackColor = True
        '
        'ButtonGroupTimezones
        '
        Me.ButtonGroupTimezones.Location = New System.Drawing.Point(675, 87)
        Me.ButtonGroupTimezones.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonGroupTimezones.Name = "ButtonGroupTimezones"
        Me.ButtonGroupTimezones.Size = New System.Drawing.Size(157, 28)
        Me.ButtonGroupTimezones.TabIndex = 10
        Me.ButtonGroupTimezones.Text = "Group Timezones"
        Me.ButtonGroupTimezones.UseVisualStyleBackColor = True
        '
        'gr_TextBoxDescrpt
        '
        Me.gr_TextBoxDescrpt.Location = New System.Drawing.Point(432, 20)
        Me.gr_TextBoxDescrpt.Margin = New System.Windows.Forms.Padding(4)
        Me.gr_TextBoxDescrpt.Multiline = True
        Me.gr_TextBoxDescrpt.Name = "gr_TextBoxDescrpt"
        Me.gr_TextBoxDescrpt.Size = New System.Drawing.Size(199, 54)
        Me.gr_TextBoxDescrpt.TabIndex = 5
        '
        'gr_TextBoxGroupCode
        '
        Me.gr_TextBoxGroupCode.Location = New System.Drawing.Point(108, 53)
        Me.gr_TextBoxGroupCode.Margin = New System.Windows.Forms.Padding(4)
        Me.gr_TextBoxGroupCode.Name = "gr_TextBoxGroupCode"
        Me.gr_TextBoxGroupCode.Size = New System.Drawing.Size(199, 22)
        Me.gr_TextBoxGroupCode.TabIndex = 4
        '
        'gr_TextBoxGId
        '
        Me.gr_TextBoxGId.Location = New System.Drawing.Point(108, 20)
        Me.gr_TextBoxGId.Margin = New System.Windows.Forms.Padding(4)
        Me.gr_TextBoxGId.Name = "gr_TextBoxGId"
        Me.gr_TextBoxGId.Size = New System.Drawing.Size(199, 22)
        Me.gr_TextBoxGId.TabIndex = 3
        '
        'ButtonDeleteGroup
        '
        Me.ButtonDeleteGroup.Location = New System.Drawing.Point(840, 52)
        Me.ButtonDeleteGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonDeleteGroup.Name = "ButtonDeleteGroup"
        Me.ButtonDeleteGroup.Size = New System.Drawing.Size(157, 28)
        Me.ButtonDeleteGroup.TabIndex = 9
        Me.ButtonDeleteGroup.Text = "Delete Group"
        Me.ButtonDeleteGroup.UseVisualStyleBackColor = True
        '
        'ButtonUpdateGroup
        '
        Me.ButtonUpdateGroup.Location = New System.Drawing.Point(675, 52)
        Me.ButtonUpdateGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonUpdateGroup.Name = "ButtonUpdateGroup"
        Me.ButtonUpdateGroup.Size = New System.Drawing.Size(157, 28)
        Me.ButtonUpdateGroup.TabIndex = 8
        Me.ButtonUpdateGroup.Text = "Update Group"
        Me.ButtonUpdateGroup.UseVisualStyleBackColor = True
        '
        'ButtonAddGroup
        '
        Me.ButtonAddGroup.Location = New System.Drawing.Point(675, 16)
        Me.ButtonAddGroup.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonAddGroup.Name = "ButtonAddGroup"
        Me.ButtonAddGroup.Size = New System.Drawing.Size(157, 28)
        Me.ButtonAddGroup.TabIndex = 7
        Me.ButtonAddGroup.Text = "Add Group"
        Me.ButtonAddGroup.UseVisualStyleBackColor = True
        '
        'ButtonGetGroups
        '
        Me.ButtonGetGroups.Location = New System.Drawing.Point(840, 16)
        Me.ButtonGetGroups.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonGetGroups.Name = "ButtonGetGroups"
        Me.ButtonGetGroups.Size = New System.Drawing.Size(157, 28)
        Me.ButtonGetGroups.TabIndex = 6
        Me.ButtonGetGroups.Text = "Get Groups"
        Me.ButtonGetGroups.UseVisualStyleBackColor = True
        '
        'gr_LabelDescrpt
        '
        Me.gr_LabelDescrpt.AutoSize = True
        Me.gr_LabelDescrpt.Location = New System.Drawing.Point(332, 23)
        Me.gr_LabelDescrpt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.gr_LabelDescrpt.Name = "gr_LabelDescrpt"
        Me.gr_LabelDescrpt.Size = New System.Drawing.Size(79, 17)
        Me.gr_LabelDescrpt.TabIndex = 2
        Me.gr_LabelDescrpt.Text = "Description"
        '
        'gr_LabelGroupCode
        '
        Me.gr_LabelGroupCode.AutoSize = True
        Me.gr_LabelGroupCode.Location = New System.Drawing.Point(8, 59)
        Me.gr_LabelGroupCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.gr_LabelGroupCode.Name = "gr_LabelGroupCode"
        Me.gr_LabelGroupCode.Size = New System.Drawing.Size(85, 17)
        Me.gr_LabelGroupCode.TabIndex = 1
        Me.gr_LabelGroupCode.Text = "Group Code"
        '
        'gr_LabelGId
        '
        Me.gr_LabelGId.AutoSize = True
        Me.gr_LabelGId.Location = New System.Drawing.Point(8, 23)
        Me.gr_LabelGId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.gr_LabelGId.Name = "gr_LabelGId"
        Me.gr_LabelGId.Size = New System.Drawing.Size(63, 17)
        Me.gr_LabelGId.TabIndex = 0
        Me.gr_LabelGId.Text = "Group Id"
        '
        'TabPageFunction
        '
        Me.TabPageFunction.Controls.Add(Me.fun_TextBoxGId)
        Me.TabPageFunction.Controls.Add(Me.fun_TextBoxDescrpt)
        Me.TabPageFunction.Controls.Add(Me.fun_TextBoxFunCode)
        Me.TabPageFunction.Controls.Add(Me.fun_TextBoxFunId)
        Me.TabPageFunction.Controls.Add(Me.fun_LabelFunGId)
        Me.TabPageFunction.Controls.Add(Me.fun_CheckBxDflt)
        Me.TabPageFunction.Controls.Add(Me.fun_ButtonAddFun)
        Me.TabPageFunction.Controls.Add(Me.fun_ButtonDelete)
        Me.TabPageFunction.Controls.Add(Me.fun_LabelIsDEfault)
        Me.TabPageFunction.Controls.Add(Me.fun_LabelFunDescrpt)
        Me.TabPageFunction.Controls.Add(Me.ButtonUpdateFun)
        Me.TabPageFunction.Controls.Add(Me.ButtonGetFunctions)
        Me.TabPageFunction.Controls.Add(Me.fun_LabelFunCode)
        Me.TabPageFunction.Controls.Add(Me.fun_LabelFunId)
        Me.TabPageFunction.Location = New System.Drawing.Point(4, 25)
        Me.TabPageFunction.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageFunction.Name = "TabPageFunction"
        Me.TabPageFunction.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageFunction.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageFunction.TabIndex = 4
        Me.TabPageFunction.Text = "Functions"
        Me.TabPageFunction.UseVisualStyleBackColor = True
        '
        'fun_TextBoxGId
        '
        Me.fun_TextBoxGId.Location = New System.Drawing.Point(431, 87)
        Me.fun_TextBoxGId.Margin = New System.Windows.Forms.Padding(4)
        Me.fun_TextBoxGId.Name = "fun_TextBoxGId"
        Me.fun_TextBoxGId.Size = New System.Drawing.Size(184, 22)
        Me.fun_TextBoxGId.TabIndex = 14
        '
        'fun_TextBoxDescrpt
        '
        Me.fun_TextBoxDescrpt.Location = New System.Drawing.Point(429, 21)
        Me.fun_TextBoxDescrpt.Margin = New System.Windows.Forms.Padding(4)
        Me.fun_TextBoxDescrpt.Multiline = True
        Me.fun_TextBoxDescrpt.Name = "fun_TextBoxDescrpt"
        Me.fun_TextBoxDescrpt.Size = New System.Drawing.Size(184, 54)
        Me.fun_TextBoxDescrpt.TabIndex = 7
        '
        'fun_TextBoxFunCode
        '
        Me.fun_TextBoxFunCode.Location = New System.Drawing.Point(112, 55)
        Me.fun_TextBoxFunCode.Margin = New System.Windows.Forms.Padding(4)
        Me.fun_TextBoxFunCode.Name = "fun_TextBoxFunCode"
        Me.fun_TextBoxFunCode.Size = New System.Drawing.Size(184, 22)
        Me.fun_TextBoxFunCode.TabIndex = 3
        '
        'fun_TextBoxFunId
        '
        Me.fun_TextBoxFunId.Location = New System.Drawing.Point(112, 21)
        Me.fun_TextBoxFunId.Margin = New System.Windows.Forms.Padding(4)
        Me.fun_TextBoxFunId.Name = "fun_TextBoxFunId"
        Me.fun_TextBoxFunId.Size = New System.Drawing.Size(184, 22)
        Me.fun_TextBoxFunId.TabIndex = 2
        '
        'fun_LabelFunGId
        '
        Me.fun_LabelFunGId.AutoSize = True
        Me.fun_LabelFunGId.Location = New System.Drawing.Point(343, 92)
        Me.fun_LabelFunGId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fun_LabelFunGId.Name = "fun_LabelFunGId"
        Me.fun_LabelFunGId.Size = New System.Drawing.Size(63, 17)
        Me.fun_LabelFunGId.TabIndex = 13
        Me.fun_LabelFunGId.Text = "Group Id"
        '
        'fun_CheckBxDflt
        '
        Me.fun_CheckBxDflt.AutoSize = True
        Me.fun_CheckBxDflt.Location = New System.Drawing.Point(112, 90)
        Me.fun_CheckBxDflt.Margin = New System.Windows.Forms.Padding(4)
        Me.fun_CheckBxDflt.Name = "fun_CheckBxDflt"
        Me.fun_CheckBxDflt.Size = New System.Drawing.Size(18, 17)
        Me.fun_CheckBxDflt.TabIndex = 12
        Me.fun_CheckBxDflt.UseVisualStyleBackColor = True
        '
        'fun_ButtonAddFun
        '
        Me.fun_ButtonAddFun.Location = New System.Drawing.Point(668, 20)
        Me.fun_ButtonAddFun.Margin = New System.Windows.Forms.Padding(4)
        Me.fun_ButtonAddFun.Name = "fun_ButtonAddFun"
        Me.fun_ButtonAddFun.Size = New System.Drawing.Size(159, 28)
        Me.fun_ButtonAddFun.TabIndex = 11
        Me.fun_ButtonAddFun.Text = "Add Function"
        Me.fun_ButtonAddFun.UseVisualStyleBackColor = True
        '
        'fun_ButtonDelete
        '
        Me.fun_ButtonDelete.Location = New System.Drawing.Point(835, 54)
        Me.fun_ButtonDelete.Margin = New System.Windows.Forms.Padding(4)
        Me.fun_ButtonDelete.Name = "fun_ButtonDelete"
        Me.fun_ButtonDelete.Size = New System.Drawing.Size(159, 28)
        Me.fun_ButtonDelete.TabIndex = 10
        Me.fun_ButtonDelete.Text = "Delete Function"
        Me.fun_ButtonDelete.UseVisualStyleBackColor = True
        '
        'fun_LabelIsDEfault
        '
        Me.fun_LabelIsDEfault.AutoSize = True
        Me.fun_LabelIsDEfault.Location = New System.Drawing.Point(8, 92)
        Me.fun_LabelIsDEfault.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fun_LabelIsDEfault.Name = "fun_LabelIsDEfault"
        Me.fun_LabelIsDEfault.Size = New System.Drawing.Size(63, 17)
        Me.fun_LabelIsDEfault.TabIndex = 8
        Me.fun_LabelIsDEfault.Text = "IsDefault"
        '
        'fun_LabelFunDescrpt
        '
        Me.fun_LabelFunDescrpt.AutoSize = True
        Me.fun_LabelFunDescrpt.Location = New System.Drawing.Point(343, 26)
        Me.fun_LabelFunDescrpt.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fun_LabelFunDescrpt.Name = "fun_LabelFunDescrpt"
        Me.fun_LabelFunDescrpt.Size = New System.Drawing.Size(79, 17)
        Me.fun_LabelFunDescrpt.TabIndex = 6
        Me.fun_LabelFunDescrpt.Text = "Description"
        '
        'ButtonUpdateFun
        '
        Me.ButtonUpdateFun.Location = New System.Drawing.Point(668, 54)
        Me.ButtonUpdateFun.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonUpdateFun.Name = "ButtonUpdateFun"
        Me.ButtonUpdateFun.Size = New System.Drawing.Size(159, 28)
        Me.ButtonUpdateFun.TabIndex = 5
        Me.ButtonUpdateFun.Text = "Update Function"
        Me.ButtonUpdateFun.UseVisualStyleBackColor = True
        '
        'ButtonGetFunctions
        '
        Me.ButtonGetFunctions.Location = New System.Drawing.Point(835, 20)
        Me.ButtonGetFunctions.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonGetFunctions.Name = "ButtonGetFunctions"
        Me.ButtonGetFunctions.Size = New System.Drawing.Size(159, 28)
        Me.ButtonGetFunctions.TabIndex = 4
        Me.ButtonGetFunctions.Text = "Get Functions"
        Me.ButtonGetFunctions.UseVisualStyleBackColor = True
        '
        'fun_LabelFunCode
        '
        Me.fun_LabelFunCode.AutoSize = True
        Me.fun_LabelFunCode.Location = New System.Drawing.Point(8, 60)
        Me.fun_LabelFunCode.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fun_LabelFunCode.Name = "fun_LabelFunCode"
        Me.fun_LabelFunCode.Size = New System.Drawing.Size(99, 17)
        Me.fun_LabelFunCode.TabIndex = 1
        Me.fun_LabelFunCode.Text = "Function Code"
        '
        'fun_LabelFunId
        '
        Me.fun_LabelFunId.AutoSize = True
        Me.fun_LabelFunId.Location = New System.Drawing.Point(8, 26)
        Me.fun_LabelFunId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.fun_LabelFunId.Name = "fun_LabelFunId"
        Me.fun_LabelFunId.Size = New System.Drawing.Size(77, 17)
        Me.fun_LabelFunId.TabIndex = 0
        Me.fun_LabelFunId.Text = "Function Id"
        '
        'TabPageTrans
        '
        Me.TabPageTrans.Controls.Add(Me.ButtonClrTransLogs)
        Me.TabPageTrans.Controls.Add(Me.tr_DateTimePickerTo)
        Me.TabPageTrans.Controls.Add(Me.tr_DateTimePickerFrom)
        Me.TabPageTrans.Controls.Add(Me.ButtonDelTransLogs)
        Me.TabPageTrans.Controls.Add(Me.ButtonGetTransactionLogs)
        Me.TabPageTrans.Controls.Add(Me.tr_LabelToDateTime)
        Me.TabPageTrans.Controls.Add(Me.tr_LabelFromDateTime)
        Me.TabPageTrans.Location = New System.Drawing.Point(4, 25)
        Me.TabPageTrans.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageTrans.Name = "TabPageTrans"
        Me.TabPageTrans.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageTrans.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageTrans.TabIndex = 2
        Me.TabPageTrans.Text = "Transaction"
        Me.TabPageTrans.UseVisualStyleBackColor = True
        '
        'ButtonClrTransLogs
        '
        Me.ButtonClrTransLogs.Location = New System.Drawing.Point(703, 122)
        Me.ButtonClrTransLogs.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonClrTransLogs.Name = "ButtonClrTransLogs"
        Me.ButtonClrTransLogs.Size = New System.Drawing.Size(204, 28)
        Me.ButtonClrTransLogs.TabIndex = 6
        Me.ButtonClrTransLogs.Text = "Clear All Transactions"
        Me.ButtonClrTransLogs.UseVisualStyleBackColor = True
        '
        'tr_DateTimePickerTo
        '
        Me.tr_DateTimePickerTo.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.tr_DateTimePickerTo.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tr_DateTimePickerTo.Location = New System.Drawing.Point(133, 54)
        Me.tr_DateTimePickerTo.Margin = New System.Windows.Forms.Padding(4)
        Me.tr_DateTimePickerTo.Name = "tr_DateTimePickerTo"
        Me.tr_DateTimePickerTo.ShowUpDown = True
        Me.tr_DateTimePickerTo.Size = New System.Drawing.Size(265, 22)
        Me.tr_DateTimePickerTo.TabIndex = 3
        '
        'tr_DateTimePickerFrom
        '
        Me.tr_DateTimePickerFrom.CustomFormat = "yyyy-MM-dd HH:mm:ss"
        Me.tr_DateTimePickerFrom.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.tr_DateTimePickerFrom.Location = New System.Drawing.Point(133, 20)
        Me.tr_DateTimePickerFrom.Margin = New System.Windows.Forms.Padding(4)
        Me.tr_DateTimePickerFrom.Name = "tr_DateTimePickerFrom"
        Me.tr_DateTimePickerFrom.ShowUpDown = True
        Me.tr_DateTimePickerFrom.Size = New System.Drawing.Size(265, 22)
        Me.tr_DateTimePickerFrom.TabIndex = 2
        '
        'ButtonDelTransLogs
        '
        Me.ButtonDelTransLogs.Location = New System.Drawing.Point(703, 53)
        Me.ButtonDelTransLogs.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonDelTransLogs.Name = "ButtonDelTransLogs"
        Me.ButtonDelTransLogs.Size = New System.Drawing.Size(204, 28)
        Me.ButtonDelTransLogs.TabIndex = 5
        Me.ButtonDelTransLogs.Text = "Delete Transaction Logs"
        Me.ButtonDelTransLogs.UseVisualStyleBackColor = True
        '
        'ButtonGetTransactionLogs
        '
        Me.ButtonGetTransactionLogs.Location = New System.Drawing.Point(703, 12)
        Me.ButtonGetTransactionLogs.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonGetTransactionLogs.Name = "ButtonGetTransactionLogs"
        Me.ButtonGetTransactionLogs.Size = New System.Drawing.Size(204, 28)
        Me.ButtonGetTransactionLogs.TabIndex = 4
        Me.ButtonGetTransactionLogs.Text = "Get Transaction Logs"
        Me.ButtonGetTransactionLogs.UseVisualStyleBackColor = True
        '
        'tr_LabelToDateTime
        '
        Me.tr_LabelToDateTime.AutoSize = True
        Me.tr_LabelToDateTime.Location = New System.Drawing.Point(5, 59)
        Me.tr_LabelToDateTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tr_LabelToDateTime.Name = "tr_LabelToDateTime"
        Me.tr_LabelToDateTime.Size = New System.Drawing.Size(90, 17)
        Me.tr_LabelToDateTime.TabIndex = 1
        Me.tr_LabelToDateTime.Text = "To DateTime"
        '
        'tr_LabelFromDateTime
        '
        Me.tr_LabelFromDateTime.AutoSize = True
        Me.tr_LabelFromDateTime.Location = New System.Drawing.Point(5, 25)
        Me.tr_LabelFromDateTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.tr_LabelFromDateTime.Name = "tr_LabelFromDateTime"
        Me.tr_LabelFromDateTime.Size = New System.Drawing.Size(105, 17)
        Me.tr_LabelFromDateTime.TabIndex = 0
        Me.tr_LabelFromDateTime.Text = "From DateTime"
        '
        'TabPageNetwork
        '
        Me.TabPageNetwork.Controls.Add(Me.net_TextBoxComPwd)
        Me.TabPageNetwork.Controls.Add(Me.net_TextBoxGateWay)
        Me.TabPageNetwork.Controls.Add(Me.net_TextBoxSubNet)
        Me.TabPageNetwork.Controls.Add(Me.net_TextBoxIpAdd)
        Me.TabPageNetwork.Controls.Add(Me.net_LabelComPwd)
        Me.TabPageNetwork.Controls.Add(Me.net_ButtonSetNet)
        Me.TabPageNetwork.Controls.Add(Me.net_ButtonGetNet)
        Me.TabPageNetwork.Controls.Add(Me.net_LabelGateWay)
        Me.TabPageNetwork.Controls.Add(Me.net_LabelSubNet)
        Me.TabPageNetwork.Controls.Add(Me.net_LabelIpAdd)
        Me.TabPageNetwork.Location = New System.Drawing.Point(4, 25)
        Me.TabPageNetwork.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageNetwork.Name = "TabPageNetwork"
        Me.TabPageNetwork.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageNetwork.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageNetwork.TabIndex = 6
        Me.TabPageNetwork.Text = "Network Settings"
        Me.TabPageNetwork.UseVisualStyleBackColor = True
        '
        'net_TextBoxComPwd
        '
        Me.net_TextBoxComPwd.Location = New System.Drawing.Point(513, 17)
        Me.net_TextBoxComPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.net_TextBoxComPwd.Name = "net_TextBoxComPwd"
        Me.net_TextBoxComPwd.Size = New System.Drawing.Size(207, 22)
        Me.net_TextBoxComPwd.TabIndex = 9
        '
        'net_TextBoxGateWay
        '
        Me.net_TextBoxGateWay.Location = New System.Drawing.Point(140, 87)
        Me.net_TextBoxGateWay.Margin = New System.Windows.Forms.Padding(4)
        Me.net_TextBoxGateWay.Name = "net_TextBoxGateWay"
        Me.net_TextBoxGateWay.Size = New System.Drawing.Size(248, 22)
        Me.net_TextBoxGateWay.TabIndex = 5
        '
        'net_TextBoxSubNet
        '
        Me.net_TextBoxSubNet.Location = New System.Drawing.Point(140, 52)
        Me.net_TextBoxSubNet.Margin = New System.Windows.Forms.Padding(4)
        Me.net_TextBoxSubNet.Name = "net_TextBoxSubNet"
        Me.net_TextBoxSubNet.Size = New System.Drawing.Size(248, 22)
        Me.net_TextBoxSubNet.TabIndex = 4
        '
        'net_TextBoxIpAdd
        '
        Me.net_TextBoxIpAdd.Location = New System.Drawing.Point(140, 17)
        Me.net_TextBoxIpAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.net_TextBoxIpAdd.Name = "net_TextBoxIpAdd"
        Me.net_TextBoxIpAdd.Size = New System.Drawing.Size(248, 22)
        Me.net_TextBoxIpAdd.TabIndex = 3
        '
        'net_LabelComPwd
        '
        Me.net_LabelComPwd.AutoSize = True
        Me.net_LabelComPwd.Location = New System.Drawing.Point(429, 22)
        Me.net_LabelComPwd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.net_LabelComPwd.Name = "net_LabelComPwd"
        Me.net_LabelComPwd.Size = New System.Drawing.Size(62, 17)
        Me.net_LabelComPwd.TabIndex = 8
        Me.net_LabelComPwd.Text = "ComPwd"
        '
        'net_ButtonSetNet
        '
        Me.net_ButtonSetNet.Location = New System.Drawing.Point(801, 50)
        Me.net_ButtonSetNet.Margin = New System.Windows.Forms.Padding(4)
        Me.net_ButtonSetNet.Name = "net_ButtonSetNet"
        Me.net_ButtonSetNet.Size = New System.Drawing.Size(189, 28)
        Me.net_ButtonSetNet.TabIndex = 7
        Me.net_ButtonSetNet.Text = "Set Network Settings"
        Me.net_ButtonSetNet.UseVisualStyleBackColor = True
        '
        'net_ButtonGetNet
        '
        Me.net_ButtonGetNet.Location = New System.Drawing.Point(801, 16)
        Me.net_ButtonGetNet.Margin = New System.Windows.Forms.Padding(4)
        Me.net_ButtonGetNet.Name = "net_ButtonGetNet"
        Me.net_ButtonGetNet.Size = New System.Drawing.Size(189, 28)
        Me.net_ButtonGetNet.TabIndex = 6
        Me.net_ButtonGetNet.Text = "Get Network Settings"
        Me.net_ButtonGetNet.UseVisualStyleBackColor = True
        '
        'net_LabelGateWay
        '
        Me.net_LabelGateWay.AutoSize = True
        Me.net_LabelGateWay.Location = New System.Drawing.Point(11, 92)
        Me.net_LabelGateWay.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.net_LabelGateWay.Name = "net_LabelGateWay"
        Me.net_LabelGateWay.Size = New System.Drawing.Size(112, 17)
        Me.net_LabelGateWay.TabIndex = 2
        Me.net_LabelGateWay.Text = "Default Gateway"
        '
        'net_LabelSubNet
        '
        Me.net_LabelSubNet.AutoSize = True
        Me.net_LabelSubNet.Location = New System.Drawing.Point(11, 57)
        Me.net_LabelSubNet.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.net_LabelSubNet.Name = "net_LabelSubNet"
        Me.net_LabelSubNet.Size = New System.Drawing.Size(90, 17)
        Me.net_LabelSubNet.TabIndex = 1
        Me.net_LabelSubNet.Text = "Subnet Mask"
        '
        'net_LabelIpAdd
        '
        Me.net_LabelIpAdd.AutoSize = True
        Me.net_LabelIpAdd.Location = New System.Drawing.Point(11, 22)
        Me.net_LabelIpAdd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.net_LabelIpAdd.Name = "net_LabelIpAdd"
        Me.net_LabelIpAdd.Size = New System.Drawing.Size(75, 17)
        Me.net_LabelIpAdd.TabIndex = 0
        Me.net_LabelIpAdd.Text = "Ip Address"
        '
        'TabPageWebServer
        '
        Me.TabPageWebServer.Controls.Add(Me.web_ComboBoxFpAuth)
        Me.TabPageWebServer.Controls.Add(Me.web_CheckedCacheUsers)
        Me.TabPageWebServer.Controls.Add(Me.web_LabelFpAuth)
        Me.TabPageWebServer.Controls.Add(Me.web_CheckedBxEnableProxy)
        Me.TabPageWebServer.Controls.Add(Me.web_CheckedBxEnable)
        Me.TabPageWebServer.Controls.Add(Me.web_TextBoxProxyPort)
        Me.TabPageWebServer.Controls.Add(Me.web_TextBoxProxyIp)
        Me.TabPageWebServer.Controls.Add(Me.web_TextBoxServerAdd)
        Me.TabPageWebServer.Controls.Add(Me.web_LabelProxyAdd)
        Me.TabPageWebServer.Controls.Add(Me.web_ButtonSetWeb)
        Me.TabPageWebServer.Controls.Add(Me.web_ButtonGetWeb)
        Me.TabPageWebServer.Controls.Add(Me.web_LabelServerAdd)
        Me.TabPageWebServer.Location = New System.Drawing.Point(4, 25)
        Me.TabPageWebServer.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageWebServer.Name = "TabPageWebServer"
        Me.TabPageWebServer.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageWebServer.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageWebServer.TabIndex = 7
        Me.TabPageWebServer.Text = "Web Server"
        Me.TabPageWebServer.UseVisualStyleBackColor = True
        '
        'web_ComboBoxFpAuth
        '
        Me.web_ComboBoxFpAuth.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.web_ComboBoxFpAuth.FormattingEnabled = True
        Me.web_ComboBoxFpAuth.Items.AddRange(New Object() {"Local", "Web+Local", "Web"})
        Me.web_ComboBoxFpAuth.Location = New System.Drawing.Point(355, 94)
        Me.web_ComboBoxFpAuth.Margin = New System.Windows.Forms.Padding(4)
        Me.web_ComboBoxFpAuth.Name = "web_ComboBoxFpAuth"
        Me.web_ComboBoxFpAuth.Size = New System.Drawing.Size(160, 24)
        Me.web_ComboBoxFpAuth.TabIndex = 33
        '
        'web_CheckedCacheUsers
        '
        Me.web_CheckedCacheUsers.AutoSize = True
        Me.web_CheckedCacheUsers.Location = New System.Drawing.Point(211, 130)
        Me.web_CheckedCacheUsers.Margin = New System.Windows.Forms.Padding(4)
        Me.web_CheckedCacheUsers.Name = "web_CheckedCacheUsers"
        Me.web_CheckedCacheUsers.Size = New System.Drawing.Size(111, 21)
        Me.web_CheckedCacheUsers.TabIndex = 32
        Me.web_CheckedCacheUsers.Text = "Cache Users"
        Me.web_CheckedCacheUsers.UseVisualStyleBackColor = True
        '
        'web_LabelFpAuth
        '
        Me.web_LabelFpAuth.AutoSize = True
        Me.web_LabelFpAuth.Location = New System.Drawing.Point(207, 97)
        Me.web_LabelFpAuth.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.web_LabelFpAuth.Name = "web_LabelFpAuth"
        Me.web_LabelFpAuth.Size = New System.Drawing.Size(142, 17)
        Me.web_LabelFpAuth.TabIndex = 31
        Me.web_LabelFpAuth.Text = "Finger Authentication"
        '
        'web_CheckedBxEnableProxy
        '
        Me.web_CheckedBxEnableProxy.AutoSize = True
        Me.web_CheckedBxEnableProxy.Location = New System.Drawing.Point(17, 50)
        Me.web_CheckedBxEnableProxy.Margin = New System.Windows.Forms.Padding(4)
        Me.web_CheckedBxEnableProxy.Name = "web_CheckedBxEnableProxy"
        Me.web_CheckedBxEnableProxy.Size = New System.Drawing.Size(113, 21)
        Me.web_CheckedBxEnableProxy.TabIndex = 29
        Me.web_CheckedBxEnableProxy.Text = "Enable Proxy"
        Me.web_CheckedBxEnableProxy.UseVisualStyleBackColor = True
        '
        'web_CheckedBxEnable
        '
        Me.web_CheckedBxEnable.AutoSize = True
        Me.web_CheckedBxEnable.Location = New System.Drawing.Point(17, 21)
        Me.web_CheckedBxEnable.Margin = New System.Windows.Forms.Padding(4)
        Me.web_CheckedBxEnable.Name = "web_CheckedBxEnable"
        Me.web_CheckedBxEnable.Size = New System.Drawing.Size(151, 21)
        Me.web_CheckedBxEnable.TabIndex = 28
        Me.web_CheckedBxEnable.Text = "Enable Web server"
        Me.web_CheckedBxEnable.UseVisualStyleBackColor = True
        '
        'web_TextBoxProxyPort
        '
        Me.web_TextBoxProxyPort.Location = New System.Drawing.Point(617, 53)
        Me.web_TextBoxProxyPort.Margin = New System.Windows.Forms.Padding(4)
        Me.web_TextBoxProxyPort.Name = "web_TextBoxProxyPort"
        Me.web_TextBoxProxyPort.Size = New System.Drawing.Size(55, 22)
        Me.web_TextBoxProxyPort.TabIndex = 18
        '
        'web_TextBoxProxyIp
        '
        Me.web_TextBoxProxyIp.Location = New System.Drawing.Point(355, 53)
        Me.web_TextBoxProxyIp.Margin = New System.Windows.Forms.Padding(4)
        Me.web_TextBoxProxyIp.Name = "web_TextBoxProxyIp"
        Me.web_TextBoxProxyIp.Size = New System.Drawing.Size(253, 22)
        Me.web_TextBoxProxyIp.TabIndex = 15
        '
        'web_TextBoxServerAdd
        '
        Me.web_TextBoxServerAdd.Location = New System.Drawing.Point(355, 17)
        Me.web_TextBoxServerAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.web_TextBoxServerAdd.Name = "web_TextBoxServerAdd"
        Me.web_TextBoxServerAdd.Size = New System.Drawing.Size(317, 22)
        Me.web_TextBoxServerAdd.TabIndex = 1
        '
        'web_LabelProxyAdd
        '
        Me.web_LabelProxyAdd.AutoSize = True
        Me.web_LabelProxyAdd.Location = New System.Drawing.Point(207, 52)
        Me.web_LabelProxyAdd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.web_LabelProxyAdd.Name = "web_LabelProxyAdd"
        Me.web_LabelProxyAdd.Size = New System.Drawing.Size(99, 17)
        Me.web_LabelProxyAdd.TabIndex = 12
        Me.web_LabelProxyAdd.Text = "Proxy Address"
        '
        'web_ButtonSetWeb
        '
        Me.web_ButtonSetWeb.Location = New System.Drawing.Point(779, 53)
        Me.web_ButtonSetWeb.Margin = New System.Windows.Forms.Padding(4)
        Me.web_ButtonSetWeb.Name = "web_ButtonSetWeb"
        Me.web_ButtonSetWeb.Size = New System.Drawing.Size(189, 28)
        Me.web_ButtonSetWeb.TabIndex = 9
        Me.web_ButtonSetWeb.Text = "Set Web Server Settings"
        Me.web_ButtonSetWeb.UseVisualStyleBackColor = True
        '
        'web_ButtonGetWeb
        '
        Me.web_ButtonGetWeb.Location = New System.Drawing.Point(779, 17)
        Me.web_ButtonGetWeb.Margin = New System.Windows.Forms.Padding(4)
        Me.web_ButtonGetWeb.Name = "web_ButtonGetWeb"
        Me.web_ButtonGetWeb.Size = New System.Drawing.Size(189, 28)
        Me.web_ButtonGetWeb.TabIndex = 8
        Me.web_ButtonGetWeb.Text = "Get Web Server Settings"
        Me.web_ButtonGetWeb.UseVisualStyleBackColor = True
        '
        'web_LabelServerAdd
        '
        Me.web_LabelServerAdd.AutoSize = True
        Me.web_LabelServerAdd.Location = New System.Drawing.Point(207, 21)
        Me.web_LabelServerAdd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.web_LabelServerAdd.Name = "web_LabelServerAdd"
        Me.web_LabelServerAdd.Size = New System.Drawing.Size(139, 17)
        Me.web_LabelServerAdd.TabIndex = 0
        Me.web_LabelServerAdd.Text = "Web Server Address"
        '
        'TabPageGPRS
        '
        Me.TabPageGPRS.Controls.Add(Me.gprs_ButtonSetGPRS)
        Me.TabPageGPRS.Controls.Add(Me.gprs_ButtonGetGPRS)
        Me.TabPageGPRS.Controls.Add(Me.gprs_TextBoxPass)
        Me.TabPageGPRS.Controls.Add(Me.gprs_TextBoxUserName)
        Me.TabPageGPRS.Controls.Add(Me.gprs_TextBoxAccessNo)
        Me.TabPageGPRS.Controls.Add(Me.gprs_TextBoxAPNname)
        Me.TabPageGPRS.Controls.Add(Me.grps_LabelPass)
        Me.TabPageGPRS.Controls.Add(Me.gprs_LabelUserName)
        Me.TabPageGPRS.Controls.Add(Me.gprs_LabelAccessNo)
        Me.TabPageGPRS.Controls.Add(Me.gprs_LabelAPNName)
        Me.TabPageGPRS.Location = New System.Drawing.Point(4, 25)
        Me.TabPageGPRS.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageGPRS.Name = "TabPageGPRS"
        Me.TabPageGPRS.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageGPRS.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageGPRS.TabIndex = 8
        Me.TabPageGPRS.Text = "GPRS Settings"
        Me.TabPageGPRS.UseVisualStyleBackColor = True
        '
        'gprs_ButtonSetGPRS
        '
        Me.gprs_ButtonSetGPRS.Location = New System.Drawing.Point(797, 58)
        Me.gprs_ButtonSetGPRS.Margin = New System.Windows.Forms.Padding(4)
        Me.gprs_ButtonSetGPRS.Name = "gprs_ButtonSetGPRS"
        Me.gprs_ButtonSetGPRS.Size = New System.Drawing.Size(189, 28)
        Me.gprs_ButtonSetGPRS.TabIndex = 11
        Me.gprs_ButtonSetGPRS.Text = "Set GPRS Settings"
        Me.gprs_ButtonSetGPRS.UseVisualStyleBackColor = True
        '
        'gprs_ButtonGetGPRS
        '
        Me.gprs_ButtonGetGPRS.Location = New System.Drawing.Point(797, 22)
        Me.gprs_ButtonGetGPRS.Margin = New System.Windows.Forms.Padding(4)
        Me.gprs_ButtonGetGPRS.Name = "gprs_ButtonGetGPRS"
        Me.gprs_ButtonGetGPRS.Size = New System.Drawing.Size(189, 28)
        Me.gprs_ButtonGetGPRS.TabIndex = 10
        Me.gprs_ButtonGetGPRS.Text = "Get GPRS Settings"
        Me.gprs_ButtonGetGPRS.UseVisualStyleBackColor = True
        '
        'gprs_TextBoxPass
        '
        Me.gprs_TextBoxPass.Location = New System.Drawing.Point(445, 59)
        Me.gprs_TextBoxPass.Margin = New System.Windows.Forms.Padding(4)
        Me.gprs_TextBoxPass.Name = "gprs_TextBoxPass"
        Me.gprs_TextBoxPass.Size = New System.Drawing.Size(220, 22)
        Me.gprs_TextBoxPass.TabIndex = 7
        '
        'gprs_TextBoxUserName
        '
        Me.gprs_TextBoxUserName.Location = New System.Drawing.Point(445, 23)
        Me.gprs_TextBoxUserName.Margin = New System.Windows.Forms.Padding(4)
        Me.gprs_TextBoxUserName.Name = "gprs_TextBoxUserName"
        Me.gprs_TextBoxUserName.Size = New System.Drawing.Size(220, 22)
        Me.gprs_TextBoxUserName.TabIndex = 6
        '
        'gprs_TextBoxAccessNo
        '
        Me.gprs_TextBoxAccessNo.Location = New System.Drawing.Point(117, 59)
        Me.gprs_TextBoxAccessNo.Margin = New System.Windows.Forms.Padding(4)
        Me.gprs_TextBoxAccessNo.Name = "gprs_TextBoxAccessNo"
        Me.gprs_TextBoxAccessNo.Size = New System.Drawing.Size(220, 22)
        Me.gprs_TextBoxAccessNo.TabIndex = 5
        '
        'gprs_TextBoxAPNname
        '
        Me.gprs_TextBoxAPNname.Location = New System.Drawing.Point(117, 23)
        Me.gprs_TextBoxAPNname.Margin = New System.Windows.Forms.Padding(4)
        Me.gprs_TextBoxAPNname.Name = "gprs_TextBoxAPNname"
        Me.gprs_TextBoxAPNname.Size = New System.Drawing.Size(220, 22)
        Me.gprs_TextBoxAPNname.TabIndex = 4
        '
        'grps_LabelPass
        '
        Me.grps_LabelPass.AutoSize = True
        Me.grps_LabelPass.Location = New System.Drawing.Point(347, 64)
        Me.grps_LabelPass.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.grps_LabelPass.Name = "grps_LabelPass"
        Me.grps_LabelPass.Size = New System.Drawing.Size(69, 17)
        Me.grps_LabelPass.TabIndex = 3
        Me.grps_LabelPass.Text = "Password"
        '
        'gprs_LabelUserName
        '
        Me.gprs_LabelUserName.AutoSize = True
        Me.gprs_LabelUserName.Location = New System.Drawing.Point(347, 28)
        Me.gprs_LabelUserName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.gprs_LabelUserName.Name = "gprs_LabelUserName"
        Me.gprs_LabelUserName.Size = New System.Drawing.Size(79, 17)
        Me.gprs_LabelUserName.TabIndex = 2
        Me.gprs_LabelUserName.Text = "User Name"
        '
        'gprs_LabelAccessNo
        '
        Me.gprs_LabelAccessNo.AutoSize = True
        Me.gprs_LabelAccessNo.Location = New System.Drawing.Point(19, 64)
        Me.gprs_LabelAccessNo.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.gprs_LabelAccessNo.Name = "gprs_LabelAccessNo"
        Me.gprs_LabelAccessNo.Size = New System.Drawing.Size(75, 17)
        Me.gprs_LabelAccessNo.TabIndex = 1
        Me.gprs_LabelAccessNo.Text = "Access No"
        '
        'gprs_LabelAPNName
        '
        Me.gprs_LabelAPNName.AutoSize = True
        Me.gprs_LabelAPNName.Location = New System.Drawing.Point(17, 28)
        Me.gprs_LabelAPNName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.gprs_LabelAPNName.Name = "gprs_LabelAPNName"
        Me.gprs_LabelAPNName.Size = New System.Drawing.Size(77, 17)
        Me.gprs_LabelAPNName.TabIndex = 0
        Me.gprs_LabelAPNName.Text = "APN Name"
        '
        'TabPageWifi
        '
        Me.TabPageWifi.Controls.Add(Me.txtWifiSecurity)
        Me.TabPageWifi.Controls.Add(Me.Label7)
        Me.TabPageWifi.Controls.Add(Me.txtWiFiStatus)
        Me.TabPageWifi.Controls.Add(Me.Label2)
        Me.TabPageWifi.Controls.Add(Me.btnDisableWifi)
        Me.TabPageWifi.Controls.Add(Me.btnEnableWifi)
        Me.TabPageWifi.Controls.Add(Me.btnSetWifi)
        Me.TabPageWifi.Controls.Add(Me.btnGetWifi)
        Me.TabPageWifi.Controls.Add(Me.txtWifiPassword)
        Me.TabPageWifi.Controls.Add(Me.txtWifiSSID)
        Me.TabPageWifi.Controls.Add(Me.Label5)
        Me.TabPageWifi.Controls.Add(Me.Label6)
        Me.TabPageWifi.Location = New System.Drawing.Point(4, 25)
        Me.TabPageWifi.Margin = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPageWifi.Name = "TabPageWifi"
        Me.TabPageWifi.Padding = New System.Windows.Forms.Padding(3, 2, 3, 2)
        Me.TabPageWifi.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageWifi.TabIndex = 13
        Me.TabPageWifi.Text = "Wifi Settings"
        Me.TabPageWifi.UseVisualStyleBackColor = True
        '
        'txtWiFiStatus
        '
        Me.txtWiFiStatus.Enabled = False
        Me.txtWiFiStatus.Location = New System.Drawing.Point(139, 112)
        Me.txtWiFiStatus.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWiFiStatus.Name = "txtWiFiStatus"
        Me.txtWiFiStatus.Size = New System.Drawing.Size(220, 22)
        Me.txtWiFiStatus.TabIndex = 25
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(40, 117)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(48, 17)
        Me.Label2.TabIndex = 24
        Me.Label2.Text = "Status"
        '
        'btnDisableWifi
        '
        Me.btnDisableWifi.Location = New System.Drawing.Point(415, 142)
        Me.btnDisableWifi.Margin = New System.Windows.Forms.Padding(4)
        Me.btnDisableWifi.Name = "btnDisableWifi"
        Me.btnDisableWifi.Size = New System.Drawing.Size(189, 28)
        Me.btnDisableWifi.TabIndex = 23
        Me.btnDisableWifi.Text = "Disable Wifi"
        Me.btnDisableWifi.UseVisualStyleBackColor = True
        '
        'btnEnableWifi
        '
        Me.btnEnableWifi.Location = New System.Drawing.Point(415, 106)
        Me.btnEnableWifi.Margin = New System.Windows.Forms.Padding(4)
        Me.btnEnableWifi.Name = "btnEnableWifi"
        Me.btnEnableWifi.Size = New System.Drawing.Size(189, 28)
        Me.btnEnableWifi.TabIndex = 22
        Me.btnEnableWifi.Text = "Enable Wifi"
        Me.btnEnableWifi.UseVisualStyleBackColor = True
        '
        'btnSetWifi
        '
        Me.btnSetWifi.Location = New System.Drawing.Point(415, 70)
        Me.btnSetWifi.Margin = New System.Windows.Forms.Padding(4)
        Me.btnSetWifi.Name = "btnSetWifi"
        Me.btnSetWifi.Size = New System.Drawing.Size(189, 28)
        Me.btnSetWifi.TabIndex = 21
        Me.btnSetWifi.Text = "Set Wifi Settings"
        Me.btnSetWifi.UseVisualStyleBackColor = True
        '
        'btnGetWifi
        '
        Me.btnGetWifi.Location = New System.Drawing.Point(415, 34)
        Me.btnGetWifi.Margin = New System.Windows.Forms.Padding(4)
        Me.btnGetWifi.Name = "btnGetWifi"
        Me.btnGetWifi.Size = New System.Drawing.Size(189, 28)
        Me.btnGetWifi.TabIndex = 20
        Me.btnGetWifi.Text = "Get Wifi Settings"
        Me.btnGetWifi.UseVisualStyleBackColor = True
        '
        'txtWifiPassword
        '
        Me.txtWifiPassword.Location = New System.Drawing.Point(139, 76)
        Me.txtWifiPassword.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWifiPassword.Name = "txtWifiPassword"
        Me.txtWifiPassword.Size = New System.Drawing.Size(220, 22)
        Me.txtWifiPassword.TabIndex = 17
        '
        'txtWifiSSID
        '
        Me.txtWifiSSID.Location = New System.Drawing.Point(139, 39)
        Me.txtWifiSSID.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWifiSSID.Name = "txtWifiSSID"
        Me.txtWifiSSID.Size = New System.Drawing.Size(220, 22)
        Me.txtWifiSSID.TabIndex = 16
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(40, 81)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(69, 17)
        Me.Label5.TabIndex = 13
        Me.Label5.Text = "Password"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(37, 46)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(39, 17)
        Me.Label6.TabIndex = 12
        Me.Label6.Text = "SSID"
        '
        'TabPageDeviceSet
        '
        Me.TabPageDeviceSet.Controls.Add(Me.device_ComboBoxCardReaderType)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelCardReaderType)
        Me.TabPageDeviceSet.Controls.Add(Me.device_TextBoxDevId)
        Me.TabPageDeviceSet.Controls.Add(Me.device_TextBoxFpMatchTh)
        Me.TabPageDeviceSet.Controls.Add(Me.device_TextBoxPunchInterval)
        Me.TabPageDeviceSet.Controls.Add(Me.device_TextBoxDoorOpenTime)
        Me.TabPageDeviceSet.Controls.Add(Me.device_TextBoxShutDownWait)
        Me.TabPageDeviceSet.Controls.Add(Me.device_TextBoxLCDwait)
        Me.TabPageDeviceSet.Controls.Add(Me.device_TextBoxSrwait)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelDevId)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelMatchTh)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelPunchTime)
        Me.TabPageDeviceSet.Controls.Add(Me.device_CheckBoxEnablePassback)
        Me.TabPageDeviceSet.Controls.Add(Me.device_ComboBoxWdLen)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelWdLen)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelDoorOPenTime)
        Me.TabPageDeviceSet.Controls.Add(Me.device_ComboBoxWeigandIP)
        Me.TabPageDeviceSet.Controls.Add(Me.device_ComboBoxWdOp)
        Me.TabPageDeviceSet.Controls.Add(Me.device_ComboBoxRedLED)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelWeigandIp)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelWdOp)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelRedLED)
        Me.TabPageDeviceSet.Controls.Add(Me.device_CheckBoxEnableGPRS)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelShutDown)
        Me.TabPageDeviceSet.Controls.Add(Me.device_ButtonSetDevice)
        Me.TabPageDeviceSet.Controls.Add(Me.device_ButtonGetDevice)
        Me.TabPageDeviceSet.Controls.Add(Me.device_ComboBoxAudio)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelLCD)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelSswait)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelAudioLvl)
        Me.TabPageDeviceSet.Controls.Add(Me.device_LabelGRPS)
        Me.TabPageDeviceSet.Location = New System.Drawing.Point(4, 25)
        Me.TabPageDeviceSet.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageDeviceSet.Name = "TabPageDeviceSet"
        Me.TabPageDeviceSet.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageDeviceSet.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageDeviceSet.TabIndex = 9
        Me.TabPageDeviceSet.Text = "Device Settings"
        Me.TabPageDeviceSet.UseVisualStyleBackColor = True
        '
        'device_ComboBoxCardReaderType
        '
        Me.device_ComboBoxCardReaderType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.device_ComboBoxCardReaderType.FormattingEnabled = True
        Me.device_ComboBoxCardReaderType.Location = New System.Drawing.Point(701, 156)
        Me.device_ComboBoxCardReaderType.Margin = New System.Windows.Forms.Padding(4)
        Me.device_ComboBoxCardReaderType.Name = "device_ComboBoxCardReaderType"
        Me.device_ComboBoxCardReaderType.Size = New System.Drawing.Size(139, 24)
        Me.device_ComboBoxCardReaderType.TabIndex = 53
        '
        'device_LabelCardReaderType
        '
        Me.device_LabelCardReaderType.AutoSize = True
        Me.device_LabelCardReaderType.Location = New System.Drawing.Point(576, 160)
        Me.device_LabelCardReaderType.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelCardReaderType.Name = "device_LabelCardReaderType"
        Me.device_LabelCardReaderType.Size = New System.Drawing.Size(125, 17)
        Me.device_LabelCardReaderType.TabIndex = 52
        Me.device_LabelCardReaderType.Text = "Card Reader Type"
        '
        'device_TextBoxDevId
        '
        Me.device_TextBoxDevId.Location = New System.Drawing.Point(655, 122)
        Me.device_TextBoxDevId.Margin = New System.Windows.Forms.Padding(4)
        Me.device_TextBoxDevId.Name = "device_TextBoxDevId"
        Me.device_TextBoxDevId.Size = New System.Drawing.Size(185, 22)
        Me.device_TextBoxDevId.TabIndex = 51
        '
        'device_TextBoxFpMatchTh
        '
        Me.device_TextBoxFpMatchTh.Location = New System.Drawing.Point(781, 86)
        Me.device_TextBoxFpMatchTh.Margin = New System.Windows.Forms.Padding(4)
        Me.device_TextBoxFpMatchTh.Name = "device_TextBoxFpMatchTh"
        Me.device_TextBoxFpMatchTh.Size = New System.Drawing.Size(59, 22)
        Me.device_TextBoxFpMatchTh.TabIndex = 49
        '
        'device_TextBoxPunchInterval
        '
        Me.device_TextBoxPunchInterval.Location = New System.Drawing.Point(781, 52)
        Me.device_TextBoxPunchInterval.Margin = New System.Windows.Forms.Padding(4)
        Me.device_TextBoxPunchInterval.Name = "device_TextBoxPunchInterval"
        Me.device_TextBoxPunchInterval.Size = New System.Drawing.Size(59, 22)
        Me.device_TextBoxPunchInterval.TabIndex = 47
        '
        'device_TextBoxDoorOpenTime
        '
        Me.device_TextBoxDoorOpenTime.Location = New System.Drawing.Point(456, 123)
        Me.device_TextBoxDoorOpenTime.Margin = New System.Windows.Forms.Padding(4)
        Me.device_TextBoxDoorOpenTime.Name = "device_TextBoxDoorOpenTime"
        Me.device_TextBoxDoorOpenTime.Size = New System.Drawing.Size(105, 22)
        Me.device_TextBoxDoorOpenTime.TabIndex = 40
        '
        'device_TextBoxShutDownWait
        '
        Me.device_TextBoxShutDownWait.Location = New System.Drawing.Point(177, 156)
        Me.device_TextBoxShutDownWait.Margin = New System.Windows.Forms.Padding(4)
        Me.device_TextBoxShutDownWait.Name = "device_TextBoxShutDownWait"
        Me.device_TextBoxShutDownWait.Size = New System.Drawing.Size(105, 22)
        Me.device_TextBoxShutDownWait.TabIndex = 15
        '
        'device_TextBoxLCDwait
        '
        Me.device_TextBoxLCDwait.Location = New System.Drawing.Point(177, 122)
        Me.device_TextBoxLCDwait.Margin = New System.Windows.Forms.Padding(4)
        Me.device_TextBoxLCDwait.Name = "device_TextBoxLCDwait"
        Me.device_TextBoxLCDwait.Size = New System.Drawing.Size(105, 22)
        Me.device_TextBoxLCDwait.TabIndex = 7
        '
        'device_TextBoxSrwait
        '
        Me.device_TextBoxSrwait.Location = New System.Drawing.Point(177, 86)
        Me.device_TextBoxSrwait.Margin = New System.Windows.Forms.Padding(4)
        Me.device_TextBoxSrwait.Name = "device_TextBoxSrwait"
        Me.device_TextBoxSrwait.Size = New System.Drawing.Size(105, 22)
        Me.device_TextBoxSrwait.TabIndex = 6
        '
        'device_LabelDevId
        '
        Me.device_LabelDevId.AutoSize = True
        Me.device_LabelDevId.Location = New System.Drawing.Point(576, 127)
        Me.device_LabelDevId.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelDevId.Name = "device_LabelDevId"
        Me.device_LabelDevId.Size = New System.Drawing.Size(66, 17)
        Me.device_LabelDevId.TabIndex = 50
        Me.device_LabelDevId.Text = "Device Id"
        '
        'device_LabelMatchTh
        '
        Me.device_LabelMatchTh.AutoSize = True
        Me.device_LabelMatchTh.Location = New System.Drawing.Point(576, 91)
        Me.device_LabelMatchTh.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelMatchTh.Name = "device_LabelMatchTh"
        Me.device_LabelMatchTh.Size = New System.Drawing.Size(186, 17)
        Me.device_LabelMatchTh.TabIndex = 48
        Me.device_LabelMatchTh.Text = "Fingerprint Match Threshold"
        '
        'device_LabelPunchTime
        '
        Me.device_LabelPunchTime.AutoSize = True
        Me.device_LabelPunchTime.Location = New System.Drawing.Point(576, 57)
        Me.device_LabelPunchTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelPunchTime.Name = "device_LabelPunchTime"
        Me.device_LabelPunchTime.Size = New System.Drawing.Size(195, 17)
        Me.device_LabelPunchTime.TabIndex = 46
        Me.device_LabelPunchTime.Text = "Minimum Punch Interval (Sec)"
        '
        'device_CheckBoxEnablePassback
        '
        Me.device_CheckBoxEnablePassback.AutoSize = True
        Me.device_CheckBoxEnablePassback.Location = New System.Drawing.Point(576, 18)
        Me.device_CheckBoxEnablePassback.Margin = New System.Windows.Forms.Padding(4)
        Me.device_CheckBoxEnablePassback.Name = "device_CheckBoxEnablePassback"
        Me.device_CheckBoxEnablePassback.Size = New System.Drawing.Size(123, 21)
        Me.device_CheckBoxEnablePassback.TabIndex = 45
        Me.device_CheckBoxEnablePassback.Text = "Anti Pass back"
        Me.device_CheckBoxEnablePassback.UseVisualStyleBackColor = True
        '
        'device_ComboBoxWdLen
        '
        Me.device_ComboBoxWdLen.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.device_ComboBoxWdLen.FormattingEnabled = True
        Me.device_ComboBoxWdLen.Items.AddRange(New Object() {"26", "32", "34"})
        Me.device_ComboBoxWdLen.Location = New System.Drawing.Point(456, 158)
        Me.device_ComboBoxWdLen.Margin = New System.Windows.Forms.Padding(4)
        Me.device_ComboBoxWdLen.Name = "device_ComboBoxWdLen"
        Me.device_ComboBoxWdLen.Size = New System.Drawing.Size(105, 24)
        Me.device_ComboBoxWdLen.TabIndex = 44
        '
        'device_LabelWdLen
        '
        Me.device_LabelWdLen.AutoSize = True
        Me.device_LabelWdLen.Location = New System.Drawing.Point(303, 161)
        Me.device_LabelWdLen.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelWdLen.Name = "device_LabelWdLen"
        Me.device_LabelWdLen.Size = New System.Drawing.Size(141, 17)
        Me.device_LabelWdLen.TabIndex = 30
        Me.device_LabelWdLen.Text = "Weigand Format (bit)"
        '
        'device_LabelDoorOPenTime
        '
        Me.device_LabelDoorOPenTime.AutoSize = True
        Me.device_LabelDoorOPenTime.Location = New System.Drawing.Point(303, 126)
        Me.device_LabelDoorOPenTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelDoorOPenTime.Name = "device_LabelDoorOPenTime"
        Me.device_LabelDoorOPenTime.Size = New System.Drawing.Size(149, 17)
        Me.device_LabelDoorOPenTime.TabIndex = 29
        Me.device_LabelDoorOPenTime.Text = "Door Open Time (sec)"
        '
        'device_ComboBoxWeigandIP
        '
        Me.device_ComboBoxWeigandIP.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.device_ComboBoxWeigandIP.FormattingEnabled = True
        Me.device_ComboBoxWeigandIP.Items.AddRange(New Object() {"Disable", "Card", "UserId"})
        Me.device_ComboBoxWeigandIP.Location = New System.Drawing.Point(456, 87)
        Me.device_ComboBoxWeigandIP.Margin = New System.Windows.Forms.Padding(4)
        Me.device_ComboBoxWeigandIP.Name = "device_ComboBoxWeigandIP"
        Me.device_ComboBoxWeigandIP.Size = New System.Drawing.Size(105, 24)
        Me.device_ComboBoxWeigandIP.TabIndex = 24
        '
        'device_ComboBoxWdOp
        '
        Me.device_ComboBoxWdOp.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.device_ComboBoxWdOp.FormattingEnabled = True
        Me.device_ComboBoxWdOp.Items.AddRange(New Object() {"Disable", "Card", "UserId"})
        Me.device_ComboBoxWdOp.Location = New System.Drawing.Point(456, 52)
        Me.device_ComboBoxWdOp.Margin = New System.Windows.Forms.Padding(4)
        Me.device_ComboBoxWdOp.Name = "device_ComboBoxWdOp"
        Me.device_ComboBoxWdOp.Size = New System.Drawing.Size(105, 24)
        Me.device_ComboBoxWdOp.TabIndex = 23
        '
        'device_ComboBoxRedLED
        '
        Me.device_ComboBoxRedLED.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.device_ComboBoxRedLED.FormattingEnabled = True
        Me.device_ComboBoxRedLED.Items.AddRange(New Object() {"On Power", "On Reject", "Always Off"})
        Me.device_ComboBoxRedLED.Location = New System.Drawing.Point(456, 15)
        Me.device_ComboBoxRedLED.Margin = New System.Windows.Forms.Padding(4)
        Me.device_ComboBoxRedLED.Name = "device_ComboBoxRedLED"
        Me.device_ComboBoxRedLED.Size = New System.Drawing.Size(105, 24)
        Me.device_ComboBoxRedLED.TabIndex = 22
        '
        'device_LabelWeigandIp
        '
        Me.device_LabelWeigandIp.AutoSize = True
        Me.device_LabelWeigandIp.Location = New System.Drawing.Point(303, 91)
        Me.device_LabelWeigandIp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelWeigandIp.Name = "device_LabelWeigandIp"
        Me.device_LabelWeigandIp.Size = New System.Drawing.Size(99, 17)
        Me.device_LabelWeigandIp.TabIndex = 21
        Me.device_LabelWeigandIp.Text = "Weigand Input"
        '
        'device_LabelWdOp
        '
        Me.device_LabelWdOp.AutoSize = True
        Me.device_LabelWdOp.Location = New System.Drawing.Point(303, 57)
        Me.device_LabelWdOp.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelWdOp.Name = "device_LabelWdOp"
        Me.device_LabelWdOp.Size = New System.Drawing.Size(111, 17)
        Me.device_LabelWdOp.TabIndex = 20
        Me.device_LabelWdOp.Text = "Weigand Output"
        '
        'device_LabelRedLED
        '
        Me.device_LabelRedLED.AutoSize = True
        Me.device_LabelRedLED.Location = New System.Drawing.Point(303, 18)
        Me.device_LabelRedLED.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelRedLED.Name = "device_LabelRedLED"
        Me.device_LabelRedLED.Size = New System.Drawing.Size(65, 17)
        Me.device_LabelRedLED.TabIndex = 19
        Me.device_LabelRedLED.Text = "Red LED"
        '
        'device_CheckBoxEnableGPRS
        '
        Me.device_CheckBoxEnableGPRS.AutoSize = True
        Me.device_CheckBoxEnableGPRS.Location = New System.Drawing.Point(181, 17)
        Me.device_CheckBoxEnableGPRS.Margin = New System.Windows.Forms.Padding(4)
        Me.device_CheckBoxEnableGPRS.Name = "device_CheckBoxEnableGPRS"
        Me.device_CheckBoxEnableGPRS.Size = New System.Drawing.Size(18, 17)
        Me.device_CheckBoxEnableGPRS.TabIndex = 18
        Me.device_CheckBoxEnableGPRS.UseVisualStyleBackColor = True
        '
        'device_LabelShutDown
        '
        Me.device_LabelShutDown.AutoSize = True
        Me.device_LabelShutDown.Location = New System.Drawing.Point(15, 161)
        Me.device_LabelShutDown.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelShutDown.Name = "device_LabelShutDown"
        Me.device_LabelShutDown.Size = New System.Drawing.Size(143, 17)
        Me.device_LabelShutDown.TabIndex = 14
        Me.device_LabelShutDown.Text = "ShutDown Time (min)"
        '
        'device_ButtonSetDevice
        '
        Me.device_ButtonSetDevice.Location = New System.Drawing.Point(857, 48)
        Me.device_ButtonSetDevice.Margin = New System.Windows.Forms.Padding(4)
        Me.device_ButtonSetDevice.Name = "device_ButtonSetDevice"
        Me.device_ButtonSetDevice.Size = New System.Drawing.Size(183, 28)
        Me.device_ButtonSetDevice.TabIndex = 13
        Me.device_ButtonSetDevice.Text = "Set Device Settings"
        Me.device_ButtonSetDevice.UseVisualStyleBackColor = True
        '
        'device_ButtonGetDevice
        '
        Me.device_ButtonGetDevice.Location = New System.Drawing.Point(857, 12)
        Me.device_ButtonGetDevice.Margin = New System.Windows.Forms.Padding(4)
        Me.device_ButtonGetDevice.Name = "device_ButtonGetDevice"
        Me.device_ButtonGetDevice.Size = New System.Drawing.Size(183, 28)
        Me.device_ButtonGetDevice.TabIndex = 12
        Me.device_ButtonGetDevice.Text = "Get Device Settings"
        Me.device_ButtonGetDevice.UseVisualStyleBackColor = True
        '
        'device_ComboBoxAudio
        '
        Me.device_ComboBoxAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.device_ComboBoxAudio.FormattingEnabled = True
        Me.device_ComboBoxAudio.Items.AddRange(New Object() {"Mute", "Low", "Medium", "High"})
        Me.device_ComboBoxAudio.Location = New System.Drawing.Point(177, 52)
        Me.device_ComboBoxAudio.Margin = New System.Windows.Forms.Padding(4)
        Me.device_ComboBoxAudio.Name = "device_ComboBoxAudio"
        Me.device_ComboBoxAudio.Size = New System.Drawing.Size(105, 24)
        Me.device_ComboBoxAudio.TabIndex = 9
        '
        'device_LabelLCD
        '
        Me.device_LabelLCD.AutoSize = True
        Me.device_LabelLCD.Location = New System.Drawing.Point(15, 127)
        Me.device_LabelLCD.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelLCD.Name = "device_LabelLCD"
        Me.device_LabelLCD.Size = New System.Drawing.Size(126, 17)
        Me.device_LabelLCD.TabIndex = 3
        Me.device_LabelLCD.Text = "LCD off Time (min)"
        '
        'device_LabelSswait
        '
        Me.device_LabelSswait.AutoSize = True
        Me.device_LabelSswait.Location = New System.Drawing.Point(15, 91)
        Me.device_LabelSswait.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelSswait.Name = "device_LabelSswait"
        Me.device_LabelSswait.Size = New System.Drawing.Size(163, 17)
        Me.device_LabelSswait.TabIndex = 2
        Me.device_LabelSswait.Text = "Screensaver Time (min) "
        '
        'device_LabelAudioLvl
        '
        Me.device_LabelAudioLvl.AutoSize = True
        Me.device_LabelAudioLvl.Location = New System.Drawing.Point(15, 57)
        Me.device_LabelAudioLvl.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelAudioLvl.Name = "device_LabelAudioLvl"
        Me.device_LabelAudioLvl.Size = New System.Drawing.Size(82, 17)
        Me.device_LabelAudioLvl.TabIndex = 1
        Me.device_LabelAudioLvl.Text = "Audio Level"
        '
        'device_LabelGRPS
        '
        Me.device_LabelGRPS.AutoSize = True
        Me.device_LabelGRPS.Location = New System.Drawing.Point(15, 18)
        Me.device_LabelGRPS.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.device_LabelGRPS.Name = "device_LabelGRPS"
        Me.device_LabelGRPS.Size = New System.Drawing.Size(95, 17)
        Me.device_LabelGRPS.TabIndex = 0
        Me.device_LabelGRPS.Text = "Enable GPRS"
        '
        'TabPageDateTime
        '
        Me.TabPageDateTime.Controls.Add(Me.datetime_ButtonCurrentTime)
        Me.TabPageDateTime.Controls.Add(Me.datetime_ButtonCurrentDt)
        Me.TabPageDateTime.Controls.Add(Me.datetime_ButtonSetTime)
        Me.TabPageDateTime.Controls.Add(Me.datetime_ButtonGetTime)
        Me.TabPageDateTime.Controls.Add(Me.datetime_ButtonSetDate)
        Me.TabPageDateTime.Controls.Add(Me.datetime_ButtonGetDate)
        Me.TabPageDateTime.Controls.Add(Me.datetime_DateTimePickerTime)
        Me.TabPageDateTime.Controls.Add(Me.datetime_DateTimePickerDate)
        Me.TabPageDateTime.Controls.Add(Me.datetime_LabelTime)
        Me.TabPageDateTime.Controls.Add(Me.datetime_LabelDate)
        Me.TabPageDateTime.Location = New System.Drawing.Point(4, 25)
        Me.TabPageDateTime.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageDateTime.Name = "TabPageDateTime"
        Me.TabPageDateTime.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageDateTime.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageDateTime.TabIndex = 10
        Me.TabPageDateTime.Text = "DateTime"
        Me.TabPageDateTime.UseVisualStyleBackColor = True
        '
        'datetime_ButtonCurrentTime
        '
        Me.datetime_ButtonCurrentTime.Location = New System.Drawing.Point(783, 66)
        Me.datetime_ButtonCurrentTime.Margin = New System.Windows.Forms.Padding(4)
        Me.datetime_ButtonCurrentTime.Name = "datetime_ButtonCurrentTime"
        Me.datetime_ButtonCurrentTime.Size = New System.Drawing.Size(240, 28)
        Me.datetime_ButtonCurrentTime.TabIndex = 13
        Me.datetime_ButtonCurrentTime.Text = "Set System's Current Time"
        Me.datetime_ButtonCurrentTime.UseVisualStyleBackColor = True
        '
        'datetime_ButtonCurrentDt
        '
        Me.datetime_ButtonCurrentDt.Location = New System.Drawing.Point(251, 66)
        Me.datetime_ButtonCurrentDt.Margin = New System.Windows.Forms.Padding(4)
        Me.datetime_ButtonCurrentDt.Name = "datetime_ButtonCurrentDt"
        Me.datetime_ButtonCurrentDt.Size = New System.Drawing.Size(240, 28)
        Me.datetime_ButtonCurrentDt.TabIndex = 12
        Me.datetime_ButtonCurrentDt.Text = "Set System's Current Date"
        Me.datetime_ButtonCurrentDt.UseVisualStyleBackColor = True
        '
        'datetime_ButtonSetTime
        '
        Me.datetime_ButtonSetTime.Location = New System.Drawing.Point(907, 31)
        Me.datetime_ButtonSetTime.Margin = New System.Windows.Forms.Padding(4)
        Me.datetime_ButtonSetTime.Name = "datetime_ButtonSetTime"
        Me.datetime_ButtonSetTime.Size = New System.Drawing.Size(116, 28)
        Me.datetime_ButtonSetTime.TabIndex = 11
        Me.datetime_ButtonSetTime.Text = "Set Time"
        Me.datetime_ButtonSetTime.UseVisualStyleBackColor = True
        '
        'datetime_ButtonGetTime
        '
        Me.datetime_ButtonGetTime.Location = New System.Drawing.Point(783, 31)
        Me.datetime_ButtonGetTime.Margin = New System.Windows.Forms.Padding(4)
        Me.datetime_ButtonGetTime.Name = "datetime_ButtonGetTime"
        Me.datetime_ButtonGetTime.Size = New System.Drawing.Size(111, 28)
        Me.datetime_ButtonGetTime.TabIndex = 10
        Me.datetime_ButtonGetTime.Text = "Get Time"
        Me.datetime_ButtonGetTime.UseVisualStyleBackColor = True
        '
        'datetime_ButtonSetDate
        '
        Me.datetime_ButtonSetDate.Location = New System.Drawing.Point(375, 31)
        Me.datetime_ButtonSetDate.Margin = New System.Windows.Forms.Padding(4)
        Me.datetime_ButtonSetDate.Name = "datetime_ButtonSetDate"
        Me.datetime_ButtonSetDate.Size = New System.Drawing.Size(116, 28)
        Me.datetime_ButtonSetDate.TabIndex = 9
        Me.datetime_ButtonSetDate.Text = "Set Date"
        Me.datetime_ButtonSetDate.UseVisualStyleBackColor = True
        '
        'datetime_ButtonGetDate
        '
        Me.datetime_ButtonGetDate.Location = New System.Drawing.Point(251, 31)
        Me.datetime_ButtonGetDate.Margin = New System.Windows.Forms.Padding(4)
        Me.datetime_ButtonGetDate.Name = "datetime_ButtonGetDate"
        Me.datetime_ButtonGetDate.Size = New System.Drawing.Size(111, 28)
        Me.datetime_ButtonGetDate.TabIndex = 8
        Me.datetime_ButtonGetDate.Text = "Get Date"
        Me.datetime_ButtonGetDate.UseVisualStyleBackColor = True
        '
        'datetime_DateTimePickerTime
        '
        Me.datetime_DateTimePickerTime.CustomFormat = "HH:mm:ss"
        Me.datetime_DateTimePickerTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.datetime_DateTimePickerTime.Location = New System.Drawing.Point(617, 32)
        Me.datetime_DateTimePickerTime.Margin = New System.Windows.Forms.Padding(4)
        Me.datetime_DateTimePickerTime.Name = "datetime_DateTimePickerTime"
        Me.datetime_DateTimePickerTime.ShowUpDown = True
        Me.datetime_DateTimePickerTime.Size = New System.Drawing.Size(144, 22)
        Me.datetime_DateTimePickerTime.TabIndex = 7
        '
        'datetime_DateTimePickerDate
        '
        Me.datetime_DateTimePickerDate.CustomFormat = "yyyy-MM-dd"
        Me.datetime_DateTimePickerDate.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.datetime_DateTimePickerDate.Location = New System.Drawing.Point(85, 32)
        Me.datetime_DateTimePickerDate.Margin = New System.Windows.Forms.Padding(4)
        Me.datetime_DateTimePickerDate.Name = "datetime_DateTimePickerDate"
        Me.datetime_DateTimePickerDate.Size = New System.Drawing.Size(144, 22)
        Me.datetime_DateTimePickerDate.TabIndex = 6
        '
        'datetime_LabelTime
        '
        Me.datetime_LabelTime.AutoSize = True
        Me.datetime_LabelTime.Location = New System.Drawing.Point(559, 37)
        Me.datetime_LabelTime.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.datetime_LabelTime.Name = "datetime_LabelTime"
        Me.datetime_LabelTime.Size = New System.Drawing.Size(39, 17)
        Me.datetime_LabelTime.TabIndex = 5
        Me.datetime_LabelTime.Text = "Time"
        '
        'datetime_LabelDate
        '
        Me.datetime_LabelDate.AutoSize = True
        Me.datetime_LabelDate.Location = New System.Drawing.Point(27, 37)
        Me.datetime_LabelDate.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.datetime_LabelDate.Name = "datetime_LabelDate"
        Me.datetime_LabelDate.Size = New System.Drawing.Size(38, 17)
        Me.datetime_LabelDate.TabIndex = 4
        Me.datetime_LabelDate.Text = "Date"
        '
        'TabPageSysInfo
        '
        Me.TabPageSysInfo.Controls.Add(Me.sysinfo_btnLockDoor)
        Me.TabPageSysInfo.Controls.Add(Me.sysinfo_btnUnlockDoor)
        Me.TabPageSysInfo.Controls.Add(Me.sysinfo_txtUnlockTime)
        Me.TabPageSysInfo.Controls.Add(Me.sysinfo_RichTextBoxSysInfo)
        Me.TabPageSysInfo.Controls.Add(Me.sysinfo_lblUnlockDoor)
        Me.TabPageSysInfo.Controls.Add(Me.sysinfo_ButtonUpdate)
        Me.TabPageSysInfo.Controls.Add(Me.sysinfo_Button_Restart)
        Me.TabPageSysInfo.Controls.Add(Me.sysinfo_ButtonGet)
        Me.TabPageSysInfo.Location = New System.Drawing.Point(4, 25)
        Me.TabPageSysInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.TabPageSysInfo.Name = "TabPageSysInfo"
        Me.TabPageSysInfo.Padding = New System.Windows.Forms.Padding(4)
        Me.TabPageSysInfo.Size = New System.Drawing.Size(1067, 255)
        Me.TabPageSysInfo.TabIndex = 11
        Me.TabPageSysInfo.Text = "SystemInfo"
        Me.TabPageSysInfo.UseVisualStyleBackColor = True
        '
        'sysinfo_btnLockDoor
        '
        Me.sysinfo_btnLockDoor.Location = New System.Drawing.Point(921, 57)
        Me.sysinfo_btnLockDoor.Margin = New System.Windows.Forms.Padding(4)
        Me.sysinfo_btnLockDoor.Name = "sysinfo_btnLockDoor"
        Me.sysinfo_btnLockDoor.Size = New System.Drawing.Size(109, 28)
        Me.sysinfo_btnLockDoor.TabIndex = 8
        Me.sysinfo_btnLockDoor.Text = "Lock Door"
        Me.sysinfo_btnLockDoor.UseVisualStyleBackColor = True
        '
        'sysinfo_btnUnlockDoor
        '
        Me.sysinfo_btnUnlockDoor.Location = New System.Drawing.Point(921, 21)
        Me.sysinfo_btnUnlockDoor.Margin = New System.Windows.Forms.Padding(4)
        Me.sysinfo_btnUnlockDoor.Name = "sysinfo_btnUnlockDoor"
        Me.sysinfo_btnUnlockDoor.Size = New System.Drawing.Size(109, 28)
        Me.sysinfo_btnUnlockDoor.TabIndex = 7
        Me.sysinfo_btnUnlockDoor.Text = "Unlock Door"
        Me.sysinfo_btnUnlockDoor.UseVisualStyleBackColor = True
        '
        'sysinfo_txtUnlockTime
        '
        Me.sysinfo_txtUnlockTime.Location = New System.Drawing.Point(801, 22)
        Me.sysinfo_txtUnlockTime.Margin = New System.Windows.Forms.Padding(4)
        Me.sysinfo_txtUnlockTime.Name = "sysinfo_txtUnlockTime"
        Me.sysinfo_txtUnlockTime.Size = New System.Drawing.Size(99, 22)
        Me.sysinfo_txtUnlockTime.TabIndex = 6
        '
        'sysinfo_RichTextBoxSysInfo
        '
        Me.sysinfo_RichTextBoxSysInfo.Location = New System.Drawing.Point(21, 21)
        Me.sysinfo_RichTextBoxSysInfo.Margin = New System.Windows.Forms.Padding(4)
        Me.sysinfo_RichTextBoxSysInfo.Name = "sysinfo_RichTextBoxSysInfo"
        Me.sysinfo_RichTextBoxSysInfo.Size = New System.Drawing.Size(451, 147)
        Me.sysinfo_RichTextBoxSysInfo.TabIndex = 3
        Me.sysinfo_RichTextBoxSysInfo.Text = ""
        '
        'sysinfo_lblUnlockDoor
        '
        Me.sysinfo_lblUnlockDoor.AutoSize = True
        Me.sysinfo_lblUnlockDoor.Location = New System.Drawing.Point(669, 27)
        Me.sysinfo_lblUnlockDoor.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.sysinfo_lblUnlockDoor.Name = "sysinfo_lblUnlockDoor"
        Me.sysinfo_lblUnlockDoor.Size = New System.Drawing.Size(122, 17)
        Me.sysinfo_lblUnlockDoor.TabIndex = 5
        Me.sysinfo_lblUnlockDoor.Text = "Unlock Door (sec)"
        '
        'sysinfo_ButtonUpdate
        '
        Me.sysinfo_ButtonUpdate.Location = New System.Drawing.Point(492, 95)
        Me.sysinfo_ButtonUpdate.Margin = New System.Windows.Forms.Padding(4)
        Me.sysinfo_ButtonUpdate.Name = "sysinfo_ButtonUpdate"
        Me.sysinfo_ButtonUpdate.Size = New System.Drawing.Size(145, 28)
        Me.sysinfo_ButtonUpdate.TabIndex = 4
        Me.sysinfo_ButtonUpdate.Text = "Update Firmware"
        Me.sysinfo_ButtonUpdate.UseVisualStyleBackColor = True
        '
        'sysinfo_Button_Restart
        '
        Me.sysinfo_Button_Restart.Location = New System.Drawing.Point(492, 57)
        Me.sysinfo_Button_Restart.Margin = New System.Windows.Forms.Padding(4)
        Me.sysinfo_Button_Restart.Name = "sysinfo_Button_Restart"
        Me.sysinfo_Button_Restart.Size = New System.Drawing.Size(145, 28)
        Me.sysinfo_Button_Restart.TabIndex = 2
        Me.sysinfo_Button_Restart.Text = "Restart Device"
        Me.sysinfo_Button_Restart.UseVisualStyleBackColor = True
        '
        'sysinfo_ButtonGet
        '
        Me.sysinfo_ButtonGet.Location = New System.Drawing.Point(492, 21)
        Me.sysinfo_ButtonGet.Margin = New System.Windows.Forms.Padding(4)
        Me.sysinfo_ButtonGet.Name = "sysinfo_ButtonGet"
        Me.sysinfo_ButtonGet.Size = New System.Drawing.Size(145, 28)
        Me.sysinfo_ButtonGet.TabIndex = 0
        Me.sysinfo_ButtonGet.Text = "Get SysInfo"
        Me.sysinfo_ButtonGet.UseVisualStyleBackColor = True
        '
        'Panel_connection
        '
        Me.Panel_connection.Controls.Add(Me.ButtonComPwd)
        Me.Panel_connection.Controls.Add(Me.TextBoxComPwd)
        Me.Panel_connection.Controls.Add(Me.Label1)
        Me.Panel_connection.Controls.Add(Me.LabelStatus)
        Me.Panel_connection.Controls.Add(Me.ButtonDisconnect)
        Me.Panel_connection.Controls.Add(Me.ButtonConnect)
        Me.Panel_connection.Controls.Add(Me.TextBoxPort)
        Me.Panel_connection.Controls.Add(Me.TextBoxIpAdd)
        Me.Panel_connection.Controls.Add(Me.LabelPort)
        Me.Panel_connection.Controls.Add(Me.LabelIpAdd)
        Me.Panel_connection.Location = New System.Drawing.Point(12, 4)
        Me.Panel_connection.Margin = New System.Windows.Forms.Padding(4)
        Me.Panel_connection.Name = "Panel_connection"
        Me.Panel_connection.Size = New System.Drawing.Size(1428, 96)
        Me.Panel_connection.TabIndex = 1
        '
        'ButtonComPwd
        '
        Me.ButtonComPwd.Location = New System.Drawing.Point(581, 16)
        Me.ButtonComPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonComPwd.Name = "ButtonComPwd"
        Me.ButtonComPwd.Size = New System.Drawing.Size(140, 28)
        Me.ButtonComPwd.TabIndex = 9
        Me.ButtonComPwd.Text = "Set Password"
        Me.ButtonComPwd.UseVisualStyleBackColor = True
        '
        'TextBoxComPwd
        '
        Me.TextBoxComPwd.Location = New System.Drawing.Point(415, 17)
        Me.TextBoxComPwd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxComPwd.Name = "TextBoxComPwd"
        Me.TextBoxComPwd.Size = New System.Drawing.Size(144, 22)
        Me.TextBoxComPwd.TabIndex = 8
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(333, 22)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(66, 17)
        Me.Label1.TabIndex = 7
        Me.Label1.Text = "Com Pwd"
        '
        'LabelStatus
        '
        Me.LabelStatus.AutoSize = True
        Me.LabelStatus.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelStatus.Location = New System.Drawing.Point(901, 21)
        Me.LabelStatus.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelStatus.Name = "LabelStatus"
        Me.LabelStatus.Size = New System.Drawing.Size(106, 17)
        Me.LabelStatus.TabIndex = 6
        Me.LabelStatus.Text = "Disconnected"
        '
        'ButtonDisconnect
        '
        Me.ButtonDisconnect.Enabled = False
        Me.ButtonDisconnect.Location = New System.Drawing.Point(740, 49)
        Me.ButtonDisconnect.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonDisconnect.Name = "ButtonDisconnect"
        Me.ButtonDisconnect.Size = New System.Drawing.Size(137, 28)
        Me.ButtonDisconnect.TabIndex = 5
        Me.ButtonDisconnect.Text = "Disconnect"
        Me.ButtonDisconnect.UseVisualStyleBackColor = True
        '
        'ButtonConnect
        '
        Me.ButtonConnect.Location = New System.Drawing.Point(740, 16)
        Me.ButtonConnect.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonConnect.Name = "ButtonConnect"
        Me.ButtonConnect.Size = New System.Drawing.Size(137, 28)
        Me.ButtonConnect.TabIndex = 4
        Me.ButtonConnect.Text = "Connect"
        Me.ButtonConnect.UseVisualStyleBackColor = True
        '
        'TextBoxPort
        '
        Me.TextBoxPort.Location = New System.Drawing.Point(127, 51)
        Me.TextBoxPort.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxPort.Name = "TextBoxPort"
        Me.TextBoxPort.Size = New System.Drawing.Size(156, 22)
        Me.TextBoxPort.TabIndex = 3
        Me.TextBoxPort.Text = "8000"
        '
        'TextBoxIpAdd
        '
        Me.TextBoxIpAdd.Location = New System.Drawing.Point(127, 17)
        Me.TextBoxIpAdd.Margin = New System.Windows.Forms.Padding(4)
        Me.TextBoxIpAdd.Name = "TextBoxIpAdd"
        Me.TextBoxIpAdd.Size = New System.Drawing.Size(156, 22)
        Me.TextBoxIpAdd.TabIndex = 2
        Me.TextBoxIpAdd.Text = "192.168.1.200"
        '
        'LabelPort
        '
        Me.LabelPort.AutoSize = True
        Me.LabelPort.Location = New System.Drawing.Point(35, 55)
        Me.LabelPort.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelPort.Name = "LabelPort"
        Me.LabelPort.Size = New System.Drawing.Size(34, 17)
        Me.LabelPort.TabIndex = 1
        Me.LabelPort.Text = "Port"
        '
        'LabelIpAdd
        '
        Me.LabelIpAdd.AutoSize = True
        Me.LabelIpAdd.Location = New System.Drawing.Point(35, 22)
        Me.LabelIpAdd.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LabelIpAdd.Name = "LabelIpAdd"
        Me.LabelIpAdd.Size = New System.Drawing.Size(76, 17)
        Me.LabelIpAdd.TabIndex = 0
        Me.LabelIpAdd.Text = "IP Address"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(39, 148)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(59, 17)
        Me.Label7.TabIndex = 26
        Me.Label7.Text = "Security"
        '
        'txtWifiSecurity
        '
        Me.txtWifiSecurity.Enabled = False
        Me.txtWifiSecurity.Location = New System.Drawing.Point(139, 148)
        Me.txtWifiSecurity.Margin = New System.Windows.Forms.Padding(4)
        Me.txtWifiSecurity.Name = "txtWifiSecurity"
        Me.txtWifiSecurity.Size = New System.Drawing.Size(220, 22)
        Me.txtWifiSecurity.TabIndex = 27
        Me.txtWifiSecurity.Text = "WPA2PSK"
        '
        'GalneNiaDemo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1455, 709)
        Me.Controls.Add(Me.PnlMain)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "GalneNiaDemo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "FenreNor SDK Demo"
        Me.PnlMain.ResumeLayout(False)
        Me.PanelStatus.ResumeLayout(False)
        Me.CMStripStatus.ResumeLayout(False)
        Me.PanelDisplay.ResumeLayout(False)
        CType(Me.DataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        Me.PanelAPIs.ResumeLayout(False)
        Me.TabControlAPIs.ResumeLayout(False)
        Me.TabPageUser.ResumeLayout(False)
        Me.TabPageUser.PerformLayout()
        Me.TabPageGroup.ResumeLayout(False)
        Me.TabPageGroup.PerformLayout()
        Me.TabPageFunction.ResumeLayout(False)
        Me.TabPageFunction.PerformLayout()
        Me.TabPageTrans.ResumeLayout(False)
        Me.TabPageTrans.PerformLayout()
        Me.TabPageNetwork.ResumeLayout(False)
        Me.TabPageNetwork.PerformLayout()
        Me.TabPageWebServer.ResumeLayout(False)
        Me.TabPageWebServer.PerformLayout()
        Me.TabPageGPRS.ResumeLayout(False)
        Me.TabPageGPRS.PerformLayout()
        Me.TabPageWifi.ResumeLayout(False)
        Me.TabPageWifi.PerformLayout()
        Me.TabPageDeviceSet.ResumeLayout(False)
        Me.TabPageDeviceSet.PerformLayout()
        Me.TabPageDateTime.ResumeLayout(False)
        Me.TabPageDateTime.PerformLayout()
        Me.TabPageSysInfo.ResumeLayout(False)
        Me.TabPageSysInfo.PerformLayout()
        Me.Panel_connection.ResumeLayout(False)
        Me.Panel_connection.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
End Class
