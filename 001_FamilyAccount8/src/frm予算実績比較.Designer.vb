<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm予算実績比較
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
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.btnBS予算コピー = New System.Windows.Forms.Button()
        Me.btnPL予算コピー = New System.Windows.Forms.Button()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.btn月次推移 = New System.Windows.Forms.Button()
        Me.txt思い出 = New System.Windows.Forms.TextBox()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.ucBS1 = New FamilyAccount8.ucBS()
        Me.科目ID1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.名称1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.予算1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.実績1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.差額1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計予算1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計実績1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計差額1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ucBS2 = New FamilyAccount8.ucBS()
        Me.科目ID2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.名称2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.予算2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.実績2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.差額2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計予算2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計実績2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計差額2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ucPL1 = New FamilyAccount8.ucPL()
        Me.科目ID3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.名称3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.予算3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.実績3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.差額3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計予算3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計実績3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計差額3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ucPL2 = New FamilyAccount8.ucPL()
        Me.科目ID4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.名称4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.予算4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.実績4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.差額4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計予算4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計実績4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.累計差額4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.ucBS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucBS2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucPL1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucPL2, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'btnBS予算コピー
        '
        Me.btnBS予算コピー.Location = New System.Drawing.Point(340, 6)
        Me.btnBS予算コピー.Name = "btnBS予算コピー"
        Me.btnBS予算コピー.Size = New System.Drawing.Size(170, 24)
        Me.btnBS予算コピー.TabIndex = 2
        Me.btnBS予算コピー.Text = "貸借の予算を全月へコピー"
        Me.btnBS予算コピー.UseVisualStyleBackColor = True
        '
        'btnPL予算コピー
        '
        Me.btnPL予算コピー.Location = New System.Drawing.Point(516, 6)
        Me.btnPL予算コピー.Name = "btnPL予算コピー"
        Me.btnPL予算コピー.Size = New System.Drawing.Size(170, 24)
        Me.btnPL予算コピー.TabIndex = 3
        Me.btnPL予算コピー.Text = "損益の予算を全月へコピー"
        Me.btnPL予算コピー.UseVisualStyleBackColor = True
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(692, 6)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(83, 24)
        Me.btnPrint.TabIndex = 4
        Me.btnPrint.Text = "印刷"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'btn月次推移
        '
        Me.btn月次推移.Location = New System.Drawing.Point(781, 6)
        Me.btn月次推移.Name = "btn月次推移"
        Me.btn月次推移.Size = New System.Drawing.Size(83, 24)
        Me.btn月次推移.TabIndex = 5
        Me.btn月次推移.Text = "月次推移表"
        Me.btn月次推移.UseVisualStyleBackColor = True
        '
        'txt思い出
        '
        Me.txt思い出.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txt思い出.Location = New System.Drawing.Point(8, 36)
        Me.txt思い出.Multiline = True
        Me.txt思い出.Name = "txt思い出"
        Me.txt思い出.ReadOnly = True
        Me.txt思い出.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txt思い出.Size = New System.Drawing.Size(1008, 40)
        Me.txt思い出.TabIndex = 6
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.ucBS1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ucBS2, 1, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.ucPL1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.ucPL2, 1, 1)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(4, 82)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 2
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(1012, 478)
        Me.TableLayoutPanel1.TabIndex = 7
        '
        'ucBS1
        '
        Me.ucBS1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.科目ID1, Me.名称1, Me.予算1, Me.実績1, Me.差額1, Me.累計予算1, Me.累計実績1, Me.累計差額1})
        Me.ucBS1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucBS1.Name = "ucBS1"
        Me.ucBS1.TabIndex = 0
        Me.ucBS1.YosanVisible = True
        '
        '科目ID1
        '
        Me.科目ID1.Name = "科目ID1"
        Me.科目ID1.Visible = False
        '
        '名称1
        '
        Me.名称1.FillWeight = 200.0!
        Me.名称1.HeaderText = "科目"
        Me.名称1.Name = "名称1"
        '
        '予算1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "#,##0"
        Me.予算1.DefaultCellStyle = DataGridViewCellStyle1
        Me.予算1.HeaderText = "予算"
        Me.予算1.Name = "予算1"
        '
        '実績1
        '
        Me.実績1.DefaultCellStyle = DataGridViewCellStyle1
        Me.実績1.HeaderText = "実績"
        Me.実績1.Name = "実績1"
        '
        '差額1
        '
        Me.差額1.DefaultCellStyle = DataGridViewCellStyle1
        Me.差額1.HeaderText = "差額"
        Me.差額1.Name = "差額1"
        '
        '累計予算1
        '
        Me.累計予算1.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計予算1.HeaderText = "累計予算"
        Me.累計予算1.Name = "累計予算1"
        '
        '累計実績1
        '
        Me.累計実績1.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計実績1.HeaderText = "累計実績"
        Me.累計実績1.Name = "累計実績1"
        '
        '累計差額1
        '
        Me.累計差額1.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計差額1.HeaderText = "累計差額"
        Me.累計差額1.Name = "累計差額1"
        '
        'ucBS2
        '
        Me.ucBS2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.科目ID2, Me.名称2, Me.予算2, Me.実績2, Me.差額2, Me.累計予算2, Me.累計実績2, Me.累計差額2})
        Me.ucBS2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucBS2.Name = "ucBS2"
        Me.ucBS2.TabIndex = 1
        Me.ucBS2.YosanVisible = True
        '
        '科目ID2
        '
        Me.科目ID2.Name = "科目ID2"
        Me.科目ID2.Visible = False
        '
        '名称2
        '
        Me.名称2.FillWeight = 200.0!
        Me.名称2.HeaderText = "科目"
        Me.名称2.Name = "名称2"
        '
        '予算2
        '
        Me.予算2.DefaultCellStyle = DataGridViewCellStyle1
        Me.予算2.HeaderText = "予算"
        Me.予算2.Name = "予算2"
        '
        '実績2
        '
        Me.実績2.DefaultCellStyle = DataGridViewCellStyle1
        Me.実績2.HeaderText = "実績"
        Me.実績2.Name = "実績2"
        '
        '差額2
        '
        Me.差額2.DefaultCellStyle = DataGridViewCellStyle1
        Me.差額2.HeaderText = "差額"
        Me.差額2.Name = "差額2"
        '
        '累計予算2
        '
        Me.累計予算2.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計予算2.HeaderText = "累計予算"
        Me.累計予算2.Name = "累計予算2"
        '
        '累計実績2
        '
        Me.累計実績2.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計実績2.HeaderText = "累計実績"
        Me.累計実績2.Name = "累計実績2"
        '
        '累計差額2
        '
        Me.累計差額2.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計差額2.HeaderText = "累計差額"
        Me.累計差額2.Name = "累計差額2"
        '
        'ucPL1
        '
        Me.ucPL1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.科目ID3, Me.名称3, Me.予算3, Me.実績3, Me.差額3, Me.累計予算3, Me.累計実績3, Me.累計差額3})
        Me.ucPL1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucPL1.Name = "ucPL1"
        Me.ucPL1.TabIndex = 2
        Me.ucPL1.YosanVisible = True
        '
        '科目ID3
        '
        Me.科目ID3.Name = "科目ID3"
        Me.科目ID3.Visible = False
        '
        '名称3
        '
        Me.名称3.FillWeight = 200.0!
        Me.名称3.HeaderText = "科目"
        Me.名称3.Name = "名称3"
        '
        '予算3
        '
        Me.予算3.DefaultCellStyle = DataGridViewCellStyle1
        Me.予算3.HeaderText = "予算"
        Me.予算3.Name = "予算3"
        '
        '実績3
        '
        Me.実績3.DefaultCellStyle = DataGridViewCellStyle1
        Me.実績3.HeaderText = "実績"
        Me.実績3.Name = "実績3"
        '
        '差額3
        '
        Me.差額3.DefaultCellStyle = DataGridViewCellStyle1
        Me.差額3.HeaderText = "差額"
        Me.差額3.Name = "差額3"
        '
        '累計予算3
        '
        Me.累計予算3.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計予算3.HeaderText = "累計予算"
        Me.累計予算3.Name = "累計予算3"
        '
        '累計実績3
        '
        Me.累計実績3.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計実績3.HeaderText = "累計実績"
        Me.累計実績3.Name = "累計実績3"
        '
        '累計差額3
        '
        Me.累計差額3.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計差額3.HeaderText = "累計差額"
        Me.累計差額3.Name = "累計差額3"
        '
        'ucPL2
        '
        Me.ucPL2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.科目ID4, Me.名称4, Me.予算4, Me.実績4, Me.差額4, Me.累計予算4, Me.累計実績4, Me.累計差額4})
        Me.ucPL2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.ucPL2.Name = "ucPL2"
        Me.ucPL2.TabIndex = 3
        Me.ucPL2.YosanVisible = True
        '
        '科目ID4
        '
        Me.科目ID4.Name = "科目ID4"
        Me.科目ID4.Visible = False
        '
        '名称4
        '
        Me.名称4.FillWeight = 200.0!
        Me.名称4.HeaderText = "科目"
        Me.名称4.Name = "名称4"
        '
        '予算4
        '
        Me.予算4.DefaultCellStyle = DataGridViewCellStyle1
        Me.予算4.HeaderText = "予算"
        Me.予算4.Name = "予算4"
        '
        '実績4
        '
        Me.実績4.DefaultCellStyle = DataGridViewCellStyle1
        Me.実績4.HeaderText = "実績"
        Me.実績4.Name = "実績4"
        '
        '差額4
        '
        Me.差額4.DefaultCellStyle = DataGridViewCellStyle1
        Me.差額4.HeaderText = "差額"
        Me.差額4.Name = "差額4"
        '
        '累計予算4
        '
        Me.累計予算4.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計予算4.HeaderText = "累計予算"
        Me.累計予算4.Name = "累計予算4"
        '
        '累計実績4
        '
        Me.累計実績4.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計実績4.HeaderText = "累計実績"
        Me.累計実績4.Name = "累計実績4"
        '
        '累計差額4
        '
        Me.累計差額4.DefaultCellStyle = DataGridViewCellStyle1
        Me.累計差額4.HeaderText = "累計差額"
        Me.累計差額4.Name = "累計差額4"
        '
        'frm予算実績比較
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1020, 564)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.txt思い出)
        Me.Controls.Add(Me.btn月次推移)
        Me.Controls.Add(Me.btnPrint)
        Me.Controls.Add(Me.btnPL予算コピー)
        Me.Controls.Add(Me.btnBS予算コピー)
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.Label1)
        Me.Name = "frm予算実績比較"
        Me.Text = "予算実績対照表"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.ucBS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucBS2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucPL1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucPL2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents btnBS予算コピー As System.Windows.Forms.Button
    Friend WithEvents btnPL予算コピー As System.Windows.Forms.Button
    Friend WithEvents btnPrint As System.Windows.Forms.Button
    Friend WithEvents btn月次推移 As System.Windows.Forms.Button
    Friend WithEvents txt思い出 As System.Windows.Forms.TextBox
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ucBS1 As FamilyAccount8.ucBS
    Friend WithEvents 科目ID1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 名称1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 予算1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 実績1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 差額1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計予算1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計実績1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計差額1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ucBS2 As FamilyAccount8.ucBS
    Friend WithEvents 科目ID2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 名称2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 予算2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 実績2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 差額2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計予算2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計実績2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計差額2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ucPL1 As FamilyAccount8.ucPL
    Friend WithEvents 科目ID3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 名称3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 予算3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 実績3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 差額3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計予算3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計実績3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計差額3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ucPL2 As FamilyAccount8.ucPL
    Friend WithEvents 科目ID4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 名称4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 予算4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 実績4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 差額4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計予算4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計実績4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 累計差額4 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
