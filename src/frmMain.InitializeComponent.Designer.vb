Partial Class frmMain
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMain))
        Me.PSAmy1 = New System.Windows.Forms.Label()
        Me.PSAmyP = New System.Windows.Forms.Label()
        Me.PSAmyC = New System.Windows.Forms.Label()
        Me.PSAmyT = New System.Windows.Forms.TextBox()
        Me.PSGeorgieT = New System.Windows.Forms.TextBox()
        Me.PSGeorgieC = New System.Windows.Forms.Label()
        Me.PSGeorgieP = New System.Windows.Forms.Label()
        Me.PSGeorgie1 = New System.Windows.Forms.Label()
        Me.PSTimT = New System.Windows.Forms.TextBox()
        Me.PSTimC = New System.Windows.Forms.Label()
        Me.PSTimP = New System.Windows.Forms.Label()
        Me.PSTim1 = New System.Windows.Forms.Label()
        Me.PSLouT = New System.Windows.Forms.TextBox()
        Me.PSLouC = New System.Windows.Forms.Label()
        Me.PSLouP = New System.Windows.Forms.Label()
        Me.PSLou1 = New System.Windows.Forms.Label()
        Me.PSJackT = New System.Windows.Forms.TextBox()
        Me.PSJackC = New System.Windows.Forms.Label()
        Me.PSJackP = New System.Windows.Forms.Label()
        Me.PSJack1 = New System.Windows.Forms.Label()
        Me.PSTyT = New System.Windows.Forms.TextBox()
        Me.PSTyC = New System.Windows.Forms.Label()
        Me.PSTyP = New System.Windows.Forms.Label()
        Me.PSTy1 = New System.Windows.Forms.Label()
        Me.PSAmyX = New System.Windows.Forms.Label()
        Me.PSGeorgieX = New System.Windows.Forms.Label()
        Me.PSLouX = New System.Windows.Forms.Label()
        Me.PSTimX = New System.Windows.Forms.Label()
        Me.PSTyX = New System.Windows.Forms.Label()
        Me.PSJackX = New System.Windows.Forms.Label()
        Me.lblPSTop = New System.Windows.Forms.Label()
        Me.lblPSLine = New System.Windows.Forms.Label()
        Me.PSAmyNP = New System.Windows.Forms.Label()
        Me.PSGeorgieNP = New System.Windows.Forms.Label()
        Me.PSLouNP = New System.Windows.Forms.Label()
        Me.PSTimNP = New System.Windows.Forms.Label()
        Me.PSTyNP = New System.Windows.Forms.Label()
        Me.PSJackNP = New System.Windows.Forms.Label()
        Me.lblPlayer1 = New System.Windows.Forms.Label()
        Me.lblPlayer2 = New System.Windows.Forms.Label()
        Me.lblPlayer3 = New System.Windows.Forms.Label()
        Me.lblPlayer4 = New System.Windows.Forms.Label()
        Me.lblPlayer5 = New System.Windows.Forms.Label()
        Me.lblPlayer6 = New System.Windows.Forms.Label()
        Me.lblPlayerCurrent = New System.Windows.Forms.Label()
        Me.btnDiceRoll = New System.Windows.Forms.Label()
        Me.Action1 = New System.Windows.Forms.Label()
        Me.ActionGuess = New System.Windows.Forms.Label()
        Me.ActionWarp = New System.Windows.Forms.Label()
        Me.lblOnePlayerGameStart = New System.Windows.Forms.Label()
        Me.CHJack = New System.Windows.Forms.Label()
        Me.CHTim = New System.Windows.Forms.Label()
        Me.CHGeorgie = New System.Windows.Forms.Label()
        Me.CHLou = New System.Windows.Forms.Label()
        Me.CHTy = New System.Windows.Forms.Label()
        Me.CHAmy = New System.Windows.Forms.Label()
        Me.CHPaint = New System.Windows.Forms.Label()
        Me.CHHarley = New System.Windows.Forms.Label()
        Me.CHPegasus = New System.Windows.Forms.Label()
        Me.CHPhoenix = New System.Windows.Forms.Label()
        Me.CHSpartan = New System.Windows.Forms.Label()
        Me.CHSugarfoot = New System.Windows.Forms.Label()
        Me.CHPersonX = New System.Windows.Forms.Label()
        Me.CHHorseX = New System.Windows.Forms.Label()
        Me.CHSelectYourOptions = New System.Windows.Forms.Label()
        Me.CHLocationA = New System.Windows.Forms.Label()
        Me.CHLocationB = New System.Windows.Forms.Label()
        Me.CHHorse = New System.Windows.Forms.Label()
        Me.CHPerson = New System.Windows.Forms.Label()
        Me.lblContinue = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.CHBarn = New System.Windows.Forms.Label()
        Me.CHVet = New System.Windows.Forms.Label()
        Me.CHMaggiesDiner = New System.Windows.Forms.Label()
        Me.CHBriarRidge = New System.Windows.Forms.Label()
        Me.CHLoft = New System.Windows.Forms.Label()
        Me.CHLouPeters = New System.Windows.Forms.Label()
        Me.CHRanchHouse = New System.Windows.Forms.Label()
        Me.CHTrainingPen = New System.Windows.Forms.Label()
        Me.CHChickenCoop = New System.Windows.Forms.Label()
        Me.CHLocationX = New System.Windows.Forms.Label()
        Me.lblComputerMove = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CG5 = New System.Windows.Forms.Label()
        Me.CG4 = New System.Windows.Forms.Label()
        Me.CG3 = New System.Windows.Forms.Label()
        Me.CG2 = New System.Windows.Forms.Label()
        Me.CG1 = New System.Windows.Forms.Label()
        Me.CGC = New System.Windows.Forms.Label()
        Me.lblPlayer6Debug = New System.Windows.Forms.Label()
        Me.lblPlayer5Debug = New System.Windows.Forms.Label()
        Me.lblPlayer4Debug = New System.Windows.Forms.Label()
        Me.lblPlayer3Debug = New System.Windows.Forms.Label()
        Me.lblPlayer2Debug = New System.Windows.Forms.Label()
        Me.lblPlayer1Debug = New System.Windows.Forms.Label()
        Me.lblPersonShowCard = New System.Windows.Forms.Label()
        Me.ShowCard3 = New System.Windows.Forms.Label()
        Me.ShowCard2 = New System.Windows.Forms.Label()
        Me.ShowCard1 = New System.Windows.Forms.Label()
        Me.ActionRoll = New System.Windows.Forms.Label()
        Me.imgIntro = New System.Windows.Forms.PictureBox()
        Me.picDice = New System.Windows.Forms.PictureBox()
        Me.PawnTim = New System.Windows.Forms.PictureBox()
        Me.PawnTy = New System.Windows.Forms.PictureBox()
        Me.PawnLou = New System.Windows.Forms.PictureBox()
        Me.PawnJack = New System.Windows.Forms.PictureBox()
        Me.PawnGeorgie = New System.Windows.Forms.PictureBox()
        Me.PawnAmy = New System.Windows.Forms.PictureBox()
        Me.imgPSContinue = New System.Windows.Forms.PictureBox()
        Me.imgCardPTy = New System.Windows.Forms.PictureBox()
        Me.imgCardPTim = New System.Windows.Forms.PictureBox()
        Me.imgCardPLou = New System.Windows.Forms.PictureBox()
        Me.imgCardPJack = New System.Windows.Forms.PictureBox()
        Me.imgCardPGeorgie = New System.Windows.Forms.PictureBox()
        Me.imgCardPAmy = New System.Windows.Forms.PictureBox()
        Me.imgNewGame = New System.Windows.Forms.PictureBox()
        Me.imgGameTitle = New System.Windows.Forms.PictureBox()
        Me.lblIntroMsg = New System.Windows.Forms.Label()
        Me.lblFinalGuessBackground = New System.Windows.Forms.Label()
        Me.FinalPerson = New System.Windows.Forms.PictureBox()
        Me.FinalHorse = New System.Windows.Forms.PictureBox()
        Me.FinalLocation = New System.Windows.Forms.PictureBox()
        Me.lblFinalGuessMessage = New System.Windows.Forms.Label()
        Me.lblViewCardSheet = New System.Windows.Forms.Label()
        CType(Me.imgIntro, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picDice, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PawnTim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PawnTy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PawnLou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PawnJack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PawnGeorgie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PawnAmy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgPSContinue, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCardPTy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCardPTim, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCardPLou, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCardPJack, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCardPGeorgie, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgCardPAmy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgNewGame, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imgGameTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalPerson, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalHorse, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.FinalLocation, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'PSAmy1
        '
        Me.PSAmy1.AutoSize = True
        Me.PSAmy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSAmy1.ForeColor = System.Drawing.Color.Yellow
        Me.PSAmy1.Location = New System.Drawing.Point(56, 488)
        Me.PSAmy1.Name = "PSAmy1"
        Me.PSAmy1.Size = New System.Drawing.Size(43, 20)
        Me.PSAmy1.TabIndex = 8
        Me.PSAmy1.Text = "Amy"
        Me.PSAmy1.Visible = False
        '
        'PSAmyP
        '
        Me.PSAmyP.AutoSize = True
        Me.PSAmyP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSAmyP.ForeColor = System.Drawing.Color.White
        Me.PSAmyP.Location = New System.Drawing.Point(56, 584)
        Me.PSAmyP.Name = "PSAmyP"
        Me.PSAmyP.Size = New System.Drawing.Size(59, 20)
        Me.PSAmyP.TabIndex = 9
        Me.PSAmyP.Text = "Person"
        Me.PSAmyP.Visible = False
        '
        'PSAmyC
        '
        Me.PSAmyC.AutoSize = True
        Me.PSAmyC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSAmyC.ForeColor = System.Drawing.Color.White
        Me.PSAmyC.Location = New System.Drawing.Point(56, 552)
        Me.PSAmyC.Name = "PSAmyC"
        Me.PSAmyC.Size = New System.Drawing.Size(79, 20)
        Me.PSAmyC.TabIndex = 10
        Me.PSAmyC.Text = "Computer"
        Me.PSAmyC.Visible = False
        '
        'PSAmyT
        '
        Me.PSAmyT.Location = New System.Drawing.Point(56, 608)
        Me.PSAmyT.Name = "PSAmyT"
        Me.PSAmyT.Size = New System.Drawing.Size(100, 20)
        Me.PSAmyT.TabIndex = 11
        Me.PSAmyT.Visible = False
        '
        'PSGeorgieT
        '
        Me.PSGeorgieT.Location = New System.Drawing.Point(168, 608)
        Me.PSGeorgieT.Name = "PSGeorgieT"
        Me.PSGeorgieT.Size = New System.Drawing.Size(100, 20)
        Me.PSGeorgieT.TabIndex = 16
        Me.PSGeorgieT.Visible = False
        '
        'PSGeorgieC
        '
        Me.PSGeorgieC.AutoSize = True
        Me.PSGeorgieC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSGeorgieC.ForeColor = System.Drawing.Color.White
        Me.PSGeorgieC.Location = New System.Drawing.Point(168, 552)
        Me.PSGeorgieC.Name = "PSGeorgieC"
        Me.PSGeorgieC.Size = New System.Drawing.Size(79, 20)
        Me.PSGeorgieC.TabIndex = 15
        Me.PSGeorgieC.Text = "Computer"
        Me.PSGeorgieC.Visible = False
        '
        'PSGeorgieP
        '
        Me.PSGeorgieP.AutoSize = True
        Me.PSGeorgieP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSGeorgieP.ForeColor = System.Drawing.Color.White
        Me.PSGeorgieP.Location = New System.Drawing.Point(168, 584)
        Me.PSGeorgieP.Name = "PSGeorgieP"
        Me.PSGeorgieP.Size = New System.Drawing.Size(59, 20)
        Me.PSGeorgieP.TabIndex = 14
        Me.PSGeorgieP.Text = "Person"
        Me.PSGeorgieP.Visible = False
        '
        'PSGeorgie1
        '
        Me.PSGeorgie1.AutoSize = True
        Me.PSGeorgie1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSGeorgie1.ForeColor = System.Drawing.Color.Yellow
        Me.PSGeorgie1.Location = New System.Drawing.Point(168, 488)
        Me.PSGeorgie1.Name = "PSGeorgie1"
        Me.PSGeorgie1.Size = New System.Drawing.Size(73, 20)
        Me.PSGeorgie1.TabIndex = 13
        Me.PSGeorgie1.Text = "Georgie"
        Me.PSGeorgie1.Visible = False
        '
        'PSTimT
        '
        Me.PSTimT.Location = New System.Drawing.Point(400, 600)
        Me.PSTimT.Name = "PSTimT"
        Me.PSTimT.Size = New System.Drawing.Size(100, 20)
        Me.PSTimT.TabIndex = 26
        Me.PSTimT.Visible = False
        '
        'PSTimC
        '
        Me.PSTimC.AutoSize = True
        Me.PSTimC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTimC.ForeColor = System.Drawing.Color.White
        Me.PSTimC.Location = New System.Drawing.Point(400, 544)
        Me.PSTimC.Name = "PSTimC"
        Me.PSTimC.Size = New System.Drawing.Size(79, 20)
        Me.PSTimC.TabIndex = 25
        Me.PSTimC.Text = "Computer"
        Me.PSTimC.Visible = False
        '
        'PSTimP
        '
        Me.PSTimP.AutoSize = True
        Me.PSTimP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTimP.ForeColor = System.Drawing.Color.White
        Me.PSTimP.Location = New System.Drawing.Point(400, 576)
        Me.PSTimP.Name = "PSTimP"
        Me.PSTimP.Size = New System.Drawing.Size(59, 20)
        Me.PSTimP.TabIndex = 24
        Me.PSTimP.Text = "Person"
        Me.PSTimP.Visible = False
        '
        'PSTim1
        '
        Me.PSTim1.AutoSize = True
        Me.PSTim1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTim1.ForeColor = System.Drawing.Color.Yellow
        Me.PSTim1.Location = New System.Drawing.Point(400, 488)
        Me.PSTim1.Name = "PSTim1"
        Me.PSTim1.Size = New System.Drawing.Size(37, 20)
        Me.PSTim1.TabIndex = 23
        Me.PSTim1.Text = "Tim"
        Me.PSTim1.Visible = False
        '
        'PSLouT
        '
        Me.PSLouT.Location = New System.Drawing.Point(288, 600)
        Me.PSLouT.Name = "PSLouT"
        Me.PSLouT.Size = New System.Drawing.Size(100, 20)
        Me.PSLouT.TabIndex = 21
        Me.PSLouT.Visible = False
        '
        'PSLouC
        '
        Me.PSLouC.AutoSize = True
        Me.PSLouC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSLouC.ForeColor = System.Drawing.Color.White
        Me.PSLouC.Location = New System.Drawing.Point(288, 544)
        Me.PSLouC.Name = "PSLouC"
        Me.PSLouC.Size = New System.Drawing.Size(79, 20)
        Me.PSLouC.TabIndex = 20
        Me.PSLouC.Text = "Computer"
        Me.PSLouC.Visible = False
        '
        'PSLouP
        '
        Me.PSLouP.AutoSize = True
        Me.PSLouP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSLouP.ForeColor = System.Drawing.Color.White
        Me.PSLouP.Location = New System.Drawing.Point(288, 576)
        Me.PSLouP.Name = "PSLouP"
        Me.PSLouP.Size = New System.Drawing.Size(59, 20)
        Me.PSLouP.TabIndex = 19
        Me.PSLouP.Text = "Person"
        Me.PSLouP.Visible = False
        '
        'PSLou1
        '
        Me.PSLou1.AutoSize = True
        Me.PSLou1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSLou1.ForeColor = System.Drawing.Color.Yellow
        Me.PSLou1.Location = New System.Drawing.Point(288, 488)
        Me.PSLou1.Name = "PSLou1"
        Me.PSLou1.Size = New System.Drawing.Size(39, 20)
        Me.PSLou1.TabIndex = 18
        Me.PSLou1.Text = "Lou"
        Me.PSLou1.Visible = False
        '
        'PSJackT
        '
        Me.PSJackT.Location = New System.Drawing.Point(624, 600)
        Me.PSJackT.Name = "PSJackT"
        Me.PSJackT.Size = New System.Drawing.Size(100, 20)
        Me.PSJackT.TabIndex = 36
        Me.PSJackT.Visible = False
        '
        'PSJackC
        '
        Me.PSJackC.AutoSize = True
        Me.PSJackC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSJackC.ForeColor = System.Drawing.Color.White
        Me.PSJackC.Location = New System.Drawing.Point(624, 544)
        Me.PSJackC.Name = "PSJackC"
        Me.PSJackC.Size = New System.Drawing.Size(79, 20)
        Me.PSJackC.TabIndex = 35
        Me.PSJackC.Text = "Computer"
        Me.PSJackC.Visible = False
        '
        'PSJackP
        '
        Me.PSJackP.AutoSize = True
        Me.PSJackP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSJackP.ForeColor = System.Drawing.Color.White
        Me.PSJackP.Location = New System.Drawing.Point(624, 576)
        Me.PSJackP.Name = "PSJackP"
        Me.PSJackP.Size = New System.Drawing.Size(59, 20)
        Me.PSJackP.TabIndex = 34
        Me.PSJackP.Text = "Person"
        Me.PSJackP.Visible = False
        '
        'PSJack1
        '
        Me.PSJack1.AutoSize = True
        Me.PSJack1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSJack1.ForeColor = System.Drawing.Color.Yellow
        Me.PSJack1.Location = New System.Drawing.Point(624, 480)
        Me.PSJack1.Name = "PSJack1"
        Me.PSJack1.Size = New System.Drawing.Size(46, 20)
        Me.PSJack1.TabIndex = 33
        Me.PSJack1.Text = "Jack"
        Me.PSJack1.Visible = False
        '
        'PSTyT
        '
        Me.PSTyT.Location = New System.Drawing.Point(512, 600)
        Me.PSTyT.Name = "PSTyT"
        Me.PSTyT.Size = New System.Drawing.Size(100, 20)
        Me.PSTyT.TabIndex = 31
        Me.PSTyT.Visible = False
        '
        'PSTyC
        '
        Me.PSTyC.AutoSize = True
        Me.PSTyC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTyC.ForeColor = System.Drawing.Color.White
        Me.PSTyC.Location = New System.Drawing.Point(512, 544)
        Me.PSTyC.Name = "PSTyC"
        Me.PSTyC.Size = New System.Drawing.Size(79, 20)
        Me.PSTyC.TabIndex = 30
        Me.PSTyC.Text = "Computer"
        Me.PSTyC.Visible = False
        '
        'PSTyP
        '
        Me.PSTyP.AutoSize = True
        Me.PSTyP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTyP.ForeColor = System.Drawing.Color.White
        Me.PSTyP.Location = New System.Drawing.Point(512, 576)
        Me.PSTyP.Name = "PSTyP"
        Me.PSTyP.Size = New System.Drawing.Size(59, 20)
        Me.PSTyP.TabIndex = 29
        Me.PSTyP.Text = "Person"
        Me.PSTyP.Visible = False
        '
        'PSTy1
        '
        Me.PSTy1.AutoSize = True
        Me.PSTy1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTy1.ForeColor = System.Drawing.Color.Yellow
        Me.PSTy1.Location = New System.Drawing.Point(512, 480)
        Me.PSTy1.Name = "PSTy1"
        Me.PSTy1.Size = New System.Drawing.Size(27, 20)
        Me.PSTy1.TabIndex = 28
        Me.PSTy1.Text = "Ty"
        Me.PSTy1.Visible = False
        '
        'PSAmyX
        '
        Me.PSAmyX.AutoSize = True
        Me.PSAmyX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSAmyX.ForeColor = System.Drawing.Color.Yellow
        Me.PSAmyX.Location = New System.Drawing.Point(24, 552)
        Me.PSAmyX.Name = "PSAmyX"
        Me.PSAmyX.Size = New System.Drawing.Size(21, 20)
        Me.PSAmyX.TabIndex = 38
        Me.PSAmyX.Text = "X"
        Me.PSAmyX.Visible = False
        '
        'PSGeorgieX
        '
        Me.PSGeorgieX.AutoSize = True
        Me.PSGeorgieX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSGeorgieX.ForeColor = System.Drawing.Color.Yellow
        Me.PSGeorgieX.Location = New System.Drawing.Point(144, 552)
        Me.PSGeorgieX.Name = "PSGeorgieX"
        Me.PSGeorgieX.Size = New System.Drawing.Size(21, 20)
        Me.PSGeorgieX.TabIndex = 39
        Me.PSGeorgieX.Text = "X"
        Me.PSGeorgieX.Visible = False
        '
        'PSLouX
        '
        Me.PSLouX.AutoSize = True
        Me.PSLouX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSLouX.ForeColor = System.Drawing.Color.Yellow
        Me.PSLouX.Location = New System.Drawing.Point(264, 544)
        Me.PSLouX.Name = "PSLouX"
        Me.PSLouX.Size = New System.Drawing.Size(21, 20)
        Me.PSLouX.TabIndex = 40
        Me.PSLouX.Text = "X"
        Me.PSLouX.Visible = False
        '
        'PSTimX
        '
        Me.PSTimX.AutoSize = True
        Me.PSTimX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTimX.ForeColor = System.Drawing.Color.Yellow
        Me.PSTimX.Location = New System.Drawing.Point(376, 544)
        Me.PSTimX.Name = "PSTimX"
        Me.PSTimX.Size = New System.Drawing.Size(21, 20)
        Me.PSTimX.TabIndex = 41
        Me.PSTimX.Text = "X"
        Me.PSTimX.Visible = False
        '
        'PSTyX
        '
        Me.PSTyX.AutoSize = True
        Me.PSTyX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTyX.ForeColor = System.Drawing.Color.Yellow
        Me.PSTyX.Location = New System.Drawing.Point(488, 544)
        Me.PSTyX.Name = "PSTyX"
        Me.PSTyX.Size = New System.Drawing.Size(21, 20)
        Me.PSTyX.TabIndex = 42
        Me.PSTyX.Text = "X"
        Me.PSTyX.Visible = False
        '
        'PSJackX
        '
        Me.PSJackX.AutoSize = True
        Me.PSJackX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSJackX.ForeColor = System.Drawing.Color.Yellow
        Me.PSJackX.Location = New System.Drawing.Point(600, 544)
        Me.PSJackX.Name = "PSJackX"
        Me.PSJackX.Size = New System.Drawing.Size(21, 20)
        Me.PSJackX.TabIndex = 43
        Me.PSJackX.Text = "X"
        Me.PSJackX.Visible = False
        '
        'lblPSTop
        '
        Me.lblPSTop.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPSTop.ForeColor = System.Drawing.Color.Yellow
        Me.lblPSTop.Location = New System.Drawing.Point(40, 624)
        Me.lblPSTop.Name = "lblPSTop"
        Me.lblPSTop.Size = New System.Drawing.Size(760, 64)
        Me.lblPSTop.TabIndex = 44
        Me.lblPSTop.Text = "Select how many people will be playing the game.  You can have up to 6 people.  A" & _
    "ll other characters will be played by the computer."
        Me.lblPSTop.Visible = False
        '
        'lblPSLine
        '
        Me.lblPSLine.BackColor = System.Drawing.Color.Yellow
        Me.lblPSLine.Location = New System.Drawing.Point(304, 696)
        Me.lblPSLine.Name = "lblPSLine"
        Me.lblPSLine.Size = New System.Drawing.Size(100, 24)
        Me.lblPSLine.TabIndex = 46
        Me.lblPSLine.Text = "Label1"
        Me.lblPSLine.Visible = False
        '
        'PSAmyNP
        '
        Me.PSAmyNP.AutoSize = True
        Me.PSAmyNP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSAmyNP.ForeColor = System.Drawing.Color.White
        Me.PSAmyNP.Location = New System.Drawing.Point(56, 520)
        Me.PSAmyNP.Name = "PSAmyNP"
        Me.PSAmyNP.Size = New System.Drawing.Size(88, 20)
        Me.PSAmyNP.TabIndex = 47
        Me.PSAmyNP.Text = "Not Playing"
        Me.PSAmyNP.Visible = False
        '
        'PSGeorgieNP
        '
        Me.PSGeorgieNP.AutoSize = True
        Me.PSGeorgieNP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSGeorgieNP.ForeColor = System.Drawing.Color.White
        Me.PSGeorgieNP.Location = New System.Drawing.Point(168, 520)
        Me.PSGeorgieNP.Name = "PSGeorgieNP"
        Me.PSGeorgieNP.Size = New System.Drawing.Size(88, 20)
        Me.PSGeorgieNP.TabIndex = 48
        Me.PSGeorgieNP.Text = "Not Playing"
        Me.PSGeorgieNP.Visible = False
        '
        'PSLouNP
        '
        Me.PSLouNP.AutoSize = True
        Me.PSLouNP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSLouNP.ForeColor = System.Drawing.Color.White
        Me.PSLouNP.Location = New System.Drawing.Point(288, 512)
        Me.PSLouNP.Name = "PSLouNP"
        Me.PSLouNP.Size = New System.Drawing.Size(88, 20)
        Me.PSLouNP.TabIndex = 49
        Me.PSLouNP.Text = "Not Playing"
        Me.PSLouNP.Visible = False
        '
        'PSTimNP
        '
        Me.PSTimNP.AutoSize = True
        Me.PSTimNP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTimNP.ForeColor = System.Drawing.Color.White
        Me.PSTimNP.Location = New System.Drawing.Point(400, 520)
        Me.PSTimNP.Name = "PSTimNP"
        Me.PSTimNP.Size = New System.Drawing.Size(88, 20)
        Me.PSTimNP.TabIndex = 50
        Me.PSTimNP.Text = "Not Playing"
        Me.PSTimNP.Visible = False
        '
        'PSTyNP
        '
        Me.PSTyNP.AutoSize = True
        Me.PSTyNP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSTyNP.ForeColor = System.Drawing.Color.White
        Me.PSTyNP.Location = New System.Drawing.Point(512, 512)
        Me.PSTyNP.Name = "PSTyNP"
        Me.PSTyNP.Size = New System.Drawing.Size(88, 20)
        Me.PSTyNP.TabIndex = 51
        Me.PSTyNP.Text = "Not Playing"
        Me.PSTyNP.Visible = False
        '
        'PSJackNP
        '
        Me.PSJackNP.AutoSize = True
        Me.PSJackNP.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PSJackNP.ForeColor = System.Drawing.Color.White
        Me.PSJackNP.Location = New System.Drawing.Point(624, 512)
        Me.PSJackNP.Name = "PSJackNP"
        Me.PSJackNP.Size = New System.Drawing.Size(88, 20)
        Me.PSJackNP.TabIndex = 52
        Me.PSJackNP.Text = "Not Playing"
        Me.PSJackNP.Visible = False
        '
        'lblPlayer1
        '
        Me.lblPlayer1.AutoSize = True
        Me.lblPlayer1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1.ForeColor = System.Drawing.Color.White
        Me.lblPlayer1.Location = New System.Drawing.Point(96, 736)
        Me.lblPlayer1.Name = "lblPlayer1"
        Me.lblPlayer1.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer1.TabIndex = 53
        Me.lblPlayer1.Text = "Label1"
        Me.lblPlayer1.Visible = False
        '
        'lblPlayer2
        '
        Me.lblPlayer2.AutoSize = True
        Me.lblPlayer2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer2.ForeColor = System.Drawing.Color.White
        Me.lblPlayer2.Location = New System.Drawing.Point(160, 736)
        Me.lblPlayer2.Name = "lblPlayer2"
        Me.lblPlayer2.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer2.TabIndex = 54
        Me.lblPlayer2.Text = "Label2"
        Me.lblPlayer2.Visible = False
        '
        'lblPlayer3
        '
        Me.lblPlayer3.AutoSize = True
        Me.lblPlayer3.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer3.ForeColor = System.Drawing.Color.White
        Me.lblPlayer3.Location = New System.Drawing.Point(224, 736)
        Me.lblPlayer3.Name = "lblPlayer3"
        Me.lblPlayer3.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer3.TabIndex = 55
        Me.lblPlayer3.Text = "Label3"
        Me.lblPlayer3.Visible = False
        '
        'lblPlayer4
        '
        Me.lblPlayer4.AutoSize = True
        Me.lblPlayer4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer4.ForeColor = System.Drawing.Color.White
        Me.lblPlayer4.Location = New System.Drawing.Point(96, 760)
        Me.lblPlayer4.Name = "lblPlayer4"
        Me.lblPlayer4.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer4.TabIndex = 56
        Me.lblPlayer4.Text = "Label4"
        Me.lblPlayer4.Visible = False
        '
        'lblPlayer5
        '
        Me.lblPlayer5.AutoSize = True
        Me.lblPlayer5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer5.ForeColor = System.Drawing.Color.White
        Me.lblPlayer5.Location = New System.Drawing.Point(160, 760)
        Me.lblPlayer5.Name = "lblPlayer5"
        Me.lblPlayer5.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer5.TabIndex = 57
        Me.lblPlayer5.Text = "Label5"
        Me.lblPlayer5.Visible = False
        '
        'lblPlayer6
        '
        Me.lblPlayer6.AutoSize = True
        Me.lblPlayer6.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer6.ForeColor = System.Drawing.Color.White
        Me.lblPlayer6.Location = New System.Drawing.Point(224, 760)
        Me.lblPlayer6.Name = "lblPlayer6"
        Me.lblPlayer6.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer6.TabIndex = 58
        Me.lblPlayer6.Text = "Label6"
        Me.lblPlayer6.Visible = False
        '
        'lblPlayerCurrent
        '
        Me.lblPlayerCurrent.AutoSize = True
        Me.lblPlayerCurrent.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayerCurrent.ForeColor = System.Drawing.Color.Yellow
        Me.lblPlayerCurrent.Location = New System.Drawing.Point(64, 736)
        Me.lblPlayerCurrent.Name = "lblPlayerCurrent"
        Me.lblPlayerCurrent.Size = New System.Drawing.Size(21, 20)
        Me.lblPlayerCurrent.TabIndex = 59
        Me.lblPlayerCurrent.Text = "X"
        Me.lblPlayerCurrent.Visible = False
        '
        'btnDiceRoll
        '
        Me.btnDiceRoll.BackColor = System.Drawing.Color.LightSteelBlue
        Me.btnDiceRoll.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.btnDiceRoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDiceRoll.ForeColor = System.Drawing.Color.Black
        Me.btnDiceRoll.Location = New System.Drawing.Point(392, 744)
        Me.btnDiceRoll.Name = "btnDiceRoll"
        Me.btnDiceRoll.Size = New System.Drawing.Size(200, 88)
        Me.btnDiceRoll.TabIndex = 67
        Me.btnDiceRoll.Text = "Dice Roll"
        Me.btnDiceRoll.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.btnDiceRoll.Visible = False
        '
        'Action1
        '
        Me.Action1.AutoSize = True
        Me.Action1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Action1.ForeColor = System.Drawing.Color.Yellow
        Me.Action1.Location = New System.Drawing.Point(648, 712)
        Me.Action1.Name = "Action1"
        Me.Action1.Size = New System.Drawing.Size(128, 20)
        Me.Action1.TabIndex = 70
        Me.Action1.Text = "Would you like to"
        Me.Action1.Visible = False
        '
        'ActionGuess
        '
        Me.ActionGuess.AutoSize = True
        Me.ActionGuess.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionGuess.ForeColor = System.Drawing.Color.Yellow
        Me.ActionGuess.Location = New System.Drawing.Point(648, 744)
        Me.ActionGuess.Name = "ActionGuess"
        Me.ActionGuess.Size = New System.Drawing.Size(56, 20)
        Me.ActionGuess.TabIndex = 71
        Me.ActionGuess.Text = "Guess"
        Me.ActionGuess.Visible = False
        '
        'ActionWarp
        '
        Me.ActionWarp.AutoSize = True
        Me.ActionWarp.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionWarp.ForeColor = System.Drawing.Color.Yellow
        Me.ActionWarp.Location = New System.Drawing.Point(648, 776)
        Me.ActionWarp.Name = "ActionWarp"
        Me.ActionWarp.Size = New System.Drawing.Size(47, 20)
        Me.ActionWarp.TabIndex = 73
        Me.ActionWarp.Text = "Warp"
        Me.ActionWarp.Visible = False
        '
        'lblOnePlayerGameStart
        '
        Me.lblOnePlayerGameStart.AutoSize = True
        Me.lblOnePlayerGameStart.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOnePlayerGameStart.ForeColor = System.Drawing.Color.Yellow
        Me.lblOnePlayerGameStart.Location = New System.Drawing.Point(512, 432)
        Me.lblOnePlayerGameStart.Name = "lblOnePlayerGameStart"
        Me.lblOnePlayerGameStart.Size = New System.Drawing.Size(275, 31)
        Me.lblOnePlayerGameStart.TabIndex = 74
        Me.lblOnePlayerGameStart.Text = "Click here to continue"
        Me.lblOnePlayerGameStart.Visible = False
        '
        'CHJack
        '
        Me.CHJack.AutoSize = True
        Me.CHJack.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHJack.ForeColor = System.Drawing.Color.White
        Me.CHJack.Location = New System.Drawing.Point(848, 560)
        Me.CHJack.Name = "CHJack"
        Me.CHJack.Size = New System.Drawing.Size(42, 20)
        Me.CHJack.TabIndex = 75
        Me.CHJack.Text = "Jack"
        Me.CHJack.Visible = False
        '
        'CHTim
        '
        Me.CHTim.AutoSize = True
        Me.CHTim.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHTim.ForeColor = System.Drawing.Color.White
        Me.CHTim.Location = New System.Drawing.Point(848, 624)
        Me.CHTim.Name = "CHTim"
        Me.CHTim.Size = New System.Drawing.Size(34, 20)
        Me.CHTim.TabIndex = 76
        Me.CHTim.Text = "Tim"
        Me.CHTim.Visible = False
        '
        'CHGeorgie
        '
        Me.CHGeorgie.AutoSize = True
        Me.CHGeorgie.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHGeorgie.ForeColor = System.Drawing.Color.White
        Me.CHGeorgie.Location = New System.Drawing.Point(848, 528)
        Me.CHGeorgie.Name = "CHGeorgie"
        Me.CHGeorgie.Size = New System.Drawing.Size(66, 20)
        Me.CHGeorgie.TabIndex = 77
        Me.CHGeorgie.Text = "Georgie"
        Me.CHGeorgie.Visible = False
        '
        'CHLou
        '
        Me.CHLou.AutoSize = True
        Me.CHLou.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHLou.ForeColor = System.Drawing.Color.White
        Me.CHLou.Location = New System.Drawing.Point(848, 592)
        Me.CHLou.Name = "CHLou"
        Me.CHLou.Size = New System.Drawing.Size(36, 20)
        Me.CHLou.TabIndex = 78
        Me.CHLou.Text = "Lou"
        Me.CHLou.Visible = False
        '
        'CHTy
        '
        Me.CHTy.AutoSize = True
        Me.CHTy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHTy.ForeColor = System.Drawing.Color.White
        Me.CHTy.Location = New System.Drawing.Point(848, 656)
        Me.CHTy.Name = "CHTy"
        Me.CHTy.Size = New System.Drawing.Size(25, 20)
        Me.CHTy.TabIndex = 79
        Me.CHTy.Text = "Ty"
        Me.CHTy.Visible = False
        '
        'CHAmy
        '
        Me.CHAmy.AutoSize = True
        Me.CHAmy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHAmy.ForeColor = System.Drawing.Color.White
        Me.CHAmy.Location = New System.Drawing.Point(848, 496)
        Me.CHAmy.Name = "CHAmy"
        Me.CHAmy.Size = New System.Drawing.Size(40, 20)
        Me.CHAmy.TabIndex = 80
        Me.CHAmy.Text = "Amy"
        Me.CHAmy.Visible = False
        '
        'CHPaint
        '
        Me.CHPaint.AutoSize = True
        Me.CHPaint.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHPaint.ForeColor = System.Drawing.Color.White
        Me.CHPaint.Location = New System.Drawing.Point(984, 528)
        Me.CHPaint.Name = "CHPaint"
        Me.CHPaint.Size = New System.Drawing.Size(45, 20)
        Me.CHPaint.TabIndex = 81
        Me.CHPaint.Text = "Paint"
        Me.CHPaint.Visible = False
        '
        'CHHarley
        '
        Me.CHHarley.AutoSize = True
        Me.CHHarley.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHHarley.ForeColor = System.Drawing.Color.White
        Me.CHHarley.Location = New System.Drawing.Point(984, 496)
        Me.CHHarley.Name = "CHHarley"
        Me.CHHarley.Size = New System.Drawing.Size(54, 20)
        Me.CHHarley.TabIndex = 82
        Me.CHHarley.Text = "Harley"
        Me.CHHarley.Visible = False
        '
        'CHPegasus
        '
        Me.CHPegasus.AutoSize = True
        Me.CHPegasus.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHPegasus.ForeColor = System.Drawing.Color.White
        Me.CHPegasus.Location = New System.Drawing.Point(984, 560)
        Me.CHPegasus.Name = "CHPegasus"
        Me.CHPegasus.Size = New System.Drawing.Size(71, 20)
        Me.CHPegasus.TabIndex = 83
        Me.CHPegasus.Text = "Pegasus"
        Me.CHPegasus.Visible = False
        '
        'CHPhoenix
        '
        Me.CHPhoenix.AutoSize = True
        Me.CHPhoenix.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHPhoenix.ForeColor = System.Drawing.Color.White
        Me.CHPhoenix.Location = New System.Drawing.Point(984, 592)
        Me.CHPhoenix.Name = "CHPhoenix"
        Me.CHPhoenix.Size = New System.Drawing.Size(65, 20)
        Me.CHPhoenix.TabIndex = 84
        Me.CHPhoenix.Text = "Phoenix"
        Me.CHPhoenix.Visible = False
        '
        'CHSpartan
        '
        Me.CHSpartan.AutoSize = True
        Me.CHSpartan.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHSpartan.ForeColor = System.Drawing.Color.White
        Me.CHSpartan.Location = New System.Drawing.Point(984, 624)
        Me.CHSpartan.Name = "CHSpartan"
        Me.CHSpartan.Size = New System.Drawing.Size(66, 20)
        Me.CHSpartan.TabIndex = 85
        Me.CHSpartan.Text = "Spartan"
        Me.CHSpartan.Visible = False
        '
        'CHSugarfoot
        '
        Me.CHSugarfoot.AutoSize = True
        Me.CHSugarfoot.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHSugarfoot.ForeColor = System.Drawing.Color.White
        Me.CHSugarfoot.Location = New System.Drawing.Point(984, 656)
        Me.CHSugarfoot.Name = "CHSugarfoot"
        Me.CHSugarfoot.Size = New System.Drawing.Size(80, 20)
        Me.CHSugarfoot.TabIndex = 86
        Me.CHSugarfoot.Text = "Sugarfoot"
        Me.CHSugarfoot.Visible = False
        '
        'CHPersonX
        '
        Me.CHPersonX.AutoSize = True
        Me.CHPersonX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHPersonX.ForeColor = System.Drawing.Color.Yellow
        Me.CHPersonX.Location = New System.Drawing.Point(816, 496)
        Me.CHPersonX.Name = "CHPersonX"
        Me.CHPersonX.Size = New System.Drawing.Size(21, 20)
        Me.CHPersonX.TabIndex = 87
        Me.CHPersonX.Text = "X"
        Me.CHPersonX.Visible = False
        '
        'CHHorseX
        '
        Me.CHHorseX.AutoSize = True
        Me.CHHorseX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHHorseX.ForeColor = System.Drawing.Color.Yellow
        Me.CHHorseX.Location = New System.Drawing.Point(952, 496)
        Me.CHHorseX.Name = "CHHorseX"
        Me.CHHorseX.Size = New System.Drawing.Size(21, 20)
        Me.CHHorseX.TabIndex = 88
        Me.CHHorseX.Text = "X"
        Me.CHHorseX.Visible = False
        '
        'CHSelectYourOptions
        '
        Me.CHSelectYourOptions.AutoSize = True
        Me.CHSelectYourOptions.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHSelectYourOptions.ForeColor = System.Drawing.Color.Yellow
        Me.CHSelectYourOptions.Location = New System.Drawing.Point(840, 448)
        Me.CHSelectYourOptions.Name = "CHSelectYourOptions"
        Me.CHSelectYourOptions.Size = New System.Drawing.Size(151, 20)
        Me.CHSelectYourOptions.TabIndex = 89
        Me.CHSelectYourOptions.Text = "Select your Options:"
        Me.CHSelectYourOptions.Visible = False
        '
        'CHLocationA
        '
        Me.CHLocationA.AutoSize = True
        Me.CHLocationA.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHLocationA.ForeColor = System.Drawing.Color.White
        Me.CHLocationA.Location = New System.Drawing.Point(840, 472)
        Me.CHLocationA.Name = "CHLocationA"
        Me.CHLocationA.Size = New System.Drawing.Size(83, 20)
        Me.CHLocationA.TabIndex = 90
        Me.CHLocationA.Text = "Location:"
        Me.CHLocationA.Visible = False
        '
        'CHLocationB
        '
        Me.CHLocationB.AutoSize = True
        Me.CHLocationB.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHLocationB.ForeColor = System.Drawing.Color.White
        Me.CHLocationB.Location = New System.Drawing.Point(936, 472)
        Me.CHLocationB.Name = "CHLocationB"
        Me.CHLocationB.Size = New System.Drawing.Size(74, 20)
        Me.CHLocationB.TabIndex = 91
        Me.CHLocationB.Text = "Location:"
        Me.CHLocationB.Visible = False
        '
        'CHHorse
        '
        Me.CHHorse.AutoSize = True
        Me.CHHorse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHHorse.ForeColor = System.Drawing.Color.White
        Me.CHHorse.Location = New System.Drawing.Point(944, 688)
        Me.CHHorse.Name = "CHHorse"
        Me.CHHorse.Size = New System.Drawing.Size(62, 20)
        Me.CHHorse.TabIndex = 92
        Me.CHHorse.Text = "Horse:"
        Me.CHHorse.Visible = False
        '
        'CHPerson
        '
        Me.CHPerson.AutoSize = True
        Me.CHPerson.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, CType((System.Drawing.FontStyle.Bold Or System.Drawing.FontStyle.Underline), System.Drawing.FontStyle), System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHPerson.ForeColor = System.Drawing.Color.White
        Me.CHPerson.Location = New System.Drawing.Point(840, 688)
        Me.CHPerson.Name = "CHPerson"
        Me.CHPerson.Size = New System.Drawing.Size(70, 20)
        Me.CHPerson.TabIndex = 93
        Me.CHPerson.Text = "Person:"
        Me.CHPerson.Visible = False
        '
        'lblContinue
        '
        Me.lblContinue.AutoSize = True
        Me.lblContinue.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblContinue.ForeColor = System.Drawing.Color.Yellow
        Me.lblContinue.Location = New System.Drawing.Point(848, 736)
        Me.lblContinue.Name = "lblContinue"
        Me.lblContinue.Size = New System.Drawing.Size(73, 20)
        Me.lblContinue.TabIndex = 94
        Me.lblContinue.Text = "Continue"
        Me.lblContinue.Visible = False
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(952, 712)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(88, 56)
        Me.Label1.TabIndex = 96
        Me.Label1.Text = "Shows 1"
        Me.Label1.Visible = False
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(912, 776)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(88, 56)
        Me.Label2.TabIndex = 97
        Me.Label2.Text = "Shows 2"
        Me.Label2.Visible = False
        '
        'Label3
        '
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(992, 776)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 56)
        Me.Label3.TabIndex = 98
        Me.Label3.Text = "Shows 3"
        Me.Label3.Visible = False
        '
        'CHBarn
        '
        Me.CHBarn.AutoSize = True
        Me.CHBarn.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHBarn.ForeColor = System.Drawing.Color.White
        Me.CHBarn.Location = New System.Drawing.Point(736, 24)
        Me.CHBarn.Name = "CHBarn"
        Me.CHBarn.Size = New System.Drawing.Size(74, 20)
        Me.CHBarn.TabIndex = 99
        Me.CHBarn.Text = LOCATION_THE_BARN
        Me.CHBarn.Visible = False
        '
        'CHVet
        '
        Me.CHVet.AutoSize = True
        Me.CHVet.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHVet.ForeColor = System.Drawing.Color.White
        Me.CHVet.Location = New System.Drawing.Point(848, 96)
        Me.CHVet.Name = "CHVet"
        Me.CHVet.Size = New System.Drawing.Size(65, 20)
        Me.CHVet.TabIndex = 100
        Me.CHVet.Text = LOCATION_THE_VET
        Me.CHVet.Visible = False
        '
        'CHMaggiesDiner
        '
        Me.CHMaggiesDiner.AutoSize = True
        Me.CHMaggiesDiner.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHMaggiesDiner.ForeColor = System.Drawing.Color.White
        Me.CHMaggiesDiner.Location = New System.Drawing.Point(848, 24)
        Me.CHMaggiesDiner.Name = "CHMaggiesDiner"
        Me.CHMaggiesDiner.Size = New System.Drawing.Size(114, 20)
        Me.CHMaggiesDiner.TabIndex = 101
        Me.CHMaggiesDiner.Text = LOCATION_MAGGIES_DINER
        Me.CHMaggiesDiner.Visible = False
        '
        'CHBriarRidge
        '
        Me.CHBriarRidge.AutoSize = True
        Me.CHBriarRidge.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHBriarRidge.ForeColor = System.Drawing.Color.White
        Me.CHBriarRidge.Location = New System.Drawing.Point(736, 48)
        Me.CHBriarRidge.Name = "CHBriarRidge"
        Me.CHBriarRidge.Size = New System.Drawing.Size(88, 20)
        Me.CHBriarRidge.TabIndex = 102
        Me.CHBriarRidge.Text = LOCATION_BRIAR_RIDGE
        Me.CHBriarRidge.Visible = False
        '
        'CHLoft
        '
        Me.CHLoft.AutoSize = True
        Me.CHLoft.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHLoft.ForeColor = System.Drawing.Color.White
        Me.CHLoft.Location = New System.Drawing.Point(736, 96)
        Me.CHLoft.Name = "CHLoft"
        Me.CHLoft.Size = New System.Drawing.Size(68, 20)
        Me.CHLoft.TabIndex = 103
        Me.CHLoft.Text = LOCATION_THE_LOFT
        Me.CHLoft.Visible = False
        '
        'CHLouPeters
        '
        Me.CHLouPeters.AutoSize = True
        Me.CHLouPeters.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHLouPeters.ForeColor = System.Drawing.Color.White
        Me.CHLouPeters.Location = New System.Drawing.Point(736, 120)
        Me.CHLouPeters.Name = "CHLouPeters"
        Me.CHLouPeters.Size = New System.Drawing.Size(104, 20)
        Me.CHLouPeters.TabIndex = 104
        Me.CHLouPeters.Text = "Lou && Peter's"
        Me.CHLouPeters.Visible = False
        '
        'CHRanchHouse
        '
        Me.CHRanchHouse.AutoSize = True
        Me.CHRanchHouse.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHRanchHouse.ForeColor = System.Drawing.Color.White
        Me.CHRanchHouse.Location = New System.Drawing.Point(848, 72)
        Me.CHRanchHouse.Name = "CHRanchHouse"
        Me.CHRanchHouse.Size = New System.Drawing.Size(107, 20)
        Me.CHRanchHouse.TabIndex = 105
        Me.CHRanchHouse.Text = "Ranch House"
        Me.CHRanchHouse.Visible = False
        '
        'CHTrainingPen
        '
        Me.CHTrainingPen.AutoSize = True
        Me.CHTrainingPen.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHTrainingPen.ForeColor = System.Drawing.Color.White
        Me.CHTrainingPen.Location = New System.Drawing.Point(848, 48)
        Me.CHTrainingPen.Name = "CHTrainingPen"
        Me.CHTrainingPen.Size = New System.Drawing.Size(97, 20)
        Me.CHTrainingPen.TabIndex = 106
        Me.CHTrainingPen.Text = "Training Pen"
        Me.CHTrainingPen.Visible = False
        '
        'CHChickenCoop
        '
        Me.CHChickenCoop.AutoSize = True
        Me.CHChickenCoop.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHChickenCoop.ForeColor = System.Drawing.Color.White
        Me.CHChickenCoop.Location = New System.Drawing.Point(736, 72)
        Me.CHChickenCoop.Name = "CHChickenCoop"
        Me.CHChickenCoop.Size = New System.Drawing.Size(108, 20)
        Me.CHChickenCoop.TabIndex = 107
        Me.CHChickenCoop.Text = "Chicken Coop"
        Me.CHChickenCoop.Visible = False
        '
        'CHLocationX
        '
        Me.CHLocationX.AutoSize = True
        Me.CHLocationX.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHLocationX.ForeColor = System.Drawing.Color.Yellow
        Me.CHLocationX.Location = New System.Drawing.Point(704, 24)
        Me.CHLocationX.Name = "CHLocationX"
        Me.CHLocationX.Size = New System.Drawing.Size(21, 20)
        Me.CHLocationX.TabIndex = 108
        Me.CHLocationX.Text = "X"
        Me.CHLocationX.Visible = False
        '
        'lblComputerMove
        '
        Me.lblComputerMove.BackColor = System.Drawing.Color.FromArgb(CType(CType(29, Byte), Integer), CType(CType(67, Byte), Integer), CType(CType(177, Byte), Integer))
        Me.lblComputerMove.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblComputerMove.ForeColor = System.Drawing.Color.White
        Me.lblComputerMove.Location = New System.Drawing.Point(1008, 328)
        Me.lblComputerMove.Name = "lblComputerMove"
        Me.lblComputerMove.Size = New System.Drawing.Size(152, 40)
        Me.lblComputerMove.TabIndex = 109
        Me.lblComputerMove.Text = "Computer Move..."
        Me.lblComputerMove.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'CG5
        '
        Me.CG5.AutoSize = True
        Me.CG5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CG5.ForeColor = System.Drawing.Color.White
        Me.CG5.Location = New System.Drawing.Point(688, 368)
        Me.CG5.Name = "CG5"
        Me.CG5.Size = New System.Drawing.Size(42, 20)
        Me.CG5.TabIndex = 114
        Me.CG5.Text = "CG5"
        Me.CG5.Visible = False
        '
        'CG4
        '
        Me.CG4.AutoSize = True
        Me.CG4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CG4.ForeColor = System.Drawing.Color.White
        Me.CG4.Location = New System.Drawing.Point(688, 344)
        Me.CG4.Name = "CG4"
        Me.CG4.Size = New System.Drawing.Size(42, 20)
        Me.CG4.TabIndex = 113
        Me.CG4.Text = "CG4"
        Me.CG4.Visible = False
        '
        'CG3
        '
        Me.CG3.AutoSize = True
        Me.CG3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CG3.ForeColor = System.Drawing.Color.White
        Me.CG3.Location = New System.Drawing.Point(688, 320)
        Me.CG3.Name = "CG3"
        Me.CG3.Size = New System.Drawing.Size(42, 20)
        Me.CG3.TabIndex = 112
        Me.CG3.Text = "CG3"
        Me.CG3.Visible = False
        '
        'CG2
        '
        Me.CG2.AutoSize = True
        Me.CG2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CG2.ForeColor = System.Drawing.Color.White
        Me.CG2.Location = New System.Drawing.Point(688, 296)
        Me.CG2.Name = "CG2"
        Me.CG2.Size = New System.Drawing.Size(42, 20)
        Me.CG2.TabIndex = 111
        Me.CG2.Text = "CG2"
        Me.CG2.Visible = False
        '
        'CG1
        '
        Me.CG1.AutoSize = True
        Me.CG1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CG1.ForeColor = System.Drawing.Color.White
        Me.CG1.Location = New System.Drawing.Point(688, 272)
        Me.CG1.Name = "CG1"
        Me.CG1.Size = New System.Drawing.Size(42, 20)
        Me.CG1.TabIndex = 110
        Me.CG1.Text = "CG1"
        Me.CG1.Visible = False
        '
        'CGC
        '
        Me.CGC.AutoSize = True
        Me.CGC.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CGC.ForeColor = System.Drawing.Color.Yellow
        Me.CGC.Location = New System.Drawing.Point(688, 392)
        Me.CGC.Name = "CGC"
        Me.CGC.Size = New System.Drawing.Size(44, 20)
        Me.CGC.TabIndex = 115
        Me.CGC.Text = "CGC"
        Me.CGC.Visible = False
        '
        'lblPlayer6Debug
        '
        Me.lblPlayer6Debug.AutoSize = True
        Me.lblPlayer6Debug.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer6Debug.ForeColor = System.Drawing.Color.White
        Me.lblPlayer6Debug.Location = New System.Drawing.Point(224, 816)
        Me.lblPlayer6Debug.Name = "lblPlayer6Debug"
        Me.lblPlayer6Debug.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer6Debug.TabIndex = 121
        Me.lblPlayer6Debug.Text = "Label6"
        Me.lblPlayer6Debug.Visible = False
        '
        'lblPlayer5Debug
        '
        Me.lblPlayer5Debug.AutoSize = True
        Me.lblPlayer5Debug.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer5Debug.ForeColor = System.Drawing.Color.White
        Me.lblPlayer5Debug.Location = New System.Drawing.Point(160, 816)
        Me.lblPlayer5Debug.Name = "lblPlayer5Debug"
        Me.lblPlayer5Debug.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer5Debug.TabIndex = 120
        Me.lblPlayer5Debug.Text = "Label5"
        Me.lblPlayer5Debug.Visible = False
        '
        'lblPlayer4Debug
        '
        Me.lblPlayer4Debug.AutoSize = True
        Me.lblPlayer4Debug.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer4Debug.ForeColor = System.Drawing.Color.White
        Me.lblPlayer4Debug.Location = New System.Drawing.Point(96, 816)
        Me.lblPlayer4Debug.Name = "lblPlayer4Debug"
        Me.lblPlayer4Debug.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer4Debug.TabIndex = 119
        Me.lblPlayer4Debug.Text = "Label4"
        Me.lblPlayer4Debug.Visible = False
        '
        'lblPlayer3Debug
        '
        Me.lblPlayer3Debug.AutoSize = True
        Me.lblPlayer3Debug.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer3Debug.ForeColor = System.Drawing.Color.White
        Me.lblPlayer3Debug.Location = New System.Drawing.Point(224, 792)
        Me.lblPlayer3Debug.Name = "lblPlayer3Debug"
        Me.lblPlayer3Debug.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer3Debug.TabIndex = 118
        Me.lblPlayer3Debug.Text = "Label3"
        Me.lblPlayer3Debug.Visible = False
        '
        'lblPlayer2Debug
        '
        Me.lblPlayer2Debug.AutoSize = True
        Me.lblPlayer2Debug.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer2Debug.ForeColor = System.Drawing.Color.White
        Me.lblPlayer2Debug.Location = New System.Drawing.Point(160, 792)
        Me.lblPlayer2Debug.Name = "lblPlayer2Debug"
        Me.lblPlayer2Debug.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer2Debug.TabIndex = 117
        Me.lblPlayer2Debug.Text = "Label2"
        Me.lblPlayer2Debug.Visible = False
        '
        'lblPlayer1Debug
        '
        Me.lblPlayer1Debug.AutoSize = True
        Me.lblPlayer1Debug.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPlayer1Debug.ForeColor = System.Drawing.Color.White
        Me.lblPlayer1Debug.Location = New System.Drawing.Point(96, 792)
        Me.lblPlayer1Debug.Name = "lblPlayer1Debug"
        Me.lblPlayer1Debug.Size = New System.Drawing.Size(51, 18)
        Me.lblPlayer1Debug.TabIndex = 116
        Me.lblPlayer1Debug.Text = "Label1"
        Me.lblPlayer1Debug.Visible = False
        '
        'lblPersonShowCard
        '
        Me.lblPersonShowCard.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.lblPersonShowCard.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPersonShowCard.ForeColor = System.Drawing.Color.White
        Me.lblPersonShowCard.Location = New System.Drawing.Point(1008, 384)
        Me.lblPersonShowCard.Name = "lblPersonShowCard"
        Me.lblPersonShowCard.Size = New System.Drawing.Size(152, 64)
        Me.lblPersonShowCard.TabIndex = 122
        Me.lblPersonShowCard.Text = "Person Show Card"
        Me.lblPersonShowCard.Visible = False
        '
        'ShowCard3
        '
        Me.ShowCard3.AutoSize = True
        Me.ShowCard3.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.ShowCard3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowCard3.ForeColor = System.Drawing.Color.White
        Me.ShowCard3.Location = New System.Drawing.Point(944, 424)
        Me.ShowCard3.Name = "ShowCard3"
        Me.ShowCard3.Size = New System.Drawing.Size(40, 20)
        Me.ShowCard3.TabIndex = 125
        Me.ShowCard3.Text = "SC3"
        Me.ShowCard3.Visible = False
        '
        'ShowCard2
        '
        Me.ShowCard2.AutoSize = True
        Me.ShowCard2.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.ShowCard2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowCard2.ForeColor = System.Drawing.Color.White
        Me.ShowCard2.Location = New System.Drawing.Point(944, 400)
        Me.ShowCard2.Name = "ShowCard2"
        Me.ShowCard2.Size = New System.Drawing.Size(40, 20)
        Me.ShowCard2.TabIndex = 124
        Me.ShowCard2.Text = "SC2"
        Me.ShowCard2.Visible = False
        '
        'ShowCard1
        '
        Me.ShowCard1.AutoSize = True
        Me.ShowCard1.BackColor = System.Drawing.Color.FromArgb(CType(CType(24, Byte), Integer), CType(CType(56, Byte), Integer), CType(CType(146, Byte), Integer))
        Me.ShowCard1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ShowCard1.ForeColor = System.Drawing.Color.White
        Me.ShowCard1.Location = New System.Drawing.Point(944, 376)
        Me.ShowCard1.Name = "ShowCard1"
        Me.ShowCard1.Size = New System.Drawing.Size(40, 20)
        Me.ShowCard1.TabIndex = 123
        Me.ShowCard1.Text = "SC1"
        Me.ShowCard1.Visible = False
        '
        'ActionRoll
        '
        Me.ActionRoll.AutoSize = True
        Me.ActionRoll.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ActionRoll.ForeColor = System.Drawing.Color.Yellow
        Me.ActionRoll.Location = New System.Drawing.Point(648, 808)
        Me.ActionRoll.Name = "ActionRoll"
        Me.ActionRoll.Size = New System.Drawing.Size(99, 20)
        Me.ActionRoll.TabIndex = 127
        Me.ActionRoll.Text = "Roll the Dice"
        Me.ActionRoll.Visible = False
        '
        'imgIntro
        '
        Me.imgIntro.Image = My.Resources.Resources.gamecover
        Me.imgIntro.Location = New System.Drawing.Point(1096, 376)
        Me.imgIntro.Name = "imgIntro"
        Me.imgIntro.Size = New System.Drawing.Size(600, 400)
        Me.imgIntro.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgIntro.TabIndex = 128
        Me.imgIntro.TabStop = False
        '
        'picDice
        '
        Me.picDice.Image = My.Resources.Resources.dice6
        Me.picDice.Location = New System.Drawing.Point(568, 64)
        Me.picDice.Name = "picDice"
        Me.picDice.Size = New System.Drawing.Size(60, 40)
        Me.picDice.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picDice.TabIndex = 126
        Me.picDice.TabStop = False
        Me.picDice.Visible = False
        '
        'PawnTim
        '
        Me.PawnTim.ErrorImage = My.Resources.Resources.small_tim
        Me.PawnTim.Image = My.Resources.Resources.small_tim
        Me.PawnTim.Location = New System.Drawing.Point(280, 80)
        Me.PawnTim.Name = "PawnTim"
        Me.PawnTim.Size = New System.Drawing.Size(100, 50)
        Me.PawnTim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PawnTim.TabIndex = 69
        Me.PawnTim.TabStop = False
        Me.PawnTim.Visible = False
        '
        'PawnTy
        '
        Me.PawnTy.Image = My.Resources.Resources.small_ty
        Me.PawnTy.Location = New System.Drawing.Point(424, 56)
        Me.PawnTy.Name = "PawnTy"
        Me.PawnTy.Size = New System.Drawing.Size(100, 50)
        Me.PawnTy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PawnTy.TabIndex = 65
        Me.PawnTy.TabStop = False
        Me.PawnTy.Visible = False
        '
        'PawnLou
        '
        Me.PawnLou.Image = CType(resources.GetObject("PawnLou.Image"), System.Drawing.Image)
        Me.PawnLou.Location = New System.Drawing.Point(144, 56)
        Me.PawnLou.Name = "PawnLou"
        Me.PawnLou.Size = New System.Drawing.Size(100, 50)
        Me.PawnLou.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PawnLou.TabIndex = 63
        Me.PawnLou.TabStop = False
        Me.PawnLou.Visible = False
        '
        'PawnJack
        '
        Me.PawnJack.Image = CType(resources.GetObject("PawnJack.Image"), System.Drawing.Image)
        Me.PawnJack.Location = New System.Drawing.Point(304, 32)
        Me.PawnJack.Name = "PawnJack"
        Me.PawnJack.Size = New System.Drawing.Size(100, 50)
        Me.PawnJack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PawnJack.TabIndex = 62
        Me.PawnJack.TabStop = False
        Me.PawnJack.Visible = False
        '
        'PawnGeorgie
        '
        Me.PawnGeorgie.Image = My.Resources.Resources.small_georgie
        Me.PawnGeorgie.Location = New System.Drawing.Point(160, 32)
        Me.PawnGeorgie.Name = "PawnGeorgie"
        Me.PawnGeorgie.Size = New System.Drawing.Size(100, 50)
        Me.PawnGeorgie.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PawnGeorgie.TabIndex = 61
        Me.PawnGeorgie.TabStop = False
        Me.PawnGeorgie.Visible = False
        '
        'PawnAmy
        '
        Me.PawnAmy.Image = CType(resources.GetObject("PawnAmy.Image"), System.Drawing.Image)
        Me.PawnAmy.Location = New System.Drawing.Point(32, 32)
        Me.PawnAmy.Name = "PawnAmy"
        Me.PawnAmy.Size = New System.Drawing.Size(100, 50)
        Me.PawnAmy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PawnAmy.TabIndex = 60
        Me.PawnAmy.TabStop = False
        Me.PawnAmy.Visible = False
        '
        'imgPSContinue
        '
        Me.imgPSContinue.Image = My.Resources.Resources._Continue
        Me.imgPSContinue.Location = New System.Drawing.Point(56, 680)
        Me.imgPSContinue.Name = "imgPSContinue"
        Me.imgPSContinue.Size = New System.Drawing.Size(175, 27)
        Me.imgPSContinue.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgPSContinue.TabIndex = 45
        Me.imgPSContinue.TabStop = False
        Me.imgPSContinue.Visible = False
        '
        'imgCardPTy
        '
        Me.imgCardPTy.Image = My.Resources.Resources.card_person_ty
        Me.imgCardPTy.Location = New System.Drawing.Point(280, 128)
        Me.imgCardPTy.Name = "imgCardPTy"
        Me.imgCardPTy.Size = New System.Drawing.Size(200, 300)
        Me.imgCardPTy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgCardPTy.TabIndex = 7
        Me.imgCardPTy.TabStop = False
        Me.imgCardPTy.Visible = False
        '
        'imgCardPTim
        '
        Me.imgCardPTim.Image = My.Resources.Resources.card_person_tim
        Me.imgCardPTim.Location = New System.Drawing.Point(280, 128)
        Me.imgCardPTim.Name = "imgCardPTim"
        Me.imgCardPTim.Size = New System.Drawing.Size(200, 300)
        Me.imgCardPTim.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgCardPTim.TabIndex = 6
        Me.imgCardPTim.TabStop = False
        Me.imgCardPTim.Visible = False
        '
        'imgCardPLou
        '
        Me.imgCardPLou.Image = My.Resources.Resources.card_person_lou
        Me.imgCardPLou.Location = New System.Drawing.Point(280, 128)
        Me.imgCardPLou.Name = "imgCardPLou"
        Me.imgCardPLou.Size = New System.Drawing.Size(200, 300)
        Me.imgCardPLou.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgCardPLou.TabIndex = 5
        Me.imgCardPLou.TabStop = False
        Me.imgCardPLou.Visible = False
        '
        'imgCardPJack
        '
        Me.imgCardPJack.Image = My.Resources.Resources.card_person_jack
        Me.imgCardPJack.Location = New System.Drawing.Point(280, 128)
        Me.imgCardPJack.Name = "imgCardPJack"
        Me.imgCardPJack.Size = New System.Drawing.Size(200, 300)
        Me.imgCardPJack.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgCardPJack.TabIndex = 4
        Me.imgCardPJack.TabStop = False
        Me.imgCardPJack.Visible = False
        '
        'imgCardPGeorgie
        '
        Me.imgCardPGeorgie.Image = My.Resources.Resources.card_person_georgie
        Me.imgCardPGeorgie.Location = New System.Drawing.Point(280, 128)
        Me.imgCardPGeorgie.Name = "imgCardPGeorgie"
        Me.imgCardPGeorgie.Size = New System.Drawing.Size(200, 300)
        Me.imgCardPGeorgie.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgCardPGeorgie.TabIndex = 3
        Me.imgCardPGeorgie.TabStop = False
        Me.imgCardPGeorgie.Visible = False
        '
        'imgCardPAmy
        '
        Me.imgCardPAmy.Image = My.Resources.Resources.card_person_amy
        Me.imgCardPAmy.Location = New System.Drawing.Point(280, 128)
        Me.imgCardPAmy.Name = "imgCardPAmy"
        Me.imgCardPAmy.Size = New System.Drawing.Size(200, 300)
        Me.imgCardPAmy.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgCardPAmy.TabIndex = 2
        Me.imgCardPAmy.TabStop = False
        Me.imgCardPAmy.Visible = False
        '
        'imgNewGame
        '
        Me.imgNewGame.Image = My.Resources.Resources.NewGame
        Me.imgNewGame.Location = New System.Drawing.Point(32, 320)
        Me.imgNewGame.Name = "imgNewGame"
        Me.imgNewGame.Size = New System.Drawing.Size(277, 46)
        Me.imgNewGame.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgNewGame.TabIndex = 1
        Me.imgNewGame.TabStop = False
        '
        'imgGameTitle
        '
        Me.imgGameTitle.Image = My.Resources.Resources.HeartlandMystery
        Me.imgGameTitle.Location = New System.Drawing.Point(24, 176)
        Me.imgGameTitle.Name = "imgGameTitle"
        Me.imgGameTitle.Size = New System.Drawing.Size(1021, 87)
        Me.imgGameTitle.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.imgGameTitle.TabIndex = 0
        Me.imgGameTitle.TabStop = False
        '
        'lblIntroMsg
        '
        Me.lblIntroMsg.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntroMsg.ForeColor = System.Drawing.Color.White
        Me.lblIntroMsg.Location = New System.Drawing.Point(960, 280)
        Me.lblIntroMsg.Name = "lblIntroMsg"
        Me.lblIntroMsg.Size = New System.Drawing.Size(168, 48)
        Me.lblIntroMsg.TabIndex = 129
        Me.lblIntroMsg.Text = resources.GetString("lblIntroMsg.Text")
        '
        'lblFinalGuessBackground
        '
        Me.lblFinalGuessBackground.BackColor = System.Drawing.Color.Black
        Me.lblFinalGuessBackground.Location = New System.Drawing.Point(1064, 16)
        Me.lblFinalGuessBackground.Name = "lblFinalGuessBackground"
        Me.lblFinalGuessBackground.Size = New System.Drawing.Size(32, 24)
        Me.lblFinalGuessBackground.TabIndex = 130
        Me.lblFinalGuessBackground.Text = "lblFinalGuessBackground"
        Me.lblFinalGuessBackground.Visible = False
        '
        'FinalPerson
        '
        Me.FinalPerson.Location = New System.Drawing.Point(1032, 16)
        Me.FinalPerson.Name = "FinalPerson"
        Me.FinalPerson.Size = New System.Drawing.Size(24, 24)
        Me.FinalPerson.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FinalPerson.TabIndex = 131
        Me.FinalPerson.TabStop = False
        Me.FinalPerson.Visible = False
        '
        'FinalHorse
        '
        Me.FinalHorse.Location = New System.Drawing.Point(1032, 48)
        Me.FinalHorse.Name = "FinalHorse"
        Me.FinalHorse.Size = New System.Drawing.Size(24, 24)
        Me.FinalHorse.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FinalHorse.TabIndex = 132
        Me.FinalHorse.TabStop = False
        Me.FinalHorse.Visible = False
        '
        'FinalLocation
        '
        Me.FinalLocation.Location = New System.Drawing.Point(1032, 80)
        Me.FinalLocation.Name = "FinalLocation"
        Me.FinalLocation.Size = New System.Drawing.Size(24, 24)
        Me.FinalLocation.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.FinalLocation.TabIndex = 133
        Me.FinalLocation.TabStop = False
        Me.FinalLocation.Visible = False
        '
        'lblFinalGuessMessage
        '
        Me.lblFinalGuessMessage.BackColor = System.Drawing.Color.Black
        Me.lblFinalGuessMessage.Font = New System.Drawing.Font("Microsoft Sans Serif", 36.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFinalGuessMessage.ForeColor = System.Drawing.Color.Yellow
        Me.lblFinalGuessMessage.Location = New System.Drawing.Point(1064, 56)
        Me.lblFinalGuessMessage.Name = "lblFinalGuessMessage"
        Me.lblFinalGuessMessage.Size = New System.Drawing.Size(105, 55)
        Me.lblFinalGuessMessage.TabIndex = 134
        Me.lblFinalGuessMessage.Text = "???"
        Me.lblFinalGuessMessage.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblFinalGuessMessage.Visible = False
        '
        'lblViewCardSheet
        '
        Me.lblViewCardSheet.BackColor = System.Drawing.Color.LightSteelBlue
        Me.lblViewCardSheet.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lblViewCardSheet.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblViewCardSheet.ForeColor = System.Drawing.Color.Black
        Me.lblViewCardSheet.Location = New System.Drawing.Point(496, 392)
        Me.lblViewCardSheet.Name = "lblViewCardSheet"
        Me.lblViewCardSheet.Size = New System.Drawing.Size(165, 29)
        Me.lblViewCardSheet.TabIndex = 135
        Me.lblViewCardSheet.Text = "View Card Sheet"
        Me.lblViewCardSheet.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblViewCardSheet.Visible = False
        '
        'frmMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.RoyalBlue
        Me.ClientSize = New System.Drawing.Size(1135, 846)
        Me.Controls.Add(Me.lblViewCardSheet)
        Me.Controls.Add(Me.lblFinalGuessBackground)
        Me.Controls.Add(Me.lblFinalGuessMessage)
        Me.Controls.Add(Me.FinalLocation)
        Me.Controls.Add(Me.FinalHorse)
        Me.Controls.Add(Me.FinalPerson)
        Me.Controls.Add(Me.lblIntroMsg)
        Me.Controls.Add(Me.imgIntro)
        Me.Controls.Add(Me.ActionRoll)
        Me.Controls.Add(Me.picDice)
        Me.Controls.Add(Me.ShowCard3)
        Me.Controls.Add(Me.ShowCard2)
        Me.Controls.Add(Me.ShowCard1)
        Me.Controls.Add(Me.lblPlayer6Debug)
        Me.Controls.Add(Me.lblPlayer5Debug)
        Me.Controls.Add(Me.lblPlayer4Debug)
        Me.Controls.Add(Me.lblPlayer3Debug)
        Me.Controls.Add(Me.lblPlayer2Debug)
        Me.Controls.Add(Me.lblPlayer1Debug)
        Me.Controls.Add(Me.CGC)
        Me.Controls.Add(Me.CG5)
        Me.Controls.Add(Me.CG4)
        Me.Controls.Add(Me.CG3)
        Me.Controls.Add(Me.CG2)
        Me.Controls.Add(Me.CG1)
        Me.Controls.Add(Me.lblComputerMove)
        Me.Controls.Add(Me.CHLocationX)
        Me.Controls.Add(Me.CHChickenCoop)
        Me.Controls.Add(Me.CHTrainingPen)
        Me.Controls.Add(Me.CHRanchHouse)
        Me.Controls.Add(Me.CHLouPeters)
        Me.Controls.Add(Me.CHLoft)
        Me.Controls.Add(Me.CHBriarRidge)
        Me.Controls.Add(Me.CHMaggiesDiner)
        Me.Controls.Add(Me.CHVet)
        Me.Controls.Add(Me.CHBarn)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblContinue)
        Me.Controls.Add(Me.CHPerson)
        Me.Controls.Add(Me.CHHorse)
        Me.Controls.Add(Me.CHLocationB)
        Me.Controls.Add(Me.CHLocationA)
        Me.Controls.Add(Me.CHSelectYourOptions)
        Me.Controls.Add(Me.CHHorseX)
        Me.Controls.Add(Me.CHPersonX)
        Me.Controls.Add(Me.CHSugarfoot)
        Me.Controls.Add(Me.CHSpartan)
        Me.Controls.Add(Me.CHPhoenix)
        Me.Controls.Add(Me.CHPegasus)
        Me.Controls.Add(Me.CHHarley)
        Me.Controls.Add(Me.CHPaint)
        Me.Controls.Add(Me.CHAmy)
        Me.Controls.Add(Me.CHTy)
        Me.Controls.Add(Me.CHLou)
        Me.Controls.Add(Me.CHGeorgie)
        Me.Controls.Add(Me.CHTim)
        Me.Controls.Add(Me.CHJack)
        Me.Controls.Add(Me.lblOnePlayerGameStart)
        Me.Controls.Add(Me.ActionWarp)
        Me.Controls.Add(Me.ActionGuess)
        Me.Controls.Add(Me.Action1)
        Me.Controls.Add(Me.PawnTim)
        Me.Controls.Add(Me.PawnTy)
        Me.Controls.Add(Me.PawnLou)
        Me.Controls.Add(Me.PawnJack)
        Me.Controls.Add(Me.PawnGeorgie)
        Me.Controls.Add(Me.PawnAmy)
        Me.Controls.Add(Me.lblPlayerCurrent)
        Me.Controls.Add(Me.lblPlayer6)
        Me.Controls.Add(Me.lblPlayer5)
        Me.Controls.Add(Me.lblPlayer4)
        Me.Controls.Add(Me.lblPlayer3)
        Me.Controls.Add(Me.lblPlayer2)
        Me.Controls.Add(Me.lblPlayer1)
        Me.Controls.Add(Me.PSJackNP)
        Me.Controls.Add(Me.PSTyNP)
        Me.Controls.Add(Me.PSTimNP)
        Me.Controls.Add(Me.PSLouNP)
        Me.Controls.Add(Me.PSGeorgieNP)
        Me.Controls.Add(Me.PSAmyNP)
        Me.Controls.Add(Me.lblPSLine)
        Me.Controls.Add(Me.imgPSContinue)
        Me.Controls.Add(Me.lblPSTop)
        Me.Controls.Add(Me.PSJackX)
        Me.Controls.Add(Me.PSTyX)
        Me.Controls.Add(Me.PSTimX)
        Me.Controls.Add(Me.PSLouX)
        Me.Controls.Add(Me.PSGeorgieX)
        Me.Controls.Add(Me.PSAmyX)
        Me.Controls.Add(Me.PSJackT)
        Me.Controls.Add(Me.PSJackC)
        Me.Controls.Add(Me.PSJackP)
        Me.Controls.Add(Me.PSJack1)
        Me.Controls.Add(Me.PSTyT)
        Me.Controls.Add(Me.PSTyC)
        Me.Controls.Add(Me.PSTyP)
        Me.Controls.Add(Me.PSTy1)
        Me.Controls.Add(Me.PSTimT)
        Me.Controls.Add(Me.PSTimC)
        Me.Controls.Add(Me.PSTimP)
        Me.Controls.Add(Me.PSTim1)
        Me.Controls.Add(Me.PSLouT)
        Me.Controls.Add(Me.PSLouC)
        Me.Controls.Add(Me.PSLouP)
        Me.Controls.Add(Me.PSLou1)
        Me.Controls.Add(Me.PSGeorgieT)
        Me.Controls.Add(Me.PSGeorgieC)
        Me.Controls.Add(Me.PSGeorgieP)
        Me.Controls.Add(Me.PSGeorgie1)
        Me.Controls.Add(Me.PSAmyT)
        Me.Controls.Add(Me.PSAmyC)
        Me.Controls.Add(Me.PSAmyP)
        Me.Controls.Add(Me.PSAmy1)
        Me.Controls.Add(Me.imgCardPTy)
        Me.Controls.Add(Me.imgCardPTim)
        Me.Controls.Add(Me.imgCardPLou)
        Me.Controls.Add(Me.imgCardPJack)
        Me.Controls.Add(Me.imgCardPGeorgie)
        Me.Controls.Add(Me.imgCardPAmy)
        Me.Controls.Add(Me.imgNewGame)
        Me.Controls.Add(Me.imgGameTitle)
        Me.Controls.Add(Me.lblPersonShowCard)
        Me.Controls.Add(Me.btnDiceRoll)
        Me.Name = "frmMain"
        Me.Text = "Heartland Mystery"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.imgIntro, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picDice, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PawnTim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PawnTy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PawnLou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PawnJack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PawnGeorgie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PawnAmy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgPSContinue, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCardPTy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCardPTim, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCardPLou, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCardPJack, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCardPGeorgie, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgCardPAmy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgNewGame, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imgGameTitle, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalPerson, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalHorse, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.FinalLocation, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
