''' <summary>
''' Drives the account operations of a StandIn server through Service. Each XAsync call is followed
''' by a Take of its completed arguments, so the calls run one at a time and in order. The server's
''' users carry over from one assertion to the next.
''' </summary>
Public Class AccountsTests
    <Fact>
    Public Sub CreatesChecksAndDeletesUsers()
        Using server As New StandIn()
            Dim service As Service = server.Service
            Dim create As Func(Of String, String, Long) = Function(name, password)
                                                              service.CreateNewUserAsync(name, password, name & "@localhost")
                                                              Return server.Take(Of CreateNewUserCompletedEventArgs)().Result
                                                          End Function
            Dim logon As Func(Of String, String, Boolean) = Function(name, password)
                                                                service.CheckLogonAsync(name, password)
                                                                Return server.Take(Of CheckLogonCompletedEventArgs)().Result
                                                            End Function
            ' IDs count up from 1 on a fresh server. A repeated name or an empty name answers 0
            ' and adds no row, which is why bob keeps ID 2.
            Assert.Equal(1L, create("ann", "secret"))
            Assert.Equal(2L, create("bob", "hunter2"))
            Assert.Equal(0L, create("ann", "other"))
            Assert.Equal(0L, create("", "x"))
            Assert.True(logon("ann", "secret"))
            Assert.False(logon("bob", "secret"))
            ' A wrong password leaves the user in place and answers 0. The right one removes the
            ' user and answers 1, after which the same logon fails.
            service.DeleteUserAsync("ann", "wrong")
            Assert.Equal(0L, server.Take(Of DeleteUserCompletedEventArgs)().Result)
            service.DeleteUserAsync("ann", "secret")
            Assert.Equal(1L, server.Take(Of DeleteUserCompletedEventArgs)().Result)
            Assert.False(logon("ann", "secret"))
        End Using
    End Sub
End Class
