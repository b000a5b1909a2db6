Option Strict Off
Option Explicit On

Imports System
Imports System.ComponentModel
Imports System.Data
Imports System.Diagnostics
Imports System.Web.Services
Imports System.Web.Services.Protocols
Imports System.Xml.Serialization


''' <summary>
''' Calls a SOAP web service from the client, offering each remote operation three ways: a blocking
''' method, an Async method that returns at once, and a Completed event that reports how the call
''' ended. A blocking call passes its arguments to the inherited Invoke in declared order, then
''' converts slot 0 of the returned object array to the declared type. An Async call passes the same
''' arguments to InvokeAsync together with a private callback. When the base class finishes, that
''' callback copies the results, error, cancellation flag and user state into a typed event-args
''' object and raises the matching event. Each typed args class keeps the results array and exposes
''' slot 0 through Result only after any error or cancellation has been rethrown; the two operations
''' with no return value, WriteEvent and SendeMail, raise plain AsyncCompletedEventArgs instead.
''' Every call on one instance goes to the Url set in the constructor unless a caller assigns a new
''' one first.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code"),  _
 System.Web.Services.WebServiceBindingAttribute(Name:="ServiceSoap", [Namespace]:="http://tempuri.org/")>  _
Public Class Service
    Inherits System.Web.Services.Protocols.SoapHttpClientProtocol
    
    ''' <summary>
    ''' Creating the proxy sends nothing over the network. The first request goes out only when one
    ''' of the operation methods below is called.
    ''' </summary>
    Public Sub New()
        MyBase.New
        ' The endpoint is written into the code here and not read from configuration, so every new
        ' instance starts at the same address. Invoke and InvokeAsync read Url when each call
        ' starts, so assigning a new Url after construction redirects later calls without building
        ' a new proxy.
        Me.Url = "http://localhost:8080/Service.asmx"
    End Sub
    
    ''' <summary>
    ''' Raised from OnCreateNewUserOperationCompleted once for each CreateNewUserAsync call. The
    ''' base class posts the completion through the synchronization context that was current when
    ''' the Async method ran. In a Windows Forms or WPF app, handlers therefore run on the UI
    ''' thread; in a console app they run on a thread-pool thread.
    ''' </summary>
    Public Event CreateNewUserCompleted As CreateNewUserCompletedEventHandler
    
    ''' <summary>
    ''' This is the SOAP action sent with the request, and the server dispatches on it. It must
    ''' match the action the service publishes for CreateNewUser, or the call comes back as a SOAP
    ''' fault.
    ''' </summary>
    <SoapDocumentMethodAttribute("http://tempuri.org/CreateNewUser")>  _
    Public Function CreateNewUser(ByVal userName As String, ByVal password As String, ByVal eMail As String) As Long
        ' Invoke looks up this method's SOAP mapping by the name string, so renaming the method
        ' without changing the string breaks the lookup. The array is serialized by position, so
        ' the three values must keep the parameter order. The call blocks until the reply arrives
        ' and throws a SoapException if the server returns a fault; otherwise CType converts slot
        ' 0 to Long.
        Return CType(Me.Invoke("CreateNewUser", New Object() {userName, password, eMail})(0),Long)
    End Function
    
    ''' <summary>
    ''' Returns as soon as the request is started; the outcome arrives only through
    ''' CreateNewUserCompleted. userState comes back unchanged as e.UserState, which lets a handler
    ''' tell overlapping calls apart. A userState that is not Nothing is also the key CancelAsync
    ''' uses, and the base class rejects a new call whose userState still belongs to a pending one.
    ''' </summary>
    Public Sub CreateNewUserAsync(ByVal userName As String, ByVal password As String, ByVal eMail As String, Optional ByVal userState As Object = Nothing)
        ' The base class runs the AddressOf callback when the call ends, whether it succeeded,
        ' failed or was cancelled. The argument array follows the same order rule as the blocking
        ' call.
        Me.InvokeAsync("CreateNewUser", New Object() {userName, password, eMail}, AddressOf Me.OnCreateNewUserOperationCompleted, userState)
    End Sub
    
    ''' <summary>
    ''' Turns the base class's untyped completion into the typed event, so a handler can read
    ''' e.Result as a Long and does not have to unbox Results itself.
    ''' </summary>
    Private Sub OnCreateNewUserOperationCompleted(ByVal arg As Object)
        ' The base class hands its InvokeCompletedEventArgs in as Object. The cast recovers
        ' Results, Error, Cancelled and UserState for the typed wrapper.
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        ' Building the args object does not read Result, so a failed call raises the event without
        ' throwing here. If no handler is attached, RaiseEvent does nothing, and the completed
        ' call, including any error it carried, goes unnoticed.
        RaiseEvent CreateNewUserCompleted(Me, New CreateNewUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    ''' <summary>
    ''' Raised from OnCheckLogonOperationCompleted under the same synchronization-context rule as
    ''' CreateNewUserCompleted.
    ''' </summary>
    Public Event CheckLogonCompleted As CheckLogonCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/CheckLogon")>  _
    Public Function CheckLogon(ByVal userName As String, ByVal password As String) As Boolean
        ' The user name and password are sent as two SOAP elements in this order. The blocking
        ' path and CheckLogonCompleted's Result both convert slot 0 with the same Option Strict
        ' Off CType to Boolean, so they agree on how a value is read.
        Return CType(Me.Invoke("CheckLogon", New Object() {userName, password})(0),Boolean)
    End Function
    
    ''' <summary>
    ''' The optional userState follows the two SOAP arguments but is never sent to the server; it
    ''' only travels to the completion handler.
    ''' </summary>
    Public Sub CheckLogonAsync(ByVal userName As String, ByVal password As String, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("CheckLogon", New Object() {userName, password}, AddressOf Me.OnCheckLogonOperationCompleted, userState)
    End Sub
    
    Private Sub OnCheckLogonOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        ' The Boolean conversion happens later, when the handler reads Result, not in this
        ' callback.
        RaiseEvent CheckLogonCompleted(Me, New CheckLogonCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event DeleteUserCompleted As DeleteUserCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/DeleteUser")>  _
    Public Function DeleteUser(ByVal userName As String, ByVal password As String) As Long
        ' The password is sent along with the user name. The Long that comes back is passed
        ' through without interpretation, so what its values mean is decided by the server.
        Return CType(Me.Invoke("DeleteUser", New Object() {userName, password})(0),Long)
    End Function
    
    Public Sub DeleteUserAsync(ByVal userName As String, ByVal password As String, Optional ByVal userState As Object = Nothing)
        ' The same two arguments as the blocking DeleteUser, in the same order, followed by the
        ' user state the handler will receive.
        Me.InvokeAsync("DeleteUser", New Object() {userName, password}, AddressOf Me.OnDeleteUserOperationCompleted, userState)
    End Sub
    
    Private Sub OnDeleteUserOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent DeleteUserCompleted(Me, New DeleteUserCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetServerVersionCompleted As GetServerVersionCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/GetServerVersion")>  _
    Public Function GetServerVersion() As String
        ' GetServerVersion takes no arguments, so an empty parameter array is passed. Slot 0 of
        ' the reply is converted to String, and a missing value stays Nothing; it does not become
        ' an empty string.
        Return CType(Me.Invoke("GetServerVersion", New Object() {})(0),String)
    End Function
    
    Public Sub GetServerVersionAsync(Optional ByVal userState As Object = Nothing)
        ' userState is the only argument. Two overlapping version requests that both pass Nothing
        ' cannot be told apart in the handler.
        Me.InvokeAsync("GetServerVersion", New Object() {}, AddressOf Me.OnGetServerVersionOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetServerVersionOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent GetServerVersionCompleted(Me, New GetServerVersionCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event RequestTimolListFileCompleted As RequestTimolListFileCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/RequestTimolListFile")>  _
    Public Function RequestTimolListFile() As System.Data.DataSet
        ' A DataSet travels as an XML schema followed by its data, and the serializer builds a new
        ' DataSet from the reply on every call, so each call returns its own instance. The whole
        ' result is held in memory before this returns.
        Return CType(Me.Invoke("RequestTimolListFile", New Object() {})(0),System.Data.DataSet)
    End Function
    
    Public Sub RequestTimolListFileAsync(Optional ByVal userState As Object = Nothing)
        ' Starts the same request without blocking; the DataSet reaches the handler only through
        ' e.Result.
        Me.InvokeAsync("RequestTimolListFile", New Object() {}, AddressOf Me.OnRequestTimolListFileOperationCompleted, userState)
    End Sub
    
    Private Sub OnRequestTimolListFileOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent RequestTimolListFileCompleted(Me, New RequestTimolListFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetVersionInfoCompleted As GetVersionInfoCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/GetVersionInfo")>  _
    Public Function GetVersionInfo(ByVal fileName As String) As String
        ' fileName is sent exactly as given. Nothing on this side checks, trims or resolves it as
        ' a path.
        Return CType(Me.Invoke("GetVersionInfo", New Object() {fileName})(0),String)
    End Function
    
    Public Sub GetVersionInfoAsync(ByVal fileName As String, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("GetVersionInfo", New Object() {fileName}, AddressOf Me.OnGetVersionInfoOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetVersionInfoOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent GetVersionInfoCompleted(Me, New GetVersionInfoCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event SendToClientSmallBinaryFileCompleted As SendToClientSmallBinaryFileCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/SendToClientSmallBinaryFile")>  _
    Public Function SendToClientSmallBinaryFile(ByVal fileName As String) As Byte()
        ' The bytes travel as base64 text, about four characters for every three bytes: a
        ' 3,000-byte file becomes 4,000 characters in the reply. The whole array is decoded into
        ' memory before Invoke returns.
        Return CType(Me.Invoke("SendToClientSmallBinaryFile", New Object() {fileName})(0),Byte())
    End Function
    
    Public Sub SendToClientSmallBinaryFileAsync(ByVal fileName As String, Optional ByVal userState As Object = Nothing)
        ' The handler gets the decoded bytes through
        ' SendToClientSmallBinaryFileCompletedEventArgs.Result once the whole reply has arrived.
        Me.InvokeAsync("SendToClientSmallBinaryFile", New Object() {fileName}, AddressOf Me.OnSendToClientSmallBinaryFileOperationCompleted, userState)
    End Sub
    
    Private Sub OnSendToClientSmallBinaryFileOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent SendToClientSmallBinaryFileCompleted(Me, New SendToClientSmallBinaryFileCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event CreateRoomCompleted As CreateRoomCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/CreateRoom")>  _
    Public Function CreateRoom(ByVal roomName As String, ByVal userName As String) As Long
        ' roomName comes before userName, matching the declared parameters. Swapping the two
        ' values would still compile and send, but the server would receive each one under the
        ' other's element name.
        Return CType(Me.Invoke("CreateRoom", New Object() {roomName, userName})(0),Long)
    End Function
    
    Public Sub CreateRoomAsync(ByVal roomName As String, ByVal userName As String, Optional ByVal userState As Object = Nothing)
        ' Same argument order as the blocking CreateRoom; a Long arrives in the handler through
        ' e.Result.
        Me.InvokeAsync("CreateRoom", New Object() {roomName, userName}, AddressOf Me.OnCreateRoomOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateRoomOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent CreateRoomCompleted(Me, New CreateRoomCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event ListOfRoomsCompleted As ListOfRoomsCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/ListOfRooms")>  _
    Public Function ListOfRooms() As System.Data.DataSet
        ' Nothing here caches the room list, so each call makes a new round trip and returns a
        ' fresh DataSet.
        Return CType(Me.Invoke("ListOfRooms", New Object() {})(0),System.Data.DataSet)
    End Function
    
    Public Sub ListOfRoomsAsync(Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("ListOfRooms", New Object() {}, AddressOf Me.OnListOfRoomsOperationCompleted, userState)
    End Sub
    
    Private Sub OnListOfRoomsOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent ListOfRoomsCompleted(Me, New ListOfRoomsCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event ListOfRoomMebersCompleted As ListOfRoomMebersCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/ListOfRoomMebers")>  _
    Public Function ListOfRoomMebers(ByVal roomID As Long) As System.Data.DataSet
        ' roomID is a Long boxed into the Object array and written as a 64-bit integer element. A
        ' caller passing an Integer such as 42 has it widened to 42L at the call site before
        ' boxing.
        Return CType(Me.Invoke("ListOfRoomMebers", New Object() {roomID})(0),System.Data.DataSet)
    End Function
    
    Public Sub ListOfRoomMebersAsync(ByVal roomID As Long, Optional ByVal userState As Object = Nothing)
        ' Takes the same Long room identifier; each call gets its own DataSet in the handler.
        Me.InvokeAsync("ListOfRoomMebers", New Object() {roomID}, AddressOf Me.OnListOfRoomMebersOperationCompleted, userState)
    End Sub
    
    Private Sub OnListOfRoomMebersOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent ListOfRoomMebersCompleted(Me, New ListOfRoomMebersCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event CreateHouseCompleted As CreateHouseCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/CreateHouse")>  _
    Public Function CreateHouse(ByVal houseName As String, ByVal userName As String) As Long
        ' Same shape as CreateRoom: the name first, then the user name, and a Long back whose
        ' meaning is set by the server.
        Return CType(Me.Invoke("CreateHouse", New Object() {houseName, userName})(0),Long)
    End Function
    
    Public Sub CreateHouseAsync(ByVal houseName As String, ByVal userName As String, Optional ByVal userState As Object = Nothing)
        ' Non-blocking form of CreateHouse with the same argument order.
        Me.InvokeAsync("CreateHouse", New Object() {houseName, userName}, AddressOf Me.OnCreateHouseOperationCompleted, userState)
    End Sub
    
    Private Sub OnCreateHouseOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent CreateHouseCompleted(Me, New CreateHouseCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event ListOfHousesCompleted As ListOfHousesCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/ListOfHouses")>  _
    Public Function ListOfHouses() As System.Data.DataSet
        ' Like ListOfRooms, this deserializes a new DataSet on each call and keeps nothing between
        ' calls.
        Return CType(Me.Invoke("ListOfHouses", New Object() {})(0),System.Data.DataSet)
    End Function
    
    Public Sub ListOfHousesAsync(Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("ListOfHouses", New Object() {}, AddressOf Me.OnListOfHousesOperationCompleted, userState)
    End Sub
    
    Private Sub OnListOfHousesOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent ListOfHousesCompleted(Me, New ListOfHousesCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetHostAddressCompleted As GetHostAddressCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/GetHostAddress")>  _
    Public Function GetHostAddress(ByVal hostName As String) As String
        ' hostName is only forwarded; no lookup happens on this side. The String reply is whatever
        ' the server places in slot 0, Nothing included.
        Return CType(Me.Invoke("GetHostAddress", New Object() {hostName})(0),String)
    End Function
    
    Public Sub GetHostAddressAsync(ByVal hostName As String, Optional ByVal userState As Object = Nothing)
        ' The handler receives the same text the blocking call would return.
        Me.InvokeAsync("GetHostAddress", New Object() {hostName}, AddressOf Me.OnGetHostAddressOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetHostAddressOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent GetHostAddressCompleted(Me, New GetHostAddressCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetHostNameCompleted As GetHostNameCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/GetHostName")>  _
    Public Function GetHostName() As String
        ' Takes no arguments. The String returned is produced by the server, not read from the
        ' local machine.
        Return CType(Me.Invoke("GetHostName", New Object() {})(0),String)
    End Function
    
    Public Sub GetHostNameAsync(Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("GetHostName", New Object() {}, AddressOf Me.OnGetHostNameOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetHostNameOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent GetHostNameCompleted(Me, New GetHostNameCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetChatServerIPCompleted As GetChatServerIPCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/GetChatServerIP")>  _
    Public Function GetChatServerIP() As String
        ' The address arrives as text, and parsing it, for example with IPAddress.TryParse, is
        ' left to the caller. A Nothing reply passes through unchanged.
        Return CType(Me.Invoke("GetChatServerIP", New Object() {})(0),String)
    End Function
    
    Public Sub GetChatServerIPAsync(Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("GetChatServerIP", New Object() {}, AddressOf Me.OnGetChatServerIPOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetChatServerIPOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent GetChatServerIPCompleted(Me, New GetChatServerIPCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event GetChatServerPortCompleted As GetChatServerPortCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/GetChatServerPort")>  _
    Public Function GetChatServerPort() As Long
        ' The port arrives as a 64-bit Long, and narrowing it is left to the caller. CInt(70000)
        ' succeeds, but CUShort(70000) throws an OverflowException, so check the range 0 to 65535
        ' before converting to a port type.
        Return CType(Me.Invoke("GetChatServerPort", New Object() {})(0),Long)
    End Function
    
    Public Sub GetChatServerPortAsync(Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("GetChatServerPort", New Object() {}, AddressOf Me.OnGetChatServerPortOperationCompleted, userState)
    End Sub
    
    Private Sub OnGetChatServerPortOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent GetChatServerPortCompleted(Me, New GetChatServerPortCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event WriteEventCompleted As WriteEventCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/WriteEvent")>  _
    Public Sub WriteEvent(ByVal eventText As String)
        ' Invoke still returns a results array, but a Sub has no return value, so the array is
        ' discarded. A SOAP fault still throws here, so a failed write is not silent on the
        ' blocking path.
        Me.Invoke("WriteEvent", New Object() {eventText})
    End Sub
    
    Public Sub WriteEventAsync(ByVal eventText As String, Optional ByVal userState As Object = Nothing)
        ' The completion carries only Error, Cancelled and UserState, because there is no result.
        Me.InvokeAsync("WriteEvent", New Object() {eventText}, AddressOf Me.OnWriteEventOperationCompleted, userState)
    End Sub
    
    Private Sub OnWriteEventOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        ' Uses the plain AsyncCompletedEventArgs because there is nothing to return, and
        ' invokeArgs.Results is dropped. Nothing reads a Result here, so nothing throws; failure
        ' shows only in e.Error.
        RaiseEvent WriteEventCompleted(Me, New AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event SendeMailCompleted As SendeMailCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/SendeMail")>  _
    Public Sub SendeMail(ByVal toAddress As String, ByVal subject As String, ByVal body As String)
        ' The three strings go to the server in this order: address, subject, body. Nothing is
        ' checked or formatted on this side, and the call blocks until the server answers or
        ' returns a fault.
        Me.Invoke("SendeMail", New Object() {toAddress, subject, body})
    End Sub
    
    Public Sub SendeMailAsync(ByVal toAddress As String, ByVal subject As String, ByVal body As String, Optional ByVal userState As Object = Nothing)
        ' Because SendeMailCompleted carries no result, a handler learns the outcome only from
        ' e.Error and e.Cancelled.
        Me.InvokeAsync("SendeMail", New Object() {toAddress, subject, body}, AddressOf Me.OnSendeMailOperationCompleted, userState)
    End Sub
    
    Private Sub OnSendeMailOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        ' Same pattern as WriteEvent: the results are dropped and only the outcome flags reach the
        ' handler.
        RaiseEvent SendeMailCompleted(Me, New AsyncCompletedEventArgs(invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event SelledorCheckCompleted As SelledorCheckCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/SelledorCheck")>  _
    Public Function SelledorCheck(ByVal selledor As String) As String
        ' selledor is forwarded as given, and the String reply is converted without any check;
        ' Nothing stays Nothing.
        Return CType(Me.Invoke("SelledorCheck", New Object() {selledor})(0),String)
    End Function
    
    Public Sub SelledorCheckAsync(ByVal selledor As String, Optional ByVal userState As Object = Nothing)
        Me.InvokeAsync("SelledorCheck", New Object() {selledor}, AddressOf Me.OnSelledorCheckOperationCompleted, userState)
    End Sub
    
    Private Sub OnSelledorCheckOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent SelledorCheckCompleted(Me, New SelledorCheckCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
    
    Public Event UnLockKeyCompleted As UnLockKeyCompletedEventHandler
    
    <SoapDocumentMethodAttribute("http://tempuri.org/UnLockKey")>  _
    Public Function UnLockKey(ByVal key As String) As String
        ' The key is sent as ordinary element text in the SOAP body. The String reply comes back
        ' through the same unchecked CType conversion as the other String operations.
        Return CType(Me.Invoke("UnLockKey", New Object() {key})(0),String)
    End Function
    
    Public Sub UnLockKeyAsync(ByVal key As String, Optional ByVal userState As Object = Nothing)
        ' The key reaches the server just as it does on the blocking path; the reply is read
        ' through UnLockKeyCompletedEventArgs.Result.
        Me.InvokeAsync("UnLockKey", New Object() {key}, AddressOf Me.OnUnLockKeyOperationCompleted, userState)
    End Sub
    
    Private Sub OnUnLockKeyOperationCompleted(ByVal arg As Object)
        Dim invokeArgs As InvokeCompletedEventArgs = CType(arg,InvokeCompletedEventArgs)
        RaiseEvent UnLockKeyCompleted(Me, New UnLockKeyCompletedEventArgs(invokeArgs.Results, invokeArgs.Error, invokeArgs.Cancelled, invokeArgs.UserState))
    End Sub
End Class

''' <summary>
''' A handler for this delegate runs once per asynchronous CheckLogon call that completes,
''' whether it succeeded, failed or was cancelled. The outcome is carried only in e, so the
''' handler must inspect it.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub CheckLogonCompletedEventHandler(ByVal sender As Object, ByVal e As CheckLogonCompletedEventArgs)

''' <summary>
''' DebuggerStepThrough makes the debugger step over the constructor and the Result getter, so
''' stepping into e.Result lands back in the handler. DesignerCategory("code") makes the class
''' open in the code editor instead of a designer surface.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CheckLogonCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' This is the raw result array supplied at construction. Every Result getter in this file
    ''' reads only index 0, and nothing checks the array's length. An empty array makes Result
    ''' throw an IndexOutOfRangeException after the error check passes.
    ''' </summary>
    Private results() As Object
    
    ''' <summary>
    ''' The constructor is Friend, so only code in this assembly can create these arguments.
    ''' Exception, cancelled and userState go to AsyncCompletedEventArgs, which exposes them as
    ''' Error, Cancelled and UserState for the handler.
    ''' </summary>
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        ' The array reference is kept as given, not copied. Whoever built it can still change
        ' what Result returns until the handler reads it.
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' A True result means the server reported the logon as accepted. Both a failed call and a
    ''' cancelled call throw on this read instead of returning False.
    ''' </summary>
    Public ReadOnly Property Result() As Boolean
        Get
            ' Reading Result on a call that failed or was cancelled throws here instead of
            ' returning a value. AsyncCompletedEventArgs raises a TargetInvocationException
            ' wrapping Error, or an InvalidOperationException when Cancelled is set. Handlers
            ' that cannot be sure the call succeeded should test e.Error and e.Cancelled
            ' before touching Result. This check must stay ahead of the array access, so that
            ' the call's own failure is what the handler sees.
            Me.RaiseExceptionIfNecessary
            ' Slot 0 of results holds the web method's return value. Under Option Strict Off,
            ' CType from Object converts rather than merely unboxing. A Nothing in the slot
            ' therefore reads as False rather than failing, so a missing value and a real
            ' False look the same to the handler.
            Return CType(Me.results(0),Boolean)
        End Get
    End Property
End Class

''' <summary>
''' The sender a handler receives is the Service instance that raised the event, so one handler
''' shared by several proxies can tell which one finished.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub GetVersionInfoCompletedEventHandler(ByVal sender As Object, ByVal e As GetVersionInfoCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetVersionInfoCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Filled from invokeArgs.Results by OnGetVersionInfoOperationCompleted, and only slot 0 is
    ''' ever read.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' Unlike the Boolean and Long results, a Nothing in slot 0 stays Nothing here. Callers
    ''' comparing the version text should handle Nothing as well as an empty string.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Under Option Strict Off, CType from Object to String converts rather than only
            ' casting. A boxed Integer 3 in slot 0 would read as "3" instead of failing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub SendToClientSmallBinaryFileCompletedEventHandler(ByVal sender As Object, ByVal e As SendToClientSmallBinaryFileCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SendToClientSmallBinaryFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        ' The base constructor records the error, cancellation flag and user state; this class
        ' adds only the results array.
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' A failed or cancelled call never yields an empty array here; the read throws first. A
    ''' successful call can still yield Nothing if slot 0 was Nothing. Callers should check for
    ''' both an empty array and Nothing.
    ''' </summary>
    Public ReadOnly Property Result() As Byte()
        Get
            ' If e.Error is set, this throws a TargetInvocationException whose InnerException
            ' holds the original error, so a handler that catches it should look at InnerException
            ' for the cause.
            Me.RaiseExceptionIfNecessary
            ' The array is handed out as stored, without a copy. A handler that edits the
            ' bytes changes what every later read of Result returns, and what any other
            ' handler of the same completion sees.
            Return CType(Me.results(0),Byte())
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub RequestTimolListFileCompletedEventHandler(ByVal sender As Object, ByVal e As RequestTimolListFileCompletedEventArgs)

''' <summary>
''' Carries the outcome of one RequestTimolListFileAsync call to its handler.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class RequestTimolListFileCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The DataSet is returned by reference, so changes made by one handler are visible to
    ''' every later reader of Result. A call that returned no DataSet gives Nothing rather than
    ''' an empty one.
    ''' </summary>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Under Option Strict Off, CType to DataSet still requires the object to be a DataSet.
            ' Any other non-Nothing object in slot 0 throws an InvalidCastException.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub ListOfRoomMebersCompletedEventHandler(ByVal sender As Object, ByVal e As ListOfRoomMebersCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ListOfRoomMebersCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the array that OnListOfRoomMebersOperationCompleted passes in from the base class.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' A member list delivered as a DataSet can arrive with no tables, or with empty tables.
    ''' Callers should check Tables.Count before indexing into it.
    ''' </summary>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Each read of Result returns the same DataSet object, because the getter does not
            ' rebuild anything; the error check simply runs again on every read.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub CreateRoomCompletedEventHandler(ByVal sender As Object, ByVal e As CreateRoomCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateRoomCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the results array of one CreateRoomAsync call.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' VB Long is 64-bit. If slot 0 holds a boxed value of another numeric type, CType converts
    ''' it. A value outside the Long range raises an OverflowException on read rather than being
    ''' truncated. A Nothing in the slot reads as 0.
    ''' </summary>
    Public ReadOnly Property Result() As Long
        Get
            Me.RaiseExceptionIfNecessary
            ' Under Option Strict Off, a String "12" in slot 0 would convert to 12, while "abc"
            ' would throw an InvalidCastException.
            Return CType(Me.results(0),Long)
        End Get
    End Property
End Class

''' <summary>
''' Handlers for room-list completions get the typed ListOfRoomsCompletedEventArgs.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub ListOfRoomsCompletedEventHandler(ByVal sender As Object, ByVal e As ListOfRoomsCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ListOfRoomsCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The room list follows the same rules as the other DataSet results: it is shared by
    ''' reference, may be Nothing, and may hold zero tables.
    ''' </summary>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' A cancelled call throws InvalidOperationException here before slot 0 is touched.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub CreateHouseCompletedEventHandler(ByVal sender As Object, ByVal e As CreateHouseCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateHouseCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    ''' <summary>
    ''' Holds the results array of one CreateHouseAsync call.
    ''' </summary>
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As Long
        Get
            Me.RaiseExceptionIfNecessary
            ' CType to Long rounds fractional values with banker's rounding. A boxed Double 2.5
            ' would read as 2, and 3.5 as 4.
            Return CType(Me.results(0),Long)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub ListOfHousesCompletedEventHandler(ByVal sender As Object, ByVal e As ListOfHousesCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class ListOfHousesCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The house list follows the same rules as the room list: it is shared by reference and
    ''' may be Nothing or hold no tables.
    ''' </summary>
    Public ReadOnly Property Result() As System.Data.DataSet
        Get
            Me.RaiseExceptionIfNecessary
            ' Returns the stored reference, so two reads in the same handler give the same
            ' DataSet.
            Return CType(Me.results(0),System.Data.DataSet)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub GetServerVersionCompletedEventHandler(ByVal sender As Object, ByVal e As GetServerVersionCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetServerVersionCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' Nothing is cached: each read repeats both the error check and the conversion from
            ' slot 0.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub GetHostAddressCompletedEventHandler(ByVal sender As Object, ByVal e As GetHostAddressCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetHostAddressCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The host address string is returned exactly as stored in slot 0, with no parsing or
            ' validation.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub GetChatServerIPCompletedEventHandler(ByVal sender As Object, ByVal e As GetChatServerIPCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetChatServerIPCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' A handler that needs an IPAddress must parse this string itself. A Nothing here
            ' means slot 0 held Nothing, not that the call failed.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub GetChatServerPortCompletedEventHandler(ByVal sender As Object, ByVal e As GetChatServerPortCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetChatServerPortCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The port comes back as a 64-bit Long, and the conversion to a narrower port type is left
    ''' to the caller. Values above 65535 are not rejected here. A Nothing in slot 0 reads as
    ''' port 0.
    ''' </summary>
    Public ReadOnly Property Result() As Long
        Get
            Me.RaiseExceptionIfNecessary
            ' Because the conversion runs on every read, a value in slot 0 that cannot become a
            ' Long throws on each read, not just the first.
            Return CType(Me.results(0),Long)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub GetHostNameCompletedEventHandler(ByVal sender As Object, ByVal e As GetHostNameCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class GetHostNameCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The same String conversion as the other text results; a Nothing reply stays Nothing.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

''' <summary>
''' WriteEvent has no return value, so its handler gets the plain AsyncCompletedEventArgs with
''' no Result property. Nothing here throws on failure. A handler that ignores e.Error will
''' treat a failed call exactly like a successful one.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub WriteEventCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' SendeMail works the same way as WriteEvent: there is no Result, and the only sign of failure
''' is e.Error or e.Cancelled. A handler must check those itself.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub SendeMailCompletedEventHandler(ByVal sender As Object, ByVal e As System.ComponentModel.AsyncCompletedEventArgs)

''' <summary>
''' Raised once for each CreateNewUserAsync call that ends, whatever the outcome.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub CreateNewUserCompletedEventHandler(ByVal sender As Object, ByVal e As CreateNewUserCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class CreateNewUserCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The Long returned for user creation comes back unchanged. A missing value reads as 0,
    ''' the same as a real 0.
    ''' </summary>
    Public ReadOnly Property Result() As Long
        Get
            Me.RaiseExceptionIfNecessary
            ' If slot 0 holds a boxed Integer 5, CType widens it to 5L.
            Return CType(Me.results(0),Long)
        End Get
    End Property
End Class

''' <summary>
''' Handlers receive DeleteUserCompletedEventArgs, whose Result is read only after the error check.
''' </summary>
<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub DeleteUserCompletedEventHandler(ByVal sender As Object, ByVal e As DeleteUserCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class DeleteUserCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The Long returned for a deletion comes straight from the server. A Nothing in slot 0
    ''' reads as 0, the same as a real 0 from the service.
    ''' </summary>
    Public ReadOnly Property Result() As Long
        Get
            Me.RaiseExceptionIfNecessary
            Return CType(Me.results(0),Long)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub SelledorCheckCompletedEventHandler(ByVal sender As Object, ByVal e As SelledorCheckCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class SelledorCheckCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The selledor reply passes through the same unchecked String conversion as the
            ' blocking SelledorCheck.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1")>  _
Public Delegate Sub UnLockKeyCompletedEventHandler(ByVal sender As Object, ByVal e As UnLockKeyCompletedEventArgs)

<System.CodeDom.Compiler.GeneratedCodeAttribute("System.Web.Services", "4.0.30319.1"),  _
 System.Diagnostics.DebuggerStepThroughAttribute(),  _
 System.ComponentModel.DesignerCategoryAttribute("code")>  _
Public Class UnLockKeyCompletedEventArgs
    Inherits System.ComponentModel.AsyncCompletedEventArgs
    
    Private results() As Object
    
    Friend Sub New(ByVal results() As Object, ByVal exception As System.Exception, ByVal cancelled As Boolean, ByVal userState As Object)
        MyBase.New(exception, cancelled, userState)
        Me.results = results
    End Sub
    
    ''' <summary>
    ''' The unlock result is a String that may be Nothing even on success. Only an error or a
    ''' cancellation makes this read throw.
    ''' </summary>
    Public ReadOnly Property Result() As String
        Get
            Me.RaiseExceptionIfNecessary
            ' The String reply is returned as it was stored in slot 0, with no conversion or
            ' checking beyond CType.
            Return CType(Me.results(0),String)
        End Get
    End Property
End Class
