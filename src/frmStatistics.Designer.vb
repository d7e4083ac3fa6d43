Partial Public Class frmStatistics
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

	Friend WithEvents Label1 As System.Windows.Forms.Label
	Friend WithEvents Label3 As System.Windows.Forms.Label
	Friend WithEvents Label6 As System.Windows.Forms.Label
	Friend WithEvents Label7 As System.Windows.Forms.Label
	Friend WithEvents Label8 As System.Windows.Forms.Label
	Friend WithEvents Label9 As System.Windows.Forms.Label
	Friend WithEvents Label10 As System.Windows.Forms.Label
	Friend WithEvents Label17 As System.Windows.Forms.Label
	Friend WithEvents Label19 As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeBuyin As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeHandsPlayed As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeHandsWon As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeHandsLost As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeHandsPushed As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeGainLoss As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeSessionsPlayed As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeAverageBet As System.Windows.Forms.Label
	Friend WithEvents Label16 As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeBet As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeDealerBusts As System.Windows.Forms.Label
	Friend WithEvents lblLifetimePlayerBusts As System.Windows.Forms.Label
	Friend WithEvents lblLifetimeDealerBlackjacks As System.Windows.Forms.Label
	Friend WithEvents lblLifetimePlayerBlackjacks As System.Windows.Forms.Label
	Friend WithEvents Label12 As System.Windows.Forms.Label
	Friend WithEvents Label13 As System.Windows.Forms.Label
	Friend WithEvents Label14 As System.Windows.Forms.Label
	Friend WithEvents Label15 As System.Windows.Forms.Label
	Friend WithEvents btnClose As System.Windows.Forms.Button
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.btnClose = New System.Windows.Forms.Button
		Me.Label1 = New System.Windows.Forms.Label
		Me.Label3 = New System.Windows.Forms.Label
		Me.Label6 = New System.Windows.Forms.Label
		Me.Label7 = New System.Windows.Forms.Label
		Me.Label8 = New System.Windows.Forms.Label
		Me.Label9 = New System.Windows.Forms.Label
		Me.Label10 = New System.Windows.Forms.Label
		Me.Label17 = New System.Windows.Forms.Label
		Me.Label19 = New System.Windows.Forms.Label
		Me.lblLifetimeBuyin = New System.Windows.Forms.Label
		Me.lblLifetimeHandsPlayed = New System.Windows.Forms.Label
		Me.lblLifetimeHandsWon = New System.Windows.Forms.Label
		Me.lblLifetimeHandsLost = New System.Windows.Forms.Label
		Me.lblLifetimeHandsPushed = New System.Windows.Forms.Label
		Me.lblLifetimeGainLoss = New System.Windows.Forms.Label
		Me.lblLifetimeSessionsPlayed = New System.Windows.Forms.Label
		Me.lblLifetimeAverageBet = New System.Windows.Forms.Label
		Me.Label16 = New System.Windows.Forms.Label
		Me.lblLifetimeBet = New System.Windows.Forms.Label
		Me.lblLifetimeDealerBusts = New System.Windows.Forms.Label
		Me.lblLifetimePlayerBusts = New System.Windows.Forms.Label
		Me.lblLifetimeDealerBlackjacks = New System.Windows.Forms.Label
		Me.lblLifetimePlayerBlackjacks = New System.Windows.Forms.Label
		Me.Label12 = New System.Windows.Forms.Label
		Me.Label13 = New System.Windows.Forms.Label
		Me.Label14 = New System.Windows.Forms.Label
		Me.Label15 = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'btnClose
		'
		Me.btnClose.Location = New System.Drawing.Point(139, 262)
		Me.btnClose.Name = "btnClose"
		Me.btnClose.Size = New System.Drawing.Size(75, 23)
		Me.btnClose.TabIndex = 0
		Me.btnClose.Text = "Close"
		'
		'Label1
		'
		Me.Label1.AutoSize = True
		Me.Label1.Location = New System.Drawing.Point(12, 20)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(88, 13)
		Me.Label1.TabIndex = 1
		Me.Label1.Text = "Lifetime Statistics"
		'
		'Label3
		'
		Me.Label3.AutoSize = True
		Me.Label3.Location = New System.Drawing.Point(25, 40)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(84, 13)
		Me.Label3.TabIndex = 3
		Me.Label3.Text = "Lifetime Buy-in $"
		'
		'Label6
		'
		Me.Label6.AutoSize = True
		Me.Label6.Location = New System.Drawing.Point(25, 55)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(112, 13)
		Me.Label6.TabIndex = 6
		Me.Label6.Text = "Lifetime Hands Played"
		'
		'Label7
		'
		Me.Label7.AutoSize = True
		Me.Label7.Location = New System.Drawing.Point(25, 70)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(103, 13)
		Me.Label7.TabIndex = 7
		Me.Label7.Text = "Lifetime Hands Won"
		'
		'Label8
		'
		Me.Label8.AutoSize = True
		Me.Label8.Location = New System.Drawing.Point(25, 85)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(100, 13)
		Me.Label8.TabIndex = 8
		Me.Label8.Text = "Lifetime Hands Lost"
		'
		'Label9
		'
		Me.Label9.AutoSize = True
		Me.Label9.Location = New System.Drawing.Point(25, 100)
		Me.Label9.Name = "Label9"
		Me.Label9.Size = New System.Drawing.Size(116, 13)
		Me.Label9.TabIndex = 9
		Me.Label9.Text = "Lifetime Hands Pushed"
		'
		'Label10
		'
		Me.Label10.AutoSize = True
		Me.Label10.Location = New System.Drawing.Point(25, 175)
		Me.Label10.Name = "Label10"
		Me.Label10.Size = New System.Drawing.Size(114, 13)
		Me.Label10.TabIndex = 10
		Me.Label10.Text = "Lifetime Gain or Loss $"
		'
		'Label17
		'
		Me.Label17.AutoSize = True
		Me.Label17.Location = New System.Drawing.Point(25, 190)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(123, 13)
		Me.Label17.TabIndex = 17
		Me.Label17.Text = "Lifetime Sessions Played"
		'
		'Label19
		'
		Me.Label19.AutoSize = True
		Me.Label19.Location = New System.Drawing.Point(25, 205)
		Me.Label19.Name = "Label19"
		Me.Label19.Size = New System.Drawing.Size(105, 13)
		Me.Label19.TabIndex = 19
		Me.Label19.Text = "Lifetime Average Bet"
		'
		'lblLifetimeBuyin
		'
		Me.lblLifetimeBuyin.AutoSize = True
		Me.lblLifetimeBuyin.Location = New System.Drawing.Point(205, 40)
		Me.lblLifetimeBuyin.Name = "lblLifetimeBuyin"
		Me.lblLifetimeBuyin.Size = New System.Drawing.Size(81, 13)
		Me.lblLifetimeBuyin.TabIndex = 23
		Me.lblLifetimeBuyin.Text = "Lifetime Buyin $"
		'
		'lblLifetimeHandsPlayed
		'
		Me.lblLifetimeHandsPlayed.AutoSize = True
		Me.lblLifetimeHandsPlayed.Location = New System.Drawing.Point(205, 55)
		Me.lblLifetimeHandsPlayed.Name = "lblLifetimeHandsPlayed"
		Me.lblLifetimeHandsPlayed.Size = New System.Drawing.Size(112, 13)
		Me.lblLifetimeHandsPlayed.TabIndex = 26
		Me.lblLifetimeHandsPlayed.Text = "Lifetime Hands Played"
		'
		'lblLifetimeHandsWon
		'
		Me.lblLifetimeHandsWon.AutoSize = True
		Me.lblLifetimeHandsWon.Location = New System.Drawing.Point(205, 70)
		Me.lblLifetimeHandsWon.Name = "lblLifetimeHandsWon"
		Me.lblLifetimeHandsWon.Size = New System.Drawing.Size(103, 13)
		Me.lblLifetimeHandsWon.TabIndex = 27
		Me.lblLifetimeHandsWon.Text = "Lifetime Hands Won"
		'
		'lblLifetimeHandsLost
		'
		Me.lblLifetimeHandsLost.AutoSize = True
		Me.lblLifetimeHandsLost.Location = New System.Drawing.Point(205, 85)
		Me.lblLifetimeHandsLost.Name = "lblLifetimeHandsLost"
		Me.lblLifetimeHandsLost.Size = New System.Drawing.Size(100, 13)
		Me.lblLifetimeHandsLost.TabIndex = 28
		Me.lblLifetimeHandsLost.Text = "Lifetime Hands Lost"
		'
		'lblLifetimeHandsPushed
		'
		Me.lblLifetimeHandsPushed.AutoSize = True
		Me.lblLifetimeHandsPushed.Location = New System.Drawing.Point(205, 100)
		Me.lblLifetimeHandsPushed.Name = "lblLifetimeHandsPushed"
		Me.lblLifetimeHandsPushed.Size = New System.Drawing.Size(116, 13)
		Me.lblLifetimeHandsPushed.TabIndex = 29
		Me.lblLifetimeHandsPushed.Text = "Lifetime Hands Pushed"
		'
		'lblLifetimeGainLoss
		'
		Me.lblLifetimeGainLoss.AutoSize = True
		Me.lblLifetimeGainLoss.Location = New System.Drawing.Point(205, 175)
		Me.lblLifetimeGainLoss.Name = "lblLifetimeGainLoss"
		Me.lblLifetimeGainLoss.Size = New System.Drawing.Size(104, 13)
		Me.lblLifetimeGainLoss.TabIndex = 30
		Me.lblLifetimeGainLoss.Text = "Lifetime Gain/Loss $"
		'
		'lblLifetimeSessionsPlayed
		'
		Me.lblLifetimeSessionsPlayed.AutoSize = True
		Me.lblLifetimeSessionsPlayed.Location = New System.Drawing.Point(205, 190)
		Me.lblLifetimeSessionsPlayed.Name = "lblLifetimeSessionsPlayed"
		Me.lblLifetimeSessionsPlayed.Size = New System.Drawing.Size(123, 13)
		Me.lblLifetimeSessionsPlayed.TabIndex = 31
		Me.lblLifetimeSessionsPlayed.Text = "Lifetime Sessions Played"
		'
		'lblLifetimeAverageBet
		'
		Me.lblLifetimeAverageBet.AutoSize = True
		Me.lblLifetimeAverageBet.Location = New System.Drawing.Point(205, 205)
		Me.lblLifetimeAverageBet.Name = "lblLifetimeAverageBet"
		Me.lblLifetimeAverageBet.Size = New System.Drawing.Size(105, 13)
		Me.lblLifetimeAverageBet.TabIndex = 32
		Me.lblLifetimeAverageBet.Text = "Lifetime Average Bet"
		'
		'Label16
		'
		Me.Label16.AutoSize = True
		Me.Label16.Location = New System.Drawing.Point(25, 220)
		Me.Label16.Name = "Label16"
		Me.Label16.Size = New System.Drawing.Size(71, 13)
		Me.Label16.TabIndex = 33
		Me.Label16.Text = "Lifetime $ Bet"
		'
		'lblLifetimeBet
		'
		Me.lblLifetimeBet.AutoSize = True
		Me.lblLifetimeBet.Location = New System.Drawing.Point(205, 220)
		Me.lblLifetimeBet.Name = "lblLifetimeBet"
		Me.lblLifetimeBet.Size = New System.Drawing.Size(71, 13)
		Me.lblLifetimeBet.TabIndex = 34
		Me.lblLifetimeBet.Text = "Lifetime $ Bet"
		'
		'lblLifetimeDealerBusts
		'
		Me.lblLifetimeDealerBusts.AutoSize = True
		Me.lblLifetimeDealerBusts.Location = New System.Drawing.Point(205, 160)
		Me.lblLifetimeDealerBusts.Name = "lblLifetimeDealerBusts"
		Me.lblLifetimeDealerBusts.Size = New System.Drawing.Size(106, 13)
		Me.lblLifetimeDealerBusts.TabIndex = 42
		Me.lblLifetimeDealerBusts.Text = "Lifetime Dealer Busts"
		'
		'lblLifetimePlayerBusts
		'
		Me.lblLifetimePlayerBusts.AutoSize = True
		Me.lblLifetimePlayerBusts.Location = New System.Drawing.Point(205, 145)
		Me.lblLifetimePlayerBusts.Name = "lblLifetimePlayerBusts"
		Me.lblLifetimePlayerBusts.Size = New System.Drawing.Size(104, 13)
		Me.lblLifetimePlayerBusts.TabIndex = 41
		Me.lblLifetimePlayerBusts.Text = "Lifetime Player Busts"
		'
		'lblLifetimeDealerBlackjacks
		'
		Me.lblLifetimeDealerBlackjacks.AutoSize = True
		Me.lblLifetimeDealerBlackjacks.Location = New System.Drawing.Point(205, 130)
		Me.lblLifetimeDealerBlackjacks.Name = "lblLifetimeDealerBlackjacks"
		Me.lblLifetimeDealerBlackjacks.Size = New System.Drawing.Size(132, 13)
		Me.lblLifetimeDealerBlackjacks.TabIndex = 40
		Me.lblLifetimeDealerBlackjacks.Text = "Lifetime Dealer Blackjacks"
		'
		'lblLifetimePlayerBlackjacks
		'
		Me.lblLifetimePlayerBlackjacks.AutoSize = True
		Me.lblLifetimePlayerBlackjacks.Location = New System.Drawing.Point(205, 115)
		Me.lblLifetimePlayerBlackjacks.Name = "lblLifetimePlayerBlackjacks"
		Me.lblLifetimePlayerBlackjacks.Size = New System.Drawing.Size(130, 13)
		Me.lblLifetimePlayerBlackjacks.TabIndex = 39
		Me.lblLifetimePlayerBlackjacks.Text = "Lifetime Player Blackjacks"
		'
		'Label12
		'
		Me.Label12.AutoSize = True
		Me.Label12.Location = New System.Drawing.Point(25, 160)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(106, 13)
		Me.Label12.TabIndex = 38
		Me.Label12.Text = "Lifetime Dealer Busts"
		'
		'Label13
		'
		Me.Label13.AutoSize = True
		Me.Label13.Location = New System.Drawing.Point(25, 145)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(104, 13)
		Me.Label13.TabIndex = 37
		Me.Label13.Text = "Lifetime Player Busts"
		'
		'Label14
		'
		Me.Label14.AutoSize = True
		Me.Label14.Location = New System.Drawing.Point(25, 130)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(132, 13)
		Me.Label14.TabIndex = 36
		Me.Label14.Text = "Lifetime Dealer Blackjacks"
		'
		'Label15
		'
		Me.Label15.AutoSize = True
		Me.Label15.Location = New System.Drawing.Point(25, 115)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(130, 13)
		Me.Label15.TabIndex = 35
		Me.Label15.Text = "Lifetime Player Blackjacks"
		'
		'frmStatistics
		'
		Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
		Me.ClientSize = New System.Drawing.Size(355, 297)
		Me.Controls.Add(Me.lblLifetimeDealerBusts)
		Me.Controls.Add(Me.lblLifetimePlayerBusts)
		Me.Controls.Add(Me.lblLifetimeDealerBlackjacks)
		Me.Controls.Add(Me.lblLifetimePlayerBlackjacks)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.lblLifetimeBet)
		Me.Controls.Add(Me.Label16)
		Me.Controls.Add(Me.lblLifetimeAverageBet)
		Me.Controls.Add(Me.lblLifetimeSessionsPlayed)
		Me.Controls.Add(Me.lblLifetimeGainLoss)
		Me.Controls.Add(Me.lblLifetimeHandsPushed)
		Me.Controls.Add(Me.lblLifetimeHandsLost)
		Me.Controls.Add(Me.lblLifetimeHandsWon)
		Me.Controls.Add(Me.lblLifetimeHandsPlayed)
		Me.Controls.Add(Me.lblLifetimeBuyin)
		Me.Controls.Add(Me.Label19)
		Me.Controls.Add(Me.Label17)
		Me.Controls.Add(Me.Label10)
		Me.Controls.Add(Me.Label9)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label6)
		Me.Controls.Add(Me.Label3)
		Me.Controls.Add(Me.Label1)
		Me.Controls.Add(Me.btnClose)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Name = "frmStatistics"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Statistics"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub

End Class
