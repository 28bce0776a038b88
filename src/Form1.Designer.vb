<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class Form1
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.pbRock = New System.Windows.Forms.PictureBox()
        Me.pbPaper = New System.Windows.Forms.PictureBox()
        Me.pbScissor = New System.Windows.Forms.PictureBox()
        Me.pbChoice = New System.Windows.Forms.PictureBox()
        Me.pbComputer = New System.Windows.Forms.PictureBox()
        Me.lblWin = New System.Windows.Forms.Label()
        Me.btnPlayagain = New System.Windows.Forms.Button()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.lblLoseNum = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.lblDrawNum = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lblWinNum = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        CType(Me.pbRock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbPaper, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbScissor, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbChoice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbComputer, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'pbRock
        '
        Me.pbRock.Image = Global.Rock_Paper_Scissors.My.Resources.Resources.Rock
        Me.pbRock.Location = New System.Drawing.Point(93, 14)
        Me.pbRock.Margin = New System.Windows.Forms.Padding(4)
        Me.pbRock.Name = "pbRock"
        Me.pbRock.Size = New System.Drawing.Size(245, 190)
        Me.pbRock.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbRock.TabIndex = 0
        Me.pbRock.TabStop = False
        Me.pbRock.Tag = "1"
        '
        'pbPaper
        '
        Me.pbPaper.Image = Global.Rock_Paper_Scissors.My.Resources.Resources.Paper
        Me.pbPaper.Location = New System.Drawing.Point(93, 212)
        Me.pbPaper.Margin = New System.Windows.Forms.Padding(4)
        Me.pbPaper.Name = "pbPaper"
        Me.pbPaper.Size = New System.Drawing.Size(245, 258)
        Me.pbPaper.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbPaper.TabIndex = 1
        Me.pbPaper.TabStop = False
        Me.pbPaper.Tag = "2"
        '
        'pbScissor
        '
        Me.pbScissor.Image = CType(resources.GetObject("pbScissor.Image"), System.Drawing.Image)
        Me.pbScissor.Location = New System.Drawing.Point(93, 478)
        Me.pbScissor.Margin = New System.Windows.Forms.Padding(4)
        Me.pbScissor.Name = "pbScissor"
        Me.pbScissor.Size = New System.Drawing.Size(245, 224)
        Me.pbScissor.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbScissor.TabIndex = 2
        Me.pbScissor.TabStop = False
        Me.pbScissor.Tag = "3"
        '
        'pbChoice
        '
        Me.pbChoice.Location = New System.Drawing.Point(499, 102)
        Me.pbChoice.Margin = New System.Windows.Forms.Padding(4)
        Me.pbChoice.Name = "pbChoice"
        Me.pbChoice.Size = New System.Drawing.Size(387, 550)
        Me.pbChoice.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbChoice.TabIndex = 3
        Me.pbChoice.TabStop = False
        '
        'pbComputer
        '
        Me.pbComputer.Location = New System.Drawing.Point(954, 102)
        Me.pbComputer.Margin = New System.Windows.Forms.Padding(4)
        Me.pbComputer.Name = "pbComputer"
        Me.pbComputer.Size = New System.Drawing.Size(399, 550)
        Me.pbComputer.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbComputer.TabIndex = 4
        Me.pbComputer.TabStop = False
        '
        'lblWin
        '
        Me.lblWin.AutoSize = True
        Me.lblWin.Font = New System.Drawing.Font("Microsoft Sans Serif", 13.8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWin.Location = New System.Drawing.Point(799, 681)
        Me.lblWin.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.lblWin.Name = "lblWin"
        Me.lblWin.Size = New System.Drawing.Size(0, 29)
        Me.lblWin.TabIndex = 5
        '
        'btnPlayagain
        '
        Me.btnPlayagain.Location = New System.Drawing.Point(499, 671)
        Me.btnPlayagain.Name = "btnPlayagain"
        Me.btnPlayagain.Size = New System.Drawing.Size(104, 39)
        Me.btnPlayagain.TabIndex = 6
        Me.btnPlayagain.Text = "Play Again"
        Me.btnPlayagain.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.lblLoseNum)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.lblDrawNum)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.lblWinNum)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(1386, 119)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(200, 265)
        Me.GroupBox1.TabIndex = 7
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Results"
        '
        'lblLoseNum
        '
        Me.lblLoseNum.AutoSize = True
        Me.lblLoseNum.BackColor = System.Drawing.Color.DeepPink
        Me.lblLoseNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoseNum.Location = New System.Drawing.Point(99, 178)
        Me.lblLoseNum.Name = "lblLoseNum"
        Me.lblLoseNum.Size = New System.Drawing.Size(45, 25)
        Me.lblLoseNum.TabIndex = 5
        Me.lblLoseNum.Text = "000"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(7, 178)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(55, 25)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Lose"
        '
        'lblDrawNum
        '
        Me.lblDrawNum.AutoSize = True
        Me.lblDrawNum.BackColor = System.Drawing.Color.DeepPink
        Me.lblDrawNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDrawNum.Location = New System.Drawing.Point(99, 105)
        Me.lblDrawNum.Name = "lblDrawNum"
        Me.lblDrawNum.Size = New System.Drawing.Size(45, 25)
        Me.lblDrawNum.TabIndex = 3
        Me.lblDrawNum.Text = "000"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(7, 105)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(57, 25)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Draw"
        '
        'lblWinNum
        '
        Me.lblWinNum.AutoSize = True
        Me.lblWinNum.BackColor = System.Drawing.Color.DeepPink
        Me.lblWinNum.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWinNum.Location = New System.Drawing.Point(99, 34)
        Me.lblWinNum.Name = "lblWinNum"
        Me.lblWinNum.Size = New System.Drawing.Size(45, 25)
        Me.lblWinNum.TabIndex = 1
        Me.lblWinNum.Text = "000"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(7, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(51, 25)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "WIN"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(428, 33)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(925, 25)
        Me.Label2.TabIndex = 8
        Me.Label2.Text = "Click one of the images on the left to make your choice. Press the play again but" &
    "ton after choosing to Retry"
        '
        'Form1
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(8.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.AutoSize = True
        Me.ClientSize = New System.Drawing.Size(1711, 769)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.btnPlayagain)
        Me.Controls.Add(Me.lblWin)
        Me.Controls.Add(Me.pbComputer)
        Me.Controls.Add(Me.pbChoice)
        Me.Controls.Add(Me.pbScissor)
        Me.Controls.Add(Me.pbPaper)
        Me.Controls.Add(Me.pbRock)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Rock, Paper, Scissors"
        CType(Me.pbRock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbPaper, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbScissor, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbChoice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbComputer, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents pbRock As PictureBox
    Friend WithEvents pbPaper As PictureBox
    Friend WithEvents pbScissor As PictureBox
    Friend WithEvents pbChoice As PictureBox
    Friend WithEvents pbComputer As PictureBox
    Friend WithEvents lblWin As Label
    Friend WithEvents btnPlayagain As Button
    Friend WithEvents GroupBox1 As GroupBox
    Friend WithEvents lblLoseNum As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents lblDrawNum As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lblWinNum As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
End Class
