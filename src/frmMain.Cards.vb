Option Strict On
Option Explicit On

Imports System.Threading

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

''' <summary>
''' Doubles the bet on the active hand and deals it exactly one more card. With no split, the hand
''' then stands. On the split hand, play moves on to the first hand.
''' </summary>
Private Sub btnDoubleDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoubleDown.Click
    'First find out how many hands the player is playing currently

    If iPlayer1CurrentHand = 1 Then   'Player has not split
        ' Cash must cover both bets once this one is doubled. For example, with dBet1 = 10 and
        ' dBet2 = 0, dCash must be at least 20.
        If dCash < (dBet1 * 2 + dBet2) Then
            'Disable the double down button, the player cannot cover their bet
            btnDoubleDown.Enabled = False
            ' The bet and the cards stay as they were; only the button is turned off.
            Exit Sub
        End If

        'Double the bet
        dBet1 = dBet1 * 2

        'Deal the player another card
        bPlayer1Doubled = True
        UpdateCash()
        UpdateButtons(True)
        ' The doubled hand gets exactly one card, and PlayerStands follows so no more hits are
        ' possible.
        DealCard(1, iPlayer1Cards, iPlayer1CardCount, iPlayer1Aces, iPlayer1CardsSum, True, 0)

        'End the hand
        PlayerStands()
    ElseIf iPlayer1CurrentHand = 2 Then    'Player has split
        ' The same rule applies to the split hand: the doubled dBet2 plus dBet1 must fit in dCash.
        If dCash < (dBet2 * 2 + dBet1) Then
            'Disable the double down button, the player cannot cover their bet
            btnDoubleDown.Enabled = False
            Exit Sub
        End If

        'Double the bet
        dBet2 = dBet2 * 2
        bPlayer1sDoubled = True

        'Deal another card to the split hand
        UpdateCash()
        ' The doubled split hand takes one card only. Control then passes to the first hand, which
        ' holds a single card since the split, and the deal below brings it to two.
        DealCard(6, iPlayer1sCards, iPlayer1sCardCount, iPlayer1sAces, iPlayer1sCardsSum, True, 0)

        'Change active hand
        iPlayer1CurrentHand = 1

        'Update the buttons 
        UpdateButtons(True)

        'Update the results labels
        lblPlayer1sResults.Text = ""
        ' The marker moves to the first hand, which is now in play. The check that follows runs
        ' after UpdateButtons(True), so its disable is the state that remains.
        lblPlayer1Results.Text = "--->"

        'Now that the user is playing their first hand, check if they can
        'double down on it
        If dCash < (dBet1 * 2 + dBet2) Then
            'Disable the double down button, the player cannot cover their bet
            btnDoubleDown.Enabled = False
        End If

        'Deal a card to the active hand
        DealCard(1, iPlayer1Cards, iPlayer1CardCount, iPlayer1Aces, iPlayer1CardsSum, True, 0)
    End If
End Sub

''' <summary>
''' This only ever enables btnSplit and never disables it. It applies only to player 1's unsplit
''' hand, and only when cash covers twice dBet1, because the second hand takes the same bet. Cards
''' pair by rank: each rank takes four consecutive values of card Mod 52, so a King and a Queen are
''' not a pair even though both score 10.
''' </summary>
Private Sub CanPlayerSplit(ByVal iPlayer As Integer)

    'This function will check if the two active player's cards can be split

    If iPlayer = 1 And iPlayer1CurrentHand = 1 And dCash >= (dBet1 * 2) Then
        'First check if both cards are of the same rank
        'If so, enable the split button

        'Ace Check
        If (iPlayer1Cards(0) Mod 52 >= 1 And iPlayer1Cards(0) Mod 52 <= 4) And _
            (iPlayer1Cards(1) Mod 52 >= 1 And iPlayer1Cards(1) Mod 52 <= 4) Then
            ' Card copies from different decks still pair. For example, 1 and 56 give Mod 52
            ' results of 1 and 4, both in the ace range.
            btnSplit.Enabled = True
            Exit Sub
        End If

        'King Check
        If (iPlayer1Cards(0) Mod 52 >= 5 And iPlayer1Cards(0) Mod 52 <= 8) And _
            (iPlayer1Cards(1) Mod 52 >= 5 And iPlayer1Cards(1) Mod 52 <= 8) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Queen Check
        If (iPlayer1Cards(0) Mod 52 >= 9 And iPlayer1Cards(0) Mod 52 <= 12) And _
            (iPlayer1Cards(1) Mod 52 >= 9 And iPlayer1Cards(1) Mod 52 <= 12) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Jack Check
        If (iPlayer1Cards(0) Mod 52 >= 13 And iPlayer1Cards(0) Mod 52 <= 16) And _
            (iPlayer1Cards(1) Mod 52 >= 13 And iPlayer1Cards(1) Mod 52 <= 16) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Ten Check
        If (iPlayer1Cards(0) Mod 52 >= 17 And iPlayer1Cards(0) Mod 52 <= 20) And _
            (iPlayer1Cards(1) Mod 52 >= 17 And iPlayer1Cards(1) Mod 52 <= 20) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Nine Check
        If (iPlayer1Cards(0) Mod 52 >= 21 And iPlayer1Cards(0) Mod 52 <= 24) And _
            (iPlayer1Cards(1) Mod 52 >= 21 And iPlayer1Cards(1) Mod 52 <= 24) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Eight Check
        If (iPlayer1Cards(0) Mod 52 >= 25 And iPlayer1Cards(0) Mod 52 <= 28) And _
            (iPlayer1Cards(1) Mod 52 >= 25 And iPlayer1Cards(1) Mod 52 <= 28) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Seven Check
        If (iPlayer1Cards(0) Mod 52 >= 29 And iPlayer1Cards(0) Mod 52 <= 32) And _
            (iPlayer1Cards(1) Mod 52 >= 29 And iPlayer1Cards(1) Mod 52 <= 32) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Six Check
        If (iPlayer1Cards(0) Mod 52 >= 33 And iPlayer1Cards(0) Mod 52 <= 36) And _
            (iPlayer1Cards(1) Mod 52 >= 33 And iPlayer1Cards(1) Mod 52 <= 36) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Five Check
        If (iPlayer1Cards(0) Mod 52 >= 37 And iPlayer1Cards(0) Mod 52 <= 40) And _
            (iPlayer1Cards(1) Mod 52 >= 37 And iPlayer1Cards(1) Mod 52 <= 40) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Four Check
        If (iPlayer1Cards(0) Mod 52 >= 41 And iPlayer1Cards(0) Mod 52 <= 44) And _
            (iPlayer1Cards(1) Mod 52 >= 41 And iPlayer1Cards(1) Mod 52 <= 44) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Three Check
        If (iPlayer1Cards(0) Mod 52 >= 45 And iPlayer1Cards(0) Mod 52 <= 48) And _
            (iPlayer1Cards(1) Mod 52 >= 45 And iPlayer1Cards(1) Mod 52 <= 48) Then
            btnSplit.Enabled = True
            Exit Sub
        End If

        'Two Check
        If ((iPlayer1Cards(0) Mod 52 >= 49 And iPlayer1Cards(0) Mod 52 <= 51) Or iPlayer1Cards(0) Mod 52 = 0) And _
            ((iPlayer1Cards(1) Mod 52 >= 49 And iPlayer1Cards(1) Mod 52 <= 51) Or iPlayer1Cards(1) Mod 52 = 0) Then
            ' Twos use 49 to 51 plus 0, because card 52, and every multiple of 52, gives Mod 52 =
            ' 0.
            btnSplit.Enabled = True
            Exit Sub
        End If
    End If
End Sub

''' <summary>
''' Moves the second card into the split hand and gives that hand a bet equal to the first.
''' </summary>
Private Sub btnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplit.Click

    'First, alter the player's cards information

    bPlayer1Split = True

    'Disable the Split button
    btnSplit.Enabled = False

    'Set the split hands first card the same as the second card of the original hand
    iPlayer1sCards(0) = iPlayer1Cards(1)

    ' -1 marks the slot as empty. In VB, -1 Mod 52 is -1, which matches no rank in AddCards and so
    ' adds nothing to the sum. The next DealCard into this hand overwrites it.
    iPlayer1Cards(1) = -1
    ' Both hands now hold one card. DealCard writes the next card at index iCardCount, so these
    ' counts decide where the new cards land.
    iPlayer1CardCount = 1
    iPlayer1sCardCount = 1

    'Hide the second card in the player1 hand
    pbPlayer1Card2.Visible = False

    'Change active player hand to 2
    iPlayer1CurrentHand = 2

    'Display the split hand
    lblPlayer1s.Visible = True

    'Set the bet of the second hand equal to the first
    dBet2 = dBet1

    'Display the ante
    txtBet2.Visible = True

    'Update the cash left in the hand
    UpdateCash()

    'Display the new card in the split hand
    DisplayCard(6, iPlayer1sCardCount, GetImageFileName(iPlayer1sCards(0), True))

    ' The split hand is played first, and the first hand waits until it is finished. Split aces
    ' get one card each and then stand.
    lblPlayer1sResults.Visible = True

    'If the user splits aces, they need to get a card for each of their hands
    'Check if the player split aces, if so get a card for their split hand
    If ConvertNumberToCard(iPlayer1Cards(0)).Substring(0, 1) = "A" Then
        'User split aces, give them a second card for each hand
        DealCard(6, iPlayer1sCards, iPlayer1sCardCount, iPlayer1sAces, iPlayer1sCardsSum, True, 0)

        'set the current hand to 1, since they are getting a second card for player1's hand
        iPlayer1CurrentHand = 1

        'Give player1's hand a second card
        DealCard(1, iPlayer1Cards, iPlayer1CardCount, iPlayer1Aces, iPlayer1CardsSum, True, 0)

        'when a user splits an ace during play, they can no longer receive cards,
        'so end their play
        PlayerStands()
    Else
        'Update the results labels
        lblPlayer1Results.Text = ""
        lblPlayer1sResults.Text = "--->"

        'User did not split aces, get a card for their split hand
        DealCard(6, iPlayer1sCards, iPlayer1sCardCount, iPlayer1sAces, iPlayer1sCardsSum, True, 0)

        'Check if they can double down on the split hand
        UpdateButtons(True)
    End If
End Sub

''' <summary>
''' In the trial build ValidateTrial(False) runs first, and any result other than 1 is handed to
''' TrialExpired.
''' </summary>
Private Sub btnNewGame_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNewGame.Click
    'Check if this is the trial version, if so, check if the trial time limit is exceeded
    If bTrialVersion Then
        Dim iConvert As Integer
        iConvert = ValidateTrial(False)
        If iConvert <> 1 Then
            TrialExpired(iConvert)
        End If
    End If

    'Hide the New Game button
    btnNewGame.Visible = False

    'Set cash to 100
    dCash = 100
    ' iSessionBuyIn accumulates across games, so two new games in one session add up to 200.
    iSessionBuyIn += 100

    UpdateCash()

    'Update the Buttons
    UpdateButtons(False)
End Sub

''' <summary>
''' Deals the next shoe card into a hand passed by reference, recomputes the total, and shows both
''' the card and the total. iPlayerNumber selects the picture boxes: 0 is the dealer, 1 to 5 are
''' players, and 6 is player 1's split hand. Me.Update paints the card before Thread.Sleep blocks
''' the UI thread; otherwise the card would only appear after the pause.
''' </summary>
Public Sub DealCard(ByVal iPlayerNumber As Integer, _
                    ByRef iCardsInHand() As Integer, _
                    ByRef iCardCount As Integer, _
                    ByRef iAces As Integer, _
                    ByRef iCardsSum As Integer, _
                    ByVal bFaceUp As Boolean, _
                    ByRef iFaceDownCardCount As Integer)

    'Check if all the cards in the decks have been dealt, if so, shuffle
    If iCurrentCard >= iNumberOfDecks * 52 Then
        ' The shoe is used up when iCurrentCard reaches iNumberOfDecks * 52. With six decks that
        ' is 312, since the valid indexes run from 0 to 311.
        ShuffleCards()
    End If

    'Deal a card for the player
    iCardsInHand(iCardCount) = iDeck(iCurrentCard)

    'Recalculate the Running Count and True Count
    UpdateCardCount()

    'Increment the iCurrentCard counter
    iCurrentCard += 1

    'Increment the iCardCount counter for the appropriate player
    iCardCount += 1

    'Add to the card sum for the appropriate player
    iCardsSum = AddCards(iCardsInHand, iAces)

    'Increment the face down card count
    If bFaceUp = False Then
        ' Only face-down deals are counted. While this count is above zero, DisplayCardTotal hides
        ' the total for the dealer and for players 2 to 5.
        iFaceDownCardCount += 1
    End If

    'Display new card
    DisplayCard(iPlayerNumber, iCardCount, GetImageFileName(iCardsInHand(iCardCount - 1), bFaceUp))

    'Display card total
    DisplayCardTotal(iPlayerNumber, iCardsSum, iAces, iCardCount, iFaceDownCardCount)

    'Refresh the playing area
    Me.Update()

    'Sleep 
    Thread.Sleep(iCardDelay)
End Sub

''' <summary>
''' The image file is card Mod 52 plus ".dat", with 0 mapped to 52, so the faces are 1.dat to 52.dat
''' and all deck copies share the same files. For example, card 57 gives 5.dat and card 104 gives
''' 52.dat.
''' </summary>
Public Function GetImageFileName(ByVal iCardNumber As Integer, ByVal bFaceUp As Boolean) As String

    Dim strReturn As String
    Dim iCard As Integer

    'Get the value of the Card, i.e. 1 to 4 are the Aces, 5 to 8 are the Kings, etc.
    'A value of 0 is shown with the image of card 52
    iCard = iCardNumber Mod 52

    'if bFaceUp is true return the path of the image file,
    'otherwise return the face down image path
    If bFaceUp = True Then
        If iCard = 0 Then
            strReturn = strImgFilePath & "52.dat"
        Else
            strReturn = strImgFilePath & iCard.ToString & ".dat"
        End If
    Else
        ' Every face-down card uses the same back image, whatever the card is.
        strReturn = strImgFilePath & "b1fv.dat"
    End If

    Return strReturn
End Function

''' <summary>
''' Card counts outside 1 to 10, and player numbers outside 0 to 6, match no Case and display
''' nothing, so a hand shows at most ten cards. BringToFront makes the newest card draw on top where
''' cards overlap.
''' </summary>
Public Sub DisplayCard(ByVal iPlayerNumber As Integer, ByVal iCardCount As Integer, ByVal strImageFileName As String)

    'This function will display a card for the appropriate player
    Select Case iPlayerNumber
        Case 0
            Select Case iCardCount
                Case 1
                    pbDealerCard1.Image = Image.FromFile(strImageFileName)
                    pbDealerCard1.Visible = True
                    pbDealerCard1.BringToFront()
                Case 2
                    pbDealerCard2.Image = Image.FromFile(strImageFileName)
                    pbDealerCard2.Visible = True
                    pbDealerCard2.BringToFront()
                Case 3
                    pbDealerCard3.Image = Image.FromFile(strImageFileName)
                    pbDealerCard3.Visible = True
                    pbDealerCard3.BringToFront()
                Case 4
                    pbDealerCard4.Image = Image.FromFile(strImageFileName)
                    pbDealerCard4.Visible = True
                    pbDealerCard4.BringToFront()
                Case 5
                    pbDealerCard5.Image = Image.FromFile(strImageFileName)
                    pbDealerCard5.Visible = True
                    pbDealerCard5.BringToFront()
                Case 6
                    pbDealerCard6.Image = Image.FromFile(strImageFileName)
                    pbDealerCard6.Visible = True
                    pbDealerCard6.BringToFront()
                Case 7
                    pbDealerCard7.Image = Image.FromFile(strImageFileName)
                    pbDealerCard7.Visible = True
                    pbDealerCard7.BringToFront()
                Case 8
                    pbDealerCard8.Image = Image.FromFile(strImageFileName)
                    pbDealerCard8.Visible = True
                    pbDealerCard8.BringToFront()
                Case 9
                    pbDealerCard9.Image = Image.FromFile(strImageFileName)
                    pbDealerCard9.Visible = True
                    pbDealerCard9.BringToFront()
                Case 10
                    pbDealerCard10.Image = Image.FromFile(strImageFileName)
                    pbDealerCard10.Visible = True
                    pbDealerCard10.BringToFront()
            End Select
        Case 1
            Select Case iCardCount
                Case 1
                    pbPlayer1Card1.Image = Image.FromFile(strImageFileName)
                    pbPlayer1Card1.Visible = True
                    pbPlayer1Card1.BringToFront()
                Case 2
                    pbPlayer1Card2.Image = Image.FromFile(strImageFileName)
                    pbPlayer1Card2.Visible = True
                    pbPlayer1Card2.BringToFront()
                Case 3
                    pbPlayer1Card3.Image = Image.FromFile(strImageFileName)
                    pbPlayer1Card3.Visible = True
                    pbPlayer1Card3.BringToFront()
                Case 4
                    pbPlayer1Card4.Image = Image.FromFile(strImageFileName)
                    pbPlayer1Card4.Visible = True
                    pbPlayer1Card4.BringToFront()
                Case 5
                    pbPlayer1Card5.Image = Image.FromFile(strImageFileName)
                    pbPlayer1Card5.Visible = True
                    pbPlayer1Card5.BringToFront()
                Case 6
                    pbPlayer1Card6.Image = Image.FromFile(strImageFileName)
                    pbPlayer1Card6.Visible = True
                    pbPlayer1Card6.BringToFront()
                Case 7
                    pbPlayer1Card7.Image = Image.FromFile(strImageFileName)
                    pbPlayer1Card7.Visible = True
                    pbPlayer1Card7.BringToFront()
                Case 8
                    pbPlayer1Card8.Image = Image.FromFile(strImageFileName)
                    pbPlayer1Card8.Visible = True
                    pbPlayer1Card8.BringToFront()
                Case 9
                    pbPlayer1Card9.Image = Image.FromFile(strImageFileName)
                    pbPlayer1Card9.Visible = True
                    pbPlayer1Card9.BringToFront()
                Case 10
                    pbPlayer1Card10.Image = Image.FromFile(strImageFileName)
                    pbPlayer1Card10.Visible = True
                    pbPlayer1Card10.BringToFront()
            End Select
        Case 2
            Select Case iCardCount
                Case 1
                    pbPlayer2Card1.Image = Image.FromFile(strImageFileName)
                    pbPlayer2Card1.Visible = True
                    pbPlayer2Card1.BringToFront()
                Case 2
                    pbPlayer2Card2.Image = Image.FromFile(strImageFileName)
                    pbPlayer2Card2.Visible = True
                    pbPlayer2Card2.BringToFront()
                Case 3
                    pbPlayer2Card3.Image = Image.FromFile(strImageFileName)
                    pbPlayer2Card3.Visible = True
                    pbPlayer2Card3.BringToFront()
                Case 4
                    pbPlayer2Card4.Image = Image.FromFile(strImageFileName)
                    pbPlayer2Card4.Visible = True
                    pbPlayer2Card4.BringToFront()
                Case 5
                    pbPlayer2Card5.Image = Image.FromFile(strImageFileName)
                    pbPlayer2Card5.Visible = True
                    pbPlayer2Card5.BringToFront()
                Case 6
                    pbPlayer2Card6.Image = Image.FromFile(strImageFileName)
                    pbPlayer2Card6.Visible = True
                    pbPlayer2Card6.BringToFront()
                Case 7
                    pbPlayer2Card7.Image = Image.FromFile(strImageFileName)
                    pbPlayer2Card7.Visible = True
                    pbPlayer2Card7.BringToFront()
                Case 8
                    pbPlayer2Card8.Image = Image.FromFile(strImageFileName)
                    pbPlayer2Card8.Visible = True
                    pbPlayer2Card8.BringToFront()
                Case 9
                    pbPlayer2Card9.Image = Image.FromFile(strImageFileName)
                    pbPlayer2Card9.Visible = True
                    pbPlayer2Card9.BringToFront()
                Case 10
                    pbPlayer2Card10.Image = Image.FromFile(strImageFileName)
                    pbPlayer2Card10.Visible = True
                    pbPlayer2Card10.BringToFront()
            End Select
        Case 3
            Select Case iCardCount
                Case 1
                    pbPlayer3Card1.Image = Image.FromFile(strImageFileName)
                    pbPlayer3Card1.Visible = True
                    pbPlayer3Card1.BringToFront()
                Case 2
                    pbPlayer3Card2.Image = Image.FromFile(strImageFileName)
                    pbPlayer3Card2.Visible = True
                    pbPlayer3Card2.BringToFront()
                Case 3
                    pbPlayer3Card3.Image = Image.FromFile(strImageFileName)
                    pbPlayer3Card3.Visible = True
                    pbPlayer3Card3.BringToFront()
                Case 4
                    pbPlayer3Card4.Image = Image.FromFile(strImageFileName)
                    pbPlayer3Card4.Visible = True
                    pbPlayer3Card4.BringToFront()
                Case 5
                    pbPlayer3Card5.Image = Image.FromFile(strImageFileName)
                    pbPlayer3Card5.Visible = True
                    pbPlayer3Card5.BringToFront()
                Case 6
                    pbPlayer3Card6.Image = Image.FromFile(strImageFileName)
                    pbPlayer3Card6.Visible = True
                    pbPlayer3Card6.BringToFront()
                Case 7
                    pbPlayer3Card7.Image = Image.FromFile(strImageFileName)
                    pbPlayer3Card7.Visible = True
                    pbPlayer3Card7.BringToFront()
                Case 8
                    pbPlayer3Card8.Image = Image.FromFile(strImageFileName)
                    pbPlayer3Card8.Visible = True
                    pbPlayer3Card8.BringToFront()
                Case 9
                    pbPlayer3Card9.Image = Image.FromFile(strImageFileName)
                    pbPlayer3Card9.Visible = True
                    pbPlayer3Card9.BringToFront()
                Case 10
                    pbPlayer3Card10.Image = Image.FromFile(strImageFileName)
                    pbPlayer3Card10.Visible = True
                    pbPlayer3Card10.BringToFront()
            End Select
        Case 4
            Select Case iCardCount
                Case 1
                    pbPlayer4Card1.Image = Image.FromFile(strImageFileName)
                    pbPlayer4Card1.Visible = True
                    pbPlayer4Card1.BringToFront()
                Case 2
                    pbPlayer4Card2.Image = Image.FromFile(strImageFileName)
                    pbPlayer4Card2.Visible = True
                    pbPlayer4Card2.BringToFront()
                Case 3
                    pbPlayer4Card3.Image = Image.FromFile(strImageFileName)
                    pbPlayer4Card3.Visible = True
                    pbPlayer4Card3.BringToFront()
                Case 4
                    pbPlayer4Card4.Image = Image.FromFile(strImageFileName)
                    pbPlayer4Card4.Visible = True
                    pbPlayer4Card4.BringToFront()
                Case 5
                    pbPlayer4Card5.Image = Image.FromFile(strImageFileName)
                    pbPlayer4Card5.Visible = True
                    pbPlayer4Card5.BringToFront()
                Case 6
                    pbPlayer4Card6.Image = Image.FromFile(strImageFileName)
                    pbPlayer4Card6.Visible = True
                    pbPlayer4Card6.BringToFront()
                Case 7
                    pbPlayer4Card7.Image = Image.FromFile(strImageFileName)
                    pbPlayer4Card7.Visible = True
                    pbPlayer4Card7.BringToFront()
                Case 8
                    pbPlayer4Card8.Image = Image.FromFile(strImageFileName)
                    pbPlayer4Card8.Visible = True
                    pbPlayer4Card8.BringToFront()
                Case 9
                    pbPlayer4Card9.Image = Image.FromFile(strImageFileName)
                    pbPlayer4Card9.Visible = True
                    pbPlayer4Card9.BringToFront()
                Case 10
                    pbPlayer4Card10.Image = Image.FromFile(strImageFileName)
                    pbPlayer4Card10.Visible = True
                    pbPlayer4Card10.BringToFront()
            End Select
        Case 5
            Select Case iCardCount
                Case 1
                    pbPlayer5Card1.Image = Image.FromFile(strImageFileName)
                    pbPlayer5Card1.Visible = True
                    pbPlayer5Card1.BringToFront()
                Case 2
                    pbPlayer5Card2.Image = Image.FromFile(strImageFileName)
                    pbPlayer5Card2.Visible = True
                    pbPlayer5Card2.BringToFront()
                Case 3
                    pbPlayer5Card3.Image = Image.FromFile(strImageFileName)
                    pbPlayer5Card3.Visible = True
                    pbPlayer5Card3.BringToFront()
                Case 4
                    pbPlayer5Card4.Image = Image.FromFile(strImageFileName)
                    pbPlayer5Card4.Visible = True
                    pbPlayer5Card4.BringToFront()
                Case 5
                    pbPlayer5Card5.Image = Image.FromFile(strImageFileName)
                    pbPlayer5Card5.Visible = True
                    pbPlayer5Card5.BringToFront()
                Case 6
                    pbPlayer5Card6.Image = Image.FromFile(strImageFileName)
                    pbPlayer5Card6.Visible = True
                    pbPlayer5Card6.BringToFront()
                Case 7
                    pbPlayer5Card7.Image = Image.FromFile(strImageFileName)
                    pbPlayer5Card7.Visible = True
                    pbPlayer5Card7.BringToFront()
                Case 8
                    pbPlayer5Card8.Image = Image.FromFile(strImageFileName)
                    pbPlayer5Card8.Visible = True
                    pbPlayer5Card8.BringToFront()
                Case 9
                    pbPlayer5Card9.Image = Image.FromFile(strImageFileName)
                    pbPlayer5Card9.Visible = True
                    pbPlayer5Card9.BringToFront()
                Case 10
                    pbPlayer5Card10.Image = Image.FromFile(strImageFileName)
                    pbPlayer5Card10.Visible = True
                    pbPlayer5Card10.BringToFront()
            End Select
        Case 6
            Select Case iCardCount
                Case 1
                    pbPlayer1sCard1.Image = Image.FromFile(strImageFileName)
                    pbPlayer1sCard1.Visible = True
                    pbPlayer1sCard1.BringToFront()
                Case 2
                    pbPlayer1sCard2.Image = Image.FromFile(strImageFileName)
                    pbPlayer1sCard2.Visible = True
                    pbPlayer1sCard2.BringToFront()
                Case 3
                    pbPlayer1sCard3.Image = Image.FromFile(strImageFileName)
                    pbPlayer1sCard3.Visible = True
                    pbPlayer1sCard3.BringToFront()
                Case 4
                    pbPlayer1sCard4.Image = Image.FromFile(strImageFileName)
                    pbPlayer1sCard4.Visible = True
                    pbPlayer1sCard4.BringToFront()
                Case 5
                    pbPlayer1sCard5.Image = Image.FromFile(strImageFileName)
                    pbPlayer1sCard5.Visible = True
                    pbPlayer1sCard5.BringToFront()
                Case 6
                    pbPlayer1sCard6.Image = Image.FromFile(strImageFileName)
                    pbPlayer1sCard6.Visible = True
                    pbPlayer1sCard6.BringToFront()
                Case 7
                    pbPlayer1sCard7.Image = Image.FromFile(strImageFileName)
                    pbPlayer1sCard7.Visible = True
                    pbPlayer1sCard7.BringToFront()
                Case 8
                    pbPlayer1sCard8.Image = Image.FromFile(strImageFileName)
                    pbPlayer1sCard8.Visible = True
                    pbPlayer1sCard8.BringToFront()
                Case 9
                    pbPlayer1sCard9.Image = Image.FromFile(strImageFileName)
                    pbPlayer1sCard9.Visible = True
                    pbPlayer1sCard9.BringToFront()
                Case 10
                    pbPlayer1sCard10.Image = Image.FromFile(strImageFileName)
                    pbPlayer1sCard10.Visible = True
                    pbPlayer1sCard10.BringToFront()
            End Select
    End Select
End Sub

''' <summary>
''' Recomputes the whole hand from the array each time rather than adding the new card. It also
''' resets iAces, which is passed by reference, to the number of aces found. Aces count as 1 here;
''' the 11 value is handled in DisplayCardTotal.
''' </summary>
Public Function AddCards(ByRef iCardsArray() As Integer, ByRef iAces As Integer) As Integer

    ' The loop runs through UBound, so all ten slots are added. Slots not yet dealt
    ' must hold a value that matches no rank, such as -1, because a 0 would count as a two.
    Dim iUBound As Integer
    Dim iCounter As Integer
    Dim iCardSum As Integer
    Dim iCard As Integer

    iCounter = 0
    iCardSum = 0
    iCard = 0
    iAces = 0

    'Find the UBound of the array
    iUBound = UBound(iCardsArray)

    'Loop through the array and add up the cards
    For iCounter = 0 To iUBound
        ' For example, an ace (2) plus a king (58, which is 6 after Mod 52) gives a sum of 11 with
        ' iAces = 1.
        iCard = iCardsArray(iCounter) Mod 52
        If iCard >= 1 And iCard <= 4 Then           'Ace
            iCardSum = iCardSum + 1
            iAces = iAces + 1
        ElseIf iCard >= 5 And iCard <= 8 Then       'King
            iCardSum = iCardSum + 10
        ElseIf iCard >= 9 And iCard <= 12 Then       'Queen
            iCardSum = iCardSum + 10
        ElseIf iCard >= 13 And iCard <= 16 Then       'Jack
            iCardSum = iCardSum + 10
        ElseIf iCard >= 17 And iCard <= 20 Then       '10
            iCardSum = iCardSum + 10
        ElseIf iCard >= 21 And iCard <= 24 Then       'Nine
            iCardSum = iCardSum + 9
        ElseIf iCard >= 25 And iCard <= 28 Then       'Eight
            iCardSum = iCardSum + 8
        ElseIf iCard >= 29 And iCard <= 32 Then       'Seven
            iCardSum = iCardSum + 7
        ElseIf iCard >= 33 And iCard <= 36 Then       'Six
            iCardSum = iCardSum + 6
        ElseIf iCard >= 37 And iCard <= 40 Then       'Five
            iCardSum = iCardSum + 5
        ElseIf iCard >= 41 And iCard <= 44 Then       'Four
            iCardSum = iCardSum + 4
        ElseIf iCard >= 45 And iCard <= 48 Then       'Three
            iCardSum = iCardSum + 3
        ElseIf (iCard >= 49 And iCard <= 51) Or iCard = 0 Then       'Two
            iCardSum = iCardSum + 2
        End If
    Next

    Return iCardSum
End Function

''' <summary>
''' Builds the total label: "Blackjack", a soft total such as "7 or 17", or a single number, with "
''' - Busted" appended when the total is over 21.
''' </summary>
Public Sub DisplayCardTotal(ByVal iPlayerNumber As Integer, ByVal iCardsSum As Integer, ByVal iAces As Integer, ByVal iCardCount As Integer, ByVal iFaceDownCardCount As Integer)
    'If the player has an ace and the card value + 10 is <=21 and greater than
    'the card value, they will receive two values
    Dim strCardSum As String

    strCardSum = iCardsSum.ToString

    'Check for blackjack, if so, display Blackjack for the appropriate player
    If iCardsSum = 11 And iAces = 1 And iCardCount = 2 And bPlayer1Split = False Then
        ' An ace plus a ten-value card, two cards in all, sums to 11 with one ace. After a split,
        ' the same cards are not labelled Blackjack.
        strCardSum = "Blackjack"
    'if the card sum is 11 or less and the player has aces, display two sums
    ElseIf (iCardsSum <= 11 And iAces > 0) And bPlayer1Stands = False Then
        ' Only one ace can count as 11, since two would add 20. For example, an ace and a six sum
        ' to 7 and show as "7 or 17". Once bPlayer1Stands is True, only "17" is shown.
        strCardSum = strCardSum & " or " & (iCardsSum + 10).ToString
    ElseIf iCardsSum <= 11 And iAces > 0 And bPlayer1Stands = True Then
        strCardSum = (iCardsSum + 10).ToString
    End If

    'If the hand is busted, display busted
    If iCardsSum > 21 Then
        ' Busting is judged on the hard total, with every ace counted as 1.
        strCardSum = strCardSum & " - Busted"
    End If

    'Display the card total for the appropriate player
    Select Case iPlayerNumber
        Case 0
            ' The dealer's total stays hidden while any of its cards is face down. Players 2 to 5
            ' follow the same rule, while player 1 and the split hand always show their totals.
            If iFaceDownCardCount > 0 Then
                lblDealer.Text = "Dealer"
            Else : lblDealer.Text = "Dealer - " & strCardSum
            End If
        Case 1
            lblPlayer1.Text = "Player 1 - " & strCardSum
        Case 2
            If iFaceDownCardCount > 0 Then
                lblPlayer2.Text = "Player 2"
            Else : lblPlayer2.Text = "Player 2 - " & strCardSum
            End If
        Case 3
            If iFaceDownCardCount > 0 Then
                lblPlayer3.Text = "Player 3"
            Else : lblPlayer3.Text = "Player 3 - " & strCardSum
            End If
        Case 4
            If iFaceDownCardCount > 0 Then
                lblPlayer4.Text = "Player 4"
            Else : lblPlayer4.Text = "Player 4 - " & strCardSum
            End If
        Case 5
            If iFaceDownCardCount > 0 Then
                lblPlayer5.Text = "Player 5"
            Else : lblPlayer5.Text = "Player 5 - " & strCardSum
            End If
        Case 6
            lblPlayer1s.Text = "Player 1 - " & strCardSum
    End Select

End Sub

''' <summary>
''' Higher trackbar values give shorter delays. In the registered build, Value 0 gives 1100 ms and
''' Value 9, the Maximum set in RegistrationSuccessful, gives 200 ms. In the trial build each step
''' is 1000 ms, so Value 1 gives 100 ms.
''' </summary>
Private Sub trkDealerSpeed_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkDealerSpeed.Scroll
    'This subroutine will alter the speed the dealer deals the cards
    If bTrialVersion = True Then
        iCardDelay = 1100 - (trkDealerSpeed.Value * 1000)
    Else : iCardDelay = 1100 - (trkDealerSpeed.Value * 100)
    End If
End Sub

Private Sub mnuNormalShuffle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuNormalShuffle.Click
    ' Each deal-option menu item stores one fixed code from 0 to 3 in iDealOptions, for the
    ' dealing code to read.
    iDealOptions = 0
End Sub

Private Sub mnuDealerAceUpNoBJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDealerAceUpNoBJ.Click
    iDealOptions = 1
End Sub

Private Sub mnuDealerAceUpBJ_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuDealerAceUpBJ.Click
    iDealOptions = 2
End Sub

Private Sub mnuPlayerPair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPlayerPair.Click
    iDealOptions = 3
End Sub

Private Sub mnuStrategyCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStrategyCard.Click
    'Check if this is the trial version, if so, check if the trial time limit is exceeded
    If bTrialVersion = True Then
        Dim iConvert As Integer
        iConvert = ValidateTrial(False)
        If iConvert <> 1 Then
            TrialExpired(iConvert)
        End If
    End If

    Dim frmStrategy As frmStrategyCard
    frmStrategy = New frmStrategyCard
    ' ShowDialog keeps the main form blocked until the strategy card is closed.
    frmStrategy.ShowDialog()
End Sub

Private Sub mnuStatistics_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuStatistics.Click
    'Check if this is the trial version, if so, check if the trial time limit is exceeded
    If bTrialVersion = True Then
        Dim iConvert As Integer
        iConvert = ValidateTrial(False)
        If iConvert <> 1 Then
            TrialExpired(iConvert)
        End If
    End If

    Dim frmStats As frmStatistics
    ' The statistics form is built from the loaded profile's file name. Closing the profile clears
    ' that name and disables this menu.
    frmStats = New frmStatistics(strProfileFileName, strProfileName)
    frmStats.ShowDialog()
End Sub

Private Sub mnuCloseProfile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCloseProfile.Click
    'Check if this is the trial version, if so, check if the trial time limit is exceeded
    If bTrialVersion = True Then
        Dim iConvert As Integer
        iConvert = ValidateTrial(False)
        If iConvert <> 1 Then
            TrialExpired(iConvert)
        End If
    End If

    ' After clearing, both menus are disabled so the statistics form cannot be opened with empty
    ' profile names.
    strProfileName = ""
    strProfileFileName = ""
    txtCurrentProfile.Text = "No Profile Currently Loaded"
    mnuStatistics.Enabled = False
    mnuCloseProfile.Enabled = False
End Sub

Private Sub mnuRegisterOnline_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuPurchaseOnline.Click

    'Show the registration form
    Dim frmRegister As frmPurchaseOnline
    frmRegister = New frmPurchaseOnline
    frmRegister.ShowDialog()
End Sub

''' <summary>
''' Turns a trial session into a registered one in place: it clears the trial flag, enables the
''' trial-locked menus and widens the speed trackbar.
''' </summary>
Public Sub RegistrationSuccessful()
    'this sub will disable the trial message and allow the user to use the 
    'program without a time limit...

    bTrialVersion = False

    mnuViewRunningCount.Enabled = True
    mnuViewTrueCount.Enabled = True
    mnuLessonsLesson2.Enabled = True
    mnuLessonsLesson3.Enabled = True
    mnuLessonsLesson5.Enabled = True
    mnuLessonsLesson6.Enabled = True
    mnuLessonsLesson7.Enabled = True
    mnuLessonsLesson8.Enabled = True
    mnuLessonsLesson9.Enabled = True
    mnuCreateProfile.Enabled = True
    mnuOpponentsHands.Enabled = True

    'Between hands mnuTableLimit5 is on, so the full version's limits and buy-ins come on with it
    mnuTableLimit10.Enabled = mnuTableLimit5.Enabled
    mnuTableLimit25.Enabled = mnuTableLimit5.Enabled
    mnuTableLimit100.Enabled = mnuTableLimit5.Enabled
    mnuTableLimit500.Enabled = mnuTableLimit5.Enabled
    mnuBuyIn100.Enabled = mnuTableLimit5.Enabled
    mnuBuyIn200.Enabled = mnuTableLimit5.Enabled
    mnuBuyIn300.Enabled = mnuTableLimit5.Enabled
    mnuBuyIn400.Enabled = mnuTableLimit5.Enabled
    mnuBuyIn500.Enabled = mnuTableLimit5.Enabled

    'Alter the dealer speed trackbar
    trkDealerSpeed.TickFrequency = 1
    trkDealerSpeed.SmallChange = 1
    trkDealerSpeed.LargeChange = 2
    ' With steps of 1 up to 9, the registered formula gives delays from 1100 ms at Value 0 down to
    ' 200 ms, in 100 ms steps.
    trkDealerSpeed.Maximum = 9

    'A registered user should not be able to toggle debug
    'mode or any other parameters
    If bDebugMode = False Then
        ' The Options menu stays visible only when bDebugMode is set.
        mnuOptions.Visible = False
    End If

End Sub

End Class
