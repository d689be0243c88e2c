<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm年度更新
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm年度更新))
        Me.dgvUpdYear = New System.Windows.Forms.DataGridView()
        Me.btnRowsAdd = New System.Windows.Forms.Button()
        Me.btnCommit = New System.Windows.Forms.Button()
        Me.btnDel = New System.Windows.Forms.Button()
        Me.btnRead = New System.Windows.Forms.Button()
        CType(Me.dgvUpdYear, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'dgvUpdYear
        '
        Me.dgvUpdYear.AllowUserToAddRows = False
        Me.dgvUpdYear.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.dgvUpdYear.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgvUpdYear.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dgvUpdYear.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvUpdYear.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvUpdYear.Location = New System.Drawing.Point(12, 50)
        Me.dgvUpdYear.Name = "dgvUpdYear"
        Me.dgvUpdYear.RowHeadersVisible = False
        Me.dgvUpdYear.RowTemplate.Height = 21
        Me.dgvUpdYear.Size = New System.Drawing.Size(355, 156)
        Me.dgvUpdYear.TabIndex = 0
        '
        'btnRowsAdd
        '
        Me.btnRowsAdd.Location = New System.Drawing.Point(12, 12)
        Me.btnRowsAdd.Name = "btnRowsAdd"
        Me.btnRowsAdd.Size = New System.Drawing.Size(78, 29)
        Me.btnRowsAdd.TabIndex = 1
        Me.btnRowsAdd.Text = "行追加"
        Me.btnRowsAdd.UseVisualStyleBackColor = True
        '
        'btnCommit
        '
        Me.btnCommit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCommit.Enabled = False
        Me.btnCommit.Location = New System.Drawing.Point(271, 212)
        Me.btnCommit.Name = "btnCommit"
        Me.btnCommit.Size = New System.Drawing.Size(96, 29)
        Me.btnCommit.TabIndex = 2
        Me.btnCommit.Text = "登録"
        Me.btnCommit.UseVisualStyleBackColor = True
        '
        'btnDel
        '
        Me.btnDel.Location = New System.Drawing.Point(96, 12)
        Me.btnDel.Name = "btnDel"
        Me.btnDel.Size = New System.Drawing.Size(78, 29)
        Me.btnDel.TabIndex = 3
        Me.btnDel.Text = "行削除"
        Me.btnDel.UseVisualStyleBackColor = True
        '
        'btnRead
        '
        Me.btnRead.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnRead.Location = New System.Drawing.Point(271, 12)
        Me.btnRead.Name = "btnRead"
        Me.btnRead.Size = New System.Drawing.Size(96, 29)
        Me.btnRead.TabIndex = 4
        Me.btnRead.Text = "再読込"
        Me.btnRead.UseVisualStyleBackColor = True
        '
        'frm年度更新
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(379, 253)
        Me.Controls.Add(Me.btnRead)
        Me.Controls.Add(Me.btnDel)
        Me.Controls.Add(Me.btnCommit)
        Me.Controls.Add(Me.btnRowsAdd)
        Me.Controls.Add(Me.dgvUpdYear)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm年度更新"
        Me.Text = "年度更新"
        CType(Me.dgvUpdYear, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dgvUpdYear As System.Windows.Forms.DataGridView
    Friend WithEvents btnRowsAdd As System.Windows.Forms.Button
    Friend WithEvents btnCommit As System.Windows.Forms.Button
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents btnRead As System.Windows.Forms.Button
End Class
