Imports System.Drawing
Imports jalriTo

''' <summary>
''' Each test drives its own Form1 by PerformClick; tests that need a known hand write the private
''' playerState, a 2 by 5 string array with "0" for an empty slot, and call reCalculate so the form
''' acts on it.
''' </summary>
Public Class SinglePlayerTests
    Implements IDisposable

    Private ReadOnly form As New Form1

    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    ' Single Player, then Start Game, as a user does.
    Private Sub OpenTable()
        Assert.Empty(Dialogs(Sub() form.Show()))
        form.Button1.PerformClick()
        form.Button3.PerformClick()
    End Sub

    Private Sub SetHand(seat As Integer, ParamArray cards As String())
        ' Field returns the form's own array, so writing its elements changes the form's hand
        ' directly.
        Dim state = CType(Field(form, "playerState"), String(,))
        For slot = 0 To 4
            state(seat, slot) = If(slot < cards.Length, cards(slot), "0")
        Next
    End Sub

    Private Function Card(seat As Integer, slot As Integer) As String
        Return CType(Field(form, "playerState"), String(,))(seat, slot)
    End Function

    ''' <summary>
    ''' Scores apart from the form, so Player1 can be checked after a random deal; for d12 and c3,
    ''' the hand counts 10 + 4 = 14.
    ''' </summary>
    Private Function Score(seat As Integer) As Integer
        Dim total = 0, aces = 0
        For slot = 0 To 4
            If Card(seat, slot) <> "0" Then
                Dim index = CInt(Card(seat, slot).Substring(1))
                If index = 0 Then aces += 1 Else total += Math.Min(index + 1, 10)
            End If
        Next
        ' Aces come after all other cards, each taking 11 only if the sum stays within 21: two
        ' lone aces give 11, then 1, for 12.
        For ace = 1 To aces
            total += If(total + 11 > 21, 1, 11)
        Next
        Return total
    End Function

    <Fact>
    Public Sub StartShowsBothModesAndLoadsTheArt()
        Assert.Empty(Dialogs(Sub() form.Show()))
        Assert.NotNull(form.BackgroundImage)
        Assert.NotNull(form.Icon)
        Assert.True(form.Button1.Visible And form.Button2.Visible)
        Assert.NotNull(Field(form, "cardback"))
        ' Index 12 is the king, the last of a suit's indexes 0 to 12.
        Assert.NotNull(CType(Field(form, "diamondsBitmaped"), Bitmap())(12))
    End Sub

    <Fact>
    Public Sub StartGameShowsAnEmptyTable()
        OpenTable()
        Assert.False(form.Panel1.Visible)
        Assert.False(form.Panel4.Visible)
        Assert.Equal("Active", form.Label15.Text)
        Assert.Equal("Active", form.Label16.Text)
        Assert.Equal("Value: 0", form.Player1.Text)
        Assert.Equal("Value: Hidden", form.Player2.Text)
    End Sub

    <Fact>
    Public Sub DealGivesTwoCardsEachThenOneMore()
        OpenTable()
        ' One Deal gives two cards to each seat: the player's faces, the computer's as cardbacks,
        ' with the third slot still empty.
        form.Button4.PerformClick()
        Dim back = Field(form, "cardback")
        For Each face In {form.Card1Table1, form.Card2Table1}
            Assert.NotNull(face.Image)
            Assert.NotSame(back, face.Image)
        Next
        Assert.Same(back, form.Card1Table2.Image)
        Assert.Same(back, form.Card2Table2.Image)
        Assert.Null(form.Card3Table1.Image)
        Assert.Equal("Value: " & Score(0), form.Player1.Text)

        form.Button4.PerformClick()
        Assert.NotNull(form.Card3Table1.Image)
        Assert.NotEqual("0", Card(0, 2))
    End Sub

    <Fact>
    Public Sub HoldBeforeDealingMovesFocusThenEndsTheRound()
        OpenTable()
        ' Hold before any card leaves the round active and only moves focus to Deal.
        form.Button5.PerformClick()
        Assert.Same(form.Button4, form.ActiveControl)
        Assert.Equal("Active", form.Label15.Text)

        form.Button4.PerformClick()
        ' Hold after a deal runs the computer's turn, which must end the round in a win or a draw
        ' and clear gameStarted.
        form.Button5.PerformClick()
        Assert.False(CBool(Field(form, "gameStarted")))
        Assert.Contains("Computer's Auto Sequence active", form.Label12.Text)
        Assert.Matches("wins|has won!|draw between", form.Label12.Text)
        Assert.True(form.Label15.Text = "Won" Or form.Label16.Text = "Won" Or
                    (form.Label15.Text = "Drew" And form.Label16.Text = "Drew"))
    End Sub

    <Fact>
    Public Sub RestartDealsAFreshRound()
        OpenTable()
        form.Button4.PerformClick()
        form.Button4.PerformClick()
        form.Button6.PerformClick()
        For Each slot In {form.Card1Table1, form.Card2Table1, form.Card3Table1, form.Card1Table2, form.Card2Table2}
            Assert.Null(slot.Image)
        Next
        Assert.Equal("Active", form.Label15.Text)
        Assert.Equal("Active", form.Label16.Text)
        Assert.Equal("Value: 0", form.Player1.Text)
        ' Restart refills the private Deck with all 52 cards.
        Assert.Equal(52, CType(Field(form, "Deck"), List(Of String)).Count)
    End Sub

    <Fact>
    Public Sub AceCountsElevenUnlessThatPassesTwentyOne()
        OpenTable()
        ' s4 counts 5, so the ace takes 11, giving 16.
        SetHand(0, "h0", "s4")
        CallPrivate(form, "reCalculate")
        Assert.Equal("Value: 16", form.Player1.Text)
        Assert.Contains("You have an ace!", form.Label12.Text)
        ' s8 and c4 count 9 + 5 = 14; adding 11 would pass 21, so the ace counts 1, giving 15.
        SetHand(0, "h0", "s8", "c4")
        CallPrivate(form, "reCalculate")
        Assert.Equal("Value: 15", form.Player1.Text)
    End Sub

    <Fact>
    Public Sub IndexesCountOneMoreAndTenToKingCountTen()
        OpenTable()
        ' 2 + 9 + 10 = 21.
        SetHand(0, "h1", "s8", "c12")
        CallPrivate(form, "reCalculate")
        Assert.Equal("Value: 21", form.Player1.Text)
    End Sub

    <Fact>
    Public Sub OverTwentyOneIsBustAndTheOtherSeatWins()
        OpenTable()
        ' 10 + 10 + 6 = 26, which passes 21, so seat 0 is bust, seat 1 (Player 2) wins and the
        ' round stops.
        SetHand(0, "h11", "s12", "c5")
        CallPrivate(form, "reCalculate")
        Assert.Equal("Bust", form.Label15.Text)
        Assert.Equal("Won", form.Label16.Text)
        Assert.Contains("Player 2 has won!", form.Label12.Text)
        Assert.False(CBool(Field(form, "gameStarted")))
    End Sub

    <Fact>
    Public Sub FiveCardsWithoutBustWin()
        OpenTable()
        ' 2 + 2 + 2 + 2 + 3 = 11, so five cards without passing 21 win.
        SetHand(0, "h1", "s1", "c1", "d1", "h2")
        CallPrivate(form, "reCalculate")
        Assert.Equal("Won", form.Label15.Text)
        Assert.Contains("The 5 cards limit has been reached without being busted", form.Label12.Text)
    End Sub

    <Fact>
    Public Sub EqualTotalsWhenBothHoldAreADraw()
        OpenTable()
        SetField(form, "gameState", 1)
        ' Both seats total 10 + 10 = 20, so holding ends in a draw; reCalculate first makes the
        ' form take the written hands.
        SetHand(0, "h11", "s12")
        SetHand(1, "c11", "d12")
        CallPrivate(form, "reCalculate")
        form.Button5.PerformClick()
        Assert.Equal("Drew", form.Label15.Text)
        Assert.Equal("Drew", form.Label16.Text)
        Assert.Contains("It is a draw between players: 1 and 2", form.Label12.Text)
    End Sub

    <Fact>
    Public Sub ComputerDrawsBelowElevenAndHoldsFromNineteen()
        OpenTable()
        SetField(form, "gameState", 1)
        SetHand(0, "h2")
        ' The computer's 5 + 4 = 9 is below 11, so the player's deal is expected to bring it a
        ' third card.
        SetHand(1, "h4", "s3")
        form.Button4.PerformClick()
        Assert.NotEqual("0", Card(1, 2))

        form.Button6.PerformClick()
        SetField(form, "gameState", 1)
        SetHand(0, "h2")
        ' 10 + 10 = 20 is at least 19, so the computer takes no third card and holds.
        SetHand(1, "h9", "s10")
        form.Button4.PerformClick()
        Assert.Equal("0", Card(1, 2))
        Assert.Equal("Held", form.Label16.Text)
    End Sub
End Class
