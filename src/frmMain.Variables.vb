Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'General Variables
    '---------------------------------------------------------------------------------
    Dim bDebugMode As Boolean = False 'Default is false.
    Dim bTrialVersion As Boolean = True 'Trial version as opposed to registered version.

    'Blackjack (21) Variables
    '---------------------------------------------------------------------------------
    Dim iDealOptions As Integer = 1
    Dim iCardDelay As Integer = 100
    ''' <summary>
    ''' Cash and both bets below are Doubles, so any code that copies one into an Integer must
    ''' convert it.
    ''' </summary>
    Dim dCash As Double = 100
    Dim dBet1 As Double = 0
    Dim dBet2 As Double = 0

    'Table Variables
    '---------------------------------------------------------------------------------
    Dim iTableMin As Integer = 5
    Dim iTableMax As Integer = 100

    'Setting All Cards To A Non-Card Value
    '---------------------------------------------------------------------------------
    Dim iNumberOfDecks As Integer = 1 'Number of decks

    Dim iCurrentCard As Integer = 0 'Current card in deck/shoe
    ''' <summary>
    ''' An upper bound of 52 gives 53 slots, indexes 0 through 52, whatever iNumberOfDecks is set
    ''' to.
    ''' </summary>
    Dim iDeck(52) As Integer 'Shuffled Deck/Shoe
    ''' <summary>
    ''' Each hand has ten slots, one for each of the ten picture boxes per hand, and -1 marks a slot
    ''' that holds no card.
    ''' </summary>
    Dim iDealerCards() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1} 'Dealer Cards
    Dim iDealerCardCount As Integer = 0
    Dim iDealerFaceDownCardCount As Integer = 0

    Dim iPlayer1Cards() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1} 'Current Player Original Cards
    ''' <summary>
    ''' This holds Player 1's second hand after a split. It keeps its own count, sum, ace count and
    ''' doubled flag apart from the original hand.
    ''' </summary>
    Dim iPlayer1sCards() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1} 'Current Player Split Hand Cards
    Dim iPlayer2Cards() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1} 'Player 2 Cards
    Dim iPlayer3Cards() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1} 'Player 3 Cards
    Dim iPlayer4Cards() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1} 'Player 4 Cards
    Dim iPlayer5Cards() As Integer = {-1, -1, -1, -1, -1, -1, -1, -1, -1, -1} 'Player 5 Cards

    Dim iPlayer1CardCount As Integer = 0
    Dim iPlayer1sCardCount As Integer = 0
    Dim iPlayer2CardCount As Integer = 0
    Dim iPlayer3CardCount As Integer = 0
    Dim iPlayer4CardCount As Integer = 0
    Dim iPlayer5CardCount As Integer = 0
    Dim iPlayer2FaceDownCardCount As Integer = 0
    Dim iPlayer3FaceDownCardCount As Integer = 0
    Dim iPlayer4FaceDownCardCount As Integer = 0
    Dim iPlayer5FaceDownCardCount As Integer = 0

    'Counting Variables
    '---------------------------------------------------------------------------------
    Dim iCnt As Integer = 0 'iCnt Variable For For-Next Loops
    ''' <summary>
    ''' These counters are form fields, not locals. A method that loops on one of them must not call
    ''' another method that loops on the same one, or the outer loop's position is overwritten.
    ''' </summary>
    Dim iPos As Integer = 0 'Position of current object in For-Next loop
    Dim iCnt2 As Integer = 0 'iCnt2 For 2nd FORs.
    Dim bDup As Boolean = False
    Dim iCurrentCount As Integer = 0
    Dim strFilePath As String = ""
    Dim strImgFilePath As String = ""
    Dim strImgFileName As String = ""
    Dim dShoeLeft As Double = 0 'Decimal allows for loose decks.

    'Visibility Variables
    '---------------------------------------------------------------------------------
    Dim bRunningCountVisible As Boolean = False
    Dim bTrueCountVisible As Boolean = False
    Dim bDecksRemainingVisible As Boolean = False
    Dim bShoeRemainingVisible As Boolean = False
    Dim bDeckVisible As Boolean = False

    'Individual Figures/Sums
    '---------------------------------------------------------------------------------
    Dim iDealerCardsSum As Integer = 0
    Dim iPlayer1CardsSum As Integer = 0
    Dim iPlayer1sCardsSum As Integer = 0
    Dim iPlayer2CardsSum As Integer = 0
    Dim iPlayer3CardsSum As Integer = 0
    Dim iPlayer4CardsSum As Integer = 0
    Dim iPlayer5CardsSum As Integer = 0
    Dim iCardsSum As Integer = 0

    Dim iDealerAces As Integer = 0
    Dim iPlayer1Aces As Integer = 0
    Dim iPlayer1sAces As Integer = 0

    Dim iPlayer2Aces As Integer = 0
    Dim iPlayer3Aces As Integer = 0
    Dim iPlayer4Aces As Integer = 0
    Dim iPlayer5Aces As Integer = 0

    Dim iPlayers As Integer = 1
    Dim bPlayer1Split As Boolean = False 'If Player1's cards are split.
    Dim bPlayer1Doubled As Boolean = False 'If Player1's bet is doubled.
    Dim bPlayer1sDoubled As Boolean = False
    Dim iPlayer1CurrentHand As Integer = 1

    Dim strProfileName As String = ""
    Dim strProfileFileName As String = ""

    Dim bPlayer1Stands As Boolean = False
    Dim iPlayerInsurance As Integer = -1

    Dim iHandsPlayed As Integer = 0
    Dim iHandsWon As Integer = 0
    Dim iHandsLost As Integer = 0
    Dim iHandsPushed As Integer = 0
    Dim iDealerBlackjacks As Integer = 0
    Dim iPlayerBlackjacks As Integer = 0
    Dim iDealerBusts As Integer = 0
    Dim iPlayerBusts As Integer = 0
    Dim dSessionTotalBet As Double = 0.0
    Dim dSessionGainOrLoss As Double = 0.0
    ''' <summary>
    ''' Field initializers run in declaration order, so dCash is already 100 here. Moving this line
    ''' above dCash would make the buy-in 0. CInt rounds to the nearest integer, with halves going
    ''' to the even number.
    ''' </summary>
    Dim iSessionBuyIn As Integer = CInt(dCash)

    Dim bSessionStatsVisible As Boolean = True
    Dim strFileAFilename As String = "Demo.bjltc"

    Dim bOpponentsHandsFaceDown As Boolean = False


#Region " Windows Form Designer generated code "

    Public Sub New()
        ' Every control field below stays Nothing until InitializeComponent runs, so nothing in
        ' this constructor may touch a control before that call.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The component list is released only when Dispose is called explicitly, not from the
        ' finalizer. The base class is always disposed either way.
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub


    'Required by the Windows Form Designer

#End Region
End Class
