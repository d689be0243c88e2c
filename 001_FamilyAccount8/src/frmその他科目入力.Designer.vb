<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmその他科目入力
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
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.日付ピッカー = New System.Windows.Forms.DateTimePicker()
        Me.借方科目コンボ = New FamilyAccount8.uc科目選択コンボ()
        Me.貸方科目コンボ = New FamilyAccount8.uc科目選択コンボ()
        Me.摘要コンボ = New FamilyAccount8.uc摘要コンボ()
        Me.金額テキスト = New FamilyAccount8.通貨入力テキストボックス()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.クリアボタン = New System.Windows.Forms.Button()
        Me.登録ボタン = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdKamokuHelpPL = New System.Windows.Forms.Button()
        Me.cmdKamokuHelpBS = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dgv1 = New FamilyAccount8.uc明細()
        Me.伝票ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.日付 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.左方 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.右方 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel2, 0, 2)
        Me.TableLayoutPanel1.Controls.Add(Me.dgv1, 0, 3)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 4
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 180.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.日付ピッカー, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.借方科目コンボ, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.貸方科目コンボ, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.摘要コンボ, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.金額テキスト, 4, 1)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.TabIndex = 1
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Name = "Label1"
        Me.Label1.Text = "日付"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Name = "Label2"
        Me.Label2.Text = "科目（左方）"
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Name = "Label3"
        Me.Label3.Text = "科目（右方）"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Name = "Label4"
        Me.Label4.Text = "内容"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Name = "Label5"
        Me.Label5.Text = "金額"
        '
        '日付ピッカー
        '
        Me.日付ピッカー.CustomFormat = "MM/dd"
        Me.日付ピッカー.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.日付ピッカー.Name = "日付ピッカー"
        Me.日付ピッカー.Size = New System.Drawing.Size(60, 19)
        Me.日付ピッカー.TabIndex = 0
        '
        '借方科目コンボ
        '
        Me.借方科目コンボ.BlnDgvclick = False
        Me.借方科目コンボ.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.借方科目コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.借方科目コンボ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.借方科目コンボ.FormattingEnabled = True
        Me.借方科目コンボ.InputType = FamilyAccount8.uc科目選択コンボ.EnumInputType.振替帳1
        Me.借方科目コンボ.MaxDropDownItems = 15
        Me.借方科目コンボ.Name = "借方科目コンボ"
        Me.借方科目コンボ.Size = New System.Drawing.Size(174, 20)
        Me.借方科目コンボ.TabIndex = 1
        Me.借方科目コンボ.ValueMember = "科目ID"
        '
        '貸方科目コンボ
        '
        Me.貸方科目コンボ.BlnDgvclick = False
        Me.貸方科目コンボ.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.貸方科目コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.貸方科目コンボ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.貸方科目コンボ.FormattingEnabled = True
        Me.貸方科目コンボ.InputType = FamilyAccount8.uc科目選択コンボ.EnumInputType.振替帳2
        Me.貸方科目コンボ.MaxDropDownItems = 15
        Me.貸方科目コンボ.Name = "貸方科目コンボ"
        Me.貸方科目コンボ.Size = New System.Drawing.Size(174, 20)
        Me.貸方科目コンボ.TabIndex = 2
        Me.貸方科目コンボ.ValueMember = "科目ID"
        '
        '摘要コンボ
        '
        Me.摘要コンボ.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.摘要コンボ.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.摘要コンボ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.摘要コンボ.FormattingEnabled = True
        Me.摘要コンボ.InputType = FamilyAccount8.uc摘要コンボ.EnumInputType.振替帳
        Me.摘要コンボ.MaxDropDownItems = 10
        Me.摘要コンボ.MaxLength = 50
        Me.摘要コンボ.Name = "摘要コンボ"
        Me.摘要コンボ.TabIndex = 3
        '
        '金額テキスト
        '
        Me.金額テキスト.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.金額テキスト.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.金額テキスト.MaxLength = 30
        Me.金額テキスト.Name = "金額テキスト"
        Me.金額テキスト.Size = New System.Drawing.Size(79, 19)
        Me.金額テキスト.TabIndex = 4
        Me.金額テキスト.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.クリアボタン)
        Me.FlowLayoutPanel1.Controls.Add(Me.登録ボタン)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'クリアボタン
        '
        Me.クリアボタン.Name = "クリアボタン"
        Me.クリアボタン.Size = New System.Drawing.Size(54, 24)
        Me.クリアボタン.TabIndex = 6
        Me.クリアボタン.Text = "クリア"
        Me.クリアボタン.UseVisualStyleBackColor = True
        '
        '登録ボタン
        '
        Me.登録ボタン.Enabled = False
        Me.登録ボタン.Name = "登録ボタン"
        Me.登録ボタン.Size = New System.Drawing.Size(54, 24)
        Me.登録ボタン.TabIndex = 5
        Me.登録ボタン.Tag = "-1"
        Me.登録ボタン.Text = "登録"
        Me.登録ボタン.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.cmdKamokuHelpPL)
        Me.FlowLayoutPanel2.Controls.Add(Me.cmdKamokuHelpBS)
        Me.FlowLayoutPanel2.Controls.Add(Me.cmdHelp)
        Me.FlowLayoutPanel2.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.TabIndex = 3
        Me.FlowLayoutPanel2.WrapContents = False
        '
        'cmdKamokuHelpPL
        '
        Me.cmdKamokuHelpPL.Name = "cmdKamokuHelpPL"
        Me.cmdKamokuHelpPL.Size = New System.Drawing.Size(96, 24)
        Me.cmdKamokuHelpPL.TabIndex = 3
        Me.cmdKamokuHelpPL.Text = "科目一覧(消)"
        Me.cmdKamokuHelpPL.UseVisualStyleBackColor = True
        '
        'cmdKamokuHelpBS
        '
        Me.cmdKamokuHelpBS.Name = "cmdKamokuHelpBS"
        Me.cmdKamokuHelpBS.Size = New System.Drawing.Size(96, 24)
        Me.cmdKamokuHelpBS.TabIndex = 2
        Me.cmdKamokuHelpBS.Text = "科目一覧(財)"
        Me.cmdKamokuHelpBS.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(120, 24)
        Me.cmdHelp.TabIndex = 1
        Me.cmdHelp.Text = "振替帳の手引き"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'Label6
        '
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(200, 27)
        Me.Label6.Text = "右クリックで編集・複写・削除"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgv1
        '
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.伝票ID, Me.日付, Me.内容, Me.左方, Me.右方, Me.金額})
        Me.dgv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv1.MultiSelect = False
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv1.TabIndex = 4
        Me.dgv1.TabStop = False
        '
        '伝票ID
        '
        Me.伝票ID.HeaderText = "伝票ID"
        Me.伝票ID.Name = "伝票ID"
        Me.伝票ID.Visible = False
        '
        '日付
        '
        DataGridViewCellStyle1.Format = "MM/dd"
        Me.日付.DefaultCellStyle = DataGridViewCellStyle1
        Me.日付.HeaderText = "日付"
        Me.日付.Name = "日付"
        Me.日付.Width = 55
        '
        '内容
        '
        Me.内容.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.内容.HeaderText = "内容"
        Me.内容.Name = "内容"
        Me.内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '左方
        '
        Me.左方.HeaderText = "科目（左方）"
        Me.左方.Name = "左方"
        Me.左方.Width = 150
        '
        '右方
        '
        Me.右方.HeaderText = "科目（右方）"
        Me.右方.Name = "右方"
        Me.右方.Width = 150
        '
        '金額
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "c0"
        Me.金額.DefaultCellStyle = DataGridViewCellStyle2
        Me.金額.HeaderText = "金額"
        Me.金額.Name = "金額"
        Me.金額.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.金額.Width = 80
        '
        'frmその他科目入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 600)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.Name = "frmその他科目入力"
        Me.ShowIcon = False
        Me.Text = "振替帳"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents 日付ピッカー As System.Windows.Forms.DateTimePicker
    Friend WithEvents 借方科目コンボ As uc科目選択コンボ
    Friend WithEvents 貸方科目コンボ As uc科目選択コンボ
    Friend WithEvents 摘要コンボ As uc摘要コンボ
    Friend WithEvents 金額テキスト As 通貨入力テキストボックス
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents クリアボタン As System.Windows.Forms.Button
    Friend WithEvents 登録ボタン As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdKamokuHelpPL As System.Windows.Forms.Button
    Friend WithEvents cmdKamokuHelpBS As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dgv1 As uc明細
    Friend WithEvents 伝票ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 日付 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 左方 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 右方 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
