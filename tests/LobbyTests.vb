''' <summary>
''' Checks rooms, room members and houses on a fresh StandIn server, where each table's IDs start at
''' 1. Every XAsync call is paired with a Take of its completed arguments, so the results arrive in
''' call order.
''' </summary>
Public Class LobbyTests
    <Fact>
    Public Sub UsersNamingOneRoomShareIt()
        Using server As New StandIn()
            Dim service As Service = server.Service
            ' Each entry holds the expected ID, the room name and the user. The third entry names
            ' lobby again, so it gets lobby's ID 1 back and adds carl as a member instead of
            ' making a new room.
            For Each entry As String() In {({"1", "lobby", "ann"}), ({"2", "arena", "bob"}), ({"1", "lobby", "carl"})}
                service.CreateRoomAsync(entry(1), entry(2))
                Assert.Equal(CLng(entry(0)), server.Take(Of CreateRoomCompletedEventArgs)().Result)
            Next
            service.ListOfRoomsAsync()
            Dim rooms As DataTable = server.Take(Of ListOfRoomsCompletedEventArgs)().Result.Tables("Rooms")
            ' Lobby is listed once, although it was named twice.
            Assert.Equal({"1 lobby", "2 arena"}, From row As DataRow In rooms.Rows Select CLng(row("RoomID")) & " " & row("RoomName"))
            service.ListOfRoomMebersAsync(1)
            Dim members As DataTable = server.Take(Of ListOfRoomMebersCompletedEventArgs)().Result.Tables("Members")
            ' Only members of room 1 are listed, in the order they joined, so bob, who is in
            ' arena, is left out.
            Assert.Equal({"ann", "carl"}, From row As DataRow In members.Rows Select row("UserName"))
        End Using
    End Sub

    <Fact>
    Public Sub CreatesAndListsHouses()
        Using server As New StandIn()
            Dim service As Service = server.Service
            ' Each call adds a row with the next ID, 1 and then 2.
            service.CreateHouseAsync("castle", "ann")
            Assert.Equal(1L, server.Take(Of CreateHouseCompletedEventArgs)().Result)
            service.CreateHouseAsync("tower", "bob")
            Assert.Equal(2L, server.Take(Of CreateHouseCompletedEventArgs)().Result)
            service.ListOfHousesAsync()
            Dim houses As DataTable = server.Take(Of ListOfHousesCompletedEventArgs)().Result.Tables("Houses")
            Assert.Equal({"1 castle ann", "2 tower bob"}, From row As DataRow In houses.Rows Select CLng(row("HouseID")) & " " & row("HouseName") & " " & row("UserName"))
        End Using
    End Sub
End Class
