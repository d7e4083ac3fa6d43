' Runs a blackjack practice table for one of three lessons and grades each player action against
' the advice the lesson gives. A Deal click reshuffles and deals two cards each to the player and
' the dealer. It then either settles blackjacks at once or calls DisplayAdvice, which stores the
' recommended action in iSuggestedChoice. Hit, Stand, Double Down and Split each count a mistake
' when they differ from that action, then deal, total the hand through AddCards and DisplayTotal,
' and call FinishDealerHand when the player is done. All card state lives in form fields shared by
' these handlers. Load reads earlier results for the lesson from the profile file, and closing the
' form appends this session's totals to it.
Imports System.IO

Public Class frmLesson1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Path of the profile history file. When it is empty, Load reads no history and SaveStats
    ''' writes nothing.
    ''' </summary>
    Dim strProfileFileName As String = ""
    Dim strProfileName As String = ""
    Dim iHand As Integer = 0
    Dim strImgFileName As String = ""
    ''' <summary>
    ''' Set in Load to the "res" folder beside the executable, with a trailing separator. DealCard
    ''' appends image file names to it, so it must be set before the first card is drawn.
    ''' </summary>
    Dim strImgFilePath As String
    ''' <summary>
    ''' Declared with 11 slots, but btnDeal replaces it each hand with 10 slots of -1. In VB, -1 Mod
    ''' 52 is -1, which matches no range in AddCards, so empty slots add nothing to a total.
    ''' </summary>
    Dim iPlayer1Cards(10) As Integer
    ''' <summary>
    ''' Cards of the second hand created by a split. Slot 0 receives the main hand's second card.
    ''' </summary>
    Dim iPlayer1sCards(10) As Integer
    ''' <summary>
    ''' Counts of cards in the main and split hands. DealCard does not update them, so every caller
    ''' raises them itself.
    ''' </summary>
    Dim iPlayer1CardCount As Integer = 0
    Dim iPlayer1sCardCount As Integer = 0
    ''' <summary>
    ''' Dealer cards. Slot 0 is the face-down card and slot 1 is the face-up card that the advice
    ''' routines read.
    ''' </summary>
    Dim iDealerCards(10) As Integer
    Dim iDealerCardCount As Integer = 0 'make global for dealer and user so it will be reset for user and dealer each hand.
    ''' <summary>
    ''' After ShuffleCards, slots 0 to 51 hold each code from 0 to 51 once, in random order.
    ''' iCurrentCard indexes the next card to draw and is raised after every draw.
    ''' </summary>
    Dim iDeck(52) As Integer
    Dim iCurrentCard As Integer = 0
    Dim iDealerCardsSum As Integer = 0
    Dim iPlayer1CardsSum As Integer = 0
    Dim iPlayer1sCardsSum As Integer = 0
    Dim iCnt As Integer
    Dim iCnt2 As Integer
    Dim bAdviceEnabled As Boolean = True
    Dim iLesson As Integer = 0
    Dim bPlayerDoubled As Boolean = False
    Dim bDealerHasBlackjack As Boolean = False
    Dim bPlayer1HasBlackjack As Boolean = False
    Dim iCurrentHand As Integer = 1 'player commonly has two hands if they split. Can also be changed to dealer (0) to reveal face down card after player stands or busts (busted player auto stands)
    ''' <summary>
    ''' Mistakes are counted per graded button click, while iHandsPlayed is counted per deal. A hand
    ''' in which the player hits twice against advice therefore adds two mistakes but only one hand.
    ''' </summary>
    Dim iMistakes As Integer = 0
    Dim iHandsPlayed As Integer = 0
    Dim strAccuracy As String = ""
    Dim iLen As Integer = 0
    Dim iLifetimeHandsPlayed As Integer = 0
    Dim iLifetimeMistakes As Integer = 0
    ''' <summary>
    ''' 0 means no graded suggestion, 1 hit, 2 stand, 3 double down, 4 split. The advice routines
    ''' set it, the button handlers compare against it, and UpdateStats clears it back to 0.
    ''' </summary>
    Dim iSuggestedChoice As Integer = 0
    Dim bTrialVersion As Boolean
    ''' <summary>
    ''' Reused while parsing history lines. Each Split call replaces it with a new array sized to
    ''' the number of fields on the line.
    ''' </summary>
    Dim strHistory(4) As String
    Dim strHistoryEntry As String = ""
    Dim lvItem As ListViewItem

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Stores the profile, lesson and trial flag for Load to use. With the parameterless
    ''' constructor these stay empty or zero, so Load reads no history, sets no lesson title, and
    ''' SaveStats writes nothing.
    ''' </summary>
    Public Sub New(ByVal strProfileFN As String, ByVal strProfileN As String, ByVal iSelectedLesson As Integer, ByVal bTrial As Boolean)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        strProfileFileName = strProfileFN
        strProfileName = strProfileN
        iLesson = iSelectedLesson
        bTrialVersion = bTrial

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    Private Sub btnDeal_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeal.Click
        Dim bBusted As Boolean = False

        ' The hand is counted as soon as it is dealt, including hands that end at once on a
        ' blackjack with no decision to grade.
        iHandsPlayed = iHandsPlayed + 1

        'reset everything for new hand
        pbPlayerCard1s.Visible = False
        pbPlayerCard2s.Visible = False
        pbPlayerCard3s.Visible = False
        pbPlayerCard4s.Visible = False
        pbPlayerCard5s.Visible = False
        pbPlayerCard6s.Visible = False
        pbPlayerCard7s.Visible = False
        pbPlayerCard8s.Visible = False
        pbPlayerCard9s.Visible = False
        pbPlayerCard10s.Visible = False
        lblPlayer1s.Visible = False

        iCurrentHand = 1
        ' Fresh arrays of ten -1 values replace last hand's cards, so leftover codes cannot leak
        ' into AddCards totals.
        iDealerCards = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1}
        iDealerCardCount = 0
        bDealerHasBlackjack = False
        iPlayer1Cards = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1}
        iPlayer1sCards = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1}
        iPlayer1CardCount = 0
        iPlayer1sCardCount = 0
        bPlayerDoubled = False
        bPlayer1HasBlackjack = False
        lblAdvice.Text = ""

        'shuffle and clear the field.
        ShuffleCards()
        ClearCards()

        'player is always dealt first followed by dealer.

        'deal card to player 1 face up
        DealCard(1, iDeck(iCurrentCard), 1, False)
        iCurrentCard = iCurrentCard + 1 'increment card since it has been used.

        'deal card to dealer face down
        DealCard(0, iDeck(iCurrentCard), 1, True)
        iCurrentCard = iCurrentCard + 1

        'deal card to player 1 face up
        DealCard(1, iDeck(iCurrentCard), 2, False)
        iCurrentCard = iCurrentCard + 1

        'deal second dealer card face up.
        DealCard(0, iDeck(iCurrentCard), 2, False)
        iCurrentCard = iCurrentCard + 1

        ' Set after dealing because DealCard leaves the counts alone. DisplayTotal reads them to
        ' recognise a two-card blackjack.
        iPlayer1CardCount = 2
        iDealerCardCount = 2

        ' These calls must run before the blackjack tests below, since they set
        ' bDealerHasBlackjack and bPlayer1HasBlackjack. Passing False keeps the dealer's total
        ' hidden unless it is a blackjack.
        DisplayTotal(0, iDealerCards, False)
        DisplayTotal(1, iPlayer1Cards, False)

        ' Enables play first. Both blackjack branches below call UpdateButtons(False), which ends
        ' the hand again and refreshes the statistics.
        UpdateButtons(True)

        If bDealerHasBlackjack = False Then
            If bPlayer1HasBlackjack = True Then
                lblAdvice.Text = "You have Blackjack!"
                ' Redraws position 1 face up from the code already stored in iDealerCards(0).
                ' DealCard writes the same code back, so the dealer total is unchanged.
                DealCard(0, iDealerCards(0), 1, False) 'turn face down card face up
                ' Restores the overlap order after the redrawn first card was brought to the
                ' front.
                pbDealerCard2.BringToFront()
                DisplayTotal(0, iDealerCards, True) 'display final dealer total
                UpdateStats()
                UpdateButtons(False)
            Else
                ' Only a hand with no blackjack on either side reaches a graded decision.
                DisplayAdvice()
            End If
        Else
            DealCard(0, iDealerCards(0), 1, False) 'turn face down card face up
            pbDealerCard2.BringToFront()
            lblAdvice.Text = "The dealer has a blackjack."
            If bPlayer1HasBlackjack = True Then
                lblAdvice.Text = lblAdvice.Text & " You also have a blackjack. This results in a push."
            End If
            UpdateStats()
            UpdateButtons(False)
        End If
    End Sub

    ''' <summary>
    ''' Draws one card image and records the code in the hand chosen by iPlayer: 0 dealer, 1 main
    ''' hand, 2 split hand. iPos is the 1-based slot. Positions outside 1 to 10 record the code but
    ''' show no picture. The code is stored even when the card is face down, so the dealer's hole
    ''' card still counts in AddCards.
    ''' </summary>
    Private Sub DealCard(ByVal iPlayer As Integer, ByVal iCard As Integer, ByVal iPos As Integer, ByVal bFaceDown As Boolean)
        If bFaceDown = True Then
            ' Every face-down card uses this one back image.
            strImgFileName = strImgFilePath + "b1fv.dat"
        Else
            ' Code 0 face up becomes 52, so its image is "52.dat". Because 52 Mod 52 is 0,
            ' AddCards still scores it as a two. A face-down card keeps its raw code.
            If iCard = 0 Then iCard = 52
            strImgFileName = strImgFilePath + iCard.ToString & ".dat"
        End If

        If iPlayer = 0 Then 'dealer
            ' Recorded before the picture is loaded. Image.FromFile throws when the file is
            ' missing, and the code is already stored when that happens.
            iDealerCards(iPos - 1) = iCard 'add card to dealer cards array
            Select Case iPos
                Case 1
                    pbDealerCard1.Image = Image.FromFile(strImgFileName)
                    pbDealerCard1.Visible = True

                    pbDealerCard1.BringToFront()
                Case 2
                    pbDealerCard2.Image = Image.FromFile(strImgFileName)
                    pbDealerCard2.Visible = True

                    pbDealerCard2.BringToFront()
                Case 3
                    pbDealerCard3.Image = Image.FromFile(strImgFileName)
                    pbDealerCard3.Visible = True

                    pbDealerCard3.BringToFront()
                Case 4
                    pbDealerCard4.Image = Image.FromFile(strImgFileName)
                    pbDealerCard4.Visible = True

                    pbDealerCard4.BringToFront()
                Case 5
                    pbDealerCard5.Image = Image.FromFile(strImgFileName)
                    pbDealerCard5.Visible = True

                    pbDealerCard5.BringToFront()
                Case 6
                    pbDealerCard6.Image = Image.FromFile(strImgFileName)
                    pbDealerCard6.Visible = True

                    pbDealerCard6.BringToFront()
                Case 7
                    pbDealerCard7.Image = Image.FromFile(strImgFileName)

                    pbDealerCard7.BringToFront()
                    pbDealerCard7.Visible = True
                Case 8
                    pbDealerCard8.Image = Image.FromFile(strImgFileName)
                    pbDealerCard8.BringToFront()
                    pbDealerCard8.Visible = True
                Case 9
                    pbDealerCard1.BringToFront()
                    pbDealerCard9.Image = Image.FromFile(strImgFileName)
                    pbDealerCard9.Visible = True
                    pbDealerCard9.BringToFront()
                Case 10
                    pbDealerCard10.Image = Image.FromFile(strImgFileName)

                    pbDealerCard10.Visible = True
                    pbDealerCard10.BringToFront()
            End Select
        End If

        If iPlayer = 1 Then 'player 1
            ' iPos is 1-based, so position 3 lands in array slot 2.
            iPlayer1Cards(iPos - 1) = iCard 'add card to player 1 array
            Select Case iPos
                Case 1
                    pbPlayerCard1.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard1.Visible = True

                    pbPlayerCard1.BringToFront()
                Case 2
                    pbPlayerCard2.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard2.Visible = True

                    pbPlayerCard2.BringToFront()
                Case 3
                    pbPlayerCard3.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard3.Visible = True

                    pbPlayerCard3.BringToFront()
                Case 4
                    pbPlayerCard4.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard4.Visible = True

                    pbPlayerCard4.BringToFront()
                Case 5
                    pbPlayerCard5.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard5.Visible = True

                    pbPlayerCard5.BringToFront()
                Case 6
                    pbPlayerCard6.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard6.Visible = True

                    pbPlayerCard6.BringToFront()
                Case 7
                    pbPlayerCard7.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard7.Visible = True

                    pbPlayerCard7.BringToFront()
                Case 8
                    pbPlayerCard8.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard8.Visible = True

                    pbPlayerCard8.BringToFront()
                Case 9
                    pbPlayerCard9.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard9.Visible = True

                    pbPlayerCard9.BringToFront()
                Case 10
                    pbPlayerCard10.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard10.Visible = True

                    pbPlayerCard10.BringToFront()
            End Select
        End If

        If iPlayer = 2 Then 'player 1s
            ' Split-hand cards go into their own array and picture boxes.
            iPlayer1sCards(iPos - 1) = iCard 'add card to player 1s array
            Select Case iPos
                Case 1
                    pbPlayerCard1s.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard1s.Visible = True

                    pbPlayerCard1s.BringToFront()
                Case 2
                    pbPlayerCard2s.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard2s.Visible = True

                    pbPlayerCard2s.BringToFront()
                Case 3
                    pbPlayerCard3s.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard3s.Visible = True

                    pbPlayerCard3s.BringToFront()
                Case 4
                    pbPlayerCard4s.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard4s.Visible = True

                    pbPlayerCard4s.BringToFront()
                Case 5
                    pbPlayerCard5s.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard5s.Visible = True

                    pbPlayerCard5s.BringToFront()
                Case 6
                    pbPlayerCard6s.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard6s.Visible = True

                    pbPlayerCard6s.BringToFront()
                Case 7
                    pbPlayerCard7s.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard7s.Visible = True

                    pbPlayerCard7s.BringToFront()
                Case 8
                    pbPlayerCard8s.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard8s.Visible = True

                    pbPlayerCard8s.BringToFront()
                Case 9
                    pbPlayerCard9s.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard9s.Visible = True

                    pbPlayerCard9s.BringToFront()
                Case 10
                    pbPlayerCard10s.Image = Image.FromFile(strImgFileName)
                    pbPlayerCard10s.Visible = True

                    pbPlayerCard10s.BringToFront()
            End Select
        End If
    End Sub

    Private Sub frmLesson1_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Appends this session's totals to the profile history whenever the form closes.
        SaveStats()
    End Sub

    Private Sub frmLesson1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim myAssembly As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()

        ' The trial note is shown only in trial mode. UpdateStats also hides the figures after ten
        ' hands in that mode.
        If bTrialVersion = True Then
            lblTrialNote.Visible = True
        Else
            lblTrialNote.Visible = False
        End If

        ' The four columns match the order in which each history row is rebuilt below: hands,
        ' mistakes, accuracy, date and time.
        lvHistory.Columns.Add("Hands Played", 130, HorizontalAlignment.Left)
        lvHistory.Columns.Add("Mistakes", 100, HorizontalAlignment.Left)
        lvHistory.Columns.Add("Accuracy", 100, HorizontalAlignment.Left)
        lvHistory.Columns.Add("Date/Time", 177, HorizontalAlignment.Left)

        ' Reads every line of the profile file. Only lines whose first field equals the current
        ' lesson label become rows and count toward the lifetime totals.
        If strProfileFileName <> "" Then
            Dim sr As StreamReader = New StreamReader(strProfileFileName)
            Do While sr.Peek <> -1
                strHistoryEntry = sr.ReadLine()
                Dim strLesson As String = ""
                If iLesson = 1 Then
                    strLesson = "Lesson 1"
                ElseIf iLesson = 2 Then
                    strLesson = "Lesson 2"
                ElseIf iLesson = 3 Then
                    strLesson = "Lesson 3"
                End If
                ' Per line, field 0 is the lesson label, field 1 the mistakes and field 2 the
                ' hands played. A fourth field, the date and time, is kept as written.
                strHistory = strHistoryEntry.Split(ChrW(161))
                If strHistory(0) = strLesson Then
                    ' Reorders the fields in place for the row. Hands move into column 0, and
                    ' accuracy replaces field 2 once it is computed. For example, "Lesson 1", "2",
                    ' "10" and a date becomes 10, 2, "80%" and the date.
                    strHistory(0) = strHistory(2)
                    ' The strings are converted to numbers implicitly. Two mistakes in ten hands
                    ' gives (1 - 0.2) * 100 = 80.
                    strAccuracy = ((1 - (strHistory(1) / strHistory(0))) * 100).ToString
                    strHistory(2) = strAccuracy
                    iLen = strAccuracy.Length
                    ' The accuracy text is cut to at most five characters, so 66.6666… is shown as
                    ' "66.66", while "80" stays "80".
                    If iLen > 5 Then iLen = 5
                    strHistory(2) = strAccuracy.Substring(0, iLen) & "%"
                    lvItem = New ListViewItem(strHistory)
                    lvHistory.Items.Add(lvItem)
                    ' Fields are added to the lifetime totals as numbers through implicit
                    ' conversion. These totals drive the lifetime accuracy below.
                    iLifetimeHandsPlayed = iLifetimeHandsPlayed + strHistory(0)
                    iLifetimeMistakes = iLifetimeMistakes + strHistory(1)
                    iCnt = iCnt + 1
                End If
            Loop
            ' This guard avoids dividing by zero when no matching history exists. In that case
            ' lifetime accuracy is shown as 100%.
            If iLifetimeHandsPlayed > 0 Then
                strAccuracy = ((1 - (iLifetimeMistakes / iLifetimeHandsPlayed)) * 100).ToString
            Else
                strAccuracy = 100
            End If
            iLen = strAccuracy.Length
            If iLen > 5 Then iLen = 5
            txtLifetimeAccuracy.Text = strAccuracy.Substring(0, iLen) & "%"
            sr.Close()
        End If

        txtMistakes.Text = "0"
        txtHandsPlayed.Text = "0"
        txtAccuracy.Text = "100%"
        ' Only Deal is enabled until a hand starts.
        UpdateButtons(False)
        ' Lesson 1 hides doubling, splitting and the strategy card. Lesson 2 shows doubling.
        ' Lesson 3 keeps every button visible.
        Select Case iLesson
            Case 1
                Me.Text = "Lesson 1 - Basic Strategy: Hit and Stand"
                btnDoubleDown.Visible = False
                btnSplit.Visible = False
                btnViewStrategyCard.Visible = False
            Case 2
                Me.Text = "Lesson 2 - Basic Strategy: Double Down"
                btnSplit.Visible = False
                btnViewStrategyCard.Visible = False
            Case 3
                Me.Text = "Lesson 3 - Basic Strategy: Splitting"

        End Select

        ' InStrRev gives the 1-based position of the last separator, and using it as the length
        ' keeps that separator. For example, "C:\App\x.exe" has its last "\" at position 7, giving
        ' "C:\App\" and then "C:\App\res\".
        strImgFilePath = myAssembly.Location.Substring(0, InStrRev(myAssembly.Location, IO.Path.DirectorySeparatorChar))
        strImgFilePath = strImgFilePath + "res" + IO.Path.DirectorySeparatorChar

        If strProfileName <> "" Then
            txtCurrentProfile.Text = strProfileName
        Else
            txtCurrentProfile.Text = "No Profile Currently Loaded"
        End If
        lblPlayer.Text = "Player 1"
        lblDealer.Text = "Dealer"

        ' This shuffle only prepares the deck. btnDeal shuffles again before each hand.
        ShuffleCards()
    End Sub

    ''' <summary>
    ''' Fills iDeck with a random permutation of 0 to 51 by rejection. Each new value is compared
    ''' with all earlier slots, and a repeat redraws the same slot.
    ''' </summary>
    Private Sub ShuffleCards()
        Dim bMatch As Boolean = False

        pbPlayerCard1.Visible = False
        lblDealer.Text = "Dealer"
        lblPlayer.Text = "Player 1"

        Randomize()
        ' iCnt is a form field shared with Load, so it is reset here before use.
        iCnt = 0
        'fills array with random numbers and prevents repeating numbers by checking each number with the previous numbers
        Do
            ' Randomize seeds Rnd from the timer. Int truncates 52 * Rnd to a value from 0 to 51,
            ' each equally likely.
            iDeck(iCnt) = CInt(Int(52 * Rnd))
            ' Compares slot iCnt with every earlier slot. The slot itself is skipped by the iCnt
            ' <> iCnt2 test.
            For iCnt2 = 0 To iCnt
                If iDeck(iCnt2) = iDeck(iCnt) And iCnt <> iCnt2 Then
                    bMatch = True
                End If
                If bMatch = True Then
                    Exit For
                End If
            Next

            ' The decrement cancels the increment below, so a duplicate is redrawn into the same
            ' slot. The loop ends only after 52 distinct values fill slots 0 to 51.
            If bMatch = True Then
                bMatch = False
                iCnt = iCnt - 1
            End If
            iCnt = iCnt + 1
        Loop Until iCnt > 51

        ' Drawing starts again from the top of the new order.
        iCurrentCard = 0
    End Sub

    ''' <summary>
    ''' Hides dealer and main-hand pictures only. btnDeal hides the split-hand pictures itself.
    ''' </summary>
    Private Sub ClearCards()
        'clear the board and reset variables
        iDealerCardsSum = 0
        iPlayer1CardsSum = 0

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
        pbPlayerCard1.Visible = False
        pbPlayerCard2.Visible = False
        pbPlayerCard3.Visible = False
        pbPlayerCard4.Visible = False
        pbPlayerCard5.Visible = False
        pbPlayerCard6.Visible = False
        pbPlayerCard7.Visible = False
        pbPlayerCard8.Visible = False
        pbPlayerCard9.Visible = False
        pbPlayerCard10.Visible = False
    End Sub

    ''' <summary>
    ''' Fills lblAdvice and iSuggestedChoice for the hand being played. Each lesson routine writes
    ''' only when one of its rules applies, so an empty label after a routine lets the next, more
    ''' basic routine try. Lesson 3 tries split first, then double, then hit or stand.
    ''' </summary>
    Sub DisplayAdvice()
        lblAdvice.Text = ""
        ' The dealer's face-up card is the second one dealt. DealCard turned code 0 into 52 when
        ' showing it, so this value lies from 1 to 52.
        Dim iDealerFaceUpCard As Integer = iDealerCards(1)
        Dim iPlayerTotal As Integer = 0
        Dim iPlayerAces As Integer = 0
        Dim bOverrideLesson1 As Boolean = False
        Dim bOverrideLesson2 As Boolean = False

        ' The total and ace count come from the hand in play. AddCards returns aces counted as 1
        ' and sets iPlayerAces by reference.
        If iCurrentHand = 2 Then
            iPlayerTotal = AddCards(iPlayer1sCards, iPlayerAces)
        ElseIf iCurrentHand = 1 Then
            iPlayerTotal = AddCards(iPlayer1Cards, iPlayerAces)
        End If

        'see if lesson 3 override lesson 1 or 2
        Select Case iLesson
            Case 1
                DisplayLessonOneAdvice(iDealerFaceUpCard, iPlayerAces, iPlayerTotal)
            Case 2
                ' Doubling and splitting advice is tried only while the main hand holds exactly
                ' two cards. This test reads the main hand's count even while the split hand is
                ' played.
                If iPlayer1CardCount = 2 Then
                    DisplayLessonTwoAdvice(iDealerFaceUpCard, iPlayerAces, iPlayerTotal)
                End If
                If lblAdvice.Text = "" Then
                    DisplayLessonOneAdvice(iDealerFaceUpCard, iPlayerAces, iPlayerTotal)
                End If
            Case 3
                If iPlayer1CardCount = 2 Then
                    DisplayLessonThreeAdvice(iDealerFaceUpCard, iPlayerAces, iPlayerTotal)
                End If
                If lblAdvice.Text = "" AndAlso iPlayer1CardCount = 2 Then
                    DisplayLessonTwoAdvice(iDealerFaceUpCard, iPlayerAces, iPlayerTotal)
                End If
                If lblAdvice.Text = "" Then
                    DisplayLessonOneAdvice(iDealerFaceUpCard, iPlayerAces, iPlayerTotal)
                End If
        End Select

        ' Reached when no rule wrote any text, for instance when iLesson matches none of the
        ' cases.
        If lblAdvice.Text = "" Then
            MsgBox("Advice is Blank!", MsgBoxStyle.OkOnly, Nothing)
        End If
    End Sub

    ''' <summary>
    ''' Only hides or shows the text. Advice is still computed and each click is still graded.
    ''' </summary>
    Private Sub chkAdviceEnabled_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAdviceEnabled.CheckedChanged
        If chkAdviceEnabled.Checked = True Then
            lblAdvice.Visible = True
        Else
            lblAdvice.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Grading happens before UpdateStats, because UpdateStats resets iSuggestedChoice to 0. A
    ''' suggestion of 0 never counts as a mistake.
    ''' </summary>
    Private Sub btnHit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHit.Click
        If iSuggestedChoice = 1 Then 'hit
            'correct option, do nothing
        ElseIf iSuggestedChoice = 2 Then 'stand
            iMistakes = iMistakes + 1
        ElseIf iSuggestedChoice = 3 Then 'double down
            iMistakes = iMistakes + 1
        ElseIf iSuggestedChoice = 4 Then 'split
            iMistakes = iMistakes + 1
        End If

        UpdateStats()

        Dim iPlayerCardCount As Integer = 0

        ' Once a card has been taken, doubling and splitting are no longer offered for this hand.
        btnDoubleDown.Enabled = False
        btnSplit.Enabled = False

        ' The old count is kept as the position of the last card, and the new card goes one slot
        ' after it. For example, a count of 2 deals into position 3 and leaves the count at 3.
        If iCurrentHand = 2 Then
            iPlayerCardCount = iPlayer1sCardCount
            iPlayer1sCardCount = iPlayer1sCardCount + 1
        ElseIf iCurrentHand = 1 Then
            iPlayerCardCount = iPlayer1CardCount
            iPlayer1CardCount = iPlayer1CardCount + 1
        End If

        ' Counts from 2 to 9 map to positions 3 to 10. Any other count deals no card, although the
        ' count above has already risen.
        Select Case iPlayerCardCount
            Case 2
                DealCard(iCurrentHand, iDeck(iCurrentCard), 3, False)

                iCurrentCard = iCurrentCard + 1
            Case 3
                DealCard(iCurrentHand, iDeck(iCurrentCard), 4, False)

                iCurrentCard = iCurrentCard + 1
            Case 4
                DealCard(iCurrentHand, iDeck(iCurrentCard), 5, False)

                iCurrentCard = iCurrentCard + 1
            Case 5
                DealCard(iCurrentHand, iDeck(iCurrentCard), 6, False)

                iCurrentCard = iCurrentCard + 1
            Case 6
                DealCard(iCurrentHand, iDeck(iCurrentCard), 7, False)

                iCurrentCard = iCurrentCard + 1
            Case 7
                DealCard(iCurrentHand, iDeck(iCurrentCard), 8, False)

                iCurrentCard = iCurrentCard + 1
            Case 8
                DealCard(iCurrentHand, iDeck(iCurrentCard), 9, False)

                iCurrentCard = iCurrentCard + 1
            Case 9
                DealCard(iCurrentHand, iDeck(iCurrentCard), 10, False)

                iCurrentCard = iCurrentCard + 1
        End Select

        If iCurrentHand = 2 Then
            ' A bust on the split hand ends the player's turn, so the dealer plays out.
            If DisplayTotal(iCurrentHand, iPlayer1sCards, False) = True Then 'true means bust
                UpdateButtons(False)
                lblAdvice.Text = "You busted."
                FinishDealerHand()
            Else
                DisplayAdvice()
            End If
        ElseIf iCurrentHand = 1 Then
            If DisplayTotal(iCurrentHand, iPlayer1Cards, False) = True Then 'true means bust
                ' When the main hand busts during a split, play moves to the split hand. That hand
                ' still holds one card, so its count goes from 1 to 2 as its second card is dealt.
                If lblPlayer1s.Visible = True Then 'player actually has a 1s till busted
                    lblAdvice.Text = "You busted."
                    iCurrentHand = 2

                    iPlayer1sCardCount = iPlayer1sCardCount + 1
                    DealCard(iCurrentHand, iDeck(iCurrentCard), iPlayer1sCardCount, False)
                    ' The split hand now has a fresh two-card start, so doubling is offered again.
                    btnDoubleDown.Enabled = True
                    iCurrentCard = iCurrentCard + 1
                    DisplayTotal(iCurrentHand, iPlayer1sCards, False)
                    DisplayAdvice()
                Else
                    ' A bust without a split ends the hand. UpdateButtons(False) also refreshes
                    ' the statistics.
                    UpdateButtons(False)
                    lblAdvice.Text = "You busted."
                    FinishDealerHand()
                End If
            Else
                DisplayAdvice()
            End If
        End If
    End Sub

    Private Sub btnStand_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnStand.Click
        ' Standing is graded against the same stored suggestion as the other buttons.
        If iSuggestedChoice = 1 Then 'hit
            iMistakes = iMistakes + 1
        ElseIf iSuggestedChoice = 2 Then 'stand
            'correct option, do nothing
        ElseIf iSuggestedChoice = 3 Then 'double down
            iMistakes = iMistakes + 1
        ElseIf iSuggestedChoice = 4 Then 'split
            iMistakes = iMistakes + 1
        End If
        UpdateStats()

        ' During a split, standing on the main hand moves play to the split hand. Standing on the
        ' split hand lets the dealer finish.
        If lblPlayer1s.Visible = True Then
            If iCurrentHand = 2 Then
                FinishDealerHand()
                UpdateButtons(False)
                lblAdvice.Text = ""
            ElseIf iCurrentHand = 1 Then
                ' The split hand gets its second card now, then advice is computed for it.
                iCurrentHand = 2
                iPlayer1sCardCount = iPlayer1sCardCount + 1
                DealCard(iCurrentHand, iDeck(iCurrentCard), iPlayer1sCardCount, False)
                iCurrentCard = iCurrentCard + 1
                DisplayTotal(iCurrentHand, iPlayer1sCards, False)
                btnDoubleDown.Enabled = True
                DisplayAdvice()
            End If
        Else
            ' Without a split, only the main hand can stand.
            If iCurrentHand = 1 Then
                FinishDealerHand()
                UpdateButtons(False)
                lblAdvice.Text = ""
            End If
        End If
    End Sub

    ''' <summary>
    ''' Reveals the hole card and draws dealer cards until the dealer rule stops. Totals from
    ''' AddCards count each ace as 1, and one ace is raised to 11 at the end when that does not pass
    ''' 21.
    ''' </summary>
    Private Sub FinishDealerHand()
        Dim iDealerAces As Integer = 0

        iDealerCardsSum = AddCards(iDealerCards, iDealerAces)

        DealCard(0, iDealerCards(0), 1, False) 'turn face down card face up
        pbDealerCard2.BringToFront()

        ' The loop draws on any hard total below 17, and with an ace on totals below 7 or from 12
        ' to 16. For example, A,6 gives 7 with an ace, so the dealer stops and shows 17. A,5 gives
        ' 6, so the dealer draws. A,9,5 gives 15, so the dealer draws.
        Do While (iDealerCardsSum < 17 And iDealerAces = 0) Or (iDealerCardsSum < 7 And iDealerAces > 0) Or (iDealerCardsSum > 11 And iDealerCardsSum < 17 And iDealerAces > 0)
            ' The new card goes one position past the dealer's count, and the count is raised
            ' after the draw.
            DealCard(0, iDeck(iCurrentCard), iDealerCardCount + 1, False)
            iDealerCardCount = iDealerCardCount + 1
            iCurrentCard = iCurrentCard + 1
            iDealerCardsSum = AddCards(iDealerCards, iDealerAces)
        Loop

        ' A total of 11 or less that holds an ace is shown with one ace worth 11. For example, A,6
        ' plus a draw of 3 gives 10 and is shown as 20.
        If iDealerCardsSum <= 11 And iDealerAces > 0 Then
            iDealerCardsSum = iDealerCardsSum + 10
        End If

        lblDealer.Text = "Dealer - " & iDealerCardsSum.ToString
    End Sub

    ''' <summary>
    ''' Scores a hand from card codes taken Mod 52. Codes 1–4 are aces worth 1, four groups in 5–20
    ''' are worth 10, 21–24 are worth 9, and so on down to 49–51 and 0, worth 2. iAces is reset and
    ''' returns the number of aces. Callers add 10 themselves when an ace is present and the sum is
    ''' 11 or less. For example, codes 3 and 7 give 11 with one ace.
    ''' </summary>
    Public Function AddCards(ByRef iCardsArray() As Integer, ByRef iAces As Integer) As Integer
        Dim x As Integer
        Dim sum As Integer
        Dim iCard As Integer = 0
        iAces = 0

        sum = 0

        For x = 0 To UBound(iCardsArray)
            ' The Mod makes 52, the face-up form of code 0, score like 0. Empty slots of -1 stay
            ' -1 and match no range.
            iCard = iCardsArray(x) Mod 52
            If iCard >= 1 And iCard <= 4 Then 'Aces
                sum += 1
                iAces += 1
            ElseIf iCard >= 5 And iCard <= 8 Then
                sum += 10
            ElseIf iCard >= 9 And iCard <= 12 Then
                sum += 10
            ElseIf iCard >= 13 And iCard <= 16 Then
                sum += 10
            ElseIf iCard >= 17 And iCard <= 20 Then
                sum += 10
            ElseIf iCard >= 21 And iCard <= 24 Then
                sum += 9
            ElseIf iCard >= 25 And iCard <= 28 Then
                sum += 8
            ElseIf iCard >= 29 And iCard <= 32 Then
                sum += 7
            ElseIf iCard >= 33 And iCard <= 36 Then
                sum += 6
            ElseIf iCard >= 37 And iCard <= 40 Then
                sum += 5
            ElseIf iCard >= 41 And iCard <= 44 Then
                sum += 4
            ElseIf iCard >= 45 And iCard <= 48 Then
                sum += 3
            ElseIf (iCard >= 49 And iCard <= 51) Or iCard = 0 Then
                sum += 2
            End If
        Next

        AddCards = sum

    End Function

    ''' <summary>
    ''' With True, play buttons are enabled, and doubling follows bPlayerDoubled while splitting
    ''' follows CanPlayerSplit. With False, the hand is over: statistics are refreshed and only Deal
    ''' stays enabled.
    ''' </summary>
    Private Sub UpdateButtons(ByVal bHandInProgress As Boolean)
        If bHandInProgress = True Then
            btnDeal.Enabled = False
            btnHit.Enabled = True
            btnStand.Enabled = True
            btnDoubleDown.Enabled = Not bPlayerDoubled
            btnSplit.Enabled = CanPlayerSplit(bHandInProgress) 'different logic for if player can split
        Else
            UpdateStats()
            btnDeal.Enabled = True
            btnHit.Enabled = False
            btnStand.Enabled = False
            btnDoubleDown.Enabled = False
            btnSplit.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' True only when the main hand's first two codes fall in the same group of four. Two
    ''' ten-valued cards from different groups, such as codes 6 and 10, are therefore not a pair.
    ''' Without a match the function returns its default, False.
    ''' </summary>
    Private Function CanPlayerSplit(ByVal bHandInProgress As Boolean) As Boolean
        'redone for more than two decks.
        If (iPlayer1Cards(0) Mod 52 >= 1 And iPlayer1Cards(0) Mod 52 <= 4) And (iPlayer1Cards(1) Mod 52 >= 1 And iPlayer1Cards(1) Mod 52 <= 4) Then 'aces
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 5 And iPlayer1Cards(0) Mod 52 <= 8) And (iPlayer1Cards(1) Mod 52 >= 5 And iPlayer1Cards(1) Mod 52 <= 8) Then
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 9 And iPlayer1Cards(0) Mod 52 <= 12) And (iPlayer1Cards(1) Mod 52 >= 9 And iPlayer1Cards(1) Mod 52 <= 12) Then
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 13 And iPlayer1Cards(0) Mod 52 <= 16) And (iPlayer1Cards(1) Mod 52 >= 13 And iPlayer1Cards(1) Mod 52 <= 16) Then
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 17 And iPlayer1Cards(0) Mod 52 <= 20) And (iPlayer1Cards(1) Mod 52 >= 17 And iPlayer1Cards(1) Mod 52 <= 20) Then
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 21 And iPlayer1Cards(0) Mod 52 <= 24) And (iPlayer1Cards(1) Mod 52 >= 21 And iPlayer1Cards(1) Mod 52 <= 24) Then
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 25 And iPlayer1Cards(0) Mod 52 <= 28) And (iPlayer1Cards(1) Mod 52 >= 25 And iPlayer1Cards(1) Mod 52 <= 28) Then
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 29 And iPlayer1Cards(0) Mod 52 <= 32) And (iPlayer1Cards(1) Mod 52 >= 29 And iPlayer1Cards(1) Mod 52 <= 32) Then
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 33 And iPlayer1Cards(0) Mod 52 <= 36) And (iPlayer1Cards(1) Mod 52 >= 33 And iPlayer1Cards(1) Mod 52 <= 36) Then
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 37 And iPlayer1Cards(0) Mod 52 <= 40) And (iPlayer1Cards(1) Mod 52 >= 37 And iPlayer1Cards(1) Mod 52 <= 40) Then
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 41 And iPlayer1Cards(0) Mod 52 <= 44) And (iPlayer1Cards(1) Mod 52 >= 41 And iPlayer1Cards(1) Mod 52 <= 44) Then
            CanPlayerSplit = True
        ElseIf (iPlayer1Cards(0) Mod 52 >= 45 And iPlayer1Cards(0) Mod 52 <= 48) And (iPlayer1Cards(1) Mod 52 >= 45 And iPlayer1Cards(1) Mod 52 <= 48) Then
            CanPlayerSplit = True
        ElseIf ((iPlayer1Cards(0) Mod 52 >= 49 And iPlayer1Cards(0) Mod 52 <= 51) Or iPlayer1Cards(0) Mod 52 = 0) And ((iPlayer1Cards(1) Mod 52 >= 49 And iPlayer1Cards(1) Mod 52 <= 51) Or iPlayer1Cards(1) Mod 52 = 0) Then
            CanPlayerSplit = True
        End If
    End Function

    ''' <summary>
    ''' Doubling is graded first. The hand then gets exactly one more card and the turn passes on.
    ''' iDealerAces here only receives the ace count that AddCards sets by reference.
    ''' </summary>
    Private Sub btnDoubleDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoubleDown.Click
        If iSuggestedChoice = 1 Then 'hit
            iMistakes = iMistakes + 1
        ElseIf iSuggestedChoice = 2 Then 'stand
            iMistakes = iMistakes + 1
        ElseIf iSuggestedChoice = 3 Then 'double down
        ElseIf iSuggestedChoice = 4 Then 'split
            iMistakes = iMistakes + 1
        End If
        UpdateStats()

        Dim iDealerAces As Integer = 0

        ' Doubling the split hand is the player's last action, so the dealer finishes.
        If iCurrentHand = 2 Then
            DealCard(iCurrentHand, iDeck(iCurrentCard), iPlayer1sCardCount + 1, False)
            iPlayer1sCardCount = iPlayer1sCardCount + 1
            iCurrentCard = iCurrentCard + 1
            iPlayer1sCardsSum = AddCards(iPlayer1sCards, iDealerAces)
            ' Passing True makes DisplayTotal show a soft total at its higher value as the final
            ' figure.
            DisplayTotal(iCurrentHand, iPlayer1sCards, True)
            FinishDealerHand()
            UpdateButtons(False)
            lblAdvice.Text = ""
        ElseIf iCurrentHand = 1 Then
            DealCard(iCurrentHand, iDeck(iCurrentCard), iPlayer1CardCount + 1, False)
            iPlayer1CardCount = iPlayer1CardCount + 1
            iCurrentCard = iCurrentCard + 1
            iPlayer1CardsSum = AddCards(iPlayer1Cards, iDealerAces)
            DisplayTotal(iCurrentHand, iPlayer1Cards, True)
            ' Doubling the main hand during a split moves play to the split hand and deals its
            ' second card.
            If lblPlayer1s.Visible = True Then
                iCurrentHand = 2
                iPlayer1sCardCount = iPlayer1sCardCount + 1
                DealCard(iCurrentHand, iDeck(iCurrentCard), iPlayer1sCardCount, False)
                iCurrentCard = iCurrentCard + 1
                DisplayTotal(iCurrentHand, iPlayer1sCards, False)
                DisplayAdvice()
            Else
                FinishDealerHand()
                UpdateButtons(False)
                lblAdvice.Text = ""
            End If
        End If

    End Sub

    ''' <summary>
    ''' Grades the split, moves the main hand's second card into the split hand, and deals a new
    ''' second card to the main hand. Aces get one card each and the hand ends at once. Other pairs
    ''' are played main hand first.
    ''' </summary>
    Private Sub btnSplit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSplit.Click
        If iSuggestedChoice = 1 Then 'hit
            iMistakes = iMistakes + 1
        ElseIf iSuggestedChoice = 2 Then 'stand
            iMistakes = iMistakes + 1
        ElseIf iSuggestedChoice = 3 Then 'double down
            iMistakes = iMistakes + 1
        ElseIf iSuggestedChoice = 4 Then 'split

        End If

        UpdateStats()

        btnSplit.Enabled = False
        lblPlayer1s.Text = "Player 1"
        lblPlayer1s.Visible = True
        ' The second card changes hands, and the main hand's slot 1 is emptied with -1 so it
        ' scores nothing until it is redealt.
        iPlayer1sCards(0) = iPlayer1Cards(1)
        iPlayer1Cards(1) = -1
        pbPlayerCard2.Visible = False 'when you split, the second card goes to the 1s hand
        ' Raw codes 1–4 are aces. DealCard only rewrites code 0 to 52, so these codes need no Mod
        ' here.
        If (iPlayer1Cards(0) >= 1 And iPlayer1Cards(0) <= 4) And (iPlayer1sCards(0) >= 1 And iPlayer1sCards(0) <= 4) Then
            'If you split a 1 and 1s, deal to both until this is satisfied.
            iCurrentHand = 1
            ' Redraws the moved card in the split hand's first position.
            DealCard(2, iPlayer1sCards(0), 1, False)
            DealCard(iCurrentHand, iDeck(iCurrentCard), 2, False)
            iCurrentCard = iCurrentCard + 1
            ' True shows each split-ace hand's final total, since no further action is allowed on
            ' it.
            DisplayTotal(iCurrentHand, iPlayer1Cards, True)

            iCurrentHand = 2
            DealCard(iCurrentHand, iDeck(iCurrentCard), 2, False)
            iCurrentCard = iCurrentCard + 1
            iPlayer1CardCount = 2
            iPlayer1sCardCount = 2
            DisplayTotal(iCurrentHand, iPlayer1sCards, True)

            ' Split aces finish the player's turn, so the dealer plays out and Deal is re-enabled.
            FinishDealerHand()
            UpdateButtons(False)
        Else
            iCurrentHand = 1
            DealCard(2, iPlayer1sCards(0), 1, False)
            DealCard(1, iDeck(iCurrentCard), 2, False)
            iCurrentCard = iCurrentCard + 1
            iPlayer1CardCount = 2
            ' The split hand keeps one card until play moves to it from Stand, Double Down or a
            ' bust on the main hand.
            iPlayer1sCardCount = 1
            DisplayTotal(iCurrentHand, iPlayer1Cards, False)
            DisplayAdvice()
        End If

    End Sub

    Private Sub btnViewStrategyCard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewStrategyCard.Click
        Dim frmSC As New frmStrategyCard
        ' The strategy card is shown modally, so the table waits until it is closed.
        frmSC.ShowDialog()
    End Sub

    ''' <summary>
    ''' Writes the label for the given hand (0 dealer, 1 main, 2 split) and returns True when that
    ''' hand's AddCards total passes 21. Soft hands show "x or x+10" while play goes on, and x+10
    ''' once bPlayerStands is True. For example, A,6 gives 7, shown as "7 or 17", or as "17" when
    ''' standing.
    ''' </summary>
    Private Function DisplayTotal(ByVal iPlayer As Integer, ByVal iCards() As Integer, ByVal bPlayerStands As Boolean) As Boolean
        'taking out of string creation for testing.
        Dim iSum As Integer = 0
        Dim iAces As Integer = 0
        Dim bPlayerBusted As Boolean = False

        iSum = AddCards(iCards, iAces)

        'display sum
        Select Case iPlayer
            Case 0 ' dealer
                ' An ace with a sum of 11 on two cards is a blackjack, such as ace plus king. This
                ' branch runs at deal time and sets the flag that btnDeal tests.
                If iAces > 0 And iSum = 11 And iDealerCardCount = 2 Then
                    lblDealer.Text = "Dealer - Blackjack"
                    bDealerHasBlackjack = True
                ElseIf iAces > 0 And iSum <= 11 Then
                    If bPlayerStands = True Then
                        lblDealer.Text = "Dealer - " & (iSum + 10).ToString
                    Else
                        ' Apart from blackjack, the dealer's total stays hidden until the player's
                        ' turn is over.
                        lblDealer.Text = "Dealer"
                    End If
                ElseIf iSum > 21 Then
                    lblDealer.Text = "Dealer - " + iSum.ToString + " Busted"
                    bPlayerBusted = True

                ElseIf bPlayerStands = True Then
                    lblDealer.Text = "Dealer - " & iSum.ToString
                Else
                    lblDealer.Text = "Dealer"
                End If
            Case 1 'player 1
                ' Main-hand blackjack needs two cards and an ace with a sum of 11. During a split
                ' the same total is shown only as 21, and no blackjack flag is set.
                If iAces > 0 And iSum = 11 And iPlayer1CardCount = 2 Then
                    If lblPlayer1s.Visible = True Then 'player actually has a 1s till busted
                        lblPlayer.Text = "Player 1 - 21"
                    Else
                        lblPlayer.Text = "Player 1 - Blackjack"
                        bPlayer1HasBlackjack = True
                    End If
                ElseIf iAces > 0 And iSum <= 11 Then
                    If bPlayerStands = True Then
                        lblPlayer.Text = "Player 1 - " & (iSum + 10).ToString
                    Else
                        ' An ace counted as 1 with a sum of 11 or less can also count as 11, so
                        ' both totals are shown.
                        lblPlayer.Text = "Player 1 - " & iSum.ToString & " or " & (iSum + 10).ToString
                    End If
                ElseIf iSum > 21 Then
                    lblPlayer.Text = "Player 1 - " + iSum.ToString + " - Busted"
                    bPlayerBusted = True
                Else
                    lblPlayer.Text = "Player 1 - " & iSum.ToString
                End If
            Case 2 'player 1s
                If iAces > 0 And iSum = 11 And iDealerCardCount = 2 Then
                    lblPlayer1s.Text = "Player 1 - 21"
                End If
                If iAces > 0 And iSum <= 11 Then
                    If bPlayerStands = True Then
                        lblPlayer1s.Text = "Player 1 - " & (iSum + 10).ToString
                    Else
                        lblPlayer1s.Text = "Player 1 - " & iSum.ToString & " or " & (iSum + 10).ToString
                    End If
                ElseIf iSum > 21 Then
                    lblPlayer1s.Text = "Player 1 - " + iSum.ToString + " - Busted"
                    bPlayerBusted = True
                Else
                    lblPlayer1s.Text = "Player1s - " & iSum.ToString
                End If
        End Select
        DisplayTotal = bPlayerBusted
    End Function

    ''' <summary>
    ''' Gives hit or stand advice by the dealer's face-up band. Codes 1–24 are ace, ten-valued and
    ''' nine; 25–32 eight and seven; 33–44 six, five and four; 45–52 three and two, where 52 is the
    ''' face-up form of 0. Nothing is written for a player blackjack.
    ''' </summary>
    Private Sub DisplayLessonOneAdvice(ByVal iFaceUpCard As Integer, ByVal iPlayerAces As Integer, ByVal iPlayerTotal As Integer)
        If bPlayer1HasBlackjack = False Then
            If iFaceUpCard >= 1 And iFaceUpCard <= 24 Then
                If iPlayerAces = 0 Then
                    lblAdvice.Text = "If the dealer is showing a 9, 10, J, Q, K, or A, you should hit if you have 16 or less and stand if you have 17 or more."
                    If iPlayerTotal <= 16 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                ElseIf iPlayerAces > 0 And iPlayerTotal > 11 Then
                    lblAdvice.Text = "If the dealer is showing a 9, 10, J, Q, K, or A, you should hit if you have 16 or less and stand if you have 17 or more."
                    If iPlayerTotal <= 16 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                End If
                ' Soft totals are compared with the ace counted as 1, so soft 18 is a total of 8.
                ' For example, against a dealer nine, A,7 (8) gets hit, while A,8 (9) gets stand.
                If iPlayerAces > 0 And iPlayerTotal <= 11 Then
                    lblAdvice.Text = "If the dealer is showing a 9, 10, J, Q, or K, you should hit if you have soft 18 or less since you can't bust, and stand on soft 19 or more."
                    If iPlayerTotal <= 8 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                End If

            ElseIf iFaceUpCard >= 25 And iFaceUpCard <= 32 Then
                If iPlayerAces = 0 Then
                    lblAdvice.Text = "If the dealer is showing a 7 or 8, you should hit if you have 16 or less and stand if you have 17 or more."
                    If iPlayerTotal <= 16 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                ElseIf iPlayerAces > 0 And iPlayerTotal > 11 Then
                    lblAdvice.Text = "If the dealer is showing a 7 or 8, you should hit if you have 16 or less and stand if you have 17 or more."
                    If iPlayerTotal <= 16 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                End If
                If iPlayerAces > 0 And iPlayerTotal <= 11 Then
                    lblAdvice.Text = "If the dealer is showing a 7 or 8, you should hit if you have soft 17 or less since you can't bust, and stand if you have soft 18 or more."
                    ' Here soft 17 is a total of 7. A,6 gets hit, while A,7 gets stand.
                    If iPlayerTotal <= 7 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                End If
            ElseIf iFaceUpCard >= 33 And iFaceUpCard <= 44 Then
                If iPlayerAces = 0 Then
                    lblAdvice.Text = "If the dealer is showing a 4, 5, or 6, you should hit if you have 11 or less, and stand if you have 12 or more."
                    If iPlayerTotal <= 11 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                ElseIf iPlayerAces > 0 And iPlayerTotal > 11 Then
                    lblAdvice.Text = "If the dealer is showing a 4, 5, or 6, you should hit if you have 11 or less, and stand if you have 12 or more."
                    If iPlayerTotal <= 11 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                End If
                If iPlayerAces > 0 And iPlayerTotal <= 11 Then
                    lblAdvice.Text = "If the dealer is showing a 4, 5, or 6, you should hit if you have soft 17 or less since you can't bust, and stand if you have soft 18 or more."
                    If iPlayerTotal <= 7 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                End If
            ElseIf iFaceUpCard >= 45 And iFaceUpCard <= 52 Then
                If iPlayerAces = 0 Then
                    lblAdvice.Text = "If the dealer is showing a 2 or 3, you should hit if you have 12 or less, and stand if you have 13 or more."
                    ' Against a three or two, a hard 12 gets hit, while 13 or more gets stand.
                    If iPlayerTotal <= 12 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                ElseIf iPlayerAces > 0 And iPlayerTotal > 11 Then
                    lblAdvice.Text = "If the dealer is showing a 2 or 3, you should hit if you have 12 or less, and stand if you have 13 or more."
                    If iPlayerTotal <= 12 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                End If
                If iPlayerAces > 0 And iPlayerTotal <= 11 Then
                    lblAdvice.Text = "If the dealer is showing a 2 or 3, you should hit if you have soft 17 or less since you can't bust, and stand if you have soft 18 or more."
                    If iPlayerTotal <= 7 Then
                        iSuggestedChoice = 1 'hit is the correct option
                    Else
                        iSuggestedChoice = 2 'stand is the correct option
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Suggests doubling only when a rule matches, and otherwise leaves the label empty so the
    ''' lesson-one rules apply. Its bands differ from lesson one. A face-up ace (codes 1–4) matches
    ''' no band, so doubling is never suggested against it.
    ''' </summary>
    Private Sub DisplayLessonTwoAdvice(ByVal iFaceUpCard As Integer, ByVal iPlayerAces As Integer, ByVal iPlayerTotal As Integer)
        If iFaceUpCard >= 5 And iFaceUpCard <= 20 Then
            If iPlayerTotal = 11 And iPlayerAces = 0 Then
                lblAdvice.Text = "If the dealer is showing a 10, J, Q, or K you should double only if you have 11."
                iSuggestedChoice = 3
            End If
        ElseIf iFaceUpCard >= 21 And iFaceUpCard <= 32 Then
            If (iPlayerTotal = 10 Or iPlayerTotal = 11) And iPlayerAces = 0 Then
                lblAdvice.Text = "If the dealer is showing a 7, 8, or 9, you should double only if you have 10 or 11."
                iSuggestedChoice = 3
            End If
        ElseIf iFaceUpCard >= 33 And iFaceUpCard <= 40 Then
            If (iPlayerTotal >= 9 And iPlayerTotal <= 11) And iPlayerAces = 0 Then
                lblAdvice.Text = "If the dealer is showing a 5 or 6, you should double if you have 9, 10, 11 or soft 13 through soft 18."
                iSuggestedChoice = 3
            ElseIf iPlayerAces > 0 And (iPlayerTotal >= 3 And iPlayerTotal <= 8) Then
                lblAdvice.Text = "If the dealer is showing a 5 or 6, you should double if you have 9, 10, 11 or soft 13 through soft 18."
                iSuggestedChoice = 3
            End If
        ElseIf iFaceUpCard >= 41 And iFaceUpCard <= 44 Then
            If (iPlayerTotal >= 9 And iPlayerTotal <= 11) And iPlayerAces = 0 Then
                lblAdvice.Text = "If the dealer is showing a 4, you should double if you have 9, 10, 11 or soft 15 through soft 18."
                iSuggestedChoice = 3
            ElseIf iPlayerAces > 0 And (iPlayerTotal >= 5 And iPlayerTotal <= 8) Then
                lblAdvice.Text = "If the dealer is showing a 4, you should double if you have 9, 10, 11 or soft 15 through soft 18."
                iSuggestedChoice = 3
            End If
        ElseIf iFaceUpCard >= 45 And iFaceUpCard <= 48 Then
            If (iPlayerTotal >= 9 And iPlayerTotal <= 11) And iPlayerAces = 0 Then
                lblAdvice.Text = "If the dealer is showing a 3, you should double if you have 9, 10, 11 or soft 17 or soft 18."
                iSuggestedChoice = 3
            ElseIf iPlayerAces > 0 And (iPlayerTotal >= 7 And iPlayerTotal <= 8) Then
                lblAdvice.Text = "If the dealer is showing a 3, you should double if you have 9, 10, 11 or soft 17 or soft 18."
                iSuggestedChoice = 3
            End If
        ElseIf iFaceUpCard >= 49 And iFaceUpCard <= 52 Then
            If (iPlayerTotal = 10 Or iPlayerTotal = 11) And iPlayerAces = 0 Then
                lblAdvice.Text = "If the dealer is showing a 2, you should double only if you have 10 or 11."
                iSuggestedChoice = 3
            End If
        End If
    End Sub

    ''' <summary>
    ''' Suggests splitting only for a pair that CanPlayerSplit accepts. Because a pair's two cards
    ''' share a rank group, its total names the pair: 2 is aces (each counted 1), 12 sixes, 14
    ''' sevens, 16 eights and 18 nines.
    ''' </summary>
    Private Sub DisplayLessonThreeAdvice(ByVal iFaceUpCard As Integer, ByVal iPlayerAces As Integer, ByVal iPlayerTotal As Integer)
        If CanPlayerSplit(True) = True Then
            ' Codes 1–20 cover a dealer ace or ten-valued card. Against these, only eights and
            ' aces are split.
            If iFaceUpCard >= 1 And iFaceUpCard <= 20 Then
                If iPlayerTotal = 2 Or iPlayerTotal = 16 Then
                    '8's. 16 = 10 also, but taking that into account. 2 is Ace's
                    lblAdvice.Text = "If the dealer is showing a 10, J, Q, K, or Ace, you should split if you have Eights or Aces."
                    iSuggestedChoice = 4
                End If
            ElseIf iFaceUpCard >= 21 And iFaceUpCard <= 28 Then
                If iPlayerTotal = 16 Or iPlayerTotal = 18 Or iPlayerTotal = 2 Then
                    '8's or 9's
                    lblAdvice.Text = "If the dealer is showing an 8 or 9, you should split if you have Eights, Nines, or Aces."
                    iSuggestedChoice = 4
                End If
            ElseIf iFaceUpCard >= 29 And iFaceUpCard <= 32 Then
                If iPlayerTotal = 14 Or iPlayerTotal = 16 Or iPlayerTotal = 18 Or iPlayerTotal = 2 Then
                    '7's, 8's, 9's, or aces
                    lblAdvice.Text = "If the dealer is showing a 7 you should split if you have Sevens, Eights, Nines, or Aces."
                    iSuggestedChoice = 4
                End If
            ElseIf iFaceUpCard >= 33 And iFaceUpCard <= 48 Then
                If iPlayerTotal = 12 Or iPlayerTotal = 14 Or iPlayerTotal = 16 Or iPlayerTotal = 18 Or iPlayerTotal = 2 Then
                    '6's, 7's, 8's, 9's, aces
                    lblAdvice.Text = "If the dealer is showing a 3, 4, 5, or 6, you should split if you have Sixes, Sevens, Eights, Nines, or Aces."
                    iSuggestedChoice = 4
                End If
            ElseIf iFaceUpCard >= 49 And iFaceUpCard <= 52 Then
                If iPlayerTotal = 14 Or iPlayerTotal = 16 Or iPlayerTotal = 18 Or iPlayerTotal = 2 Then
                    '7's, 8's, 9's, or aces
                    lblAdvice.Text = "If the dealer is showing a 2 you should split if you have Sevens, Eights, Nines, or Aces."
                    iSuggestedChoice = 4
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Refreshes the session figures. Every graded click and every hand end calls it, and clearing
    ''' iSuggestedChoice here means the same suggestion cannot be graded twice. Accuracy is (1 -
    ''' mistakes / hands) * 100 cut to five characters. For example, 1 mistake in 4 hands shows
    ''' "75%".
    ''' </summary>
    Private Sub UpdateStats()
        'set some labels
        If iHandsPlayed > 0 Then
            ' Outside trial mode the figures are always shown. In trial mode they are shown only
            ' for the first ten hands and read "Trial" after that.
            If bTrialVersion = False Or (bTrialVersion = True And iHandsPlayed <= 10) Then
                txtHandsPlayed.Text = iHandsPlayed.ToString()
                txtMistakes.Text = iMistakes.ToString()
                strAccuracy = ((1 - (iMistakes / iHandsPlayed)) * 100).ToString
                iLen = strAccuracy.Length
                If iLen > 5 Then iLen = 5
                txtAccuracy.Text = strAccuracy.Substring(0, iLen) & "%"
                iSuggestedChoice = 0
            Else
                txtHandsPlayed.Text = "Trial"
                txtMistakes.Text = "Trial"
                txtAccuracy.Text = "Trial"
            End If
        Else
            ' Before any deal, iHandsPlayed is 0, so accuracy is fixed at 100% instead of dividing
            ' by zero.
            txtHandsPlayed.Text = iHandsPlayed.ToString()
            txtMistakes.Text = iMistakes.ToString()
            txtAccuracy.Text = "100%"
        End If

    End Sub

    ''' <summary>
    ''' Appends one line per session to the profile file: lesson label, mistakes, hands played and
    ''' current date and time, joined by "¡". Nothing is written without a profile, in trial mode,
    ''' or when no hand was dealt.
    ''' </summary>
    Private Sub SaveStats()
        Dim sw As StreamWriter
        Dim strOutput As String = ""

        If strProfileFileName <> "" And bTrialVersion = False And iHandsPlayed > 0 Then
            If iLesson = 1 Then
                strOutput = "Lesson 1¡" & iMistakes.ToString() & "¡" & iHandsPlayed.ToString() & "¡" & Date.Now
            ElseIf iLesson = 2 Then
                strOutput = "Lesson 2¡" & iMistakes.ToString() & "¡" & iHandsPlayed.ToString() & "¡" & Date.Now
            ElseIf iLesson = 3 Then
                strOutput = "Lesson 3¡" & iMistakes.ToString() & "¡" & iHandsPlayed.ToString() & "¡" & Date.Now
            End If
            ' True opens the file for appending, so earlier sessions stay in the file and Load
            ' lists them all.
            sw = New StreamWriter(strProfileFileName, True)
            sw.WriteLine(strOutput)
            sw.Flush()
            sw.Close()
        End If
    End Sub

End Class
