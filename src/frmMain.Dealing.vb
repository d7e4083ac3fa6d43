' Runs the blackjack table form: loading and closing, shuffling the shoe, dealing a round,
' hitting, card counting and the view, limit and buy-in menus. frmMain_Load sets trial or full
' limits on menus, deck and speed controls, then ends with ShuffleCards, which fills iDeck with a
' random ordering of the numbers 0 to N*52-1. btnDeal_Click resets every hand array and deals two
' passes of cards through DealCard in seat order with the dealer last. It then settles an opening
' Blackjack and insurance. The shared fields iDeck, iCurrentCard, iCurrentCount and dShoeLeft tie
' shuffling to UpdateCardCount, and dShoeLeft decides when btnDeal_Click reshuffles before a
' round.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form
#Region "Form Functions"

    ''' <summary>
    ''' Saves statistics on a normal close of the form.
    ''' </summary>
    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        'Save profile stats into statistics file
        SaveStats()
    End Sub

    ''' <summary>
    ''' Order matters here: trial validation and UpdateStats come first, then controls are set for
    ''' trial or full mode, then paths are built. ShuffleCards runs last, after txtNumDecks shows
    ''' iNumberOfDecks, so the first shoe uses the current deck count.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'If trial version, validate trial
        Dim iResults As Integer = 0

        '1=Successful. Not expired & auth valid
        '2=Attempts expired
        '3=3rd party file has been altered
        '  = Trial has expired from time expire file has been altered
        '0=Exception
        If bTrialVersion Then
            ' Any result other than 1, including the exception code 0, is handed to TrialExpired
            ' with its value.
            iResults = ValidateTrial(True)
            If iResults <> 1 Then
                TrialExpired(iResults)
            Else
            End If
        Else

        End If
        UpdateStats()


        ' Debug mode controls only these two menus; the deck text box itself follows bDeckVisible
        ' further down.
        If bDebugMode Then
            mnuViewDeck.Visible = True
            mnuDebugOptions.Visible = True
        Else
            mnuViewDeck.Visible = False
            mnuDebugOptions.Visible = False
        End If

        If bTrialVersion Then
            ' The deck cap of 2 described in these tooltips is the one btnAddDeck_Click enforces.
            ToolTip1.SetToolTip(btnAddDeck, "Increase the number of decks being used. The trial version only lets you select 1 or 2 decks. The full version lets you select 1 to 10 decks.")
            ToolTip1.SetToolTip(BtnSubtractDeck, "Decrease the number of decks being used. The trial version only lets you select 1 or 2 decks. The full version lets you select 1 to 10 decks.")
            ToolTip1.SetToolTip(btnMorePlayers, "The trial version doesn't let you add computer players to your table. The full version lets you add up to 4 more computer players.")
            ToolTip1.SetToolTip(btnLessPlayers, "The trial version doesn't let you add computer players to your table. The full version lets you add up to 4 more computer players.")

            mnuViewRunningCount.Enabled = False
            mnuViewTrueCount.Enabled = False

            mnuLessonsLesson2.Enabled = False
            mnuLessonsLesson3.Enabled = False
            mnuLessonsLesson5.Enabled = False
            mnuLessonsLesson6.Enabled = False
            mnuLessonsLesson7.Enabled = False
            mnuLessonsLesson8.Enabled = False
            mnuLessonsLesson9.Enabled = False

            mnuCreateProfile.Enabled = False

            ' Only the lowest limit stays enabled in the trial, so no other limit can be picked
            ' from the menu.
            mnuTableLimit5.Enabled = True
            mnuTableLimit10.Enabled = False
            mnuTableLimit25.Enabled = False
            mnuTableLimit100.Enabled = False
            mnuTableLimit500.Enabled = False

            mnuOpponentsHands.Enabled = False

            'Change trial version dealer speed bar properties
            trkDealerSpeed.TickFrequency = 1
            ' With a Maximum of 1 and every step 1, the trial speed bar has almost no range, and
            ' iCardDelay is fixed at 100.
            trkDealerSpeed.SmallChange = 1
            trkDealerSpeed.LargeChange = 1
            trkDealerSpeed.Maximum = 1
            iCardDelay = 100
        Else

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

            'Change full version dealer speed bar properties
            trkDealerSpeed.TickFrequency = 1
            ' The full bar runs up to 9; arrow keys move it by 1, and page keys or clicks on the
            ' track move it by 2.
            trkDealerSpeed.SmallChange = 1
            trkDealerSpeed.LargeChange = 2
            trkDealerSpeed.Maximum = 9

            mnuTableLimit5.Enabled = True
            mnuTableLimit10.Enabled = True
            mnuTableLimit25.Enabled = True
            mnuTableLimit100.Enabled = True
            mnuTableLimit500.Enabled = True

            mnuOpponentsHands.Enabled = True

            ' A full build outside debug mode hides the Options menu; trial builds leave it as the
            ' designer set it.
            If Not bDebugMode Then mnuOptions.Visible = False

        End If

        Dim oAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly
        'Location returns the complete path to the assembly,
        'strFilePath keeps only its directory
        strFilePath = oAssembly.Location.Substring(0, InStrRev(oAssembly.Location, IO.Path.DirectorySeparatorChar))
        strImgFilePath = strFilePath & "res" & IO.Path.DirectorySeparatorChar

        'Update player's profile to match current options
        UpdateTableLimit()

        'Make sure the value of trkDealerSpeed is updated to reflect iCardDelay
        If bTrialVersion Then
            ' Higher bar values mean shorter delays. Trial: 1 - 100/1000 = 0.9, which becomes 1
            ' when stored in the Integer Value. Full: an iCardDelay of 300 gives 10 - 3 = 7, and
            ' 100 gives 9, the Maximum.
            trkDealerSpeed.Value = 1 - (iCardDelay / 1000)
        Else
            trkDealerSpeed.Value = 10 - (iCardDelay / 100)
        End If


        'If no profile is loaded, turn off stats button
        If strProfileName = "" Then
            mnuStatistics.Enabled = False
        End If

        'Disable deal button if player doesn't have any chips left
        If dBet1 = 0 Then
            ' The tooltip tells the player the current limits, built from iTableMin and iTableMax.
            btnDeal.Enabled = False
            ToolTip1.SetToolTip(btnDeal, "Click on the chips below to place your bet. The current table limits are " & iTableMin.ToString & " to " & iTableMax.ToString & ".")
        End If

        'Update form depending on trial/registered status.
        If bTrialVersion Then
            ' The trial hides the count boxes whatever the flags say; full builds follow
            ' bRunningCountVisible and bTrueCountVisible, which the View menu toggles.
            lblRunningCount.Visible = False
            txtRunningCount.Visible = False
            lblTrueCount.Visible = False
            txtTrueCount.Visible = False
        Else
            lblRunningCount.Visible = bRunningCountVisible
            txtRunningCount.Visible = bRunningCountVisible
            lblTrueCount.Visible = bTrueCountVisible
            txtTrueCount.Visible = bTrueCountVisible
        End If
        ' The decks and shoe remaining boxes follow their flags in both builds.
        lblDecksRemaining.Visible = bDecksRemainingVisible
        txtDecksRemaining.Visible = bDecksRemainingVisible
        lblShoeRemaining.Visible = bShoeRemainingVisible
        txtShoeRemaining.Visible = bShoeRemainingVisible

        lblCurrentCard.Visible = bDeckVisible
        txtCurrentCard.Visible = bDeckVisible
        txtDeck.Visible = bDeckVisible

        'Update current profile text..
        txtCurrentProfile.Text = "No Profile Currently Loaded"

        UpdateButtons(False)

        'Update text box for players
        txtPlayers.Text = iPlayers.ToString
        ' UpdatePlayers runs after txtPlayers already shows iPlayers.
        UpdatePlayers()

        'Update chips amount on screen
        UpdateCash()

        txtNumDecks.Text = iNumberOfDecks.ToString
        'Shuffle cards
        ShuffleCards()

    End Sub
#End Region
#Region "Menu Functions"
    ''' <summary>
    ''' End stops the program at once without raising FormClosed, so statistics are saved here
    ''' explicitly before it.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileExit.Click
        'Save profile stats into statistics file
        SaveStats()
        End
    End Sub
#End Region
#Region "Chip Related Function"
    ''' <summary>
    ''' The pressed button turns flat and the other returns to standard, so the flat one marks the
    ''' last choice; nothing in this file reads that style.
    ''' </summary>
    Private Sub btnBetMore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBetMore.Click
        btnBetMore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        btnBetLess.FlatStyle = System.Windows.Forms.FlatStyle.Standard
    End Sub
    Private Sub btnBetLess_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnBetLess.Click
        btnBetMore.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        btnBetLess.FlatStyle = System.Windows.Forms.FlatStyle.Flat

    End Sub
    ''' <summary>
    ''' The chip total goes through ConvertToMoney, while the main bet uses plain ToString and shows
    ''' no currency formatting.
    ''' </summary>
    Private Sub UpdateCash()

        'Update Chip text box
        txtChips.Text = ConvertToMoney(dCash)

        'Update player 1's cash
        txtBet1.Text = dBet1.ToString

        ' The split bet box is refreshed only while the split hand is shown. ClearCards hides it
        ' and zeroes dBet2.
        If lblPlayer1s.Visible = True Then
            txtBet2.Text = dBet2.ToString
        End If

    End Sub
#End Region
#Region "Shuffle Cards"


    ''' <summary>
    ''' Besides rebuilding the shoe it clears the table, resets the visible counts and insurance. It
    ''' runs at load, on each deck count change, from the Shuffle button, and from btnDeal_Click
    ''' when the shoe runs low.
    ''' </summary>
    Private Sub ShuffleCards()

        'Clear all the cards
        ClearCards()

        lblDealer.Text = "Dealer"
        lblPlayer1.Text = "Player 1"
        lblPlayer2.Text = "Player 2"
        lblPlayer3.Text = "Player 3"
        lblPlayer4.Text = "Player 4"
        lblPlayer5.Text = "Player 5"

        ' UpdateCardCount reads iDeck(iCurrentCard) before the ReDim below, so iDeck must already
        ' hold at least one element here, including on the first call from frmMain_Load. The count
        ' change it makes is discarded by the reset that follows. Its text boxes are overwritten
        ' below. What lasts is dShoeLeft, set to 1 - 1/(N*52) with the current deck count.
        iCurrentCard = 0

        'Reset internal running count
        UpdateCardCount()

        'Reset visible running count
        iCurrentCount = 0

        ' With iCurrentCount just set to 0 the text is always "0". The cut keeps at most 3
        ' characters, or 4 when the first is a minus sign.
        Dim iLength As Integer = 0
        Dim strRunningCount As String = iCurrentCount.ToString
        iLength = strRunningCount.Length

        If iLength > 3 Then
            iLength = 3
            If strRunningCount.Substring(0, 1) = "-" Then
                iLength = 4
            End If
        End If

        txtRunningCount.Text = strRunningCount.Substring(0, iLength)

        'Reset True Count
        txtTrueCount.Text = "0.0"

        'Update number of decks remaining..
        strRunningCount = iNumberOfDecks.ToString
        ' The deck count is at most 10, so this cut never shortens it; "10" stays "10".
        iLength = strRunningCount.Length

        If iLength > 3 Then iLength = 3
        txtDecksRemaining.Text = strRunningCount.Substring(0, iLength)

        'Update shoe remaining..
        txtShoeRemaining.Text = "100%"

        'Resets player insurance
        iPlayerInsurance = -1

        'Create Decks..
        ReDim iDeck(iNumberOfDecks * 52 - 1)

        ' bDup flags a repeated draw in the loop below and must start False.
        bDup = False

        txtCurrentCard.Text = ""

        'Shuffle the deck..
        Randomize()

        ' Each slot draws a number from 0 to N*52-1 and is compared against every earlier slot. On
        ' a repeat the slot is redrawn, so the finished array holds each number exactly once: with
        ' N = 1, the values 0 to 51 in random order. Later slots need more draws because fewer
        ' values are still free.
        For iCnt = 0 To iNumberOfDecks * 52 - 1
            'Shuffle cards...
            iDeck(iCnt) = CInt(Int(iNumberOfDecks * 52 * Rnd()))

            'Re-Shuffle cards...if cards duplicate themselves
            For iCnt2 = 0 To iCnt
                ' The scan reaches iCnt itself, so the iCnt <> iCnt2 test stops a slot from
                ' matching its own value.
                If (iDeck(iCnt2) = iDeck(iCnt)) And (iCnt <> iCnt2) Then
                    bDup = True
                End If
                If bDup = True Then Exit For
            Next
            If bDup = True Then
                bDup = False
                ' Stepping the For variable back by one makes Next return to the same index
                ' instead of advancing.
                iCnt = iCnt - 1
            End If

        Next

        'Show the first cards...in the deck
        txtDeck.Text = ConvertNumberToCard(iDeck(0))
        ' txtDeck lists the whole shoe in order starting at iDeck(0); it is seen only when
        ' bDeckVisible is set.
        For iCnt = 1 To iNumberOfDecks * 52 - 1
            txtDeck.Text = txtDeck.Text & ", " & ConvertNumberToCard(iDeck(iCnt))
        Next

    End Sub
#End Region
#Region "Increase/Decrease Minimum Bet"

    ''' <summary>
    ''' Steps the minimum one level up through 5, 10, 25, 100 and 500 and sets the maximum to 100
    ''' times the new minimum: 25 becomes 100 with a maximum of 10000. At 500 nothing changes.
    ''' </summary>
    Private Sub btnIncreaseTableMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If iTableMin = 5 Then
            iTableMin = 10
            iTableMax = 1000
        ElseIf iTableMin = 10 Then
            iTableMin = 25
            iTableMax = 2500
        ElseIf iTableMin = 25 Then
            iTableMin = 100
            iTableMax = 10000
        ElseIf iTableMin = 100 Then
            iTableMin = 500
            iTableMax = 50000
        End If
        UpdateCash()
    End Sub

    ''' <summary>
    ''' Steps down through the same levels with the same 100 times rule: 10 becomes 5 with a maximum
    ''' of 500. At 5 nothing changes.
    ''' </summary>
    Private Sub btnDecreaseTableMin_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If iTableMin = 500 Then
            iTableMin = 100
            iTableMax = 10000
        ElseIf iTableMin = 100 Then
            iTableMin = 25
            iTableMax = 2500
        ElseIf iTableMin = 25 Then
            iTableMin = 10
            iTableMax = 1000
        ElseIf iTableMin = 10 Then
            iTableMin = 5
            iTableMax = 500
        End If
        UpdateCash()
    End Sub
#End Region
#Region "Add/Subtract Deck"
    ''' <summary>
    ''' The cap is 2 decks in the trial and 10 in the full build. ShuffleCards runs even when the
    ''' cap is already reached, so every click gives a fresh shoe of the shown size.
    ''' </summary>
    Private Sub btnAddDeck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddDeck.Click

        Dim iMaxDecks As Integer

        If bTrialVersion Then
            iMaxDecks = 2
        Else
            iMaxDecks = 10
        End If

        If iNumberOfDecks < iMaxDecks Then
            iNumberOfDecks += 1
            txtNumDecks.Text = iNumberOfDecks
        End If

        ShuffleCards()
    End Sub

    ''' <summary>
    ''' The floor is 1 deck, and the shoe is rebuilt on every click as well.
    ''' </summary>
    Private Sub BtnSubtractDeck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BtnSubtractDeck.Click
        If iNumberOfDecks > 1 Then
            iNumberOfDecks -= 1
            txtNumDecks.Text = iNumberOfDecks
        End If

        ShuffleCards()
    End Sub
#End Region
#Region "Menu DropDowns & Button"
    ''' <summary>
    ''' The starting values "uvw" and "xyz" make each loop condition true on entry, so every option
    ''' other than 0 shuffles at least once before reading the shoe. Values of iDealOptions other
    ''' than 0 to 3 do nothing.
    ''' </summary>
    Private Sub btnShuffle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShuffle.Click
        Dim strPlayer1a As String = "uvw"
        Dim strDealera As String = "xyz"

        If iDealOptions = 0 Then
            'No shuffle restirctions
            ShuffleCards()
        ElseIf iDealOptions = 1 Then
            'Reshuffle until the dealer shows an ace without a ten-value hole card
            Do While strDealera.Substring(0, strDealera.Length - 1) <> "A" Or _
                    (strPlayer1a.Substring(0, strPlayer1a.Length - 1) = "10" Or _
                     strPlayer1a.Substring(0, strPlayer1a.Length - 1) = "J" Or _
                     strPlayer1a.Substring(0, strPlayer1a.Length - 1) = "Q" Or _
                     strPlayer1a.Substring(0, strPlayer1a.Length - 1) = "K")
                ' Substring(0, Length - 1) drops the final character of each card text, so the
                ' tests compare only the part before it, such as "A" or "10".
                ShuffleCards()
                ' With 3 players these are entries 3 and 7, the fourth and eighth cards, which
                ' fall on the dealer's two turns in btnDeal_Click's dealing order.
                strPlayer1a = ConvertNumberToCard(iDeck(iPlayers))
                strDealera = ConvertNumberToCard(iDeck(iPlayers * 2 + 1))
            Loop
        ElseIf iDealOptions = 2 Then
            'Reshuffle until the dealer shows an ace with a ten-value hole card
            Do While strDealera.Substring(0, strDealera.Length - 1) <> "A" Or _
                    (strPlayer1a.Substring(0, strPlayer1a.Length - 1) <> "K" And _
                     strPlayer1a.Substring(0, strPlayer1a.Length - 1) <> "Q" And _
                     strPlayer1a.Substring(0, strPlayer1a.Length - 1) <> "J" And _
                     strPlayer1a.Substring(0, strPlayer1a.Length - 1) <> "10")
                ' This condition is the reverse test on the same two entries: it loops until entry
                ' iPlayers is ten-valued and entry iPlayers * 2 + 1 is an ace.
                ShuffleCards()
                strPlayer1a = ConvertNumberToCard(iDeck(iPlayers))
                strDealera = ConvertNumberToCard(iDeck(iPlayers * 2 + 1))
            Loop
        ElseIf iDealOptions = 3 Then
            'Reshuffle until the first card in the shoe matches the card at position iPlayers + 1
            Do While strPlayer1a.Substring(0, strPlayer1a.Length - 1) <> strDealera.Substring(0, strDealera.Length - 1)
                ' With 3 players entries 0 and 4 are compared, the first and fifth cards, both
                ' Player 1's turns in btnDeal_Click's order. Matching rank text therefore gives
                ' Player 1 a pair for CanPlayerSplit.
                ShuffleCards()
                strPlayer1a = ConvertNumberToCard(iDeck(0))
                strDealera = ConvertNumberToCard(iDeck(iPlayers + 1))
            Loop
        End If

    End Sub
#End Region
#Region "Deal"

    ''' <summary>
    ''' The sequence is to validate the trial, reset flags and the table, reshuffle if the shoe is
    ''' low, reset all hand arrays, deal, then settle an opening Blackjack and insurance.
    ''' </summary>
    Private Sub btnDeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeal.Click

        'If trial version, validate trial
        Dim iResults As Integer = 0

        '1=Successful. Not expired & auth valid
        '2=Attempts expired
        '3=3rd party file has been altered
        '  = Trial has expired from time expire file has been altered
        '0=Exception
        If bTrialVersion Then
            iResults = ValidateTrial(False)
            If iResults <> 1 Then
                TrialExpired(iResults)
            Else
            End If
        Else

        End If


        ' Starting at -1 means the insurance messages below appear only if the value changes
        ' during the deal; a value of 1 costs half the bet.
        iPlayerInsurance = -1

        bPlayer1Stands = False
        bPlayer1Split = False

        'Clear the current card textbox...
        txtCurrentCard.Text = ""

        'Clear all cards
        ClearCards()

        'Reshuffles deck
        If dShoeLeft <= (iPlayers + 1) * 0.1 Then
            ' The threshold grows with the table: dShoeLeft <= (iPlayers + 1) * 0.1, so 3 players
            ' reshuffle once 40% or less of the shoe is left and 5 players at 60%.
            ShuffleCards()
        End If

        'Reset Dealer
        ReDim iDealerCards(9)
        ' -1 marks an empty slot. Each hand has ten slots, which btnHit_Click's card count guard
        ' keeps within.
        iDealerCards(0) = -1
        iDealerCards(1) = -1
        iDealerCards(2) = -1
        iDealerCards(3) = -1
        iDealerCards(4) = -1
        iDealerCards(5) = -1
        iDealerCards(6) = -1
        iDealerCards(7) = -1
        iDealerCards(8) = -1
        iDealerCards(9) = -1
        ' Face-down counters are reset for the dealer and seats 2 to 5; Player 1 has none because
        ' its cards always go face up.
        iDealerCardCount = 0
        iDealerAces = 0
        iDealerFaceDownCardCount = 0

        ' Reset Player 1
        ReDim iPlayer1Cards(9)
        iPlayer1Cards(0) = -1
        iPlayer1Cards(1) = -1
        iPlayer1Cards(2) = -1
        iPlayer1Cards(3) = -1
        iPlayer1Cards(4) = -1
        iPlayer1Cards(5) = -1
        iPlayer1Cards(6) = -1
        iPlayer1Cards(7) = -1
        iPlayer1Cards(8) = -1
        iPlayer1Cards(9) = -1
        iPlayer1CardCount = 0
        iPlayer1Aces = 0

        ' Reset Player 1's Split Hand
        ReDim iPlayer1sCards(9)
        iPlayer1sCards(0) = -1
        iPlayer1sCards(1) = -1
        iPlayer1sCards(2) = -1
        iPlayer1sCards(3) = -1
        iPlayer1sCards(4) = -1
        iPlayer1sCards(5) = -1
        iPlayer1sCards(6) = -1
        iPlayer1sCards(7) = -1
        iPlayer1sCards(8) = -1
        iPlayer1sCards(9) = -1
        iPlayer1sCardCount = 0
        iPlayer1sAces = 0


        ' Reset Player 2
        ReDim iPlayer2Cards(9)
        iPlayer2Cards(0) = -1
        iPlayer2Cards(1) = -1
        iPlayer2Cards(2) = -1
        iPlayer2Cards(3) = -1
        iPlayer2Cards(4) = -1
        iPlayer2Cards(5) = -1
        iPlayer2Cards(6) = -1
        iPlayer2Cards(7) = -1
        iPlayer2Cards(8) = -1
        iPlayer2Cards(9) = -1
        iPlayer2CardCount = 0
        iPlayer2Aces = 0
        iPlayer2FaceDownCardCount = 0

        ' Reset Player 3
        ReDim iPlayer3Cards(9)
        iPlayer3Cards(0) = -1
        iPlayer3Cards(1) = -1
        iPlayer3Cards(2) = -1
        iPlayer3Cards(3) = -1
        iPlayer3Cards(4) = -1
        iPlayer3Cards(5) = -1
        iPlayer3Cards(6) = -1
        iPlayer3Cards(7) = -1
        iPlayer3Cards(8) = -1
        iPlayer3Cards(9) = -1
        iPlayer3CardCount = 0
        iPlayer3Aces = 0
        iPlayer3FaceDownCardCount = 0

        ' Reset Player 4
        ReDim iPlayer4Cards(9)
        iPlayer4Cards(0) = -1
        iPlayer4Cards(1) = -1
        iPlayer4Cards(2) = -1
        iPlayer4Cards(3) = -1
        iPlayer4Cards(4) = -1
        iPlayer4Cards(5) = -1
        iPlayer4Cards(6) = -1
        iPlayer4Cards(7) = -1
        iPlayer4Cards(8) = -1
        iPlayer4Cards(9) = -1
        iPlayer4CardCount = 0
        iPlayer4Aces = 0
        iPlayer4FaceDownCardCount = 0

        ' Reset Player 5
        ReDim iPlayer5Cards(9)
        iPlayer5Cards(0) = -1
        iPlayer5Cards(1) = -1
        iPlayer5Cards(2) = -1
        iPlayer5Cards(3) = -1
        iPlayer5Cards(4) = -1
        iPlayer5Cards(5) = -1
        iPlayer5Cards(6) = -1
        iPlayer5Cards(7) = -1
        iPlayer5Cards(8) = -1
        iPlayer5Cards(9) = -1
        iPlayer5CardCount = 0
        iPlayer5Aces = 0
        iPlayer5FaceDownCardCount = 0

        UpdateButtons(True)

        ' Seats passed to DealCard are 0 for the dealer, 1 to 5 for the table, and 6 for Player
        ' 1's split hand in btnHit_Click. Player 1 is dealt face up with a literal 0 as face-down
        ' counter. Seats 2 to 5 are dealt only when iPlayers reaches their number and lie face
        ' down while bOpponentsHandsFaceDown is set.
        DealCard(1, iPlayer1Cards, iPlayer1CardCount, iPlayer1Aces, iPlayer1CardsSum, True, 0)

        If iPlayers >= 2 Then DealCard(2, iPlayer2Cards, iPlayer2CardCount, iPlayer2Aces, iPlayer2CardsSum, Not (bOpponentsHandsFaceDown), iPlayer2FaceDownCardCount)
        If iPlayers >= 3 Then DealCard(3, iPlayer3Cards, iPlayer3CardCount, iPlayer3Aces, iPlayer3CardsSum, Not (bOpponentsHandsFaceDown), iPlayer3FaceDownCardCount)
        If iPlayers >= 4 Then DealCard(4, iPlayer4Cards, iPlayer4CardCount, iPlayer4Aces, iPlayer4CardsSum, Not (bOpponentsHandsFaceDown), iPlayer4FaceDownCardCount)
        If iPlayers >= 5 Then DealCard(5, iPlayer5Cards, iPlayer5CardCount, iPlayer5Aces, iPlayer5CardsSum, Not (bOpponentsHandsFaceDown), iPlayer5FaceDownCardCount)

        ''''' DEALER - FACE DOWN CARDS
        DealCard(0, iDealerCards, iDealerCardCount, iDealerAces, iDealerCardsSum, False, iDealerFaceDownCardCount)

        ' The second pass repeats the order, so every seat holds two cards and the dealer's
        ' face-up card comes last.
        DealCard(1, iPlayer1Cards, iPlayer1CardCount, iPlayer1Aces, iPlayer1CardsSum, True, 0)

        If iPlayers >= 2 Then DealCard(2, iPlayer2Cards, iPlayer2CardCount, iPlayer2Aces, iPlayer2CardsSum, Not (bOpponentsHandsFaceDown), iPlayer2FaceDownCardCount)
        If iPlayers >= 3 Then DealCard(3, iPlayer3Cards, iPlayer3CardCount, iPlayer3Aces, iPlayer3CardsSum, Not (bOpponentsHandsFaceDown), iPlayer3FaceDownCardCount)
        If iPlayers >= 4 Then DealCard(4, iPlayer4Cards, iPlayer4CardCount, iPlayer4Aces, iPlayer4CardsSum, Not (bOpponentsHandsFaceDown), iPlayer4FaceDownCardCount)
        If iPlayers >= 5 Then DealCard(5, iPlayer5Cards, iPlayer5CardCount, iPlayer5Aces, iPlayer5CardsSum, Not (bOpponentsHandsFaceDown), iPlayer5FaceDownCardCount)

        ''''' DEALER - FACE UP CARDS
        DealCard(0, iDealerCards, iDealerCardCount, iDealerAces, iDealerCardsSum, True, iDealerFaceDownCardCount)

        ' Update the buttons on the table
        UpdateButtons(True)


        'Check to see if the dealer or the player
        'starts off with a Blackjack...
        If iDealerCardsSum = 11 And iDealerAces >= 1 And iDealerCardCount = 2 Then
            'If the dealer starts off with a Blackjack...

            'Check insurance
            If iPlayerInsurance <> -1 Then
                ' The test above counts an ace as 1 in the sum, so ace plus king gives 1 + 10 = 11
                ' with two cards and counts as Blackjack. The dealer is checked first, so a dealer
                ' Blackjack wins over a player Blackjack.
                MsgBox("Dealer has Blackjack", , "Insurance")
            End If

            ' No cash changes in this branch before PlayerStands.
            PlayerStands()

        ElseIf iPlayer1CardsSum = 11 And iPlayer1Aces >= 1 And iPlayer1CardCount = 2 Then
            'If Player 1 starts off with a Blackjack
            'losss = 1 / 2
            'bet = 1
            'Blackjack = 1 1/2

            'Check insurance
            If iPlayerInsurance <> -1 Then
                MsgBox("Dealer doesn't have Blackjack", , "Insurance")
            End If

            ' Taken insurance (1) costs half the main bet when the dealer lacks Blackjack: a bet
            ' of 20 takes 10 from dCash and from the session total. PlayerStands follows at once,
            ' so a player Blackjack ends the turn without hitting.
            If iPlayerInsurance = 1 Then
                dCash = dCash - dBet1 / 2
            End If
            If iPlayerInsurance = 1 Then
                dSessionGainOrLoss = dSessionGainOrLoss - dBet1 / 2
            End If

            UpdateCash()
            PlayerStands()
        Else

            'Check insurance
            If iPlayerInsurance <> -1 Then
                MsgBox("Dealer doesn't have Blackjack", , "Insurance")
            End If

            ' Same insurance charge for an ordinary opening hand, after which play continues.
            If iPlayerInsurance = 1 Then
                dCash = dCash - dBet1 / 2
            End If
            If iPlayerInsurance = 1 Then
                dSessionGainOrLoss = dSessionGainOrLoss - dBet1 / 2
            End If

            UpdateCash()

            'Check to see if player can split cards....
            'This is done after all the cards the player gets are put
            'within the array
            CanPlayerSplit(1)

            ' The arrow marks Player 1's main hand as the hand being played.
            lblPlayer1Results.Text = "--->"
        End If
    End Sub
#End Region
#Region "Hit"
    ''' <summary>
    ''' iPlayer1CurrentHand picks the hand, 1 for the main hand and 2 for the split hand. A hit
    ''' needs 2 to 9 cards and a total of 21 or less, so a hand never grows past its ten slots.
    ''' </summary>
    Private Sub btnHit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHit.Click
        If iPlayer1CurrentHand = 1 Then
            If iPlayer1CardCount < 10 And iPlayer1CardCount >= 2 And
                iPlayer1CardsSum <= 21 Then
                DealCard(1, iPlayer1Cards, iPlayer1CardCount, iPlayer1Aces,
                                iPlayer1CardsSum, True, 0)
            End If
            ' Going over 21 on the main hand disables play and ends the player's turn.
            If iPlayer1CardsSum > 21 Then
                UpdateButtons(False)
                PlayerStands()
            End If
        ElseIf iPlayer1CurrentHand = 2 Then
            If iPlayer1sCardCount < 10 And iPlayer1sCardCount >= 2 And
                iPlayer1sCardsSum <= 21 Then
                DealCard(6, iPlayer1sCards, iPlayer1sCardCount, iPlayer1sAces,
                            iPlayer1sCardsSum, True, 0)
            End If
            ' Busting the split hand moves play to the main hand, moves the arrow, and deals the
            ' main hand its next card at once.
            If iPlayer1sCardsSum > 21 Then
                iPlayer1CurrentHand = 1
                lblPlayer1sResults.Text = ""
                lblPlayer1Results.Text = "--->"
                DealCard(1, iPlayer1Cards, iPlayer1CardCount,
                        iPlayer1Aces, iPlayer1CardsSum, True, 0)
            End If
        End If
        ' Any hit removes the double down option for the rest of the turn.
        btnDoubleDown.Enabled = False
    End Sub
#End Region
#Region "Clear Cards"
    ''' <summary>
    ''' Hides every card picture and clears the results, doubled flags, the dealer, main and split
    ''' sums, and the split bet. Hand arrays and counters are reset by btnDeal_Click instead.
    ''' </summary>
    Private Sub ClearCards()

        lblPlayer1Results.Text = ""
        lblPlayer1sResults.Text = ""
        lblPlayer1sResults.Visible = False

        bPlayer1Doubled = False
        bPlayer1sDoubled = False

        iDealerCardsSum = 0
        iPlayer1CardsSum = 0
        iPlayer1sCardsSum = 0

        pbDealerCard1.Visible = False
        pbDealerCard2.Visible = False
        pbDealerCard3.Visible = False
        pbDealerCard4.Visible = False
        pbDealerCard5.Visible = False
        pbDealerCard6.Visible = False
        pbDealerCard7.Visible = False
        pbDealerCard8.Visible = False
        pbDealerCard9.Visible = False
        pbDealerCard10.Visible = False

        ' Clear everything related to Player 1's cards
        pbPlayer1Card1.Visible = False
        pbPlayer1Card2.Visible = False
        pbPlayer1Card3.Visible = False
        pbPlayer1Card4.Visible = False
        pbPlayer1Card5.Visible = False
        pbPlayer1Card6.Visible = False
        pbPlayer1Card7.Visible = False
        pbPlayer1Card8.Visible = False
        pbPlayer1Card9.Visible = False
        pbPlayer1Card10.Visible = False

        ' Clear everything related to Player 1's Split hand
        lblPlayer1s.Visible = False

        dBet2 = 0
        txtBet2.Visible = False

        pbPlayer1sCard1.Visible = False
        pbPlayer1sCard2.Visible = False
        pbPlayer1sCard3.Visible = False
        pbPlayer1sCard4.Visible = False
        pbPlayer1sCard5.Visible = False
        pbPlayer1sCard6.Visible = False
        pbPlayer1sCard7.Visible = False
        pbPlayer1sCard8.Visible = False
        pbPlayer1sCard9.Visible = False
        pbPlayer1sCard10.Visible = False

        ' Clear everything related to Player 2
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

        ' Clear everything related to Player 3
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

        ' Clear everything related to Player 4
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

        ' Clear everything related to Player 5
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
    End Sub
#End Region
#Region "Card Counting"
    ''' <summary>
    ''' Adjusts the running count for the card at iCurrentCard, then refreshes the shoe, decks and
    ''' true count boxes. The card number mod 52 decides: 1 to 20 subtract 1, 0 or 33 to 51 add 1,
    ''' and 21 to 32 leave it. Because the shuffle uses 0 to N*52-1, mod 52 puts each deck's copy in
    ''' the same group.
    ''' </summary>
    Private Sub UpdateCardCount()

        Dim strTrueCount, strRunningCount As String

        'Running count calculation..
        If iDeck(iCurrentCard) Mod 52 >= 1 And iDeck(iCurrentCard) Mod 52 <= 20 Then
            iCurrentCount = iCurrentCount - 1
        ElseIf iDeck(iCurrentCard) Mod 52 >= 33 Or iDeck(iCurrentCard) Mod 52 = 0 Then
            iCurrentCount = iCurrentCount + 1
        End If

        Dim iLength As Integer = 0

        strRunningCount = iCurrentCount.ToString

        iLength = strRunningCount.Length
        ' Either branch keeps at most 4 characters, minus sign included.
        If iLength > 4 Then
            iLength = 4
            If strRunningCount.Substring(0, 1) = "-" Then
                iLength = 4
            End If
        End If

        txtRunningCount.Text = strRunningCount.Substring(0, iLength)

        ' iCurrentCard + 1 cards count as gone, so iCurrentCard is the index of the card just
        ' dealt. With 2 decks and iCurrentCard 25: 1 - 26/104 = 0.75.
        dShoeLeft = 1 - ((iCurrentCard + 1) / (iNumberOfDecks * 52))

        strTrueCount = (dShoeLeft * 100).ToString
        iCnt2 = strTrueCount.Length
        iLength = strTrueCount.Length


        ' Finds the decimal point and cuts there, so the percent shows whole digits only:
        ' 74.038... gives "74%", and 75 with no point stays "75%".
        For iCnt = 0 To iCnt2 - 1
            If strTrueCount.Substring(iCnt, 1) = "." Then
                iLength = iCnt
            End If
        Next

        txtShoeRemaining.Text = strTrueCount.Substring(0, iLength) & "%"


        ' Decks left is dShoeLeft times the deck count: 0.75 * 2 = 1.5 shows "1.5". Longer values
        ' keep 4 characters, so 1.4807... shows "1.48".
        strTrueCount = (dShoeLeft * iNumberOfDecks).ToString

        iLength = strTrueCount.Length
        If iLength > 4 Then
            iLength = 4
        End If

        txtDecksRemaining.Text = strTrueCount.Substring(0, iLength)

        ' The true count is the running count divided by decks left: a count of 3 with 1.5 decks
        ' gives 2. "2.025..." becomes "2.0", and a negative "-2.025..." keeps 4 characters as
        ' "-2.0".
        strTrueCount = (iCurrentCount / (dShoeLeft * iNumberOfDecks)).ToString

        iLength = strTrueCount.Length

        If iLength > 3 Then
            iLength = 3
            If strTrueCount.Substring(0, 1) = "-" Then
                iLength = 4
            End If
        End If

        txtTrueCount.Text = strTrueCount.Substring(0, iLength)


    End Sub
#End Region
#Region "Menu Options"
#Region "View-Running Count"

    ''' <summary>
    ''' Flag, label, box and menu text change together so they stay in step; frmMain_Load reads the
    ''' flag again on the next start.
    ''' </summary>
    Private Sub mnuRunningCount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewRunningCount.Click

        'Making the value of 
        'bRunningCountVisible
        'False to True and vice versa.
        If bRunningCountVisible = True Then
            bRunningCountVisible = False
            lblRunningCount.Visible = False
            txtRunningCount.Visible = False
            mnuViewRunningCount.Text = "Show Running Count"
        Else
            bRunningCountVisible = True
            lblRunningCount.Visible = True
            txtRunningCount.Visible = True
            mnuViewRunningCount.Text = "Hide Running Count"
        End If
    End Sub
#End Region
#Region "View-True Count"
    ''' <summary>
    ''' Same toggle for the true count; in the trial this menu is disabled at load.
    ''' </summary>
    Private Sub mnuTrueCount_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewTrueCount.Click

        'Making the value of 
        'bTrueCountVisible
        'False to True and vice versa.
        If bTrueCountVisible = True Then
            bTrueCountVisible = False
            lblTrueCount.Visible = False
            txtTrueCount.Visible = False
            mnuViewTrueCount.Text = "Show True Count"
        Else
            bTrueCountVisible = True
            lblTrueCount.Visible = True
            txtTrueCount.Visible = True
            mnuViewTrueCount.Text = "Hide True Count"
        End If
    End Sub
#End Region
#Region "View-Decks Remaining"

    ''' <summary>
    ''' Same toggle for decks remaining, which stays available in the trial.
    ''' </summary>
    Private Sub mnuDecksRemaining_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewDecksRemaining.Click

        'Making the value of 
        'bDecksRemainingVisible
        'False to True and vice versa.
        If bDecksRemainingVisible = True Then
            bDecksRemainingVisible = False
            lblDecksRemaining.Visible = False
            txtDecksRemaining.Visible = False
            mnuViewDecksRemaining.Text = "Show Decks Remaining"
        Else
            bDecksRemainingVisible = True
            lblDecksRemaining.Visible = True
            txtDecksRemaining.Visible = True
            mnuViewDecksRemaining.Text = "Hide Decks Remaining"
        End If
    End Sub
#End Region
#Region "Table Limit and Buy-In"
    ''' <summary>
    ''' Shows the table limits the way the Table Limit menu writes them, and checks that item.
    ''' </summary>
    Private Sub UpdateTableLimit()
        ' Gives text such as "$500 - $25,000", with InvariantCulture so the digit grouping does
        ' not follow the system locale.
        Dim strLimit As String = "$" & iTableMin.ToString("#,##0", Globalization.CultureInfo.InvariantCulture) & " - $" & iTableMax.ToString("#,##0", Globalization.CultureInfo.InvariantCulture)
        lblTableLimit.Text = strLimit
        ' A menu item is checked only when its text matches exactly, which unchecks all others;
        ' every child of mnuTableLimit must be a MenuItem for this loop.
        For Each mnuLimit As MenuItem In mnuTableLimit.MenuItems
            mnuLimit.Checked = (mnuLimit.Text = strLimit)
        Next
    End Sub

    ''' <summary>
    ''' The menu pairs are 5/100, 10/500, 25/1000, 100/5000 and 500/25000; the label, menu check and
    ''' buttons are refreshed afterwards.
    ''' </summary>
    Private Sub mnuTableLimit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTableLimit5.Click, mnuTableLimit10.Click, mnuTableLimit25.Click, mnuTableLimit100.Click, mnuTableLimit500.Click
        If sender Is mnuTableLimit5 Then
            iTableMin = 5
            iTableMax = 100
        ElseIf sender Is mnuTableLimit10 Then
            iTableMin = 10
            iTableMax = 500
        ElseIf sender Is mnuTableLimit25 Then
            iTableMin = 25
            iTableMax = 1000
        ElseIf sender Is mnuTableLimit100 Then
            iTableMin = 100
            iTableMax = 5000
        ElseIf sender Is mnuTableLimit500 Then
            iTableMin = 500
            iTableMax = 25000
        End If
        UpdateTableLimit()
        UpdateButtons(False)
    End Sub

    ''' <summary>
    ''' The amount goes into both dCash and iSessionBuyIn so the session total includes money bought
    ''' in; a sender that matches no item adds 0.
    ''' </summary>
    Private Sub mnuBuyIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuBuyIn100.Click, mnuBuyIn200.Click, mnuBuyIn300.Click, mnuBuyIn400.Click, mnuBuyIn500.Click
        Dim iBuyIn As Integer = 0
        If sender Is mnuBuyIn100 Then
            iBuyIn = 100
        ElseIf sender Is mnuBuyIn200 Then
            iBuyIn = 200
        ElseIf sender Is mnuBuyIn300 Then
            iBuyIn = 300
        ElseIf sender Is mnuBuyIn400 Then
            iBuyIn = 400
        ElseIf sender Is mnuBuyIn500 Then
            iBuyIn = 500
        End If
        dCash += iBuyIn
        iSessionBuyIn += iBuyIn
        UpdateCash()
        UpdateButtons(False)
    End Sub
#End Region
#Region "View-Opponents Hands"
    ''' <summary>
    ''' Only the next btnDeal_Click sees the new value, passing Not bOpponentsHandsFaceDown as the
    ''' face-up flag for seats 2 to 5; cards already dealt keep their state.
    ''' </summary>
    Private Sub mnuOpponentsHands_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuOpponentsHands.Click
        bOpponentsHandsFaceDown = Not bOpponentsHandsFaceDown
        mnuOpponentsHands.Checked = bOpponentsHandsFaceDown
    End Sub
#End Region

#End Region
End Class
