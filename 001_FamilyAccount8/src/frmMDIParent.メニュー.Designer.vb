Partial Class frmMDIParent
    Inherits System.Windows.Forms.Form

    Friend WithEvents mnuKamokuHelpPL As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AboutToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents 消費損益月次推移表内訳明細ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents SoftKateikessanToolStripButton1 As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel8 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents 消費損益月次推移表ToolStripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripLabel9 As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ようこそToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ようこそToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ソフト家庭決算書ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ソフト家庭決算書ToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 初期設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 初期財産対照表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tbsKeieiBunsekiHelp As System.Windows.Forms.ToolStripButton
    Friend WithEvents 年次家庭決算書ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 分析ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 科目月別残高ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 予算実績対照表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 消費損益月次推移表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 消費損益月次推移内訳表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 家庭の経営分析ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel_SANKOU As System.Windows.Forms.ToolStripLabel
    Friend WithEvents ToolStripButton_WHITE As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_BLUE As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_SHOHIZEI As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_S_KATEIKESSAN As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButton_S_KATEIBOKI As System.Windows.Forms.ToolStripButton
    Friend WithEvents 設定ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents 仕訳日計表StripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents 仕訳日計表ToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripButton_SHOTOKUZEI As System.Windows.Forms.ToolStripButton
End Class
