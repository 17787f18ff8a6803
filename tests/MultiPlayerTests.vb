Imports System.Drawing
Imports jalriTo

Public Class MultiPlayerTests
    Implements IDisposable

    Private ReadOnly lobby As New MultiPlayer

    Public Sub New()
        EnsureServer()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        lobby.Dispose()
    End Sub

    Private Shared Function NewName() As String
        ' The server never removes rooms and outlives each test, so every test takes a fresh name
        ' from the tick count.
        Return "room" & DateTime.Now.Ticks
    End Function

    ' Shows the lobby and connects to "Local Server", never to the public entry.
    Private Sub Connect()
        ' An empty list from Dialogs means showing the lobby opened no message box.
        Assert.Empty(Dialogs(Sub() lobby.Show()))
        lobby.ComboBox1.SelectedIndex = 1
        lobby.Button3.PerformClick()
    End Sub

    Private Function Press(button As Button) As List(Of String)
        Return Dialogs(Sub() button.PerformClick())
    End Function

    Private Sub AssertFace(slot As PictureBox)
        Assert.NotNull(slot.Image)
        Assert.NotSame(Field(lobby, "cardback"), slot.Image)
    End Sub

    <Fact>
    Public Sub ConnectFailsWithNothingListeningThenGoesBackAndConnects()
        ' Nothing answers on 8087 now; Finally restarts the listener even if an assertion fails,
        ' so later tests still find it.
        StopServer()
        Try
            Connect()
            Assert.Equal("Connection Failed!", lobby.Label1.Text)
            Assert.True(lobby.Button12.Enabled)
            Assert.True(lobby.Panel4.Visible)
            lobby.Button12.PerformClick()
            Assert.True(lobby.Panel10.Visible)
        Finally
            EnsureServer()
        End Try
        lobby.Button3.PerformClick()
        Assert.False(lobby.Panel10.Visible)
        Assert.False(lobby.Panel4.Visible)
        Assert.True(lobby.Panel1.Visible)
    End Sub

    <Fact>
    Public Sub CreateRoomNeedsANewNameAndOpensTheGame()
        Connect()
        Assert.Equal({"The room must have a value!"}, Press(lobby.Button2))
        Dim taken = NewName()
        ' The opponent takes the name first, so the lobby adds its own hint and keeps Panel3
        ' hidden.
        Send(Opponent, RoomPath(taken) & "start/")
        lobby.TextBox1.Text = taken
        Assert.Equal({"Room already exists!", "Join the room instead!"}, Press(lobby.Button2))
        Assert.False(lobby.Panel3.Visible)

        Dim name = NewName()
        lobby.TextBox1.Text = name
        Assert.Equal({"Room Created"}, Press(lobby.Button2))
        Assert.True(lobby.Panel3.Visible)
        Assert.Equal("Room: " & name, lobby.Label19.Text)
        Assert.True(lobby.Timer1.Enabled)
    End Sub

    <Fact>
    Public Sub JoinRoomRefusesUnknownAndFullRoomsAndSeatsThePlayer()
        Connect()
        lobby.TextBox1.Text = NewName()
        Assert.Equal({"No such room!"}, Press(lobby.Button11))

        Dim full = NewName()
        Send(Opponent, RoomPath(full) & "start/")
        ' A third address fills seat 1, leaving no seat for the lobby.
        Send("127.0.0.3", RoomPath(full) & "join/")
        lobby.TextBox1.Text = full
        Assert.Equal({"Room full"}, Press(lobby.Button11))

        Dim name = NewName()
        Send(Opponent, RoomPath(name) & "start/")
        lobby.TextBox1.Text = name
        Assert.Empty(Press(lobby.Button11))
        Assert.True(lobby.Panel3.Visible)
        Assert.Equal("Room: " & name, lobby.Label19.Text)
    End Sub

    <Fact>
    Public Sub ThePollShowsTheOpponentsMovesToTheSecondSeat()
        ' All moves come before the lobby connects, so only the poll can show them: seat 0 deals
        ' twice and holds, which passes the turn to seat 1; the lobby's address then joins seat 1
        ' and deals once.
        Dim name = NewName()
        Send(Opponent, RoomPath(name) & "start/")
        Send(Opponent, RoomPath(name), "deal")
        Send(Opponent, RoomPath(name), "deal")
        Send(Opponent, RoomPath(name), "hold")
        Send(Player, RoomPath(name) & "join/")
        Send(Player, RoomPath(name), "deal")
        Connect()
        lobby.TextBox1.Text = name
        lobby.Button11.PerformClick()
        Pump(2000)

        ' Until the round ends, the server sends "op" for the other seat's cards, drawn as the
        ' cardback, and "0" for empty slots, drawn as no image.
        Assert.Same(Field(lobby, "cardback"), lobby.Card1Table1.Image)
        Assert.Same(Field(lobby, "cardback"), lobby.Card2Table1.Image)
        Assert.Null(lobby.Card3Table1.Image)
        AssertFace(lobby.Card1Table2)
        Assert.Null(lobby.Card2Table2.Image)
        ' Label15 and Player1 follow seat 0, and Label16 and Player2 follow seat 1, even though
        ' the lobby holds seat 1.
        Assert.Equal("Held", lobby.Label15.Text)
        Assert.Equal(Color.Azure, lobby.Label15.BackColor)
        Assert.Equal("Active", lobby.Label16.Text)
        Assert.Equal(Color.Lime, lobby.Label16.BackColor)
        ' The gm reply carries the log's last four lines, with PINDEX0 shown as "Your opponent"
        ' and PINDEX1 as "You" for a lobby in seat 1.
        Assert.Equal(String.Join(vbCrLf, "Your opponent has held", "It is your turn",
                                 "You have joined the room", "You have requested a card"), lobby.Label12.Text)
        Assert.True(lobby.Button4.Enabled)
        Assert.True(lobby.Button5.Enabled)
        Assert.Equal("Value: Hidden", lobby.Player1.Text)
        Assert.StartsWith("Value : ", lobby.Player2.Text)
        Assert.StartsWith("Tick Rate: ", lobby.Label20.Text)
    End Sub

    <Fact>
    Public Sub DealHoldAndRestartReachTheServer()
        Connect()
        lobby.TextBox1.Text = NewName()
        Press(lobby.Button2)
        Send(Opponent, RoomPath(lobby.TextBox1.Text) & "join/")
        Pump(2000)
        Assert.True(lobby.Button4.Enabled)
        lobby.Button4.PerformClick()
        AssertFace(lobby.Card1Table1)
        lobby.Button4.PerformClick()
        AssertFace(lobby.Card2Table1)
        lobby.Button5.PerformClick()
        Assert.Equal("Held", lobby.Label15.Text)
        Assert.StartsWith("Value : ", lobby.Player1.Text)
        Assert.Equal("Value: Hidden", lobby.Player2.Text)
        Assert.False(lobby.Button4.Enabled)

        ' The opponent holds on no cards, a total of 0, while the lobby's two cards total at least
        ' 2, so seat 0 wins; with the round over, both totals show, hence "Value : 0".
        Send(Opponent, RoomPath(lobby.TextBox1.Text), "hold")
        Pump(2000)
        Assert.Equal("Won", lobby.Label15.Text)
        Assert.Equal("Lost", lobby.Label16.Text)
        Assert.Matches("^Value : \d+$", lobby.Player1.Text)
        Assert.Equal("Value : 0", lobby.Player2.Text)

        lobby.Button6.PerformClick()
        Assert.Null(lobby.Card1Table1.Image)
        Assert.Equal("Active", lobby.Label15.Text)
        Assert.Equal("Active", lobby.Label16.Text)
        Assert.True(lobby.Button4.Enabled)
    End Sub
End Class
