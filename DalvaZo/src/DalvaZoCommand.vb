''' <summary>
''' Assigns a fixed Short number to each command and to its OK and error replies, and adds a few
''' numeric caps and string key names. Codes come in command/OK/error sets. Most later sets use
''' three consecutive numbers, while the older user, log, group and function commands keep their
''' replies in a separate 131 to 188 range. Every code in the class is distinct, so a command or
''' reply can be told apart from any other by its value alone. The class holds only constants, so
''' nothing needs to be constructed or called in order.
''' </summary>
Class DalvaZoCommand

    ''' <summary>
    ''' These user commands do not map to their replies by a fixed offset: update 36 pairs with
    ''' 141/142 and delete 37 with 143/144, so each pair has to be looked up rather than computed by
    ''' adding 100. No reply constant is declared here for 51.
    ''' </summary>
    Public Const CMD_UPDATEUSER As Short = 36
    Public Const CMD_DELETEUSER As Short = 37
    Public Const CMD_INVOKEENROLUSER As Short = 51

    Public Const CMD_GETUSERDETAILS As Short = 32
    Public Const CMD_GETALLUSERS As Short = 31
    Public Const CMD_GETUSERSCOUNT As Short = 39
    Public Const CMD_GETUSERIDS As Short = 40

    ''' <summary>
    ''' From here on, most sets follow the pattern command n, OK n+1, error n+2, as with 617, 618
    ''' and 619.
    ''' </summary>
    Public Const CMD_GETALLUSERWITHFP As Short = 617
    Public Const RSP_GETALLUSERWITHFP_OK As Short = 618
    Public Const RSP_GETALLUSERWITHFP_ERROR As Short = 619

    Public Const CMD_UPDATEUSEREXCLUDINGBLANK As Short = 623
    Public Const RSP_UPDATEUSEREXCLUDINGBLANK_OK As Short = 624
    Public Const RSP_UPDATEUSEREXCLUDINGBLANK_ERROR As Short = 625

    ''' <summary>
    ''' Log, group and function commands sit exactly 100 below their OK replies: 61 pairs with
    ''' 161/162, 63 with 163/164 and 77 with 177/178. Each of these commands skips one number, which
    ''' leaves room for the two-code reply pair above it to line up.
    ''' </summary>
    Public Const CMD_GETTRANSACTIONLOGS As Short = 61
    Public Const CMD_DELETETRANSACTIONLOGS As Short = 63

    Public Const CMD_GETOPERATIONLOGS As Short = 65
    Public Const CMD_DELETEOPERATIONLOGS As Short = 67

    ''' <summary>
    ''' The transaction count has its own 201 to 203 triple instead of a slot among the 161 to 168
    ''' log replies.
    ''' </summary>
    Public Const CMD_GETTRANSACTIONCOUNT As Short = 201
    Public Const RSP_GETTRANSACTIONCOUNT_OK As Short = 202
    Public Const RSP_GETTRANSACTIONCOUNT_ERROR As Short = 203

    Public Const CMD_GETALLGROUPS As Short = 71
    Public Const CMD_ADDGROUP As Short = 73
    Public Const CMD_UPDATEGROUP As Short = 75
    Public Const CMD_DELETEGROUP As Short = 77

    Public Const CMD_GETALLFUNCTIONS As Short = 81
    Public Const CMD_ADDFUNCTION As Short = 83
    Public Const CMD_UPDATEFUNCTION As Short = 85
    Public Const CMD_DELETEFUNCTION As Short = 87

    ''' <summary>
    ''' User replies fill 131 to 152 without gaps. Several of them, such as 139/140 and 145/146,
    ''' have no CMD_ constant with a matching name in this class.
    ''' </summary>
    Public Const RSP_GETALLUSERS_OK As Short = 131
    Public Const RSP_GETALLUSERS_ERROR As Short = 132
    Public Const RSP_GETUSERDETAILS_OK As Short = 133
    Public Const RSP_GETUSERDETAILS_ERROR As Short = 134
    Public Const RSP_GETUSERFP_OK As Short = 135
    Public Const RSP_GETUSERFP_ERROR As Short = 136
    Public Const RSP_ADDUSERDETAILS_OK As Short = 137
    Public Const RSP_ADDUSERDETAILS_ERROR As Short = 138
    Public Const RSP_ADDUSERFP_OK As Short = 139
    Public Const RSP_ADDUSERFP_ERROR As Short = 140
    Public Const RSP_UPDATEUSER_OK As Short = 141
    Public Const RSP_UPDATEUSER_ERROR As Short = 142
    Public Const RSP_DELETEUSER_OK As Short = 143
    Public Const RSP_DELETEUSER_ERROR As Short = 144
    Public Const RSP_DELETEUSERFP_OK As Short = 145
    Public Const RSP_DELETEUSERFP_ERROR As Short = 146
    Public Const RSP_GETUSERSCOUNT_OK As Short = 147
    Public Const RSP_GETUSERSCOUNT_ERROR As Short = 148
    Public Const RSP_GETUSERIDS_OK As Short = 149
    Public Const RSP_GETUSERIDS_ERROR As Short = 150
    Public Const RSP_UPDATEUSERFP_OK As Short = 151
    Public Const RSP_UPDATEUSERFP_ERROR As Short = 152
    Public Const RSP_GETTRANSACTIONLOGS_OK As Short = 161
    Public Const RSP_GETTRANSACTIONLOGS_ERROR As Short = 162


    Public Const RSP_DELETETRANSACTIONLOGS_OK As Short = 163
    Public Const RSP_DELETETRANSACTIONLOGS_ERROR As Short = 164

    Public Const RSP_GETOPERATIONLOGS_OK As Short = 165
    Public Const RSP_GETOPERATIONLOGS_ERROR As Short = 166

    Public Const RSP_DELETEOPERATIONLOGS_OK As Short = 167
    Public Const RSP_DELETEOPERATIONLOGS_ERROR As Short = 168

    Public Const RSP_GETALLGROUPS_OK As Short = 171
    Public Const RSP_GETALLGROUPS_ERROR As Short = 172
    Public Const RSP_ADDGROUP_OK As Short = 173
    Public Const RSP_ADDGROUP_ERROR As Short = 174
    Public Const RSP_UPDATEGROUP_OK As Short = 175
    Public Const RSP_UPDATEGROUP_ERROR As Short = 176
    Public Const RSP_DELETEGROUP_OK As Short = 177
    Public Const RSP_DELETEGROUP_ERROR As Short = 178
    Public Const RSP_GETALLFUNCTIONS_OK As Short = 181
    Public Const RSP_GETALLFUNCTIONS_ERROR As Short = 182
    Public Const RSP_ADDFUNCTION_OK As Short = 183
    Public Const RSP_ADDFUNCTION_ERROR As Short = 184
    Public Const RSP_UPDATEFUNCTION_OK As Short = 185
    Public Const RSP_UPDATEFUNCTION_ERROR As Short = 186
    Public Const RSP_DELETEFUNCTION_OK As Short = 187
    Public Const RSP_DELETEFUNCTION_ERROR As Short = 188

    ''' <summary>
    ''' Settings codes come in blocks of ten: each get triple starts at a number ending in 1 and its
    ''' set triple at the one ending in 4, as with network 401 to 403 and 404 to 406, and web server
    ''' 411 to 413 and 414 to 416.
    ''' </summary>
    Public Const CMD_AUTHENTICATE As Short = 300
    Public Const RSP_AUTHENTICATE_OK As Short = 301
    Public Const RSP_AUTHENTICATE_ERROR As Short = 302

    Public Const CMD_GETNETWORKSETTINGS As Short = 401
    Public Const RSP_GETNETWORKSETTINGS_OK As Short = 402
    Public Const RSP_GETNETWORKSETTINGS_ERROR As Short = 403

    Public Const CMD_SETNETWORKSETTINGS As Short = 404
    Public Const RSP_SETNETWORKSETTINGS_OK As Short = 405
    Public Const RSP_SETNETWORKSETTINGS_ERROR As Short = 406

    Public Const CMD_GETWEBSERVERSETTINGS As Short = 411
    Public Const RSP_GETWEBSERVERSETTINGS_OK As Short = 412
    Public Const RSP_GETWEBSERVERSETTINGS_ERROR As Short = 413

    Public Const CMD_SETWEBSERVERSETTINGS As Short = 414
    Public Const RSP_SETWEBSERVERSETTINGS_OK As Short = 415
    Public Const RSP_SETWEBSERVERSETTINGS_ERROR As Short = 416

    Public Const CMD_GETGPRSSETTINGS As Short = 421
    Public Const RSP_GETGPRSSETTINGS_OK As Short = 422
    Public Const RSP_GETGPRSSETTINGS_ERROR As Short = 423

    Public Const CMD_SETGPRSSETTINGS As Short = 424
    Public Const RSP_SETGPRSSETTINGS_OK As Short = 425
    Public Const RSP_SETGPRSSETTINGS_ERROR As Short = 426

    Public Const CMD_GETDEVICESETTINGS As Short = 431
    Public Const RSP_GETDEVICESETTINGS_OK As Short = 432
    Public Const RSP_GETDEVICESETTINGS_ERROR As Short = 433

    Public Const CMD_SETDEVICESETTINGS As Short = 434
    Public Const RSP_SETDEVICESETTINGS_OK As Short = 435
    Public Const RSP_SETDEVICESETTINGS_ERROR As Short = 436

    Public Const CMD_GETDEVICEDATE As Short = 441
    Public Const RSP_GETDEVICEDATE_OK As Short = 442
    Public Const RSP_GETDEVICEDATE_ERROR As Short = 443

    Public Const CMD_SETDEVICEDATE As Short = 444
    Public Const RSP_SETDEVICEDATE_OK As Short = 445
    Public Const RSP_SETDEVICEDATE_ERROR As Short = 446

    Public Const CMD_GETDEVICETIME As Short = 451
    Public Const RSP_GETDEVICETIME_OK As Short = 452
    Public Const RSP_GETDEVICETIME_ERROR As Short = 453

    Public Const CMD_SETDEVICETIME As Short = 454
    Public Const RSP_SETDEVICETIME_OK As Short = 455
    Public Const RSP_SETDEVICETIME_ERROR As Short = 456

    Public Const CMD_GETSYSTEMINFO As Short = 491
    Public Const RSP_GETSYSTEMINFO_OK As Short = 492
    Public Const RSP_GETSYSTEMINFO_ERROR As Short = 493

    Public Const CMD_SYSTEMRESTART As Short = 501
    Public Const RSP_SYSTEMRESTART_OK As Short = 502
    Public Const RSP_SYSTEMRESTART_ERROR As Short = 503

    Public Const CMD_GETUSERPIC As Short = 601
    Public Const RSP_GETUSERPIC_OK As Short = 602
    Public Const RSP_GETUSERPIC_ERROR As Short = 603

    Public Const CMD_ADDUSERPIC As Short = 604
    Public Const RSP_ADDUSERPIC_OK As Short = 605
    Public Const RSP_ADDUSERPIC_ERROR As Short = 606

    Public Const CMD_UPDATEUSERPIC As Short = 611
    Public Const RSP_UPDATEUSERPIC_OK As Short = 612
    Public Const RSP_UPDATEUSERPIC_ERROR As Short = 613

    Public Const CMD_DELETEUSERPIC As Short = 614
    Public Const RSP_DELETEUSERPIC_OK As Short = 615
    Public Const RSP_DELETEUSERPIC_ERROR As Short = 616

    ''' <summary>
    ''' Bulk commands 42 and 43 sit in the low command range, but their replies are 153 to 156,
    ''' directly after the 131 to 152 user replies.
    ''' </summary>
    Public Const CMD_BULKADDUSER As Short = 42
    Public Const RSP_BULKADDUSER_OK As Short = 153
    Public Const RSP_BULKADDUSER_ERROR As Short = 154
    Public Const CMD_BULKADDUSERFP As Short = 43
    Public Const RSP_BULKADDUSERFP_OK As Short = 155
    Public Const RSP_BULKADDUSERFP_ERROR As Short = 156

    ''' <summary>
    ''' This triple fits between 617 to 619 and 623 to 625, so codes 617 through 634 run without
    ''' gaps across six consecutive triples.
    ''' </summary>
    Public Const CMD_BULKADDUSERWITHFP As Short = 620
    Public Const RSP_BULKADDUSERWITHFP_OK As Short = 621
    Public Const RSP_BULKADDUSERWITHFP_ERROR As Short = 622

    Public Const CMD_UPDATEFIRMWARE As Short = 626
    Public Const RSP_UPDATEFIRMWARE_OK As Short = 627
    Public Const RSP_UPDATEFIRMWARE_ERROR As Short = 628

    Public Const CMD_CLEARUSERS As Short = 629
    Public Const RSP_CLEARUSERS_OK As Short = 630
    Public Const RSP_CLEARUSERS_ERROR As Short = 631

    Public Const CMD_CLEARTRANSACTIONS As Short = 632
    Public Const RSP_CLEARTRANSACTIONS_OK As Short = 633
    Public Const RSP_CLEARTRANSACTIONS_ERROR As Short = 634

    ''' <summary>
    ''' Identify breaks the n, n+1, n+2 pattern: its command, OK and error codes are each 100 apart,
    ''' at 1501, 1601 and 1701.
    ''' </summary>
    Public Const CMD_IDENTIFYUSER As Short = 1501
    Public Const RSP_IDENTIFYUSER_OK As Short = 1601
    Public Const RSP_IDENTIFYUSER_ERROR As Short = 1701

    ''' <summary>
    ''' 999 belongs to no command/OK/error set in this class and has no CMD_ counterpart.
    ''' </summary>
    Public Const RSP_ACCESS_DENIED As Short = 999
    ''' <summary>
    ''' These caps are Integer, unlike the Short codes. The user list with fingerprints is capped at
    ''' 500 against 10000 for the plain user list, and bulk adds at 50 users or 10 fingerprint
    ''' entries.
    ''' </summary>
    Public Const GETUSERLISTLIMIT As Integer = 10000
    Public Const GETUSERLISTWITHFPLIMIT As Integer = 500
    Public Const GETTRANSACTIONLIMIT As Integer = 10000
    Public Const BULKADD_USER_LIMIT As Integer = 50
    Public Const BULKADD_FP_LIMIT As Integer = 10
    Public Const FIRMWARE_UPDATE_LIMIT As Integer = 51200

    ''' <summary>
    ''' Each value is the literal text of a key name. Renaming a constant leaves that text as it is,
    ''' while editing a string changes the key wherever the constant is used.
    ''' </summary>
    Public Const SLNO_STR As String = "SerialNumber"
    Public Const CURRENT_PAGE As String = "CurrentPage"
    Public Const DEL_TIMESTAMP_STR As String = "DeleteTimeStamp"
    Public Const OPSTATUS_STR As String = "OpStatus"
    Public Const OPID_STR As String = "OpId"

End Class
