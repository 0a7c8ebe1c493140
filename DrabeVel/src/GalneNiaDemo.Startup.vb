' On form load, routes the client's punch delegate to PunchTriggerMethod, disables every control
' inside TabControlAPIs, applies default selections and dates, and binds the card reader type list
' to its combo box.
Imports GalneNia

Partial Public Class GalneNiaDemo
    Inherits System.Windows.Forms.Form

#Region "Startup"
    Private Sub GalneNiaDemo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Client.objPunchDelegate = New GalneNiaTcpClient.PunchDelegate(AddressOf PunchTriggerMethod)

        ' Each direct child of the tab control is disabled; nested controls stay off because their
        ' container is disabled.
        For Each c As Control In Me.TabControlAPIs.Controls
            c.Enabled = False
        Next

        'Set default values
        ur_ComboBoxAccLvl.SelectedIndex = 0
        ur_ComboBoxAuthMode.SelectedIndex = 1
        device_ComboBoxAudio.SelectedIndex = 2
        web_ComboBoxFpAuth.SelectedIndex = 0
        ' The From and To pickers default to a one-month window ending at the current time.
        tr_DateTimePickerFrom.Value = Now.AddMonths(-1)
        tr_DateTimePickerTo.Value = Now

        ' Visual Basic passes the Value property ByRef by copy-in and copy-out, so the parsed date
        ' is written back into the expiry picker.
        Date.TryParse("4000-01-01", ur_DTPickerExpDt.Value)

        Dim cardTypes As New List(Of ComboBoxValue)
        Dim objVal As ComboBoxValue

        'Card Types

        objVal = New ComboBoxValue
        ' The blank first entry lets the list start with no reader type chosen.
        objVal.Name = ""
        objVal.Value = ""
        cardTypes.Add(objVal)

        objVal = New ComboBoxValue
        objVal.Name = "EM"
        objVal.Value = "Proxy"
        cardTypes.Add(objVal)

        objVal = New ComboBoxValue
        objVal.Name = "Mifare"
        objVal.Value = "MifarePlain"
        cardTypes.Add(objVal)

        objVal = New ComboBoxValue
        objVal.Name = "Digant Mifare"
        objVal.Value = "MifareDigant"
        cardTypes.Add(objVal)

        objVal = New ComboBoxValue
        objVal.Name = "HID Multi Class"
        objVal.Value = "HIDiClassSE"
        cardTypes.Add(objVal)

        objVal = New ComboBoxValue
        objVal.Name = "QR Reader"
        objVal.Value = "QrMotorola"
        cardTypes.Add(objVal)

        ' Binding shows Name and returns Value, so choosing "EM" makes SelectedValue "Proxy".
        device_ComboBoxCardReaderType.DataSource = cardTypes
        device_ComboBoxCardReaderType.DisplayMember = "Name"
        device_ComboBoxCardReaderType.ValueMember = "Value"

    End Sub
#End Region

End Class
