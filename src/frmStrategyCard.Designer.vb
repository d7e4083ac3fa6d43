<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmStrategyCard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtStrategy = New System.Windows.Forms.TextBox
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(272, 381)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'txtStrategy
        '
        Me.txtStrategy.Location = New System.Drawing.Point(12, 12)
        Me.txtStrategy.Multiline = True
        Me.txtStrategy.Name = "txtStrategy"
        Me.txtStrategy.ReadOnly = True
        Me.txtStrategy.Size = New System.Drawing.Size(595, 360)
        Me.txtStrategy.TabIndex = 1
        Me.txtStrategy.TabStop = False
        Me.txtStrategy.Text = "HIT AND STAND" & vbCrLf & _
            "Dealer showing 9, 10, J, Q, K or A: hit on 16 or less, stand on 17 or more." & vbCrLf & _
            "Dealer showing 9, 10, J, Q or K: hit on soft 18 or less since you can't bust, stand on soft 19 or more." & vbCrLf & _
            "Dealer showing 7 or 8: hit on 16 or less, stand on 17 or more; hit on soft 17 or less, stand on soft 18 or more." & vbCrLf & _
            "Dealer showing 4, 5 or 6: hit on 11 or less, stand on 12 or more; hit on soft 17 or less, stand on soft 18 or more." & vbCrLf & _
            "Dealer showing 2 or 3: hit on 12 or less, stand on 13 or more; hit on soft 17 or less, stand on soft 18 or more." & vbCrLf & _
            "" & vbCrLf & _
            "DOUBLE DOWN" & vbCrLf & _
            "Dealer showing 10, J, Q or K: double only on 11." & vbCrLf & _
            "Dealer showing 7, 8 or 9: double only on 10 or 11." & vbCrLf & _
            "Dealer showing 5 or 6: double on 9, 10, 11 or soft 13 through soft 18." & vbCrLf & _
            "Dealer showing 4: double on 9, 10, 11 or soft 15 through soft 18." & vbCrLf & _
            "Dealer showing 3: double on 9, 10, 11 or soft 17 or soft 18." & vbCrLf & _
            "Dealer showing 2: double only on 10 or 11." & vbCrLf & _
            "" & vbCrLf & _
            "SPLIT" & vbCrLf & _
            "Dealer showing 10, J, Q, K or Ace: split Eights or Aces." & vbCrLf & _
            "Dealer showing 8 or 9: split Eights, Nines or Aces." & vbCrLf & _
            "Dealer showing 7: split Sevens, Eights, Nines or Aces." & vbCrLf & _
            "Dealer showing 3, 4, 5 or 6: split Sixes, Sevens, Eights, Nines or Aces." & vbCrLf & _
            "Dealer showing 2: split Sevens, Eights, Nines or Aces."
        '
        'frmStrategyCard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(619, 416)
        Me.Controls.Add(Me.txtStrategy)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmStrategyCard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Strategy Card"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents txtStrategy As System.Windows.Forms.TextBox
End Class
