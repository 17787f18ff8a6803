' STAND-IN: this is not the game's server, which can't be had here. It is a plain replacement that
' answers the requests MultiPlayer sends to its "Local Server" entry, http://127.0.0.1:8087/, and
' keeps its rooms in memory. A player is known by the request's remote IP address.
Imports System.Net
Imports System.Text
Imports System.Threading
Imports Newtonsoft.Json

Public Module Server
    Public Const Address As String = "http://127.0.0.1:8087/"
    Private ReadOnly Rooms As New Dictionary(Of String, Room)

    Sub Main()
        Start()
        Console.WriteLine("BlackJack stand-in server listening on " & Address)
        Thread.Sleep(Timeout.Infinite)
    End Sub

    ' Starts listening and answers requests on a background thread until the listener is stopped.
    Public Function Start() As HttpListener
        Dim listener As New HttpListener()
        listener.Prefixes.Add(Address)
        listener.Start()
        Dim serving As New Thread(Sub() Serve(listener)) With {.IsBackground = True}
        serving.Start()
        Return listener
    End Function

    Private Sub Serve(listener As HttpListener)
        Do
            Dim context As HttpListenerContext
            Try
                context = listener.GetContext()
            Catch ex As Exception
                Return
            End Try
            Dim reply As String
            Try
                reply = Answer(context.Request)
            Catch ex As Exception
                context.Response.StatusCode = 500
                reply = ex.Message
            End Try
            Dim bytes = Encoding.UTF8.GetBytes(reply)
            context.Response.ContentType = If(reply.StartsWith("{"), "application/json", "text/plain")
            context.Response.ContentLength64 = bytes.Length
            context.Response.OutputStream.Write(bytes, 0, bytes.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Function Answer(request As HttpListenerRequest) As String
        Dim player = request.RemoteEndPoint.Address.ToString()
        Dim parts = request.Url.AbsolutePath.Trim("/"c).Split("/"c).Select(AddressOf Uri.UnescapeDataString).ToArray()
        If parts.Length = 1 AndAlso parts(0) = "connect" Then Return "Success"
        If parts.Length < 4 OrElse parts(0) <> "game" OrElse parts(1) <> "BlackJack" OrElse parts(2) <> "room" Then
            Return "Unknown request"
        End If
        Dim name = parts(3)
        Dim room As Room = Nothing
        Rooms.TryGetValue(name, room)
        If parts.Length = 5 AndAlso parts(4) = "start" Then
            If room IsNot Nothing Then Return "Room already exists!"
            Rooms(name) = New Room(player)
            Return "Room Created"
        End If
        If room Is Nothing Then Return "No such room!"
        If parts.Length = 5 AndAlso parts(4) = "join" Then Return room.Join(player)
        Dim seat = Array.IndexOf(room.Seats, player)
        If parts.Length <> 4 OrElse request.HttpMethod <> "POST" OrElse seat < 0 Then Return "Not in room"
        Dim body = New IO.StreamReader(request.InputStream).ReadToEnd()
        Return room.Act(seat, Web.HttpUtility.ParseQueryString(body)("action"))
    End Function
End Module

' One room: two seats, five card slots each, a deck built as Form1 builds its deck.
' Replies list the seats in seat order; each seat sees only its own cards until the round is over.
Public Class Room
    Public ReadOnly Seats(1) As String
    Private ReadOnly Hands() As List(Of String) = {New List(Of String), New List(Of String)}
    Private ReadOnly Labels(1) As String
    Private ReadOnly Deck As New List(Of String)
    Private ReadOnly Log As New List(Of String)
    Private ReadOnly Random As New Random()
    Private Turn As Integer
    Private Stamp As Integer

    Public Sub New(creator As String)
        Seats(0) = creator
        NewRound()
        Note("PINDEX0 has joined the room", "It is PINDEX0's turn")
    End Sub

    Public Function Join(player As String) As String
        If Seats.Contains(player) Then Return "Already in room"
        If Seats(1) IsNot Nothing Then Return "Room full"
        Seats(1) = player
        If Labels(1) = "vacant" Then Labels(1) = "active"
        Note("PINDEX1 has joined the room")
        Return "Already in room"
    End Function

    Private ReadOnly Property Over As Boolean
        Get
            Return Turn < 0
        End Get
    End Property

    Private Sub NewRound()
        Deck.Clear()
        For Each suit In {"h", "s", "c", "d"}
            For index = 0 To 12
                Deck.Add(suit & index)
            Next
        Next
        For seat = 0 To 1
            Hands(seat).Clear()
            Labels(seat) = If(Seats(seat) Is Nothing, "vacant", "active")
        Next
        Turn = 0
    End Sub

    Private Sub Note(ParamArray lines As String())
        Log.AddRange(lines)
        Stamp += 1
    End Sub

    ' Scores as Form1 does: index 0 is an ace, 11 unless that passes 21, then 1; 1 to 8 (the two to
    ' the nine) count one more than the index; 9 to 12 (ten, J, Q, K) count 10.
    Private Function Total(seat As Integer) As Integer
        Dim sum = 0, aces = 0
        For Each card In Hands(seat)
            Dim index = CInt(card.Substring(1))
            If index = 0 Then aces += 1 Else sum += Math.Min(index + 1, 10)
        Next
        For ace = 1 To aces
            sum += If(sum + 11 > 21, 1, 11)
        Next
        Return sum
    End Function

    Private Function Slots(seat As Integer, hidden As Boolean) As String()
        Return Enumerable.Range(0, 5).Select(Function(i) If(i >= Hands(seat).Count, "0", If(hidden, "op", Hands(seat)(i)))).ToArray()
    End Function

    Private Sub Finish(winner As Integer, Optional draw As Boolean = False)
        Labels(winner) = If(draw, "draw", "won")
        Labels(1 - winner) = If(draw, "draw", "lost")
        Turn = -1
        Note(If(draw, "The round is a draw", "PINDEX" & winner & " has won"))
    End Sub

    Public Function Act(seat As Integer, action As String) As String
        Dim other = 1 - seat
        Select Case action
            Case "ts" : Return Stamp.ToString()
            Case "index" : Return seat.ToString()
            Case "gm" : Return Reply(New With {.log = Log.Skip(Math.Max(0, Log.Count - 4))})
            Case "see" : Return Reply(New With {.state = {Slots(0, seat <> 0 And Not Over), Slots(1, seat <> 1 And Not Over)}})
            Case "label" : Return Reply(New With {.label = Labels})
            Case "ti" : Return Reply(New With {.turn = Turn, .index = seat})
            Case "value"
                If Over Then Return Reply(New With {.type = "all", .value = {Total(0), Total(1)}})
                Return Reply(New With {.type = "min", .value = Total(seat)})
            Case "deal"
                If Turn <> seat Then Return "Not your turn"
                Dim card = Deck(Random.Next(Deck.Count))
                Deck.Remove(card)
                Hands(seat).Add(card)
                Note("PINDEX" & seat & " requests a card")
                If Total(seat) > 21 Then
                    Note("PINDEX" & seat & " has gone bust")
                    Finish(other)
                ElseIf Hands(seat).Count = 5 Then
                    Finish(seat)
                End If
                Return "Dealt"
            Case "hold"
                If Turn <> seat Then Return "Not your turn"
                Labels(seat) = "held"
                Note("PINDEX" & seat & " has held")
                If Labels(other) <> "held" Then
                    Turn = other
                    Note("It is PINDEX" & other & "'s turn")
                ElseIf Total(seat) = Total(other) Then
                    Finish(seat, True)
                Else
                    Finish(If(Total(seat) > Total(other), seat, other))
                End If
                Return "Held"
            Case "new"
                NewRound()
                Note("PINDEX" & seat & " requests a new round", "It is PINDEX0's turn")
                Return "New round"
        End Select
        Return "Unknown action"
    End Function

    Private Shared Function Reply(game As Object) As String
        Return JsonConvert.SerializeObject(New With {game})
    End Function
End Class
