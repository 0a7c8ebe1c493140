''' <summary>
''' A web server's part in web mode: reads a terminal's post on standard input, prints its serial
''' number and the users it carries, then the reply the server sends back (a ping answer).
''' Usage: DalvaZoExample.exe [password] &lt; post.xml
''' </summary>
Module Program
    Sub Main(ByVal args() As String)
        Dim parser As New DalvaZoDataParser()
        If args.Length > 0 AndAlso Not parser.setCommunicationPassword(args(0)) Then
            Console.WriteLine("The password has at most 6 characters.")
            Return
        End If
        Dim serialNumber As String = ""
        Dim data As String = ""
        Dim err As DalvaZoErrorClass = parser.parseWebData(Console.In.ReadToEnd(), serialNumber, data)
        If err.errType <> DalvaZoErrorClass.ErrorType.SUCCESS Then
            Console.WriteLine(err.msg)
            Return
        End If
        Console.WriteLine("Serial number: " & serialNumber)

        Dim users As New List(Of GalneNiaUser)
        err = parser.exportUserList(data, users)
        Console.WriteLine("Users: " & users.Count & " (" & err.msg & ")")
        For Each user As GalneNiaUser In users
            Console.WriteLine("  " & user.UserId & " " & user.UserName)
        Next

        Dim ping As New DalvaZoPingInfo
        ping.ServerTime = DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss")
        ping.PendingOperations = 0
        Dim reply As String = ""
        parser.importPingInfo(serialNumber, "ping", ping, reply)
        parser.CreateXml(reply)
        Console.WriteLine("Reply: " & reply)
    End Sub
End Module
