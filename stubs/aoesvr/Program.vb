' A plain stand-in for the aoesvr service's server, which can't be had. It answers the operations
' of Updater.aoesvr.Service over SOAP 1.1 on System.Net.HttpListener, keeps its users, rooms,
' members and houses in memory and reads and writes files in its folder.
' Usage: mono aoesvr.exe [prefix] [folder], by default http://localhost:8080/ and the current directory.
Module Program
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const TempUri As String = "http://tempuri.org/"
    Private ReadOnly Store As New DataSet() With {.CaseSensitive = True}
    Private ReadOnly Users As DataTable = Store.Tables.Add("Users")
    Private ReadOnly Rooms As DataTable = Store.Tables.Add("Rooms")
    Private ReadOnly Members As DataTable = Store.Tables.Add("Members")
    Private ReadOnly Houses As DataTable = Store.Tables.Add("Houses")

    Sub Main(ByVal args() As String)
        Dim prefix As String = If(args.Length > 0, args(0), "http://localhost:8080/")
        Directory.SetCurrentDirectory(If(args.Length > 1, args(1), "."))
        For Each table As DataTable In {Users, Rooms, Houses}
            Dim id As DataColumn = table.Columns.Add(table.TableName.TrimEnd("s"c) & "ID", GetType(Long))
            id.AutoIncrement = True
            id.AutoIncrementSeed = 1
        Next
        Users.PrimaryKey = {Users.Columns.Add("UserName", GetType(String))}
        Users.Columns.Add("Password", GetType(String))
        Users.Columns.Add("EMail", GetType(String))
        Rooms.PrimaryKey = {Rooms.Columns.Add("RoomName", GetType(String))}
        Members.Columns.Add("RoomID", GetType(Long))
        Members.Columns.Add("UserName", GetType(String))
        Houses.Columns.Add("HouseName", GetType(String))
        Houses.Columns.Add("UserName", GetType(String))
        Dim listener As New HttpListener()
        listener.Prefixes.Add(prefix)
        listener.Start()
        Console.WriteLine("aoesvr stand-in listening on " & prefix)
        Do
            Answer(listener.GetContext())
        Loop
    End Sub

    ' Reads the operation and its parameters from the request's body and writes XResponse with
    ' XResult, or a soap:Fault with HTTP 500 when the operation fails.
    Private Sub Answer(ByVal context As HttpListenerContext)
        Dim request As New XmlDocument()
        Dim operation As XmlElement = Nothing
        Dim result As Object = Nothing
        Dim failure As Exception = Nothing
        Try
            request.Load(context.Request.InputStream)
            operation = CType(request.DocumentElement.Item("Body", SoapNs).SelectSingleNode("*"), XmlElement)
            result = Perform(operation.LocalName, operation, context.Request.LocalEndPoint)
        Catch ex As Exception
            failure = ex
        End Try
        context.Response.StatusCode = If(failure Is Nothing, 200, 500)
        context.Response.ContentType = "text/xml; charset=utf-8"
        Using writer As XmlWriter = XmlWriter.Create(context.Response.OutputStream, New XmlWriterSettings() With {.Encoding = New System.Text.UTF8Encoding(False)})
            writer.WriteStartElement("soap", "Envelope", SoapNs)
            writer.WriteStartElement("Body", SoapNs)
            If failure IsNot Nothing Then
                writer.WriteStartElement("Fault", SoapNs)
                writer.WriteElementString("faultcode", "soap:Server")
                writer.WriteElementString("faultstring", failure.Message)
                writer.WriteElementString("detail", "")
            Else
                writer.WriteStartElement(operation.LocalName & "Response", TempUri)
                If result IsNot Nothing Then writer.WriteStartElement(operation.LocalName & "Result", TempUri)
                If TypeOf result Is DataSet Then
                    CType(result, DataSet).WriteXmlSchema(writer)
                    CType(result, DataSet).WriteXml(writer, XmlWriteMode.DiffGram)
                ElseIf TypeOf result Is Byte() Then
                    writer.WriteBase64(result, 0, result.Length)
                ElseIf TypeOf result Is Boolean Then
                    writer.WriteString(XmlConvert.ToString(CBool(result)))
                ElseIf result IsNot Nothing Then
                    writer.WriteString(Convert.ToString(result, Globalization.CultureInfo.InvariantCulture))
                End If
            End If
        End Using
        context.Response.Close()
    End Sub

    Private Function Perform(ByVal name As String, ByVal operation As XmlElement, ByVal local As IPEndPoint) As Object
        Dim value As Func(Of String, String) = Function(parameter) If(operation.Item(parameter, TempUri)?.InnerText, "")
        Dim user As DataRow = Users.Rows.Find(value("userName"))
        Select Case name
            Case "CreateNewUser"
                If value("userName") = "" OrElse user IsNot Nothing Then Return 0L
                Return Users.Rows.Add(Nothing, value("userName"), value("password"), value("eMail"))("UserID")
            Case "CheckLogon"
                Return user IsNot Nothing AndAlso user("Password") = value("password")
            Case "DeleteUser"
                If user Is Nothing OrElse user("Password") <> value("password") Then Return 0L
                Users.Rows.Remove(user)
                Return 1L
            Case "GetServerVersion"
                Return GetType(Program).Assembly.GetName().Version.ToString()
            Case "RequestTimolListFile"
                Dim files As New DataTable("Files")
                files.Columns.Add("FileName", GetType(String))
                files.Columns.Add("Length", GetType(Long))
                For Each file As FileInfo In New DirectoryInfo(".").GetFiles()
                    files.Rows.Add(file.Name, file.Length)
                Next
                Return Wrap(files)
            Case "GetVersionInfo"
                Return If(FileVersionInfo.GetVersionInfo(Path.GetFullPath(value("fileName"))).FileVersion, "")
            Case "SendToClientSmallBinaryFile"
                Return File.ReadAllBytes(value("fileName"))
            Case "CreateRoom"
                Dim room As DataRow = If(Rooms.Rows.Find(value("roomName")), Rooms.Rows.Add(Nothing, value("roomName")))
                Members.Rows.Add(room("RoomID"), value("userName"))
                Return room("RoomID")
            Case "ListOfRooms"
                Return Wrap(Rooms.Copy())
            Case "ListOfRoomMebers"
                Dim list As New DataTable("Members")
                list.Columns.Add("UserName", GetType(String))
                For Each member As DataRow In Members.Rows
                    If member("RoomID") = CLng(value("roomID")) Then list.Rows.Add(member("UserName"))
                Next
                Return Wrap(list)
            Case "CreateHouse"
                Return Houses.Rows.Add(Nothing, value("houseName"), value("userName"))("HouseID")
            Case "ListOfHouses"
                Return Wrap(Houses.Copy())
            Case "GetHostAddress"
                Return Dns.GetHostAddresses(value("hostName")).First(Function(address) address.AddressFamily = Sockets.AddressFamily.InterNetwork).ToString()
            Case "GetHostName"
                Return Dns.GetHostName()
            Case "GetChatServerIP"
                Return local.Address.ToString()
            Case "GetChatServerPort"
                Return CLng(local.Port)
            Case "WriteEvent"
                File.AppendAllText("events.log", value("eventText") & Environment.NewLine)
                Return Nothing
            Case "SendeMail"
                Using smtp As New Mail.SmtpClient() With {.DeliveryMethod = Mail.SmtpDeliveryMethod.SpecifiedPickupDirectory, .PickupDirectoryLocation = Directory.CreateDirectory("mail").FullName}
                    smtp.Send("aoesvr@localhost", value("toAddress"), value("subject"), value("body"))
                End Using
                Return Nothing
            Case "SelledorCheck", "UnLockKey"
                Return ""
        End Select
        Throw New NotSupportedException("No operation " & name)
    End Function

    Private Function Wrap(ByVal table As DataTable) As DataSet
        Wrap = New DataSet()
        Wrap.Tables.Add(table)
    End Function
End Module
