<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm家庭決算書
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.txt思い出 = New System.Windows.Forms.TextBox()
        Me.btn思い出登録 = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.UcBS1 = New FamilyAccount8.ucBS()
        Me.科目1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.科目ID1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UcBS2 = New FamilyAccount8.ucBS()
        Me.科目2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.科目ID2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UcPL1 = New FamilyAccount8.ucPL()
        Me.科目3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.科目ID3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UcPL2 = New FamilyAccount8.ucPL()
        Me.科目4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.科目ID4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource(Me.components)
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UcBS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UcBS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UcPL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UcPL2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "月を選択："
        '
        'ListBox1
        '
        Me.ListBox1.ColumnWidth = 20
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Items.AddRange(New Object() {" 1", " 2", " 3", " 4", " 5", " 6", " 7", " 8", " 9", "10", "11", "12"})
        Me.ListBox1.Location = New System.Drawing.Point(70, 10)
        Me.ListBox1.MultiColumn = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(250, 16)
        Me.ListBox1.TabIndex = 1
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(340, 6)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(83, 24)
        Me.btnPrint.TabIndex = 2
        Me.btnPrint.Text = "印刷"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'txt思い出
        '
        Me.txt思い出.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt思い出.Location = New System.Drawing.Point(8, 36)
        Me.txt思い出.Multiline = True
        Me.txt思い出.Name = "txt思い出"
        Me.txt思い出.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt思い出.Size = New System.Drawing.Size(770, 40)
        Me.txt思い出.TabIndex = 3
        '
        'btn思い出登録
        '
        Me.btn思い出登録.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btn思い出登録.Location = New System.Drawing.Point(784, 36)
        Me.btn思い出登録.Name = "btn思い出登録"
        Me.btn思い出登録.Size = New System.Drawing.Size(83, 24)
        Me.btn思い出登録.TabIndex = 4
        Me.btn思い出登録.Text = "思い出登録"
        Me.btn思い出登録.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UcBS1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UcBS2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UcPL1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.UcPL2, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 82)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(866, 478)
        Me.TableLayoutPanel1.TabIndex = 5
        '
        'UcBS1
        '
        Me.UcBS1.AutoGenerateColumns = False
        Me.UcBS1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.科目1, Me.金額1, Me.科目ID1})
        Me.UcBS1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcBS1.Name = "UcBS1"
        Me.UcBS1.TabIndex = 0
        '
        '科目1
        '
        Me.科目1.DataPropertyName = "名称"
        Me.科目1.HeaderText = "科目"
        Me.科目1.Name = "科目1"
        '
        '金額1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "#,##0"
        Me.金額1.DataPropertyName = "累計"
        Me.金額1.DefaultCellStyle = DataGridViewCellStyle1
        Me.金額1.HeaderText = "金額"
        Me.金額1.Name = "金額1"
        '
        '科目ID1
        '
        Me.科目ID1.DataPropertyName = "科目ID"
        Me.科目ID1.Name = "科目ID1"
        Me.科目ID1.Visible = False
        '
        'UcBS2
        '
        Me.UcBS2.AutoGenerateColumns = False
        Me.UcBS2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.科目2, Me.金額2, Me.科目ID2})
        Me.UcBS2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcBS2.Name = "UcBS2"
        Me.UcBS2.TabIndex = 1
        '
        '科目2
        '
        Me.科目2.DataPropertyName = "名称"
        Me.科目2.HeaderText = "科目"
        Me.科目2.Name = "科目2"
        '
        '金額2
        '
        Me.金額2.DataPropertyName = "累計"
        Me.金額2.DefaultCellStyle = DataGridViewCellStyle1
        Me.金額2.HeaderText = "金額"
        Me.金額2.Name = "金額2"
        '
        '科目ID2
        '
        Me.科目ID2.DataPropertyName = "科目ID"
        Me.科目ID2.Name = "科目ID2"
        Me.科目ID2.Visible = False
        '
        'UcPL1
        '
        Me.UcPL1.AutoGenerateColumns = False
        Me.UcPL1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.科目3, Me.金額3, Me.科目ID3, Me.累計3})
        Me.UcPL1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcPL1.Name = "UcPL1"
        Me.UcPL1.TabIndex = 2
        '
        '科目3
        '
        Me.科目3.DataPropertyName = "名称"
        Me.科目3.HeaderText = "科目"
        Me.科目3.Name = "科目3"
        '
        '金額3
        '
        Me.金額3.DataPropertyName = "合計"
        Me.金額3.DefaultCellStyle = DataGridViewCellStyle1
        Me.金額3.HeaderText = "金額"
        Me.金額3.Name = "金額3"
        '
        '科目ID3
        '
        Me.科目ID3.DataPropertyName = "科目ID"
        Me.科目ID3.Name = "科目ID3"
        Me.科目ID3.Visible = False
        '
        '累計3
        '
        Me.累計3.DataPropertyName = "累計"
        Me.累計3.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計3.HeaderText = "累計"
        Me.累計3.Name = "累計3"
        '
        'UcPL2
        '
        Me.UcPL2.AutoGenerateColumns = False
        Me.UcPL2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.科目4, Me.金額4, Me.科目ID4, Me.累計4})
        Me.UcPL2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcPL2.Name = "UcPL2"
        Me.UcPL2.TabIndex = 3
        '
        '科目4
        '
        Me.科目4.DataPropertyName = "名称"
        Me.科目4.HeaderText = "科目"
        Me.科目4.Name = "科目4"
        '
        '金額4
        '
        Me.金額4.DataPropertyName = "合計"
        Me.金額4.DefaultCellStyle = DataGridViewCellStyle1
        Me.金額4.HeaderText = "金額"
        Me.金額4.Name = "金額4"
        '
        '科目ID4
        '
        Me.科目ID4.DataPropertyName = "科目ID"
        Me.科目ID4.Name = "科目ID4"
        Me.科目ID4.Visible = False
        '
        '累計4
        '
        Me.累計4.DataPropertyName = "累計"
        Me.累計4.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計4.HeaderText = "累計"
        Me.累計4.Name = "累計4"
        '
        'frm家庭決算書
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(874, 564)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.btn思い出登録)
        Me.Controls.Add(Me.txt思い出)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm家庭決算書"
        Me.Text = "家庭決算書"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.UcBS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UcBS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UcPL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UcPL2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BindingSource1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents txt思い出 As System.Windows.Forms.TextBox
    Friend WithEvents btn思い出登録 As System.Windows.Forms.Button
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UcBS1 As FamilyAccount8.ucBS
    Friend WithEvents 科目1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目ID1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UcBS2 As FamilyAccount8.ucBS
    Friend WithEvents 科目2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目ID2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UcPL1 As FamilyAccount8.ucPL
    Friend WithEvents 科目3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目ID3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UcPL2 As FamilyAccount8.ucPL
    Friend WithEvents 科目4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目ID4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
End Class
