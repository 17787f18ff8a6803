' Runs a two-seat card game on a Windows Forms form, in which a human plays against the computer
' for the highest hand value up to 21. populateDeck starts each round by rebuilding the deck and
' clearing the shared round state. The deal and hold buttons lead into dealCard, deckStack and
' hold, and each draw moves a random card from Deck into playerState. reCalculate then recomputes
' the totals, redraws the card pictures and settles a bust or a five-card hand through
' bustHandler. Once the human has held, aiAutoCheck lets dealai draw or hold for the computer, and
' form-level fields such as gameStarted, busted, aiHeld and firstPlay carry the round's state
' between these calls.
Imports System.IO

Public Class Form1
    ''' <summary>
    ''' Ticks Mod Integer.MaxValue always fits in an Integer, so the seed converts without overflow.
    ''' </summary>
    Dim objRandom As New Random(System.DateTime.Now.Ticks Mod Integer.MaxValue)
    Function GetRandomNumber(Optional ByVal Low As Integer = 1, _
     Optional ByVal High As Integer = 100) As Integer
        ' Random.Next excludes its upper bound, so adding 1 makes High reachable;
        ' GetRandomNumber(1, 200) returns 1 to 200 inclusive.
        Return objRandom.Next(Low, High + 1)
    End Function


    ''' <summary>
    ''' Appends a line to the on-screen log in Label12 and repaints at once. With pause True it also
    ''' pauses 300 ms so each message stays readable during a chain of automatic moves. Always
    ''' returns 0.
    ''' </summary>
    Function msgbox(ByVal message As String, Optional ByVal pause As Boolean = True)
        ' Splitting always yields at least one element, even when the label is empty.
        Dim words As String() = Split(Label12.Text, vbCrLf)
        Dim i As Integer
        ' history stays empty when the log has two or three lines, so the message is then shown
        ' after only a blank line.
        Dim history As String = ""
        Console.WriteLine(words.Count)
        ' A log of four or more lines drops its oldest line and keeps the next three; for lines a,
        ' b, c and d this keeps b, c and d, and the new message becomes the fourth line.
        If words.Count > 3 Then
            history = String.Join(vbCrLf, words.Skip(1).Take(3))
        ElseIf words.Count < 2 Then
            ' Split() with no arguments splits on whitespace, so each pass appends the empty
            ' pieces of vbCrLf, and the existing text is appended word by word; joined with
            ' vbCrLf, the single old line ends up below a run of blank lines.
            words = New String() {}
            For i = 0 To 2 Step 1
                words = words.Concat(vbCrLf.Split()).ToArray()
            Next
            words = words.Concat(Label12.Text.Split()).ToArray()
            history = String.Join(vbCrLf, words)
            Console.Write(history)
        End If

        Label12.Text = history & vbCrLf & message
        ' The game logic runs on the UI thread, so DoEvents is needed for the new text to paint
        ' before the next step.
        Application.DoEvents()

        If pause Then
            Threading.Thread.Sleep(300)
            ' Input that arrived during the sleep is processed here, before control returns to the
            ' game logic.
            Application.DoEvents()
        End If

        Return 0
    End Function

    ''' <summary>
    ''' Cards are coded as a suit letter followed by a rank index from 0 to 12; for example, "h0" is
    ''' the ace of hearts and "s12" is the king of spades.
    ''' </summary>
    Dim Deck As New System.Collections.Generic.List(Of String)
    ''' <summary>
    ''' The positions of these rank names match the rank indexes in the card codes and are used to
    ''' build the image resource names.
    ''' </summary>
    Dim SingleDeck As String() = {"A", "2", "3", "4", "5", "6", "7", "8", "9", "10", "J", "Q", "K"}
    Dim SingleCard As String() = {"h", "s", "c", "d"}
    Dim players = 2
    ''' <summary>
    ''' Each seat has five slots, and "0" marks an empty slot; reCalculate and deckStack both rely
    ''' on that marker.
    ''' </summary>
    Dim playerState(players - 1, 4) As String
    Dim playerValues(players - 1) As Integer
    ''' <summary>
    ''' A "Computer" seat is drawn face down and its value label shows "Hidden"; bustHandler
    ''' switches every seat to "Player" to reveal the cards.
    ''' </summary>
    Dim playerControl As String() = {"Player", "Computer"}
    Dim playerHold(players - 1) As Boolean


    ''' <summary>
    ''' busted is set once a result has been announced, so that nested reCalculate calls do not
    ''' announce a second result.
    ''' </summary>
    Dim busted = False
    ''' <summary>
    ''' Once this is set, deckStack and hold ignore any further actions for the computer's seat.
    ''' </summary>
    Dim aiHeld = False
    Dim tempLargest As String
    ''' <summary>
    ''' This becomes 1 when the human holds, and only then does aiAutoCheck play the computer's
    ''' turn.
    ''' </summary>
    Dim player1State = 0
    Dim gameStarted = True
    Dim aceMessage = 0
    ''' <summary>
    ''' This holds the winning seat index, or 3 for a draw, and markWinner reads it.
    ''' </summary>
    Dim eventualWinner = 0
    ''' <summary>
    ''' This counts presses of the deal button, and 0 means the opening two-card deal has not
    ''' happened yet.
    ''' </summary>
    Dim gameState = 0

    ''' <summary>
    ''' Resets every flag and counter for a new round and rebuilds the full 52-card deck. It must
    ''' run before any deal, because gameStarted gates every other action.
    ''' </summary>
    Private Sub populateDeck()

        Label16.BackColor = Color.Lime
        Label16.ForeColor = Color.Black
        Label16.Text = "Active"

        Label15.BackColor = Color.Lime
        Label15.ForeColor = Color.Black
        Label15.Text = "Active"

        Label12.Text = ""
        ' The seat roles are restored here because bustHandler turned both seats into "Player" at
        ' the end of the last round.
        playerControl = {"Player", "Computer"}

        player1State = 0
        gameStarted = True

        busted = False
        gameState = 0
        aiHeld = False
        eventualWinner = 0
        aceMessage = 0

        Deck.Clear()

        ' Label12 was just cleared, so this message goes through msgbox's single-line branch.
        msgbox("Game inititated", True)
        Dim x, i As Integer
        For j As Integer = 0 To players - 1

            playerHold(j) = False
            playerValues(j) = 0

            For i = 0 To 4 Step 1
                playerState(j, i) = "0"
            Next
        Next
        ' This loop builds all 52 codes, suit by suit; for example, clubs get "c0" through "c12",
        ' with the number appended rather than a rank name.
        For i = 0 To 3
            For x = 0 To 12
                Deck.Add(SingleCard(i) & x)

            Next
        Next

        For Each ctr As Object In Panel5.Controls
            If ctr.name.ToString().Contains("Player") Then
                ' The digits after "Player" in a label's name give the 1-based seat, so "Player2"
                ' reads playerControl(1).
                If TypeOf ctr Is Label And playerControl(Val(ctr.name.ToString.Replace("Player", "")) - 1) = "Computer" Then
                    ctr.text = "Value: Hidden"
                ElseIf TypeOf ctr Is Label And playerControl(Val(ctr.name.ToString.Replace("Player", "")) - 1) = "Player" Then
                    ctr.text = "Value: 0"
                End If
            End If
        Next
        ' With every slot empty, this call clears every card picture left from the previous round.
        reCalculate()
    End Sub

    ''' <summary>
    ''' Recomputes each seat's total from playerState, redraws the card pictures, and ends the round
    ''' on a bust or a five-card hand; every path returns 0.
    ''' </summary>
    Function reCalculate()
        If gameStarted = False Then
            Return 0
        End If
        Dim playerOneAces As Integer = 0
        For j As Integer = 0 To players - 1 Step 1
            Dim aces = 0
            playerValues(j) = 0
            Dim countedCards As Integer = 0
            For i = 0 To 4 Step 1
                If playerState(j, i) <> "0" Then
                    countedCards += 1
                    Dim suit = Mid(playerState(j, i), 1, 1)
                    ' The characters after the suit letter give the index, so "d10" yields 10.
                    Dim index As Double = Val(Mid(playerState(j, i), 2, (playerState(j, i)).Length))
                    If index = 0 Then
                        aces += 1
                    Else

                        ' Indexes 1 to 8 are the two to the nine and count one more than the index.
                        ' Indexes 9 to 12 (ten, J, Q, K) count as 10.
                        If index < 9 Then
                            playerValues(j) += index + 1
                        Else
                            playerValues(j) += 10
                        End If

                    End If
                    If j = 0 Then
                        ' This is updated only on occupied slots and finishes holding seat 0's ace
                        ' count.
                        playerOneAces = aces
                    End If

                    ' Cards on a computer seat always show the card back, whatever their value.
                    If Not playerControl(j) = "Player" Then
                        For Each ctr As Object In Me.Panel5.Controls

                            If ctr.name.ToString().Contains("Player") Then
                                If TypeOf ctr Is Label And playerControl(Val(ctr.name.ToString.Replace("Player", "")) - 1) = "Computer" Then
                                    ctr.text = "Value: Hidden"
                                End If
                            End If
                        Next
                        For Each ctr As Object In Me.Panel3.Controls
                            ' Picture boxes are found by names like "Card3Table1", where the slot
                            ' (i + 1) and the seat (j + 1) are both 1-based.
                            If ctr.name.ToString().Contains("Card" & i + 1 & "Table" & j + 1) Then

                                If TypeOf ctr Is PictureBox Then
                                    ctr.Image = cardback
                                    ctr.SizeMode = PictureBoxSizeMode.StretchImage
                                End If
                            End If
                        Next
                    Else
                        ' Setting k to 4 after a match makes Next k step past 3, so the loop ends.
                        For k = 0 To 3 Step 1
                            If suit = SingleCard(k) Then

                                If suit = "h" Then
                                    For Each ctr As Object In Panel3.Controls
                                        If ctr.name.ToString().Contains("Card" & i + 1 & "Table" & j + 1) Then

                                            If TypeOf ctr Is PictureBox Then
                                                ' The index picks the bitmap loaded for the same
                                                ' position in SingleDeck.
                                                ctr.Image = heartsBitmaped(index)
                                                ctr.SizeMode = PictureBoxSizeMode.StretchImage
                                            End If
                                        End If
                                    Next
                                End If
                                If suit = "s" Then
                                    For Each ctr As Object In Panel3.Controls
                                        If ctr.name.ToString().Contains("Card" & i + 1 & "Table" & j + 1) Then

                                            If TypeOf ctr Is PictureBox Then
                                                ctr.Image = spadesBitmaped(index)
                                                ctr.SizeMode = PictureBoxSizeMode.StretchImage
                                            End If
                                        End If
                                    Next
                                End If
                                If suit = "c" Then
                                    For Each ctr As Object In Panel3.Controls
                                        If ctr.name.ToString().Contains("Card" & i + 1 & "Table" & j + 1) Then

                                            If TypeOf ctr Is PictureBox Then
                                                ctr.Image = clubsBitmaped(index)
                                                ctr.SizeMode = PictureBoxSizeMode.StretchImage
                                            End If
                                        End If
                                    Next
                                End If
                                If suit = "d" Then
                                    For Each ctr As Object In Panel3.Controls
                                        If ctr.name.ToString().Contains("Card" & i + 1 & "Table" & j + 1) Then

                                            If TypeOf ctr Is PictureBox Then
                                                ctr.Image = diamondsBitmaped(index)
                                                ctr.SizeMode = PictureBoxSizeMode.StretchImage
                                            End If
                                        End If
                                    Next
                                End If
                                k = 4
                            End If
                        Next k
                    End If


                Else

                    For Each ctr As Object In Me.Panel3.Controls
                        If ctr.name.ToString().Contains("Card" & i + 1 & "Table" & j + 1) Then

                            If TypeOf ctr Is PictureBox Then
                                ' Empty slots get their image removed, so cards from an earlier
                                ' round do not stay on screen.
                                ctr.Image = Nothing
                                ctr.BackColor = Color.Empty
                                ctr.Invalidate()
                            End If
                        End If
                    Next
                End If
            Next
            ' Aces are added after all other cards, each counting 11 unless that would pass 21;
            ' for 9 plus two aces, the first gives 20 and the second adds 1 for 21.
            If Not aces = 0 Then
                For i = 0 To aces - 1
                    If playerValues(j) + 11 > 21 Then
                        playerValues(j) += 1
                    Else
                        playerValues(j) += 11
                    End If

                Next
            End If
            If playerValues(j) > 21 Then
                ' Once a result has been announced, any later pass through this branch returns at
                ' once.
                If busted = True Then
                    Return 0
                End If
                msgbox("Player " & j + 1 & " is bust!")

                If j = 0 Then
                    Label15.BackColor = Color.Red
                    Label15.ForeColor = Color.White
                    Label15.Text = "Bust"
                Else
                    Label16.BackColor = Color.Red
                    Label16.ForeColor = Color.White
                    Label16.Text = "Bust"
                End If

                ' Find all players left.  If only 1 then we see something
                Dim howManyLeft As Integer = 0
                ' Seats after j still hold their totals from the previous call at this point; for
                ' example, seat 0 at 24 and seat 1 at 18 give howManyLeft 1 and whichLeft 1.
                Dim whichLeft As Integer = 0
                For i = 0 To playerValues.Length - 1
                    If playerValues(i) < 22 Then
                        howManyLeft += 1
                        whichLeft = i
                    End If
                Next
                If howManyLeft < 2 Then
                    msgbox("Player " & whichLeft + 1 & " has won!")
                    eventualWinner = whichLeft
                    busted = True
                    ' busted is set before bustHandler runs, so its own reCalculate call returns
                    ' early from this branch.
                    bustHandler()
                End If
            ElseIf countedCards = 5 Then
                ' A seat holding five cards without passing 21 wins outright.
                If busted = True Then
                    Return 0
                End If
                msgbox("Player " & j + 1 & " has won!")
                msgbox("The 5 cards limit has been reached without being busted")
                eventualWinner = j
                busted = True
                bustHandler()
            End If
        Next

        ' Only "Player" seats show their number, so the computer's label stays "Hidden" until
        ' bustHandler reveals it.
        For Each ctr As Object In Panel5.Controls
            If ctr.name.ToString().Contains("Player") Then
                If TypeOf ctr Is Label And playerControl(Val(ctr.name.ToString.Replace("Player", "")) - 1) = "Player" Then
                    ctr.text = "Value: " & playerValues(Val(ctr.name.ToString.Replace("Player", "")) - 1)
                End If
            End If
        Next

        If playerOneAces > 0 And aceMessage = 0 Then
            aceMessage = 1
            msgbox("Note! You have an ace! If your culmative value is more then 10 then the ace will be only worth 1", False)
        End If
        Return 0
    End Function

    Function markWinner()
        ' Seat 0 uses Label15 and seat 1 uses Label16; any other value except 3 leaves both labels
        ' unchanged.
        If eventualWinner = 0 Then
            Label15.BackColor = Color.Green
            Label15.ForeColor = Color.White
            Label15.Text = "Won"
        ElseIf eventualWinner = 1 Then
            Label16.BackColor = Color.Green
            Label16.ForeColor = Color.White
            Label16.Text = "Won"
        ElseIf eventualWinner = 3 Then
            Label16.BackColor = Color.Yellow
            Label16.ForeColor = Color.Black
            Label16.Text = "Drew"
            Label15.BackColor = Color.Yellow
            Label15.ForeColor = Color.Black
            Label15.Text = "Drew"
        End If
        Return 0

    End Function

    ''' <summary>
    ''' Ends the round. All seats are switched to "Player" so the reCalculate call reveals every
    ''' card. gameStarted is cleared last, because reCalculate does nothing once it is False.
    ''' </summary>
    Function bustHandler()

        For i = 0 To playerControl.Length - 1 Step 1

            playerControl(i) = "Player"
        Next

        reCalculate()
        markWinner()
        gameStarted = False
        Return 0
    End Function

    ''' <summary>
    ''' Returns 0 and changes no state.
    ''' </summary>
    Function gameConfirm()
        Return 0
    End Function

    ''' <summary>
    ''' Draws into the first empty slot of the seat. When all five slots are full, nothing is drawn.
    ''' </summary>
    Function deckStack(seat)
        If gameStarted = False Then
            Return 0
        End If
        ' Once the computer has held, it cannot draw any more cards.
        If aiHeld And seat > 0 Then
            Return 0
        End If
        For i = 0 To 4 Step 1
            If playerState(seat, i) = "0" Then
                ' The roll of 1 to 200 becomes a fraction of the last deck index; with 52 cards, a
                ' roll of 100 gives Floor(25.5) = 25, and a roll of 200 gives 51, the last card.
                Dim randomNumber As Double = Math.Floor((GetRandomNumber(1, 200) / 200) * (Deck.Count - 1))

                playerState(seat, i) = Deck(randomNumber)
                Deck.RemoveAt(randomNumber)

                ' During the computer's opening deal, firstPlay skips both recalculation and the
                ' auto check, so that each card does not start a computer turn.
                If firstPlay > 0 Then
                    firstPlay -= 1
                    Return 0
                End If

                reCalculate()
                Return aiAutoCheck()

            End If
        Next
        Return 0
    End Function

    ''' <summary>
    ''' Records a seat's hold; once every seat has held, it compares the totals and ends the round.
    ''' </summary>
    Function hold(ByVal seat)
        ' The human seat can hold only once per round.
        If gameStarted = False Or (player1State = 1 And seat = 0) Then
            Return 0
        End If
        playerHold(seat) = True
        If seat = 0 Then
            player1State = 1
        End If

        If aiHeld = True And seat > 0 Then
            Return 0
        End If
        If seat > 0 Then
            aiHeld = True
        End If
        msgbox("Player " & seat + 1 & " has held their cards")

        If seat = 0 Then
            Label15.BackColor = Color.Azure
            Label15.Text = "Held"
        Else
            Label16.BackColor = Color.Azure
            Label16.Text = "Held"
        End If

        ' everyOneHold stays True only if every seat's hold flag is set.
        Dim everyOneHold = True
        For i = 0 To players - 1
            If playerHold(i) And everyOneHold Then
                everyOneHold = True
            Else
                everyOneHold = False
            End If
        Next
        If Not everyOneHold Then
            ' If the computer has not held yet, the human's hold passes play to the computer's
            ' auto sequence.
            Return aiAutoCheck()
        End If

        Dim whichLargest = 0
        ' This list collects the seats tied with the current leader and is cleared when a higher
        ' total appears; totals 18 and 18 give [0, 1], which is a draw, while 17 and 20 give an
        ' empty list and a win for seat 1.
        Dim largest As New List(Of String)
        For i = 0 To players - 1
            If playerValues(i) > playerValues(whichLargest) Then
                whichLargest = i
                largest.Clear()

            ElseIf playerValues(i) = playerValues(whichLargest) Then
                Console.WriteLine("Len: " & largest.Count)
                largest.Add(i)

            End If
        Next

        If largest.Count > 1 Then
            tempLargest = ""
            ' For a two-way tie this builds "1 and 2", because index 0 matches the second-to-last
            ' case and index 1 falls to the last branch.
            For i = 0 To largest.Count - 1
                If (i > largest.Count - 1) And largest.Count > 1 Then
                    tempLargest &= (largest(i) + 1).ToString & " ,"
                ElseIf (i = largest.Count - 2) And largest.Count > 1 Then
                    tempLargest &= (largest(i) + 1).ToString & " and "
                Else
                    tempLargest &= (largest(i) + 1).ToString

                End If
            Next
            msgbox("It is a draw between players: " & tempLargest)
            eventualWinner = 3
        Else
            msgbox("Player " & whichLargest + 1 & " wins")
            eventualWinner = whichLargest
            ' Only the loser's label is set here; markWinner, called from bustHandler, marks the
            ' winner.
            If whichLargest = 0 Then
                Label16.Text = "Lost"
                Label16.ForeColor = Color.White
                Label16.BackColor = Color.Red
            Else
                Label15.Text = "Lost"
                Label15.ForeColor = Color.White
                Label15.BackColor = Color.Red
            End If
        End If
        bustHandler()
        Return 0
    End Function

    ''' <summary>
    ''' The computer plays only after the human has held.
    ''' </summary>
    Function aiAutoCheck()
        If gameStarted = False Then
            Return 0
        End If
        If player1State = 1 Then
            msgbox("Computer's Auto Sequence active")
            dealai(1)
        End If
        Return 0
    End Function

    ''' <summary>
    ''' This counts the draws left in the computer's opening deal that skip recalculation.
    ''' </summary>
    Dim firstPlay = 0
    ''' <summary>
    ''' A count of 2 deals the computer's opening two cards, and any other count makes one
    ''' draw-or-hold decision.
    ''' </summary>
    Function dealai(ByVal count)
        If gameStarted = False Then
            Return 0
        End If
        ' Clears the firstPlay count before each turn. Only the opening deal below sets it.
        firstPlay = 0
        If count = 2 Then
            firstPlay = 2
            Dim x As Integer
            For x = 0 To 1
                deckStack(1)
            Next
            ' After the opening cards, the computer keeps playing only if the human has already
            ' held.
            Return aiAutoCheck()
        End If
        ' GetRandomNumber(0, 100) gives 101 values, so the draw odds are: always below 11, 95/101
        ' at 11 to 12, 80/101 at 13 to 15, 20/101 at 16 to 17, and 3/101 at 18. A failed roll
        ' falls through to the final hold, and each draw repeats this decision through deckStack
        ' and aiAutoCheck.
        If playerValues(1) < 11 Then
            Return deckStack(1)
        ElseIf playerValues(1) > 10 And playerValues(1) < 13 And GetRandomNumber(0, 100) < 95 Then
            Return deckStack(1)
        ElseIf playerValues(1) > 12 And playerValues(1) < 16 And GetRandomNumber(0, 100) < 80 Then
            Return deckStack(1)
        ElseIf playerValues(1) > 15 And playerValues(1) < 18 And GetRandomNumber(0, 100) < 20 Then
            Return deckStack(1)
        ElseIf playerValues(1) > 17 And playerValues(1) < 19 And GetRandomNumber(0, 100) < 3 Then
            Return deckStack(1)
        ElseIf playerValues(1) > 18 Then

            Return hold(1)
        End If

        Return hold(1)
    End Function

    ''' <summary>
    ''' "player" maps to seat 0, and any other text maps to seat 1.
    ''' </summary>
    Function dealCard(ByVal count, ByVal seat)
        If seat = "player" Then
            seat = 0
        Else
            seat = 1
        End If

        For i = 0 To count - 1
            deckStack(seat)
        Next
        ' The count passes through, so the opening deal also gives the computer two cards, while
        ' each later hit gives the computer one decision.
        dealai(count)
        ' The computer's opening cards skipped recalculation, so this call shows them.
        reCalculate()
        Return count
    End Function

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The first press deals the opening two cards, and each later press deals one.
        If gameState = 0 Then
            dealCard(2, "player")
        Else
            dealCard(1, "player")
        End If

        gameState += 1
    End Sub

    ''' <summary>
    ''' There is one stream per card, in blocks of 13 per suit, and slot 0 is reused for the card
    ''' back.
    ''' </summary>
    Private _imageStream(51) As Stream
    Private _textStreamReader(51) As StreamReader
    Private _assembly As Reflection.Assembly
    ''' <summary>
    ''' Only indexes 0 to 12 are filled, matching the rank indexes.
    ''' </summary>
    Dim heartsBitmaped(13) As Bitmap
    Dim spadesBitmaped(13) As Bitmap
    Dim clubsBitmaped(13) As Bitmap
    Dim diamondsBitmaped(13) As Bitmap
    Dim cardback As Bitmap

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Retrieve the image
        Try
            _assembly = System.Reflection.Assembly.GetExecutingAssembly()
            Dim i As Integer
            For i = 0 To 12 Step 1
                ' Resource names are "jalriTo." plus the suit letter, SingleDeck(i) and ".bmp".
                ' Each suit takes a block of 13 stream slots.
                _imageStream(i) = _assembly.GetManifestResourceStream("jalriTo.h" + SingleDeck(i) + ".bmp")
                heartsBitmaped(i) = New Bitmap(_imageStream(i))


                _imageStream(i + 13) = _assembly.GetManifestResourceStream("jalriTo.s" + SingleDeck(i) + ".bmp")
                spadesBitmaped(i) = New Bitmap(_imageStream(i + 13))
                _imageStream(i + 26) = _assembly.GetManifestResourceStream("jalriTo.c" + SingleDeck(i) + ".bmp")
                clubsBitmaped(i) = New Bitmap(_imageStream(i + 26))
                _imageStream(i + 39) = _assembly.GetManifestResourceStream("jalriTo.d" + SingleDeck(i) + ".bmp")
                diamondsBitmaped(i) = New Bitmap(_imageStream(i + 39))
            Next
            ' This reuses stream slot 0, which held the ace of hearts stream.
            _imageStream(0) = _assembly.GetManifestResourceStream("jalriTo.cardback.jpg")
            Console.WriteLine("notme")
            cardback = New Bitmap(_imageStream(0))

        Catch ex As Exception

            ' A failure at any point leaves the rest of the bitmaps as Nothing and shows only this
            ' message.
            MessageBox.Show("Resource wasn't found!", "Error")

        End Try


    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Before the opening deal, holding is refused and focus moves to the deal button instead.
        If gameState = 0 Then
            Button4.Focus()

        Else
            hold(0)
        End If

    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        populateDeck()
    End Sub

    Private Sub LinkLabel1_Mouseup(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles LinkLabel1.MouseUp
        ' Resetting the visited flag keeps the link looking unvisited after a click.
        LinkLabel1.LinkVisited = False
        ' Process.Start with a web address opens it in the default browser.
        System.Diagnostics.Process.Start("http://www.gamehouse.example/")
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Panel1.Visible = False
        Label2.Text = "Single Player"
        ' A round starts as soon as single-player mode is chosen.
        populateDeck()
        Button3.Focus()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Panel4.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim lobby As New MultiPlayer
        lobby.Location = Location
        lobby.Show()
        ' The location is set again after Show, so the lobby ends up where this form was even if
        ' showing it moved it.
        lobby.Location = Location
        Close()

    End Sub
End Class
