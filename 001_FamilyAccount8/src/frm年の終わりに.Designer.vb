<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm年の終わりに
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.lblタイトル = New System.Windows.Forms.Label()
        Me.Print = New System.Windows.Forms.Button()
        Me.btnCSV = New System.Windows.Forms.Button()
        Me.UcBS2 = New FamilyAccount8.ucBS()
        Me.科目2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.科目ID2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UcBS1 = New FamilyAccount8.ucBS()
        Me.科目1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.科目ID1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        CType(Me.UcBS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UcBS1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.SetColumnSpan(Me.TableLayoutPanel2, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.UcBS2, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UcBS1, 1, 1)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(700, 560)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 3
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.lblタイトル, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.btnCSV, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Print, 2, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 1
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(694, 32)
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'lblタイトル
        '
        Me.lblタイトル.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.lblタイトル.AutoSize = True
        Me.lblタイトル.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblタイトル.Location = New System.Drawing.Point(3, 8)
        Me.lblタイトル.Name = "lblタイトル"
        Me.lblタイトル.Size = New System.Drawing.Size(0, 16)
        Me.lblタイトル.TabIndex = 0
        '
        'btnCSV
        '
        Me.btnCSV.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.btnCSV.Location = New System.Drawing.Point(511, 3)
        Me.btnCSV.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.btnCSV.Name = "btnCSV"
        Me.btnCSV.Size = New System.Drawing.Size(83, 26)
        Me.btnCSV.TabIndex = 1
        Me.btnCSV.Text = "CSV出力"
        Me.btnCSV.UseVisualStyleBackColor = True
        '
        'Print
        '
        Me.Print.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Print.Location = New System.Drawing.Point(606, 3)
        Me.Print.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Print.Name = "Print"
        Me.Print.Size = New System.Drawing.Size(83, 26)
        Me.Print.TabIndex = 2
        Me.Print.Text = "印刷"
        Me.Print.UseVisualStyleBackColor = True
        '
        'UcBS2
        '
        Me.UcBS2.AllowUserToAddRows = False
        Me.UcBS2.AllowUserToDeleteRows = False
        Me.UcBS2.AllowUserToResizeRows = False
        Me.UcBS2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.UcBS2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.科目2, Me.金額2, Me.科目ID2})
        Me.UcBS2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcBS2.Location = New System.Drawing.Point(3, 41)
        Me.UcBS2.Name = "UcBS2"
        Me.UcBS2.ReadOnly = True
        Me.UcBS2.RowHeadersVisible = False
        Me.UcBS2.Size = New System.Drawing.Size(344, 516)
        Me.UcBS2.TabIndex = 3
        Me.UcBS2.YosanVisible = False
        '
        '科目2
        '
        Me.科目2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.科目2.HeaderText = "名称"
        Me.科目2.Name = "科目2"
        Me.科目2.ReadOnly = True
        Me.科目2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '金額2
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "c0"
        Me.金額2.DefaultCellStyle = DataGridViewCellStyle1
        Me.金額2.HeaderText = "金額"
        Me.金額2.Name = "金額2"
        Me.金額2.ReadOnly = True
        Me.金額2.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.金額2.Width = 120
        '
        '科目ID2
        '
        Me.科目ID2.HeaderText = "科目ID"
        Me.科目ID2.Name = "科目ID2"
        Me.科目ID2.ReadOnly = True
        Me.科目ID2.Visible = False
        '
        'UcBS1
        '
        Me.UcBS1.AllowUserToAddRows = False
        Me.UcBS1.AllowUserToDeleteRows = False
        Me.UcBS1.AllowUserToResizeRows = False
        Me.UcBS1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.UcBS1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.科目1, Me.金額1, Me.科目ID1})
        Me.UcBS1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcBS1.Location = New System.Drawing.Point(353, 41)
        Me.UcBS1.Name = "UcBS1"
        Me.UcBS1.ReadOnly = True
        Me.UcBS1.RowHeadersVisible = False
        Me.UcBS1.Size = New System.Drawing.Size(344, 516)
        Me.UcBS1.TabIndex = 4
        Me.UcBS1.YosanVisible = False
        '
        '科目1
        '
        Me.科目1.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.科目1.HeaderText = "名称"
        Me.科目1.Name = "科目1"
        Me.科目1.ReadOnly = True
        Me.科目1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '金額1
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "c0"
        Me.金額1.DefaultCellStyle = DataGridViewCellStyle2
        Me.金額1.HeaderText = "金額"
        Me.金額1.Name = "金額1"
        Me.金額1.ReadOnly = True
        Me.金額1.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.金額1.Width = 120
        '
        '科目ID1
        '
        Me.科目ID1.HeaderText = "科目ID"
        Me.科目ID1.Name = "科目ID1"
        Me.科目ID1.ReadOnly = True
        Me.科目ID1.Visible = False
        '
        'frm年の終わりに
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(700, 560)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.Name = "frm年の終わりに"
        Me.ShowIcon = False
        Me.Text = "年の終わりに"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        CType(Me.UcBS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UcBS1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents lblタイトル As System.Windows.Forms.Label
    Friend WithEvents Print As System.Windows.Forms.Button
    Friend WithEvents btnCSV As System.Windows.Forms.Button
    Friend WithEvents UcBS1 As FamilyAccount8.ucBS
    Friend WithEvents 科目1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目ID1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UcBS2 As FamilyAccount8.ucBS
    Friend WithEvents 科目2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目ID2 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
