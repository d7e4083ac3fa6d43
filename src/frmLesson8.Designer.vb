<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLesson8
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
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.pbCurrentCard2 = New System.Windows.Forms.PictureBox
        Me.pbCurrentCard = New System.Windows.Forms.PictureBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.TextBox1 = New System.Windows.Forms.TextBox
        Me.TextBox2 = New System.Windows.Forms.TextBox
        Me.Panel1.SuspendLayout()
        CType(Me.pbCurrentCard2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbCurrentCard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Location = New System.Drawing.Point(187, 292)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(75, 23)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "&Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Green
        Me.Panel1.Controls.Add(Me.pbCurrentCard2)
        Me.Panel1.Controls.Add(Me.pbCurrentCard)
        Me.Panel1.Location = New System.Drawing.Point(120, 48)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(234, 154)
        Me.Panel1.TabIndex = 1
        '
        'pbCurrentCard2
        '
        Me.pbCurrentCard2.Location = New System.Drawing.Point(89, 37)
        Me.pbCurrentCard2.Name = "pbCurrentCard2"
        Me.pbCurrentCard2.Size = New System.Drawing.Size(72, 96)
        Me.pbCurrentCard2.TabIndex = 137
        Me.pbCurrentCard2.TabStop = False
        Me.pbCurrentCard2.Visible = False
        '
        'pbCurrentCard
        '
        Me.pbCurrentCard.Location = New System.Drawing.Point(73, 21)
        Me.pbCurrentCard.Name = "pbCurrentCard"
        Me.pbCurrentCard.Size = New System.Drawing.Size(72, 96)
        Me.pbCurrentCard.TabIndex = 136
        Me.pbCurrentCard.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(417, 13)
        Me.Label1.TabIndex = 2
        Me.Label1.Text = "The True Count is calculated by dividing the running count by the number of decks" & _
            " left."
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(90, 229)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 3
        '
        'TextBox2
        '
        Me.TextBox2.Location = New System.Drawing.Point(90, 255)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(100, 20)
        Me.TextBox2.TabIndex = 4
        '
        'frmLesson8
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(469, 327)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.btnClose)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmLesson8"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Lesson 8 - Converting to True Count"
        Me.Panel1.ResumeLayout(False)
        CType(Me.pbCurrentCard2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbCurrentCard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents pbCurrentCard2 As System.Windows.Forms.PictureBox
    Friend WithEvents pbCurrentCard As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
End Class
