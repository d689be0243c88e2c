<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm補助科目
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm補助科目))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgv科目一覧 = New System.Windows.Forms.DataGridView()
        Me.dgv補助科目一覧 = New System.Windows.Forms.DataGridView()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.SplitContainer1 = New System.Windows.Forms.SplitContainer()
        Me.btnCommit = New System.Windows.Forms.Button()
        Me.btnRowsAdd = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        CType(Me.dgv科目一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dgv補助科目一覧, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SplitContainer1.Panel1.SuspendLayout()
        Me.SplitContainer1.Panel2.SuspendLayout()
        Me.SplitContainer1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(53, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "科目選択"
        '
        'dgv科目一覧
        '
        Me.dgv科目一覧.AllowUserToAddRows = False
        Me.dgv科目一覧.AllowUserToResizeRows = False
        Me.dgv科目一覧.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv科目一覧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv科目一覧.ColumnHeadersVisible = False
        Me.dgv科目一覧.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv科目一覧.Location = New System.Drawing.Point(0, 0)
        Me.dgv科目一覧.MultiSelect = False
        Me.dgv科目一覧.Name = "dgv科目一覧"
        Me.dgv科目一覧.ReadOnly = True
        Me.dgv科目一覧.RowHeadersVisible = False
        Me.dgv科目一覧.RowTemplate.Height = 21
        Me.dgv科目一覧.Size = New System.Drawing.Size(212, 266)
        Me.dgv科目一覧.TabIndex = 1
        '
        'dgv補助科目一覧
        '
        Me.dgv補助科目一覧.AllowUserToAddRows = False
        Me.dgv補助科目一覧.AllowUserToResizeRows = False
        Me.dgv補助科目一覧.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgv補助科目一覧.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv補助科目一覧.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv補助科目一覧.Location = New System.Drawing.Point(0, 0)
        Me.dgv補助科目一覧.Name = "dgv補助科目一覧"
        Me.dgv補助科目一覧.RowHeadersVisible = False
        Me.dgv補助科目一覧.RowTemplate.Height = 21
        Me.dgv補助科目一覧.Size = New System.Drawing.Size(378, 266)
        Me.dgv補助科目一覧.TabIndex = 2
        '
        'btnRead
        '
        Me.btnRead.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRead.Location = New System.Drawing.Point(510, 4)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(96, 28)
        Me.btnRead.TabIndex = 6
        Me.btnRead.Text = "再読込"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'SplitContainer1
        '
        Me.SplitContainer1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SplitContainer1.Location = New System.Drawing.Point(12, 36)
        Me.SplitContainer1.Name = "SplitContainer1"
        '
        'SplitContainer1.Panel1
        '
        Me.SplitContainer1.Panel1.Controls.Add(Me.dgv科目一覧)
        '
        'SplitContainer1.Panel2
        '
        Me.SplitContainer1.Panel2.Controls.Add(Me.dgv補助科目一覧)
        Me.SplitContainer1.Size = New System.Drawing.Size(594, 266)
        Me.SplitContainer1.SplitterDistance = 212
        Me.SplitContainer1.TabIndex = 7
        '
        'btnCommit
        '
        Me.btnCommit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCommit.Enabled = False
        Me.btnCommit.Location = New System.Drawing.Point(510, 308)
        Me.btnCommit.Name = "btnCommit"
        Me.btnCommit.Size = New System.Drawing.Size(96, 29)
        Me.btnCommit.TabIndex = 8
        Me.btnCommit.Text = "登録"
        Me.btnCommit.UseVisualStyleBackColor = True
        '
        'btnRowsAdd
        '
        Me.btnRowsAdd.Location = New System.Drawing.Point(228, 4)
        Me.btnRowsAdd.Name = "btnRowsAdd"
        Me.btnRowsAdd.Size = New System.Drawing.Size(78, 29)
        Me.btnRowsAdd.TabIndex = 9
        Me.btnRowsAdd.Text = "行追加"
        Me.btnRowsAdd.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(312, 4)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(78, 29)
        Me.btnDel.TabIndex = 10
        Me.btnDel.Text = "行削除"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'frm補助科目
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(611, 349)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnRowsAdd)
        Me.Controls.Add(Me.btnCommit)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.SplitContainer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm補助科目"
        Me.Text = "frm補助科目"
        CType(Me.dgv科目一覧, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dgv補助科目一覧, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.Panel1.ResumeLayout(False)
        Me.SplitContainer1.Panel2.ResumeLayout(False)
        CType(Me.SplitContainer1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.SplitContainer1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents dgv科目一覧 As DataGridView
    Friend WithEvents dgv補助科目一覧 As DataGridView
    Friend WithEvents btnRead As Button
    Friend WithEvents SplitContainer1 As SplitContainer
    Friend WithEvents btnCommit As Button
    Friend WithEvents btnRowsAdd As Button
    Friend WithEvents btnDel As Button
End Class
