' Declares the fields and lifetime plumbing of a Windows Forms window for working with a device
' through a GalneNiaTcpClient. Controls are grouped by name prefix into device settings, date/time
' and system-information sections, plus a few ungrouped WiFi and user-upload controls. All
' controls are declared WithEvents so handler methods can bind to them with Handles clauses. The
' TCP client and the enrollment buffer fields are form-level state that any handler in the partial
' class can share. Construction runs InitializeComponent, and disposal releases the components
' container before the base form's cleanup.
Imports GalneNia

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class GalneNiaDemo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents fields attach and detach Handles-clause event handlers whenever the field is
    ''' assigned, so replacing one of these controls at run time moves its handlers to the new
    ''' instance. Friend keeps them reachable from anywhere in the assembly.
    ''' </summary>
    Friend WithEvents device_TextBoxLCDwait As System.Windows.Forms.TextBox
    Friend WithEvents device_TextBoxSrwait As System.Windows.Forms.TextBox
    Friend WithEvents device_LabelDevId As System.Windows.Forms.Label
    Friend WithEvents device_LabelMatchTh As System.Windows.Forms.Label
    Friend WithEvents device_LabelPunchTime As System.Windows.Forms.Label
    Friend WithEvents device_CheckBoxEnablePassback As System.Windows.Forms.CheckBox
    Friend WithEvents device_ComboBoxWdLen As System.Windows.Forms.ComboBox
    Friend WithEvents device_LabelWdLen As System.Windows.Forms.Label
    Friend WithEvents device_LabelDoorOPenTime As System.Windows.Forms.Label
    Friend WithEvents device_ComboBoxWeigandIP As System.Windows.Forms.ComboBox
    Friend WithEvents device_ComboBoxWdOp As System.Windows.Forms.ComboBox
    Friend WithEvents device_ComboBoxRedLED As System.Windows.Forms.ComboBox
    Friend WithEvents device_LabelWeigandIp As System.Windows.Forms.Label
    Friend WithEvents device_LabelWdOp As System.Windows.Forms.Label
    Friend WithEvents device_LabelRedLED As System.Windows.Forms.Label
    Friend WithEvents device_CheckBoxEnableGPRS As System.Windows.Forms.CheckBox
    Friend WithEvents device_LabelShutDown As System.Windows.Forms.Label
    Friend WithEvents device_ButtonSetDevice As System.Windows.Forms.Button
    Friend WithEvents device_ButtonGetDevice As System.Windows.Forms.Button
    Friend WithEvents device_ComboBoxAudio As System.Windows.Forms.ComboBox
    Friend WithEvents device_LabelLCD As System.Windows.Forms.Label
    Friend WithEvents device_LabelSswait As System.Windows.Forms.Label
    Friend WithEvents device_LabelAudioLvl As System.Windows.Forms.Label
    Friend WithEvents device_LabelGRPS As System.Windows.Forms.Label
    ''' <summary>
    ''' The TabPage fields are declared among the controls they appear to group by prefix; only the
    ''' tab pages themselves are typed as containers here.
    ''' </summary>
    Friend WithEvents TabPageDateTime As System.Windows.Forms.TabPage
    Friend WithEvents datetime_ButtonCurrentTime As System.Windows.Forms.Button
    Friend WithEvents datetime_ButtonCurrentDt As System.Windows.Forms.Button
    Friend WithEvents datetime_ButtonSetTime As System.Windows.Forms.Button
    Friend WithEvents datetime_ButtonGetTime As System.Windows.Forms.Button
    Friend WithEvents datetime_ButtonSetDate As System.Windows.Forms.Button
    Friend WithEvents datetime_ButtonGetDate As System.Windows.Forms.Button
    Friend WithEvents datetime_DateTimePickerTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents datetime_DateTimePickerDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents datetime_LabelTime As System.Windows.Forms.Label
    Friend WithEvents datetime_LabelDate As System.Windows.Forms.Label
    Friend WithEvents TabPageSysInfo As System.Windows.Forms.TabPage
    Friend WithEvents sysinfo_btnLockDoor As System.Windows.Forms.Button
    Friend WithEvents sysinfo_btnUnlockDoor As System.Windows.Forms.Button
    Friend WithEvents sysinfo_txtUnlockTime As System.Windows.Forms.TextBox
    Friend WithEvents sysinfo_RichTextBoxSysInfo As System.Windows.Forms.RichTextBox
    Friend WithEvents sysinfo_lblUnlockDoor As System.Windows.Forms.Label
    Friend WithEvents sysinfo_ButtonUpdate As System.Windows.Forms.Button
    Friend WithEvents sysinfo_Button_Restart As System.Windows.Forms.Button
    Friend WithEvents sysinfo_ButtonGet As System.Windows.Forms.Button
    ''' <summary>
    ''' These fields carry no section prefix, and the numbered Label fields keep their default-style
    ''' names, so the only link between a label and the box beside it is layout.
    ''' </summary>
    Friend WithEvents btnUploadUsers As System.Windows.Forms.Button
    Friend WithEvents txtFP As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents txtWiFiStatus As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents btnDisableWifi As System.Windows.Forms.Button
    Friend WithEvents btnEnableWifi As System.Windows.Forms.Button
    Friend WithEvents txtFace As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents txtWifiSecurity As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label

    ''' <summary>
    ''' Created by the field initializer, so the client exists before InitializeComponent runs in
    ''' the constructor and lives as long as the form.
    ''' </summary>
    Private Client As GalneNiaTcpClient = New GalneNiaTcpClient
    ''' <summary>
    ''' Nothing means no array has been allocated yet, so code reading it must check for Nothing
    ''' before indexing.
    ''' </summary>
    Private enrollFp() As Byte = Nothing
    ''' <summary>
    ''' Assigning Nothing to an Integer stores its default value, so the count starts at 0, not at
    ''' an empty or missing marker.
    ''' </summary>
    Private enrollFpCount As Integer = Nothing

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The container is disposed only on an explicit Dispose (disposing True), and the check
        ' skips it when no container was ever created.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on every path, including finalization, so the form's own resources
        ' are released even when the components container is skipped.
        MyBase.Dispose(disposing)
    End Sub

End Class
