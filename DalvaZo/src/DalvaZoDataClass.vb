' Converts between the XML strings exchanged with a device and the program's own objects. The
' export methods hand a received string to ParseXml on the single GalneNiaXmlParser in objXml, get
' back parallel lists of column names and values, and copy those into ByRef outputs or into
' objects whose property names match the columns. The import methods go the other way: they build
' matching name and value lists, usually starting with an OperationName command and an OpId, and
' pass them to AddXmlRecord to produce xmlstr. parseWebData alone reads its outer wrapper with
' XmlReader instead of objXml. Each public method reports its outcome through a new
' DalvaZoErrorClass.
Imports System.IO
Imports System.Reflection
Imports System.Xml

''' <summary>
''' One GalneNiaXmlParser instance is held for the object's lifetime, and setCommunicationPassword
''' changes the key of that same instance.
''' </summary>
Public Class DalvaZoDataParser
    ''' <summary>
    ''' Shared by every method except parseWebData, so a key set through setCommunicationPassword
    ''' stays on this instance for all later ParseXml, AddXmlRecord and CreateXml calls.
    ''' </summary>
    Private objXml As GalneNiaXmlParser


    ''' <summary>
    ''' Creates the parser up front, so objXml is never Nothing when any other member runs.
    ''' </summary>
    Sub New()
        objXml = New GalneNiaXmlParser()
    End Sub
    ''' <summary>
    ''' Returns True when the key was reset or accepted, and False when it was rejected. password
    ''' must not be Nothing, because Length is read before any other check.
    ''' </summary>
    Public Function setCommunicationPassword(ByVal password As String) As Boolean
        ' An empty string clears the key instead of setting one.
        If (0 = password.Length) Then
            objXml.resetEncryptKey()
            Return True
        ElseIf (password.Length > 6) Then
            Return False
        Else
            Return objXml.SetEncryptKey(password)
        End If
    End Function


    ''' <summary>
    ''' Walks the whole document and fills serialNumber and encryptedData from the text inside the
    ''' Data and SNo elements. An element that never appears leaves its ByRef argument unchanged. If
    ''' an element appears more than once, the last one wins.
    ''' </summary>
    Public Function parseWebData(ByVal xmlstr As String, ByRef serialNumber As String, ByRef encryptedData As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"

        Try
            Using reader As XmlReader = XmlReader.Create(New StringReader(xmlstr))
                While reader.Read()
                    ' After the start tag, one more Read moves to the node right after it. Its
                    ' Value is the text only when that text comes directly inside the element, and
                    ' an empty element yields the value of whatever node follows.
                    If reader.Name = "Data" And reader.NodeType = XmlNodeType.Element Then
                        reader.Read()

                        encryptedData = reader.Value
                    End If
                    If reader.Name = "SNo" And reader.NodeType = XmlNodeType.Element Then
                        reader.Read()
                        serialNumber = reader.Value
                    End If
                End While
            End Using
        Catch e As Exception
            ' A malformed string lands here. Any output already assigned before the failure keeps
            ' its value, so callers must check errType before using them.
            errClass.errType = DalvaZoErrorClass.ErrorType.UNKNOWNEROR
            errClass.msg = "xml parse error."
        End Try


        Return errClass
    End Function

    ''' <summary>
    ''' Builds one record whose columns are all the public properties of pingInfo, named after the
    ''' property and holding its value converted to String. Reflection does not promise the order of
    ''' properties, so the column order follows whatever GetProperties returns.
    ''' </summary>
    Public Function importPingInfo(ByVal serialNumber As String, ByVal pageName As String, ByVal pingInfo As DalvaZoPingInfo, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        xmlstr = ""
        For Each colInfo As PropertyInfo In pingInfo.[GetType]().GetProperties()
            colNames.Add(colInfo.Name)
            ' CType to String uses Visual Basic conversion, so a numeric property such as 5
            ' becomes "5" and a Nothing value stays Nothing.
            colValues.Add(CType(colInfo.GetValue(pingInfo, Nothing), String))
        Next
        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function

    ''' <summary>
    ''' Rebuilds userList from a flat list of columns that can hold several users back to back,
    ''' setting each GalneNiaUser property whose name matches a column.
    ''' </summary>
    Public Function exportUserList(ByVal encryptedData As String, ByRef userList As List(Of GalneNiaUser)) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        Dim resultCode As Int32 = objXml.ParseXml(colNames, colValues, encryptedData, False, True)
        ' A non-zero result code or an empty column list skips the copy and goes to the error
        ' branch. In that case userList is left exactly as the caller passed it.
        If (0 = resultCode) AndAlso (colNames.Count > 0) Then
            Dim numOfColumns As Integer = colNames.Count
            ' The list is cleared only after a good parse, so earlier contents are never mixed
            ' with new users.
            userList.Clear()
            If (numOfColumns > 0) Then
                Dim firstItem As String = colNames(0)
                Dim lastItem As String = colNames(numOfColumns - 1)
                Dim user As GalneNiaUser = Nothing
                ' Record boundaries are inferred from names. The first column name starts a new
                ' user, and the last column name ends one. For example, with columns UserId, Name,
                ' UserId, Name, the loop creates a user at 0, adds it at 1, creates another at 2
                ' and adds it at 3, giving two users.
                For i As Integer = 0 To numOfColumns - 1
                    If (firstItem = colNames(i)) Then
                        user = New GalneNiaUser()
                    End If
                    Dim pinfo As PropertyInfo = user.[GetType]().GetProperty(colNames(i))

                    Try
                        ' Convert.ChangeType turns the text into the property's type, such as "12"
                        ' into 12 for an Integer. A column with no matching property, or text that
                        ' cannot be converted, throws here and is swallowed, so that column is
                        ' skipped and the rest of the user is still filled.
                        pinfo.SetValue(user, Convert.ChangeType(colValues(i), pinfo.PropertyType), Nothing)
                    Catch e As Exception
                    End Try
                    If (lastItem = colNames(i)) Then
                        userList.Add(user)
                    End If
                Next
            End If
        Else
            ' The two failures are told apart by the column count alone: no columns is reported as
            ' no record, and columns with a non-zero result code as a parse error.
            If colNames.Count = 0 Then
                errClass.errType = DalvaZoErrorClass.ErrorType.NORECODRFOUND
                errClass.msg = "No data received."
            Else
                errClass.errType = DalvaZoErrorClass.ErrorType.UNKNOWNEROR
                errClass.msg = "xml parse error."
            End If
        End If

        Return errClass
    End Function
    ''' <summary>
    ''' Fills the single object the caller passed in, in place. It does not create or clear it, so
    ''' properties with no matching column keep their previous values. Unmatched or unconvertible
    ''' columns are skipped, as in exportUserList.
    ''' </summary>
    Public Function exportUser(ByVal encryptedData As String, ByRef userInfo As GalneNiaUser) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        Dim resultCode As Int32 = objXml.ParseXml(colNames, colValues, encryptedData, False, True)
        If (0 = resultCode) AndAlso (colNames.Count > 0) Then
            Dim numOfColumns As Integer = colNames.Count
            If (numOfColumns > 0) Then
                For i As Integer = 0 To numOfColumns - 1
                    Dim pinfo As PropertyInfo = userInfo.[GetType]().GetProperty(colNames(i))

                    Try
                        pinfo.SetValue(userInfo, Convert.ChangeType(colValues(i), pinfo.PropertyType), Nothing)
                    Catch e As Exception
                    End Try
                Next
            End If
        Else
            If colNames.Count = 0 Then
                errClass.errType = DalvaZoErrorClass.ErrorType.NORECODRFOUND
                errClass.msg = "No data received."
            Else
                errClass.errType = DalvaZoErrorClass.ErrorType.UNKNOWNEROR
                errClass.msg = "xml parse error."
            End If
        End If

        Return errClass
    End Function

    ''' <summary>
    ''' Returns every parsed value as a user id except the first DeleteTimeStamp value, which goes
    ''' to deleteTimeStamp instead. When that column is absent, deleteTimeStamp is left unchanged.
    ''' </summary>
    Public Function exportUserIdList(ByVal encryptedData As String, ByRef userIdList As List(Of String), ByRef deleteTimeStamp As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        Dim resultCode As Int32 = objXml.ParseXml(colNames, colValues, encryptedData, False, True)
        If (0 = resultCode) AndAlso (colNames.Count > 0) Then
            Dim numOfColumns As Integer = colNames.Count
            userIdList.Clear()
            If (numOfColumns > 0) Then
                If colNames.Contains("DeleteTimeStamp") Then
                    Dim index As Int32 = colNames.IndexOf("DeleteTimeStamp")
                    deleteTimeStamp = colValues(index)
                    ' Only the value is removed. colNames keeps its entry, which is harmless
                    ' because only colValues is copied to the list afterwards.
                    colValues.RemoveAt(index)
                End If
                ' Values are taken regardless of their column names. Any other column in the reply
                ' also ends up in the id list.
                userIdList.AddRange(colValues)
            End If
        Else
            If colNames.Count = 0 Then
                errClass.errType = DalvaZoErrorClass.ErrorType.NORECODRFOUND
                errClass.msg = "No data received."
            Else
                errClass.errType = DalvaZoErrorClass.ErrorType.UNKNOWNEROR
                errClass.msg = "xml parse error."
            End If
        End If

        Return errClass
    End Function
    ''' <summary>
    ''' Same as the overload above, but it discards the first DeleteTimeStamp, OpId and OpStatus
    ''' columns rather than returning any of them.
    ''' </summary>
    Public Function exportUserIdList(ByVal encryptedData As String, ByRef userIdList As List(Of String)) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        Dim resultCode As Int32 = objXml.ParseXml(colNames, colValues, encryptedData, False, True)
        If (0 = resultCode) AndAlso (colNames.Count > 0) Then
            Dim numOfColumns As Integer = colNames.Count
            userIdList.Clear()
            If (numOfColumns > 0) Then
                ' Each removal drops the name and the value at the same index, so the two lists
                ' stay aligned for the lookups that follow.
                If colNames.Contains("DeleteTimeStamp") Then
                    Dim index As Int32 = colNames.IndexOf("DeleteTimeStamp")
                    colNames.RemoveAt(index)
                    colValues.RemoveAt(index)
                End If
                If colNames.Contains("OpId") Then
                    Dim index As Int32 = colNames.IndexOf("OpId")
                    colNames.RemoveAt(index)
                    colValues.RemoveAt(index)
                End If
                If colNames.Contains("OpStatus") Then
                    Dim index As Int32 = colNames.IndexOf("OpStatus")
                    colNames.RemoveAt(index)
                    colValues.RemoveAt(index)
                End If
                userIdList.AddRange(colValues)
            End If
        Else
            If colNames.Count = 0 Then
                errClass.errType = DalvaZoErrorClass.ErrorType.NORECODRFOUND
                errClass.msg = "No data received."
            Else
                errClass.errType = DalvaZoErrorClass.ErrorType.UNKNOWNEROR
                errClass.msg = "xml parse error."
            End If
        End If

        Return errClass
    End Function
    ''' <summary>
    ''' Rebuilds logList the same way exportUserList rebuilds users. A new GalneNiaTransaction
    ''' starts at each occurrence of the first column name and is added at each occurrence of the
    ''' last. Columns without a matching property, or with values that fail conversion, are skipped.
    ''' </summary>
    Public Function exportTransactionLogs(ByVal encryptedData As String, ByRef logList As List(Of GalneNiaTransaction)) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        Dim resultCode As Int32 = objXml.ParseXml(colNames, colValues, encryptedData, False, True)
        If (0 = resultCode) AndAlso (colNames.Count > 0) Then
            Dim numOfColumns As Integer = colNames.Count
            Dim firstItem As String
            Dim lastItem As String
            logList.Clear()
            If (numOfColumns > 0) Then
                firstItem = colNames(0)
                lastItem = colNames(numOfColumns - 1)
                Dim log As GalneNiaTransaction = Nothing
                For i As Integer = 0 To numOfColumns - 1
                    If (firstItem = colNames(i)) Then
                        log = New GalneNiaTransaction()
                    End If
                    Dim pinfo As PropertyInfo = log.[GetType]().GetProperty(colNames(i))

                    Try
                        pinfo.SetValue(log, Convert.ChangeType(colValues(i), pinfo.PropertyType), Nothing)
                    Catch e As Exception
                    End Try
                    If (lastItem = colNames(i)) Then
                        logList.Add(log)
                    End If
                Next
            End If
        Else
            If colNames.Count = 0 Then
                errClass.errType = DalvaZoErrorClass.ErrorType.NORECODRFOUND
                errClass.msg = "No data received."
            Else
                errClass.errType = DalvaZoErrorClass.ErrorType.UNKNOWNEROR
                errClass.msg = "xml parse error."
            End If
        End If

        Return errClass
    End Function

    ''' <summary>
    ''' Reads the acknowledgement of an earlier request. It copies the first OpId and OpStatus
    ''' values into the ByRef arguments.
    ''' </summary>
    Public Function exportOperationStatus(ByVal encryptedData As String, ByRef operationId As String, ByRef operationStatus As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        Dim resultCode As Int32 = objXml.ParseXml(colNames, colValues, encryptedData, False, True)
        If (0 = resultCode) AndAlso (colNames.Count > 0) Then

            Dim numOfColumns As Integer = colNames.Count
            ' With only one column, neither branch below runs. The method then reports SUCCESS and
            ' leaves operationId and operationStatus unchanged.
            If (numOfColumns >= 2) Then
                ' Both columns must be present. If either is missing, neither output is written
                ' and a NORECODRFOUND result is returned.
                If colNames.Contains("OpId") AndAlso colNames.Contains("OpStatus") Then
                    operationId = colValues(colNames.IndexOf("OpId"))
                    operationStatus = colValues(colNames.IndexOf("OpStatus"))
                Else
                    errClass.errType = DalvaZoErrorClass.ErrorType.NORECODRFOUND
                    errClass.msg = "Unable to extract Information."
                End If
            End If
        Else
            If colNames.Count = 0 Then
                errClass.errType = DalvaZoErrorClass.ErrorType.NORECODRFOUND
                errClass.msg = "No data received."
            Else
                errClass.errType = DalvaZoErrorClass.ErrorType.UNKNOWNEROR
                errClass.msg = "xml parse error."
            End If
        End If

        Return errClass
    End Function

    ''' <summary>
    ''' Produces an update request whose first two columns are the command name and operationId,
    ''' followed by one column for each public property of userInfo. serialNumber and pageName are
    ''' not written into the record.
    ''' </summary>
    Public Function importUpdateUserData(ByVal serialNumber As String, ByVal pageName As String, ByVal operationId As Int32, ByVal userInfo As GalneNiaUser, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        xmlstr = ""
        colNames.Add("OperationName")
        ' The command goes in as the enum member's name, because ToString on a Visual Basic Enum
        ' returns the name rather than the number.
        colValues.Add(DalvaZoCommand.CMD_UPDATEUSER.ToString())
        colNames.Add("OpId")
        colValues.Add(operationId.ToString())
        For Each colInfo As PropertyInfo In userInfo.[GetType]().GetProperties()
            colNames.Add(colInfo.Name)
            colValues.Add(CType(colInfo.GetValue(userInfo, Nothing), String))
        Next
        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function
    ''' <summary>
    ''' Builds a three-column delete request: the command name, operationId and the id of the user
    ''' to remove.
    ''' </summary>
    Public Function importDeleteUserData(ByVal serialNumber As String, ByVal pageName As String, ByVal operationId As Int32, ByVal userId As String, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        xmlstr = ""
        colNames.Add("OperationName")
        colValues.Add(DalvaZoCommand.CMD_DELETEUSER.ToString())
        colNames.Add("OpId")
        colValues.Add(operationId.ToString())
        colNames.Add("UserId")
        colValues.Add(userId)
        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function
    ''' <summary>
    ''' Same layout as the delete request, with the get-details command in the first column.
    ''' </summary>
    Public Function importGetUserDetailsData(ByVal serialNumber As String, ByVal pageName As String, ByVal operationId As Int32, ByVal userId As String, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        xmlstr = ""
        colNames.Add("OperationName")
        colValues.Add(DalvaZoCommand.CMD_GETUSERDETAILS.ToString())
        colNames.Add("OpId")
        colValues.Add(operationId.ToString())
        colNames.Add("UserId")
        colValues.Add(userId)
        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function
    ''' <summary>
    ''' Request with only the command and OpId columns, asking for the id list that exportUserIdList
    ''' later reads.
    ''' </summary>
    Public Function importGetUserIdListData(ByVal serialNumber As String, ByVal pageName As String, ByVal operationId As Int32, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        xmlstr = ""
        colNames.Add("OperationName")
        colValues.Add(DalvaZoCommand.CMD_GETUSERIDS.ToString())
        colNames.Add("OpId")
        colValues.Add(operationId.ToString())
        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function

    ''' <summary>
    ''' Sends the same command as importInvokeEnrolUserData but without UserId or EnrollType
    ''' columns.
    ''' </summary>
    Public Function importEnrolUser(ByVal serialNumber As String, ByVal pageName As String, ByVal operationId As Int32, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        xmlstr = ""
        colNames.Add("OperationName")
        colValues.Add(DalvaZoCommand.CMD_INVOKEENROLUSER.ToString())
        colNames.Add("OpId")
        colValues.Add(operationId.ToString())
        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function

    ''' <summary>
    ''' After the command and OpId, each public property of DalvaZoPhoto becomes a column, so the
    ''' record carries UserId and UserPicture.
    ''' </summary>
    Public Function importAddPicData(ByVal serialNumber As String, ByVal pageName As String, ByVal operationId As Int32, ByVal picInfo As DalvaZoPhoto, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        xmlstr = ""
        colNames.Add("OperationName")
        colValues.Add(DalvaZoCommand.CMD_UPDATEUSERPIC.ToString())
        colNames.Add("OpId")
        colValues.Add(operationId.ToString())
        For Each colInfo As PropertyInfo In picInfo.[GetType]().GetProperties()
            colNames.Add(colInfo.Name)
            colValues.Add(CType(colInfo.GetValue(picInfo, Nothing), String))
        Next
        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function
    ''' <summary>
    ''' Three-column request carrying webURL under the WebServerURL column.
    ''' </summary>
    Public Function importWebServerSettingsData(ByVal serialNumber As String, ByVal pageName As String, ByVal operationId As Int32, ByVal webURL As String, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        xmlstr = ""
        colNames.Add("OperationName")
        colValues.Add(DalvaZoCommand.CMD_SETWEBSERVERSETTINGS.ToString())
        colNames.Add("OpId")
        colValues.Add(operationId.ToString())
        colNames.Add("WebServerURL")
        colValues.Add(webURL)
        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function
    ''' <summary>
    ''' Only the IP column comes from a parameter. Mask and Gateway are always written with the
    ''' fixed values below, whatever the caller passes.
    ''' </summary>
    Public Function importNetworkSettingsData(ByVal serialNumber As String, ByVal pageName As String, ByVal operationId As Int32, ByVal ipAddress As String, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        xmlstr = ""
        colNames.Add("OperationName")
        colValues.Add(DalvaZoCommand.CMD_SETNETWORKSETTINGS.ToString())
        colNames.Add("OpId")
        colValues.Add(operationId.ToString())
        colNames.Add("IP")
        colValues.Add(ipAddress)
        colNames.Add("Mask")
        colValues.Add("255.255.255.0")
        colNames.Add("Gateway")
        colValues.Add("192.168.1.2")

        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function


    ''' <summary>
    ''' Unlike the other exports, this one accepts a successful parse with no columns at all. On a
    ''' zero result code it always assigns all three outputs, and an absent column gives "" or
    ''' False.
    ''' </summary>
    Public Function exportFpAuthInfo(ByVal encryptedData As String, ByRef userId As String, ByRef fp As String, ByRef isCacheUserEnabled As Boolean) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        Dim resultCode As Int32 = objXml.ParseXml(colNames, colValues, encryptedData, False, True)
        ' Any non-zero result code leaves userId, fp and isCacheUserEnabled as the caller passed
        ' them.
        If (0 = resultCode) Then
            If colNames.Contains("UserId") Then
                userId = colValues(colNames.IndexOf("UserId"))
            Else
                userId = ""
            End If
            If colNames.Contains("Fp") Then
                fp = colValues(colNames.IndexOf("Fp"))
            Else
                fp = ""
            End If
            If colNames.Contains("CacheUsers") Then
                Dim intCacheEnabled As Integer = 0
                ' TryParse leaves 0 in intCacheEnabled when the text is not an integer. So "1" or
                ' "2" gives True, while "0", "" or "yes" gives False.
                Integer.TryParse(colValues(colNames.IndexOf("CacheUsers")), intCacheEnabled)
                isCacheUserEnabled = intCacheEnabled <> 0
            Else
                isCacheUserEnabled = False
            End If
        Else
            errClass.errType = DalvaZoErrorClass.ErrorType.UNKNOWNEROR
            errClass.msg = "xml parse error."
        End If

        Return errClass
    End Function
    ''' <summary>
    ''' Builds the authentication reply from separate values. The Fp column is added only when fp
    ''' has text, so Nothing or "" gives a two-column record.
    ''' </summary>
    Public Function importFpAuthResult(ByVal serialNumber As String, ByVal pageName As String, ByVal userId As String, ByVal userName As String, ByVal fp As String, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)

        xmlstr = ""

        colNames.Add("UserId")
        colValues.Add(userId)
        colNames.Add("UserName")
        colValues.Add(userName)
        If Not String.IsNullOrEmpty(fp) Then
            colNames.Add("Fp")
            colValues.Add(fp)
        End If
        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function
    ''' <summary>
    ''' Overload that sends every public property of userInfo instead of a fixed set. Like the other
    ''' overload, it has no OperationName or OpId columns.
    ''' </summary>
    Public Function importFpAuthResult(ByVal serialNumber As String, ByVal pageName As String, ByVal userInfo As GalneNiaUser, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)

        xmlstr = ""

        For Each colInfo As PropertyInfo In userInfo.[GetType]().GetProperties()
            colNames.Add(colInfo.Name)
            colValues.Add(CType(colInfo.GetValue(userInfo, Nothing), String))
        Next

        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function

    ''' <summary>
    ''' Full enrol request carrying the command name, operationId, the target user and the caller's
    ''' EnrollType text.
    ''' </summary>
    Public Function importInvokeEnrolUserData(ByVal serialNumber As String, ByVal pageName As String, ByVal operationId As Int32, ByVal userId As String, ByVal EnrollType As String, ByRef xmlstr As String) As DalvaZoErrorClass
        Dim errClass As New DalvaZoErrorClass
        errClass.errType = DalvaZoErrorClass.ErrorType.SUCCESS
        errClass.msg = "Success"
        Dim colNames, colValues As New List(Of String)
        xmlstr = ""
        colNames.Add("OperationName")
        colValues.Add(DalvaZoCommand.CMD_INVOKEENROLUSER.ToString())
        colNames.Add("OpId")
        colValues.Add(operationId.ToString())
        colNames.Add("UserId")
        colValues.Add(userId)
        colNames.Add("EnrollType")
        colValues.Add(EnrollType)
        objXml.AddXmlRecord(colNames, colValues, xmlstr)
        Return errClass
    End Function

    ''' <summary>
    ''' Forwards straight to the shared parser with the same fixed flag pair used by every ParseXml
    ''' call in this class, so it relies on whatever state and key objXml currently holds.
    ''' </summary>
    Public Sub CreateXml(ByRef xmlstr As String)
        objXml.CreateXml(xmlstr, False, True)
    End Sub
End Class


''' <summary>
''' Result carrier returned by every public DalvaZoDataParser method. errType gives the outcome, and
''' msg gives a short text for it.
''' </summary>
Public Class DalvaZoErrorClass
    ''' <summary>
    ''' Members take their values by position from 0, so ACCESS_DENIED is 0 and is what a new
    ''' DalvaZoErrorClass holds until errType is set. That is why every method here sets SUCCESS
    ''' first. Inserting or reordering members changes the number of every member after it.
    ''' </summary>
    Public Enum ErrorType
        ACCESS_DENIED
        FINGERPRINT_EXISTS
        FINGERPRINT_DOESNOT_EXIST
        FINGER_FULL
        FP_LIMIT_REACHED
        FUNCTION_EXISTS
        FUNCTION_DOESNOT_EXIST
        GROUP_EXISTS
        GROUP_DOESNOT_EXIST
        CARD_EXISTS
        CARD_DOESNOT_EXIST
        INPUTERROR
        INVALID_INPUT
        NORECODRFOUND
        QUERYERROR
        SUCCESS
        SYSTEM_BUSY
        UNKNOWNEROR
        USER_EXISTS
        USER_LIMIT_REACHED
        USER_DOESNOT_EXIST
        USER_PIC_EXISTS
        USER_PIC_DOESNOT_EXIST
        BULK_INSERTION_ERROR
        CONNECTION_ERROR
    End Enum
    ''' <summary>
    ''' Backing fields start at their defaults: ACCESS_DENIED for the type and Nothing for the
    ''' message.
    ''' </summary>
    Private merrType As ErrorType
    Public Property errType() As ErrorType
        Get
            Return merrType
        End Get
        Set(ByVal value As ErrorType)
            merrType = value
        End Set
    End Property
    Private mMsg As String
    Public Property msg() As String
        Get
            Return mMsg
        End Get
        Set(ByVal value As String)
            mMsg = value
        End Set
    End Property
End Class

''' <summary>
''' Plain holder for one fingerprint entry. Its property names are the names reflection would match
''' against column names if this type were filled from XML like the types above.
''' </summary>
Public Class DalvaZoFingerprint
    Private mUserId As String
    Private mnIndex As Integer
    Private mFp As String
    Private mGId As Integer
    Private mFace As String
    Public Property UserId() As String
        Get
            Return mUserId
        End Get
        Set(ByVal value As String)
            mUserId = value
        End Set
    End Property
    Public Property nIndex() As Integer
        Get
            Return mnIndex
        End Get
        Set(ByVal value As Integer)
            mnIndex = value
        End Set
    End Property
    Public Property GId() As Integer
        Get
            Return mGId
        End Get
        Set(ByVal value As Integer)
            mGId = value
        End Set
    End Property
    Public Property Fp() As String
        Get
            Return mFp
        End Get
        Set(ByVal value As String)
            mFp = value
        End Set
    End Property
    Public Property Face() As String
        Get
            Return mFace
        End Get
        Set(ByVal value As String)
            mFace = value
        End Set
    End Property

    ''' <summary>
    ''' GId starts at -1 instead of the Integer default of 0. nIndex keeps 0, and the string fields
    ''' start as Nothing.
    ''' </summary>
    Sub New()
        mGId = -1
    End Sub
End Class

''' <summary>
''' Exactly two public properties, which importAddPicData turns into the UserId and UserPicture
''' columns. Adding a property here adds a column to that request.
''' </summary>
Public Class DalvaZoPhoto
    Private mUserId As String
    Public Property UserId() As String
        Get
            Return mUserId
        End Get
        Set(ByVal value As String)
            mUserId = value
        End Set
    End Property
    Private mUserPicture As String
    Public Property UserPicture() As String
        Get
            Return mUserPicture
        End Get
        Set(ByVal value As String)
            mUserPicture = value
        End Set
    End Property

End Class
