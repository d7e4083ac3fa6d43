''' <summary>
''' Plays the main table directly: its state at start, settling dealt hands into the session panel,
''' the running count, table limits, buy-ins, opponents' face-down hands, the strategy card, soft
''' totals, and how the cash limits Deal and Double Down. Every hand is fixed by DealFrom, which
''' moves the chosen card values to the top of the shoe before dealing; the comment above each call
''' says which cards they are. Tests that need a trial-locked menu buy the full version first.
''' </summary>
Public Class TableTests

    <Fact>
    Public Sub TableComesUpReadyForABet()
        Dim frm As frmMain = StartTable()
        Assert.Equal("$100.00", frm.txtChips.Text)
        Assert.Equal("1", frm.txtNumDecks.Text)
        Assert.Equal("1", frm.txtPlayers.Text)
        Assert.Equal("No Profile Currently Loaded", frm.txtCurrentProfile.Text)
        Assert.Equal("$5 - $100", frm.lblTableLimit.Text)
        ' Deal stays disabled until a bet is placed.
        Assert.False(frm.btnDeal.Enabled)
        ClickChip(frm)
        Assert.True(frm.btnDeal.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub DealtHandIsSettledIntoTheSessionPanel()
        Dim frm As frmMain = StartTable()
        ClickChip(frm)
        'Player 10 and 9, dealer 9 (face down) and 8
        DealFrom(frm, 17, 21, 22, 25)
        ' Both card pictures must be visible, which the non-short-circuit And checks together.
        Assert.True(frm.pbPlayer1Card2.Visible And frm.pbDealerCard2.Visible)
        Assert.Equal("Player 1 - 19", frm.lblPlayer1.Text)
        ' No total is shown for the dealer while a card is still face down.
        Assert.Equal("Dealer", frm.lblDealer.Text)
        ' A hand counts as played only once it is settled, which happens on Stand.
        Assert.Equal("0", frm.lblHandsPlayed.Text)

        frm.btnStand.PerformClick()
        ' 9 + 8 = 17, so the dealer stands. The player's 19 beats it and the $5 bet pays even
        ' money: $100 + $5 = $105.00.
        Assert.Equal("Dealer - 17", frm.lblDealer.Text)
        Assert.Equal("Win", frm.lblPlayer1Results.Text)
        Assert.Equal("$105.00", frm.txtChips.Text)
        Assert.Equal("1", frm.lblHandsPlayed.Text)
        Assert.Equal("1", frm.lblHandsWon.Text)
        Assert.Equal("0", frm.lblHandsLost.Text)
        Assert.Equal("$5.00", frm.lblTotalBet.Text)
        Assert.Equal("$5.00", frm.lblGainLoss.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub ViewHidesAndShowsTheSessionPanel()
        Dim frm As frmMain = StartTable()
        frm.mnuViewSessionStatistics.PerformClick()
        Assert.False(frm.pnlSessionStats.Visible)
        Assert.Equal("Show Session Statistics", frm.mnuViewSessionStatistics.Text)
        frm.mnuViewSessionStatistics.PerformClick()
        Assert.True(frm.pnlSessionStats.Visible)
        Assert.Equal("Hide Session Statistics", frm.mnuViewSessionStatistics.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub RunningCountWeighsCardsByRank()
        Dim frm As frmMain = StartTable()
        frm.btnAddDeck.PerformClick()
        ClickChip(frm)
        'Player ten (20) and two (52), dealer seven (32, face down) and six (85), then the dealer
        'draws a three (97) and a ten (71): Hi-Lo -1 +1 0 +1 +1 -1
        DealFrom(frm, 20, 32, 52, 85, 97, 71)
        frm.btnStand.PerformClick()
        ' 7 + 6 + 3 + 10 = 26, which is over 21.
        Assert.Equal("Dealer - 26 - Busted", frm.lblDealer.Text)
        ' The six weights listed above add up to -1 + 1 + 0 + 1 + 1 - 1 = 1. The face-down seven
        ' is included once it is revealed.
        Assert.Equal("1", frm.txtRunningCount.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub TableLimitSetsTheLimitsForTheBet()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        ' A $5 bet is placed first, so raising the limit to $25 leaves it under the minimum and
        ' turns Deal off. Returning to $5 makes the same bet valid again.
        ClickChip(frm)
        frm.mnuTableLimit25.PerformClick()
        Assert.Equal("$25 - $1,000", frm.lblTableLimit.Text)
        Assert.True(frm.mnuTableLimit25.Checked)
        Assert.False(frm.mnuTableLimit5.Checked)
        Assert.False(frm.btnDeal.Enabled)
        frm.mnuTableLimit5.PerformClick()
        Assert.Equal("$5 - $100", frm.lblTableLimit.Text)
        Assert.True(frm.btnDeal.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub BuyInAddsToTheChips()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        ' $100 at the start plus $200 gives $300. The session buy-in includes the starting $100.
        frm.mnuBuyIn200.PerformClick()
        Assert.Equal("$300.00", frm.txtChips.Text)
        Assert.Equal(300, CInt(GetField(frm, "iSessionBuyIn")))
        frm.Close()
    End Sub

    <Fact>
    Public Sub OpponentsHandsStayFaceDownUntilTheHandEnds()
        Dim frm As frmMain = StartTable()
        BuyFullVersion(frm)
        ' Adds a second player, whose hand is dealt face down.
        frm.btnMorePlayers.PerformClick()
        frm.mnuOpponentsHands.PerformClick()
        Assert.True(frm.mnuOpponentsHands.Checked)
        ClickChip(frm)
        'Player 1 ten and nine, player 2 ten and eight, dealer nine and eight
        DealFrom(frm, 17, 18, 21, 22, 25, 26)
        ' Player 2's label shows no total until the hand ends, and then shows 10 + 8 = 18.
        Assert.Equal("Player 2", frm.lblPlayer2.Text)
        frm.btnStand.PerformClick()
        Assert.Equal("Player 2 - 18", frm.lblPlayer2.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub StrategyCardListsTheRules()
        Dim frm As frmMain = StartTable()
        Dim strCard As String = ""
        WithDialogs(AddressOf frm.mnuStrategyCard.PerformClick,
                    Sub(f)
                        strCard = CType(f, frmStrategyCard).txtStrategy.Text
                        CType(f, frmStrategyCard).btnClose.PerformClick()
                    End Sub)
        Assert.Contains("HIT AND STAND", strCard)
        Assert.Contains("Dealer showing 10, J, Q or K: double only on 11.", strCard)
        Assert.Contains("Dealer showing 3, 4, 5 or 6: split Sixes, Sevens, Eights, Nines or Aces.", strCard)
        ' Clicking Close leaves no strategy card form open.
        Assert.DoesNotContain(Application.OpenForms.Cast(Of Form), Function(f) TypeOf f Is frmStrategyCard)
        frm.Close()
    End Sub

    <Fact>
    Public Sub SoftTotalIsShownUpToTwentyOne()
        Dim frm As frmMain = StartTable()
        ClickChip(frm)
        'Player ace and four, dealer ten (face down) and nine, then the player draws a six
        DealFrom(frm, 1, 17, 41, 21, 33)
        ' The ace counts as 1 or 11, so ace and four shows as 5 or 15, and adding the six shows 11
        ' or 21.
        Assert.Equal("Player 1 - 5 or 15", frm.lblPlayer1.Text)
        frm.btnHit.PerformClick()
        Assert.Equal("Player 1 - 11 or 21", frm.lblPlayer1.Text)
        frm.Close()
    End Sub

    <Fact>
    Public Sub DealStaysOffWhileTheBetIsOverTheCash()
        Dim frm As frmMain = StartTable()
        For iChip As Integer = 1 To 3
            ' Three $25 chips make a $75 bet against $100 in cash.
            ClickChip(frm, TwentyFiveChip)
        Next
        'A $75 bet: player ten and six stands against the dealer's ten and nine
        DealFrom(frm, 17, 18, 33, 21)
        frm.btnStand.PerformClick()
        ' The player's 16 loses to the dealer's 19, so $100 - $75 leaves $25.
        Assert.Equal("$25.00", frm.txtChips.Text)
        ' The $75 bet is over the remaining $25, so Deal stays off.
        Assert.False(frm.btnDeal.Enabled)
        frm.btnBetLess.PerformClick()
        ClickChip(frm, TwentyFiveChip)
        Assert.Equal("50", frm.txtBet1.Text)
        ' A $50 bet is still over the $25 in cash.
        Assert.False(frm.btnDeal.Enabled)
        ClickChip(frm, TwentyFiveChip)
        Assert.True(frm.btnDeal.Enabled)
        frm.Close()
    End Sub

    <Fact>
    Public Sub SplitHandDoublesOnlyWhenTheCashCoversBothBets()
        Dim frm As frmMain = StartTable()
        For iChip As Integer = 1 To 2
            ' Two $25 chips make a $50 bet.
            ClickChip(frm, TwentyFiveChip)
        Next
        'Two $50 hands on $100: player eights, dealer ten (face down) and nine, the split hand draws a two
        DealFrom(frm, 25, 17, 26, 21, 49)
        ' Splitting the eights puts a second $50 bet beside the first, which commits the whole
        ' $100.
        frm.btnSplit.PerformClick()
        ' After the split, the split hand holds its eight and the drawn two.
        Assert.Equal(2, CInt(GetField(frm, "iPlayer1sCardCount")))
        ' Doubling would need another $50, which the cash left after both bets no longer covers.
        Assert.False(frm.btnDoubleDown.Enabled)
        frm.Close()
    End Sub

End Class
