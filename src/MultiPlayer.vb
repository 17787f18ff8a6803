' Runs the client side of a two-player blackjack game hosted by a remote HTTP server, and draws
' the server's state with card bitmaps embedded in the assembly. Every exchange goes through
' daweb, which returns the response text or "0". Callers either compare that text with fixed
' server messages or parse it as JSON containing a "game" object. After a room is joined, Timer1
' calls ticked, which asks for a change stamp. Only when the stamp differs from the last one does
' ticked refresh the log, cards, status labels and turn/value display. The room and ts fields
' carry state between ticks, and the deal, hold and new buttons trigger an immediate tick.
Imports System.Net
Imports System.Reflection
Imports System.IO
Imports Newtonsoft.Json.Linq
Public Class MultiPlayer
    ''' <summary>
    ''' The string "false" marks that no room has been joined. ticked and the action buttons check
    ''' for it, and join replaces it with the room name before sending the join request.
    ''' </summary>
    Dim room = "false"
    ''' <summary>
    ''' Last change stamp received from the server; ticked compares each new stamp with it to decide
    ''' whether a full refresh is needed.
    ''' </summary>
    Dim ts = ""
    ''' <summary>
    ''' Timeout in milliseconds for each request made by daweb. It starts at 4000, and join lowers
    ''' it to 1000 once the client is in a room.
    ''' </summary>
    Dim requestTimeout = 4000
    ''' <summary>
    ''' Seeded from the clock ticks reduced modulo Integer.MaxValue so the value fits CInt without
    ''' overflow.
    ''' </summary>
    Dim objRandom As New System.Random(CInt(System.DateTime.Now.Ticks Mod Integer.MaxValue))
    Function GetRandomNumber(Optional Low As Integer = 1, _
    Optional High As Integer = 100) As Integer

        ' Random.Next excludes its upper bound, so High + 1 makes High itself reachable; with the
        ' defaults the result is 1 through 100.
        Return objRandom.Next(Low, High + 1)

    End Function
    Dim inagame As Object = False
    ''' <summary>
    ''' Rank order here fixes the index used for every suit array and for the resource names loaded
    ''' in MultiPlayer_Load, so reordering it changes which image each server card number shows.
    ''' </summary>
    Dim SingleDeck As String() = {"A", "2", "3", "4", "5", "6", "7", "8", "9", "10", "J", "Q", "K"}
    ''' <summary>
    ''' Suit letters match the first character of card codes in the server's state arrays.
    ''' </summary>
    Dim SingleCard As String() = {"h", "s", "c", "d"}
    ''' <summary>
    ''' Holds the resource stream for each card: hearts at 0 to 12, spades at 13 to 25, clubs at 26
    ''' to 38 and diamonds at 39 to 51. Slot 0 is reused for the card back after the loop.
    ''' </summary>
    Dim _imageStream(51) As Stream
    Dim _textStreamReader(51) As StreamReader
    Dim _assembly As Assembly
    ''' <summary>
    ''' Declared with upper bound 13, so each array has 14 elements, of which only indices 0 to 12
    ''' are filled.
    ''' </summary>
    Dim heartsBitmaped(13) As Bitmap
    Dim spadesBitmaped(13) As Bitmap
    Dim clubsBitmaped(13) As Bitmap
    Dim diamondsBitmaped(13) As Bitmap
    Dim cardback As Bitmap
    Dim gameStarted As Object = True
    ''' <summary>
    ''' Number of seats walked by updateLog and updateCards.
    ''' </summary>
    Dim players As Object = 2
    Dim playerControl As Object() = {"Player", "Player"}
    Dim currentValue As Object = ""
    Dim startedgame As JArray
    Dim startedgamestate As Object = False
    ''' <summary>
    ''' Milliseconds since the Unix epoch when the state last changed; ticked uses the gap from now
    ''' to stretch the poll interval.
    ''' </summary>
    Dim idleSince As Object = Int((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalMilliseconds)
    ''' <summary>
    ''' Timer interval in milliseconds. ticked grows it while nothing changes, and it is reset to
    ''' 750 on any change or player action.
    ''' </summary>
    Dim pollInterval As Object = 500
    ''' <summary>
    ''' Maps the server choice in ComboBox1 to the base URL that daweb prefixes to every path; any
    ''' other selection yields an empty string.
    ''' </summary>
    Public Function getCurrentLinked() As Object
        Dim currentsite = ""
        If ComboBox1.SelectedIndex = 0 Then
            currentsite = "http://social.dorrezo.example/"
        ElseIf ComboBox1.SelectedIndex = 1 Then
            currentsite = "http://127.0.0.1:8087/"
        End If
        Return currentsite
    End Function
    Private Sub MultiPlayer_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' A failure on any resource lands in the catch, so bitmaps after the failing one stay
        ' Nothing while the form still finishes loading.
        Try
            'set assembly for resource
            _assembly = Assembly.GetExecutingAssembly()

            'get resources for cards
            For counter = 0 To 12

                'get each card bitmap by converting the embedded
                'resource stream to bitmap
                _imageStream(counter) = _assembly.GetManifestResourceStream _
                ("jalriTo.h" + SingleDeck(counter) + ".bmp")
                heartsBitmaped(counter) = New Bitmap(_imageStream(counter))
                _imageStream(counter + 13) = _assembly.GetManifestResourceStream _
                ("jalriTo.s" + SingleDeck(counter) + ".bmp")
                spadesBitmaped(counter) = New Bitmap(_imageStream(counter + 13))
                _imageStream(counter + 26) = _assembly.GetManifestResourceStream _
                ("jalriTo.c" + SingleDeck(counter) + ".bmp")
                clubsBitmaped(counter) = New Bitmap(_imageStream(counter + 26))
                _imageStream(counter + 39) = _assembly.GetManifestResourceStream _
                ("jalriTo.d" + SingleDeck(counter) + ".bmp")
                diamondsBitmaped(counter) = New Bitmap(_imageStream(counter + 39))

            Next

            ' Reuses stream slot 0 for the card back, since the hearts ace bitmap has already been
            ' built from it.
            _imageStream(0) = _assembly.GetManifestResourceStream("jalriTo.cardback.jpg")
            Console.WriteLine("notme")
            cardback = New Bitmap(_imageStream(0))

        Catch ex As Exception
            MessageBox.Show("Resource wasn't found!", "Error")
        End Try
        inagame = False
        ' Selecting index 0 picks the first server by default and raises SelectedIndexChanged,
        ' which moves focus to Button3.
        ComboBox1.SelectedIndex = 0
        Panel3.Hide()
        Button3.Focus()
    End Sub


    Private Sub LinkLabel1_Mouseup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LinkLabel1.MouseUp
        ' Clearing LinkVisited keeps the link in its unvisited style after each click.
        LinkLabel1.LinkVisited = False
        System.Diagnostics.Process.Start("http://www.dorrezo.example/")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Hands control back to Form1 at this form's position before closing this one.
        Dim fm As New Form1
        fm.Location = Me.Location
        fm.Show()
        ' Location is set again after Show so the new form ends up at this position even if
        ' showing it repositions it.
        fm.Location = Me.Location
        Me.Close()

    End Sub
    ''' <summary>
    ''' Sends a GET to the selected server plus a path, or a form-encoded POST when postData is
    ''' non-empty. Returns the body text, or "0" after any failure.
    ''' </summary>
    Function daweb(ByVal path, Optional postData = "") As Object
        Dim content As String = ""
        Dim webResp As Object
        Try


            ' The path is appended to the base URL chosen in ComboBox1, for example "connect/" or
            ' "game/BlackJack/room/<name>/".
            Dim request As WebRequest = WebRequest.Create(getCurrentLinked() & path)

            request.Timeout = requestTimeout
            ' Any non-empty postData switches the request to POST. The room endpoints send an
            ' "action=..." field this way, while connect and join use plain GET.
            If Not postData = "" Then
                Dim encoding As System.Text.Encoding = System.Text.Encoding.UTF8
                request.Method = "POST"

                Dim POSTBytes As Object = encoding.GetBytes(postData)

                request.ContentType = "application/x-www-form-urlencoded"


                ' ContentLength is set before the body is written and counts UTF-8 bytes, not
                ' characters.
                request.ContentLength = POSTBytes.Length

                Dim requestStream As Stream = request.GetRequestStream()
                requestStream.Write(POSTBytes, 0, POSTBytes.Length)
                requestStream.Close()

            End If
            ' Any network error, timeout or HTTP error status raised here goes to the catch below.
            Dim response As WebResponse = request.GetResponse()
            Dim reader As New StreamReader(response.GetResponseStream())
            content = reader.ReadToEnd()
            response.Close()
            webResp = content

        Catch e As Exception
            ' Failure also enables Button12 so the user can reopen the connection panel. Callers
            ' receive "0", which matches none of the expected server messages and is not JSON the
            ' update methods can parse.
            Label1.Text = "Connection Failed!"
            Button12.Enabled = True
            webResp = "0"
        End Try

        Return webResp
    End Function

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hides the connection-failure panel before trying; daweb enables Button12 again if this
        ' attempt fails.
        Panel10.Hide()

        Dim reply = daweb("connect/")
        ' Only the exact reply "Success" advances past Panel4; a failed request returns "0" and
        ' leaves it visible.
        If reply.ToString = "Success" Then
            Panel4.Hide()
            TextBox1.Focus()

        End If
    End Sub

    ''' <summary>
    ''' Reopens Panel10, the panel Button3 hides before each connection attempt.
    ''' </summary>
    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Panel10.Show()
    End Sub
    Sub joinroom(ByVal b As Object)

    End Sub
    ''' <summary>
    ''' Joins the room named in TextBox1. On the server's "Already in room" reply, it shows the game
    ''' panel and starts polling through Timer1.
    ''' </summary>
    Sub join()
        If TextBox1.Text.Length < 1 Then
            MsgBox("The room must have a value!")
        Else
            ' room is set before the reply is known, so ticked and the action buttons use this
            ' name from now on.
            room = TextBox1.Text

            ' Only "Already in room" leads into the game. "No such room!" and "Room full" are
            ' shown to the user, and any other reply changes nothing on screen.
            Dim reply = daweb("game/BlackJack/room/" & room & "/join/")
            If reply.ToString = "No such room!" Then
                MsgBox(reply)
            ElseIf reply = "Already in room" Then
                Label2.Text = "Multiplayer"
                Timer1.Enabled = True
                Label19.Text = "Room: " & room
                Panel3.Show()
                ' A stalled request during polling now gives up after one second instead of four.
                requestTimeout = 1000
            ElseIf reply = "Room full" Then
                MsgBox(reply)
            End If


        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        join()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TextBox1.Text.Length < 1 Then
            MsgBox("The room must have a value!")
        Else
            ' Asks the server to create the room. On "Room Created" the client joins it through
            ' join; if the room already exists, the user is told to join instead.
            Dim reply = daweb("game/BlackJack/room/" + TextBox1.Text + "/start/")
            If reply = "Room already exists!" Then
                MsgBox(reply)
                MsgBox("Join the room instead!")
            ElseIf reply = "Room Created" Then
                MsgBox(reply)
                join()
            End If

        End If
    End Sub
    ''' <summary>
    ''' Rewrites the server log from this player's point of view and shows it in Label12.
    ''' </summary>
    Sub updateLog()
        Dim reply = daweb("game/BlackJack/room/" & room & "/", "action=gm")

        Try


            Dim obj = JObject.Parse(reply)
            Dim game = JObject.Parse(obj.SelectToken("game").ToString)
            ' A second request returns this client's seat index as plain text, which the
            ' comparison below converts late-bound to a number.
            Dim ownSeat = daweb("game/BlackJack/room/" & room & "/", "action=index")
            Dim result As String

            ' Log entries are joined with line breaks into one string before the seat placeholders
            ' are replaced.
            result = String.Join(vbCrLf, game.SelectToken("log"))
            ' Longer phrases are replaced before the bare placeholder, otherwise "PINDEX0 has"
            ' would already have become "You has". With ownSeat 0, "PINDEX1 has 18" becomes "Your
            ' opponent has 18" and "PINDEX0 requests a card" becomes "You have requested a card".
            For i = 0 To players - 1
                If i = ownSeat Then
                    result = result.Replace("PINDEX" & i & " has", "You have")
                    result = result.Replace("PINDEX" & i & "'s", "your")
                    result = result.Replace("PINDEX" & i & " requests", "You have requested")
                    result = result.Replace("PINDEX" & i, "You")
                Else
                    result = result.Replace("PINDEX" & i & " has", "Your opponent has")
                    result = result.Replace("PINDEX" & i & "'s", "your opponent's")
                    result = result.Replace("PINDEX" & i, "Your opponent")
                End If
            Next
            Label12.Text = result
        Catch ex As Exception

        End Try
    End Sub
    ''' <summary>
    ''' Draws each seat's five card slots from the "state" array. It matches PictureBoxes in Panel3
    ''' whose names contain "Card{slot}Table{seat}", both counted from 1, so seat 1, slot 2 maps to
    ''' Card3Table2.
    ''' </summary>
    Sub updateCards()
        Dim reply = daweb("game/BlackJack/room/" & room & "/", "action=see")
        Try
            Dim obj = JObject.Parse(reply)
            Dim state = obj.SelectToken("game").SelectToken("state")
            For i = 0 To players - 1
                For slot = 0 To 4
                    ' Each entry is "0" for an empty slot, "op" for a face-down card, or a suit
                    ' letter followed by a rank index.
                    currentValue = state(i)(slot).ToString
                    If Not currentValue = "0" Then
                        If currentValue = "op" Then
                            For Each ob In Panel3.Controls()
                                If (ob.name.ToString.Contains("Card" & (slot + 1) & "Table" & (i + 1))) Then
                                    If TypeOf ob Is PictureBox Then
                                        ob.Image = cardback
                                        ob.SizeMode = PictureBoxSizeMode.StretchImage
                                    End If
                                End If

                            Next
                        Else
                            ' The number after the suit letter indexes the bitmap array directly,
                            ' and that array was filled in SingleDeck order. For example, "d10"
                            ' shows the image loaded from "jalriTo.dJ.bmp", and "h0" shows
                            ' "jalriTo.hA.bmp".
                            Dim suit As String = Mid(currentValue, 1, 1)
                            ' Val parses the digits after the suit letter; Mid with the full
                            ' length simply takes the rest of the string.
                            Dim index As Double = Val(Mid(currentValue, 2, currentValue.Length))
                            ' Finds the suit by scanning SingleCard; each branch below updates the
                            ' matching PictureBox with that suit's bitmap.
                            For suitIndex = 0 To 3

                                If suit = SingleCard(suitIndex) Then
                                    If suit = "h" Then
                                        For Each ob In Panel3.Controls()
                                            If (ob.name.ToString.Contains("Card" & (slot + 1) & "Table" & (i + 1))) Then
                                                If TypeOf ob Is PictureBox Then
                                                    ob.Image = heartsBitmaped(index)
                                                    ob.SizeMode = PictureBoxSizeMode.StretchImage
                                                End If
                                            End If

                                        Next
                                    End If
                                    If suit = "s" Then
                                        For Each ob In Panel3.Controls()
                                            If (ob.name.ToString.Contains("Card" & (slot + 1) & "Table" & (i + 1))) Then
                                                If TypeOf ob Is PictureBox Then
                                                    ob.Image = spadesBitmaped(index)
                                                    ob.SizeMode = PictureBoxSizeMode.StretchImage
                                                End If
                                            End If

                                        Next
                                    End If
                                    If suit = "c" Then
                                        For Each ob In Panel3.Controls()
                                            If (ob.name.ToString.Contains("Card" & (slot + 1) & "Table" & (i + 1))) Then
                                                If TypeOf ob Is PictureBox Then
                                                    ob.Image = clubsBitmaped(index)
                                                    ob.SizeMode = PictureBoxSizeMode.StretchImage
                                                End If
                                            End If

                                        Next
                                    End If
                                    If suit = "d" Then
                                        For Each ob In Panel3.Controls()
                                            If (ob.name.ToString.Contains("Card" & (slot + 1) & "Table" & (i + 1))) Then
                                                If TypeOf ob Is PictureBox Then
                                                    ob.Image = diamondsBitmaped(index)
                                                    ob.SizeMode = PictureBoxSizeMode.StretchImage
                                                End If
                                            End If

                                        Next
                                    End If
                                    ' Setting the loop variable to 4 makes Next step it to 5,
                                    ' ending the scan once the suit has matched.
                                    suitIndex = 4
                                End If
                            Next

                        End If
                    Else
                        ' An empty slot clears both image and background, and Invalidate makes the
                        ' box repaint so the previous card disappears.
                        For Each ob In Panel3.Controls()
                            If (ob.name.ToString.Contains("Card" & (slot + 1) & "Table" & (i + 1))) Then
                                If TypeOf ob Is PictureBox Then
                                    ob.Image = Nothing
                                    ob.BackColor = System.Drawing.Color.Empty
                                    ob.Invalidate()
                                End If
                            End If

                        Next

                    End If
                Next


            Next
            ' Refreshes the turn buttons and hand values right after the cards are drawn.
            updateTurn()

        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Shows each seat's status from the "label" array. Entry 0 goes to Label15 and every later
    ''' entry to Label16, so with more than two entries the last one wins.
    ''' </summary>
    Sub updateLabel()
        Dim reply = daweb("game/BlackJack/room/" & room & "/", "action=label")
        Try

            Dim obj = JObject.Parse(reply)
            Dim labels = JObject.Parse(obj.SelectToken("game").ToString).SelectToken("label")
            For i = 0 To labels.Count - 1
                ' Proper case turns the server's text into forms like "Active" or "Won" so the
                ' comparisons below match; the converted text is written back into the array.
                labels(i) = StrConv(labels(i), VbStrConv.ProperCase)
                Dim statusLabel As Label
                If i = 0 Then
                    statusLabel = Label15
                Else
                    statusLabel = Label16
                End If
                statusLabel.Text = labels(i)
                ' Each known status gets its own colours; an unknown status keeps whatever colours
                ' the label had before.
                If labels(i) = "Active" Then
                    statusLabel.BackColor = System.Drawing.Color.Lime
                    statusLabel.ForeColor = System.Drawing.Color.Black
                ElseIf labels(i) = "Vacant" Then
                    statusLabel.BackColor = System.Drawing.Color.Transparent
                    statusLabel.ForeColor = System.Drawing.Color.Black
                ElseIf labels(i) = "Held" Then
                    statusLabel.ForeColor = System.Drawing.Color.Black
                    statusLabel.BackColor = System.Drawing.Color.Azure
                ElseIf labels(i) = "Lost" Then
                    statusLabel.ForeColor = System.Drawing.Color.White
                    statusLabel.BackColor = System.Drawing.Color.Red
                ElseIf labels(i) = "Won" Then
                    statusLabel.BackColor = System.Drawing.Color.Green
                    statusLabel.ForeColor = System.Drawing.Color.White
                ElseIf labels(i) = "Draw" Then
                    statusLabel.BackColor = System.Drawing.Color.Yellow
                    statusLabel.ForeColor = System.Drawing.Color.Black
                End If

            Next
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Makes two requests, one for turn and seat index and one for hand values, and parses them
    ''' only after both have returned.
    ''' </summary>
    Sub updateTurn()
        Dim turnReply = daweb("game/BlackJack/room/" & room & "/", "action=ti")
        Dim valueReply = daweb("game/BlackJack/room/" & room & "/", "action=value")
        Try
            Dim turn As JObject = JObject.Parse(JObject.Parse(turnReply).SelectToken("game").ToString)
            ' Turn and index arrive in the same reply, so equal strings mean it is this client's
            ' turn; the deal, hold and new buttons are then enabled.
            If (turn.SelectToken("turn").ToString = turn.SelectToken("index").ToString) Then
                Button4.Enabled = True
                Button5.Enabled = True

                Button6.Enabled = True
            Else
                ' Button6 is not disabled here, so once enabled it stays usable on the opponent's
                ' turn.
                Button4.Enabled = False
                Button5.Enabled = False
            End If

            Dim values As JObject = JObject.Parse(JObject.Parse(valueReply).SelectToken("game").ToString)
            ' For type "min" only the label of this client's seat (the index from the turn reply
            ' plus 1) gets the value, and every other Player label shows Hidden.
            If values.SelectToken("type").ToString = "min" Then
                For Each ob In Panel5.Controls
                    If (ob.name.ToString.Contains("Player")) Then
                        If TypeOf ob Is Label And Not Val(ob.name.ToString.Replace("Player", "")) = Val(turn.SelectToken("index").ToString) + 1 Then
                            ob.text = "Value: Hidden"
                        Else
                            ob.text = "Value : " + values.SelectToken("value").ToString
                        End If
                    End If
                Next
            Else

                ' Otherwise "value" is an array ordered by seat, and a label named PlayerN
                ' receives entry N minus 1; for example, Player2 shows the second value.
                For Each ob In Panel5.Controls
                    If (ob.name.ToString.Contains("Player")) Then
                        Dim seat As Int32 = 0
                        For Each seatValue In values.SelectToken("value")
                            If seat = Int(ob.name.ToString.Replace("Player", "")) - 1 Then
                                ob.text = "Value : " + seatValue.ToString
                            Else

                            End If
                            seat = seat + 1
                        Next
                    End If
                Next

            End If


        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Runs on each Timer1 tick and after every action. It fetches the room's change stamp, adapts
    ''' the poll interval, and refreshes the display only when the stamp has changed.
    ''' </summary>
    Sub ticked()

        If Not room = "false" Then

            ' A failed request returns "0", which counts as a change once; ts then holds "0" until
            ' a real stamp comes back.
            Dim stamp = daweb("game/BlackJack/room/" & room & "/", "action=ts")
            Dim currentTime As Double = Int((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalMilliseconds)


            ' The interval grows by one hundredth of the idle time, so growth speeds up the longer
            ' nothing changes. At 750 with idleSince 20 seconds ago it becomes 950; after a minute
            ' of silence each tick adds 600, until the 4000 cap.
            pollInterval = pollInterval + ((currentTime - idleSince) / 100)
            If pollInterval < 750 Then
                pollInterval = 750
            ElseIf pollInterval > 4000 Then
                pollInterval = 4000
            End If
            ' The new interval is applied before a detected change resets pollInterval, so the
            ' timer keeps the grown interval for one more wait.
            Me.Timer1.Interval = pollInterval
            Dim tickRate = ""
            ' Values above 1000 are shown in seconds, for example 1500 as "1.5 seconds"; 1000
            ' itself still reads "1000 milliseconds".
            If pollInterval > 1000 Then
                tickRate = (pollInterval / 1000).ToString + " seconds"
            Else
                tickRate = pollInterval.ToString + " milliseconds"
            End If
            Label20.Text = "Tick Rate: " + tickRate
            If Not ts = stamp Then
                pollInterval = 750
                idleSince = CLng((DateTime.UtcNow - New DateTime(1970, 1, 1)).TotalMilliseconds)
                ' The stamp is stored before the refresh, so a refresh that fails partway is not
                ' retried until the server's stamp changes again.
                ts = stamp
                updateLog()
                updateCards()
                updateLabel()
                updateTurn()
            End If

        Else
            ' With no room the timer stops itself and the room label is cleared.
            Timer1.Enabled = False
            Label19.Text = "Room: "
        End If

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ticked()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        If Not room = "false" Then
            ' Each action posts to the room, then resets the interval and runs ticked at once, so
            ' the player sees the result without waiting for the timer.
            daweb("game/BlackJack/room/" & room & "/", "action=deal")
            pollInterval = 750
            ticked()
        End If

    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If Not room = "false" Then
            ' hold and new follow the same post-then-tick pattern as deal.
            daweb("game/BlackJack/room/" & room & "/", "action=hold")
            pollInterval = 750
            ticked()

        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If Not room = "false" Then
            daweb("game/BlackJack/room/" & room & "/", "action=new")
            pollInterval = 750
            ticked()

        End If

    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Keeps the connect button as the focused control after a server is chosen.
        Button3.Focus()
    End Sub
End Class
