<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm売掛金未収金入力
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm売掛金未収金入力))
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
        Me.TableLayoutPanel4 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker()
        Me.TableLayoutPanel5 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DateTimePicker2 = New System.Windows.Forms.DateTimePicker()
        Me.TableLayoutPanel6 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.DateTimePicker3 = New System.Windows.Forms.DateTimePicker()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.クリアボタン = New System.Windows.Forms.Button()
        Me.登録ボタン = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel2 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.combo補助科目 = New System.Windows.Forms.ComboBox()
        Me.TableLayoutPanel8 = New System.Windows.Forms.TableLayoutPanel()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.日付ピッカー = New System.Windows.Forms.DateTimePicker()
        Me.金額テキスト = New FamilyAccount8.通貨入力テキストボックス()
        Me.科目選択コンボ = New FamilyAccount8.uc科目選択コンボ()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.摘要コンボ = New FamilyAccount8.uc摘要コンボ()
        Me.入出金コンボ = New System.Windows.Forms.ComboBox()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.FlowLayoutPanel3 = New System.Windows.Forms.FlowLayoutPanel()
        Me.cmdKamokuHelpPL = New System.Windows.Forms.Button()
        Me.cmdKamokuHelpBS = New System.Windows.Forms.Button()
        Me.cmdUrikakekinMisyukinHelp = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TableLayoutPanel7 = New System.Windows.Forms.TableLayoutPanel()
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
        Me.FlowLayoutPanel4 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.伝票ID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.日付 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.相手科目 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.増加 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.減少 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.残高 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.訂正 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.複写 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.削除 = New System.Windows.Forms.DataGridViewLinkColumn()
        Me.TableLayoutPanel4.SuspendLayout()
        Me.TableLayoutPanel5.SuspendLayout()
        Me.TableLayoutPanel6.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.FlowLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel8.SuspendLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel3.SuspendLayout()
        Me.TableLayoutPanel7.SuspendLayout()
        CType(Me.dgvOmonaKamoku, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel4.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 5
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.Label7, 0, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel4.TabIndex = 0
        '
        'Label7
        '
        Me.Label7.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(3, 44)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(29, 12)
        Me.Label7.TabIndex = 0
        Me.Label7.Text = "日付"
        '
        'DateTimePicker1
        '
        Me.DateTimePicker1.CustomFormat = "MM/dd"
        Me.DateTimePicker1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateTimePicker1.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker1.Location = New System.Drawing.Point(3, 25)
        Me.DateTimePicker1.Name = "DateTimePicker1"
        Me.DateTimePicker1.Size = New System.Drawing.Size(60, 19)
        Me.DateTimePicker1.TabIndex = 0
        '
        'TableLayoutPanel5
        '
        Me.TableLayoutPanel5.ColumnCount = 5
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel5.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.TableLayoutPanel5.Controls.Add(Me.Label8, 0, 0)
        Me.TableLayoutPanel5.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel5.Name = "TableLayoutPanel5"
        Me.TableLayoutPanel5.RowCount = 1
        Me.TableLayoutPanel5.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel5.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel5.TabIndex = 0
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 44)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(29, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "日付"
        '
        'DateTimePicker2
        '
        Me.DateTimePicker2.CustomFormat = "MM/dd"
        Me.DateTimePicker2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateTimePicker2.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker2.Location = New System.Drawing.Point(3, 25)
        Me.DateTimePicker2.Name = "DateTimePicker2"
        Me.DateTimePicker2.Size = New System.Drawing.Size(60, 19)
        Me.DateTimePicker2.TabIndex = 0
        '
        'TableLayoutPanel6
        '
        Me.TableLayoutPanel6.ColumnCount = 5
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle())
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 200.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 71.0!))
        Me.TableLayoutPanel6.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 126.0!))
        Me.TableLayoutPanel6.Controls.Add(Me.Label9, 0, 0)
        Me.TableLayoutPanel6.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel6.Name = "TableLayoutPanel6"
        Me.TableLayoutPanel6.RowCount = 1
        Me.TableLayoutPanel6.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel6.Size = New System.Drawing.Size(200, 100)
        Me.TableLayoutPanel6.TabIndex = 0
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(3, 44)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 0
        Me.Label9.Text = "日付"
        '
        'DateTimePicker3
        '
        Me.DateTimePicker3.CustomFormat = "MM/dd"
        Me.DateTimePicker3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.DateTimePicker3.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.DateTimePicker3.Location = New System.Drawing.Point(3, 25)
        Me.DateTimePicker3.Name = "DateTimePicker3"
        Me.DateTimePicker3.Size = New System.Drawing.Size(60, 19)
        Me.DateTimePicker3.TabIndex = 0
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.AutoScroll = True
        Me.TableLayoutPanel3.ColumnCount = 2
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.FlowLayoutPanel1, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.FlowLayoutPanel2, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(0, 169)
        Me.TableLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(658, 30)
        Me.TableLayoutPanel3.TabIndex = 4
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Button1)
        Me.FlowLayoutPanel1.Controls.Add(Me.クリアボタン)
        Me.FlowLayoutPanel1.Controls.Add(Me.登録ボタン)
        Me.FlowLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(329, 0)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(329, 30)
        Me.FlowLayoutPanel1.TabIndex = 2
        '
        'Button1
        '
        Me.Button1.Enabled = False
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(263, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(63, 24)
        Me.Button1.TabIndex = 9
        Me.Button1.Text = "手引き"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'クリアボタン
        '
        Me.クリアボタン.Location = New System.Drawing.Point(203, 3)
        Me.クリアボタン.Name = "クリアボタン"
        Me.クリアボタン.Size = New System.Drawing.Size(54, 24)
        Me.クリアボタン.TabIndex = 6
        Me.クリアボタン.Text = "クリア"
        Me.クリアボタン.UseVisualStyleBackColor = True
        '
        '登録ボタン
        '
        Me.登録ボタン.Enabled = False
        Me.登録ボタン.Location = New System.Drawing.Point(143, 3)
        Me.登録ボタン.Name = "登録ボタン"
        Me.登録ボタン.Size = New System.Drawing.Size(54, 24)
        Me.登録ボタン.TabIndex = 5
        Me.登録ボタン.Tag = "-1"
        Me.登録ボタン.Text = "登録"
        Me.登録ボタン.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.Label6)
        Me.FlowLayoutPanel2.Controls.Add(Me.combo補助科目)
        Me.FlowLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(329, 30)
        Me.FlowLayoutPanel2.TabIndex = 3
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 10)
        Me.Label6.Margin = New System.Windows.Forms.Padding(3, 10, 3, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(71, 12)
        Me.Label6.TabIndex = 0
        Me.Label6.Text = "得意先選択："
        '
        'combo補助科目
        '
        Me.combo補助科目.DisplayMember = "科目ID"
        Me.combo補助科目.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.combo補助科目.FormattingEnabled = True
        Me.combo補助科目.Location = New System.Drawing.Point(83, 6)
        Me.combo補助科目.Margin = New System.Windows.Forms.Padding(6, 6, 3, 3)
        Me.combo補助科目.Name = "combo補助科目"
        Me.combo補助科目.Size = New System.Drawing.Size(134, 20)
        Me.combo補助科目.TabIndex = 4
        Me.combo補助科目.ValueMember = "科目ID"
        '
        'TableLayoutPanel8
        '
        Me.TableLayoutPanel8.AutoSize = True
        Me.TableLayoutPanel8.ColumnCount = 5
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 66.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel8.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 85.0!))
        Me.TableLayoutPanel8.Controls.Add(Me.Label10, 0, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.日付ピッカー, 0, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.金額テキスト, 4, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.科目選択コンボ, 3, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.Label14, 4, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label12, 3, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label13, 2, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.Label11, 1, 0)
        Me.TableLayoutPanel8.Controls.Add(Me.摘要コンボ, 2, 1)
        Me.TableLayoutPanel8.Controls.Add(Me.入出金コンボ, 1, 1)
        Me.TableLayoutPanel8.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel8.Margin = New System.Windows.Forms.Padding(3, 3, 3, 0)
        Me.TableLayoutPanel8.Name = "TableLayoutPanel8"
        Me.TableLayoutPanel8.RowCount = 2
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 22.0!))
        Me.TableLayoutPanel8.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel8.Size = New System.Drawing.Size(654, 48)
        Me.TableLayoutPanel8.TabIndex = 1
        '
        'Label10
        '
        Me.Label10.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(3, 5)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(29, 12)
        Me.Label10.TabIndex = 0
        Me.Label10.Text = "日付"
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
        '金額テキスト
        '
        Me.金額テキスト.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.金額テキスト.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.金額テキスト.Location = New System.Drawing.Point(572, 25)
        Me.金額テキスト.MaxLength = 30
        Me.金額テキスト.Name = "金額テキスト"
        Me.金額テキスト.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.金額テキスト.Size = New System.Drawing.Size(79, 19)
        Me.金額テキスト.TabIndex = 4
        Me.金額テキスト.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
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
        Me.科目選択コンボ.InputType = FamilyAccount8.uc科目選択コンボ.EnumInputType.売掛金未収金
        Me.科目選択コンボ.Location = New System.Drawing.Point(363, 25)
        Me.科目選択コンボ.MaxDropDownItems = 15
        Me.科目選択コンボ.Name = "科目選択コンボ"
        Me.科目選択コンボ.Size = New System.Drawing.Size(194, 20)
        Me.科目選択コンボ.TabIndex = 2
        Me.科目選択コンボ.ValueMember = "科目ID"
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(572, 5)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 6
        Me.Label14.Text = "金額"
        '
        'Label12
        '
        Me.Label12.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(363, 5)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(53, 12)
        Me.Label12.TabIndex = 8
        Me.Label12.Text = "相手科目"
        '
        'Label13
        '
        Me.Label13.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(154, 5)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(29, 12)
        Me.Label13.TabIndex = 9
        Me.Label13.Text = "内容"
        '
        'Label11
        '
        Me.Label11.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(69, 5)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(35, 12)
        Me.Label11.TabIndex = 5
        Me.Label11.Text = "増・減"
        '
        '摘要コンボ
        '
        Me.摘要コンボ.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.摘要コンボ.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.摘要コンボ.Dock = System.Windows.Forms.DockStyle.Fill
        Me.摘要コンボ.FormattingEnabled = True
        Me.摘要コンボ.InputType = FamilyAccount8.uc摘要コンボ.EnumInputType.売掛金未収金
        Me.摘要コンボ.Location = New System.Drawing.Point(154, 25)
        Me.摘要コンボ.MaxDropDownItems = 10
        Me.摘要コンボ.MaxLength = 50
        Me.摘要コンボ.Name = "摘要コンボ"
        Me.摘要コンボ.Size = New System.Drawing.Size(203, 20)
        Me.摘要コンボ.TabIndex = 10
        '
        '入出金コンボ
        '
        Me.入出金コンボ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.入出金コンボ.FormattingEnabled = True
        Me.入出金コンボ.Items.AddRange(New Object() {"減少", "増加"})
        Me.入出金コンボ.Location = New System.Drawing.Point(69, 25)
        Me.入出金コンボ.Name = "入出金コンボ"
        Me.入出金コンボ.Size = New System.Drawing.Size(79, 20)
        Me.入出金コンボ.TabIndex = 3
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
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.伝票ID, Me.日付, Me.内容, Me.相手科目, Me.増加, Me.減少, Me.残高, Me.訂正, Me.複写, Me.削除})
        Me.dgv1.Location = New System.Drawing.Point(3, 232)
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
        Me.dgv1.Size = New System.Drawing.Size(655, 523)
        Me.dgv1.TabIndex = 5
        Me.dgv1.TabStop = False
        '
        'FlowLayoutPanel3
        '
        Me.FlowLayoutPanel3.Controls.Add(Me.cmdKamokuHelpPL)
        Me.FlowLayoutPanel3.Controls.Add(Me.cmdKamokuHelpBS)
        Me.FlowLayoutPanel3.Controls.Add(Me.cmdUrikakekinMisyukinHelp)
        Me.FlowLayoutPanel3.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel3.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel3.Location = New System.Drawing.Point(0, 199)
        Me.FlowLayoutPanel3.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel3.Name = "FlowLayoutPanel3"
        Me.FlowLayoutPanel3.Size = New System.Drawing.Size(658, 30)
        Me.FlowLayoutPanel3.TabIndex = 6
        '
        'cmdKamokuHelpPL
        '
        Me.cmdKamokuHelpPL.Location = New System.Drawing.Point(559, 3)
        Me.cmdKamokuHelpPL.Name = "cmdKamokuHelpPL"
        Me.cmdKamokuHelpPL.Size = New System.Drawing.Size(96, 24)
        Me.cmdKamokuHelpPL.TabIndex = 5
        Me.cmdKamokuHelpPL.Tag = "-1"
        Me.cmdKamokuHelpPL.Text = "科目一覧(消)"
        Me.cmdKamokuHelpPL.UseVisualStyleBackColor = True
        '
        'cmdKamokuHelpBS
        '
        Me.cmdKamokuHelpBS.Location = New System.Drawing.Point(457, 3)
        Me.cmdKamokuHelpBS.Name = "cmdKamokuHelpBS"
        Me.cmdKamokuHelpBS.Size = New System.Drawing.Size(96, 24)
        Me.cmdKamokuHelpBS.TabIndex = 4
        Me.cmdKamokuHelpBS.Tag = "-1"
        Me.cmdKamokuHelpBS.Text = "科目一覧(財)"
        Me.cmdKamokuHelpBS.UseVisualStyleBackColor = True
        '
        'cmdUrikakekinMisyukinHelp
        '
        Me.cmdUrikakekinMisyukinHelp.Location = New System.Drawing.Point(282, 3)
        Me.cmdUrikakekinMisyukinHelp.Name = "cmdUrikakekinMisyukinHelp"
        Me.cmdUrikakekinMisyukinHelp.Size = New System.Drawing.Size(169, 24)
        Me.cmdUrikakekinMisyukinHelp.TabIndex = 3
        Me.cmdUrikakekinMisyukinHelp.Tag = "-1"
        Me.cmdUrikakekinMisyukinHelp.Text = "売掛金・未収金入力の手引き"
        Me.cmdUrikakekinMisyukinHelp.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(5, 0)
        Me.Label1.Margin = New System.Windows.Forms.Padding(0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(274, 27)
        Me.Label1.TabIndex = 6
        Me.Label1.Text = "降順表示"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.BottomLeft
        '
        'TableLayoutPanel7
        '
        Me.TableLayoutPanel7.ColumnCount = 1
        Me.TableLayoutPanel7.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.Controls.Add(Me.dgvOmonaKamoku, 0, 2)
        Me.TableLayoutPanel7.Controls.Add(Me.FlowLayoutPanel4, 0, 1)
        Me.TableLayoutPanel7.Controls.Add(Me.FlowLayoutPanel3, 0, 5)
        Me.TableLayoutPanel7.Controls.Add(Me.dgv1, 0, 6)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel8, 0, 0)
        Me.TableLayoutPanel7.Controls.Add(Me.TableLayoutPanel3, 0, 3)
        Me.TableLayoutPanel7.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel7.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel7.Name = "TableLayoutPanel7"
        Me.TableLayoutPanel7.RowCount = 7
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 25.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 90.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle())
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel7.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel7.Size = New System.Drawing.Size(661, 758)
        Me.TableLayoutPanel7.TabIndex = 1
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
        Me.dgvOmonaKamoku.Location = New System.Drawing.Point(3, 82)
        Me.dgvOmonaKamoku.Name = "dgvOmonaKamoku"
        Me.dgvOmonaKamoku.ReadOnly = True
        Me.dgvOmonaKamoku.RowHeadersVisible = False
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.dgvOmonaKamoku.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dgvOmonaKamoku.RowTemplate.Height = 21
        Me.dgvOmonaKamoku.ScrollBars = System.Windows.Forms.ScrollBars.None
        Me.dgvOmonaKamoku.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dgvOmonaKamoku.Size = New System.Drawing.Size(655, 82)
        Me.dgvOmonaKamoku.TabIndex = 10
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
        'FlowLayoutPanel4
        '
        Me.FlowLayoutPanel4.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.FlowLayoutPanel4.Location = New System.Drawing.Point(3, 57)
        Me.FlowLayoutPanel4.Name = "FlowLayoutPanel4"
        Me.FlowLayoutPanel4.Size = New System.Drawing.Size(655, 19)
        Me.FlowLayoutPanel4.TabIndex = 9
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 12)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "主な相手科目"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.BottomLeft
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
        DataGridViewCellStyle4.Format = "MM/dd"
        Me.日付.DefaultCellStyle = DataGridViewCellStyle4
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
        '増加
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle5.Format = "c0"
        Me.増加.DefaultCellStyle = DataGridViewCellStyle5
        Me.増加.HeaderText = "増加"
        Me.増加.Name = "増加"
        Me.増加.ReadOnly = True
        Me.増加.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.増加.Width = 70
        '
        '減少
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle6.Format = "c0"
        Me.減少.DefaultCellStyle = DataGridViewCellStyle6
        Me.減少.HeaderText = "減少"
        Me.減少.Name = "減少"
        Me.減少.ReadOnly = True
        Me.減少.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.減少.Width = 70
        '
        '残高
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle7.Format = "c0"
        Me.残高.DefaultCellStyle = DataGridViewCellStyle7
        Me.残高.HeaderText = "残高"
        Me.残高.Name = "残高"
        Me.残高.ReadOnly = True
        Me.残高.Width = 80
        '
        '訂正
        '
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle8.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.White
        Me.訂正.DefaultCellStyle = DataGridViewCellStyle8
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
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        Me.複写.DefaultCellStyle = DataGridViewCellStyle9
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
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.White
        Me.削除.DefaultCellStyle = DataGridViewCellStyle10
        Me.削除.HeaderText = "削除"
        Me.削除.LinkColor = System.Drawing.Color.RoyalBlue
        Me.削除.Name = "削除"
        Me.削除.ReadOnly = True
        Me.削除.Text = "削除"
        Me.削除.VisitedLinkColor = System.Drawing.Color.RoyalBlue
        Me.削除.Width = 40
        '
        'frm売掛金未収金入力
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(661, 758)
        Me.Controls.Add(Me.TableLayoutPanel7)
        Me.MaximizeBox = False
        Me.Name = "frm売掛金未収金入力"
        Me.ShowIcon = False
        Me.Text = "売掛金・未収金入力"
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        Me.TableLayoutPanel5.ResumeLayout(False)
        Me.TableLayoutPanel5.PerformLayout()
        Me.TableLayoutPanel6.ResumeLayout(False)
        Me.TableLayoutPanel6.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.FlowLayoutPanel2.PerformLayout()
        Me.TableLayoutPanel8.ResumeLayout(False)
        Me.TableLayoutPanel8.PerformLayout()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel7.ResumeLayout(False)
        Me.TableLayoutPanel7.PerformLayout()
        CType(Me.dgvOmonaKamoku, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel4.ResumeLayout(False)
        Me.FlowLayoutPanel4.PerformLayout()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents 摘要DataGridViewTextBoxColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents TableLayoutPanel4 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TableLayoutPanel5 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TableLayoutPanel6 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker3 As System.Windows.Forms.DateTimePicker
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents クリアボタン As System.Windows.Forms.Button
    Friend WithEvents 登録ボタン As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel2 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents combo補助科目 As System.Windows.Forms.ComboBox
    Friend WithEvents TableLayoutPanel8 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents 日付ピッカー As System.Windows.Forms.DateTimePicker
    Friend WithEvents 金額テキスト As FamilyAccount8.通貨入力テキストボックス
    Friend WithEvents 科目選択コンボ As FamilyAccount8.uc科目選択コンボ
    Friend WithEvents 入出金コンボ As System.Windows.Forms.ComboBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents FlowLayoutPanel3 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents cmdKamokuHelpPL As System.Windows.Forms.Button
    Friend WithEvents cmdKamokuHelpBS As System.Windows.Forms.Button
    Friend WithEvents cmdUrikakekinMisyukinHelp As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel7 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents FlowLayoutPanel4 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents dgvOmonaKamoku As System.Windows.Forms.DataGridView
    Friend WithEvents Column1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column3 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column4 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column5 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column6 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column7 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column8 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Column9 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 摘要コンボ As FamilyAccount8.uc摘要コンボ
    Friend WithEvents 伝票ID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 日付 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 相手科目 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 増加 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 減少 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 残高 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 訂正 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents 複写 As System.Windows.Forms.DataGridViewLinkColumn
    Friend WithEvents 削除 As System.Windows.Forms.DataGridViewLinkColumn
End Class
