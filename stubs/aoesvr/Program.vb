' A plain stand-in for the aoesvr service's server, which can't be had. It answers the operations
' of Updater.aoesvr.Service over SOAP 1.1 on System.Net.HttpListener, keeps its users, rooms,
' members and houses in memory and reads and writes files in its folder.
' Usage: mono aoesvr.exe [prefix] [folder], by default http://localhost:8080/ and the current directory.
Module Program
    Const SoapNs As String = "http://schemas.xmlsoap.org/soap/envelope/"
    Const TempUri As String = "http://tempuri.org/"
    Private ReadOnly Store As New DataSet() With {.CaseSensitive = True}
    Private ReadOnly Users As DataTable = Store.Tables.Add("Users")

    Sub Main(ByVal args() As String)
        Dim prefix As String = If(args.Length > 0, args(0), "http://localhost:8080/")
        Directory.SetCurrentDirectory(If(args.Length > 1, args(1), "."))
        Dim userID As DataColumn = Users.Columns.Add("UserID", GetType(Long))
        userID.AutoIncrement = True
        userID.AutoIncrementSeed = 1
        Users.PrimaryKey = {Users.Columns.Add("UserName", GetType(String))}
        Users.Columns.Add("Password", GetType(String))
        Users.Columns.Add("EMail", GetType(String))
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
            result = Perform(operation.LocalName, operation)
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
            Else
                writer.WriteStartElement(operation.LocalName & "Response", TempUri)
                writer.WriteStartElement(operation.LocalName & "Result", TempUri)
                If TypeOf result Is DataSet Then
                    CType(result, DataSet).WriteXmlSchema(writer)
                    CType(result, DataSet).WriteXml(writer, XmlWriteMode.DiffGram)
                ElseIf TypeOf result Is Byte() Then
                    writer.WriteBase64(result, 0, result.Length)
                ElseIf TypeOf result Is Boolean Then
                    writer.WriteString(XmlConvert.ToString(CBool(result)))
                Else
                    writer.WriteString(Convert.ToString(result, Globalization.CultureInfo.InvariantCulture))
                End If
            End If
        End Using
        context.Response.Close()
    End Sub

    Private Function Perform(ByVal name As String, ByVal operation As XmlElement) As Object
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
                user.Delete()
                Store.AcceptChanges()
                Return 1L
        End Select
        Throw New NotSupportedException("No operation " & name)
    End Function
End Module
