Public Class CompletionTests
    ' A call to a server that is down completes with e.Error set, e.Result throws, and the
    ' userState given comes back as e.UserState.
    <Fact>
    Public Sub CallToAServerThatIsDownCompletesWithTheError()
        Using server As New StandIn()
            Dim service As New Service() With {.Url = "http://localhost:" & StandIn.FreePort() & "/Service.asmx"}
            server.Listen(service)
            Dim state As New Object()
            service.CheckLogonAsync("ann", "secret", state)
            Dim e As CheckLogonCompletedEventArgs = server.Take(Of CheckLogonCompletedEventArgs)()
            Assert.IsType(Of Net.WebException)(e.Error)
            Assert.Same(state, e.UserState)
            Assert.Throws(Of TargetInvocationException)(Function() e.Result)
        End Using
    End Sub
End Class
