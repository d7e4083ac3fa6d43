Partial Class frmLesson4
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
'It can be modified using the Windows Form Designer.  
'Do not modify it using the code editor.
Friend WithEvents pbCurrentCard As System.Windows.Forms.PictureBox
Friend WithEvents btnPlus1 As System.Windows.Forms.Button
Friend WithEvents btnMinus1 As System.Windows.Forms.Button
Friend WithEvents btnNeutral As System.Windows.Forms.Button
Friend WithEvents txtRunningCount As System.Windows.Forms.TextBox
Friend WithEvents lblRunningCount As System.Windows.Forms.Label
Friend WithEvents btnStart As System.Windows.Forms.Button
Friend WithEvents lvResults As System.Windows.Forms.ListView
Friend WithEvents tmPracticeCountingLevel1 As System.Windows.Forms.Timer
Friend WithEvents txtTime As System.Windows.Forms.TextBox
Friend WithEvents lblCountTime As System.Windows.Forms.Label
Friend WithEvents txtMistakes As System.Windows.Forms.TextBox
Friend WithEvents lblErrors As System.Windows.Forms.Label
Friend WithEvents lvHistory As System.Windows.Forms.ListView
Friend WithEvents lblTotalTime As System.Windows.Forms.Label
Friend WithEvents txtTotalTime As System.Windows.Forms.TextBox
Friend WithEvents lblAverageTime As System.Windows.Forms.Label
Friend WithEvents txtAverageTime As System.Windows.Forms.TextBox
Friend WithEvents btnClose As System.Windows.Forms.Button
Friend WithEvents txtCurrentProfile As System.Windows.Forms.TextBox
Friend WithEvents pbCurrentCard2 As System.Windows.Forms.PictureBox
Friend WithEvents btnMinus2 As System.Windows.Forms.Button
Friend WithEvents btnPlus2 As System.Windows.Forms.Button
Friend WithEvents Panel1 As System.Windows.Forms.Panel
Friend WithEvents lblTrialNote As System.Windows.Forms.Label
Friend WithEvents lblInfo2 As System.Windows.Forms.Label
Friend WithEvents lblInfo1 As System.Windows.Forms.Label
Friend WithEvents lblInfo3 As System.Windows.Forms.Label
    Friend WithEvents lblCurrentProfile As System.Windows.Forms.Label
<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
    Me.components = New System.ComponentModel.Container()
    Me.pbCurrentCard = New System.Windows.Forms.PictureBox()
    Me.btnPlus1 = New System.Windows.Forms.Button()
    Me.btnMinus1 = New System.Windows.Forms.Button()
    Me.btnNeutral = New System.Windows.Forms.Button()
    Me.txtRunningCount = New System.Windows.Forms.TextBox()
    Me.lblRunningCount = New System.Windows.Forms.Label()
    Me.btnClose = New System.Windows.Forms.Button()
    Me.btnStart = New System.Windows.Forms.Button()
    Me.lvResults = New System.Windows.Forms.ListView()
    Me.tmPracticeCountingLevel1 = New System.Windows.Forms.Timer(Me.components)
    Me.txtTime = New System.Windows.Forms.TextBox()
    Me.lblCountTime = New System.Windows.Forms.Label()
    Me.txtMistakes = New System.Windows.Forms.TextBox()
    Me.lblErrors = New System.Windows.Forms.Label()
    Me.lvHistory = New System.Windows.Forms.ListView()
    Me.lblTotalTime = New System.Windows.Forms.Label()
    Me.txtTotalTime = New System.Windows.Forms.TextBox()
    Me.lblAverageTime = New System.Windows.Forms.Label()
    Me.txtAverageTime = New System.Windows.Forms.TextBox()
    Me.txtCurrentProfile = New System.Windows.Forms.TextBox()
    Me.lblCurrentProfile = New System.Windows.Forms.Label()
    Me.pbCurrentCard2 = New System.Windows.Forms.PictureBox()
    Me.btnMinus2 = New System.Windows.Forms.Button()
    Me.btnPlus2 = New System.Windows.Forms.Button()
    Me.Panel1 = New System.Windows.Forms.Panel()
    Me.lblTrialNote = New System.Windows.Forms.Label()
    Me.lblInfo1 = New System.Windows.Forms.Label()
    Me.lblInfo2 = New System.Windows.Forms.Label()
    Me.lblInfo3 = New System.Windows.Forms.Label()
    CType(Me.pbCurrentCard, System.ComponentModel.ISupportInitialize).BeginInit()
    CType(Me.pbCurrentCard2, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Panel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'pbCurrentCard
    '
    Me.pbCurrentCard.Location = New System.Drawing.Point(47, 6)
    Me.pbCurrentCard.Name = "pbCurrentCard"
    Me.pbCurrentCard.Size = New System.Drawing.Size(72, 96)
    Me.pbCurrentCard.TabIndex = 51
    Me.pbCurrentCard.TabStop = False
    '
    'btnPlus1
    '
    Me.btnPlus1.Location = New System.Drawing.Point(271, 209)
    Me.btnPlus1.Name = "btnPlus1"
    Me.btnPlus1.Size = New System.Drawing.Size(32, 23)
    Me.btnPlus1.TabIndex = 52
    Me.btnPlus1.Text = "+ 1"
    '
    'btnMinus1
    '
    Me.btnMinus1.Location = New System.Drawing.Point(195, 209)
    Me.btnMinus1.Name = "btnMinus1"
    Me.btnMinus1.Size = New System.Drawing.Size(32, 23)
    Me.btnMinus1.TabIndex = 53
    Me.btnMinus1.Text = "- 1"
    '
    'btnNeutral
    '
    Me.btnNeutral.Location = New System.Drawing.Point(233, 209)
    Me.btnNeutral.Name = "btnNeutral"
    Me.btnNeutral.Size = New System.Drawing.Size(32, 23)
    Me.btnNeutral.TabIndex = 54
    Me.btnNeutral.Text = "0"
    '
    'txtRunningCount
    '
    Me.txtRunningCount.Location = New System.Drawing.Point(271, 238)
    Me.txtRunningCount.Name = "txtRunningCount"
    Me.txtRunningCount.ReadOnly = True
    Me.txtRunningCount.Size = New System.Drawing.Size(32, 20)
    Me.txtRunningCount.TabIndex = 59
    '
    'lblRunningCount
    '
    Me.lblRunningCount.Location = New System.Drawing.Point(192, 241)
    Me.lblRunningCount.Name = "lblRunningCount"
    Me.lblRunningCount.Size = New System.Drawing.Size(80, 11)
    Me.lblRunningCount.TabIndex = 58
    Me.lblRunningCount.Text = "Running Count"
    '
    'btnClose
    '
    Me.btnClose.Location = New System.Drawing.Point(255, 268)
    Me.btnClose.Name = "btnClose"
    Me.btnClose.Size = New System.Drawing.Size(48, 23)
    Me.btnClose.TabIndex = 60
    Me.btnClose.Text = "Close"
    '
    'btnStart
    '
    Me.btnStart.Location = New System.Drawing.Point(195, 268)
    Me.btnStart.Name = "btnStart"
    Me.btnStart.Size = New System.Drawing.Size(48, 23)
    Me.btnStart.TabIndex = 61
    Me.btnStart.Text = "Start"
    '
    'lvResults
    '
    Me.lvResults.GridLines = True
    Me.lvResults.Location = New System.Drawing.Point(0, 32)
    Me.lvResults.Name = "lvResults"
    Me.lvResults.Size = New System.Drawing.Size(151, 200)
    Me.lvResults.TabIndex = 63
    Me.lvResults.UseCompatibleStateImageBehavior = False
    Me.lvResults.View = System.Windows.Forms.View.Details
    '
    'txtTime
    '
    Me.txtTime.Location = New System.Drawing.Point(71, 270)
    Me.txtTime.Name = "txtTime"
    Me.txtTime.ReadOnly = True
    Me.txtTime.Size = New System.Drawing.Size(96, 20)
    Me.txtTime.TabIndex = 64
    '
    'lblCountTime
    '
    Me.lblCountTime.Location = New System.Drawing.Point(1, 273)
    Me.lblCountTime.Name = "lblCountTime"
    Me.lblCountTime.Size = New System.Drawing.Size(64, 17)
    Me.lblCountTime.TabIndex = 65
    Me.lblCountTime.Text = "Count Time"
    '
    'txtMistakes
    '
    Me.txtMistakes.Location = New System.Drawing.Point(71, 246)
    Me.txtMistakes.Name = "txtMistakes"
    Me.txtMistakes.ReadOnly = True
    Me.txtMistakes.Size = New System.Drawing.Size(24, 20)
    Me.txtMistakes.TabIndex = 67
    '
    'lblErrors
    '
    Me.lblErrors.Location = New System.Drawing.Point(1, 249)
    Me.lblErrors.Name = "lblErrors"
    Me.lblErrors.Size = New System.Drawing.Size(56, 17)
    Me.lblErrors.TabIndex = 66
    Me.lblErrors.Text = "Mistakes"
    '
    'lvHistory
    '
    Me.lvHistory.GridLines = True
    Me.lvHistory.Location = New System.Drawing.Point(358, 32)
    Me.lvHistory.Name = "lvHistory"
    Me.lvHistory.Size = New System.Drawing.Size(256, 200)
    Me.lvHistory.TabIndex = 68
    Me.lvHistory.UseCompatibleStateImageBehavior = False
    Me.lvHistory.View = System.Windows.Forms.View.Details
    '
    'lblTotalTime
    '
    Me.lblTotalTime.Location = New System.Drawing.Point(352, 249)
    Me.lblTotalTime.Name = "lblTotalTime"
    Me.lblTotalTime.Size = New System.Drawing.Size(112, 17)
    Me.lblTotalTime.TabIndex = 69
    Me.lblTotalTime.Text = "Total Time Practicing"
    '
    'txtTotalTime
    '
    Me.txtTotalTime.Location = New System.Drawing.Point(475, 246)
    Me.txtTotalTime.Name = "txtTotalTime"
    Me.txtTotalTime.ReadOnly = True
    Me.txtTotalTime.Size = New System.Drawing.Size(112, 20)
    Me.txtTotalTime.TabIndex = 70
    '
    'lblAverageTime
    '
    Me.lblAverageTime.Location = New System.Drawing.Point(352, 273)
    Me.lblAverageTime.Name = "lblAverageTime"
    Me.lblAverageTime.Size = New System.Drawing.Size(112, 17)
    Me.lblAverageTime.TabIndex = 71
    Me.lblAverageTime.Text = "Average Time"
    '
    'txtAverageTime
    '
    Me.txtAverageTime.Location = New System.Drawing.Point(475, 270)
    Me.txtAverageTime.Name = "txtAverageTime"
    Me.txtAverageTime.ReadOnly = True
    Me.txtAverageTime.Size = New System.Drawing.Size(112, 20)
    Me.txtAverageTime.TabIndex = 72
    '
    'txtCurrentProfile
    '
    Me.txtCurrentProfile.BackColor = System.Drawing.Color.White
    Me.txtCurrentProfile.Location = New System.Drawing.Point(88, 8)
    Me.txtCurrentProfile.Name = "txtCurrentProfile"
    Me.txtCurrentProfile.ReadOnly = True
    Me.txtCurrentProfile.Size = New System.Drawing.Size(168, 20)
    Me.txtCurrentProfile.TabIndex = 134
    Me.txtCurrentProfile.Text = "No Profile Currently Loaded"
    '
    'lblCurrentProfile
    '
    Me.lblCurrentProfile.BackColor = System.Drawing.Color.Transparent
    Me.lblCurrentProfile.Location = New System.Drawing.Point(8, 8)
    Me.lblCurrentProfile.Name = "lblCurrentProfile"
    Me.lblCurrentProfile.Size = New System.Drawing.Size(80, 16)
    Me.lblCurrentProfile.TabIndex = 133
    Me.lblCurrentProfile.Text = "Current Profile:"
    Me.lblCurrentProfile.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'pbCurrentCard2
    '
    Me.pbCurrentCard2.Location = New System.Drawing.Point(63, 22)
    Me.pbCurrentCard2.Name = "pbCurrentCard2"
    Me.pbCurrentCard2.Size = New System.Drawing.Size(72, 96)
    Me.pbCurrentCard2.TabIndex = 135
    Me.pbCurrentCard2.TabStop = False
    Me.pbCurrentCard2.Visible = False
    '
    'btnMinus2
    '
    Me.btnMinus2.Location = New System.Drawing.Point(157, 209)
    Me.btnMinus2.Name = "btnMinus2"
    Me.btnMinus2.Size = New System.Drawing.Size(32, 23)
    Me.btnMinus2.TabIndex = 136
    Me.btnMinus2.Text = "- 2"
    Me.btnMinus2.Visible = False
    '
    'btnPlus2
    '
    Me.btnPlus2.Location = New System.Drawing.Point(309, 209)
    Me.btnPlus2.Name = "btnPlus2"
    Me.btnPlus2.Size = New System.Drawing.Size(32, 23)
    Me.btnPlus2.TabIndex = 137
    Me.btnPlus2.Text = "+ 2"
    Me.btnPlus2.Visible = False
    '
    'Panel1
    '
    Me.Panel1.BackColor = System.Drawing.Color.Green
    Me.Panel1.Controls.Add(Me.lblInfo3)
    Me.Panel1.Controls.Add(Me.lblInfo2)
    Me.Panel1.Controls.Add(Me.lblInfo1)
    Me.Panel1.Controls.Add(Me.pbCurrentCard2)
    Me.Panel1.Controls.Add(Me.pbCurrentCard)
    Me.Panel1.Location = New System.Drawing.Point(162, 34)
    Me.Panel1.Name = "Panel1"
    Me.Panel1.Size = New System.Drawing.Size(184, 169)
    Me.Panel1.TabIndex = 138
    '
    'lblTrialNote
    '
    Me.lblTrialNote.BackColor = System.Drawing.Color.Transparent
    Me.lblTrialNote.Location = New System.Drawing.Point(273, -1)
    Me.lblTrialNote.Name = "lblTrialNote"
    Me.lblTrialNote.Size = New System.Drawing.Size(341, 29)
    Me.lblTrialNote.TabIndex = 139
    Me.lblTrialNote.Text = "Since this is a trial, your stats are not saved. The full version saves stats eac" & _
    "h time you use this lesson"
    Me.lblTrialNote.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'lblInfo1
    '
    Me.lblInfo1.AutoSize = True
    Me.lblInfo1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblInfo1.Location = New System.Drawing.Point(34, 126)
    Me.lblInfo1.Name = "lblInfo1"
    Me.lblInfo1.Size = New System.Drawing.Size(107, 13)
    Me.lblInfo1.TabIndex = 136
    Me.lblInfo1.Text = "!0, J, Q, K, A = -1"
    '
    'lblInfo2
    '
    Me.lblInfo2.AutoSize = True
    Me.lblInfo2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblInfo2.Location = New System.Drawing.Point(60, 139)
    Me.lblInfo2.Name = "lblInfo2"
    Me.lblInfo2.Size = New System.Drawing.Size(70, 13)
    Me.lblInfo2.TabIndex = 137
    Me.lblInfo2.Text = "7, 8, 9 =  0"
    '
    'lblInfo3
    '
    Me.lblInfo3.AutoSize = True
    Me.lblInfo3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.lblInfo3.Location = New System.Drawing.Point(38, 152)
    Me.lblInfo3.Name = "lblInfo3"
    Me.lblInfo3.Size = New System.Drawing.Size(103, 13)
    Me.lblInfo3.TabIndex = 138
    Me.lblInfo3.Text = "2, 3, 4, 5, 6 = +1"
    '
    'frmLesson4
    '
    Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
    Me.BackColor = System.Drawing.SystemColors.Control
    Me.ClientSize = New System.Drawing.Size(617, 302)
    Me.Controls.Add(Me.lblTrialNote)
    Me.Controls.Add(Me.Panel1)
    Me.Controls.Add(Me.btnPlus2)
    Me.Controls.Add(Me.btnMinus2)
    Me.Controls.Add(Me.txtCurrentProfile)
    Me.Controls.Add(Me.lblCurrentProfile)
    Me.Controls.Add(Me.txtAverageTime)
    Me.Controls.Add(Me.lblAverageTime)
    Me.Controls.Add(Me.txtTotalTime)
    Me.Controls.Add(Me.lblTotalTime)
    Me.Controls.Add(Me.lvHistory)
    Me.Controls.Add(Me.txtMistakes)
    Me.Controls.Add(Me.lblErrors)
    Me.Controls.Add(Me.lblCountTime)
    Me.Controls.Add(Me.txtTime)
    Me.Controls.Add(Me.lvResults)
    Me.Controls.Add(Me.btnStart)
    Me.Controls.Add(Me.btnClose)
    Me.Controls.Add(Me.txtRunningCount)
    Me.Controls.Add(Me.lblRunningCount)
    Me.Controls.Add(Me.btnNeutral)
    Me.Controls.Add(Me.btnMinus1)
    Me.Controls.Add(Me.btnPlus1)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
    Me.MaximizeBox = False
    Me.Name = "frmLesson4"
    Me.ShowInTaskbar = False
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
    Me.Text = "Lesson 4 - Identifying Card Values"
    CType(Me.pbCurrentCard, System.ComponentModel.ISupportInitialize).EndInit()
    CType(Me.pbCurrentCard2, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Panel1.ResumeLayout(False)
    Me.Panel1.PerformLayout()
    Me.ResumeLayout(False)
    Me.PerformLayout()

End Sub

End Class
