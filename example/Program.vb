' Creates a user, checks that user's logon, creates a room and lists the rooms, through Service's
' XAsync calls and XCompleted events. Usage: mono Example.exe [url], by default the stand-in's address.
Module Program
    Private ReadOnly Completed As New Threading.AutoResetEvent(False)

    Sub Main(ByVal args() As String)
        Dim service As New Service()
        If args.Length > 0 Then service.Url = args(0)
        AddHandler service.CreateNewUserCompleted, Sub(sender, e) Show(e, Function() "New user's ID: " & e.Result)
        AddHandler service.CheckLogonCompleted, Sub(sender, e) Show(e, Function() "Logon: " & e.Result)
        AddHandler service.CreateRoomCompleted, Sub(sender, e) Show(e, Function() "Room's ID: " & e.Result)
        AddHandler service.ListOfRoomsCompleted, Sub(sender, e) Show(e, Function() "Rooms: " & String.Join(", ", From room As DataRow In e.Result.Tables("Rooms").Rows Select room("RoomID") & " " & room("RoomName")))
        service.CreateNewUserAsync("player1", "secret", "player1@localhost")
        Completed.WaitOne()
        service.CheckLogonAsync("player1", "secret")
        Completed.WaitOne()
        service.CreateRoomAsync("lobby", "player1")
        Completed.WaitOne()
        service.ListOfRoomsAsync()
        Completed.WaitOne()
    End Sub

    ' Prints the call's result, or the message of its error when it failed.
    Private Sub Show(ByVal e As ComponentModel.AsyncCompletedEventArgs, ByVal result As Func(Of String))
        Console.WriteLine(If(e.Error Is Nothing, result(), "Call failed: " & e.Error.Message))
        Completed.Set()
    End Sub
End Module
