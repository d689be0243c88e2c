<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMDIParentAdmin
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDIParentAdmin))
        Me.StatusStrip = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.年度更新StripButton = New System.Windows.Forms.ToolStripButton()
        Me.勘定科目登録StripButton = New System.Windows.Forms.ToolStripButton()
        Me.補助科目登録StripButton = New System.Windows.Forms.ToolStripButton()
        Me.仮パスワード設定StripButton = New System.Windows.Forms.ToolStripButton()
        Me.StatusStrip.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip
        '
        Me.StatusStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel})
        Me.StatusStrip.Location = New System.Drawing.Point(0, 166)
        Me.StatusStrip.Name = "StatusStrip"
        Me.StatusStrip.Size = New System.Drawing.Size(848, 22)
        Me.StatusStrip.TabIndex = 7
        Me.StatusStrip.Text = "StatusStrip"
        '
        'ToolStripStatusLabel
        '
        Me.ToolStripStatusLabel.Name = "ToolStripStatusLabel"
        Me.ToolStripStatusLabel.Size = New System.Drawing.Size(31, 17)
        Me.ToolStripStatusLabel.Text = "状態"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.年度更新StripButton, Me.勘定科目登録StripButton, Me.補助科目登録StripButton, Me.仮パスワード設定StripButton})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.ToolStrip1.Size = New System.Drawing.Size(159, 166)
        Me.ToolStrip1.TabIndex = 9
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        '年度更新StripButton
        '
        Me.年度更新StripButton.AutoSize = False
        Me.年度更新StripButton.Image = CType(resources.GetObject("年度更新StripButton.Image"), System.Drawing.Image)
        Me.年度更新StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.年度更新StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.年度更新StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.年度更新StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.年度更新StripButton.Name = "年度更新StripButton"
        Me.年度更新StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.年度更新StripButton.Size = New System.Drawing.Size(158, 30)
        Me.年度更新StripButton.Text = "年度更新"
        Me.年度更新StripButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '勘定科目登録StripButton
        '
        Me.勘定科目登録StripButton.AutoSize = False
        Me.勘定科目登録StripButton.Image = CType(resources.GetObject("勘定科目登録StripButton.Image"), System.Drawing.Image)
        Me.勘定科目登録StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.勘定科目登録StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.勘定科目登録StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.勘定科目登録StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.勘定科目登録StripButton.Name = "勘定科目登録StripButton"
        Me.勘定科目登録StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.勘定科目登録StripButton.Size = New System.Drawing.Size(158, 30)
        Me.勘定科目登録StripButton.Text = "勘定科目登録"
        Me.勘定科目登録StripButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '補助科目登録StripButton
        '
        Me.補助科目登録StripButton.AutoSize = False
        Me.補助科目登録StripButton.Image = CType(resources.GetObject("補助科目登録StripButton.Image"), System.Drawing.Image)
        Me.補助科目登録StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.補助科目登録StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.補助科目登録StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.補助科目登録StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.補助科目登録StripButton.Name = "補助科目登録StripButton"
        Me.補助科目登録StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.補助科目登録StripButton.Size = New System.Drawing.Size(158, 30)
        Me.補助科目登録StripButton.Text = "補助科目登録"
        Me.補助科目登録StripButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        '仮パスワード設定StripButton
        '
        Me.仮パスワード設定StripButton.AutoSize = False
        Me.仮パスワード設定StripButton.Image = CType(resources.GetObject("仮パスワード設定StripButton.Image"), System.Drawing.Image)
        Me.仮パスワード設定StripButton.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.仮パスワード設定StripButton.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.仮パスワード設定StripButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.仮パスワード設定StripButton.Margin = New System.Windows.Forms.Padding(0)
        Me.仮パスワード設定StripButton.Name = "仮パスワード設定StripButton"
        Me.仮パスワード設定StripButton.Padding = New System.Windows.Forms.Padding(5)
        Me.仮パスワード設定StripButton.Size = New System.Drawing.Size(158, 30)
        Me.仮パスワード設定StripButton.Text = "仮パスワード設定"
        Me.仮パスワード設定StripButton.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmMDIParentAdmin
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(848, 188)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.StatusStrip)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Name = "frmMDIParentAdmin"
        Me.Text = "管理者画面"
        Me.StatusStrip.ResumeLayout(False)
        Me.StatusStrip.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolTip As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripStatusLabel As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents StatusStrip As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents 補助科目登録StripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents 年度更新StripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents 勘定科目登録StripButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents 仮パスワード設定StripButton As System.Windows.Forms.ToolStripButton
End Class
