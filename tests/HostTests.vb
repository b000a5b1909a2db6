''' <summary>
''' Checks the host, chat-server, event-log, mail and licence operations against a StandIn server.
''' Each test starts its own server process and folder. Every call is paired with a Take that waits
''' for its completed arguments, so each assertion sees the result of the call just made.
''' </summary>
Public Class HostTests
    <Fact>
    Public Sub LooksUpHostsAndTheChatServer()
        Using server As New StandIn()
            Dim service As Service = server.Service
            service.GetHostNameAsync()
            Assert.Equal(Net.Dns.GetHostName(), server.Take(Of GetHostNameCompletedEventArgs)().Result)
            service.GetHostAddressAsync("localhost")
            ' The server keeps only an InterNetwork address from the lookup, so localhost comes
            ' back in its IPv4 form.
            Assert.Equal("127.0.0.1", server.Take(Of GetHostAddressCompletedEventArgs)().Result)
            service.GetChatServerIPAsync()
            ' The chat server's address is the local end of the request, so IsLoopback accepts
            ' whichever loopback address localhost reached. The port matches StandIn's port.
            Assert.True(Net.IPAddress.IsLoopback(Net.IPAddress.Parse(server.Take(Of GetChatServerIPCompletedEventArgs)().Result)))
            service.GetChatServerPortAsync()
            Assert.Equal(CLng(server.Port), server.Take(Of GetChatServerPortCompletedEventArgs)().Result)
        End Using
    End Sub

    <Fact>
    Public Sub WritesEventsAndSendsMail()
        Using server As New StandIn()
            Dim service As Service = server.Service
            service.WriteEventAsync("patch 1 installed")
            ' WriteEvent has no result, so only the base AsyncCompletedEventArgs is taken and
            ' checked for an empty Error.
            Assert.Null(server.Take(Of ComponentModel.AsyncCompletedEventArgs)().Error)
            service.WriteEventAsync("patch 2 installed")
            Assert.Null(server.Take(Of ComponentModel.AsyncCompletedEventArgs)().Error)
            ' Each event is appended to events.log in the server's folder as a line of its own, so
            ' two calls give two lines in call order.
            Assert.Equal({"patch 1 installed", "patch 2 installed"}, File.ReadAllLines(Path.Combine(server.Folder, "events.log")))
            service.SendeMailAsync("ann@localhost", "Welcome", "Your account is ready.")
            Assert.Null(server.Take(Of ComponentModel.AsyncCompletedEventArgs)().Error)
            ' Mail is written as a file into the mail folder rather than sent, so Single fails
            ' unless exactly one message is there.
            Dim mail As String = File.ReadAllText(Directory.GetFiles(Path.Combine(server.Folder, "mail")).Single())
            Assert.Contains("To: ann@localhost", mail)
            Assert.Contains("Subject: Welcome", mail)
        End Using
    End Sub

    ' The licence checks refuse every key: neither answers with anything but "".
    <Fact>
    Public Sub LicenceChecksRefuse()
        Using server As New StandIn()
            server.Service.SelledorCheckAsync("seller-1")
            Assert.Equal("", server.Take(Of SelledorCheckCompletedEventArgs)().Result)
            server.Service.UnLockKeyAsync("ABCD-1234")
            Assert.Equal("", server.Take(Of UnLockKeyCompletedEventArgs)().Result)
        End Using
    End Sub
End Class
