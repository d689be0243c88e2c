Partial Class frmMDIParent
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDIParent))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripLabel9 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbYoukoso = New System.Windows.Forms.ToolStripButton()
        Me.SoftKateikessanToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel5 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbInitSetting = New System.Windows.Forms.ToolStripButton()
        Me.tsbIniBSLoad = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel1 = New System.Windows.Forms.ToolStripLabel()
        Me.現金StripButton = New System.Windows.Forms.ToolStripButton()
        Me.tsbDenshiMoney = New System.Windows.Forms.ToolStripButton()
        Me.tsbCardPoint = New System.Windows.Forms.ToolStripButton()
        Me.普通預金StripButton = New System.Windows.Forms.ToolStripButton()
        Me.カード購入StripButton = New System.Windows.Forms.ToolStripButton()
        Me.現預金以外StripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel2 = New System.Windows.Forms.ToolStripLabel()
        Me.家庭決算書StripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel3 = New System.Windows.Forms.ToolStripLabel()
        Me.科目月別残高StripButton = New System.Windows.Forms.ToolStripButton()
        Me.予算実績対照表StripButton = New System.Windows.Forms.ToolStripButton()
        Me.仕訳日計表StripButton = New System.Windows.Forms.ToolStripButton()
        Me.消費損益月次推移表ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.消費損益月次推移表内訳明細ToolStripButton = New System.Windows.Forms.ToolStripButton()
        Me.tbsKeieiBunsekiHelp = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel4 = New System.Windows.Forms.ToolStripLabel()
        Me.年の終わりにStripButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel8 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripオプションButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel6 = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.tsb家庭決算書QA = New System.Windows.Forms.ToolStripButton()
        Me.tsbKamokuHelpBS = New System.Windows.Forms.ToolStripButton()
        Me.tsbKamokuHelpPL = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel_SANKOU = New System.Windows.Forms.ToolStripLabel()
        Me.ToolStripButton_SHOTOKUZEI = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_WHITE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_BLUE = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_SHOHIZEI = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_S_KATEIKESSAN = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton_S_KATEIBOKI = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripLabel7 = New System.Windows.Forms.ToolStripLabel()
        Me.tsbKaisetsu1 = New System.Windows.Forms.ToolStripButton()
        Me.tsbKaisetsu2 = New System.Windows.Forms.ToolStripButton()
        Me.tsbKaisetsu3 = New System.Windows.Forms.ToolStripButton()
        Me.tsbKaisetsu4 = New System.Windows.Forms.ToolStripButton()
        Me.tsbKaisetsu5 = New System.Windows.Forms.ToolStripButton()
        Me.tsbKaisetsu6 = New System.Windows.Forms.ToolStripButton()
        Me.ファイルToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExitToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.入力ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.現金ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDenshiMoney = New System.Windows.Forms.ToolStripMenuItem()
        Me.カードポイントToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.普通預金ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.カード購入ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.現金普通預金以外の取引ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.年の終わりにToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.科目分けToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.家庭決算書ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.家庭決算書ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.年次家庭決算書ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ウィンドウWToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ヘルプToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.家庭決算書QAToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKamokuHelpBS = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuKamokuHelpPL = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.AboutToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ようこそToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ようこそToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ソフト家庭決算書ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ソフト家庭決算書ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.初期設定ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.初期財産対照表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.分析ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.科目月別残高ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.予算実績対照表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.仕訳日計表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.消費損益月次推移表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.消費損益月次推移内訳表ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.家庭の経営分析ToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.StatusStrip1.Location = New System.Drawing.Point(3, 724)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(925, 22)
        Me.StatusStrip1.TabIndex = 3
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.AutoSize = False
        Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripLabel9, Me.tsbYoukoso, Me.SoftKateikessanToolStripButton1, Me.ToolStripLabel5, Me.tsbInitSetting, Me.tsbIniBSLoad, Me.ToolStripLabel1, Me.現金StripButton, Me.tsbDenshiMoney, Me.tsbCardPoint, Me.普通預金StripButton, Me.カード購入StripButton, Me.現預金以外StripButton, Me.ToolStripLabel2, Me.家庭決算書StripButton, Me.ToolStripLabel3, Me.科目月別残高StripButton, Me.予算実績対照表StripButton, Me.仕訳日計表StripButton, Me.消費損益月次推移表ToolStripButton, Me.消費損益月次推移表内訳明細ToolStripButton, Me.tbsKeieiBunsekiHelp, Me.ToolStripLabel4, Me.年の終わりにStripButton, Me.ToolStripLabel8, Me.ToolStripオプションButton, Me.ToolStripLabel6, Me.ToolStripButton2, Me.tsb家庭決算書QA, Me.tsbKamokuHelpBS, Me.tsbKamokuHelpPL, Me.ToolStripLabel_SANKOU, Me.ToolStripButton_SHOTOKUZEI, Me.ToolStripButton_WHITE, Me.ToolStripButton_BLUE, Me.ToolStripButton_SHOHIZEI, Me.ToolStripButton_S_KATEIKESSAN, Me.ToolStripButton_S_KATEIBOKI, Me.ToolStripLabel7, Me.tsbKaisetsu1, Me.tsbKaisetsu2, Me.tsbKaisetsu3, Me.tsbKaisetsu4, Me.tsbKaisetsu5, Me.tsbKaisetsu6})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.VerticalStackWithOverflow
        Me.ToolStrip1.Location = New System.Drawing.Point(3, 28)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(180, 696)
        Me.ToolStrip1.TabIndex = 5
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripLabel9
        '
        Me.ToolStripLabel9.AutoSize = False
        Me.ToolStripLabel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripLabel9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel9.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel9.Name = "ToolStripLabel9"
        Me.ToolStripLabel9.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripLabel9.Size = New System.Drawing.Size(180, 23)
        Me.ToolStripLabel9.Text = "ようこそ"
        '
        'tsbYoukoso
        '
        Me.tsbYoukoso.AutoSize = False
        Me.tsbYoukoso.BackColor = System.Drawing.SystemColors.Control
        Me.tsbYoukoso.Image = CType(resources.GetObject("tsbYoukoso.Image"), System.Drawing.Image)
        Me.tsbYoukoso.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbYoukoso.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbYoukoso.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbYoukoso.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbYoukoso.Name = "tsbYoukoso"
        Me.tsbYoukoso.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbYoukoso.Size = New System.Drawing.Size(180, 30)
        Me.tsbYoukoso.Text = "ようこそ"
        '
        'SoftKateikessanToolStripButton1
        '
        Me.SoftKateikessanToolStripButton1.AutoSize = False
        Me.SoftKateikessanToolStripButton1.BackColor = System.Drawing.SystemColors.Control
        Me.SoftKateikessanToolStripButton1.Image = CType(resources.GetObject("SoftKateikessanToolStripButton1.Image"), System.Drawing.Image)
        Me.SoftKateikessanToolStripButton1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.SoftKateikessanToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.SoftKateikessanToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.SoftKateikessanToolStripButton1.Margin = New System.Windows.Forms.Padding(0)
        Me.SoftKateikessanToolStripButton1.Name = "SoftKateikessanToolStripButton1"
        Me.SoftKateikessanToolStripButton1.Padding = New System.Windows.Forms.Padding(5)
        Me.SoftKateikessanToolStripButton1.Size = New System.Drawing.Size(180, 30)
        Me.SoftKateikessanToolStripButton1.Text = "ソフト家庭決算書とは"
        '
        'ToolStripLabel5
        '
        Me.ToolStripLabel5.AutoSize = False
        Me.ToolStripLabel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripLabel5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel5.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel5.Name = "ToolStripLabel5"
        Me.ToolStripLabel5.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripLabel5.Size = New System.Drawing.Size(180, 23)
        Me.ToolStripLabel5.Text = "初期設定"
        '
        'tsbInitSetting
        '
        Me.tsbInitSetting.AutoSize = False
        Me.tsbInitSetting.BackColor = System.Drawing.SystemColors.Control
        Me.tsbInitSetting.Image = CType(resources.GetObject("tsbInitSetting.Image"), System.Drawing.Image)
        Me.tsbInitSetting.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbInitSetting.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbInitSetting.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbInitSetting.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbInitSetting.Name = "tsbInitSetting"
        Me.tsbInitSetting.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbInitSetting.Size = New System.Drawing.Size(180, 30)
        Me.tsbInitSetting.Text = " 初期設定"
        '
        'tsbIniBSLoad
        '
        Me.tsbIniBSLoad.AutoSize = False
        Me.tsbIniBSLoad.BackColor = System.Drawing.SystemColors.Control
        Me.tsbIniBSLoad.Image = CType(resources.GetObject("tsbIniBSLoad.Image"), System.Drawing.Image)
        Me.tsbIniBSLoad.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbIniBSLoad.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbIniBSLoad.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbIniBSLoad.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbIniBSLoad.Name = "tsbIniBSLoad"
        Me.tsbIniBSLoad.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbIniBSLoad.Size = New System.Drawing.Size(180, 30)
        Me.tsbIniBSLoad.Text = "初期・財産対照表"
        '
        'ToolStripLabel1
        '
        Me.ToolStripLabel1.AutoSize = False
        Me.ToolStripLabel1.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStripLabel1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel1.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel1.Name = "ToolStripLabel1"
        Me.ToolStripLabel1.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripLabel1.Size = New System.Drawing.Size(180, 23)
        Me.ToolStripLabel1.Text = "入力処理"
        '
        '現金StripButton
        '
        Me.現金StripButton.AutoSize = False
        Me.現金StripButton.BackColor = System.Drawing.SystemColors.Control
        Me.現金StripButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.現金StripButton.Image = CType(resources.GetObject("現金StripButton.Image"), System.Drawing.Image)
        Me.現金StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.現金StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.現金StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.現金StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.現金StripButton.Name = "現金StripButton"
        Me.現金StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.現金StripButton.Size = New System.Drawing.Size(180, 30)
        Me.現金StripButton.Text = " 現金"
        Me.現金StripButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsbDenshiMoney
        '
        Me.tsbDenshiMoney.AutoSize = False
        Me.tsbDenshiMoney.BackColor = System.Drawing.SystemColors.Control
        Me.tsbDenshiMoney.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsbDenshiMoney.Image = CType(resources.GetObject("tsbDenshiMoney.Image"), System.Drawing.Image)
        Me.tsbDenshiMoney.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbDenshiMoney.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbDenshiMoney.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDenshiMoney.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbDenshiMoney.Name = "tsbDenshiMoney"
        Me.tsbDenshiMoney.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbDenshiMoney.Size = New System.Drawing.Size(180, 30)
        Me.tsbDenshiMoney.Text = " 電子マネー"
        '
        'tsbCardPoint
        '
        Me.tsbCardPoint.AutoSize = False
        Me.tsbCardPoint.BackColor = System.Drawing.SystemColors.Control
        Me.tsbCardPoint.ForeColor = System.Drawing.SystemColors.ControlText
        Me.tsbCardPoint.Image = CType(resources.GetObject("tsbCardPoint.Image"), System.Drawing.Image)
        Me.tsbCardPoint.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbCardPoint.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbCardPoint.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbCardPoint.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbCardPoint.Name = "tsbCardPoint"
        Me.tsbCardPoint.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbCardPoint.Size = New System.Drawing.Size(180, 30)
        Me.tsbCardPoint.Text = " カードポイント"
        '
        '普通預金StripButton
        '
        Me.普通預金StripButton.AutoSize = False
        Me.普通預金StripButton.BackColor = System.Drawing.SystemColors.Control
        Me.普通預金StripButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.普通預金StripButton.Image = CType(resources.GetObject("普通預金StripButton.Image"), System.Drawing.Image)
        Me.普通預金StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.普通預金StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.普通預金StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.普通預金StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.普通預金StripButton.Name = "普通預金StripButton"
        Me.普通預金StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.普通預金StripButton.Size = New System.Drawing.Size(180, 30)
        Me.普通預金StripButton.Text = " 普通預金"
        '
        'カード購入StripButton
        '
        Me.カード購入StripButton.AutoSize = False
        Me.カード購入StripButton.BackColor = System.Drawing.SystemColors.Control
        Me.カード購入StripButton.ForeColor = System.Drawing.SystemColors.ControlText
        Me.カード購入StripButton.Image = CType(resources.GetObject("カード購入StripButton.Image"), System.Drawing.Image)
        Me.カード購入StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.カード購入StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.カード購入StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.カード購入StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.カード購入StripButton.Name = "カード購入StripButton"
        Me.カード購入StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.カード購入StripButton.Size = New System.Drawing.Size(180, 30)
        Me.カード購入StripButton.Text = " クレジットカード"
        '
        '現預金以外StripButton
        '
        Me.現預金以外StripButton.AutoSize = False
        Me.現預金以外StripButton.BackColor = System.Drawing.SystemColors.Control
        Me.現預金以外StripButton.ForeColor = System.Drawing.Color.Black
        Me.現預金以外StripButton.Image = CType(resources.GetObject("現預金以外StripButton.Image"), System.Drawing.Image)
        Me.現預金以外StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.現預金以外StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.現預金以外StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.現預金以外StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.現預金以外StripButton.Name = "現預金以外StripButton"
        Me.現預金以外StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.現預金以外StripButton.Size = New System.Drawing.Size(180, 30)
        Me.現預金以外StripButton.Text = " 振替帳"
        '
        'ToolStripLabel2
        '
        Me.ToolStripLabel2.AutoSize = False
        Me.ToolStripLabel2.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStripLabel2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel2.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel2.Name = "ToolStripLabel2"
        Me.ToolStripLabel2.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripLabel2.Size = New System.Drawing.Size(180, 23)
        Me.ToolStripLabel2.Text = "家庭決算書"
        '
        '家庭決算書StripButton
        '
        Me.家庭決算書StripButton.AutoSize = False
        Me.家庭決算書StripButton.BackColor = System.Drawing.SystemColors.Control
        Me.家庭決算書StripButton.Image = CType(resources.GetObject("家庭決算書StripButton.Image"), System.Drawing.Image)
        Me.家庭決算書StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.家庭決算書StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.家庭決算書StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.家庭決算書StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.家庭決算書StripButton.Name = "家庭決算書StripButton"
        Me.家庭決算書StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.家庭決算書StripButton.Size = New System.Drawing.Size(180, 30)
        Me.家庭決算書StripButton.Text = " 月次家庭決算書"
        '
        'ToolStripLabel3
        '
        Me.ToolStripLabel3.AutoSize = False
        Me.ToolStripLabel3.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStripLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel3.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel3.Name = "ToolStripLabel3"
        Me.ToolStripLabel3.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripLabel3.Size = New System.Drawing.Size(180, 23)
        Me.ToolStripLabel3.Text = "分析"
        '
        '科目月別残高StripButton
        '
        Me.科目月別残高StripButton.AutoSize = False
        Me.科目月別残高StripButton.BackColor = System.Drawing.SystemColors.Control
        Me.科目月別残高StripButton.Image = CType(resources.GetObject("科目月別残高StripButton.Image"), System.Drawing.Image)
        Me.科目月別残高StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.科目月別残高StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.科目月別残高StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.科目月別残高StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.科目月別残高StripButton.Name = "科目月別残高StripButton"
        Me.科目月別残高StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.科目月別残高StripButton.Size = New System.Drawing.Size(180, 30)
        Me.科目月別残高StripButton.Text = " 科目月別残高"
        '
        '予算実績対照表StripButton
        '
        Me.予算実績対照表StripButton.AutoSize = False
        Me.予算実績対照表StripButton.BackColor = System.Drawing.SystemColors.Control
        Me.予算実績対照表StripButton.Image = CType(resources.GetObject("予算実績対照表StripButton.Image"), System.Drawing.Image)
        Me.予算実績対照表StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.予算実績対照表StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.予算実績対照表StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.予算実績対照表StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.予算実績対照表StripButton.Name = "予算実績対照表StripButton"
        Me.予算実績対照表StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.予算実績対照表StripButton.Size = New System.Drawing.Size(180, 30)
        Me.予算実績対照表StripButton.Text = " 予算実績対照表"
        '
        '仕訳日計表StripButton
        '
        Me.仕訳日計表StripButton.AutoSize = False
        Me.仕訳日計表StripButton.BackColor = System.Drawing.SystemColors.Control
        Me.仕訳日計表StripButton.Image = CType(resources.GetObject("仕訳日計表StripButton.Image"), System.Drawing.Image)
        Me.仕訳日計表StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.仕訳日計表StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.仕訳日計表StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.仕訳日計表StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.仕訳日計表StripButton.Name = "仕訳日計表StripButton"
        Me.仕訳日計表StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.仕訳日計表StripButton.Size = New System.Drawing.Size(180, 30)
        Me.仕訳日計表StripButton.Text = " 仕訳日計表"
        Me.仕訳日計表StripButton.Visible = False
        '
        '消費損益月次推移表ToolStripButton
        '
        Me.消費損益月次推移表ToolStripButton.AutoSize = False
        Me.消費損益月次推移表ToolStripButton.BackColor = System.Drawing.SystemColors.Control
        Me.消費損益月次推移表ToolStripButton.Image = CType(resources.GetObject("消費損益月次推移表ToolStripButton.Image"), System.Drawing.Image)
        Me.消費損益月次推移表ToolStripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.消費損益月次推移表ToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.消費損益月次推移表ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.消費損益月次推移表ToolStripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.消費損益月次推移表ToolStripButton.Name = "消費損益月次推移表ToolStripButton"
        Me.消費損益月次推移表ToolStripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.消費損益月次推移表ToolStripButton.Size = New System.Drawing.Size(180, 30)
        Me.消費損益月次推移表ToolStripButton.Text = " 消費損益月次推移表"
        '
        '消費損益月次推移表内訳明細ToolStripButton
        '
        Me.消費損益月次推移表内訳明細ToolStripButton.AutoSize = False
        Me.消費損益月次推移表内訳明細ToolStripButton.BackColor = System.Drawing.SystemColors.Control
        Me.消費損益月次推移表内訳明細ToolStripButton.Image = CType(resources.GetObject("消費損益月次推移表内訳明細ToolStripButton.Image"), System.Drawing.Image)
        Me.消費損益月次推移表内訳明細ToolStripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.消費損益月次推移表内訳明細ToolStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.消費損益月次推移表内訳明細ToolStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.消費損益月次推移表内訳明細ToolStripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.消費損益月次推移表内訳明細ToolStripButton.Name = "消費損益月次推移表内訳明細ToolStripButton"
        Me.消費損益月次推移表内訳明細ToolStripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.消費損益月次推移表内訳明細ToolStripButton.Size = New System.Drawing.Size(180, 30)
        Me.消費損益月次推移表内訳明細ToolStripButton.Text = "消費損益月次推移内訳表"
        '
        'tbsKeieiBunsekiHelp
        '
        Me.tbsKeieiBunsekiHelp.AutoSize = False
        Me.tbsKeieiBunsekiHelp.BackColor = System.Drawing.SystemColors.Control
        Me.tbsKeieiBunsekiHelp.Image = CType(resources.GetObject("tbsKeieiBunsekiHelp.Image"), System.Drawing.Image)
        Me.tbsKeieiBunsekiHelp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tbsKeieiBunsekiHelp.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tbsKeieiBunsekiHelp.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tbsKeieiBunsekiHelp.Margin = New System.Windows.Forms.Padding(0)
        Me.tbsKeieiBunsekiHelp.Name = "tbsKeieiBunsekiHelp"
        Me.tbsKeieiBunsekiHelp.Padding = New System.Windows.Forms.Padding(5)
        Me.tbsKeieiBunsekiHelp.Size = New System.Drawing.Size(180, 30)
        Me.tbsKeieiBunsekiHelp.Text = "家庭の経営分析"
        '
        'ToolStripLabel4
        '
        Me.ToolStripLabel4.AutoSize = False
        Me.ToolStripLabel4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.ToolStripLabel4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel4.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel4.Name = "ToolStripLabel4"
        Me.ToolStripLabel4.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripLabel4.Size = New System.Drawing.Size(180, 23)
        Me.ToolStripLabel4.Text = "決算"
        '
        '年の終わりにStripButton
        '
        Me.年の終わりにStripButton.AutoSize = False
        Me.年の終わりにStripButton.BackColor = System.Drawing.SystemColors.Control
        Me.年の終わりにStripButton.Image = CType(resources.GetObject("年の終わりにStripButton.Image"), System.Drawing.Image)
        Me.年の終わりにStripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.年の終わりにStripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.年の終わりにStripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.年の終わりにStripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.年の終わりにStripButton.Name = "年の終わりにStripButton"
        Me.年の終わりにStripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.年の終わりにStripButton.Size = New System.Drawing.Size(180, 30)
        Me.年の終わりにStripButton.Text = " 年の終わりに"
        '
        'ToolStripLabel8
        '
        Me.ToolStripLabel8.AutoSize = False
        Me.ToolStripLabel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripLabel8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel8.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel8.Name = "ToolStripLabel8"
        Me.ToolStripLabel8.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripLabel8.Size = New System.Drawing.Size(180, 23)
        Me.ToolStripLabel8.Text = "設定の変更"
        '
        'ToolStripオプションButton
        '
        Me.ToolStripオプションButton.AutoSize = False
        Me.ToolStripオプションButton.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripオプションButton.Font = New System.Drawing.Font("メイリオ", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ToolStripオプションButton.Image = CType(resources.GetObject("ToolStripオプションButton.Image"), System.Drawing.Image)
        Me.ToolStripオプションButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripオプションButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripオプションButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripオプションButton.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripオプションButton.Name = "ToolStripオプションButton"
        Me.ToolStripオプションButton.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripオプションButton.Size = New System.Drawing.Size(180, 30)
        Me.ToolStripオプションButton.Text = " 消費科目の追加・変更"
        '
        'ToolStripLabel6
        '
        Me.ToolStripLabel6.AutoSize = False
        Me.ToolStripLabel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripLabel6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel6.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel6.Name = "ToolStripLabel6"
        Me.ToolStripLabel6.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripLabel6.Size = New System.Drawing.Size(180, 23)
        Me.ToolStripLabel6.Text = "ヘルプ"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AutoSize = False
        Me.ToolStripButton2.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripButton2.Size = New System.Drawing.Size(180, 30)
        Me.ToolStripButton2.Text = " マニュアル"
        '
        'tsb家庭決算書QA
        '
        Me.tsb家庭決算書QA.AutoSize = False
        Me.tsb家庭決算書QA.BackColor = System.Drawing.SystemColors.Control
        Me.tsb家庭決算書QA.Image = CType(resources.GetObject("tsb家庭決算書QA.Image"), System.Drawing.Image)
        Me.tsb家庭決算書QA.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsb家庭決算書QA.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsb家庭決算書QA.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsb家庭決算書QA.Margin = New System.Windows.Forms.Padding(0)
        Me.tsb家庭決算書QA.Name = "tsb家庭決算書QA"
        Me.tsb家庭決算書QA.Padding = New System.Windows.Forms.Padding(5)
        Me.tsb家庭決算書QA.Size = New System.Drawing.Size(180, 30)
        Me.tsb家庭決算書QA.Text = "家庭決算書Q＆A"
        '
        'tsbKamokuHelpBS
        '
        Me.tsbKamokuHelpBS.AutoSize = False
        Me.tsbKamokuHelpBS.BackColor = System.Drawing.SystemColors.Control
        Me.tsbKamokuHelpBS.Image = CType(resources.GetObject("tsbKamokuHelpBS.Image"), System.Drawing.Image)
        Me.tsbKamokuHelpBS.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbKamokuHelpBS.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbKamokuHelpBS.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKamokuHelpBS.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbKamokuHelpBS.Name = "tsbKamokuHelpBS"
        Me.tsbKamokuHelpBS.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbKamokuHelpBS.Size = New System.Drawing.Size(180, 30)
        Me.tsbKamokuHelpBS.Text = "科目一覧(財)"
        Me.tsbKamokuHelpBS.ToolTipText = "科目一覧(財)"
        '
        'tsbKamokuHelpPL
        '
        Me.tsbKamokuHelpPL.AutoSize = False
        Me.tsbKamokuHelpPL.BackColor = System.Drawing.SystemColors.Control
        Me.tsbKamokuHelpPL.Image = CType(resources.GetObject("tsbKamokuHelpPL.Image"), System.Drawing.Image)
        Me.tsbKamokuHelpPL.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbKamokuHelpPL.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbKamokuHelpPL.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKamokuHelpPL.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbKamokuHelpPL.Name = "tsbKamokuHelpPL"
        Me.tsbKamokuHelpPL.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbKamokuHelpPL.Size = New System.Drawing.Size(180, 30)
        Me.tsbKamokuHelpPL.Text = "科目一覧(消)"
        Me.tsbKamokuHelpPL.ToolTipText = "科目一覧(消)"
        '
        'ToolStripLabel_SANKOU
        '
        Me.ToolStripLabel_SANKOU.AutoSize = False
        Me.ToolStripLabel_SANKOU.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripLabel_SANKOU.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel_SANKOU.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel_SANKOU.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel_SANKOU.Name = "ToolStripLabel_SANKOU"
        Me.ToolStripLabel_SANKOU.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripLabel_SANKOU.Size = New System.Drawing.Size(180, 23)
        Me.ToolStripLabel_SANKOU.Text = "参考"
        '
        'ToolStripButton_SHOTOKUZEI
        '
        Me.ToolStripButton_SHOTOKUZEI.AutoSize = False
        Me.ToolStripButton_SHOTOKUZEI.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton_SHOTOKUZEI.Image = CType(resources.GetObject("ToolStripButton_SHOTOKUZEI.Image"), System.Drawing.Image)
        Me.ToolStripButton_SHOTOKUZEI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton_SHOTOKUZEI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_SHOTOKUZEI.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_SHOTOKUZEI.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripButton_SHOTOKUZEI.Name = "ToolStripButton_SHOTOKUZEI"
        Me.ToolStripButton_SHOTOKUZEI.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripButton_SHOTOKUZEI.Size = New System.Drawing.Size(180, 30)
        Me.ToolStripButton_SHOTOKUZEI.Text = "所得税の確定申告"
        Me.ToolStripButton_SHOTOKUZEI.ToolTipText = "所得税の確定申告"
        '
        'ToolStripButton_WHITE
        '
        Me.ToolStripButton_WHITE.AutoSize = False
        Me.ToolStripButton_WHITE.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton_WHITE.Image = CType(resources.GetObject("ToolStripButton_WHITE.Image"), System.Drawing.Image)
        Me.ToolStripButton_WHITE.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton_WHITE.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_WHITE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_WHITE.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripButton_WHITE.Name = "ToolStripButton_WHITE"
        Me.ToolStripButton_WHITE.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripButton_WHITE.Size = New System.Drawing.Size(180, 30)
        Me.ToolStripButton_WHITE.Text = "確定申告への対応（白色）"
        Me.ToolStripButton_WHITE.ToolTipText = "確定申告への対応（白色）"
        '
        'ToolStripButton_BLUE
        '
        Me.ToolStripButton_BLUE.AutoSize = False
        Me.ToolStripButton_BLUE.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton_BLUE.Image = CType(resources.GetObject("ToolStripButton_BLUE.Image"), System.Drawing.Image)
        Me.ToolStripButton_BLUE.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton_BLUE.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_BLUE.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_BLUE.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripButton_BLUE.Name = "ToolStripButton_BLUE"
        Me.ToolStripButton_BLUE.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripButton_BLUE.Size = New System.Drawing.Size(180, 30)
        Me.ToolStripButton_BLUE.Text = "確定申告への対応（青色）"
        Me.ToolStripButton_BLUE.ToolTipText = "確定申告への対応（青色）"
        '
        'ToolStripButton_SHOHIZEI
        '
        Me.ToolStripButton_SHOHIZEI.AutoSize = False
        Me.ToolStripButton_SHOHIZEI.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton_SHOHIZEI.Image = CType(resources.GetObject("ToolStripButton_SHOHIZEI.Image"), System.Drawing.Image)
        Me.ToolStripButton_SHOHIZEI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton_SHOHIZEI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_SHOHIZEI.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_SHOHIZEI.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripButton_SHOHIZEI.Name = "ToolStripButton_SHOHIZEI"
        Me.ToolStripButton_SHOHIZEI.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripButton_SHOHIZEI.Size = New System.Drawing.Size(180, 30)
        Me.ToolStripButton_SHOHIZEI.Text = "消費税への対応"
        Me.ToolStripButton_SHOHIZEI.ToolTipText = "消費税への対応"
        '
        'ToolStripButton_S_KATEIKESSAN
        '
        Me.ToolStripButton_S_KATEIKESSAN.AutoSize = False
        Me.ToolStripButton_S_KATEIKESSAN.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton_S_KATEIKESSAN.Image = CType(resources.GetObject("ToolStripButton_S_KATEIKESSAN.Image"), System.Drawing.Image)
        Me.ToolStripButton_S_KATEIKESSAN.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton_S_KATEIKESSAN.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_S_KATEIKESSAN.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_S_KATEIKESSAN.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripButton_S_KATEIKESSAN.Name = "ToolStripButton_S_KATEIKESSAN"
        Me.ToolStripButton_S_KATEIKESSAN.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripButton_S_KATEIKESSAN.Size = New System.Drawing.Size(180, 30)
        Me.ToolStripButton_S_KATEIKESSAN.Text = "家庭決算書"
        Me.ToolStripButton_S_KATEIKESSAN.ToolTipText = "家庭決算書"
        '
        'ToolStripButton_S_KATEIBOKI
        '
        Me.ToolStripButton_S_KATEIBOKI.AutoSize = False
        Me.ToolStripButton_S_KATEIBOKI.BackColor = System.Drawing.SystemColors.Control
        Me.ToolStripButton_S_KATEIBOKI.Image = CType(resources.GetObject("ToolStripButton_S_KATEIBOKI.Image"), System.Drawing.Image)
        Me.ToolStripButton_S_KATEIBOKI.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ToolStripButton_S_KATEIBOKI.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton_S_KATEIBOKI.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton_S_KATEIBOKI.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripButton_S_KATEIBOKI.Name = "ToolStripButton_S_KATEIBOKI"
        Me.ToolStripButton_S_KATEIBOKI.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripButton_S_KATEIBOKI.Size = New System.Drawing.Size(180, 30)
        Me.ToolStripButton_S_KATEIBOKI.Text = "家庭簿記"
        Me.ToolStripButton_S_KATEIBOKI.ToolTipText = "家庭簿記"
        '
        'ToolStripLabel7
        '
        Me.ToolStripLabel7.AutoSize = False
        Me.ToolStripLabel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripLabel7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripLabel7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ToolStripLabel7.Margin = New System.Windows.Forms.Padding(0)
        Me.ToolStripLabel7.Name = "ToolStripLabel7"
        Me.ToolStripLabel7.Padding = New System.Windows.Forms.Padding(5)
        Me.ToolStripLabel7.Size = New System.Drawing.Size(180, 23)
        Me.ToolStripLabel7.Text = "解説"
        '
        'tsbKaisetsu1
        '
        Me.tsbKaisetsu1.AutoSize = False
        Me.tsbKaisetsu1.BackColor = System.Drawing.SystemColors.Control
        Me.tsbKaisetsu1.Image = CType(resources.GetObject("tsbKaisetsu1.Image"), System.Drawing.Image)
        Me.tsbKaisetsu1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbKaisetsu1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbKaisetsu1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaisetsu1.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbKaisetsu1.Name = "tsbKaisetsu1"
        Me.tsbKaisetsu1.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbKaisetsu1.Size = New System.Drawing.Size(180, 30)
        Me.tsbKaisetsu1.Text = "家庭決算書"
        Me.tsbKaisetsu1.ToolTipText = "家庭決算書"
        '
        'tsbKaisetsu2
        '
        Me.tsbKaisetsu2.AutoSize = False
        Me.tsbKaisetsu2.BackColor = System.Drawing.SystemColors.Control
        Me.tsbKaisetsu2.Image = CType(resources.GetObject("tsbKaisetsu2.Image"), System.Drawing.Image)
        Me.tsbKaisetsu2.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbKaisetsu2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbKaisetsu2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaisetsu2.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbKaisetsu2.Name = "tsbKaisetsu2"
        Me.tsbKaisetsu2.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbKaisetsu2.Size = New System.Drawing.Size(180, 30)
        Me.tsbKaisetsu2.Text = "家庭簿記"
        Me.tsbKaisetsu2.ToolTipText = "家庭簿記"
        '
        'tsbKaisetsu3
        '
        Me.tsbKaisetsu3.AutoSize = False
        Me.tsbKaisetsu3.BackColor = System.Drawing.SystemColors.Control
        Me.tsbKaisetsu3.Image = CType(resources.GetObject("tsbKaisetsu3.Image"), System.Drawing.Image)
        Me.tsbKaisetsu3.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbKaisetsu3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbKaisetsu3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaisetsu3.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbKaisetsu3.Name = "tsbKaisetsu3"
        Me.tsbKaisetsu3.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbKaisetsu3.Size = New System.Drawing.Size(180, 30)
        Me.tsbKaisetsu3.Text = "消費満足"
        Me.tsbKaisetsu3.ToolTipText = "消費満足"
        '
        'tsbKaisetsu4
        '
        Me.tsbKaisetsu4.AutoSize = False
        Me.tsbKaisetsu4.BackColor = System.Drawing.SystemColors.Control
        Me.tsbKaisetsu4.Image = CType(resources.GetObject("tsbKaisetsu4.Image"), System.Drawing.Image)
        Me.tsbKaisetsu4.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbKaisetsu4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbKaisetsu4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaisetsu4.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbKaisetsu4.Name = "tsbKaisetsu4"
        Me.tsbKaisetsu4.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbKaisetsu4.Size = New System.Drawing.Size(180, 30)
        Me.tsbKaisetsu4.Text = "会社と同じ複式簿記"
        Me.tsbKaisetsu4.ToolTipText = "会社と同じ複式簿記"
        '
        'tsbKaisetsu5
        '
        Me.tsbKaisetsu5.AutoSize = False
        Me.tsbKaisetsu5.BackColor = System.Drawing.SystemColors.Control
        Me.tsbKaisetsu5.Image = CType(resources.GetObject("tsbKaisetsu5.Image"), System.Drawing.Image)
        Me.tsbKaisetsu5.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbKaisetsu5.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbKaisetsu5.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaisetsu5.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbKaisetsu5.Name = "tsbKaisetsu5"
        Me.tsbKaisetsu5.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbKaisetsu5.Size = New System.Drawing.Size(180, 30)
        Me.tsbKaisetsu5.Text = "家計簿との違い"
        Me.tsbKaisetsu5.ToolTipText = "家計簿との違い"
        '
        'tsbKaisetsu6
        '
        Me.tsbKaisetsu6.AutoSize = False
        Me.tsbKaisetsu6.BackColor = System.Drawing.SystemColors.Control
        Me.tsbKaisetsu6.Image = CType(resources.GetObject("tsbKaisetsu6.Image"), System.Drawing.Image)
        Me.tsbKaisetsu6.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.tsbKaisetsu6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.tsbKaisetsu6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbKaisetsu6.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbKaisetsu6.Name = "tsbKaisetsu6"
        Me.tsbKaisetsu6.Padding = New System.Windows.Forms.Padding(5)
        Me.tsbKaisetsu6.Size = New System.Drawing.Size(180, 30)
        Me.tsbKaisetsu6.Text = "給与所得者の確定申告"
        Me.tsbKaisetsu6.ToolTipText = "給与所得者の確定申告"
        '
        'ファイルToolStripMenuItem
        '
        Me.ファイルToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripSeparator2, Me.ExitToolStripMenuItem})
        Me.ファイルToolStripMenuItem.Name = "ファイルToolStripMenuItem"
        Me.ファイルToolStripMenuItem.Size = New System.Drawing.Size(67, 19)
        Me.ファイルToolStripMenuItem.Text = "ファイル(&F)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Image = CType(resources.GetObject("ToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(204, 22)
        Me.ToolStripMenuItem1.Text = "バックアップ(&B)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Image = CType(resources.GetObject("ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(204, 22)
        Me.ToolStripMenuItem2.Text = "復元(&R)"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.Enabled = False
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(204, 22)
        Me.ToolStripMenuItem4.Text = "CSVファイルへの書き出し(&C)"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Enabled = False
        Me.ToolStripMenuItem5.Image = CType(resources.GetObject("ToolStripMenuItem5.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(204, 22)
        Me.ToolStripMenuItem5.Text = "印刷(&P)"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(201, 6)
        '
        'ExitToolStripMenuItem
        '
        Me.ExitToolStripMenuItem.Image = CType(resources.GetObject("ExitToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ExitToolStripMenuItem.Name = "ExitToolStripMenuItem"
        Me.ExitToolStripMenuItem.Size = New System.Drawing.Size(204, 22)
        Me.ExitToolStripMenuItem.Text = "終了(Ctrl+F4)"
        '
        '入力ToolStripMenuItem
        '
        Me.入力ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.現金ToolStripMenuItem, Me.tsmDenshiMoney, Me.カードポイントToolStripMenuItem, Me.普通預金ToolStripMenuItem, Me.カード購入ToolStripMenuItem, Me.現金普通預金以外の取引ToolStripMenuItem, Me.年の終わりにToolStripMenuItem})
        Me.入力ToolStripMenuItem.Name = "入力ToolStripMenuItem"
        Me.入力ToolStripMenuItem.Size = New System.Drawing.Size(54, 19)
        Me.入力ToolStripMenuItem.Text = "入力(&I)"
        '
        '現金ToolStripMenuItem
        '
        Me.現金ToolStripMenuItem.Image = CType(resources.GetObject("現金ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.現金ToolStripMenuItem.Name = "現金ToolStripMenuItem"
        Me.現金ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.現金ToolStripMenuItem.Text = "現金(&G)"
        '
        'tsmDenshiMoney
        '
        Me.tsmDenshiMoney.Image = CType(resources.GetObject("tsmDenshiMoney.Image"), System.Drawing.Image)
        Me.tsmDenshiMoney.Name = "tsmDenshiMoney"
        Me.tsmDenshiMoney.Size = New System.Drawing.Size(158, 22)
        Me.tsmDenshiMoney.Text = "電子マネー(&D)"
        '
        'カードポイントToolStripMenuItem
        '
        Me.カードポイントToolStripMenuItem.Image = CType(resources.GetObject("カードポイントToolStripMenuItem.Image"), System.Drawing.Image)
        Me.カードポイントToolStripMenuItem.Name = "カードポイントToolStripMenuItem"
        Me.カードポイントToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.カードポイントToolStripMenuItem.Text = "カードポイント(&P)"
        '
        '普通預金ToolStripMenuItem
        '
        Me.普通預金ToolStripMenuItem.Image = CType(resources.GetObject("普通預金ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.普通預金ToolStripMenuItem.Name = "普通預金ToolStripMenuItem"
        Me.普通預金ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.普通預金ToolStripMenuItem.Text = "普通預金(&F)"
        '
        'カード購入ToolStripMenuItem
        '
        Me.カード購入ToolStripMenuItem.Image = CType(resources.GetObject("カード購入ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.カード購入ToolStripMenuItem.Name = "カード購入ToolStripMenuItem"
        Me.カード購入ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.カード購入ToolStripMenuItem.Text = "クレジットカード(&C)"
        '
        '現金普通預金以外の取引ToolStripMenuItem
        '
        Me.現金普通預金以外の取引ToolStripMenuItem.Image = CType(resources.GetObject("現金普通預金以外の取引ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.現金普通預金以外の取引ToolStripMenuItem.Name = "現金普通預金以外の取引ToolStripMenuItem"
        Me.現金普通預金以外の取引ToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.現金普通預金以外の取引ToolStripMenuItem.Text = "振替帳(&T)"
        '
        '年の終わりにToolStripMenuItem
        '
        Me.年の終わりにToolStripMenuItem.Image = CType(resources.GetObject("年の終わりにToolStripMenuItem.Image"), System.Drawing.Image)
        Me.年の終わりにToolStripMenuItem.Name = "年の終わりにToolStripMenuItem"
        Me.年の終わりにToolStripMenuItem.Size = New System.Drawing.Size(158, 22)
        Me.年の終わりにToolStripMenuItem.Text = "年の終わりに(&E)"
        '
        '設定ToolStripMenuItem
        '
        Me.設定ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.科目分けToolStripMenuItem})
        Me.設定ToolStripMenuItem.Name = "設定ToolStripMenuItem"
        Me.設定ToolStripMenuItem.Size = New System.Drawing.Size(92, 19)
        Me.設定ToolStripMenuItem.Text = "設定の変更(&C)"
        '
        '科目分けToolStripMenuItem
        '
        Me.科目分けToolStripMenuItem.Image = CType(resources.GetObject("科目分けToolStripMenuItem.Image"), System.Drawing.Image)
        Me.科目分けToolStripMenuItem.Name = "科目分けToolStripMenuItem"
        Me.科目分けToolStripMenuItem.Size = New System.Drawing.Size(201, 22)
        Me.科目分けToolStripMenuItem.Text = "消費科目の追加・変更(&K)"
        '
        '家庭決算書ToolStripMenuItem
        '
        Me.家庭決算書ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.家庭決算書ToolStripMenuItem2, Me.年次家庭決算書ToolStripMenuItem})
        Me.家庭決算書ToolStripMenuItem.Name = "家庭決算書ToolStripMenuItem"
        Me.家庭決算書ToolStripMenuItem.Size = New System.Drawing.Size(95, 19)
        Me.家庭決算書ToolStripMenuItem.Text = "家庭決算書(&A)"
        '
        '家庭決算書ToolStripMenuItem2
        '
        Me.家庭決算書ToolStripMenuItem2.Image = CType(resources.GetObject("家庭決算書ToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.家庭決算書ToolStripMenuItem2.Name = "家庭決算書ToolStripMenuItem2"
        Me.家庭決算書ToolStripMenuItem2.Size = New System.Drawing.Size(177, 22)
        Me.家庭決算書ToolStripMenuItem2.Text = "月次家庭決算書(&M)"
        '
        '年次家庭決算書ToolStripMenuItem
        '
        Me.年次家庭決算書ToolStripMenuItem.Image = CType(resources.GetObject("年次家庭決算書ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.年次家庭決算書ToolStripMenuItem.Name = "年次家庭決算書ToolStripMenuItem"
        Me.年次家庭決算書ToolStripMenuItem.Size = New System.Drawing.Size(177, 22)
        Me.年次家庭決算書ToolStripMenuItem.Text = "年次家庭決算書(&Y)"
        '
        'ウィンドウWToolStripMenuItem
        '
        Me.ウィンドウWToolStripMenuItem.Name = "ウィンドウWToolStripMenuItem"
        Me.ウィンドウWToolStripMenuItem.Size = New System.Drawing.Size(80, 19)
        Me.ウィンドウWToolStripMenuItem.Text = "ウィンドウ(&W)"
        '
        'ヘルプToolStripMenuItem
        '
        Me.ヘルプToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.家庭決算書QAToolStripMenuItem, Me.mnuKamokuHelpBS, Me.mnuKamokuHelpPL, Me.ToolStripSeparator3, Me.AboutToolStripMenuItem})
        Me.ヘルプToolStripMenuItem.Name = "ヘルプToolStripMenuItem"
        Me.ヘルプToolStripMenuItem.Size = New System.Drawing.Size(65, 19)
        Me.ヘルプToolStripMenuItem.Text = "ヘルプ(&H)"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Image = CType(resources.GetObject("ToolStripMenuItem6.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(157, 22)
        Me.ToolStripMenuItem6.Text = "マニュアル"
        '
        '家庭決算書QAToolStripMenuItem
        '
        Me.家庭決算書QAToolStripMenuItem.Name = "家庭決算書QAToolStripMenuItem"
        Me.家庭決算書QAToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.家庭決算書QAToolStripMenuItem.Text = "家庭決算書Q&A"
        '
        'mnuKamokuHelpBS
        '
        Me.mnuKamokuHelpBS.Name = "mnuKamokuHelpBS"
        Me.mnuKamokuHelpBS.Size = New System.Drawing.Size(157, 22)
        Me.mnuKamokuHelpBS.Text = "科目一覧(財)"
        Me.mnuKamokuHelpBS.ToolTipText = "科目一覧財産対照表"
        '
        'mnuKamokuHelpPL
        '
        Me.mnuKamokuHelpPL.Name = "mnuKamokuHelpPL"
        Me.mnuKamokuHelpPL.Size = New System.Drawing.Size(157, 22)
        Me.mnuKamokuHelpPL.Text = "科目一覧(消)"
        Me.mnuKamokuHelpPL.ToolTipText = "科目一覧消費損益計算書"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(154, 6)
        '
        'AboutToolStripMenuItem
        '
        Me.AboutToolStripMenuItem.Name = "AboutToolStripMenuItem"
        Me.AboutToolStripMenuItem.Size = New System.Drawing.Size(157, 22)
        Me.AboutToolStripMenuItem.Text = "バージョン情報(&V)"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.AccessibleRole = System.Windows.Forms.AccessibleRole.Clock
        Me.MenuStrip1.BackColor = System.Drawing.SystemColors.Control
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ファイルToolStripMenuItem, Me.ようこそToolStripMenuItem3, Me.ソフト家庭決算書ToolStripMenuItem7, Me.入力ToolStripMenuItem, Me.家庭決算書ToolStripMenuItem, Me.分析ToolStripMenuItem, Me.設定ToolStripMenuItem, Me.ウィンドウWToolStripMenuItem, Me.ヘルプToolStripMenuItem})
        Me.MenuStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        Me.MenuStrip1.Location = New System.Drawing.Point(3, 3)
        Me.MenuStrip1.MdiWindowListItem = Me.ウィンドウWToolStripMenuItem
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Padding = New System.Windows.Forms.Padding(3)
        Me.MenuStrip1.Size = New System.Drawing.Size(925, 25)
        Me.MenuStrip1.TabIndex = 2
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ようこそToolStripMenuItem3
        '
        Me.ようこそToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ようこそToolStripMenuItem, Me.ソフト家庭決算書ToolStripMenuItem})
        Me.ようこそToolStripMenuItem3.Name = "ようこそToolStripMenuItem3"
        Me.ようこそToolStripMenuItem3.Size = New System.Drawing.Size(68, 19)
        Me.ようこそToolStripMenuItem3.Text = "ようこそ(&Y)"
        '
        'ようこそToolStripMenuItem
        '
        Me.ようこそToolStripMenuItem.Image = CType(resources.GetObject("ようこそToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ようこそToolStripMenuItem.Name = "ようこそToolStripMenuItem"
        Me.ようこそToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ようこそToolStripMenuItem.Text = "ようこそ(&Y)"
        '
        'ソフト家庭決算書ToolStripMenuItem
        '
        Me.ソフト家庭決算書ToolStripMenuItem.Image = CType(resources.GetObject("ソフト家庭決算書ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ソフト家庭決算書ToolStripMenuItem.Name = "ソフト家庭決算書ToolStripMenuItem"
        Me.ソフト家庭決算書ToolStripMenuItem.Size = New System.Drawing.Size(192, 22)
        Me.ソフト家庭決算書ToolStripMenuItem.Text = "ソフト家庭決算書とは(&S)"
        '
        'ソフト家庭決算書ToolStripMenuItem7
        '
        Me.ソフト家庭決算書ToolStripMenuItem7.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.初期設定ToolStripMenuItem, Me.初期財産対照表ToolStripMenuItem})
        Me.ソフト家庭決算書ToolStripMenuItem7.Name = "ソフト家庭決算書ToolStripMenuItem7"
        Me.ソフト家庭決算書ToolStripMenuItem7.Size = New System.Drawing.Size(81, 19)
        Me.ソフト家庭決算書ToolStripMenuItem7.Text = "初期設定(&S)"
        '
        '初期設定ToolStripMenuItem
        '
        Me.初期設定ToolStripMenuItem.Image = CType(resources.GetObject("初期設定ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.初期設定ToolStripMenuItem.Name = "初期設定ToolStripMenuItem"
        Me.初期設定ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.初期設定ToolStripMenuItem.Text = "初期設定(&S)"
        '
        '初期財産対照表ToolStripMenuItem
        '
        Me.初期財産対照表ToolStripMenuItem.Image = CType(resources.GetObject("初期財産対照表ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.初期財産対照表ToolStripMenuItem.Name = "初期財産対照表ToolStripMenuItem"
        Me.初期財産対照表ToolStripMenuItem.Size = New System.Drawing.Size(178, 22)
        Me.初期財産対照表ToolStripMenuItem.Text = "初期・財産対照表(&S)"
        '
        '分析ToolStripMenuItem
        '
        Me.分析ToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.科目月別残高ToolStripMenuItem, Me.予算実績対照表ToolStripMenuItem, Me.仕訳日計表ToolStripMenuItem, Me.消費損益月次推移表ToolStripMenuItem, Me.消費損益月次推移内訳表ToolStripMenuItem, Me.家庭の経営分析ToolStripMenuItem})
        Me.分析ToolStripMenuItem.Name = "分析ToolStripMenuItem"
        Me.分析ToolStripMenuItem.Size = New System.Drawing.Size(58, 19)
        Me.分析ToolStripMenuItem.Text = "分析(&B)"
        '
        '科目月別残高ToolStripMenuItem
        '
        Me.科目月別残高ToolStripMenuItem.Image = CType(resources.GetObject("科目月別残高ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.科目月別残高ToolStripMenuItem.Name = "科目月別残高ToolStripMenuItem"
        Me.科目月別残高ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.科目月別残高ToolStripMenuItem.Text = "科目月別残高(&Z)"
        '
        '予算実績対照表ToolStripMenuItem
        '
        Me.予算実績対照表ToolStripMenuItem.Image = CType(resources.GetObject("予算実績対照表ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.予算実績対照表ToolStripMenuItem.Name = "予算実績対照表ToolStripMenuItem"
        Me.予算実績対照表ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.予算実績対照表ToolStripMenuItem.Text = "予算実績対照表(&Y)"
        '
        '仕訳日計表ToolStripMenuItem
        '
        Me.仕訳日計表ToolStripMenuItem.Image = CType(resources.GetObject("仕訳日計表ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.仕訳日計表ToolStripMenuItem.Name = "仕訳日計表ToolStripMenuItem"
        Me.仕訳日計表ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.仕訳日計表ToolStripMenuItem.Text = "仕訳日計表(&X)"
        Me.仕訳日計表ToolStripMenuItem.Visible = False
        '
        '消費損益月次推移表ToolStripMenuItem
        '
        Me.消費損益月次推移表ToolStripMenuItem.Image = CType(resources.GetObject("消費損益月次推移表ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.消費損益月次推移表ToolStripMenuItem.Name = "消費損益月次推移表ToolStripMenuItem"
        Me.消費損益月次推移表ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.消費損益月次推移表ToolStripMenuItem.Text = "消費損益月次推移表(&S)"
        '
        '消費損益月次推移内訳表ToolStripMenuItem
        '
        Me.消費損益月次推移内訳表ToolStripMenuItem.Image = CType(resources.GetObject("消費損益月次推移内訳表ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.消費損益月次推移内訳表ToolStripMenuItem.Name = "消費損益月次推移内訳表ToolStripMenuItem"
        Me.消費損益月次推移内訳表ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.消費損益月次推移内訳表ToolStripMenuItem.Text = "消費損益月次推移内訳表(&U)"
        '
        '家庭の経営分析ToolStripMenuItem
        '
        Me.家庭の経営分析ToolStripMenuItem.Image = CType(resources.GetObject("家庭の経営分析ToolStripMenuItem.Image"), System.Drawing.Image)
        Me.家庭の経営分析ToolStripMenuItem.Name = "家庭の経営分析ToolStripMenuItem"
        Me.家庭の経営分析ToolStripMenuItem.Size = New System.Drawing.Size(222, 22)
        Me.家庭の経営分析ToolStripMenuItem.Text = "家庭の経営分析(&B)"
        '
        'frmMDIParent
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(931, 749)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMDIParent"
        Me.Padding = New System.Windows.Forms.Padding(3)
        Me.Text = "家庭決算書"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
