' Starts the stand-in stubs/aoesvr under Mono on a free loopback port with a fresh folder, and
' hands out a Service pointed at it whose completed events the test waits for.
Public NotInheritable Class StandIn
    Implements IDisposable

    Public ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())).FullName
    Public ReadOnly Port As Integer = FreePort()
    Public ReadOnly Service As New Service() With {.Url = "http://localhost:" & Port & "/Service.asmx"}
    Private ReadOnly Server As Process
    Private ReadOnly Completed As New BlockingCollection(Of Object)()

    Public Sub New()
        Dim exe As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "aoesvr.exe")
        Server = Process.Start(New ProcessStartInfo("mono", """" & exe & """ http://localhost:" & Port & "/ """ & Folder & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Server.StandardOutput.ReadLine()
        Listen(Service)
    End Sub

    ' Adds a handler to each XCompleted event of service: Take returns their arguments in the order they came.
    Public Sub Listen(ByVal service As Service)
        For Each completed As EventInfo In GetType(Service).GetEvents(BindingFlags.Public Or BindingFlags.Instance Or BindingFlags.DeclaredOnly)
            completed.AddEventHandler(service, [Delegate].CreateDelegate(completed.EventHandlerType, Me, GetType(StandIn).GetMethod("Add")))
        Next
    End Sub

    Public Shared Function FreePort() As Integer
        Dim probe As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        probe.Start()
        FreePort = CType(probe.LocalEndpoint, Net.IPEndPoint).Port
        probe.Stop()
    End Function

    Public Sub Add(ByVal sender As Object, ByVal e As EventArgs)
        Completed.Add(e)
    End Sub

    Public Function Take(Of T)() As T
        Dim e As Object = Nothing
        Assert.True(Completed.TryTake(e, 30000), "no completed event within 30 s")
        Return CType(e, T)
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Server.Kill()
        Server.WaitForExit()
        Directory.Delete(Folder, True)
    End Sub
End Class
