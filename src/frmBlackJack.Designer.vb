<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmBlackJack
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
    Friend WithEvents lblDealerCard1 As System.Windows.Forms.Label
    Friend WithEvents lblDealerCard5 As System.Windows.Forms.Label
    Friend WithEvents lblDealerCard4 As System.Windows.Forms.Label
    Friend WithEvents lblDealerCard3 As System.Windows.Forms.Label
    Friend WithEvents lblDealerCard2 As System.Windows.Forms.Label
    Friend WithEvents lblDealerCards As System.Windows.Forms.Label
    Friend WithEvents LblYourCards As System.Windows.Forms.Label
    Friend WithEvents picChips As System.Windows.Forms.PictureBox
    Friend WithEvents btnDeal As System.Windows.Forms.Button
    Friend WithEvents btnHit As System.Windows.Forms.Button
    Friend WithEvents BtnHold As System.Windows.Forms.Button
    Friend WithEvents grpMoney As System.Windows.Forms.GroupBox
    Friend WithEvents lblYourMoney As System.Windows.Forms.Label
    Friend WithEvents lblMakeYourBet As System.Windows.Forms.Label
    Friend WithEvents txtBet As System.Windows.Forms.TextBox
    Friend WithEvents btnSendBet As System.Windows.Forms.Button
    Friend WithEvents grpPot As System.Windows.Forms.GroupBox
    Friend WithEvents lblPot As System.Windows.Forms.Label
    Friend WithEvents lblyTotal As System.Windows.Forms.Label
    Friend WithEvents grpTotal As System.Windows.Forms.GroupBox
    Friend WithEvents btnwalkaway As System.Windows.Forms.Button
    Friend WithEvents btnAllin As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents MainMenu1 As System.Windows.Forms.MainMenu
    Friend WithEvents mnuOptions As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelp As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpScreen As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHelpSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents mnuAbout As System.Windows.Forms.MenuItem
    Friend WithEvents mnuOptionsSeparator As System.Windows.Forms.MenuItem
    Friend WithEvents mnuExit As System.Windows.Forms.MenuItem
    Friend WithEvents mnuHighScores As System.Windows.Forms.MenuItem
    Friend WithEvents lblYourCard1 As System.Windows.Forms.Label
    Friend WithEvents lblYourCard2 As System.Windows.Forms.Label
    Friend WithEvents lblyourcard3 As System.Windows.Forms.Label
    Friend WithEvents lblyourcard4 As System.Windows.Forms.Label
    Friend WithEvents lblyourcard5 As System.Windows.Forms.Label
    Friend WithEvents mnuNewGame As System.Windows.Forms.MenuItem
    Friend WithEvents os As System.Windows.Forms.OpenFileDialog
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmBlackJack))
        Me.lblDealerCard1 = New System.Windows.Forms.Label()
        Me.lblDealerCard5 = New System.Windows.Forms.Label()
        Me.lblDealerCard4 = New System.Windows.Forms.Label()
        Me.lblDealerCard3 = New System.Windows.Forms.Label()
        Me.lblDealerCard2 = New System.Windows.Forms.Label()
        Me.lblDealerCards = New System.Windows.Forms.Label()
        Me.LblYourCards = New System.Windows.Forms.Label()
        Me.picChips = New System.Windows.Forms.PictureBox()
        Me.btnDeal = New System.Windows.Forms.Button()
        Me.btnHit = New System.Windows.Forms.Button()
        Me.BtnHold = New System.Windows.Forms.Button()
        Me.grpMoney = New System.Windows.Forms.GroupBox()
        Me.lblYourMoney = New System.Windows.Forms.Label()
        Me.lblMakeYourBet = New System.Windows.Forms.Label()
        Me.txtBet = New System.Windows.Forms.TextBox()
        Me.btnSendBet = New System.Windows.Forms.Button()
        Me.grpPot = New System.Windows.Forms.GroupBox()
        Me.lblPot = New System.Windows.Forms.Label()
        Me.lblyTotal = New System.Windows.Forms.Label()
        Me.grpTotal = New System.Windows.Forms.GroupBox()
        Me.btnwalkaway = New System.Windows.Forms.Button()
        Me.btnAllin = New System.Windows.Forms.Button()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.MainMenu1 = New System.Windows.Forms.MainMenu(Me.components)
        Me.mnuOptions = New System.Windows.Forms.MenuItem()
        Me.mnuHighScores = New System.Windows.Forms.MenuItem()
        Me.mnuOptionsSeparator = New System.Windows.Forms.MenuItem()
        Me.mnuExit = New System.Windows.Forms.MenuItem()
        Me.mnuHelp = New System.Windows.Forms.MenuItem()
        Me.mnuHelpScreen = New System.Windows.Forms.MenuItem()
        Me.mnuHelpSeparator = New System.Windows.Forms.MenuItem()
        Me.mnuAbout = New System.Windows.Forms.MenuItem()
        Me.lblYourCard2 = New System.Windows.Forms.Label()
        Me.lblyourcard3 = New System.Windows.Forms.Label()
        Me.lblyourcard4 = New System.Windows.Forms.Label()
        Me.lblyourcard5 = New System.Windows.Forms.Label()
        Me.lblYourCard1 = New System.Windows.Forms.Label()
        Me.os = New System.Windows.Forms.OpenFileDialog()
        Me.mnuNewGame = New System.Windows.Forms.MenuItem()
        CType(Me.picChips, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpMoney.SuspendLayout()
        Me.grpPot.SuspendLayout()
        Me.grpTotal.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblDealerCard1
        '
        Me.lblDealerCard1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDealerCard1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerCard1.Location = New System.Drawing.Point(16, 16)
        Me.lblDealerCard1.Name = "lblDealerCard1"
        Me.lblDealerCard1.Size = New System.Drawing.Size(72, 48)
        Me.lblDealerCard1.TabIndex = 0
        Me.lblDealerCard1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDealerCard5
        '
        Me.lblDealerCard5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDealerCard5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerCard5.Location = New System.Drawing.Point(336, 16)
        Me.lblDealerCard5.Name = "lblDealerCard5"
        Me.lblDealerCard5.Size = New System.Drawing.Size(72, 48)
        Me.lblDealerCard5.TabIndex = 1
        Me.lblDealerCard5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDealerCard4
        '
        Me.lblDealerCard4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDealerCard4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerCard4.Location = New System.Drawing.Point(256, 16)
        Me.lblDealerCard4.Name = "lblDealerCard4"
        Me.lblDealerCard4.Size = New System.Drawing.Size(72, 48)
        Me.lblDealerCard4.TabIndex = 2
        Me.lblDealerCard4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDealerCard3
        '
        Me.lblDealerCard3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDealerCard3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerCard3.Location = New System.Drawing.Point(176, 16)
        Me.lblDealerCard3.Name = "lblDealerCard3"
        Me.lblDealerCard3.Size = New System.Drawing.Size(72, 48)
        Me.lblDealerCard3.TabIndex = 3
        Me.lblDealerCard3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDealerCard2
        '
        Me.lblDealerCard2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblDealerCard2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerCard2.Location = New System.Drawing.Point(96, 16)
        Me.lblDealerCard2.Name = "lblDealerCard2"
        Me.lblDealerCard2.Size = New System.Drawing.Size(72, 48)
        Me.lblDealerCard2.TabIndex = 4
        Me.lblDealerCard2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblDealerCards
        '
        Me.lblDealerCards.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDealerCards.Location = New System.Drawing.Point(16, 72)
        Me.lblDealerCards.Name = "lblDealerCards"
        Me.lblDealerCards.Size = New System.Drawing.Size(144, 40)
        Me.lblDealerCards.TabIndex = 5
        Me.lblDealerCards.Text = "Dealer Cards"
        Me.lblDealerCards.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LblYourCards
        '
        Me.LblYourCards.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LblYourCards.Location = New System.Drawing.Point(16, 328)
        Me.LblYourCards.Name = "LblYourCards"
        Me.LblYourCards.Size = New System.Drawing.Size(128, 40)
        Me.LblYourCards.TabIndex = 11
        Me.LblYourCards.Text = "Your Cards"
        Me.LblYourCards.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        '
        'picChips
        '
        Me.picChips.BackColor = System.Drawing.Color.Transparent
        Me.picChips.Image = CType(resources.GetObject("picChips.Image"), System.Drawing.Image)
        Me.picChips.Location = New System.Drawing.Point(104, 128)
        Me.picChips.Name = "picChips"
        Me.picChips.Size = New System.Drawing.Size(160, 168)
        Me.picChips.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.picChips.TabIndex = 12
        Me.picChips.TabStop = False
        Me.picChips.Visible = False
        '
        'btnDeal
        '
        Me.btnDeal.Enabled = False
        Me.btnDeal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDeal.ForeColor = System.Drawing.Color.Black
        Me.btnDeal.Location = New System.Drawing.Point(8, 168)
        Me.btnDeal.Name = "btnDeal"
        Me.btnDeal.Size = New System.Drawing.Size(96, 32)
        Me.btnDeal.TabIndex = 13
        Me.btnDeal.Text = "Deal"
        '
        'btnHit
        '
        Me.btnHit.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHit.ForeColor = System.Drawing.Color.Black
        Me.btnHit.Location = New System.Drawing.Point(152, 336)
        Me.btnHit.Name = "btnHit"
        Me.btnHit.Size = New System.Drawing.Size(72, 32)
        Me.btnHit.TabIndex = 14
        Me.btnHit.Text = "Hit"
        Me.btnHit.Visible = False
        '
        'BtnHold
        '
        Me.BtnHold.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BtnHold.ForeColor = System.Drawing.Color.Black
        Me.BtnHold.Location = New System.Drawing.Point(240, 336)
        Me.BtnHold.Name = "BtnHold"
        Me.BtnHold.Size = New System.Drawing.Size(72, 32)
        Me.BtnHold.TabIndex = 15
        Me.BtnHold.Text = "Hold"
        Me.BtnHold.Visible = False
        '
        'grpMoney
        '
        Me.grpMoney.Controls.Add(Me.lblYourMoney)
        Me.grpMoney.Location = New System.Drawing.Point(328, 88)
        Me.grpMoney.Name = "grpMoney"
        Me.grpMoney.Size = New System.Drawing.Size(80, 72)
        Me.grpMoney.TabIndex = 17
        Me.grpMoney.TabStop = False
        Me.grpMoney.Text = "Your Money:"
        '
        'lblYourMoney
        '
        Me.lblYourMoney.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYourMoney.Location = New System.Drawing.Point(16, 32)
        Me.lblYourMoney.Name = "lblYourMoney"
        Me.lblYourMoney.Size = New System.Drawing.Size(56, 32)
        Me.lblYourMoney.TabIndex = 0
        Me.lblYourMoney.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMakeYourBet
        '
        Me.lblMakeYourBet.Location = New System.Drawing.Point(152, 152)
        Me.lblMakeYourBet.Name = "lblMakeYourBet"
        Me.lblMakeYourBet.Size = New System.Drawing.Size(128, 32)
        Me.lblMakeYourBet.TabIndex = 18
        Me.lblMakeYourBet.Text = "Make Your Bet!"
        '
        'txtBet
        '
        Me.txtBet.Location = New System.Drawing.Point(152, 176)
        Me.txtBet.Name = "txtBet"
        Me.txtBet.Size = New System.Drawing.Size(128, 20)
        Me.txtBet.TabIndex = 19
        '
        'btnSendBet
        '
        Me.btnSendBet.Location = New System.Drawing.Point(160, 208)
        Me.btnSendBet.Name = "btnSendBet"
        Me.btnSendBet.Size = New System.Drawing.Size(112, 24)
        Me.btnSendBet.TabIndex = 20
        Me.btnSendBet.Text = "Go!"
        '
        'grpPot
        '
        Me.grpPot.Controls.Add(Me.lblPot)
        Me.grpPot.Location = New System.Drawing.Point(328, 168)
        Me.grpPot.Name = "grpPot"
        Me.grpPot.Size = New System.Drawing.Size(80, 80)
        Me.grpPot.TabIndex = 21
        Me.grpPot.TabStop = False
        Me.grpPot.Text = "Pot"
        '
        'lblPot
        '
        Me.lblPot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPot.Location = New System.Drawing.Point(16, 32)
        Me.lblPot.Name = "lblPot"
        Me.lblPot.Size = New System.Drawing.Size(56, 40)
        Me.lblPot.TabIndex = 0
        Me.lblPot.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblyTotal
        '
        Me.lblyTotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblyTotal.Location = New System.Drawing.Point(16, 24)
        Me.lblyTotal.Name = "lblyTotal"
        Me.lblyTotal.Size = New System.Drawing.Size(48, 32)
        Me.lblyTotal.TabIndex = 22
        Me.lblyTotal.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'grpTotal
        '
        Me.grpTotal.Controls.Add(Me.lblyTotal)
        Me.grpTotal.Location = New System.Drawing.Point(328, 264)
        Me.grpTotal.Name = "grpTotal"
        Me.grpTotal.Size = New System.Drawing.Size(80, 64)
        Me.grpTotal.TabIndex = 23
        Me.grpTotal.TabStop = False
        Me.grpTotal.Text = "Total"
        '
        'btnwalkaway
        '
        Me.btnwalkaway.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnwalkaway.ForeColor = System.Drawing.Color.Black
        Me.btnwalkaway.Location = New System.Drawing.Point(8, 208)
        Me.btnwalkaway.Name = "btnwalkaway"
        Me.btnwalkaway.Size = New System.Drawing.Size(96, 48)
        Me.btnwalkaway.TabIndex = 25
        Me.btnwalkaway.Text = "Walk Away"
        '
        'btnAllin
        '
        Me.btnAllin.Location = New System.Drawing.Point(160, 240)
        Me.btnAllin.Name = "btnAllin"
        Me.btnAllin.Size = New System.Drawing.Size(112, 24)
        Me.btnAllin.TabIndex = 26
        Me.btnAllin.Text = "All In"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.DefaultExt = "bmp"
        '
        'MainMenu1
        '
        Me.MainMenu1.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuOptions, Me.mnuHelp})
        '
        'mnuOptions
        '
        Me.mnuOptions.Index = 0
        Me.mnuOptions.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuNewGame, Me.mnuHighScores, Me.mnuOptionsSeparator, Me.mnuExit})
        Me.mnuOptions.Text = "Options"
        '
        'mnuHighScores
        '
        Me.mnuHighScores.Index = 1
        Me.mnuHighScores.Shortcut = System.Windows.Forms.Shortcut.CtrlH
        Me.mnuHighScores.Text = "High Scores"
        '
        'mnuOptionsSeparator
        '
        Me.mnuOptionsSeparator.Index = 2
        Me.mnuOptionsSeparator.Text = "-"
        '
        'mnuExit
        '
        Me.mnuExit.Index = 3
        Me.mnuExit.Text = "Exit"
        '
        'mnuHelp
        '
        Me.mnuHelp.Index = 1
        Me.mnuHelp.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.mnuHelpScreen, Me.mnuHelpSeparator, Me.mnuAbout})
        Me.mnuHelp.Text = "Help"
        '
        'mnuHelpScreen
        '
        Me.mnuHelpScreen.Index = 0
        Me.mnuHelpScreen.Text = "Help Screen"
        '
        'mnuHelpSeparator
        '
        Me.mnuHelpSeparator.Index = 1
        Me.mnuHelpSeparator.Text = "-"
        '
        'mnuAbout
        '
        Me.mnuAbout.Index = 2
        Me.mnuAbout.Text = "About"
        '
        'lblYourCard2
        '
        Me.lblYourCard2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYourCard2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYourCard2.Location = New System.Drawing.Point(96, 376)
        Me.lblYourCard2.Name = "lblYourCard2"
        Me.lblYourCard2.Size = New System.Drawing.Size(72, 48)
        Me.lblYourCard2.TabIndex = 31
        Me.lblYourCard2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblyourcard3
        '
        Me.lblyourcard3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblyourcard3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblyourcard3.Location = New System.Drawing.Point(176, 376)
        Me.lblyourcard3.Name = "lblyourcard3"
        Me.lblyourcard3.Size = New System.Drawing.Size(72, 48)
        Me.lblyourcard3.TabIndex = 30
        Me.lblyourcard3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblyourcard4
        '
        Me.lblyourcard4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblyourcard4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblyourcard4.Location = New System.Drawing.Point(256, 376)
        Me.lblyourcard4.Name = "lblyourcard4"
        Me.lblyourcard4.Size = New System.Drawing.Size(72, 48)
        Me.lblyourcard4.TabIndex = 29
        Me.lblyourcard4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblyourcard5
        '
        Me.lblyourcard5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblyourcard5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblyourcard5.Location = New System.Drawing.Point(336, 376)
        Me.lblyourcard5.Name = "lblyourcard5"
        Me.lblyourcard5.Size = New System.Drawing.Size(72, 48)
        Me.lblyourcard5.TabIndex = 28
        Me.lblyourcard5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblYourCard1
        '
        Me.lblYourCard1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblYourCard1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblYourCard1.Location = New System.Drawing.Point(16, 376)
        Me.lblYourCard1.Name = "lblYourCard1"
        Me.lblYourCard1.Size = New System.Drawing.Size(72, 48)
        Me.lblYourCard1.TabIndex = 27
        Me.lblYourCard1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'os
        '
        Me.os.DefaultExt = "bjs"
        Me.os.Title = "Load Skin"
        '
        'mnuNewGame
        '
        Me.mnuNewGame.Index = 0
        Me.mnuNewGame.Text = "New Game"
        '
        'frmBlackJack
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(7, Byte), Integer), CType(CType(124, Byte), Integer), CType(CType(26, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(434, 443)
        Me.Controls.Add(Me.btnAllin)
        Me.Controls.Add(Me.btnSendBet)
        Me.Controls.Add(Me.txtBet)
        Me.Controls.Add(Me.lblMakeYourBet)
        Me.Controls.Add(Me.lblYourCard2)
        Me.Controls.Add(Me.lblyourcard3)
        Me.Controls.Add(Me.lblyourcard4)
        Me.Controls.Add(Me.lblyourcard5)
        Me.Controls.Add(Me.lblYourCard1)
        Me.Controls.Add(Me.btnwalkaway)
        Me.Controls.Add(Me.grpPot)
        Me.Controls.Add(Me.grpMoney)
        Me.Controls.Add(Me.BtnHold)
        Me.Controls.Add(Me.btnHit)
        Me.Controls.Add(Me.btnDeal)
        Me.Controls.Add(Me.picChips)
        Me.Controls.Add(Me.LblYourCards)
        Me.Controls.Add(Me.lblDealerCards)
        Me.Controls.Add(Me.lblDealerCard2)
        Me.Controls.Add(Me.lblDealerCard3)
        Me.Controls.Add(Me.lblDealerCard4)
        Me.Controls.Add(Me.lblDealerCard5)
        Me.Controls.Add(Me.lblDealerCard1)
        Me.Controls.Add(Me.grpTotal)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Menu = Me.MainMenu1
        Me.Name = "frmBlackJack"
        Me.ShowInTaskbar = False
        Me.Text = "Black Jack"
        CType(Me.picChips, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMoney.ResumeLayout(False)
        Me.grpPot.ResumeLayout(False)
        Me.grpTotal.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
