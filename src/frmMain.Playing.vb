Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The flag, both controls and the menu text change together. The menu text names the next
    ''' action.
    ''' </summary>
    Private Sub mnuShoeRemaining_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewShoeRemaining.Click
        If bShoeRemainingVisible = True Then
            bShoeRemainingVisible = False
            lblShoeRemaining.Visible = False
            txtShoeRemaining.Visible = False
            mnuViewShoeRemaining.Text = "Show Shoe Remaining"

        Else

            bShoeRemainingVisible = True
            lblShoeRemaining.Visible = True
            txtShoeRemaining.Visible = True
            mnuViewShoeRemaining.Text = "Hide Shoe Remaining"
        End If

    End Sub
    ''' <summary>
    ''' Shows every card of one hand face up. Card arrays are 0-based and display slots are 1-based,
    ''' so card 0 goes to slot 1. Each face-down count is set to 0 as its cards are shown.
    ''' </summary>
    Private Sub ShowPlayersHand(ByVal iPlayer As Integer, ByVal iCardCount As Integer)
        'I Player - 0-Dealer 1-Player1 ... 6-Player1's Split Hand 
        'ICardCount - How many cards in the Player's Hand 

        For iCnt = 0 To iCardCount - 1

            'KEY: I Player - 0-Dealer 1-Player1 ... 6-Player1's Split Hand 

            Select Case iPlayer
                Case 0
                    'D cards 
                    iDealerFaceDownCardCount = 0
                    DisplayCard(iPlayer, iCnt + 1, GetImageFileName(iDealerCards(iCnt), True))
                Case 1
                    'P1 cards 
                    DisplayCard(iPlayer, iCnt + 1, GetImageFileName(iPlayer1Cards(iCnt), True))
                Case 2
                    'P2 cards 
                    iPlayer2FaceDownCardCount = 0
                    DisplayCard(iPlayer, iCnt + 1, GetImageFileName(iPlayer2Cards(iCnt), True))
                Case 3
                    'P3 cards 
                    iPlayer3FaceDownCardCount = 0
                    DisplayCard(iPlayer, iCnt + 1, GetImageFileName(iPlayer3Cards(iCnt), True))

                Case 4
                    'P4 cards 
                    iPlayer4FaceDownCardCount = 0
                    DisplayCard(iPlayer, iCnt + 1, GetImageFileName(iPlayer4Cards(iCnt), True))
                Case 5
                    'P5 cards 
                    iPlayer5FaceDownCardCount = 0
                    DisplayCard(iPlayer, iCnt + 1, GetImageFileName(iPlayer5Cards(iCnt), True))
                Case 6
                    'P1s cards 
                    DisplayCard(iPlayer, iCnt + 1, GetImageFileName(iPlayer1sCards(iCnt), True))

            End Select
        Next
        DisplayCardTotal(iPlayer, iDealerCardsSum, iDealerAces, iCardCount, iDealerFaceDownCardCount)

    End Sub

    Private Sub mnuViewDeck_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewDeck.Click
        ' The deck box and the current-card label and text box are shown or hidden together,
        ' following bDeckVisible.
        If bDeckVisible = True Then
            bDeckVisible = False
            txtDeck.Visible = False
            lblCurrentCard.Visible = False
            txtCurrentCard.Visible = False
        Else
            bDeckVisible = True
            txtDeck.Visible = True
            lblCurrentCard.Visible = True
            txtCurrentCard.Visible = True
        End If
    End Sub
    ''' <summary>
    ''' iPlayer1CurrentHand 2 means the split hand is in play, and it is played before the original
    ''' hand. Standing on it switches to hand 1 and deals that hand a card. Standing on hand 1 plays
    ''' out the table and settles the bets.
    ''' </summary>
    Private Sub btnStand_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnStand.Click
        'User is playing with a split pair and has chosen to play their first hand 
        If iPlayer1CurrentHand = 2 Then
            'Swap to the original hand 
            lblPlayer1sResults.Text = ""
            iPlayer1CurrentHand = 1
            'Deal a new card to their original hand 
            DealCard(1, iPlayer1Cards, iPlayer1CardCount, iPlayer1Aces, iPlayer1CardsSum, True, 0)
            UpdateButtons(True)
            lblPlayer1Results.Text = "--->"
        ElseIf iPlayer1CurrentHand = 1 Then
            PlayerStands()
        End If
    End Sub
    ''' <summary>
    ''' Sets every control for either betting (bHandInProgress False) or play (True). Any call made
    ''' while the dealer shows an ace and iPlayerInsurance is -1 also stops on the insurance message
    ''' box. Every branch of that prompt sets 0 or 1, so later calls do not ask again.
    ''' </summary>
    Private Sub UpdateButtons(ByVal bHandInProgress As Boolean)
        'Update which buttons are enabled/disabled 

        mnuBuyIn100.Enabled = Not bHandInProgress And Not bTrialVersion
        mnuBuyIn200.Enabled = Not bHandInProgress And Not bTrialVersion
        mnuBuyIn300.Enabled = Not bHandInProgress And Not bTrialVersion
        mnuBuyIn400.Enabled = Not bHandInProgress And Not bTrialVersion
        mnuBuyIn500.Enabled = Not bHandInProgress And Not bTrialVersion
        mnuTableLimit5.Enabled = Not bHandInProgress
        mnuTableLimit10.Enabled = Not bHandInProgress And Not bTrialVersion
        mnuTableLimit25.Enabled = Not bHandInProgress And Not bTrialVersion
        mnuTableLimit100.Enabled = Not bHandInProgress And Not bTrialVersion
        mnuTableLimit500.Enabled = Not bHandInProgress And Not bTrialVersion
        btnMorePlayers.Enabled = Not bHandInProgress
        btnLessPlayers.Enabled = Not bHandInProgress
        btnStand.Enabled = bHandInProgress
        btnHit.Enabled = bHandInProgress

        'Double down determines if the Player has enough money to double or if the hand
        'he is playing has already been doubled or if he has already hit his hand 
        If iPlayer1CurrentHand = 1 Then
            ' Doubling the main hand needs cash for the split bet plus twice the main bet, so bets
            ' of 10 and 10 need 30. It is also refused after a double, or once the hand has more
            ' than two cards.
            If dCash < dBet2 + (dBet1 * 2) Or bPlayer1Doubled Or iPlayer1CardCount > 2 Then
                btnDoubleDown.Enabled = False
            Else
                btnDoubleDown.Enabled = bHandInProgress
            End If
        ElseIf iPlayer1CurrentHand = 2 Then
            If dCash < dBet1 + (dBet2 * 2) Or bPlayer1sDoubled Or iPlayer1sCardCount > 2 Then
                btnDoubleDown.Enabled = False
            Else
                btnDoubleDown.Enabled = bHandInProgress
            End If
        End If


        'If they are dealing this hand and the dealers face card is an ace, and if we they haven't yet had a chance 
        '-to determine if they wanted insurance
        '--then ask them if they want insurance or even money
        '---then set the variable
        If DealerShowingAce() = True And iPlayerInsurance = -1 Then

            'If the player has blackjack then ask them if they want even money 
            If iPlayer1CardsSum = 11 And iPlayer1Aces >= 1 And iPlayer1CardCount = 2 Then
                ' Even money is offered only for two cards with an ace totalling 11, which is a
                ' blackjack with the ace still held as 1.
                If MsgBox("Would you like Even Money?", MsgBoxStyle.YesNo, "Insurance") = MsgBoxResult.Yes Then
                    iPlayerInsurance = 1
                Else
                    iPlayerInsurance = 0
                End If

            Else

                'Check if they have enough cash for insurance 
                If dCash >= dBet1 + (dBet1 * 0.5) Then

                    'Ask them if they want insurance 
                    If MsgBox("Would you like Insurance?", MsgBoxStyle.YesNo, "Insurance") = MsgBoxResult.Yes Then
                        iPlayerInsurance = 1
                    Else
                        iPlayerInsurance = 0
                    End If
                Else
                    ' Insurance needs cash of 1.5 times dBet1, so a bet of 20 needs 30. Below
                    ' that, the answer is recorded as no.
                    MsgBox("You don't have enough money for insurance.")
                    iPlayerInsurance = 0
                End If
            End If
        End If

        ' Split is always disabled here, whatever the hand.
        btnSplit.Enabled = False


        'If the bet is less that the cash and the bet is not 0 and the bet must be between the table min
        'and the table max 
        If dBet1 <= dCash And dBet1 > 0 And (dBet1 >= iTableMin And dBet1 <= iTableMax) Then
            ' Deal needs a bet above 0, within the table limits and covered by cash, with no hand
            ' in progress.
            btnDeal.Enabled = Not bHandInProgress
            ToolTip1.SetToolTip(btnDeal, "Click to start a new hand")
        Else
            btnDeal.Enabled = False
            ToolTip1.SetToolTip(btnDeal, "Click on the chips below to place your bet. The current table limits are " + iTableMin.ToString + " to " + iTableMax.ToString + ".")
        End If

        'If they don't have enough chips, disable the deal button 
        If dCash < dBet1 Then
            ' This runs after the limits check so that its tooltip replaces the limits message
            ' when cash is the reason Deal is off.
            btnDeal.Enabled = False
            ToolTip1.SetToolTip(btnDeal, "You don't have enough chips for your current bet. Lower your bet to play.")
        End If

        pb1Chip.Enabled = Not bHandInProgress
        pb5Chip.Enabled = Not bHandInProgress
        pb25Chip.Enabled = Not bHandInProgress
        pb100Chip.Enabled = Not bHandInProgress
        pb500Chip.Enabled = Not bHandInProgress
        btnBetLess.Enabled = Not bHandInProgress
        btnBetMore.Enabled = Not bHandInProgress
        btnShuffle.Enabled = Not bHandInProgress
        btnAddDeck.Enabled = Not bHandInProgress
        BtnSubtractDeck.Enabled = Not bHandInProgress

        'If they can't play with the lowest amount of chips then they can't play again 
        If dCash < 5 Then

            ' Below 5 cash the New Game button is shown. It is never hidden here.
            btnNewGame.Visible = True

        End If

    End Sub
    Function DealerShowingAce() As Boolean
        'Returns whether or not the dealers face card is an ace 
        If iDealerCards(1) Mod 52 >= 1 And iDealerCards(1) Mod 52 <= 4 Then
            DealerShowingAce = True
        Else
            DealerShowingAce = False
        End If
    End Function
    Sub SetProfileName(ByVal strProfileN As String)
        'Replace the profile name with the passed in profile name 
        strProfileName = strProfileN
    End Sub
    Sub SetProfileFileName(ByVal strProfileFN As String)
        'Replace the profile file name with the passed in profile file name 
        strProfileFileName = strProfileFN
    End Sub
    ''' <summary>
    ''' Card numbers can go past 52 when the shoe holds several decks. Mod 52 gives the rank in
    ''' groups of four, from aces (1 to 4) down to twos (49 to 51 and 0), and Mod 4 gives the suit.
    ''' For example, 53 gives "Ac" and 52 gives "2d".
    ''' </summary>
    Function ConvertNumberToCard(ByVal iCard As Integer) As String
        'Enter a number from 1-52, this function converts
        'that number to a string which represents the face
        'value of the card.  As well as giving the suit

        strCardName = ""

        'Card name equals the value of the card
        If iCard Mod 52 >= 1 And iCard Mod 52 <= 4 Then
            'Ace for regular deck 
            strCardName = "A"

        ElseIf iCard Mod 52 >= 5 And iCard Mod 52 <= 8 Then
            'King for regular deck 
            strCardName = "K"

        ElseIf iCard Mod 52 >= 9 And iCard Mod 52 <= 12 Then
            'Queen for regular deck 
            strCardName = "Q"

        ElseIf iCard Mod 52 >= 13 And iCard Mod 52 <= 16 Then
            'Jack for regular deck 
            strCardName = "J"

        ElseIf iCard Mod 52 >= 17 And iCard Mod 52 <= 20 Then
            'Ten for regular deck 
            strCardName = "10"

        ElseIf iCard Mod 52 >= 21 And iCard Mod 52 <= 24 Then
            'Nine for regular deck 
            strCardName = "9"

        ElseIf iCard Mod 52 >= 25 And iCard Mod 52 <= 28 Then
            'Eight for regular deck 
            strCardName = "8"

        ElseIf iCard Mod 52 >= 29 And iCard Mod 52 <= 32 Then
            'Seven for regular deck 
            strCardName = "7"

        ElseIf iCard Mod 52 >= 33 And iCard Mod 52 <= 36 Then
            'Six for regular deck 
            strCardName = "6"

        ElseIf iCard Mod 52 >= 37 And iCard Mod 52 <= 40 Then
            'Five for regular deck 
            strCardName = "5"

        ElseIf iCard Mod 52 >= 41 And iCard Mod 52 <= 44 Then
            'Four for regular deck 
            strCardName = "4"

        ElseIf iCard Mod 52 >= 45 And iCard Mod 52 <= 48 Then
            'Three for regular deck 
            strCardName = "3"

        ElseIf (iCard Mod 52 >= 49 And iCard Mod 52 <= 51) Or iCard Mod 52 = 0 Then
            'Two for regular deck 
            strCardName = "2"


        End If


        'Card suit 
        If iCard Mod 4 = 0 Then
            strCardName = strCardName & "d"
        ElseIf iCard Mod 4 = 1 Then
            strCardName = strCardName & "c"
        ElseIf iCard Mod 4 = 2 Then
            strCardName = strCardName & "s"
        ElseIf iCard Mod 4 = 3 Then
            strCardName = strCardName & "h"
        End If

        ConvertNumberToCard = strCardName

    End Function

    Private Sub mnuLessonsLesson4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLessonsLesson4.Click
        'Redirect to the practice module form 

        If bTrialVersion = True Then
            'Check if the Trial is still valid 
            Dim iTrialReturn As Integer = ValidateTrial(False)
            ' Any result other than 1 from ValidateTrial goes to TrialExpired. The lesson dialog
            ' is then opened after that call.
            If iTrialReturn <> 1 Then TrialExpired(iTrialReturn)
        End If

        Dim frmLesson4 As frmLesson4
        frmLesson4 = New frmLesson4(strProfileFileName, strProfileName, 4, bTrialVersion)
        frmLesson4.ShowDialog()

    End Sub

    Private Sub mnuLessons_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLessonsLesson1.Click, mnuLessonsLesson2.Click, mnuLessonsLesson3.Click, mnuLessonsLesson5.Click, mnuLessonsLesson6.Click, mnuLessonsLesson7.Click, mnuLessonsLesson8.Click, mnuLessonsLesson9.Click
        'Redirect to the form of the chosen lesson 

        If bTrialVersion = True Then
            'Check if the Trial is still valid 
            Dim iTrialReturn As Integer = ValidateTrial(False)
            If iTrialReturn <> 1 Then TrialExpired(iTrialReturn)
        End If

        'frmLesson1 takes lessons 1 to 3 and frmLesson4 lessons 4 to 7 
        Dim iLesson As Integer = Array.IndexOf(New MenuItem() {mnuLessonsLesson1, mnuLessonsLesson2, mnuLessonsLesson3, mnuLessonsLesson4, mnuLessonsLesson5, mnuLessonsLesson6, mnuLessonsLesson7}, sender) + 1
        Dim frmLesson As Form
        If sender Is mnuLessonsLesson8 Then
            frmLesson = New frmLesson8(strProfileFileName, strProfileName)
        ElseIf sender Is mnuLessonsLesson9 Then
            frmLesson = New frmLesson9(strProfileFileName, strProfileName)
        ElseIf iLesson <= 3 Then
            frmLesson = New frmLesson1(strProfileFileName, strProfileName, iLesson, bTrialVersion)
        Else
            frmLesson = New frmLesson4(strProfileFileName, strProfileName, iLesson, bTrialVersion)
        End If
        frmLesson.ShowDialog()

    End Sub

    Private Sub mnuCreateProfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuCreateProfile.Click
        'Display the create profile menu 
        Dim frmCreateProfile As frmCreateProfile
        ' The dialog receives this form. strProfileName is read once it closes, and an empty name
        ' disables statistics and closing the profile.
        frmCreateProfile = New frmCreateProfile(Me)
        frmCreateProfile.ShowDialog()
        If strProfileName.Length > 0 Then
            'Display the profile name in the appropriate area of the main form on the menu bar 
            txtCurrentProfile.Text = strProfileName
        Else
            txtCurrentProfile.Text = "No Profile Currently Loaded"
        End If
        If strProfileName = "" Then
            'If they do not currently have a profile loaded, then do not allow them to view their
            'statistics and do not allow them to close their profile 
            mnuStatistics.Enabled = False
            mnuCloseProfile.Enabled = False
        Else
            'Allow them to view their statistics and to close their profile 
            mnuStatistics.Enabled = True
            mnuCloseProfile.Enabled = True
        End If

    End Sub

    Private Sub mnuLoadProfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuLoadProfile.Click
        'Display the Load Profile Menu 


        If bTrialVersion = True Then
            'Check if the Trial is still valid 
            Dim iTrialReturn As Integer = ValidateTrial(False)
            If iTrialReturn <> 1 Then TrialExpired(iTrialReturn)
        End If

        Dim frmLoadProfile As frmLoadProfile
        ' As with creating a profile, the loaded name is read from strProfileName after the dialog
        ' closes.
        frmLoadProfile = New frmLoadProfile(Me, bTrialVersion)
        frmLoadProfile.ShowDialog()
        If strProfileName.Length > 0 Then
            'Disply the profile name and else section 
            txtCurrentProfile.Text = strProfileName
        Else
            txtCurrentProfile.Text = "No Profile Currently Loaded"
        End If
        If strProfileName = "" Then
            'If they do not currently have a profile loaded, then do not allow them to view their
            'statistics and do not allow them to close their profile 
            mnuStatistics.Enabled = False
            mnuCloseProfile.Enabled = False
        Else
            'Allow them to view their statistics and close their profile 
            mnuStatistics.Enabled = True
            mnuCloseProfile.Enabled = True
        End If

    End Sub

    Private Sub pb1Chip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb1Chip.Click
        ' || To add to bet || 
        'If bet button is pressed add the appropriate amount 
        'Add amount unless it exceeds the limit-- then max the amount of chips 

        'If bet button is "less" then take away the appropriate amount 
        'Take away amount unless it excceds - 0
        If btnBetMore.FlatStyle = Windows.Forms.FlatStyle.Flat Then
            ' This chip steps the bet by 1. A flat btnBetMore selects adding, and any other style
            ' subtracts.
            If dCash >= dBet1 + 1 And dBet1 + 1 <= iTableMax Then
                dBet1 += 1
            Else
                If dCash <= iTableMax Then
                    dBet1 = dCash
                Else
                    dBet1 = iTableMax
                End If
            End If
        Else
            If dBet1 >= 1 Then
                dBet1 -= 1
            Else
                dBet1 = 0
            End If
        End If

        ' Setting the text raises txtBet_TextChanged when the value changes, which refreshes the
        ' Deal button.
        txtBet1.Text = dBet1

    End Sub

    Private Sub pb5Chip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb5Chip.Click
        ' || To add to bet || 
        'If bet button is pressed add the appropriate amount 
        'Add amount unless it exceeds the limit-- then max the amount of chips 
        If btnBetMore.FlatStyle = Windows.Forms.FlatStyle.Flat Then
            If dCash >= dBet1 + 5 And dBet1 + 5 <= iTableMax Then
                dBet1 += 5
            Else
                If dCash <= iTableMax Then
                    dBet1 = dCash
                Else
                    dBet1 = iTableMax
                End If
            End If

        Else
            If dBet1 >= 5 Then
                dBet1 -= 5
            Else
                dBet1 = 0
            End If
        End If

        txtBet1.Text = dBet1

    End Sub

    Private Sub pb25Chip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb25Chip.Click
        ' || To add to bet || 
        'If bet button is pressed add the appropriate amount 
        'Add amount unless it exceeds the limit-- then max the amount of chips 

        'If bet button is "less" then take away the appropriate amount 
        'Take away amount unless it excceds - 0
        If btnBetMore.FlatStyle = Windows.Forms.FlatStyle.Flat Then
            ' If the step would pass cash or iTableMax, the bet is set to the smaller of the two
            ' instead. With cash 120, limit 100 and bet 90, a 25 chip gives 100.
            If dCash >= dBet1 + 25 And dBet1 + 25 <= iTableMax Then
                dBet1 += 25
            Else
                If dCash <= iTableMax Then
                    dBet1 = dCash
                Else
                    dBet1 = iTableMax
                End If
            End If
        Else
            If dBet1 >= 25 Then
                dBet1 -= 25
            Else
                ' Subtracting more than the bet leaves 0, so the bet never goes negative.
                dBet1 = 0
            End If
        End If

        txtBet1.Text = dBet1

    End Sub

    Private Sub pb100Chip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb100Chip.Click
        ' || To add to bet || 
        'If bet button is pressed add the appropriate amount 
        'Add amount unless it exceeds the limit-- then max the amount of chips 

        'If bet button is "less" then take away the appropriate amount 
        'Take away amount unless it excceds - 0
        If btnBetMore.FlatStyle = Windows.Forms.FlatStyle.Flat Then
            If dCash >= dBet1 + 100 And dBet1 + 100 <= iTableMax Then
                dBet1 += 100
            Else
                If dCash <= iTableMax Then
                    dBet1 = dCash
                Else
                    dBet1 = iTableMax
                End If
            End If
        Else
            If dBet1 >= 100 Then
                dBet1 -= 100
            Else
                dBet1 = 0
            End If
        End If

        txtBet1.Text = dBet1

    End Sub

    Private Sub pb500Chip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pb500Chip.Click
        ' || To add to bet || 
        'If bet button is pressed add the appropriate amount 
        'Add amount unless it exceeds the limit-- then max the amount of chips 

        'If bet button is "less" then take away the appropriate amount 
        'Take away amount unless it excceds - 0
        If btnBetMore.FlatStyle = Windows.Forms.FlatStyle.Flat Then
            If dCash >= dBet1 + 500 And dBet1 + 500 <= iTableMax Then
                dBet1 += 500
            Else
                If dCash <= iTableMax Then
                    dBet1 = dCash
                Else
                    dBet1 = iTableMax
                End If
            End If
        Else
            If dBet1 >= 500 Then
                dBet1 -= 500
            Else
                dBet1 = 0
            End If
        End If

        txtBet1.Text = dBet1

    End Sub

    ''' <summary>
    ''' Runs on each bet change made by the chip handlers. It enables Deal for a bet within the
    ''' table limits and covered by cash.
    ''' </summary>
    Private Sub txtBet_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBet1.TextChanged
        'Update the tooltips with the new information 

        If dBet1 >= iTableMin And dBet1 <= iTableMax And dBet1 <= dCash Then
            btnDeal.Enabled = True
            ToolTip1.SetToolTip(btnDeal, "Click to start a new hand")
        Else
            btnDeal.Enabled = False
            ToolTip1.SetToolTip(btnDeal, "Click on the chips below to place your bet. The current table limits are " + iTableMin.ToString + " to " + iTableMax.ToString + ".")
        End If

    End Sub

    Private Sub btnMorePlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMorePlayers.Click
        'Add a player to the game 
        Dim iMaxPlayers As Integer
        ' iPlayers includes Player 1, so the table has 1 to 5 seats, which means up to four
        ' opponents, and none in trial mode.
        If bTrialVersion = True Then
            iMaxPlayers = 1
        Else
            iMaxPlayers = 5
        End If

        If iPlayers < iMaxPlayers Then
            iPlayers = iPlayers + 1
            txtPlayers.Text = iPlayers.ToString
            UpdatePlayers()
        End If
    End Sub

    Private Sub btnLessPlayers_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLessPlayers.Click
        'Remove a player from the game 
        If iPlayers > 1 Then
            iPlayers = iPlayers - 1
            txtPlayers.Text = iPlayers.ToString
            UpdatePlayers()
        End If

    End Sub

    ''' <summary>
    ''' A returning seat gets only its label back, and the label text is reset only if it was
    ''' hidden. Card boxes are only ever hidden here.
    ''' </summary>
    Private Sub UpdatePlayers()
        'Make the player cards visible/invisible depending on how many players are playing 

        'Update which players can play 
        If iPlayers >= 2 Then
            If lblPlayer2.Visible = False Then
                lblPlayer2.Visible = True
                lblPlayer2.Text = "Player 2"
            End If
        Else
            'If P2 not playing make him invisible 
            pbPlayer2Card1.Visible = False
            pbPlayer2Card2.Visible = False
            pbPlayer2Card3.Visible = False
            pbPlayer2Card4.Visible = False
            pbPlayer2Card5.Visible = False
            pbPlayer2Card6.Visible = False
            pbPlayer2Card7.Visible = False
            pbPlayer2Card8.Visible = False
            pbPlayer2Card9.Visible = False
            pbPlayer2Card10.Visible = False
            lblPlayer2.Visible = False
        End If
        If iPlayers >= 3 Then
            If lblPlayer3.Visible = False Then
                lblPlayer3.Text = "Player 3"
                lblPlayer3.Visible = True
            End If
        Else
            lblPlayer3.Visible = False
            pbPlayer3Card1.Visible = False
            pbPlayer3Card2.Visible = False
            pbPlayer3Card3.Visible = False
            pbPlayer3Card4.Visible = False
            pbPlayer3Card5.Visible = False
            pbPlayer3Card6.Visible = False
            pbPlayer3Card7.Visible = False
            pbPlayer3Card8.Visible = False
            pbPlayer3Card9.Visible = False
            pbPlayer3Card10.Visible = False

        End If
        If iPlayers >= 4 Then
            If lblPlayer4.Visible = False Then
                lblPlayer4.Text = "Player 4"
                lblPlayer4.Visible = True
            End If
        Else
            lblPlayer4.Visible = False
            pbPlayer4Card1.Visible = False
            pbPlayer4Card2.Visible = False
            pbPlayer4Card3.Visible = False
            pbPlayer4Card4.Visible = False
            pbPlayer4Card5.Visible = False
            pbPlayer4Card6.Visible = False
            pbPlayer4Card7.Visible = False
            pbPlayer4Card8.Visible = False
            pbPlayer4Card9.Visible = False
            pbPlayer4Card10.Visible = False
        End If
        If iPlayers >= 5 Then
            If lblPlayer5.Visible = False Then
                lblPlayer5.Text = "Player 5"
                lblPlayer5.Visible = True
            End If
        Else
            lblPlayer5.Visible = False
            pbPlayer5Card1.Visible = False
            pbPlayer5Card2.Visible = False
            pbPlayer5Card3.Visible = False
            pbPlayer5Card4.Visible = False
            pbPlayer5Card5.Visible = False
            pbPlayer5Card6.Visible = False
            pbPlayer5Card7.Visible = False
            pbPlayer5Card8.Visible = False
            pbPlayer5Card9.Visible = False
            pbPlayer5Card10.Visible = False
        End If

    End Sub

    Private Sub PlayerStands()
        'The player is done with their hand; play out the table and settle the bets 
        bPlayer1Stands = True
        If bPlayer1Split Then
            DisplayCardTotal(6, iPlayer1sCardsSum, iPlayer1sAces, iPlayer1sCardCount, 0)
        End If
        DisplayCardTotal(1, iPlayer1CardsSum, iPlayer1Aces, iPlayer1CardCount, 0)
        DisplayCardTotal(2, iPlayer2CardsSum, iPlayer2Aces, iPlayer2CardCount, 0)
        DisplayCardTotal(3, iPlayer3CardsSum, iPlayer3Aces, iPlayer3CardCount, 0)
        DisplayCardTotal(4, iPlayer4CardsSum, iPlayer4Aces, iPlayer4CardCount, 0)
        DisplayCardTotal(5, iPlayer5CardsSum, iPlayer5Aces, iPlayer5CardCount, 0)

        'Count an ace as 11 where it doesn't bust the hand 
        If iPlayer1CardsSum <= 11 And iPlayer1Aces > 0 Then
            iPlayer1CardsSum = iPlayer1CardsSum + 10
        End If
        If bPlayer1Split And iPlayer1sCardsSum <= 11 And iPlayer1sAces > 0 Then
            iPlayer1sCardsSum = iPlayer1sCardsSum + 10
        End If

        ' A two-card dealer hand with an ace is blackjack whether its total reads 11 (ace held as
        ' 1) or 21 (ace already counted as 11). Against a dealer blackjack the opponents draw
        ' nothing.
        If (iDealerCardsSum = 11 Or iDealerCardsSum = 21) And iDealerCardCount = 2 And iDealerAces >= 1 Then
            'Dealer has blackjack, the other players draw no cards 
        Else
            'The other players hit until they reach 17 
            If iPlayers >= 2 Then
                ' Opponents finish drawing to 17 before the dealer's hand is turned over.
                Do While iPlayer2CardsSum <= 16
                    ' With an ace, a total of 7 to 11 becomes 17 to 21 by counting the ace as 11,
                    ' which ends the loop. A total of 6 or less keeps drawing.
                    If iPlayer2CardCount >= 2 And iPlayer2Aces >= 1 And iPlayer2CardsSum >= 7 And iPlayer2CardsSum <= 11 Then
                        iPlayer2CardsSum = iPlayer2CardsSum + 10
                    Else
                        DealCard(2, iPlayer2Cards, iPlayer2CardCount, iPlayer2Aces, iPlayer2CardsSum, Not bOpponentsHandsFaceDown, iPlayer2FaceDownCardCount)
                    End If
                Loop
            End If
            If iPlayers >= 3 Then
                Do While iPlayer3CardsSum <= 16
                    If iPlayer3CardCount >= 2 And iPlayer3Aces >= 1 And iPlayer3CardsSum >= 7 And iPlayer3CardsSum <= 11 Then
                        iPlayer3CardsSum = iPlayer3CardsSum + 10
                    Else
                        DealCard(3, iPlayer3Cards, iPlayer3CardCount, iPlayer3Aces, iPlayer3CardsSum, Not bOpponentsHandsFaceDown, iPlayer3FaceDownCardCount)
                    End If
                Loop
            End If
            If iPlayers >= 4 Then
                Do While iPlayer4CardsSum <= 16
                    If iPlayer4CardCount >= 2 And iPlayer4Aces >= 1 And iPlayer4CardsSum >= 7 And iPlayer4CardsSum <= 11 Then
                        iPlayer4CardsSum = iPlayer4CardsSum + 10
                    Else
                        DealCard(4, iPlayer4Cards, iPlayer4CardCount, iPlayer4Aces, iPlayer4CardsSum, Not bOpponentsHandsFaceDown, iPlayer4FaceDownCardCount)
                    End If
                Loop
            End If
            If iPlayers >= 5 Then
                Do While iPlayer5CardsSum <= 16
                    If iPlayer5CardCount >= 2 And iPlayer5Aces >= 1 And iPlayer5CardsSum >= 7 And iPlayer5CardsSum <= 11 Then
                        iPlayer5CardsSum = iPlayer5CardsSum + 10
                    Else
                        DealCard(5, iPlayer5Cards, iPlayer5CardCount, iPlayer5Aces, iPlayer5CardsSum, Not bOpponentsHandsFaceDown, iPlayer5FaceDownCardCount)
                    End If
                Loop
            End If
        End If

        lblPlayer1Results.Text = ""

        'Turn over the dealer's hand and let the dealer draw 
        ShowPlayersHand(0, iDealerCardCount)
        ' The dealer draws on hard 12 to 16, on any total under 17 without an ace, and, with an
        ' ace, on totals under 7 or from 12 to 16. Aces are held as 1 in iDealerCardsSum, so a
        ' total of 7 to 11 with an ace is a soft 17 to 21, and the dealer stands on it. For
        ' example, A+6 sums to 7 and stands, while A+5 sums to 6 and draws.
        Do While (iDealerCardsSum >= 12 And iDealerCardsSum <= 16) Or (iDealerAces = 0 And iDealerCardsSum < 17) Or (iDealerAces > 0 And (iDealerCardsSum < 7 Or (iDealerCardsSum > 11 And iDealerCardsSum < 17)))
            DealCard(0, iDealerCards, iDealerCardCount, iDealerAces, iDealerCardsSum, True, iDealerFaceDownCardCount)
        Loop

        'Reveal the other players' hands 
        If bOpponentsHandsFaceDown Then
            ShowPlayersHand(2, iPlayer2CardCount)
            ' ShowPlayersHand ends by passing the dealer's sums to DisplayCardTotal. This call
            ' follows it so that the opponent's own total is what remains shown.
            DisplayCardTotal(2, iPlayer2CardsSum, iPlayer2Aces, iPlayer2CardCount, 0)
            ' Sleep blocks the UI thread, so Me.Update repaints at once. Without it, each revealed
            ' hand would not appear before the next pause.
            Threading.Thread.Sleep(iCardDelay)
            Me.Update()
            ShowPlayersHand(3, iPlayer3CardCount)
            DisplayCardTotal(3, iPlayer3CardsSum, iPlayer3Aces, iPlayer3CardCount, 0)
            Threading.Thread.Sleep(iCardDelay)
            Me.Update()
            ShowPlayersHand(4, iPlayer4CardCount)
            DisplayCardTotal(4, iPlayer4CardsSum, iPlayer4Aces, iPlayer4CardCount, 0)
            Threading.Thread.Sleep(iCardDelay)
            Me.Update()
            ShowPlayersHand(5, iPlayer5CardCount)
            DisplayCardTotal(5, iPlayer5CardsSum, iPlayer5Aces, iPlayer5CardCount, 0)
            Threading.Thread.Sleep(iCardDelay)
            Me.Update()
        End If

        ' The dealer's ace is counted as 11 only here, after drawing has ended, so A+6 goes from 7
        ' to 17. The settlement below compares against this total.
        If iDealerAces > 0 And iDealerCardsSum >= 7 And iDealerCardsSum <= 11 Then
            iDealerCardsSum = iDealerCardsSum + 10
            DisplayCardTotal(0, iDealerCardsSum, iDealerAces, iDealerCardCount, 0)
        End If

        'Settle the split hand 
        If lblPlayer1s.Visible Then
            ' The split hand is settled first, against dBet2. A bust there loses before the
            ' dealer's total is looked at.
            If iPlayer1sCardsSum > 21 Then
                lblPlayer1sResults.Text = "Lose"
                dCash -= dBet2
                iPlayerBusts = iPlayerBusts + 1
                iHandsLost = iHandsLost + 1
                iHandsPlayed = iHandsPlayed + 1
                dSessionGainOrLoss -= dBet2
                dSessionTotalBet += dBet2
                UpdateStats()
            ElseIf iDealerCardsSum > 21 Then
                lblPlayer1sResults.Text = "Win"
                dCash += dBet2
                iHandsWon = iHandsWon + 1
                iHandsPlayed = iHandsPlayed + 1
                dSessionGainOrLoss += dBet2
                dSessionTotalBet += dBet2
                UpdateStats()
            ElseIf iDealerCardsSum = iPlayer1sCardsSum Then
                lblPlayer1sResults.Text = "Push"
                iHandsPushed = iHandsPushed + 1
                iHandsPlayed = iHandsPlayed + 1
                dSessionTotalBet += dBet2
                UpdateStats()
            ElseIf iDealerCardsSum > iPlayer1sCardsSum Then
                lblPlayer1sResults.Text = "Lose"
                dCash -= dBet2
                iHandsLost = iHandsLost + 1
                iHandsPlayed = iHandsPlayed + 1
                dSessionGainOrLoss -= dBet2
                dSessionTotalBet += dBet2
                UpdateStats()
            ElseIf iDealerCardsSum < iPlayer1sCardsSum Then
                lblPlayer1sResults.Text = "Win"
                dCash += dBet2
                iHandsWon = iHandsWon + 1
                iHandsPlayed = iHandsPlayed + 1
                dSessionGainOrLoss += dBet2
                dSessionTotalBet += dBet2
                UpdateStats()
            End If
        End If

        'Settle the main hand 
        If iPlayer1CardsSum > 21 Then
            ' A bust is tested first, so it loses even when the dealer also busts.
            lblPlayer1Results.Text = "Lose"
            dCash -= dBet1
            iPlayerBusts = iPlayerBusts + 1
            iHandsLost = iHandsLost + 1
            iHandsPlayed = iHandsPlayed + 1
            dSessionGainOrLoss -= dBet1
            dSessionTotalBet += dBet1
            UpdateStats()
        ElseIf iDealerCardsSum = 21 And iDealerCardCount = 2 And iDealerAces = 1 Then
            iDealerBlackjacks = iDealerBlackjacks + 1
            If iPlayer1CardsSum = 21 And iPlayer1CardCount = 2 And iPlayer1Aces = 1 Then
                lblPlayer1Results.Text = "Push"
                iPlayerBlackjacks = iPlayerBlackjacks + 1
                iHandsPushed = iHandsPushed + 1
                iHandsPlayed = iHandsPlayed + 1
                dSessionTotalBet += dBet1
                UpdateStats()
            Else
                lblPlayer1Results.Text = "Lose"
                ' With insurance taken, a dealer blackjack leaves cash unchanged and the hand
                ' counts as a push in the statistics, although the label reads "Lose".
                If iPlayerInsurance = 1 Then
                    iHandsPushed = iHandsPushed + 1
                    iHandsPlayed = iHandsPlayed + 1
                    dSessionTotalBet += dBet1
                    UpdateStats()
                Else
                    dCash -= dBet1
                    iHandsLost = iHandsLost + 1
                    iHandsPlayed = iHandsPlayed + 1
                    dSessionGainOrLoss -= dBet1
                    dSessionTotalBet += dBet1
                    UpdateStats()
                End If
            End If
        ElseIf iPlayer1CardsSum = 21 And iPlayer1CardCount = 2 And iPlayer1Aces = 1 And Not lblPlayer1s.Visible Then
            ' A two-card 21 pays 3 to 2, so a bet of 10 wins 15, but only when there was no split.
            ' After a split it falls through to the 1 to 1 branches.
            lblPlayer1Results.Text = "Win"
            dCash += dBet1 * 1.5
            iPlayerBlackjacks = iPlayerBlackjacks + 1
            iHandsWon = iHandsWon + 1
            iHandsPlayed = iHandsPlayed + 1
            dSessionGainOrLoss += dBet1 * 1.5
            dSessionTotalBet += dBet1
            UpdateStats()
        ElseIf iDealerCardsSum > 21 Then
            lblPlayer1Results.Text = "Win"
            dCash += dBet1
            ' A dealer bust is counted only in this branch. It is not counted when the main hand
            ' busted, nor on the split hand.
            iDealerBusts = iDealerBusts + 1
            iHandsWon = iHandsWon + 1
            iHandsPlayed = iHandsPlayed + 1
            dSessionGainOrLoss += dBet1
            dSessionTotalBet += dBet1
            UpdateStats()
        ElseIf iDealerCardsSum = iPlayer1CardsSum Then
            lblPlayer1Results.Text = "Push"
            iHandsPushed = iHandsPushed + 1
            iHandsPlayed = iHandsPlayed + 1
            dSessionTotalBet += dBet1
            UpdateStats()
        ElseIf iDealerCardsSum > iPlayer1CardsSum Then
            lblPlayer1Results.Text = "Lose"
            dCash -= dBet1
            iHandsLost = iHandsLost + 1
            iHandsPlayed = iHandsPlayed + 1
            dSessionGainOrLoss -= dBet1
            dSessionTotalBet += dBet1
            UpdateStats()
        ElseIf iDealerCardsSum < iPlayer1CardsSum Then
            lblPlayer1Results.Text = "Win"
            dCash += dBet1
            iHandsWon = iHandsWon + 1
            iHandsPlayed = iHandsPlayed + 1
            dSessionGainOrLoss += dBet1
            dSessionTotalBet += dBet1
            UpdateStats()
        End If

        UpdateCash()
        UpdateButtons(False)
        ' The doubled flags are cleared only after UpdateButtons, which reads them for the
        ' double-down button.
        If bPlayer1Doubled Then
            bPlayer1Doubled = False
        End If
        If bPlayer1sDoubled Then
            bPlayer1sDoubled = False
        End If
    End Sub

End Class
