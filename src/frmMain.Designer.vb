Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.txtChips = New System.Windows.Forms.TextBox
        Me.lblChips = New System.Windows.Forms.Label
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuFile = New System.Windows.Forms.MenuItem
        Me.mnuCreateProfile = New System.Windows.Forms.MenuItem
        Me.mnuLoadProfile = New System.Windows.Forms.MenuItem
        Me.mnuCloseProfile = New System.Windows.Forms.MenuItem
        Me.mnuSep = New System.Windows.Forms.MenuItem
        Me.mnuFileExit = New System.Windows.Forms.MenuItem
        Me.mnuView = New System.Windows.Forms.MenuItem
        Me.mnuOpponentsHands = New System.Windows.Forms.MenuItem
        Me.MenuItem3 = New System.Windows.Forms.MenuItem
        Me.mnuStrategyCard = New System.Windows.Forms.MenuItem
        Me.mnuStatistics = New System.Windows.Forms.MenuItem
        Me.mnuViewSessionStatistics = New System.Windows.Forms.MenuItem
        Me.mnuSep2 = New System.Windows.Forms.MenuItem
        Me.mnuViewRunningCount = New System.Windows.Forms.MenuItem
        Me.mnuViewTrueCount = New System.Windows.Forms.MenuItem
        Me.MenuItem1 = New System.Windows.Forms.MenuItem
        Me.mnuViewDecksRemaining = New System.Windows.Forms.MenuItem
        Me.mnuViewShoeRemaining = New System.Windows.Forms.MenuItem
        Me.mnuViewDeck = New System.Windows.Forms.MenuItem
        Me.mnuTools = New System.Windows.Forms.MenuItem
        Me.mnuLessonsLesson1 = New System.Windows.Forms.MenuItem
        Me.mnuLessonsLesson2 = New System.Windows.Forms.MenuItem
        Me.mnuLessonsLesson3 = New System.Windows.Forms.MenuItem
        Me.mnuSep3 = New System.Windows.Forms.MenuItem
        Me.mnuLessonsLesson4 = New System.Windows.Forms.MenuItem
        Me.mnuLessonsLesson5 = New System.Windows.Forms.MenuItem
        Me.mnuLessonsLesson6 = New System.Windows.Forms.MenuItem
        Me.mnuLessonsLesson7 = New System.Windows.Forms.MenuItem
        Me.mnuLessonsLesson8 = New System.Windows.Forms.MenuItem
        Me.mnuLessonsLesson9 = New System.Windows.Forms.MenuItem
        Me.mnuOptions = New System.Windows.Forms.MenuItem
        Me.mnuPurchaseOnline = New System.Windows.Forms.MenuItem
        Me.mnuDebugOptions = New System.Windows.Forms.MenuItem
        Me.mnuDealerAceUpNoBJ = New System.Windows.Forms.MenuItem
        Me.mnuDealerAceUpBJ = New System.Windows.Forms.MenuItem
        Me.mnuPlayerPair = New System.Windows.Forms.MenuItem
        Me.mnuNormalShuffle = New System.Windows.Forms.MenuItem
        Me.mnuTableLimit = New System.Windows.Forms.MenuItem
        Me.mnuTableLimit5 = New System.Windows.Forms.MenuItem
        Me.mnuTableLimit10 = New System.Windows.Forms.MenuItem
        Me.mnuTableLimit25 = New System.Windows.Forms.MenuItem
        Me.mnuTableLimit100 = New System.Windows.Forms.MenuItem
        Me.mnuTableLimit500 = New System.Windows.Forms.MenuItem
        Me.mnuBuyIn = New System.Windows.Forms.MenuItem
        Me.mnuBuyIn100 = New System.Windows.Forms.MenuItem
        Me.mnuBuyIn200 = New System.Windows.Forms.MenuItem
        Me.mnuBuyIn300 = New System.Windows.Forms.MenuItem
        Me.mnuBuyIn400 = New System.Windows.Forms.MenuItem
        Me.mnuBuyIn500 = New System.Windows.Forms.MenuItem
        Me.txtBet1 = New System.Windows.Forms.TextBox
        Me.btnBetMore = New System.Windows.Forms.Button
        Me.btnBetLess = New System.Windows.Forms.Button
        Me.btnShuffle = New System.Windows.Forms.Button
        Me.lblNumDecks = New System.Windows.Forms.Label
        Me.txtNumDecks = New System.Windows.Forms.TextBox
        Me.btnAddDeck = New System.Windows.Forms.Button
        Me.BtnSubtractDeck = New System.Windows.Forms.Button
        Me.txtCurrentCard = New System.Windows.Forms.TextBox
        Me.lblCurrentCard = New System.Windows.Forms.Label
        Me.pbDealerCard1 = New System.Windows.Forms.PictureBox
        Me.txtRunningCount = New System.Windows.Forms.TextBox
        Me.lblRunningCount = New System.Windows.Forms.Label
        Me.pbDealerCard2 = New System.Windows.Forms.PictureBox
        Me.btnDeal = New System.Windows.Forms.Button
        Me.pbPlayer1Card1 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card2a = New System.Windows.Forms.PictureBox
        Me.lblDealer = New System.Windows.Forms.Label
        Me.lblPlayer1 = New System.Windows.Forms.Label
        Me.txtDeck = New System.Windows.Forms.TextBox
        Me.btnHit = New System.Windows.Forms.Button
        Me.pbDealerCard3 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card3a = New System.Windows.Forms.PictureBox
        Me.pbDealerCard4 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard5 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card4 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card5a = New System.Windows.Forms.PictureBox
        Me.lblTrueCount = New System.Windows.Forms.Label
        Me.txtTrueCount = New System.Windows.Forms.TextBox
        Me.lblShoeRemaining = New System.Windows.Forms.Label
        Me.txtShoeRemaining = New System.Windows.Forms.TextBox
        Me.txtDecksRemaining = New System.Windows.Forms.TextBox
        Me.lblDecksRemaining = New System.Windows.Forms.Label
        Me.pbDealerCard6 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard7 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard8 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard9 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard10 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card6 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card7 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card8 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card9 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card10a = New System.Windows.Forms.PictureBox
        Me.btnStand = New System.Windows.Forms.Button
        Me.pbPlayer2Card10 = New System.Windows.Forms.PictureBox
        Me.pbPlayer2Card9 = New System.Windows.Forms.PictureBox
        Me.pbPlayer2Card8 = New System.Windows.Forms.PictureBox
        Me.pbPlayer2Card7 = New System.Windows.Forms.PictureBox
        Me.pbPlayer2Card6 = New System.Windows.Forms.PictureBox
        Me.pbPlayer2Card5 = New System.Windows.Forms.PictureBox
        Me.pbPlayer2Card4 = New System.Windows.Forms.PictureBox
        Me.pbPlayer2Card3 = New System.Windows.Forms.PictureBox
        Me.lblPlayer2 = New System.Windows.Forms.Label
        Me.pbPlayer2Card2 = New System.Windows.Forms.PictureBox
        Me.pbPlayer2Card1 = New System.Windows.Forms.PictureBox
        Me.btnDoubleDown = New System.Windows.Forms.Button
        Me.btnSplit = New System.Windows.Forms.Button
        Me.pb1Chip = New System.Windows.Forms.PictureBox
        Me.pb5Chip = New System.Windows.Forms.PictureBox
        Me.pb25Chip = New System.Windows.Forms.PictureBox
        Me.pb100Chip = New System.Windows.Forms.PictureBox
        Me.pb500Chip = New System.Windows.Forms.PictureBox
        Me.lblPlayers = New System.Windows.Forms.Label
        Me.txtPlayers = New System.Windows.Forms.TextBox
        Me.btnMorePlayers = New System.Windows.Forms.Button
        Me.btnLessPlayers = New System.Windows.Forms.Button
        Me.pbPlayer1Card5 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card10 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card2 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1Card3 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1sCard10 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1sCard9 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1sCard8 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1sCard7 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1sCard6 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1sCard5 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1sCard4 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1sCard3 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1sCard2 = New System.Windows.Forms.PictureBox
        Me.pbPlayer1sCard1 = New System.Windows.Forms.PictureBox
        Me.lblPlayer1s = New System.Windows.Forms.Label
        Me.txtBet2 = New System.Windows.Forms.TextBox
        Me.btnNewGame = New System.Windows.Forms.Button
        Me.lblPlayer1sResults = New System.Windows.Forms.Label
        Me.lblPlayer1Results = New System.Windows.Forms.Label
        Me.lblPlayer3 = New System.Windows.Forms.Label
        Me.lblPlayer4 = New System.Windows.Forms.Label
        Me.lblPlayer5 = New System.Windows.Forms.Label
        Me.pbPlayer3Card10 = New System.Windows.Forms.PictureBox
        Me.pbPlayer3Card9 = New System.Windows.Forms.PictureBox
        Me.pbPlayer3Card8 = New System.Windows.Forms.PictureBox
        Me.pbPlayer3Card7 = New System.Windows.Forms.PictureBox
        Me.pbPlayer3Card6 = New System.Windows.Forms.PictureBox
        Me.pbPlayer3Card5 = New System.Windows.Forms.PictureBox
        Me.pbPlayer3Card4 = New System.Windows.Forms.PictureBox
        Me.pbPlayer3Card3 = New System.Windows.Forms.PictureBox
        Me.pbPlayer3Card2 = New System.Windows.Forms.PictureBox
        Me.pbPlayer3Card1 = New System.Windows.Forms.PictureBox
        Me.pbPlayer4Card10 = New System.Windows.Forms.PictureBox
        Me.pbPlayer4Card9 = New System.Windows.Forms.PictureBox
        Me.pbPlayer4Card8 = New System.Windows.Forms.PictureBox
        Me.pbPlayer4Card7 = New System.Windows.Forms.PictureBox
        Me.pbPlayer4Card6 = New System.Windows.Forms.PictureBox
        Me.pbPlayer4Card5 = New System.Windows.Forms.PictureBox
        Me.pbPlayer4Card4 = New System.Windows.Forms.PictureBox
        Me.pbPlayer4Card3 = New System.Windows.Forms.PictureBox
        Me.pbPlayer4Card2 = New System.Windows.Forms.PictureBox
        Me.pbPlayer4Card1 = New System.Windows.Forms.PictureBox
        Me.pbPlayer5Card10 = New System.Windows.Forms.PictureBox
        Me.pbPlayer5Card9 = New System.Windows.Forms.PictureBox
        Me.pbPlayer5Card8 = New System.Windows.Forms.PictureBox
        Me.pbPlayer5Card7 = New System.Windows.Forms.PictureBox
        Me.pbPlayer5Card6 = New System.Windows.Forms.PictureBox
        Me.pbPlayer5Card5 = New System.Windows.Forms.PictureBox
        Me.pbPlayer5Card4 = New System.Windows.Forms.PictureBox
        Me.pbPlayer5Card3 = New System.Windows.Forms.PictureBox
        Me.pbPlayer5Card2 = New System.Windows.Forms.PictureBox
        Me.pbPlayer5Card1 = New System.Windows.Forms.PictureBox
        Me.lblCurrentProfile = New System.Windows.Forms.Label
        Me.txtCurrentProfile = New System.Windows.Forms.TextBox
        Me.trkDealerSpeed = New System.Windows.Forms.TrackBar
        Me.lblDealerSpeed = New System.Windows.Forms.Label
        Me.lblFast = New System.Windows.Forms.Label
        Me.lblSlow = New System.Windows.Forms.Label
        Me.lblHandsPlayedLabel = New System.Windows.Forms.Label
        Me.lblHandsWonLabel = New System.Windows.Forms.Label
        Me.lblHandsLostLabel = New System.Windows.Forms.Label
        Me.lblHandsPushedLabel = New System.Windows.Forms.Label
        Me.lblTotalBetLabel = New System.Windows.Forms.Label
        Me.lblGainLossLabel = New System.Windows.Forms.Label
        Me.lblHandsPlayed = New System.Windows.Forms.Label
        Me.lblHandsWon = New System.Windows.Forms.Label
        Me.lblHandsLost = New System.Windows.Forms.Label
        Me.lblHandsPushed = New System.Windows.Forms.Label
        Me.lblTotalBet = New System.Windows.Forms.Label
        Me.lblGainLoss = New System.Windows.Forms.Label
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblTableLimit = New System.Windows.Forms.Label
        Me.lblPlayerBlackjacksLabel = New System.Windows.Forms.Label
        Me.lblDealerBlackjacksLabel = New System.Windows.Forms.Label
        Me.lblPlayerBustsLabel = New System.Windows.Forms.Label
        Me.lblDealerBustsLabel = New System.Windows.Forms.Label
        Me.lblPlayerBlackjacks = New System.Windows.Forms.Label
        Me.lblDealerBlackjacks = New System.Windows.Forms.Label
        Me.lblPlayerBusts = New System.Windows.Forms.Label
        Me.lblDealerBusts = New System.Windows.Forms.Label
        Me.lblPlaceYourBet = New System.Windows.Forms.Label
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.pnlSessionStats = New System.Windows.Forms.Panel
        CType(Me.pbDealerCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card2a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card3a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card5a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card10a, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer2Card10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer2Card9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer2Card8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer2Card7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer2Card6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer2Card5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer2Card4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer2Card3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer2Card2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer2Card1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb1Chip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb5Chip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb25Chip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb100Chip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pb500Chip, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1Card3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1sCard10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1sCard9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1sCard8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1sCard7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1sCard6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1sCard5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1sCard4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1sCard3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1sCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer1sCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer3Card10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer3Card9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer3Card8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer3Card7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer3Card6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer3Card5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer3Card4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer3Card3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer3Card2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer3Card1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer4Card10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer4Card9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer4Card8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer4Card7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer4Card6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer4Card5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer4Card4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer4Card3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer4Card2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer4Card1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer5Card10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer5Card9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer5Card8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer5Card7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer5Card6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer5Card5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer5Card4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer5Card3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer5Card2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayer5Card1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.trkDealerSpeed, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlSessionStats.SuspendLayout()
        Me.SuspendLayout()
        '
        'txtChips
        '
        Me.txtChips.BackColor = System.Drawing.Color.White
        Me.txtChips.Location = New System.Drawing.Point(72, 528)
        Me.txtChips.Name = "txtChips"
        Me.txtChips.ReadOnly = True
        Me.txtChips.Size = New System.Drawing.Size(88, 20)
        Me.txtChips.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.txtChips, "Your current amount of chips")
        '
        'lblChips
        '
        Me.lblChips.BackColor = System.Drawing.Color.Transparent
        Me.lblChips.Location = New System.Drawing.Point(24, 528)
        Me.lblChips.Name = "lblChips"
        Me.lblChips.Size = New System.Drawing.Size(40, 23)
        Me.lblChips.TabIndex = 1
        Me.lblChips.Text = "Chips"
        Me.lblChips.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuFile, Me.mnuView, Me.mnuTools, Me.mnuOptions, Me.mnuTableLimit, Me.mnuBuyIn})
        '
        'mnuFile
        '
        Me.mnuFile.Index = 0
        Me.mnuFile.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuCreateProfile, Me.mnuLoadProfile, Me.mnuCloseProfile, Me.mnuSep, Me.mnuFileExit})
        Me.mnuFile.Text = "&File"
        '
        'mnuCreateProfile
        '
        Me.mnuCreateProfile.Index = 0
        Me.mnuCreateProfile.Text = "Create Profile"
        '
        'mnuLoadProfile
        '
        Me.mnuLoadProfile.Index = 1
        Me.mnuLoadProfile.Text = "Load Profile"
        '
        'mnuCloseProfile
        '
        Me.mnuCloseProfile.Enabled = False
        Me.mnuCloseProfile.Index = 2
        Me.mnuCloseProfile.Text = "Close Profile"
        '
        'mnuSep
        '
        Me.mnuSep.Index = 3
        Me.mnuSep.Text = "-"
        '
        'mnuFileExit
        '
        Me.mnuFileExit.Index = 4
        Me.mnuFileExit.Text = "E&xit"
        '
        'mnuView
        '
        Me.mnuView.Index = 1
        Me.mnuView.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOpponentsHands, Me.MenuItem3, Me.mnuStrategyCard, Me.mnuStatistics, Me.mnuViewSessionStatistics, Me.mnuSep2, Me.mnuViewRunningCount, Me.mnuViewTrueCount, Me.MenuItem1, Me.mnuViewDecksRemaining, Me.mnuViewShoeRemaining, Me.mnuViewDeck})
        Me.mnuView.Text = "&View"
        '
        'mnuOpponentsHands
        '
        Me.mnuOpponentsHands.Index = 0
        Me.mnuOpponentsHands.Text = "Opponents Hands Face Down"
        '
        'MenuItem3
        '
        Me.MenuItem3.Index = 1
        Me.MenuItem3.Text = "-"
        '
        'mnuStrategyCard
        '
        Me.mnuStrategyCard.Index = 2
        Me.mnuStrategyCard.Text = "Strategy Card"
        '
        'mnuStatistics
        '
        Me.mnuStatistics.Index = 3
        Me.mnuStatistics.Text = "Lifetime Statistics"
        '
        'mnuViewSessionStatistics
        '
        Me.mnuViewSessionStatistics.Index = 4
        Me.mnuViewSessionStatistics.Text = "Hide Session Statistics"
        '
        'mnuSep2
        '
        Me.mnuSep2.Index = 5
        Me.mnuSep2.Text = "-"
        '
        'mnuViewRunningCount
        '
        Me.mnuViewRunningCount.Index = 6
        Me.mnuViewRunningCount.Text = "Show Running Count"
        '
        'mnuViewTrueCount
        '
        Me.mnuViewTrueCount.Index = 7
        Me.mnuViewTrueCount.Text = "Show True Count"
        '
        'MenuItem1
        '
        Me.MenuItem1.Index = 8
        Me.MenuItem1.Text = "-"
        '
        'mnuViewDecksRemaining
        '
        Me.mnuViewDecksRemaining.Index = 9
        Me.mnuViewDecksRemaining.Text = "Show Decks Remaining"
        '
        'mnuViewShoeRemaining
        '
        Me.mnuViewShoeRemaining.Index = 10
        Me.mnuViewShoeRemaining.Text = "Show Shoe Remaining"
        '
        'mnuViewDeck
        '
        Me.mnuViewDeck.Index = 11
        Me.mnuViewDeck.Text = "Deck"
        '
        'mnuTools
        '
        Me.mnuTools.Index = 2
        Me.mnuTools.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuLessonsLesson1, Me.mnuLessonsLesson2, Me.mnuLessonsLesson3, Me.mnuSep3, Me.mnuLessonsLesson4, Me.mnuLessonsLesson5, Me.mnuLessonsLesson6, Me.mnuLessonsLesson7, Me.mnuLessonsLesson8, Me.mnuLessonsLesson9})
        Me.mnuTools.Text = "&Lessons"
        '
        'mnuLessonsLesson1
        '
        Me.mnuLessonsLesson1.Index = 0
        Me.mnuLessonsLesson1.Text = "Lesson &1 - Basic Strategy: Hit and Stand"
        '
        'mnuLessonsLesson2
        '
        Me.mnuLessonsLesson2.Index = 1
        Me.mnuLessonsLesson2.Text = "Lesson &2 - Basic Strategy: Double Down"
        '
        'mnuLessonsLesson3
        '
        Me.mnuLessonsLesson3.Index = 2
        Me.mnuLessonsLesson3.Text = "Lesson &3 - Basic Strategy: Splitting"
        '
        'mnuSep3
        '
        Me.mnuSep3.Index = 3
        Me.mnuSep3.Text = "-"
        '
        'mnuLessonsLesson4
        '
        Me.mnuLessonsLesson4.Index = 4
        Me.mnuLessonsLesson4.Text = "Lesson &4 - Identifying Card Values"
        '
        'mnuLessonsLesson5
        '
        Me.mnuLessonsLesson5.Index = 5
        Me.mnuLessonsLesson5.Text = "Lesson &5 - Identifying Card Pairs"
        '
        'mnuLessonsLesson6
        '
        Me.mnuLessonsLesson6.Index = 6
        Me.mnuLessonsLesson6.Text = "Lesson &6 - Running Count"
        '
        'mnuLessonsLesson7
        '
        Me.mnuLessonsLesson7.Index = 7
        Me.mnuLessonsLesson7.Text = "Lesson &7 - Running Count - Pairs"
        '
        'mnuLessonsLesson8
        '
        Me.mnuLessonsLesson8.Index = 8
        Me.mnuLessonsLesson8.Text = "Lesson &8 - Converting to True Count"
        '
        'mnuLessonsLesson9
        '
        Me.mnuLessonsLesson9.Index = 9
        Me.mnuLessonsLesson9.Text = "Lesson &9 - Betting According to True Count"
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 3
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuPurchaseOnline, Me.mnuDebugOptions})
        Me.mnuOptions.Text = "&Options"
        '
        'mnuPurchaseOnline
        '
        Me.mnuPurchaseOnline.Index = 0
        Me.mnuPurchaseOnline.Text = "Purchase Online"
        '
        'mnuDebugOptions
        '
        Me.mnuDebugOptions.Index = 1
        Me.mnuDebugOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuDealerAceUpNoBJ, Me.mnuDealerAceUpBJ, Me.mnuPlayerPair, Me.mnuNormalShuffle})
        Me.mnuDebugOptions.Text = "Debug Options"
        '
        'mnuDealerAceUpNoBJ
        '
        Me.mnuDealerAceUpNoBJ.Index = 0
        Me.mnuDealerAceUpNoBJ.Text = "Dealer gets an Ace up without Blackjack"
        '
        'mnuDealerAceUpBJ
        '
        Me.mnuDealerAceUpBJ.Index = 1
        Me.mnuDealerAceUpBJ.Text = "Dealer gets an Ace up with Blackjack"
        '
        'mnuPlayerPair
        '
        Me.mnuPlayerPair.Index = 2
        Me.mnuPlayerPair.Text = "Player gets a pair"
        '
        'mnuNormalShuffle
        '
        Me.mnuNormalShuffle.Index = 3
        Me.mnuNormalShuffle.Text = "Normal Shuffle"
        '
        'mnuTableLimit
        '
        Me.mnuTableLimit.Index = 4
        Me.mnuTableLimit.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuTableLimit5, Me.mnuTableLimit10, Me.mnuTableLimit25, Me.mnuTableLimit100, Me.mnuTableLimit500})
        Me.mnuTableLimit.Text = "&Table Limit"
        '
        'mnuTableLimit5
        '
        Me.mnuTableLimit5.Index = 0
        Me.mnuTableLimit5.Text = "$5 - $100"
        '
        'mnuTableLimit10
        '
        Me.mnuTableLimit10.Index = 1
        Me.mnuTableLimit10.Text = "$10 - $500"
        '
        'mnuTableLimit25
        '
        Me.mnuTableLimit25.Index = 2
        Me.mnuTableLimit25.Text = "$25 - $1,000"
        '
        'mnuTableLimit100
        '
        Me.mnuTableLimit100.Index = 3
        Me.mnuTableLimit100.Text = "$100 - $5,000"
        '
        'mnuTableLimit500
        '
        Me.mnuTableLimit500.Index = 4
        Me.mnuTableLimit500.Text = "$500 - $25,000"
        '
        'mnuBuyIn
        '
        Me.mnuBuyIn.Index = 5
        Me.mnuBuyIn.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuBuyIn100, Me.mnuBuyIn200, Me.mnuBuyIn300, Me.mnuBuyIn400, Me.mnuBuyIn500})
        Me.mnuBuyIn.Text = "Buy-In"
        '
        'mnuBuyIn100
        '
        Me.mnuBuyIn100.Index = 0
        Me.mnuBuyIn100.Text = "$&100"
        '
        'mnuBuyIn200
        '
        Me.mnuBuyIn200.Index = 1
        Me.mnuBuyIn200.Text = "$&200"
        '
        'mnuBuyIn300
        '
        Me.mnuBuyIn300.Index = 2
        Me.mnuBuyIn300.Text = "$&300"
        '
        'mnuBuyIn400
        '
        Me.mnuBuyIn400.Index = 3
        Me.mnuBuyIn400.Text = "$&400"
        '
        'mnuBuyIn500
        '
        Me.mnuBuyIn500.Index = 4
        Me.mnuBuyIn500.Text = "$&500"
        '
        'txtBet1
        '
        Me.txtBet1.BackColor = System.Drawing.Color.White
        Me.txtBet1.Location = New System.Drawing.Point(72, 328)
        Me.txtBet1.Name = "txtBet1"
        Me.txtBet1.ReadOnly = True
        Me.txtBet1.Size = New System.Drawing.Size(48, 20)
        Me.txtBet1.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.txtBet1, "Your current bet")
        '
        'btnBetMore
        '
        Me.btnBetMore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnBetMore.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBetMore.Location = New System.Drawing.Point(510, 491)
        Me.btnBetMore.Name = "btnBetMore"
        Me.btnBetMore.Size = New System.Drawing.Size(24, 23)
        Me.btnBetMore.TabIndex = 4
        Me.btnBetMore.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnBetMore, "Add to your bet")
        '
        'btnBetLess
        '
        Me.btnBetLess.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnBetLess.Location = New System.Drawing.Point(510, 515)
        Me.btnBetLess.Name = "btnBetLess"
        Me.btnBetLess.Size = New System.Drawing.Size(24, 23)
        Me.btnBetLess.TabIndex = 5
        Me.btnBetLess.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnBetLess, "Subtract from your bet")
        '
        'btnShuffle
        '
        Me.btnShuffle.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShuffle.Location = New System.Drawing.Point(672, 417)
        Me.btnShuffle.Name = "btnShuffle"
        Me.btnShuffle.Size = New System.Drawing.Size(95, 23)
        Me.btnShuffle.TabIndex = 14
        Me.btnShuffle.Text = "Shu&ffle"
        Me.btnShuffle.Visible = False
        '
        'lblNumDecks
        '
        Me.lblNumDecks.BackColor = System.Drawing.Color.Transparent
        Me.lblNumDecks.Location = New System.Drawing.Point(0, 480)
        Me.lblNumDecks.Name = "lblNumDecks"
        Me.lblNumDecks.Size = New System.Drawing.Size(64, 23)
        Me.lblNumDecks.TabIndex = 15
        Me.lblNumDecks.Text = "# of Decks"
        Me.lblNumDecks.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtNumDecks
        '
        Me.txtNumDecks.BackColor = System.Drawing.Color.White
        Me.txtNumDecks.Location = New System.Drawing.Point(72, 480)
        Me.txtNumDecks.Name = "txtNumDecks"
        Me.txtNumDecks.ReadOnly = True
        Me.txtNumDecks.Size = New System.Drawing.Size(24, 20)
        Me.txtNumDecks.TabIndex = 16
        Me.txtNumDecks.Text = "10"
        Me.ToolTip1.SetToolTip(Me.txtNumDecks, "How many decks you are currently using")
        '
        'btnAddDeck
        '
        Me.btnAddDeck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddDeck.Location = New System.Drawing.Point(104, 480)
        Me.btnAddDeck.Name = "btnAddDeck"
        Me.btnAddDeck.Size = New System.Drawing.Size(24, 23)
        Me.btnAddDeck.TabIndex = 17
        Me.btnAddDeck.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnAddDeck, "Increase the number of decks being used")
        '
        'BtnSubtractDeck
        '
        Me.BtnSubtractDeck.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnSubtractDeck.Location = New System.Drawing.Point(136, 480)
        Me.BtnSubtractDeck.Name = "BtnSubtractDeck"
        Me.BtnSubtractDeck.Size = New System.Drawing.Size(24, 23)
        Me.BtnSubtractDeck.TabIndex = 18
        Me.BtnSubtractDeck.Text = "-"
        Me.ToolTip1.SetToolTip(Me.BtnSubtractDeck, "Decrease the number of decks being used")
        '
        'txtCurrentCard
        '
        Me.txtCurrentCard.BackColor = System.Drawing.Color.White
        Me.txtCurrentCard.Location = New System.Drawing.Point(224, 224)
        Me.txtCurrentCard.Name = "txtCurrentCard"
        Me.txtCurrentCard.ReadOnly = True
        Me.txtCurrentCard.Size = New System.Drawing.Size(95, 20)
        Me.txtCurrentCard.TabIndex = 19
        Me.txtCurrentCard.Visible = False
        '
        'lblCurrentCard
        '
        Me.lblCurrentCard.BackColor = System.Drawing.Color.Green
        Me.lblCurrentCard.Location = New System.Drawing.Point(184, 224)
        Me.lblCurrentCard.Name = "lblCurrentCard"
        Me.lblCurrentCard.Size = New System.Drawing.Size(32, 23)
        Me.lblCurrentCard.TabIndex = 20
        Me.lblCurrentCard.Text = "Card"
        Me.lblCurrentCard.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCurrentCard.Visible = False
        '
        'pbDealerCard1
        '
        Me.pbDealerCard1.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard1.Location = New System.Drawing.Point(336, 40)
        Me.pbDealerCard1.Name = "pbDealerCard1"
        Me.pbDealerCard1.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard1.TabIndex = 22
        Me.pbDealerCard1.TabStop = False
        Me.pbDealerCard1.Visible = False
        '
        'txtRunningCount
        '
        Me.txtRunningCount.BackColor = System.Drawing.Color.White
        Me.txtRunningCount.Location = New System.Drawing.Point(744, 504)
        Me.txtRunningCount.Name = "txtRunningCount"
        Me.txtRunningCount.ReadOnly = True
        Me.txtRunningCount.Size = New System.Drawing.Size(40, 20)
        Me.txtRunningCount.TabIndex = 23
        Me.txtRunningCount.Visible = False
        '
        'lblRunningCount
        '
        Me.lblRunningCount.BackColor = System.Drawing.Color.Transparent
        Me.lblRunningCount.Location = New System.Drawing.Point(640, 504)
        Me.lblRunningCount.Name = "lblRunningCount"
        Me.lblRunningCount.Size = New System.Drawing.Size(80, 23)
        Me.lblRunningCount.TabIndex = 24
        Me.lblRunningCount.Text = "Running Count"
        Me.lblRunningCount.Visible = False
        '
        'pbDealerCard2
        '
        Me.pbDealerCard2.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard2.Location = New System.Drawing.Point(344, 48)
        Me.pbDealerCard2.Name = "pbDealerCard2"
        Me.pbDealerCard2.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard2.TabIndex = 25
        Me.pbDealerCard2.TabStop = False
        Me.pbDealerCard2.Visible = False
        '
        'btnDeal
        '
        Me.btnDeal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeal.Location = New System.Drawing.Point(672, 48)
        Me.btnDeal.Name = "btnDeal"
        Me.btnDeal.Size = New System.Drawing.Size(95, 23)
        Me.btnDeal.TabIndex = 26
        Me.btnDeal.Text = "D&eal"
        '
        'pbPlayer1Card1
        '
        Me.pbPlayer1Card1.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1Card1.Location = New System.Drawing.Point(72, 216)
        Me.pbPlayer1Card1.Name = "pbPlayer1Card1"
        Me.pbPlayer1Card1.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1Card1.TabIndex = 27
        Me.pbPlayer1Card1.TabStop = False
        Me.pbPlayer1Card1.Visible = False
        '
        'pbPlayer1Card2a
        '
        Me.pbPlayer1Card2a.BackColor = System.Drawing.Color.Transparent
        Me.pbPlayer1Card2a.Location = New System.Drawing.Point(40, 72)
        Me.pbPlayer1Card2a.Name = "pbPlayer1Card2a"
        Me.pbPlayer1Card2a.Size = New System.Drawing.Size(36, 48)
        Me.pbPlayer1Card2a.TabIndex = 28
        Me.pbPlayer1Card2a.TabStop = False
        Me.pbPlayer1Card2a.Visible = False
        '
        'lblDealer
        '
        Me.lblDealer.BackColor = System.Drawing.Color.Transparent
        Me.lblDealer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealer.Location = New System.Drawing.Point(336, 24)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(136, 16)
        Me.lblDealer.TabIndex = 29
        Me.lblDealer.Text = "Dealer"
        Me.lblDealer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlayer1
        '
        Me.lblPlayer1.BackColor = System.Drawing.Color.Green
        Me.lblPlayer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1.Location = New System.Drawing.Point(72, 200)
        Me.lblPlayer1.Name = "lblPlayer1"
        Me.lblPlayer1.Size = New System.Drawing.Size(136, 16)
        Me.lblPlayer1.TabIndex = 30
        Me.lblPlayer1.Text = "Player 1 - 25 - Busted"
        Me.lblPlayer1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtDeck
        '
        Me.txtDeck.BackColor = System.Drawing.Color.White
        Me.txtDeck.Location = New System.Drawing.Point(224, 125)
        Me.txtDeck.Multiline = True
        Me.txtDeck.Name = "txtDeck"
        Me.txtDeck.ReadOnly = True
        Me.txtDeck.Size = New System.Drawing.Size(95, 88)
        Me.txtDeck.TabIndex = 31
        Me.txtDeck.Visible = False
        '
        'btnHit
        '
        Me.btnHit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHit.Location = New System.Drawing.Point(672, 80)
        Me.btnHit.Name = "btnHit"
        Me.btnHit.Size = New System.Drawing.Size(95, 23)
        Me.btnHit.TabIndex = 32
        Me.btnHit.Text = "&Hit"
        '
        'pbDealerCard3
        '
        Me.pbDealerCard3.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard3.Location = New System.Drawing.Point(352, 56)
        Me.pbDealerCard3.Name = "pbDealerCard3"
        Me.pbDealerCard3.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard3.TabIndex = 33
        Me.pbDealerCard3.TabStop = False
        Me.pbDealerCard3.Visible = False
        '
        'pbPlayer1Card3a
        '
        Me.pbPlayer1Card3a.BackColor = System.Drawing.Color.Transparent
        Me.pbPlayer1Card3a.Location = New System.Drawing.Point(48, 80)
        Me.pbPlayer1Card3a.Name = "pbPlayer1Card3a"
        Me.pbPlayer1Card3a.Size = New System.Drawing.Size(36, 48)
        Me.pbPlayer1Card3a.TabIndex = 34
        Me.pbPlayer1Card3a.TabStop = False
        Me.pbPlayer1Card3a.Visible = False
        '
        'pbDealerCard4
        '
        Me.pbDealerCard4.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard4.Location = New System.Drawing.Point(360, 64)
        Me.pbDealerCard4.Name = "pbDealerCard4"
        Me.pbDealerCard4.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard4.TabIndex = 35
        Me.pbDealerCard4.TabStop = False
        Me.pbDealerCard4.Visible = False
        '
        'pbDealerCard5
        '
        Me.pbDealerCard5.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard5.Location = New System.Drawing.Point(368, 72)
        Me.pbDealerCard5.Name = "pbDealerCard5"
        Me.pbDealerCard5.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard5.TabIndex = 36
        Me.pbDealerCard5.TabStop = False
        Me.pbDealerCard5.Visible = False
        '
        'pbPlayer1Card4
        '
        Me.pbPlayer1Card4.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1Card4.Location = New System.Drawing.Point(96, 240)
        Me.pbPlayer1Card4.Name = "pbPlayer1Card4"
        Me.pbPlayer1Card4.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1Card4.TabIndex = 37
        Me.pbPlayer1Card4.TabStop = False
        Me.pbPlayer1Card4.Visible = False
        '
        'pbPlayer1Card5a
        '
        Me.pbPlayer1Card5a.BackColor = System.Drawing.Color.Transparent
        Me.pbPlayer1Card5a.Location = New System.Drawing.Point(64, 96)
        Me.pbPlayer1Card5a.Name = "pbPlayer1Card5a"
        Me.pbPlayer1Card5a.Size = New System.Drawing.Size(36, 48)
        Me.pbPlayer1Card5a.TabIndex = 38
        Me.pbPlayer1Card5a.TabStop = False
        Me.pbPlayer1Card5a.Visible = False
        '
        'lblTrueCount
        '
        Me.lblTrueCount.BackColor = System.Drawing.Color.Transparent
        Me.lblTrueCount.Location = New System.Drawing.Point(640, 528)
        Me.lblTrueCount.Name = "lblTrueCount"
        Me.lblTrueCount.Size = New System.Drawing.Size(64, 23)
        Me.lblTrueCount.TabIndex = 39
        Me.lblTrueCount.Text = "True Count"
        Me.lblTrueCount.Visible = False
        '
        'txtTrueCount
        '
        Me.txtTrueCount.BackColor = System.Drawing.Color.White
        Me.txtTrueCount.Location = New System.Drawing.Point(744, 528)
        Me.txtTrueCount.Name = "txtTrueCount"
        Me.txtTrueCount.ReadOnly = True
        Me.txtTrueCount.Size = New System.Drawing.Size(40, 20)
        Me.txtTrueCount.TabIndex = 41
        Me.txtTrueCount.Visible = False
        '
        'lblShoeRemaining
        '
        Me.lblShoeRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lblShoeRemaining.Location = New System.Drawing.Point(640, 480)
        Me.lblShoeRemaining.Name = "lblShoeRemaining"
        Me.lblShoeRemaining.Size = New System.Drawing.Size(88, 23)
        Me.lblShoeRemaining.TabIndex = 42
        Me.lblShoeRemaining.Text = "Shoe Remaining"
        Me.lblShoeRemaining.Visible = False
        '
        'txtShoeRemaining
        '
        Me.txtShoeRemaining.BackColor = System.Drawing.Color.White
        Me.txtShoeRemaining.Location = New System.Drawing.Point(744, 480)
        Me.txtShoeRemaining.Name = "txtShoeRemaining"
        Me.txtShoeRemaining.ReadOnly = True
        Me.txtShoeRemaining.Size = New System.Drawing.Size(40, 20)
        Me.txtShoeRemaining.TabIndex = 43
        Me.txtShoeRemaining.Visible = False
        '
        'txtDecksRemaining
        '
        Me.txtDecksRemaining.BackColor = System.Drawing.Color.White
        Me.txtDecksRemaining.Location = New System.Drawing.Point(744, 456)
        Me.txtDecksRemaining.Name = "txtDecksRemaining"
        Me.txtDecksRemaining.ReadOnly = True
        Me.txtDecksRemaining.Size = New System.Drawing.Size(40, 20)
        Me.txtDecksRemaining.TabIndex = 44
        Me.txtDecksRemaining.Visible = False
        '
        'lblDecksRemaining
        '
        Me.lblDecksRemaining.BackColor = System.Drawing.Color.Transparent
        Me.lblDecksRemaining.Location = New System.Drawing.Point(640, 456)
        Me.lblDecksRemaining.Name = "lblDecksRemaining"
        Me.lblDecksRemaining.Size = New System.Drawing.Size(96, 23)
        Me.lblDecksRemaining.TabIndex = 45
        Me.lblDecksRemaining.Text = "Decks Remaining"
        Me.lblDecksRemaining.Visible = False
        '
        'pbDealerCard6
        '
        Me.pbDealerCard6.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard6.Location = New System.Drawing.Point(376, 80)
        Me.pbDealerCard6.Name = "pbDealerCard6"
        Me.pbDealerCard6.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard6.TabIndex = 46
        Me.pbDealerCard6.TabStop = False
        Me.pbDealerCard6.Visible = False
        '
        'pbDealerCard7
        '
        Me.pbDealerCard7.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard7.Location = New System.Drawing.Point(384, 88)
        Me.pbDealerCard7.Name = "pbDealerCard7"
        Me.pbDealerCard7.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard7.TabIndex = 47
        Me.pbDealerCard7.TabStop = False
        Me.pbDealerCard7.Visible = False
        '
        'pbDealerCard8
        '
        Me.pbDealerCard8.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard8.Location = New System.Drawing.Point(392, 96)
        Me.pbDealerCard8.Name = "pbDealerCard8"
        Me.pbDealerCard8.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard8.TabIndex = 48
        Me.pbDealerCard8.TabStop = False
        Me.pbDealerCard8.Visible = False
        '
        'pbDealerCard9
        '
        Me.pbDealerCard9.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard9.Location = New System.Drawing.Point(400, 104)
        Me.pbDealerCard9.Name = "pbDealerCard9"
        Me.pbDealerCard9.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard9.TabIndex = 49
        Me.pbDealerCard9.TabStop = False
        Me.pbDealerCard9.Visible = False
        '
        'pbDealerCard10
        '
        Me.pbDealerCard10.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard10.Location = New System.Drawing.Point(408, 112)
        Me.pbDealerCard10.Name = "pbDealerCard10"
        Me.pbDealerCard10.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard10.TabIndex = 50
        Me.pbDealerCard10.TabStop = False
        Me.pbDealerCard10.Visible = False
        '
        'pbPlayer1Card6
        '
        Me.pbPlayer1Card6.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1Card6.Location = New System.Drawing.Point(112, 256)
        Me.pbPlayer1Card6.Name = "pbPlayer1Card6"
        Me.pbPlayer1Card6.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1Card6.TabIndex = 51
        Me.pbPlayer1Card6.TabStop = False
        Me.pbPlayer1Card6.Visible = False
        '
        'pbPlayer1Card7
        '
        Me.pbPlayer1Card7.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1Card7.Location = New System.Drawing.Point(120, 264)
        Me.pbPlayer1Card7.Name = "pbPlayer1Card7"
        Me.pbPlayer1Card7.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1Card7.TabIndex = 52
        Me.pbPlayer1Card7.TabStop = False
        Me.pbPlayer1Card7.Visible = False
        '
        'pbPlayer1Card8
        '
        Me.pbPlayer1Card8.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1Card8.Location = New System.Drawing.Point(128, 272)
        Me.pbPlayer1Card8.Name = "pbPlayer1Card8"
        Me.pbPlayer1Card8.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1Card8.TabIndex = 53
        Me.pbPlayer1Card8.TabStop = False
        Me.pbPlayer1Card8.Visible = False
        '
        'pbPlayer1Card9
        '
        Me.pbPlayer1Card9.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1Card9.Location = New System.Drawing.Point(136, 280)
        Me.pbPlayer1Card9.Name = "pbPlayer1Card9"
        Me.pbPlayer1Card9.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1Card9.TabIndex = 54
        Me.pbPlayer1Card9.TabStop = False
        Me.pbPlayer1Card9.Visible = False
        '
        'pbPlayer1Card10a
        '
        Me.pbPlayer1Card10a.BackColor = System.Drawing.Color.Transparent
        Me.pbPlayer1Card10a.Location = New System.Drawing.Point(104, 136)
        Me.pbPlayer1Card10a.Name = "pbPlayer1Card10a"
        Me.pbPlayer1Card10a.Size = New System.Drawing.Size(36, 48)
        Me.pbPlayer1Card10a.TabIndex = 55
        Me.pbPlayer1Card10a.TabStop = False
        Me.pbPlayer1Card10a.Visible = False
        '
        'btnStand
        '
        Me.btnStand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStand.Location = New System.Drawing.Point(672, 112)
        Me.btnStand.Name = "btnStand"
        Me.btnStand.Size = New System.Drawing.Size(95, 23)
        Me.btnStand.TabIndex = 56
        Me.btnStand.Text = "&Stand"
        '
        'pbPlayer2Card10
        '
        Me.pbPlayer2Card10.BackColor = System.Drawing.Color.Green
        Me.pbPlayer2Card10.Location = New System.Drawing.Point(280, 360)
        Me.pbPlayer2Card10.Name = "pbPlayer2Card10"
        Me.pbPlayer2Card10.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer2Card10.TabIndex = 67
        Me.pbPlayer2Card10.TabStop = False
        Me.pbPlayer2Card10.Visible = False
        '
        'pbPlayer2Card9
        '
        Me.pbPlayer2Card9.BackColor = System.Drawing.Color.Green
        Me.pbPlayer2Card9.Location = New System.Drawing.Point(272, 352)
        Me.pbPlayer2Card9.Name = "pbPlayer2Card9"
        Me.pbPlayer2Card9.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer2Card9.TabIndex = 66
        Me.pbPlayer2Card9.TabStop = False
        Me.pbPlayer2Card9.Visible = False
        '
        'pbPlayer2Card8
        '
        Me.pbPlayer2Card8.BackColor = System.Drawing.Color.Green
        Me.pbPlayer2Card8.Location = New System.Drawing.Point(264, 344)
        Me.pbPlayer2Card8.Name = "pbPlayer2Card8"
        Me.pbPlayer2Card8.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer2Card8.TabIndex = 65
        Me.pbPlayer2Card8.TabStop = False
        Me.pbPlayer2Card8.Visible = False
        '
        'pbPlayer2Card7
        '
        Me.pbPlayer2Card7.BackColor = System.Drawing.Color.Green
        Me.pbPlayer2Card7.Location = New System.Drawing.Point(256, 336)
        Me.pbPlayer2Card7.Name = "pbPlayer2Card7"
        Me.pbPlayer2Card7.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer2Card7.TabIndex = 64
        Me.pbPlayer2Card7.TabStop = False
        Me.pbPlayer2Card7.Visible = False
        '
        'pbPlayer2Card6
        '
        Me.pbPlayer2Card6.BackColor = System.Drawing.Color.Green
        Me.pbPlayer2Card6.Location = New System.Drawing.Point(248, 328)
        Me.pbPlayer2Card6.Name = "pbPlayer2Card6"
        Me.pbPlayer2Card6.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer2Card6.TabIndex = 63
        Me.pbPlayer2Card6.TabStop = False
        Me.pbPlayer2Card6.Visible = False
        '
        'pbPlayer2Card5
        '
        Me.pbPlayer2Card5.BackColor = System.Drawing.Color.Green
        Me.pbPlayer2Card5.Location = New System.Drawing.Point(240, 320)
        Me.pbPlayer2Card5.Name = "pbPlayer2Card5"
        Me.pbPlayer2Card5.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer2Card5.TabIndex = 62
        Me.pbPlayer2Card5.TabStop = False
        Me.pbPlayer2Card5.Visible = False
        '
        'pbPlayer2Card4
        '
        Me.pbPlayer2Card4.BackColor = System.Drawing.Color.Green
        Me.pbPlayer2Card4.Location = New System.Drawing.Point(232, 312)
        Me.pbPlayer2Card4.Name = "pbPlayer2Card4"
        Me.pbPlayer2Card4.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer2Card4.TabIndex = 61
        Me.pbPlayer2Card4.TabStop = False
        Me.pbPlayer2Card4.Visible = False
        '
        'pbPlayer2Card3
        '
        Me.pbPlayer2Card3.BackColor = System.Drawing.Color.Green
        Me.pbPlayer2Card3.Location = New System.Drawing.Point(224, 304)
        Me.pbPlayer2Card3.Name = "pbPlayer2Card3"
        Me.pbPlayer2Card3.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer2Card3.TabIndex = 60
        Me.pbPlayer2Card3.TabStop = False
        Me.pbPlayer2Card3.Visible = False
        '
        'lblPlayer2
        '
        Me.lblPlayer2.BackColor = System.Drawing.Color.Green
        Me.lblPlayer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer2.Location = New System.Drawing.Point(208, 272)
        Me.lblPlayer2.Name = "lblPlayer2"
        Me.lblPlayer2.Size = New System.Drawing.Size(136, 16)
        Me.lblPlayer2.TabIndex = 59
        Me.lblPlayer2.Text = "Player 2 - 25 - Busted"
        Me.lblPlayer2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbPlayer2Card2
        '
        Me.pbPlayer2Card2.BackColor = System.Drawing.Color.Green
        Me.pbPlayer2Card2.Location = New System.Drawing.Point(216, 296)
        Me.pbPlayer2Card2.Name = "pbPlayer2Card2"
        Me.pbPlayer2Card2.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer2Card2.TabIndex = 58
        Me.pbPlayer2Card2.TabStop = False
        Me.pbPlayer2Card2.Visible = False
        '
        'pbPlayer2Card1
        '
        Me.pbPlayer2Card1.BackColor = System.Drawing.Color.Green
        Me.pbPlayer2Card1.Location = New System.Drawing.Point(208, 288)
        Me.pbPlayer2Card1.Name = "pbPlayer2Card1"
        Me.pbPlayer2Card1.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer2Card1.TabIndex = 57
        Me.pbPlayer2Card1.TabStop = False
        Me.pbPlayer2Card1.Visible = False
        '
        'btnDoubleDown
        '
        Me.btnDoubleDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoubleDown.Location = New System.Drawing.Point(672, 144)
        Me.btnDoubleDown.Name = "btnDoubleDown"
        Me.btnDoubleDown.Size = New System.Drawing.Size(95, 23)
        Me.btnDoubleDown.TabIndex = 68
        Me.btnDoubleDown.Text = "&Double Down"
        '
        'btnSplit
        '
        Me.btnSplit.Enabled = False
        Me.btnSplit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplit.Location = New System.Drawing.Point(672, 176)
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Size = New System.Drawing.Size(95, 23)
        Me.btnSplit.TabIndex = 69
        Me.btnSplit.Text = "S&plit"
        '
        'pb1Chip
        '
        Me.pb1Chip.AccessibleDescription = ""
        Me.pb1Chip.Image = CType(resources.GetObject("pb1Chip.Image"), System.Drawing.Image)
        Me.pb1Chip.Location = New System.Drawing.Point(190, 483)
        Me.pb1Chip.Name = "pb1Chip"
        Me.pb1Chip.Size = New System.Drawing.Size(63, 63)
        Me.pb1Chip.TabIndex = 70
        Me.pb1Chip.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pb1Chip, "Increase or Decrease your bet by $1")
        '
        'pb5Chip
        '
        Me.pb5Chip.Image = CType(resources.GetObject("pb5Chip.Image"), System.Drawing.Image)
        Me.pb5Chip.Location = New System.Drawing.Point(254, 483)
        Me.pb5Chip.Name = "pb5Chip"
        Me.pb5Chip.Size = New System.Drawing.Size(63, 63)
        Me.pb5Chip.TabIndex = 71
        Me.pb5Chip.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pb5Chip, "Increase or Decrease your bet by $5")
        '
        'pb25Chip
        '
        Me.pb25Chip.Image = CType(resources.GetObject("pb25Chip.Image"), System.Drawing.Image)
        Me.pb25Chip.Location = New System.Drawing.Point(318, 483)
        Me.pb25Chip.Name = "pb25Chip"
        Me.pb25Chip.Size = New System.Drawing.Size(63, 63)
        Me.pb25Chip.TabIndex = 72
        Me.pb25Chip.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pb25Chip, "Increase or Decrease your bet by $25")
        '
        'pb100Chip
        '
        Me.pb100Chip.Image = CType(resources.GetObject("pb100Chip.Image"), System.Drawing.Image)
        Me.pb100Chip.Location = New System.Drawing.Point(382, 483)
        Me.pb100Chip.Name = "pb100Chip"
        Me.pb100Chip.Size = New System.Drawing.Size(63, 63)
        Me.pb100Chip.TabIndex = 73
        Me.pb100Chip.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pb100Chip, "Increase or Decrease your bet by $100")
        '
        'pb500Chip
        '
        Me.pb500Chip.Image = CType(resources.GetObject("pb500Chip.Image"), System.Drawing.Image)
        Me.pb500Chip.Location = New System.Drawing.Point(446, 483)
        Me.pb500Chip.Name = "pb500Chip"
        Me.pb500Chip.Size = New System.Drawing.Size(63, 63)
        Me.pb500Chip.TabIndex = 74
        Me.pb500Chip.TabStop = False
        Me.ToolTip1.SetToolTip(Me.pb500Chip, "Increase or Decrease your bet by $500")
        '
        'lblPlayers
        '
        Me.lblPlayers.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayers.Location = New System.Drawing.Point(16, 504)
        Me.lblPlayers.Name = "lblPlayers"
        Me.lblPlayers.Size = New System.Drawing.Size(48, 23)
        Me.lblPlayers.TabIndex = 75
        Me.lblPlayers.Text = "Players"
        Me.lblPlayers.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'txtPlayers
        '
        Me.txtPlayers.BackColor = System.Drawing.Color.White
        Me.txtPlayers.Location = New System.Drawing.Point(72, 504)
        Me.txtPlayers.Name = "txtPlayers"
        Me.txtPlayers.ReadOnly = True
        Me.txtPlayers.Size = New System.Drawing.Size(24, 20)
        Me.txtPlayers.TabIndex = 76
        Me.txtPlayers.Text = "5"
        Me.ToolTip1.SetToolTip(Me.txtPlayers, "How many players are currently at the table")
        '
        'btnMorePlayers
        '
        Me.btnMorePlayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMorePlayers.Location = New System.Drawing.Point(104, 504)
        Me.btnMorePlayers.Name = "btnMorePlayers"
        Me.btnMorePlayers.Size = New System.Drawing.Size(24, 23)
        Me.btnMorePlayers.TabIndex = 77
        Me.btnMorePlayers.Text = "+"
        Me.ToolTip1.SetToolTip(Me.btnMorePlayers, "Increase the numberof players at the table")
        '
        'btnLessPlayers
        '
        Me.btnLessPlayers.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLessPlayers.Location = New System.Drawing.Point(136, 504)
        Me.btnLessPlayers.Name = "btnLessPlayers"
        Me.btnLessPlayers.Size = New System.Drawing.Size(24, 23)
        Me.btnLessPlayers.TabIndex = 78
        Me.btnLessPlayers.Text = "-"
        Me.ToolTip1.SetToolTip(Me.btnLessPlayers, "Decrease the numberof players at the table")
        '
        'pbPlayer1Card5
        '
        Me.pbPlayer1Card5.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1Card5.Location = New System.Drawing.Point(104, 248)
        Me.pbPlayer1Card5.Name = "pbPlayer1Card5"
        Me.pbPlayer1Card5.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1Card5.TabIndex = 80
        Me.pbPlayer1Card5.TabStop = False
        '
        'pbPlayer1Card10
        '
        Me.pbPlayer1Card10.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1Card10.Location = New System.Drawing.Point(144, 288)
        Me.pbPlayer1Card10.Name = "pbPlayer1Card10"
        Me.pbPlayer1Card10.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1Card10.TabIndex = 79
        Me.pbPlayer1Card10.TabStop = False
        '
        'pbPlayer1Card2
        '
        Me.pbPlayer1Card2.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1Card2.Location = New System.Drawing.Point(80, 224)
        Me.pbPlayer1Card2.Name = "pbPlayer1Card2"
        Me.pbPlayer1Card2.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1Card2.TabIndex = 82
        Me.pbPlayer1Card2.TabStop = False
        '
        'pbPlayer1Card3
        '
        Me.pbPlayer1Card3.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1Card3.Location = New System.Drawing.Point(88, 232)
        Me.pbPlayer1Card3.Name = "pbPlayer1Card3"
        Me.pbPlayer1Card3.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1Card3.TabIndex = 81
        Me.pbPlayer1Card3.TabStop = False
        '
        'pbPlayer1sCard10
        '
        Me.pbPlayer1sCard10.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1sCard10.Location = New System.Drawing.Point(144, 136)
        Me.pbPlayer1sCard10.Name = "pbPlayer1sCard10"
        Me.pbPlayer1sCard10.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1sCard10.TabIndex = 134
        Me.pbPlayer1sCard10.TabStop = False
        '
        'pbPlayer1sCard9
        '
        Me.pbPlayer1sCard9.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1sCard9.Location = New System.Drawing.Point(136, 128)
        Me.pbPlayer1sCard9.Name = "pbPlayer1sCard9"
        Me.pbPlayer1sCard9.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1sCard9.TabIndex = 88
        Me.pbPlayer1sCard9.TabStop = False
        Me.pbPlayer1sCard9.Visible = False
        '
        'pbPlayer1sCard8
        '
        Me.pbPlayer1sCard8.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1sCard8.Location = New System.Drawing.Point(128, 120)
        Me.pbPlayer1sCard8.Name = "pbPlayer1sCard8"
        Me.pbPlayer1sCard8.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1sCard8.TabIndex = 135
        Me.pbPlayer1sCard8.TabStop = False
        '
        'pbPlayer1sCard7
        '
        Me.pbPlayer1sCard7.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1sCard7.Location = New System.Drawing.Point(120, 112)
        Me.pbPlayer1sCard7.Name = "pbPlayer1sCard7"
        Me.pbPlayer1sCard7.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1sCard7.TabIndex = 136
        Me.pbPlayer1sCard7.TabStop = False
        '
        'pbPlayer1sCard6
        '
        Me.pbPlayer1sCard6.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1sCard6.Location = New System.Drawing.Point(112, 104)
        Me.pbPlayer1sCard6.Name = "pbPlayer1sCard6"
        Me.pbPlayer1sCard6.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1sCard6.TabIndex = 137
        Me.pbPlayer1sCard6.TabStop = False
        '
        'pbPlayer1sCard5
        '
        Me.pbPlayer1sCard5.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1sCard5.Location = New System.Drawing.Point(104, 96)
        Me.pbPlayer1sCard5.Name = "pbPlayer1sCard5"
        Me.pbPlayer1sCard5.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1sCard5.TabIndex = 138
        Me.pbPlayer1sCard5.TabStop = False
        '
        'pbPlayer1sCard4
        '
        Me.pbPlayer1sCard4.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1sCard4.Location = New System.Drawing.Point(96, 88)
        Me.pbPlayer1sCard4.Name = "pbPlayer1sCard4"
        Me.pbPlayer1sCard4.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1sCard4.TabIndex = 139
        Me.pbPlayer1sCard4.TabStop = False
        '
        'pbPlayer1sCard3
        '
        Me.pbPlayer1sCard3.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1sCard3.Location = New System.Drawing.Point(88, 80)
        Me.pbPlayer1sCard3.Name = "pbPlayer1sCard3"
        Me.pbPlayer1sCard3.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1sCard3.TabIndex = 91
        Me.pbPlayer1sCard3.TabStop = False
        '
        'pbPlayer1sCard2
        '
        Me.pbPlayer1sCard2.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1sCard2.Location = New System.Drawing.Point(80, 72)
        Me.pbPlayer1sCard2.Name = "pbPlayer1sCard2"
        Me.pbPlayer1sCard2.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1sCard2.TabIndex = 140
        Me.pbPlayer1sCard2.TabStop = False
        '
        'pbPlayer1sCard1
        '
        Me.pbPlayer1sCard1.BackColor = System.Drawing.Color.Green
        Me.pbPlayer1sCard1.Location = New System.Drawing.Point(72, 64)
        Me.pbPlayer1sCard1.Name = "pbPlayer1sCard1"
        Me.pbPlayer1sCard1.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer1sCard1.TabIndex = 141
        Me.pbPlayer1sCard1.TabStop = False
        '
        'lblPlayer1s
        '
        Me.lblPlayer1s.BackColor = System.Drawing.Color.Green
        Me.lblPlayer1s.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1s.Location = New System.Drawing.Point(72, 48)
        Me.lblPlayer1s.Name = "lblPlayer1s"
        Me.lblPlayer1s.Size = New System.Drawing.Size(136, 16)
        Me.lblPlayer1s.TabIndex = 93
        Me.lblPlayer1s.Text = "Player 1 - 25 - Busted"
        Me.lblPlayer1s.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer1s.Visible = False
        '
        'txtBet2
        '
        Me.txtBet2.BackColor = System.Drawing.Color.White
        Me.txtBet2.Location = New System.Drawing.Point(72, 176)
        Me.txtBet2.Name = "txtBet2"
        Me.txtBet2.ReadOnly = True
        Me.txtBet2.Size = New System.Drawing.Size(48, 20)
        Me.txtBet2.TabIndex = 94
        Me.ToolTip1.SetToolTip(Me.txtBet2, "Your current bet for your split hand")
        Me.txtBet2.Visible = False
        '
        'btnNewGame
        '
        Me.btnNewGame.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNewGame.Location = New System.Drawing.Point(672, 8)
        Me.btnNewGame.Name = "btnNewGame"
        Me.btnNewGame.Size = New System.Drawing.Size(95, 23)
        Me.btnNewGame.TabIndex = 95
        Me.btnNewGame.Text = "&New Game"
        Me.btnNewGame.Visible = False
        '
        'lblPlayer1sResults
        '
        Me.lblPlayer1sResults.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer1sResults.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1sResults.Location = New System.Drawing.Point(32, 176)
        Me.lblPlayer1sResults.Name = "lblPlayer1sResults"
        Me.lblPlayer1sResults.Size = New System.Drawing.Size(40, 20)
        Me.lblPlayer1sResults.TabIndex = 96
        Me.lblPlayer1sResults.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPlayer1Results
        '
        Me.lblPlayer1Results.BackColor = System.Drawing.Color.Transparent
        Me.lblPlayer1Results.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1Results.Location = New System.Drawing.Point(32, 328)
        Me.lblPlayer1Results.Name = "lblPlayer1Results"
        Me.lblPlayer1Results.Size = New System.Drawing.Size(40, 20)
        Me.lblPlayer1Results.TabIndex = 97
        Me.lblPlayer1Results.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblPlayer3
        '
        Me.lblPlayer3.BackColor = System.Drawing.Color.Green
        Me.lblPlayer3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer3.Location = New System.Drawing.Point(368, 296)
        Me.lblPlayer3.Name = "lblPlayer3"
        Me.lblPlayer3.Size = New System.Drawing.Size(136, 16)
        Me.lblPlayer3.TabIndex = 98
        Me.lblPlayer3.Text = "Player 3 - 25 - Busted"
        Me.lblPlayer3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlayer4
        '
        Me.lblPlayer4.BackColor = System.Drawing.Color.Green
        Me.lblPlayer4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer4.Location = New System.Drawing.Point(536, 272)
        Me.lblPlayer4.Name = "lblPlayer4"
        Me.lblPlayer4.Size = New System.Drawing.Size(136, 16)
        Me.lblPlayer4.TabIndex = 99
        Me.lblPlayer4.Text = "Player 4 - 24 - Busted"
        Me.lblPlayer4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPlayer5
        '
        Me.lblPlayer5.BackColor = System.Drawing.Color.Green
        Me.lblPlayer5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer5.Location = New System.Drawing.Point(672, 200)
        Me.lblPlayer5.Name = "lblPlayer5"
        Me.lblPlayer5.Size = New System.Drawing.Size(136, 16)
        Me.lblPlayer5.TabIndex = 100
        Me.lblPlayer5.Text = "Player 5 - 25 - Busted"
        Me.lblPlayer5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbPlayer3Card10
        '
        Me.pbPlayer3Card10.BackColor = System.Drawing.Color.Green
        Me.pbPlayer3Card10.Location = New System.Drawing.Point(440, 384)
        Me.pbPlayer3Card10.Name = "pbPlayer3Card10"
        Me.pbPlayer3Card10.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer3Card10.TabIndex = 110
        Me.pbPlayer3Card10.TabStop = False
        Me.pbPlayer3Card10.Visible = False
        '
        'pbPlayer3Card9
        '
        Me.pbPlayer3Card9.BackColor = System.Drawing.Color.Green
        Me.pbPlayer3Card9.Location = New System.Drawing.Point(432, 376)
        Me.pbPlayer3Card9.Name = "pbPlayer3Card9"
        Me.pbPlayer3Card9.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer3Card9.TabIndex = 109
        Me.pbPlayer3Card9.TabStop = False
        Me.pbPlayer3Card9.Visible = False
        '
        'pbPlayer3Card8
        '
        Me.pbPlayer3Card8.BackColor = System.Drawing.Color.Green
        Me.pbPlayer3Card8.Location = New System.Drawing.Point(424, 368)
        Me.pbPlayer3Card8.Name = "pbPlayer3Card8"
        Me.pbPlayer3Card8.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer3Card8.TabIndex = 108
        Me.pbPlayer3Card8.TabStop = False
        Me.pbPlayer3Card8.Visible = False
        '
        'pbPlayer3Card7
        '
        Me.pbPlayer3Card7.BackColor = System.Drawing.Color.Green
        Me.pbPlayer3Card7.Location = New System.Drawing.Point(416, 360)
        Me.pbPlayer3Card7.Name = "pbPlayer3Card7"
        Me.pbPlayer3Card7.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer3Card7.TabIndex = 107
        Me.pbPlayer3Card7.TabStop = False
        Me.pbPlayer3Card7.Visible = False
        '
        'pbPlayer3Card6
        '
        Me.pbPlayer3Card6.BackColor = System.Drawing.Color.Green
        Me.pbPlayer3Card6.Location = New System.Drawing.Point(408, 352)
        Me.pbPlayer3Card6.Name = "pbPlayer3Card6"
        Me.pbPlayer3Card6.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer3Card6.TabIndex = 106
        Me.pbPlayer3Card6.TabStop = False
        Me.pbPlayer3Card6.Visible = False
        '
        'pbPlayer3Card5
        '
        Me.pbPlayer3Card5.BackColor = System.Drawing.Color.Green
        Me.pbPlayer3Card5.Location = New System.Drawing.Point(400, 344)
        Me.pbPlayer3Card5.Name = "pbPlayer3Card5"
        Me.pbPlayer3Card5.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer3Card5.TabIndex = 105
        Me.pbPlayer3Card5.TabStop = False
        Me.pbPlayer3Card5.Visible = False
        '
        'pbPlayer3Card4
        '
        Me.pbPlayer3Card4.BackColor = System.Drawing.Color.Green
        Me.pbPlayer3Card4.Location = New System.Drawing.Point(392, 336)
        Me.pbPlayer3Card4.Name = "pbPlayer3Card4"
        Me.pbPlayer3Card4.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer3Card4.TabIndex = 104
        Me.pbPlayer3Card4.TabStop = False
        Me.pbPlayer3Card4.Visible = False
        '
        'pbPlayer3Card3
        '
        Me.pbPlayer3Card3.BackColor = System.Drawing.Color.Green
        Me.pbPlayer3Card3.Location = New System.Drawing.Point(384, 328)
        Me.pbPlayer3Card3.Name = "pbPlayer3Card3"
        Me.pbPlayer3Card3.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer3Card3.TabIndex = 103
        Me.pbPlayer3Card3.TabStop = False
        Me.pbPlayer3Card3.Visible = False
        '
        'pbPlayer3Card2
        '
        Me.pbPlayer3Card2.BackColor = System.Drawing.Color.Green
        Me.pbPlayer3Card2.Location = New System.Drawing.Point(376, 320)
        Me.pbPlayer3Card2.Name = "pbPlayer3Card2"
        Me.pbPlayer3Card2.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer3Card2.TabIndex = 102
        Me.pbPlayer3Card2.TabStop = False
        Me.pbPlayer3Card2.Visible = False
        '
        'pbPlayer3Card1
        '
        Me.pbPlayer3Card1.BackColor = System.Drawing.Color.Green
        Me.pbPlayer3Card1.Location = New System.Drawing.Point(368, 312)
        Me.pbPlayer3Card1.Name = "pbPlayer3Card1"
        Me.pbPlayer3Card1.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer3Card1.TabIndex = 101
        Me.pbPlayer3Card1.TabStop = False
        Me.pbPlayer3Card1.Visible = False
        '
        'pbPlayer4Card10
        '
        Me.pbPlayer4Card10.BackColor = System.Drawing.Color.Green
        Me.pbPlayer4Card10.Location = New System.Drawing.Point(608, 360)
        Me.pbPlayer4Card10.Name = "pbPlayer4Card10"
        Me.pbPlayer4Card10.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer4Card10.TabIndex = 120
        Me.pbPlayer4Card10.TabStop = False
        Me.pbPlayer4Card10.Visible = False
        '
        'pbPlayer4Card9
        '
        Me.pbPlayer4Card9.BackColor = System.Drawing.Color.Green
        Me.pbPlayer4Card9.Location = New System.Drawing.Point(600, 352)
        Me.pbPlayer4Card9.Name = "pbPlayer4Card9"
        Me.pbPlayer4Card9.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer4Card9.TabIndex = 119
        Me.pbPlayer4Card9.TabStop = False
        Me.pbPlayer4Card9.Visible = False
        '
        'pbPlayer4Card8
        '
        Me.pbPlayer4Card8.BackColor = System.Drawing.Color.Green
        Me.pbPlayer4Card8.Location = New System.Drawing.Point(592, 344)
        Me.pbPlayer4Card8.Name = "pbPlayer4Card8"
        Me.pbPlayer4Card8.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer4Card8.TabIndex = 118
        Me.pbPlayer4Card8.TabStop = False
        Me.pbPlayer4Card8.Visible = False
        '
        'pbPlayer4Card7
        '
        Me.pbPlayer4Card7.BackColor = System.Drawing.Color.Green
        Me.pbPlayer4Card7.Location = New System.Drawing.Point(584, 336)
        Me.pbPlayer4Card7.Name = "pbPlayer4Card7"
        Me.pbPlayer4Card7.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer4Card7.TabIndex = 117
        Me.pbPlayer4Card7.TabStop = False
        Me.pbPlayer4Card7.Visible = False
        '
        'pbPlayer4Card6
        '
        Me.pbPlayer4Card6.BackColor = System.Drawing.Color.Green
        Me.pbPlayer4Card6.Location = New System.Drawing.Point(576, 328)
        Me.pbPlayer4Card6.Name = "pbPlayer4Card6"
        Me.pbPlayer4Card6.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer4Card6.TabIndex = 116
        Me.pbPlayer4Card6.TabStop = False
        Me.pbPlayer4Card6.Visible = False
        '
        'pbPlayer4Card5
        '
        Me.pbPlayer4Card5.BackColor = System.Drawing.Color.Green
        Me.pbPlayer4Card5.Location = New System.Drawing.Point(568, 320)
        Me.pbPlayer4Card5.Name = "pbPlayer4Card5"
        Me.pbPlayer4Card5.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer4Card5.TabIndex = 115
        Me.pbPlayer4Card5.TabStop = False
        Me.pbPlayer4Card5.Visible = False
        '
        'pbPlayer4Card4
        '
        Me.pbPlayer4Card4.BackColor = System.Drawing.Color.Green
        Me.pbPlayer4Card4.Location = New System.Drawing.Point(560, 312)
        Me.pbPlayer4Card4.Name = "pbPlayer4Card4"
        Me.pbPlayer4Card4.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer4Card4.TabIndex = 114
        Me.pbPlayer4Card4.TabStop = False
        Me.pbPlayer4Card4.Visible = False
        '
        'pbPlayer4Card3
        '
        Me.pbPlayer4Card3.BackColor = System.Drawing.Color.Green
        Me.pbPlayer4Card3.Location = New System.Drawing.Point(552, 304)
        Me.pbPlayer4Card3.Name = "pbPlayer4Card3"
        Me.pbPlayer4Card3.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer4Card3.TabIndex = 113
        Me.pbPlayer4Card3.TabStop = False
        Me.pbPlayer4Card3.Visible = False
        '
        'pbPlayer4Card2
        '
        Me.pbPlayer4Card2.BackColor = System.Drawing.Color.Green
        Me.pbPlayer4Card2.Location = New System.Drawing.Point(544, 296)
        Me.pbPlayer4Card2.Name = "pbPlayer4Card2"
        Me.pbPlayer4Card2.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer4Card2.TabIndex = 112
        Me.pbPlayer4Card2.TabStop = False
        Me.pbPlayer4Card2.Visible = False
        '
        'pbPlayer4Card1
        '
        Me.pbPlayer4Card1.BackColor = System.Drawing.Color.Green
        Me.pbPlayer4Card1.Location = New System.Drawing.Point(536, 288)
        Me.pbPlayer4Card1.Name = "pbPlayer4Card1"
        Me.pbPlayer4Card1.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer4Card1.TabIndex = 111
        Me.pbPlayer4Card1.TabStop = False
        Me.pbPlayer4Card1.Visible = False
        '
        'pbPlayer5Card10
        '
        Me.pbPlayer5Card10.BackColor = System.Drawing.Color.Green
        Me.pbPlayer5Card10.Location = New System.Drawing.Point(744, 288)
        Me.pbPlayer5Card10.Name = "pbPlayer5Card10"
        Me.pbPlayer5Card10.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer5Card10.TabIndex = 130
        Me.pbPlayer5Card10.TabStop = False
        Me.pbPlayer5Card10.Visible = False
        '
        'pbPlayer5Card9
        '
        Me.pbPlayer5Card9.BackColor = System.Drawing.Color.Green
        Me.pbPlayer5Card9.Location = New System.Drawing.Point(736, 280)
        Me.pbPlayer5Card9.Name = "pbPlayer5Card9"
        Me.pbPlayer5Card9.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer5Card9.TabIndex = 129
        Me.pbPlayer5Card9.TabStop = False
        Me.pbPlayer5Card9.Visible = False
        '
        'pbPlayer5Card8
        '
        Me.pbPlayer5Card8.BackColor = System.Drawing.Color.Green
        Me.pbPlayer5Card8.Location = New System.Drawing.Point(728, 272)
        Me.pbPlayer5Card8.Name = "pbPlayer5Card8"
        Me.pbPlayer5Card8.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer5Card8.TabIndex = 128
        Me.pbPlayer5Card8.TabStop = False
        Me.pbPlayer5Card8.Visible = False
        '
        'pbPlayer5Card7
        '
        Me.pbPlayer5Card7.BackColor = System.Drawing.Color.Green
        Me.pbPlayer5Card7.Location = New System.Drawing.Point(720, 264)
        Me.pbPlayer5Card7.Name = "pbPlayer5Card7"
        Me.pbPlayer5Card7.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer5Card7.TabIndex = 127
        Me.pbPlayer5Card7.TabStop = False
        Me.pbPlayer5Card7.Visible = False
        '
        'pbPlayer5Card6
        '
        Me.pbPlayer5Card6.BackColor = System.Drawing.Color.Green
        Me.pbPlayer5Card6.Location = New System.Drawing.Point(712, 256)
        Me.pbPlayer5Card6.Name = "pbPlayer5Card6"
        Me.pbPlayer5Card6.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer5Card6.TabIndex = 126
        Me.pbPlayer5Card6.TabStop = False
        Me.pbPlayer5Card6.Visible = False
        '
        'pbPlayer5Card5
        '
        Me.pbPlayer5Card5.BackColor = System.Drawing.Color.Green
        Me.pbPlayer5Card5.Location = New System.Drawing.Point(704, 248)
        Me.pbPlayer5Card5.Name = "pbPlayer5Card5"
        Me.pbPlayer5Card5.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer5Card5.TabIndex = 125
        Me.pbPlayer5Card5.TabStop = False
        Me.pbPlayer5Card5.Visible = False
        '
        'pbPlayer5Card4
        '
        Me.pbPlayer5Card4.BackColor = System.Drawing.Color.Green
        Me.pbPlayer5Card4.Location = New System.Drawing.Point(696, 240)
        Me.pbPlayer5Card4.Name = "pbPlayer5Card4"
        Me.pbPlayer5Card4.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer5Card4.TabIndex = 124
        Me.pbPlayer5Card4.TabStop = False
        Me.pbPlayer5Card4.Visible = False
        '
        'pbPlayer5Card3
        '
        Me.pbPlayer5Card3.BackColor = System.Drawing.Color.Green
        Me.pbPlayer5Card3.Location = New System.Drawing.Point(688, 232)
        Me.pbPlayer5Card3.Name = "pbPlayer5Card3"
        Me.pbPlayer5Card3.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer5Card3.TabIndex = 123
        Me.pbPlayer5Card3.TabStop = False
        Me.pbPlayer5Card3.Visible = False
        '
        'pbPlayer5Card2
        '
        Me.pbPlayer5Card2.BackColor = System.Drawing.Color.Green
        Me.pbPlayer5Card2.Location = New System.Drawing.Point(680, 224)
        Me.pbPlayer5Card2.Name = "pbPlayer5Card2"
        Me.pbPlayer5Card2.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer5Card2.TabIndex = 122
        Me.pbPlayer5Card2.TabStop = False
        Me.pbPlayer5Card2.Visible = False
        '
        'pbPlayer5Card1
        '
        Me.pbPlayer5Card1.BackColor = System.Drawing.Color.Green
        Me.pbPlayer5Card1.Location = New System.Drawing.Point(672, 216)
        Me.pbPlayer5Card1.Name = "pbPlayer5Card1"
        Me.pbPlayer5Card1.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayer5Card1.TabIndex = 121
        Me.pbPlayer5Card1.TabStop = False
        Me.pbPlayer5Card1.Visible = False
        '
        'lblCurrentProfile
        '
        Me.lblCurrentProfile.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentProfile.Location = New System.Drawing.Point(8, 8)
        Me.lblCurrentProfile.Name = "lblCurrentProfile"
        Me.lblCurrentProfile.Size = New System.Drawing.Size(80, 16)
        Me.lblCurrentProfile.TabIndex = 131
        Me.lblCurrentProfile.Text = "Current Profile:"
        Me.lblCurrentProfile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtCurrentProfile
        '
        Me.txtCurrentProfile.BackColor = System.Drawing.Color.White
        Me.txtCurrentProfile.Location = New System.Drawing.Point(88, 8)
        Me.txtCurrentProfile.Name = "txtCurrentProfile"
        Me.txtCurrentProfile.ReadOnly = True
        Me.txtCurrentProfile.Size = New System.Drawing.Size(168, 20)
        Me.txtCurrentProfile.TabIndex = 132
        Me.txtCurrentProfile.Text = "No Profile Currently Loaded"
        '
        'trkDealerSpeed
        '
        Me.trkDealerSpeed.BackColor = System.Drawing.Color.White
        Me.trkDealerSpeed.Location = New System.Drawing.Point(56, 432)
        Me.trkDealerSpeed.Name = "trkDealerSpeed"
        Me.trkDealerSpeed.Size = New System.Drawing.Size(104, 42)
        Me.trkDealerSpeed.TabIndex = 143
        Me.ToolTip1.SetToolTip(Me.trkDealerSpeed, "Adjust how fast the dealer deals cards")
        '
        'lblDealerSpeed
        '
        Me.lblDealerSpeed.BackColor = System.Drawing.Color.Transparent
        Me.lblDealerSpeed.Location = New System.Drawing.Point(64, 424)
        Me.lblDealerSpeed.Name = "lblDealerSpeed"
        Me.lblDealerSpeed.Size = New System.Drawing.Size(96, 16)
        Me.lblDealerSpeed.TabIndex = 144
        Me.lblDealerSpeed.Text = "Dealer Speed"
        Me.lblDealerSpeed.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblFast
        '
        Me.lblFast.BackColor = System.Drawing.Color.White
        Me.lblFast.Location = New System.Drawing.Point(160, 448)
        Me.lblFast.Name = "lblFast"
        Me.lblFast.Size = New System.Drawing.Size(32, 16)
        Me.lblFast.TabIndex = 145
        Me.lblFast.Text = "Fast"
        '
        'lblSlow
        '
        Me.lblSlow.BackColor = System.Drawing.Color.White
        Me.lblSlow.Location = New System.Drawing.Point(32, 448)
        Me.lblSlow.Name = "lblSlow"
        Me.lblSlow.Size = New System.Drawing.Size(32, 16)
        Me.lblSlow.TabIndex = 146
        Me.lblSlow.Text = "Slow"
        '
        'lblHandsPlayedLabel
        '
        Me.lblHandsPlayedLabel.AutoSize = True
        Me.lblHandsPlayedLabel.BackColor = System.Drawing.Color.Green
        Me.lblHandsPlayedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHandsPlayedLabel.Location = New System.Drawing.Point(9, 8)
        Me.lblHandsPlayedLabel.Name = "lblHandsPlayedLabel"
        Me.lblHandsPlayedLabel.Size = New System.Drawing.Size(89, 13)
        Me.lblHandsPlayedLabel.TabIndex = 147
        Me.lblHandsPlayedLabel.Text = "Hands Played:"
        '
        'lblHandsWonLabel
        '
        Me.lblHandsWonLabel.AutoSize = True
        Me.lblHandsWonLabel.BackColor = System.Drawing.Color.Green
        Me.lblHandsWonLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHandsWonLabel.Location = New System.Drawing.Point(9, 24)
        Me.lblHandsWonLabel.Name = "lblHandsWonLabel"
        Me.lblHandsWonLabel.Size = New System.Drawing.Size(77, 13)
        Me.lblHandsWonLabel.TabIndex = 148
        Me.lblHandsWonLabel.Text = "Hands Won:"
        '
        'lblHandsLostLabel
        '
        Me.lblHandsLostLabel.AutoSize = True
        Me.lblHandsLostLabel.BackColor = System.Drawing.Color.Green
        Me.lblHandsLostLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHandsLostLabel.Location = New System.Drawing.Point(9, 40)
        Me.lblHandsLostLabel.Name = "lblHandsLostLabel"
        Me.lblHandsLostLabel.Size = New System.Drawing.Size(75, 13)
        Me.lblHandsLostLabel.TabIndex = 149
        Me.lblHandsLostLabel.Text = "Hands Lost:"
        '
        'lblHandsPushedLabel
        '
        Me.lblHandsPushedLabel.AutoSize = True
        Me.lblHandsPushedLabel.BackColor = System.Drawing.Color.Green
        Me.lblHandsPushedLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHandsPushedLabel.Location = New System.Drawing.Point(9, 56)
        Me.lblHandsPushedLabel.Name = "lblHandsPushedLabel"
        Me.lblHandsPushedLabel.Size = New System.Drawing.Size(93, 13)
        Me.lblHandsPushedLabel.TabIndex = 150
        Me.lblHandsPushedLabel.Text = "Hands Pushed:"
        '
        'lblTotalBetLabel
        '
        Me.lblTotalBetLabel.AutoSize = True
        Me.lblTotalBetLabel.BackColor = System.Drawing.Color.Green
        Me.lblTotalBetLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalBetLabel.Location = New System.Drawing.Point(9, 136)
        Me.lblTotalBetLabel.Name = "lblTotalBetLabel"
        Me.lblTotalBetLabel.Size = New System.Drawing.Size(63, 13)
        Me.lblTotalBetLabel.TabIndex = 152
        Me.lblTotalBetLabel.Text = "Bet Total:"
        '
        'lblGainLossLabel
        '
        Me.lblGainLossLabel.AutoSize = True
        Me.lblGainLossLabel.BackColor = System.Drawing.Color.Green
        Me.lblGainLossLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGainLossLabel.Location = New System.Drawing.Point(9, 152)
        Me.lblGainLossLabel.Name = "lblGainLossLabel"
        Me.lblGainLossLabel.Size = New System.Drawing.Size(69, 13)
        Me.lblGainLossLabel.TabIndex = 153
        Me.lblGainLossLabel.Text = "Gain/Loss:"
        '
        'lblHandsPlayed
        '
        Me.lblHandsPlayed.AutoSize = True
        Me.lblHandsPlayed.BackColor = System.Drawing.Color.Green
        Me.lblHandsPlayed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHandsPlayed.Location = New System.Drawing.Point(124, 8)
        Me.lblHandsPlayed.Name = "lblHandsPlayed"
        Me.lblHandsPlayed.Size = New System.Drawing.Size(35, 13)
        Me.lblHandsPlayed.TabIndex = 154
        Me.lblHandsPlayed.Text = "$$$$"
        '
        'lblHandsWon
        '
        Me.lblHandsWon.AutoSize = True
        Me.lblHandsWon.BackColor = System.Drawing.Color.Green
        Me.lblHandsWon.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHandsWon.Location = New System.Drawing.Point(125, 24)
        Me.lblHandsWon.Name = "lblHandsWon"
        Me.lblHandsWon.Size = New System.Drawing.Size(35, 13)
        Me.lblHandsWon.TabIndex = 155
        Me.lblHandsWon.Text = "$$$$"
        '
        'lblHandsLost
        '
        Me.lblHandsLost.AutoSize = True
        Me.lblHandsLost.BackColor = System.Drawing.Color.Green
        Me.lblHandsLost.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHandsLost.Location = New System.Drawing.Point(125, 40)
        Me.lblHandsLost.Name = "lblHandsLost"
        Me.lblHandsLost.Size = New System.Drawing.Size(35, 13)
        Me.lblHandsLost.TabIndex = 156
        Me.lblHandsLost.Text = "$$$$"
        '
        'lblHandsPushed
        '
        Me.lblHandsPushed.AutoSize = True
        Me.lblHandsPushed.BackColor = System.Drawing.Color.Green
        Me.lblHandsPushed.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHandsPushed.Location = New System.Drawing.Point(125, 56)
        Me.lblHandsPushed.Name = "lblHandsPushed"
        Me.lblHandsPushed.Size = New System.Drawing.Size(35, 13)
        Me.lblHandsPushed.TabIndex = 157
        Me.lblHandsPushed.Text = "$$$$"
        '
        'lblTotalBet
        '
        Me.lblTotalBet.AutoSize = True
        Me.lblTotalBet.BackColor = System.Drawing.Color.Green
        Me.lblTotalBet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotalBet.Location = New System.Drawing.Point(125, 136)
        Me.lblTotalBet.Name = "lblTotalBet"
        Me.lblTotalBet.Size = New System.Drawing.Size(35, 13)
        Me.lblTotalBet.TabIndex = 159
        Me.lblTotalBet.Text = "$$$$"
        '
        'lblGainLoss
        '
        Me.lblGainLoss.AutoSize = True
        Me.lblGainLoss.BackColor = System.Drawing.Color.Green
        Me.lblGainLoss.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblGainLoss.Location = New System.Drawing.Point(125, 152)
        Me.lblGainLoss.Name = "lblGainLoss"
        Me.lblGainLoss.Size = New System.Drawing.Size(35, 13)
        Me.lblGainLoss.TabIndex = 160
        Me.lblGainLoss.Text = "$$$$"
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(284, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(67, 13)
        Me.Label1.TabIndex = 161
        Me.Label1.Text = "Table Limit:"
        '
        'lblTableLimit
        '
        Me.lblTableLimit.BackColor = System.Drawing.Color.Transparent
        Me.lblTableLimit.Location = New System.Drawing.Point(357, 10)
        Me.lblTableLimit.Name = "lblTableLimit"
        Me.lblTableLimit.Size = New System.Drawing.Size(90, 13)
        Me.lblTableLimit.TabIndex = 162
        Me.lblTableLimit.Text = "$500 - $25,000"
        Me.ToolTip1.SetToolTip(Me.lblTableLimit, "Your bet must be in this range to play a hand")
        '
        'lblPlayerBlackjacksLabel
        '
        Me.lblPlayerBlackjacksLabel.AutoSize = True
        Me.lblPlayerBlackjacksLabel.BackColor = System.Drawing.Color.Green
        Me.lblPlayerBlackjacksLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerBlackjacksLabel.Location = New System.Drawing.Point(9, 72)
        Me.lblPlayerBlackjacksLabel.Name = "lblPlayerBlackjacksLabel"
        Me.lblPlayerBlackjacksLabel.Size = New System.Drawing.Size(112, 13)
        Me.lblPlayerBlackjacksLabel.TabIndex = 163
        Me.lblPlayerBlackjacksLabel.Text = "Player Blackjacks:"
        '
        'lblDealerBlackjacksLabel
        '
        Me.lblDealerBlackjacksLabel.AutoSize = True
        Me.lblDealerBlackjacksLabel.BackColor = System.Drawing.Color.Green
        Me.lblDealerBlackjacksLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerBlackjacksLabel.Location = New System.Drawing.Point(9, 88)
        Me.lblDealerBlackjacksLabel.Name = "lblDealerBlackjacksLabel"
        Me.lblDealerBlackjacksLabel.Size = New System.Drawing.Size(114, 13)
        Me.lblDealerBlackjacksLabel.TabIndex = 164
        Me.lblDealerBlackjacksLabel.Text = "Dealer Blackjacks:"
        '
        'lblPlayerBustsLabel
        '
        Me.lblPlayerBustsLabel.AutoSize = True
        Me.lblPlayerBustsLabel.BackColor = System.Drawing.Color.Green
        Me.lblPlayerBustsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerBustsLabel.Location = New System.Drawing.Point(9, 104)
        Me.lblPlayerBustsLabel.Name = "lblPlayerBustsLabel"
        Me.lblPlayerBustsLabel.Size = New System.Drawing.Size(81, 13)
        Me.lblPlayerBustsLabel.TabIndex = 165
        Me.lblPlayerBustsLabel.Text = "Player Busts:"
        '
        'lblDealerBustsLabel
        '
        Me.lblDealerBustsLabel.AutoSize = True
        Me.lblDealerBustsLabel.BackColor = System.Drawing.Color.Green
        Me.lblDealerBustsLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerBustsLabel.Location = New System.Drawing.Point(9, 120)
        Me.lblDealerBustsLabel.Name = "lblDealerBustsLabel"
        Me.lblDealerBustsLabel.Size = New System.Drawing.Size(83, 13)
        Me.lblDealerBustsLabel.TabIndex = 166
        Me.lblDealerBustsLabel.Text = "Dealer Busts:"
        '
        'lblPlayerBlackjacks
        '
        Me.lblPlayerBlackjacks.AutoSize = True
        Me.lblPlayerBlackjacks.BackColor = System.Drawing.Color.Green
        Me.lblPlayerBlackjacks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerBlackjacks.Location = New System.Drawing.Point(125, 72)
        Me.lblPlayerBlackjacks.Name = "lblPlayerBlackjacks"
        Me.lblPlayerBlackjacks.Size = New System.Drawing.Size(35, 13)
        Me.lblPlayerBlackjacks.TabIndex = 167
        Me.lblPlayerBlackjacks.Text = "$$$$"
        '
        'lblDealerBlackjacks
        '
        Me.lblDealerBlackjacks.AutoSize = True
        Me.lblDealerBlackjacks.BackColor = System.Drawing.Color.Green
        Me.lblDealerBlackjacks.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerBlackjacks.Location = New System.Drawing.Point(125, 88)
        Me.lblDealerBlackjacks.Name = "lblDealerBlackjacks"
        Me.lblDealerBlackjacks.Size = New System.Drawing.Size(35, 13)
        Me.lblDealerBlackjacks.TabIndex = 168
        Me.lblDealerBlackjacks.Text = "$$$$"
        '
        'lblPlayerBusts
        '
        Me.lblPlayerBusts.AutoSize = True
        Me.lblPlayerBusts.BackColor = System.Drawing.Color.Green
        Me.lblPlayerBusts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerBusts.Location = New System.Drawing.Point(125, 104)
        Me.lblPlayerBusts.Name = "lblPlayerBusts"
        Me.lblPlayerBusts.Size = New System.Drawing.Size(35, 13)
        Me.lblPlayerBusts.TabIndex = 169
        Me.lblPlayerBusts.Text = "$$$$"
        '
        'lblDealerBusts
        '
        Me.lblDealerBusts.AutoSize = True
        Me.lblDealerBusts.BackColor = System.Drawing.Color.Green
        Me.lblDealerBusts.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerBusts.Location = New System.Drawing.Point(124, 120)
        Me.lblDealerBusts.Name = "lblDealerBusts"
        Me.lblDealerBusts.Size = New System.Drawing.Size(35, 13)
        Me.lblDealerBusts.TabIndex = 170
        Me.lblDealerBusts.Text = "$$$$"
        '
        'lblPlaceYourBet
        '
        Me.lblPlaceYourBet.BackColor = System.Drawing.Color.Transparent
        Me.lblPlaceYourBet.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlaceYourBet.Location = New System.Drawing.Point(189, 464)
        Me.lblPlaceYourBet.Name = "lblPlaceYourBet"
        Me.lblPlaceYourBet.Size = New System.Drawing.Size(106, 16)
        Me.lblPlaceYourBet.TabIndex = 171
        Me.lblPlaceYourBet.Text = "Place Your Bet:"
        Me.ToolTip1.SetToolTip(Me.lblPlaceYourBet, "Click on any of the chips below to place your bet.")
        '
        'pnlSessionStats
        '
        Me.pnlSessionStats.BackColor = System.Drawing.Color.Green
        Me.pnlSessionStats.Controls.Add(Me.lblGainLossLabel)
        Me.pnlSessionStats.Controls.Add(Me.lblGainLoss)
        Me.pnlSessionStats.Controls.Add(Me.lblDealerBusts)
        Me.pnlSessionStats.Controls.Add(Me.lblHandsPlayedLabel)
        Me.pnlSessionStats.Controls.Add(Me.lblPlayerBusts)
        Me.pnlSessionStats.Controls.Add(Me.lblHandsWonLabel)
        Me.pnlSessionStats.Controls.Add(Me.lblDealerBlackjacks)
        Me.pnlSessionStats.Controls.Add(Me.lblHandsLostLabel)
        Me.pnlSessionStats.Controls.Add(Me.lblPlayerBlackjacks)
        Me.pnlSessionStats.Controls.Add(Me.lblHandsPushedLabel)
        Me.pnlSessionStats.Controls.Add(Me.lblDealerBustsLabel)
        Me.pnlSessionStats.Controls.Add(Me.lblTotalBetLabel)
        Me.pnlSessionStats.Controls.Add(Me.lblPlayerBustsLabel)
        Me.pnlSessionStats.Controls.Add(Me.lblHandsPlayed)
        Me.pnlSessionStats.Controls.Add(Me.lblDealerBlackjacksLabel)
        Me.pnlSessionStats.Controls.Add(Me.lblHandsWon)
        Me.pnlSessionStats.Controls.Add(Me.lblPlayerBlackjacksLabel)
        Me.pnlSessionStats.Controls.Add(Me.lblHandsLost)
        Me.pnlSessionStats.Controls.Add(Me.lblHandsPushed)
        Me.pnlSessionStats.Controls.Add(Me.lblTotalBet)
        Me.pnlSessionStats.Location = New System.Drawing.Point(480, 40)
        Me.pnlSessionStats.Name = "pnlSessionStats"
        Me.pnlSessionStats.Size = New System.Drawing.Size(175, 173)
        Me.pnlSessionStats.TabIndex = 172
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.ClientSize = New System.Drawing.Size(794, 555)
        Me.Controls.Add(Me.pnlSessionStats)
        Me.Controls.Add(Me.lblPlaceYourBet)
        Me.Controls.Add(Me.lblTableLimit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblSlow)
        Me.Controls.Add(Me.lblFast)
        Me.Controls.Add(Me.lblDealerSpeed)
        Me.Controls.Add(Me.trkDealerSpeed)
        Me.Controls.Add(Me.txtCurrentProfile)
        Me.Controls.Add(Me.lblCurrentProfile)
        Me.Controls.Add(Me.pbPlayer5Card10)
        Me.Controls.Add(Me.pbPlayer5Card9)
        Me.Controls.Add(Me.pbPlayer5Card8)
        Me.Controls.Add(Me.pbPlayer5Card7)
        Me.Controls.Add(Me.pbPlayer5Card6)
        Me.Controls.Add(Me.pbPlayer5Card5)
        Me.Controls.Add(Me.pbPlayer5Card4)
        Me.Controls.Add(Me.pbPlayer5Card3)
        Me.Controls.Add(Me.pbPlayer5Card2)
        Me.Controls.Add(Me.pbPlayer5Card1)
        Me.Controls.Add(Me.pbPlayer4Card10)
        Me.Controls.Add(Me.pbPlayer4Card9)
        Me.Controls.Add(Me.pbPlayer4Card8)
        Me.Controls.Add(Me.pbPlayer4Card7)
        Me.Controls.Add(Me.pbPlayer4Card6)
        Me.Controls.Add(Me.pbPlayer4Card5)
        Me.Controls.Add(Me.pbPlayer4Card4)
        Me.Controls.Add(Me.pbPlayer4Card3)
        Me.Controls.Add(Me.pbPlayer4Card2)
        Me.Controls.Add(Me.pbPlayer4Card1)
        Me.Controls.Add(Me.pbPlayer3Card10)
        Me.Controls.Add(Me.pbPlayer3Card9)
        Me.Controls.Add(Me.pbPlayer3Card8)
        Me.Controls.Add(Me.pbPlayer3Card7)
        Me.Controls.Add(Me.pbPlayer3Card6)
        Me.Controls.Add(Me.pbPlayer3Card5)
        Me.Controls.Add(Me.pbPlayer3Card4)
        Me.Controls.Add(Me.pbPlayer3Card3)
        Me.Controls.Add(Me.pbPlayer3Card2)
        Me.Controls.Add(Me.pbPlayer3Card1)
        Me.Controls.Add(Me.lblPlayer5)
        Me.Controls.Add(Me.lblPlayer4)
        Me.Controls.Add(Me.lblPlayer3)
        Me.Controls.Add(Me.lblPlayer1Results)
        Me.Controls.Add(Me.lblPlayer1sResults)
        Me.Controls.Add(Me.btnNewGame)
        Me.Controls.Add(Me.txtBet2)
        Me.Controls.Add(Me.lblPlayer1s)
        Me.Controls.Add(Me.pbPlayer1sCard10)
        Me.Controls.Add(Me.pbPlayer1sCard9)
        Me.Controls.Add(Me.pbPlayer1sCard8)
        Me.Controls.Add(Me.pbPlayer1sCard7)
        Me.Controls.Add(Me.pbPlayer1sCard6)
        Me.Controls.Add(Me.pbPlayer1sCard5)
        Me.Controls.Add(Me.pbPlayer1sCard4)
        Me.Controls.Add(Me.pbPlayer1sCard3)
        Me.Controls.Add(Me.pbPlayer1sCard2)
        Me.Controls.Add(Me.pbPlayer1sCard1)
        Me.Controls.Add(Me.btnLessPlayers)
        Me.Controls.Add(Me.btnMorePlayers)
        Me.Controls.Add(Me.txtPlayers)
        Me.Controls.Add(Me.lblPlayers)
        Me.Controls.Add(Me.pb500Chip)
        Me.Controls.Add(Me.pb100Chip)
        Me.Controls.Add(Me.pb25Chip)
        Me.Controls.Add(Me.pb5Chip)
        Me.Controls.Add(Me.pb1Chip)
        Me.Controls.Add(Me.btnSplit)
        Me.Controls.Add(Me.btnDoubleDown)
        Me.Controls.Add(Me.pbPlayer2Card10)
        Me.Controls.Add(Me.pbPlayer2Card9)
        Me.Controls.Add(Me.pbPlayer2Card8)
        Me.Controls.Add(Me.pbPlayer2Card7)
        Me.Controls.Add(Me.pbPlayer2Card6)
        Me.Controls.Add(Me.pbPlayer2Card5)
        Me.Controls.Add(Me.pbPlayer2Card4)
        Me.Controls.Add(Me.pbPlayer2Card3)
        Me.Controls.Add(Me.lblPlayer2)
        Me.Controls.Add(Me.pbPlayer2Card2)
        Me.Controls.Add(Me.pbPlayer2Card1)
        Me.Controls.Add(Me.btnStand)
        Me.Controls.Add(Me.pbPlayer1Card10)
        Me.Controls.Add(Me.pbPlayer1Card9)
        Me.Controls.Add(Me.pbPlayer1Card8)
        Me.Controls.Add(Me.pbPlayer1Card7)
        Me.Controls.Add(Me.pbPlayer1Card6)
        Me.Controls.Add(Me.pbDealerCard10)
        Me.Controls.Add(Me.pbDealerCard9)
        Me.Controls.Add(Me.pbDealerCard8)
        Me.Controls.Add(Me.pbDealerCard7)
        Me.Controls.Add(Me.pbDealerCard6)
        Me.Controls.Add(Me.lblDecksRemaining)
        Me.Controls.Add(Me.txtDecksRemaining)
        Me.Controls.Add(Me.txtShoeRemaining)
        Me.Controls.Add(Me.lblShoeRemaining)
        Me.Controls.Add(Me.txtTrueCount)
        Me.Controls.Add(Me.lblTrueCount)
        Me.Controls.Add(Me.pbPlayer1Card5)
        Me.Controls.Add(Me.pbPlayer1Card4)
        Me.Controls.Add(Me.pbDealerCard5)
        Me.Controls.Add(Me.pbDealerCard4)
        Me.Controls.Add(Me.pbPlayer1Card3)
        Me.Controls.Add(Me.pbDealerCard3)
        Me.Controls.Add(Me.btnHit)
        Me.Controls.Add(Me.txtDeck)
        Me.Controls.Add(Me.lblPlayer1)
        Me.Controls.Add(Me.lblDealer)
        Me.Controls.Add(Me.pbPlayer1Card2)
        Me.Controls.Add(Me.pbPlayer1Card1)
        Me.Controls.Add(Me.btnDeal)
        Me.Controls.Add(Me.pbDealerCard2)
        Me.Controls.Add(Me.lblRunningCount)
        Me.Controls.Add(Me.txtRunningCount)
        Me.Controls.Add(Me.pbDealerCard1)
        Me.Controls.Add(Me.lblCurrentCard)
        Me.Controls.Add(Me.txtCurrentCard)
        Me.Controls.Add(Me.BtnSubtractDeck)
        Me.Controls.Add(Me.btnAddDeck)
        Me.Controls.Add(Me.txtNumDecks)
        Me.Controls.Add(Me.lblNumDecks)
        Me.Controls.Add(Me.btnShuffle)
        Me.Controls.Add(Me.btnBetLess)
        Me.Controls.Add(Me.btnBetMore)
        Me.Controls.Add(Me.txtBet1)
        Me.Controls.Add(Me.lblChips)
        Me.Controls.Add(Me.txtChips)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmMain"
        Me.Text = "BlackJack: Learn to Count"
        CType(Me.pbDealerCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card2a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card3a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card5a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card10a, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer2Card10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer2Card9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer2Card8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer2Card7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer2Card6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer2Card5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer2Card4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer2Card3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer2Card2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer2Card1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb1Chip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb5Chip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb25Chip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb100Chip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pb500Chip, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1Card3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1sCard10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1sCard9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1sCard8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1sCard7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1sCard6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1sCard5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1sCard4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1sCard3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1sCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer1sCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer3Card10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer3Card9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer3Card8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer3Card7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer3Card6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer3Card5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer3Card4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer3Card3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer3Card2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer3Card1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer4Card10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer4Card9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer4Card8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer4Card7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer4Card6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer4Card5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer4Card4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer4Card3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer4Card2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer4Card1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer5Card10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer5Card9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer5Card8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer5Card7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer5Card6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer5Card5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer5Card4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer5Card3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer5Card2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayer5Card1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.trkDealerSpeed, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlSessionStats.ResumeLayout(False)
        Me.pnlSessionStats.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
