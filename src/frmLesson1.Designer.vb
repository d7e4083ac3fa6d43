Partial Class frmLesson1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtCurrentProfile = New System.Windows.Forms.TextBox
        Me.lblCurrentProfile = New System.Windows.Forms.Label
        Me.pbDealerCard10 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard9 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard8 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard7 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard6 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard5 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard4 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard3 = New System.Windows.Forms.PictureBox
        Me.lblDealer = New System.Windows.Forms.Label
        Me.pbDealerCard2 = New System.Windows.Forms.PictureBox
        Me.pbDealerCard1 = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard10 = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard9 = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard8 = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard7 = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard6 = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard5 = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard4 = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard3 = New System.Windows.Forms.PictureBox
        Me.lblPlayer = New System.Windows.Forms.Label
        Me.pbPlayerCard2 = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard1 = New System.Windows.Forms.PictureBox
        Me.lblAdvice = New System.Windows.Forms.Label
        Me.btnDeal = New System.Windows.Forms.Button
        Me.btnHit = New System.Windows.Forms.Button
        Me.btnStand = New System.Windows.Forms.Button
        Me.chkAdviceEnabled = New System.Windows.Forms.CheckBox
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbPlayerCard8s = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard7s = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard6s = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard5s = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard4s = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard3s = New System.Windows.Forms.PictureBox
        Me.lblPlayer1s = New System.Windows.Forms.Label
        Me.pbPlayerCard2s = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard1s = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard10s = New System.Windows.Forms.PictureBox
        Me.pbPlayerCard9s = New System.Windows.Forms.PictureBox
        Me.btnDoubleDown = New System.Windows.Forms.Button
        Me.btnSplit = New System.Windows.Forms.Button
        Me.btnViewStrategyCard = New System.Windows.Forms.Button
        Me.txtMistakes = New System.Windows.Forms.TextBox
        Me.txtHandsPlayed = New System.Windows.Forms.TextBox
        Me.lblMistakes = New System.Windows.Forms.Label
        Me.lblHandsPlayed = New System.Windows.Forms.Label
        Me.txtAccuracy = New System.Windows.Forms.TextBox
        Me.lblAccuracy = New System.Windows.Forms.Label
        Me.lvHistory = New System.Windows.Forms.ListView
        Me.txtLifetimeAccuracy = New System.Windows.Forms.TextBox
        Me.lblLifetimeAccuracy = New System.Windows.Forms.Label
        Me.lblTrialNote = New System.Windows.Forms.Label
        CType(Me.pbDealerCard10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbDealerCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.pbPlayerCard8s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard7s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard6s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard5s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard4s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard3s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard2s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard1s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard10s, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPlayerCard9s, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnClose.Location = New System.Drawing.Point(214, 477)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(96, 23)
        Me.btnClose.TabIndex = 1
        Me.btnClose.Text = "&Close"
        '
        'txtCurrentProfile
        '
        Me.txtCurrentProfile.BackColor = System.Drawing.Color.White
        Me.txtCurrentProfile.Location = New System.Drawing.Point(88, 8)
        Me.txtCurrentProfile.Name = "txtCurrentProfile"
        Me.txtCurrentProfile.ReadOnly = True
        Me.txtCurrentProfile.Size = New System.Drawing.Size(168, 20)
        Me.txtCurrentProfile.TabIndex = 136
        Me.txtCurrentProfile.Text = "No Profile Currently Loaded"
        '
        'lblCurrentProfile
        '
        Me.lblCurrentProfile.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrentProfile.Location = New System.Drawing.Point(8, 8)
        Me.lblCurrentProfile.Name = "lblCurrentProfile"
        Me.lblCurrentProfile.Size = New System.Drawing.Size(80, 16)
        Me.lblCurrentProfile.TabIndex = 135
        Me.lblCurrentProfile.Text = "Current Profile:"
        Me.lblCurrentProfile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbDealerCard10
        '
        Me.pbDealerCard10.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard10.Location = New System.Drawing.Point(72, 88)
        Me.pbDealerCard10.Name = "pbDealerCard10"
        Me.pbDealerCard10.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard10.TabIndex = 158
        Me.pbDealerCard10.TabStop = False
        Me.pbDealerCard10.Visible = False
        '
        'pbDealerCard9
        '
        Me.pbDealerCard9.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard9.Location = New System.Drawing.Point(64, 80)
        Me.pbDealerCard9.Name = "pbDealerCard9"
        Me.pbDealerCard9.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard9.TabIndex = 157
        Me.pbDealerCard9.TabStop = False
        Me.pbDealerCard9.Visible = False
        '
        'pbDealerCard8
        '
        Me.pbDealerCard8.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard8.Location = New System.Drawing.Point(56, 72)
        Me.pbDealerCard8.Name = "pbDealerCard8"
        Me.pbDealerCard8.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard8.TabIndex = 156
        Me.pbDealerCard8.TabStop = False
        Me.pbDealerCard8.Visible = False
        '
        'pbDealerCard7
        '
        Me.pbDealerCard7.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard7.Location = New System.Drawing.Point(48, 64)
        Me.pbDealerCard7.Name = "pbDealerCard7"
        Me.pbDealerCard7.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard7.TabIndex = 155
        Me.pbDealerCard7.TabStop = False
        Me.pbDealerCard7.Visible = False
        '
        'pbDealerCard6
        '
        Me.pbDealerCard6.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard6.Location = New System.Drawing.Point(40, 56)
        Me.pbDealerCard6.Name = "pbDealerCard6"
        Me.pbDealerCard6.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard6.TabIndex = 154
        Me.pbDealerCard6.TabStop = False
        Me.pbDealerCard6.Visible = False
        '
        'pbDealerCard5
        '
        Me.pbDealerCard5.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard5.Location = New System.Drawing.Point(32, 48)
        Me.pbDealerCard5.Name = "pbDealerCard5"
        Me.pbDealerCard5.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard5.TabIndex = 153
        Me.pbDealerCard5.TabStop = False
        Me.pbDealerCard5.Visible = False
        '
        'pbDealerCard4
        '
        Me.pbDealerCard4.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard4.Location = New System.Drawing.Point(24, 40)
        Me.pbDealerCard4.Name = "pbDealerCard4"
        Me.pbDealerCard4.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard4.TabIndex = 152
        Me.pbDealerCard4.TabStop = False
        Me.pbDealerCard4.Visible = False
        '
        'pbDealerCard3
        '
        Me.pbDealerCard3.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard3.Location = New System.Drawing.Point(16, 32)
        Me.pbDealerCard3.Name = "pbDealerCard3"
        Me.pbDealerCard3.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard3.TabIndex = 151
        Me.pbDealerCard3.TabStop = False
        Me.pbDealerCard3.Visible = False
        '
        'lblDealer
        '
        Me.lblDealer.BackColor = System.Drawing.Color.Green
        Me.lblDealer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealer.Location = New System.Drawing.Point(0, 0)
        Me.lblDealer.Name = "lblDealer"
        Me.lblDealer.Size = New System.Drawing.Size(136, 16)
        Me.lblDealer.TabIndex = 150
        Me.lblDealer.Text = "Dealer"
        Me.lblDealer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbDealerCard2
        '
        Me.pbDealerCard2.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard2.Location = New System.Drawing.Point(8, 24)
        Me.pbDealerCard2.Name = "pbDealerCard2"
        Me.pbDealerCard2.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard2.TabIndex = 149
        Me.pbDealerCard2.TabStop = False
        Me.pbDealerCard2.Visible = False
        '
        'pbDealerCard1
        '
        Me.pbDealerCard1.BackColor = System.Drawing.Color.Green
        Me.pbDealerCard1.Location = New System.Drawing.Point(0, 16)
        Me.pbDealerCard1.Name = "pbDealerCard1"
        Me.pbDealerCard1.Size = New System.Drawing.Size(47, 63)
        Me.pbDealerCard1.TabIndex = 148
        Me.pbDealerCard1.TabStop = False
        Me.pbDealerCard1.Visible = False
        '
        'pbPlayerCard10
        '
        Me.pbPlayerCard10.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard10.Location = New System.Drawing.Point(275, 88)
        Me.pbPlayerCard10.Name = "pbPlayerCard10"
        Me.pbPlayerCard10.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard10.TabIndex = 166
        Me.pbPlayerCard10.TabStop = False
        '
        'pbPlayerCard9
        '
        Me.pbPlayerCard9.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard9.Location = New System.Drawing.Point(267, 80)
        Me.pbPlayerCard9.Name = "pbPlayerCard9"
        Me.pbPlayerCard9.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard9.TabIndex = 165
        Me.pbPlayerCard9.TabStop = False
        Me.pbPlayerCard9.Visible = False
        '
        'pbPlayerCard8
        '
        Me.pbPlayerCard8.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard8.Location = New System.Drawing.Point(259, 72)
        Me.pbPlayerCard8.Name = "pbPlayerCard8"
        Me.pbPlayerCard8.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard8.TabIndex = 164
        Me.pbPlayerCard8.TabStop = False
        Me.pbPlayerCard8.Visible = False
        '
        'pbPlayerCard7
        '
        Me.pbPlayerCard7.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard7.Location = New System.Drawing.Point(251, 64)
        Me.pbPlayerCard7.Name = "pbPlayerCard7"
        Me.pbPlayerCard7.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard7.TabIndex = 163
        Me.pbPlayerCard7.TabStop = False
        Me.pbPlayerCard7.Visible = False
        '
        'pbPlayerCard6
        '
        Me.pbPlayerCard6.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard6.Location = New System.Drawing.Point(243, 56)
        Me.pbPlayerCard6.Name = "pbPlayerCard6"
        Me.pbPlayerCard6.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard6.TabIndex = 162
        Me.pbPlayerCard6.TabStop = False
        Me.pbPlayerCard6.Visible = False
        '
        'pbPlayerCard5
        '
        Me.pbPlayerCard5.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard5.Location = New System.Drawing.Point(235, 48)
        Me.pbPlayerCard5.Name = "pbPlayerCard5"
        Me.pbPlayerCard5.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard5.TabIndex = 167
        Me.pbPlayerCard5.TabStop = False
        '
        'pbPlayerCard4
        '
        Me.pbPlayerCard4.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard4.Location = New System.Drawing.Point(227, 40)
        Me.pbPlayerCard4.Name = "pbPlayerCard4"
        Me.pbPlayerCard4.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard4.TabIndex = 161
        Me.pbPlayerCard4.TabStop = False
        Me.pbPlayerCard4.Visible = False
        '
        'pbPlayerCard3
        '
        Me.pbPlayerCard3.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard3.Location = New System.Drawing.Point(219, 32)
        Me.pbPlayerCard3.Name = "pbPlayerCard3"
        Me.pbPlayerCard3.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard3.TabIndex = 168
        Me.pbPlayerCard3.TabStop = False
        '
        'lblPlayer
        '
        Me.lblPlayer.BackColor = System.Drawing.Color.Green
        Me.lblPlayer.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer.Location = New System.Drawing.Point(203, 0)
        Me.lblPlayer.Name = "lblPlayer"
        Me.lblPlayer.Size = New System.Drawing.Size(136, 16)
        Me.lblPlayer.TabIndex = 160
        Me.lblPlayer.Text = "Player 1 - 25 - Busted"
        Me.lblPlayer.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbPlayerCard2
        '
        Me.pbPlayerCard2.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard2.Location = New System.Drawing.Point(211, 24)
        Me.pbPlayerCard2.Name = "pbPlayerCard2"
        Me.pbPlayerCard2.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard2.TabIndex = 169
        Me.pbPlayerCard2.TabStop = False
        '
        'pbPlayerCard1
        '
        Me.pbPlayerCard1.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard1.Location = New System.Drawing.Point(203, 16)
        Me.pbPlayerCard1.Name = "pbPlayerCard1"
        Me.pbPlayerCard1.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard1.TabIndex = 159
        Me.pbPlayerCard1.TabStop = False
        Me.pbPlayerCard1.Visible = False
        '
        'lblAdvice
        '
        Me.lblAdvice.BackColor = System.Drawing.SystemColors.Control
        Me.lblAdvice.Location = New System.Drawing.Point(8, 260)
        Me.lblAdvice.Name = "lblAdvice"
        Me.lblAdvice.Size = New System.Drawing.Size(512, 35)
        Me.lblAdvice.TabIndex = 172
        '
        'btnDeal
        '
        Me.btnDeal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeal.Location = New System.Drawing.Point(7, 222)
        Me.btnDeal.Name = "btnDeal"
        Me.btnDeal.Size = New System.Drawing.Size(99, 23)
        Me.btnDeal.TabIndex = 173
        Me.btnDeal.Text = "D&eal"
        '
        'btnHit
        '
        Me.btnHit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHit.Location = New System.Drawing.Point(112, 222)
        Me.btnHit.Name = "btnHit"
        Me.btnHit.Size = New System.Drawing.Size(96, 23)
        Me.btnHit.TabIndex = 174
        Me.btnHit.Text = "&Hit"
        '
        'btnStand
        '
        Me.btnStand.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnStand.Location = New System.Drawing.Point(214, 222)
        Me.btnStand.Name = "btnStand"
        Me.btnStand.Size = New System.Drawing.Size(96, 23)
        Me.btnStand.TabIndex = 175
        Me.btnStand.Text = "&Stand"
        '
        'chkAdviceEnabled
        '
        Me.chkAdviceEnabled.Checked = True
        Me.chkAdviceEnabled.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkAdviceEnabled.Location = New System.Drawing.Point(293, 8)
        Me.chkAdviceEnabled.Name = "chkAdviceEnabled"
        Me.chkAdviceEnabled.Size = New System.Drawing.Size(104, 24)
        Me.chkAdviceEnabled.TabIndex = 177
        Me.chkAdviceEnabled.Text = "Show &Advice"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Green
        Me.Panel1.Controls.Add(Me.pbPlayerCard8s)
        Me.Panel1.Controls.Add(Me.pbPlayerCard7s)
        Me.Panel1.Controls.Add(Me.pbPlayerCard6s)
        Me.Panel1.Controls.Add(Me.pbPlayerCard5s)
        Me.Panel1.Controls.Add(Me.pbPlayerCard4s)
        Me.Panel1.Controls.Add(Me.pbPlayerCard3s)
        Me.Panel1.Controls.Add(Me.lblPlayer1s)
        Me.Panel1.Controls.Add(Me.pbPlayerCard2s)
        Me.Panel1.Controls.Add(Me.pbPlayerCard1s)
        Me.Panel1.Controls.Add(Me.pbPlayerCard10s)
        Me.Panel1.Controls.Add(Me.pbPlayerCard9s)
        Me.Panel1.Controls.Add(Me.pbDealerCard10)
        Me.Panel1.Controls.Add(Me.pbDealerCard9)
        Me.Panel1.Controls.Add(Me.pbDealerCard8)
        Me.Panel1.Controls.Add(Me.pbDealerCard7)
        Me.Panel1.Controls.Add(Me.pbDealerCard6)
        Me.Panel1.Controls.Add(Me.pbDealerCard5)
        Me.Panel1.Controls.Add(Me.pbDealerCard4)
        Me.Panel1.Controls.Add(Me.pbDealerCard3)
        Me.Panel1.Controls.Add(Me.lblDealer)
        Me.Panel1.Controls.Add(Me.pbDealerCard2)
        Me.Panel1.Controls.Add(Me.pbDealerCard1)
        Me.Panel1.Controls.Add(Me.pbPlayerCard8)
        Me.Panel1.Controls.Add(Me.pbPlayerCard7)
        Me.Panel1.Controls.Add(Me.pbPlayerCard6)
        Me.Panel1.Controls.Add(Me.pbPlayerCard5)
        Me.Panel1.Controls.Add(Me.pbPlayerCard4)
        Me.Panel1.Controls.Add(Me.pbPlayerCard3)
        Me.Panel1.Controls.Add(Me.lblPlayer)
        Me.Panel1.Controls.Add(Me.pbPlayerCard2)
        Me.Panel1.Controls.Add(Me.pbPlayerCard1)
        Me.Panel1.Controls.Add(Me.pbPlayerCard10)
        Me.Panel1.Controls.Add(Me.pbPlayerCard9)
        Me.Panel1.Location = New System.Drawing.Point(8, 56)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(512, 160)
        Me.Panel1.TabIndex = 186
        '
        'pbPlayerCard8s
        '
        Me.pbPlayerCard8s.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard8s.Location = New System.Drawing.Point(429, 72)
        Me.pbPlayerCard8s.Name = "pbPlayerCard8s"
        Me.pbPlayerCard8s.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard8s.TabIndex = 175
        Me.pbPlayerCard8s.TabStop = False
        '
        'pbPlayerCard7s
        '
        Me.pbPlayerCard7s.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard7s.Location = New System.Drawing.Point(421, 64)
        Me.pbPlayerCard7s.Name = "pbPlayerCard7s"
        Me.pbPlayerCard7s.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard7s.TabIndex = 174
        Me.pbPlayerCard7s.TabStop = False
        '
        'pbPlayerCard6s
        '
        Me.pbPlayerCard6s.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard6s.Location = New System.Drawing.Point(413, 56)
        Me.pbPlayerCard6s.Name = "pbPlayerCard6s"
        Me.pbPlayerCard6s.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard6s.TabIndex = 173
        Me.pbPlayerCard6s.TabStop = False
        '
        'pbPlayerCard5s
        '
        Me.pbPlayerCard5s.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard5s.Location = New System.Drawing.Point(405, 48)
        Me.pbPlayerCard5s.Name = "pbPlayerCard5s"
        Me.pbPlayerCard5s.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard5s.TabIndex = 178
        Me.pbPlayerCard5s.TabStop = False
        '
        'pbPlayerCard4s
        '
        Me.pbPlayerCard4s.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard4s.Location = New System.Drawing.Point(397, 40)
        Me.pbPlayerCard4s.Name = "pbPlayerCard4s"
        Me.pbPlayerCard4s.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard4s.TabIndex = 172
        Me.pbPlayerCard4s.TabStop = False
        '
        'pbPlayerCard3s
        '
        Me.pbPlayerCard3s.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard3s.Location = New System.Drawing.Point(389, 32)
        Me.pbPlayerCard3s.Name = "pbPlayerCard3s"
        Me.pbPlayerCard3s.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard3s.TabIndex = 179
        Me.pbPlayerCard3s.TabStop = False
        '
        'lblPlayer1s
        '
        Me.lblPlayer1s.BackColor = System.Drawing.Color.Green
        Me.lblPlayer1s.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1s.Location = New System.Drawing.Point(373, 0)
        Me.lblPlayer1s.Name = "lblPlayer1s"
        Me.lblPlayer1s.Size = New System.Drawing.Size(136, 16)
        Me.lblPlayer1s.TabIndex = 171
        Me.lblPlayer1s.Text = "Player 1 - 25 - Busted"
        Me.lblPlayer1s.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblPlayer1s.Visible = False
        '
        'pbPlayerCard2s
        '
        Me.pbPlayerCard2s.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard2s.Location = New System.Drawing.Point(381, 24)
        Me.pbPlayerCard2s.Name = "pbPlayerCard2s"
        Me.pbPlayerCard2s.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard2s.TabIndex = 180
        Me.pbPlayerCard2s.TabStop = False
        '
        'pbPlayerCard1s
        '
        Me.pbPlayerCard1s.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard1s.Location = New System.Drawing.Point(373, 16)
        Me.pbPlayerCard1s.Name = "pbPlayerCard1s"
        Me.pbPlayerCard1s.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard1s.TabIndex = 170
        Me.pbPlayerCard1s.TabStop = False
        '
        'pbPlayerCard10s
        '
        Me.pbPlayerCard10s.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard10s.Location = New System.Drawing.Point(445, 88)
        Me.pbPlayerCard10s.Name = "pbPlayerCard10s"
        Me.pbPlayerCard10s.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard10s.TabIndex = 177
        Me.pbPlayerCard10s.TabStop = False
        '
        'pbPlayerCard9s
        '
        Me.pbPlayerCard9s.BackColor = System.Drawing.Color.Green
        Me.pbPlayerCard9s.Location = New System.Drawing.Point(437, 80)
        Me.pbPlayerCard9s.Name = "pbPlayerCard9s"
        Me.pbPlayerCard9s.Size = New System.Drawing.Size(47, 63)
        Me.pbPlayerCard9s.TabIndex = 176
        Me.pbPlayerCard9s.TabStop = False
        '
        'btnDoubleDown
        '
        Me.btnDoubleDown.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDoubleDown.Location = New System.Drawing.Point(319, 222)
        Me.btnDoubleDown.Name = "btnDoubleDown"
        Me.btnDoubleDown.Size = New System.Drawing.Size(96, 23)
        Me.btnDoubleDown.TabIndex = 187
        Me.btnDoubleDown.Text = "&Double Down"
        '
        'btnSplit
        '
        Me.btnSplit.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSplit.Location = New System.Drawing.Point(424, 222)
        Me.btnSplit.Name = "btnSplit"
        Me.btnSplit.Size = New System.Drawing.Size(96, 23)
        Me.btnSplit.TabIndex = 188
        Me.btnSplit.Text = "S&plit"
        '
        'btnViewStrategyCard
        '
        Me.btnViewStrategyCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnViewStrategyCard.Location = New System.Drawing.Point(424, 9)
        Me.btnViewStrategyCard.Name = "btnViewStrategyCard"
        Me.btnViewStrategyCard.Size = New System.Drawing.Size(96, 23)
        Me.btnViewStrategyCard.TabIndex = 189
        Me.btnViewStrategyCard.Text = "S&trategy Card"
        '
        'txtMistakes
        '
        Me.txtMistakes.Location = New System.Drawing.Point(64, 307)
        Me.txtMistakes.Name = "txtMistakes"
        Me.txtMistakes.Size = New System.Drawing.Size(39, 20)
        Me.txtMistakes.TabIndex = 190
        Me.txtMistakes.Text = "99999"
        '
        'txtHandsPlayed
        '
        Me.txtHandsPlayed.Location = New System.Drawing.Point(271, 307)
        Me.txtHandsPlayed.Name = "txtHandsPlayed"
        Me.txtHandsPlayed.Size = New System.Drawing.Size(39, 20)
        Me.txtHandsPlayed.TabIndex = 191
        Me.txtHandsPlayed.Text = "99999"
        '
        'lblMistakes
        '
        Me.lblMistakes.AutoSize = True
        Me.lblMistakes.Location = New System.Drawing.Point(10, 310)
        Me.lblMistakes.Name = "lblMistakes"
        Me.lblMistakes.Size = New System.Drawing.Size(52, 13)
        Me.lblMistakes.TabIndex = 192
        Me.lblMistakes.Text = "Mistakes:"
        '
        'lblHandsPlayed
        '
        Me.lblHandsPlayed.AutoSize = True
        Me.lblHandsPlayed.Location = New System.Drawing.Point(189, 310)
        Me.lblHandsPlayed.Name = "lblHandsPlayed"
        Me.lblHandsPlayed.Size = New System.Drawing.Size(76, 13)
        Me.lblHandsPlayed.TabIndex = 193
        Me.lblHandsPlayed.Text = "Hands Played:"
        '
        'txtAccuracy
        '
        Me.txtAccuracy.Location = New System.Drawing.Point(474, 307)
        Me.txtAccuracy.Name = "txtAccuracy"
        Me.txtAccuracy.Size = New System.Drawing.Size(46, 20)
        Me.txtAccuracy.TabIndex = 194
        Me.txtAccuracy.Text = "99.99%"
        '
        'lblAccuracy
        '
        Me.lblAccuracy.AutoSize = True
        Me.lblAccuracy.Location = New System.Drawing.Point(413, 310)
        Me.lblAccuracy.Name = "lblAccuracy"
        Me.lblAccuracy.Size = New System.Drawing.Size(55, 13)
        Me.lblAccuracy.TabIndex = 195
        Me.lblAccuracy.Text = "Accuracy:"
        '
        'lvHistory
        '
        Me.lvHistory.GridLines = True
        Me.lvHistory.Location = New System.Drawing.Point(8, 333)
        Me.lvHistory.Name = "lvHistory"
        Me.lvHistory.Size = New System.Drawing.Size(512, 138)
        Me.lvHistory.TabIndex = 196
        Me.lvHistory.UseCompatibleStateImageBehavior = False
        Me.lvHistory.View = System.Windows.Forms.View.Details
        '
        'txtLifetimeAccuracy
        '
        Me.txtLifetimeAccuracy.Location = New System.Drawing.Point(474, 480)
        Me.txtLifetimeAccuracy.Name = "txtLifetimeAccuracy"
        Me.txtLifetimeAccuracy.Size = New System.Drawing.Size(46, 20)
        Me.txtLifetimeAccuracy.TabIndex = 197
        Me.txtLifetimeAccuracy.Text = "99.99%"
        '
        'lblLifetimeAccuracy
        '
        Me.lblLifetimeAccuracy.AutoSize = True
        Me.lblLifetimeAccuracy.Location = New System.Drawing.Point(377, 483)
        Me.lblLifetimeAccuracy.Name = "lblLifetimeAccuracy"
        Me.lblLifetimeAccuracy.Size = New System.Drawing.Size(94, 13)
        Me.lblLifetimeAccuracy.TabIndex = 198
        Me.lblLifetimeAccuracy.Text = "Lifetime Accuracy:"
        '
        'lblTrialNote
        '
        Me.lblTrialNote.BackColor = System.Drawing.Color.Transparent
        Me.lblTrialNote.Location = New System.Drawing.Point(7, 35)
        Me.lblTrialNote.Name = "lblTrialNote"
        Me.lblTrialNote.Size = New System.Drawing.Size(525, 18)
        Me.lblTrialNote.TabIndex = 199
        Me.lblTrialNote.Text = "Since this is a trial, your stats are not saved. The full version saves stats eac" & _
            "h time you use this lesson"
        Me.lblTrialNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmLesson1
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(530, 507)
        Me.Controls.Add(Me.lblTrialNote)
        Me.Controls.Add(Me.lblLifetimeAccuracy)
        Me.Controls.Add(Me.txtLifetimeAccuracy)
        Me.Controls.Add(Me.lvHistory)
        Me.Controls.Add(Me.lblAccuracy)
        Me.Controls.Add(Me.txtAccuracy)
        Me.Controls.Add(Me.lblHandsPlayed)
        Me.Controls.Add(Me.lblMistakes)
        Me.Controls.Add(Me.txtHandsPlayed)
        Me.Controls.Add(Me.txtMistakes)
        Me.Controls.Add(Me.btnViewStrategyCard)
        Me.Controls.Add(Me.btnSplit)
        Me.Controls.Add(Me.btnDoubleDown)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.chkAdviceEnabled)
        Me.Controls.Add(Me.btnStand)
        Me.Controls.Add(Me.btnHit)
        Me.Controls.Add(Me.btnDeal)
        Me.Controls.Add(Me.lblAdvice)
        Me.Controls.Add(Me.txtCurrentProfile)
        Me.Controls.Add(Me.lblCurrentProfile)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmLesson1"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lesson 1, 2, and 3: Basic Strategy"
        CType(Me.pbDealerCard10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbDealerCard1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbPlayerCard8s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard7s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard6s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard5s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard4s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard3s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard2s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard1s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard10s, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPlayerCard9s, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtCurrentProfile As System.Windows.Forms.TextBox
    Friend WithEvents lblCurrentProfile As System.Windows.Forms.Label
    Friend WithEvents pbDealerCard10 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDealerCard9 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDealerCard8 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDealerCard7 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDealerCard6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDealerCard5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDealerCard4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDealerCard3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblDealer As System.Windows.Forms.Label
    Friend WithEvents pbDealerCard2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbDealerCard1 As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard10 As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard9 As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard8 As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard7 As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard6 As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard5 As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard4 As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard3 As System.Windows.Forms.PictureBox
    Friend WithEvents lblPlayer As System.Windows.Forms.Label
    Friend WithEvents pbPlayerCard2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblAdvice As System.Windows.Forms.Label
    Friend WithEvents btnDeal As System.Windows.Forms.Button
    Friend WithEvents btnHit As System.Windows.Forms.Button
    Friend WithEvents btnStand As System.Windows.Forms.Button
    Friend WithEvents chkAdviceEnabled As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnDoubleDown As System.Windows.Forms.Button
    Friend WithEvents pbPlayerCard8s As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard7s As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard6s As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard5s As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard4s As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard3s As System.Windows.Forms.PictureBox
    Friend WithEvents lblPlayer1s As System.Windows.Forms.Label
    Friend WithEvents pbPlayerCard2s As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard1s As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard10s As System.Windows.Forms.PictureBox
    Friend WithEvents pbPlayerCard9s As System.Windows.Forms.PictureBox
    Friend WithEvents btnViewStrategyCard As System.Windows.Forms.Button
    Friend WithEvents txtMistakes As System.Windows.Forms.TextBox
    Friend WithEvents txtHandsPlayed As System.Windows.Forms.TextBox
    Friend WithEvents lblMistakes As System.Windows.Forms.Label
    Friend WithEvents lblHandsPlayed As System.Windows.Forms.Label
    Friend WithEvents txtAccuracy As System.Windows.Forms.TextBox
    Friend WithEvents lblAccuracy As System.Windows.Forms.Label
    Friend WithEvents lvHistory As System.Windows.Forms.ListView
    Friend WithEvents txtLifetimeAccuracy As System.Windows.Forms.TextBox
    Friend WithEvents lblLifetimeAccuracy As System.Windows.Forms.Label
    Friend WithEvents lblTrialNote As System.Windows.Forms.Label
    Friend WithEvents btnSplit As System.Windows.Forms.Button
End Class
