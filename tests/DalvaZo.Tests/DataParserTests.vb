''' <summary>
''' Exercises the data parser directly, with no network. Each test builds record XML, passes it
''' through the Data helper, then reads it back with an export method and checks both the values and
''' the errType of the returned error object. Import methods write a request into a ByRef xml
''' string. The test runs that string through CreateXml and exports it again, so these round trips
''' pass only while import and export agree on field names. Within one test, every call goes to the
''' same parser, so a password set by one call affects the exports after it.
''' </summary>
Public Class DataParserTests
    ''' <summary>
    ''' xUnit builds a new instance of the test class for each test, so each test gets a fresh
    ''' parser and no communication password carries over between tests.
    ''' </summary>
    Private parser As New DalvaZoDataParser()

    ''' <summary>
    ''' A terminal's records, encoded as a post's Data carries them.
    ''' </summary>
    Private Function Data(ByVal records As String) As String
        ' CreateXml is called for its effect on the parser, and its return value is ignored. The
        ' records come back unchanged, just as the import round trips below reuse their own xml
        ' string after calling it.
        parser.CreateXml(records)
        Return records
    End Function

    <Fact>
    Public Sub PostGivesSerialAndData()
        Dim serial As String = ""
        Dim data As String = ""
        ' parseWebData fills serial and data through ByRef arguments, and on success the Data text
        ' comes back verbatim.
        Assert.Equal(DalvaZoErrorClass.ErrorType.SUCCESS, parser.parseWebData("<Post><SNo>SN7</SNo><Data>abc=</Data></Post>", serial, data).errType)
        Assert.Equal("SN7", serial)
        Assert.Equal("abc=", data)
        ' A truncated envelope is reported through errType as UNKNOWNEROR instead of raising an
        ' exception.
        Assert.Equal(DalvaZoErrorClass.ErrorType.UNKNOWNEROR, parser.parseWebData("<Post><SNo>", serial, data).errType)
    End Sub

    <Fact>
    Public Sub PasswordRulesAndAnotherPasswordFails()
        Dim encoded As String = Data("<Record><UserId>1</UserId><UserName>Ann</UserName></Record>")
        ' Seven digits are refused and two are accepted, so only the upper length bound is checked
        ' here.
        Assert.False(parser.setCommunicationPassword("1234567"))
        Assert.True(parser.setCommunicationPassword("12"))
        Dim users As New List(Of GalneNiaUser)
        ' With "12" as the password, the same records no longer export successfully, so
        ' exportUserList depends on the password currently set.
        Assert.NotEqual(DalvaZoErrorClass.ErrorType.SUCCESS, parser.exportUserList(encoded, users).errType)
        Assert.True(parser.setCommunicationPassword(""))
        Assert.Equal(DalvaZoErrorClass.ErrorType.SUCCESS, parser.exportUserList(encoded, users).errType)
    End Sub

    <Fact>
    Public Sub UserListAndNoRecords()
        Dim users As New List(Of GalneNiaUser)
        Assert.Equal(DalvaZoErrorClass.ErrorType.SUCCESS, parser.exportUserList(Data("<Record><UserId>1</UserId><UserName>Ann</UserName></Record><Record><UserId>2</UserId><UserName>Bob</UserName></Record>"), users).errType)
        Assert.Equal({"Ann", "Bob"}, users.Select(Function(u) u.UserName))
        ' An empty record string gives NORECODRFOUND instead of SUCCESS with an empty list.
        Assert.Equal(DalvaZoErrorClass.ErrorType.NORECODRFOUND, parser.exportUserList(Data(""), users).errType)
    End Sub

    <Fact>
    Public Sub UpdateUserImportReadsBackAsUser()
        Dim sent As New GalneNiaUser With {.UserId = "5", .UserName = "Eve", .GId = 2, .Card = "99"}
        Dim xml As String = ""
        parser.importUpdateUserData("SN7", "page", 11, sent, xml)
        parser.CreateXml(xml)
        Dim user As New GalneNiaUser
        ' Name, GId and Card all survive the round trip, so the update request carries the whole
        ' user and not just its id.
        Assert.Equal(DalvaZoErrorClass.ErrorType.SUCCESS, parser.exportUser(xml, user).errType)
        Assert.Equal("Eve", user.UserName)
        Assert.Equal(2, user.GId)
        Assert.Equal("99", user.Card)
    End Sub

    <Fact>
    Public Sub IdListsTakeOutTheirMarkers()
        Dim encoded As String = Data("<Record><DeleteTimeStamp>2026-01-02 03:04:05</DeleteTimeStamp><OpId>4</OpId><OpStatus>1</OpStatus><UserId>1</UserId><UserId>2</UserId></Record>")
        Dim ids As New List(Of String)
        Dim stamp As String = ""
        ' The overload that takes a stamp moves DeleteTimeStamp into stamp and returns every other
        ' value in document order: OpId 4, OpStatus 1, then UserIds 1 and 2.
        parser.exportUserIdList(encoded, ids, stamp)
        Assert.Equal("2026-01-02 03:04:05", stamp)
        Assert.Equal({"4", "1", "1", "2"}, ids)
        ' The two-argument overload returns only the UserIds. The list already held four items and
        ' ends with two, so each export replaces the list contents instead of appending.
        parser.exportUserIdList(encoded, ids)
        Assert.Equal({"1", "2"}, ids)
    End Sub

    <Fact>
    Public Sub TransactionLogs()
        Dim logs As New List(Of GalneNiaTransaction)
        parser.exportTransactionLogs(Data("<Record><TDate>2026-01-01 08:00:00</TDate><UserId>1</UserId></Record><Record><TDate>2026-01-01 09:00:00</TDate><UserId>2</UserId></Record>"), logs)
        Assert.Equal({"1", "2"}, logs.Select(Function(l) l.UserId))
    End Sub

    <Fact>
    Public Sub OperationStatusNeedsBothFields()
        Dim opId As String = ""
        Dim status As String = ""
        ' A record needs both OpId and OpStatus; the next case has OpId but lacks OpStatus and
        ' gets NORECODRFOUND.
        Assert.Equal(DalvaZoErrorClass.ErrorType.SUCCESS, parser.exportOperationStatus(Data("<Record><OpId>9</OpId><OpStatus>0</OpStatus></Record>"), opId, status).errType)
        Assert.Equal("9", opId)
        Assert.Equal("0", status)
        Assert.Equal(DalvaZoErrorClass.ErrorType.NORECODRFOUND, parser.exportOperationStatus(Data("<Record><OpId>9</OpId><UserId>0</UserId></Record>"), opId, status).errType)
    End Sub

    <Fact>
    Public Sub FingerprintAuthenticationBothWays()
        Dim xml As String = ""
        parser.importFpAuthResult("SN7", "auth", "5", "Eve", "FPDATA", xml)
        parser.CreateXml(xml)
        Dim userId As String = ""
        Dim fp As String = ""
        Dim cache As Boolean = True
        Assert.Equal(DalvaZoErrorClass.ErrorType.SUCCESS, parser.exportFpAuthInfo(xml, userId, fp, cache).errType)
        Assert.Equal("5", userId)
        Assert.Equal("FPDATA", fp)
        ' cache started as True and comes back False, so the export always sets the flag instead
        ' of leaving it alone.
        Assert.False(cache)
        parser.exportFpAuthInfo(Data("<Record><UserId>5</UserId><CacheUsers>1</CacheUsers></Record>"), userId, fp, cache)
        Assert.True(cache)
        ' A record with no fingerprint resets fp to "" instead of keeping the earlier value.
        Assert.Equal("", fp)

        ' This overload takes the user id and fingerprint from the user object.
        parser.importFpAuthResult("SN7", "auth", New GalneNiaUser With {.UserId = "6", .Fp = "FP6"}, xml)
        parser.CreateXml(xml)
        parser.exportFpAuthInfo(xml, userId, fp, cache)
        Assert.Equal("6", userId)
        Assert.Equal("FP6", fp)
    End Sub

    <Fact>
    Public Sub OperationImportsWriteTheirFields()
        Dim xml As String = ""
        Dim values As New List(Of String)
        ' Each call reads back only the newest request, because exportUserIdList replaces the list
        ' contents each time.
        Dim read = Function() As List(Of String)
                       parser.CreateXml(xml)
                       parser.exportUserIdList(xml, values)
                       Return values
                   End Function
        parser.importPingInfo("SN7", "ping", New DalvaZoPingInfo With {.ServerTime = "2026-01-01 10:00:00", .PendingOperations = 2}, xml)
        Assert.Equal({"2026-01-01 10:00:00", "2"}, read())
        parser.importDeleteUserData("SN7", "p", 3, "5", xml)
        ' Each operation request reads back as a fixed leading value followed by its arguments in
        ' order. These literals are pinned, so changing one breaks this test.
        Assert.Equal({"37", "5"}, read())
        parser.importGetUserDetailsData("SN7", "p", 3, "5", xml)
        Assert.Equal({"32", "5"}, read())
        parser.importGetUserIdListData("SN7", "p", 3, xml)
        Assert.Equal({"40"}, read())
        parser.importEnrolUser("SN7", "p", 3, xml)
        Assert.Equal({"51"}, read())
        parser.importInvokeEnrolUserData("SN7", "p", 3, "5", "Fp", xml)
        ' This gives the same leading value as importEnrolUser, with the user id and fingerprint
        ' argument appended.
        Assert.Equal({"51", "5", "Fp"}, read())
        parser.importAddPicData("SN7", "p", 3, New DalvaZoPhoto With {.UserId = "5", .UserPicture = "PIC"}, xml)
        Assert.Equal({"611", "5", "PIC"}, read())
        parser.importWebServerSettingsData("SN7", "p", 3, "http://server", xml)
        Assert.Equal({"414", "http://server"}, read())
        parser.importNetworkSettingsData("SN7", "p", 3, "10.1.2.3", xml)
        Assert.Equal("10.1.2.3", read()(1))
    End Sub
End Class
