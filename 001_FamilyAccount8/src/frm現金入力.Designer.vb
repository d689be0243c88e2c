<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm現金入力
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.クリアボタン = New System.Windows.Forms.Button()
        Me.登録ボタン = New System.Windows.Forms.Button()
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
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.日付ピッカー = New System.Windows.Forms.DateTimePicker()
        Me.摘要コンボ = New FamilyAccount8.uc摘要コンボ()
        Me.金額テキスト = New FamilyAccount8.通貨入力テキストボックス()
        Me.科目選択コンボ = New FamilyAccount8.uc科目選択コンボ()
        Me.入出金コンボ = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.cmdCashHelp = New System.Windows.Forms.Button()
        Me.cmdKamokuHelpBS = New System.Windows.Forms.Button()
        Me.cmdKamokuHelpPL = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.dgvOmonaKamoku = New System.Windows.Forms.DataGridView()
        Me.Column1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column3 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column4 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column5 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column6 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column7 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column8 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Column9 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.FlowLayoutPanel3.SuspendLayout()
        CType(Me.dgvOmonaKamoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel1, 0, 3)
        Me.TableLayoutPanel1.Controls.Add(Me.dgv1, 0, 5)
        Me.TableLayoutPanel1.Controls.Add(Me.TableLayoutPanel2, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel2, 0, 4)
        Me.TableLayoutPanel1.Controls.Add(Me.FlowLayoutPanel3, 0, 1)
        Me.TableLayoutPanel1.Controls.Add(Me.dgvOmonaKamoku, 0, 2)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 6
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 57.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 32.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(661, 758)
        Me.TableLayoutPanel1.TabIndex = 0
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoSize = True
        Me.FlowLayoutPanel1.Controls.Add(Me.クリアボタン)
        Me.FlowLayoutPanel1.Controls.Add(Me.登録ボタン)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(3, 175)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(655, 26)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'クリアボタン
        '
        Me.クリアボタン.Location = New System.Drawing.Point(598, 3)
        Me.クリアボタン.Name = "クリアボタン"
        Me.クリアボタン.Size = New System.Drawing.Size(54, 24)
        Me.クリアボタン.TabIndex = 6
        Me.クリアボタン.Text = "クリア"
        Me.クリアボタン.UseVisualStyleBackColor = True
        '
        '登録ボタン
        '
        Me.登録ボタン.Enabled = False
        Me.登録ボタン.Location = New System.Drawing.Point(538, 3)
        Me.登録ボタン.Name = "登録ボタン"
        Me.登録ボタン.Size = New System.Drawing.Size(54, 24)
        Me.登録ボタン.TabIndex = 5
        Me.登録ボタン.Tag = "-1"
        Me.登録ボタン.Text = "登録"
        Me.登録ボタン.UseVisualStyleBackColor = True
        '
        'dgv1
        '
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.AntiqueWhite
        Me.dgv1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv1.CausesValidation = False
        Me.dgv1.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.伝票ID, Me.日付, Me.内容, Me.相手科目, Me.入金, Me.出金, Me.残高, Me.訂正, Me.複写, Me.削除})
        Me.dgv1.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgv1.Location = New System.Drawing.Point(3, 239)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv1.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        Me.dgv1.RowTemplate.Height = 21
        Me.dgv1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgv1.Size = New System.Drawing.Size(655, 509)
        Me.dgv1.TabIndex = 2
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
        DataGridViewCellStyle3.Format = "MM/dd"
        Me.日付.DefaultCellStyle = DataGridViewCellStyle3
        Me.日付.HeaderText = "日付"
        Me.日付.Name = "日付"
        Me.日付.ReadOnly = True
        Me.日付.Width = 55
        '
        '内容
        '
        Me.内容.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.内容.FillWeight = 50.0!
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
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "c0"
        Me.入金.DefaultCellStyle = DataGridViewCellStyle4
        Me.入金.HeaderText = "入金(増)"
        Me.入金.Name = "入金"
        Me.入金.ReadOnly = True
        Me.入金.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.入金.Width = 70
        '
        '出金
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "c0"
        Me.出金.DefaultCellStyle = DataGridViewCellStyle5
        Me.出金.HeaderText = "出金(減)"
        Me.出金.Name = "出金"
        Me.出金.ReadOnly = True
        Me.出金.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.出金.Width = 70
        '
        '残高
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "c0"
        Me.残高.DefaultCellStyle = DataGridViewCellStyle6
        Me.残高.HeaderText = "残高"
        Me.残高.Name = "残高"
        Me.残高.ReadOnly = True
        Me.残高.Width = 80
        '
        '訂正
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.White
        Me.訂正.DefaultCellStyle = DataGridViewCellStyle7
        Me.訂正.HeaderText = "訂正"
        Me.訂正.LinkColor = System.Drawing.Color.RoyalBlue
        Me.訂正.Name = "訂正"
        Me.訂正.ReadOnly = True
        Me.訂正.Text = "訂正"
        Me.訂正.VisitedLinkColor = System.Drawing.Color.RoyalBlue
        Me.訂正.Width = 40
        '
        '複写
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        Me.複写.DefaultCellStyle = DataGridViewCellStyle8
        Me.複写.HeaderText = "複写"
        Me.複写.LinkColor = System.Drawing.Color.RoyalBlue
        Me.複写.Name = "複写"
        Me.複写.ReadOnly = True
        Me.複写.Text = "複写"
        Me.複写.VisitedLinkColor = System.Drawing.Color.RoyalBlue
        Me.複写.Width = 40
        '
        '削除
        '
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.White
        Me.削除.DefaultCellStyle = DataGridViewCellStyle9
        Me.削除.HeaderText = "削除"
        Me.削除.LinkColor = System.Drawing.Color.RoyalBlue
        Me.削除.Name = "削除"
        Me.削除.ReadOnly = True
        Me.削除.Text = "削除"
        Me.削除.VisitedLinkColor = System.Drawing.Color.RoyalBlue
        Me.削除.Width = 40
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 5
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 78.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label1, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.日付ピッカー, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.摘要コンボ, 2, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.金額テキスト, 4, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.科目選択コンボ, 3, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.入出金コンボ, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label3, 4, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label4, 3, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label5, 2, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label2, 1, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Top
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(655, 51)
        Me.TableLayoutPanel2.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(3, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(29, 12)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "日付"
        '
        '日付ピッカー
        '
        Me.日付ピッカー.CustomFormat = "MM/dd"
        Me.日付ピッカー.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.日付ピッカー.Location = New System.Drawing.Point(3, 25)
        Me.日付ピッカー.Name = "日付ピッカー"
        Me.日付ピッカー.Size = New System.Drawing.Size(60, 19)
        Me.日付ピッカー.TabIndex = 0
        '
        '摘要コンボ
        '
        Me.摘要コンボ.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.摘要コンボ.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.摘要コンボ.Dock = System.Windows.Forms.DockStyle.Top
        Me.摘要コンボ.FormattingEnabled = True
        Me.摘要コンボ.InputType = FamilyAccount8.uc摘要コンボ.EnumInputType.現金
        Me.摘要コンボ.Location = New System.Drawing.Point(154, 25)
        Me.摘要コンボ.MaxDropDownItems = 10
        Me.摘要コンボ.MaxLength = 50
        Me.摘要コンボ.Name = "摘要コンボ"
        Me.摘要コンボ.Size = New System.Drawing.Size(207, 20)
        Me.摘要コンボ.TabIndex = 1
        '
        '金額テキスト
        '
        Me.金額テキスト.Dock = System.Windows.Forms.DockStyle.Fill
        Me.金額テキスト.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.金額テキスト.Location = New System.Drawing.Point(580, 25)
        Me.金額テキスト.MaxLength = 30
        Me.金額テキスト.Name = "金額テキスト"
        Me.金額テキスト.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.金額テキスト.Size = New System.Drawing.Size(72, 19)
        Me.金額テキスト.TabIndex = 4
        Me.金額テキスト.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '科目選択コンボ
        '
        Me.科目選択コンボ.BlnDgvclick = False
        Me.科目選択コンボ.DisplayMember = "科目ID"
        Me.科目選択コンボ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.科目選択コンボ.DrawMode = System.Windows.Forms.DrawMode.OwnerDrawFixed
        Me.科目選択コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.科目選択コンボ.DropDownWidth = 300
        Me.科目選択コンボ.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.科目選択コンボ.FormattingEnabled = True
        Me.科目選択コンボ.InputType = FamilyAccount8.uc科目選択コンボ.EnumInputType.現金
        Me.科目選択コンボ.Location = New System.Drawing.Point(367, 25)
        Me.科目選択コンボ.MaxDropDownItems = 15
        Me.科目選択コンボ.Name = "科目選択コンボ"
        Me.科目選択コンボ.Size = New System.Drawing.Size(207, 20)
        Me.科目選択コンボ.TabIndex = 2
        Me.科目選択コンボ.ValueMember = "科目ID"
        '
        '入出金コンボ
        '
        Me.入出金コンボ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.入出金コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.入出金コンボ.FormattingEnabled = True
        Me.入出金コンボ.Items.AddRange(New Object() {"出金(減)", "入金(増)"})
        Me.入出金コンボ.Location = New System.Drawing.Point(69, 25)
        Me.入出金コンボ.Name = "入出金コンボ"
        Me.入出金コンボ.Size = New System.Drawing.Size(79, 20)
        Me.入出金コンボ.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(580, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(29, 12)
        Me.Label3.TabIndex = 6
        Me.Label3.Text = "金額"
        '
        'Label4
        '
        Me.Label4.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(367, 5)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(53, 12)
        Me.Label4.TabIndex = 8
        Me.Label4.Text = "相手科目"
        '
        'Label5
        '
        Me.Label5.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(154, 5)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(29, 12)
        Me.Label5.TabIndex = 9
        Me.Label5.Text = "内容"
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(69, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(41, 12)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "入出金"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.AutoSize = True
        Me.FlowLayoutPanel2.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel2.Controls.Add(Me.cmdCashHelp)
        Me.FlowLayoutPanel2.Controls.Add(Me.cmdKamokuHelpBS)
        Me.FlowLayoutPanel2.Controls.Add(Me.cmdKamokuHelpPL)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(3, 207)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(655, 26)
        Me.FlowLayoutPanel2.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label6.Location = New System.Drawing.Point(0, 10)
        Me.Label6.Margin = New System.Windows.Forms.Padding(0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(327, 20)
        Me.Label6.TabIndex = 7
        Me.Label6.Text = "降順表示"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmdCashHelp
        '
        Me.cmdCashHelp.Location = New System.Drawing.Point(330, 3)
        Me.cmdCashHelp.Name = "cmdCashHelp"
        Me.cmdCashHelp.Size = New System.Drawing.Size(116, 24)
        Me.cmdCashHelp.TabIndex = 1
        Me.cmdCashHelp.Tag = "-1"
        Me.cmdCashHelp.Text = "現金入力の手引き"
        Me.cmdCashHelp.UseVisualStyleBackColor = True
        '
        'cmdKamokuHelpBS
        '
        Me.cmdKamokuHelpBS.Location = New System.Drawing.Point(452, 3)
        Me.cmdKamokuHelpBS.Name = "cmdKamokuHelpBS"
        Me.cmdKamokuHelpBS.Size = New System.Drawing.Size(96, 24)
        Me.cmdKamokuHelpBS.TabIndex = 2
        Me.cmdKamokuHelpBS.Tag = "-1"
        Me.cmdKamokuHelpBS.Text = "科目一覧(財)"
        Me.cmdKamokuHelpBS.UseVisualStyleBackColor = True
        '
        'cmdKamokuHelpPL
        '
        Me.cmdKamokuHelpPL.Location = New System.Drawing.Point(554, 3)
        Me.cmdKamokuHelpPL.Name = "cmdKamokuHelpPL"
        Me.cmdKamokuHelpPL.Size = New System.Drawing.Size(96, 24)
        Me.cmdKamokuHelpPL.TabIndex = 3
        Me.cmdKamokuHelpPL.Tag = "-1"
        Me.cmdKamokuHelpPL.Text = "科目一覧(消)"
        Me.cmdKamokuHelpPL.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.Label7)
        Me.FlowLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(3, 60)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(655, 19)
        Me.FlowLayoutPanel3.TabIndex = 4
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Label7.Location = New System.Drawing.Point(3, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(75, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "主な相手科目"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'dgvOmonaKamoku
        '
        Me.dgvOmonaKamoku.AllowUserToDeleteRows = False
        Me.dgvOmonaKamoku.AllowUserToResizeColumns = False
        Me.dgvOmonaKamoku.AllowUserToResizeRows = False
        Me.dgvOmonaKamoku.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.Fill
        Me.dgvOmonaKamoku.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCellsExceptHeaders
        Me.dgvOmonaKamoku.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvOmonaKamoku.ColumnHeadersVisible = False
        Me.dgvOmonaKamoku.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.Column1, Me.Column2, Me.Column3, Me.Column4, Me.Column5, Me.Column6, Me.Column7, Me.Column8, Me.Column9})
        Me.dgvOmonaKamoku.Dock = System.Windows.Forms.DockStyle.Top
        Me.dgvOmonaKamoku.Location = New System.Drawing.Point(3, 85)
        Me.dgvOmonaKamoku.Name = "dgvOmonaKamoku"
        Me.dgvOmonaKamoku.ReadOnly = True
        Me.dgvOmonaKamoku.RowHeadersVisible = False
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvOmonaKamoku.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.dgvOmonaKamoku.RowTemplate.Height = 21
        Me.dgvOmonaKamoku.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvOmonaKamoku.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvOmonaKamoku.Size = New System.Drawing.Size(655, 82)
        Me.dgvOmonaKamoku.TabIndex = 5
        '
        'Column1
        '
        Me.Column1.HeaderText = "Column1"
        Me.Column1.Name = "Column1"
        Me.Column1.ReadOnly = True
        '
        'Column2
        '
        Me.Column2.HeaderText = "Column2"
        Me.Column2.Name = "Column2"
        Me.Column2.ReadOnly = True
        '
        'Column3
        '
        Me.Column3.HeaderText = "Column3"
        Me.Column3.Name = "Column3"
        Me.Column3.ReadOnly = True
        '
        'Column4
        '
        Me.Column4.HeaderText = "Column4"
        Me.Column4.Name = "Column4"
        Me.Column4.ReadOnly = True
        '
        'Column5
        '
        Me.Column5.HeaderText = "Column5"
        Me.Column5.Name = "Column5"
        Me.Column5.ReadOnly = True
        '
        'Column6
        '
        Me.Column6.HeaderText = "Column6"
        Me.Column6.Name = "Column6"
        Me.Column6.ReadOnly = True
        '
        'Column7
        '
        Me.Column7.HeaderText = "Column7"
        Me.Column7.Name = "Column7"
        Me.Column7.ReadOnly = True
        '
        'Column8
        '
        Me.Column8.HeaderText = "Column8"
        Me.Column8.Name = "Column8"
        Me.Column8.ReadOnly = True
        '
        'Column9
        '
        Me.Column9.HeaderText = "Column9"
        Me.Column9.Name = "Column9"
        Me.Column9.ReadOnly = True
        '
        'frm現金入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 758)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.Name = "frm現金入力"
        Me.ShowIcon = False
        Me.Text = "現金入力"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel3.PerformLayout()
        CType(Me.dgvOmonaKamoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents TableLayoutPanel2 As TableLayoutPanel
    Friend WithEvents Label1 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents 入出金コンボ As ComboBox
    Friend WithEvents 日付ピッカー As DateTimePicker
    Friend WithEvents Label5 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents クリアボタン As Button
    Friend WithEvents 登録ボタン As Button
    Friend WithEvents 金額テキスト As 通貨入力テキストボックス
    Friend WithEvents 科目選択コンボ As uc科目選択コンボ
    Friend WithEvents 摘要コンボ As uc摘要コンボ
    Friend WithEvents dgv1 As DataGridView
    Friend WithEvents 摘要DataGridViewTextBoxColumn As DataGridViewTextBoxColumn
    Friend WithEvents cmdKamokuHelpPL As Button
    Friend WithEvents cmdKamokuHelpBS As Button
    Friend WithEvents cmdCashHelp As Button
    Friend WithEvents Label6 As Label
    Friend WithEvents 伝票ID As DataGridViewTextBoxColumn
    Friend WithEvents 日付 As DataGridViewTextBoxColumn
    Friend WithEvents 内容 As DataGridViewTextBoxColumn
    Friend WithEvents 相手科目 As DataGridViewTextBoxColumn
    Friend WithEvents 入金 As DataGridViewTextBoxColumn
    Friend WithEvents 出金 As DataGridViewTextBoxColumn
    Friend WithEvents 残高 As DataGridViewTextBoxColumn
    Friend WithEvents 訂正 As DataGridViewLinkColumn
    Friend WithEvents 複写 As DataGridViewLinkColumn
    Friend WithEvents 削除 As DataGridViewLinkColumn
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents FlowLayoutPanel3 As FlowLayoutPanel
    Friend WithEvents Label7 As Label
    Friend WithEvents dgvOmonaKamoku As DataGridView
    Friend WithEvents Column1 As DataGridViewTextBoxColumn
    Friend WithEvents Column2 As DataGridViewTextBoxColumn
    Friend WithEvents Column3 As DataGridViewTextBoxColumn
    Friend WithEvents Column4 As DataGridViewTextBoxColumn
    Friend WithEvents Column5 As DataGridViewTextBoxColumn
    Friend WithEvents Column6 As DataGridViewTextBoxColumn
    Friend WithEvents Column7 As DataGridViewTextBoxColumn
    Friend WithEvents Column8 As DataGridViewTextBoxColumn
    Friend WithEvents Column9 As DataGridViewTextBoxColumn
End Class
