<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm勘定科目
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm勘定科目))
        Me.dgv勘定科目 = New System.Windows.Forms.DataGridView()
        Me.btnCommit = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnCopy = New System.Windows.Forms.Button()
        Me.chkVisble = New System.Windows.Forms.CheckBox()
        CType(Me.dgv勘定科目, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgv勘定科目
        '
        Me.dgv勘定科目.AllowUserToAddRows = False
        Me.dgv勘定科目.AllowUserToResizeRows = False
        Me.dgv勘定科目.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgv勘定科目.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv勘定科目.Location = New System.Drawing.Point(12, 47)
        Me.dgv勘定科目.Name = "dgv勘定科目"
        Me.dgv勘定科目.RowHeadersVisible = False
        Me.dgv勘定科目.RowTemplate.Height = 21
        Me.dgv勘定科目.Size = New System.Drawing.Size(544, 181)
        Me.dgv勘定科目.TabIndex = 0
        '
        'btnCommit
        '
        Me.btnCommit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCommit.Enabled = False
        Me.btnCommit.Location = New System.Drawing.Point(460, 234)
        Me.btnCommit.Name = "btnCommit"
        Me.btnCommit.Size = New System.Drawing.Size(96, 29)
        Me.btnCommit.TabIndex = 3
        Me.btnCommit.Text = "登録"
        Me.btnCommit.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRead.Location = New System.Drawing.Point(460, 12)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(96, 29)
        Me.btnRead.TabIndex = 5
        Me.btnRead.Text = "再読込"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(96, 12)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(78, 29)
        Me.btnDel.TabIndex = 7
        Me.btnDel.Text = "行削除"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnCopy
        '
        Me.btnCopy.Location = New System.Drawing.Point(12, 12)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(78, 29)
        Me.btnCopy.TabIndex = 8
        Me.btnCopy.Text = "行複製"
        Me.btnCopy.UseVisualStyleBackColor = True
        '
        'chkVisble
        '
        Me.chkVisble.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkVisble.AutoSize = True
        Me.chkVisble.Checked = True
        Me.chkVisble.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkVisble.Location = New System.Drawing.Point(359, 19)
        Me.chkVisble.Name = "chkVisble"
        Me.chkVisble.Size = New System.Drawing.Size(95, 16)
        Me.chkVisble.TabIndex = 9
        Me.chkVisble.Text = "科目ID非表示"
        Me.chkVisble.UseVisualStyleBackColor = True
        '
        'frm勘定科目
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(568, 275)
        Me.Controls.Add(Me.chkVisble)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnCommit)
        Me.Controls.Add(Me.dgv勘定科目)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm勘定科目"
        Me.Text = "勘定項目"
        CType(Me.dgv勘定科目, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents dgv勘定科目 As System.Windows.Forms.DataGridView
    Friend WithEvents btnCommit As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents chkVisble As System.Windows.Forms.CheckBox

End Class
