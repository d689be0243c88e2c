<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm電子マネー入力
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.日付ピッカー = New System.Windows.Forms.DateTimePicker()
        Me.入出金コンボ = New System.Windows.Forms.ComboBox()
        Me.摘要コンボ = New FamilyAccount8.uc摘要コンボ()
        Me.科目選択コンボ = New FamilyAccount8.uc科目選択コンボ()
        Me.金額テキスト = New FamilyAccount8.通貨入力テキストボックス()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.combo補助科目 = New System.Windows.Forms.ComboBox()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.クリアボタン = New System.Windows.Forms.Button()
        Me.登録ボタン = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdKamokuHelpPL = New System.Windows.Forms.Button()
        Me.cmdKamokuHelpBS = New System.Windows.Forms.Button()
        Me.cmdHelp = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.伝票ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.日付 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.相手科目 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.入金 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.出金 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.残高 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.訂正 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.複写 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.削除 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.TableLayoutPanel7.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel8, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel3, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.FlowLayoutPanel3, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.dgv1, 0, 3)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 4
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(661, 600)
        Me.TableLayoutPanel7.TabIndex = 1
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.ColumnCount = 5
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label11, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label13, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label12, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label14, 4, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.日付ピッカー, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.入出金コンボ, 1, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.摘要コンボ, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.科目選択コンボ, 3, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.金額テキスト, 4, 1)
        Me.TableLayoutPanel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(655, 51)
        Me.TableLayoutPanel8.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.Name = "Label10"
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "日付"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label11.AutoSize = True
        Me.Label11.Name = "Label11"
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "入出金"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.AutoSize = True
        Me.Label13.Name = "Label13"
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "内容"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Name = "Label12"
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "相手科目"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.AutoSize = True
        Me.Label14.Name = "Label14"
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "金額"
        '
        '日付ピッカー
        '
        Me.日付ピッカー.CustomFormat = "MM/dd"
        Me.日付ピッカー.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.日付ピッカー.Name = "日付ピッカー"
        Me.日付ピッカー.Size = New System.Drawing.Size(60, 19)
        Me.日付ピッカー.TabIndex = 0
        '
        '入出金コンボ
        '
        Me.入出金コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.入出金コンボ.FormattingEnabled = True
        Me.入出金コンボ.Items.AddRange(New Object() {"出金(減)", "入金(増)"})
        Me.入出金コンボ.Name = "入出金コンボ"
        Me.入出金コンボ.Size = New System.Drawing.Size(79, 20)
        Me.入出金コンボ.TabIndex = 3
        '
        '摘要コンボ
        '
        Me.摘要コンボ.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.摘要コンボ.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.摘要コンボ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.摘要コンボ.FormattingEnabled = True
        Me.摘要コンボ.InputType = FamilyAccount8.uc摘要コンボ.EnumInputType.電子マネー
        Me.摘要コンボ.MaxDropDownItems = 10
        Me.摘要コンボ.MaxLength = 50
        Me.摘要コンボ.Name = "摘要コンボ"
        Me.摘要コンボ.TabIndex = 1
        '
        '科目選択コンボ
        '
        Me.科目選択コンボ.BlnDgvclick = False
        Me.科目選択コンボ.DisplayMember = "科目ID"
        Me.科目選択コンボ.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.科目選択コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.科目選択コンボ.DropDownWidth = 300
        Me.科目選択コンボ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.科目選択コンボ.FormattingEnabled = True
        Me.科目選択コンボ.InputType = FamilyAccount8.uc科目選択コンボ.EnumInputType.電子マネー
        Me.科目選択コンボ.MaxDropDownItems = 15
        Me.科目選択コンボ.Name = "科目選択コンボ"
        Me.科目選択コンボ.Size = New System.Drawing.Size(194, 20)
        Me.科目選択コンボ.TabIndex = 2
        Me.科目選択コンボ.ValueMember = "科目ID"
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
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.FlowLayoutPanel2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.FlowLayoutPanel1, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.TabIndex = 4
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel2.Controls.Add(Me.combo補助科目)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "カード選択："
        '
        'combo補助科目
        '
        Me.combo補助科目.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo補助科目.FormattingEnabled = True
        Me.combo補助科目.Margin = New System.Windows.Forms.Padding(6, 6, 3, 3)
        Me.combo補助科目.Name = "combo補助科目"
        Me.combo補助科目.Size = New System.Drawing.Size(134, 20)
        Me.combo補助科目.TabIndex = 4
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
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.cmdKamokuHelpPL)
        Me.FlowLayoutPanel3.Controls.Add(Me.cmdKamokuHelpBS)
        Me.FlowLayoutPanel3.Controls.Add(Me.cmdHelp)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel3.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.TabIndex = 6
        Me.FlowLayoutPanel3.WrapContents = False
        '
        'cmdKamokuHelpPL
        '
        Me.cmdKamokuHelpPL.Name = "cmdKamokuHelpPL"
        Me.cmdKamokuHelpPL.Size = New System.Drawing.Size(96, 24)
        Me.cmdKamokuHelpPL.TabIndex = 5
        Me.cmdKamokuHelpPL.Text = "科目一覧(消)"
        Me.cmdKamokuHelpPL.UseVisualStyleBackColor = True
        '
        'cmdKamokuHelpBS
        '
        Me.cmdKamokuHelpBS.Name = "cmdKamokuHelpBS"
        Me.cmdKamokuHelpBS.Size = New System.Drawing.Size(96, 24)
        Me.cmdKamokuHelpBS.TabIndex = 4
        Me.cmdKamokuHelpBS.Text = "科目一覧(財)"
        Me.cmdKamokuHelpBS.UseVisualStyleBackColor = True
        '
        'cmdHelp
        '
        Me.cmdHelp.Name = "cmdHelp"
        Me.cmdHelp.Size = New System.Drawing.Size(150, 24)
        Me.cmdHelp.TabIndex = 1
        Me.cmdHelp.Text = "電子マネー入力の手引き"
        Me.cmdHelp.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(81, 27)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "降順表示"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dgv1
        '
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.AllowUserToResizeRows = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.AntiqueWhite
        Me.dgv1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dgv1.CausesValidation = False
        Me.dgv1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.伝票ID, Me.日付, Me.内容, Me.相手科目, Me.入金, Me.出金, Me.残高, Me.訂正, Me.複写, Me.削除})
        Me.dgv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.RowTemplate.Height = 21
        Me.dgv1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgv1.TabIndex = 5
        Me.dgv1.TabStop = False
        '
        '伝票ID
        '
        Me.伝票ID.HeaderText = "伝票ID"
        Me.伝票ID.Name = "伝票ID"
        Me.伝票ID.ReadOnly = True
        Me.伝票ID.Visible = False
        '
        '日付
        '
        DataGridViewCellStyle1.Format = "MM/dd"
        Me.日付.DefaultCellStyle = DataGridViewCellStyle1
        Me.日付.HeaderText = "日付"
        Me.日付.Name = "日付"
        Me.日付.ReadOnly = True
        Me.日付.Width = 55
        '
        '内容
        '
        Me.内容.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.内容.HeaderText = "内容"
        Me.内容.Name = "内容"
        Me.内容.ReadOnly = True
        Me.内容.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        '
        '相手科目
        '
        Me.相手科目.HeaderText = "相手科目"
        Me.相手科目.Name = "相手科目"
        Me.相手科目.ReadOnly = True
        Me.相手科目.Width = 140
        '
        '入金
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "c0"
        Me.入金.DefaultCellStyle = DataGridViewCellStyle2
        Me.入金.HeaderText = "入金(増)"
        Me.入金.Name = "入金"
        Me.入金.ReadOnly = True
        Me.入金.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.入金.Width = 70
        '
        '出金
        '
        Me.出金.DefaultCellStyle = DataGridViewCellStyle2
        Me.出金.HeaderText = "出金(減)"
        Me.出金.Name = "出金"
        Me.出金.ReadOnly = True
        Me.出金.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.出金.Width = 70
        '
        '残高
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle3.Format = "c0"
        Me.残高.DefaultCellStyle = DataGridViewCellStyle3
        Me.残高.HeaderText = "残高"
        Me.残高.Name = "残高"
        Me.残高.ReadOnly = True
        Me.残高.Width = 80
        '
        '訂正
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.訂正.DefaultCellStyle = DataGridViewCellStyle4
        Me.訂正.HeaderText = "訂正"
        Me.訂正.LinkColor = System.Drawing.Color.RoyalBlue
        Me.訂正.Name = "訂正"
        Me.訂正.ReadOnly = True
        Me.訂正.VisitedLinkColor = System.Drawing.Color.RoyalBlue
        Me.訂正.Width = 40
        '
        '複写
        '
        Me.複写.DefaultCellStyle = DataGridViewCellStyle4
        Me.複写.HeaderText = "複写"
        Me.複写.LinkColor = System.Drawing.Color.RoyalBlue
        Me.複写.Name = "複写"
        Me.複写.ReadOnly = True
        Me.複写.VisitedLinkColor = System.Drawing.Color.RoyalBlue
        Me.複写.Width = 40
        '
        '削除
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.削除.DefaultCellStyle = DataGridViewCellStyle6
        Me.削除.HeaderText = "削除"
        Me.削除.LinkColor = System.Drawing.Color.RoyalBlue
        Me.削除.Name = "削除"
        Me.削除.ReadOnly = True
        Me.削除.VisitedLinkColor = System.Drawing.Color.RoyalBlue
        Me.削除.Width = 40
        '
        'frm電子マネー入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 600)
        Me.Controls.Add(Me.TableLayoutPanel7)
        Me.MaximizeBox = False
        Me.Name = "frm電子マネー入力"
        Me.ShowIcon = False
        Me.Text = "電子マネー入力"
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents 日付ピッカー As System.Windows.Forms.DateTimePicker
    Friend WithEvents 入出金コンボ As System.Windows.Forms.ComboBox
    Friend WithEvents 摘要コンボ As uc摘要コンボ
    Friend WithEvents 科目選択コンボ As uc科目選択コンボ
    Friend WithEvents 金額テキスト As 通貨入力テキストボックス
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents combo補助科目 As System.Windows.Forms.ComboBox
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents クリアボタン As System.Windows.Forms.Button
    Friend WithEvents 登録ボタン As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdKamokuHelpPL As System.Windows.Forms.Button
    Friend WithEvents cmdKamokuHelpBS As System.Windows.Forms.Button
    Friend WithEvents cmdHelp As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents 伝票ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 日付 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 相手科目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 入金 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 出金 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 残高 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 訂正 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents 複写 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents 削除 As System.Windows.Forms.DataGridViewLinkColumn
End Class
