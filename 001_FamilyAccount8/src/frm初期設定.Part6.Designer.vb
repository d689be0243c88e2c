Partial Class frm初期設定
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm初期設定))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle41 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle42 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド10.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Uc補助科目データグリッド10.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド10.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn111, Me.DataGridViewTextBoxColumn112, Me.DataGridViewTextBoxColumn113, Me.DataGridViewTextBoxColumn114, Me.DataGridViewTextBoxColumn115})
        Me.Uc補助科目データグリッド10.DataBinded = False
        Me.Uc補助科目データグリッド10.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド10.EnableMinus = False
        Me.Uc補助科目データグリッド10.Location = New System.Drawing.Point(17, 117)
        Me.Uc補助科目データグリッド10.MaxRows = 6
        Me.Uc補助科目データグリッド10.Name = "Uc補助科目データグリッド10"
        Me.Uc補助科目データグリッド10.ParentKamokuID = 20100
        Me.Uc補助科目データグリッド10.PointFlg = False
        Me.Uc補助科目データグリッド10.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド10.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド10.Size = New System.Drawing.Size(429, 200)
        Me.Uc補助科目データグリッド10.TabIndex = 16
        DataGridViewCellStyle2.NullValue = "-1"
        Me.DataGridViewTextBoxColumn111.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn111.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn111.Name = "DataGridViewTextBoxColumn111"
        Me.DataGridViewTextBoxColumn111.Visible = False
        '
        'DataGridViewTextBoxColumn112
        '
        Me.DataGridViewTextBoxColumn112.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn112.HeaderText = "金融機関名"
        Me.DataGridViewTextBoxColumn112.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn112.Name = "DataGridViewTextBoxColumn112"
        '
        'DataGridViewTextBoxColumn113
        '
        DataGridViewCellStyle31.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn113.DefaultCellStyle = DataGridViewCellStyle31
        Me.DataGridViewTextBoxColumn113.HeaderText = "現在のローン残高"
        Me.DataGridViewTextBoxColumn113.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn113.Name = "DataGridViewTextBoxColumn113"
        Me.DataGridViewTextBoxColumn113.Width = 120
        '
        'DataGridViewTextBoxColumn114
        '
        Me.DataGridViewTextBoxColumn114.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn114.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn114.Name = "DataGridViewTextBoxColumn114"
        Me.DataGridViewTextBoxColumn114.Width = 110
        '
        'DataGridViewTextBoxColumn115
        '
        Me.DataGridViewTextBoxColumn115.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn115.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn115.Name = "DataGridViewTextBoxColumn115"
        Me.DataGridViewTextBoxColumn115.Visible = False
        Me.DataGridViewTextBoxColumn115.Width = 80
        '
        'Label105
        '
        Me.Label105.AutoEllipsis = True
        Me.Label105.Location = New System.Drawing.Point(19, 41)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(427, 64)
        Me.Label105.TabIndex = 9
        Me.Label105.Text = "住宅ローン残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "金融機関は6機関まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "借入先の金融機関が7機関" & _
    "以上ある場合は、金融機関名をその他金融機関などとして、住宅ローン残高の合計を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "備考欄は借入条件の備忘記録としてお使いください。"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label106.Location = New System.Drawing.Point(19, 18)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(99, 12)
        Me.Label106.TabIndex = 8
        Me.Label106.Text = "住宅ローンの入力"
        '
        'TabPage33
        '
        Me.TabPage33.Controls.Add(Me.Uc補助科目データグリッド11)
        Me.TabPage33.Controls.Add(Me.Label107)
        Me.TabPage33.Controls.Add(Me.Label108)
        Me.TabPage33.Location = New System.Drawing.Point(4, 25)
        Me.TabPage33.Name = "TabPage33"
        Me.TabPage33.Size = New System.Drawing.Size(462, 378)
        Me.TabPage33.TabIndex = 13
        Me.TabPage33.Text = "その他借入金"
        Me.TabPage33.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド11
        '
        Me.Uc補助科目データグリッド11.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド11.ChildKamokuID = ""
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド11.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.Uc補助科目データグリッド11.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド11.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn116, Me.DataGridViewTextBoxColumn117, Me.DataGridViewTextBoxColumn118, Me.DataGridViewTextBoxColumn119, Me.DataGridViewTextBoxColumn120})
        Me.Uc補助科目データグリッド11.DataBinded = False
        Me.Uc補助科目データグリッド11.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド11.EnableMinus = False
        Me.Uc補助科目データグリッド11.Location = New System.Drawing.Point(21, 132)
        Me.Uc補助科目データグリッド11.MaxRows = 6
        Me.Uc補助科目データグリッド11.Name = "Uc補助科目データグリッド11"
        Me.Uc補助科目データグリッド11.ParentKamokuID = 20200
        Me.Uc補助科目データグリッド11.PointFlg = False
        Me.Uc補助科目データグリッド11.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド11.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド11.Size = New System.Drawing.Size(429, 184)
        Me.Uc補助科目データグリッド11.TabIndex = 17
        DataGridViewCellStyle34.NullValue = "-1"
        Me.DataGridViewTextBoxColumn116.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn116.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn116.Name = "DataGridViewTextBoxColumn116"
        Me.DataGridViewTextBoxColumn116.Visible = False
        '
        'DataGridViewTextBoxColumn117
        '
        Me.DataGridViewTextBoxColumn117.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn117.HeaderText = "金融機関名"
        Me.DataGridViewTextBoxColumn117.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn117.Name = "DataGridViewTextBoxColumn117"
        '
        'DataGridViewTextBoxColumn118
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn118.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn118.HeaderText = "現在のローン残高"
        Me.DataGridViewTextBoxColumn118.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn118.Name = "DataGridViewTextBoxColumn118"
        Me.DataGridViewTextBoxColumn118.Width = 120
        '
        'DataGridViewTextBoxColumn119
        '
        Me.DataGridViewTextBoxColumn119.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn119.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn119.Name = "DataGridViewTextBoxColumn119"
        Me.DataGridViewTextBoxColumn119.Width = 110
        '
        'DataGridViewTextBoxColumn120
        '
        Me.DataGridViewTextBoxColumn120.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn120.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn120.Name = "DataGridViewTextBoxColumn120"
        Me.DataGridViewTextBoxColumn120.Visible = False
        Me.DataGridViewTextBoxColumn120.Width = 80
        '
        'Label107
        '
        Me.Label107.AutoEllipsis = True
        Me.Label107.Location = New System.Drawing.Point(19, 41)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(431, 81)
        Me.Label107.TabIndex = 9
        Me.Label107.Text = "住宅ローン以外の借入金（教育ローン、自動車ローン、カードローン、消費者金融ロー" & _
    "ンなど）の残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その他借入金は６項" & _
    "目まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "借入先が７カ所以上ある場合は、金融機関名をその他金融機関などとして、残高合計を" & _
    "入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "備考欄は借入条件の備忘録としてお使いください。"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label108.Location = New System.Drawing.Point(19, 18)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(78, 12)
        Me.Label108.TabIndex = 8
        Me.Label108.Text = "その他借入金"
        '
        'TabPage34
        '
        Me.TabPage34.Controls.Add(Me.Uc補助科目データグリッド12)
        Me.TabPage34.Controls.Add(Me.Label109)
        Me.TabPage34.Controls.Add(Me.Label110)
        Me.TabPage34.Location = New System.Drawing.Point(4, 25)
        Me.TabPage34.Name = "TabPage34"
        Me.TabPage34.Size = New System.Drawing.Size(462, 378)
        Me.TabPage34.TabIndex = 14
        Me.TabPage34.Text = "カード未払金"
        Me.TabPage34.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド12
        '
        Me.Uc補助科目データグリッド12.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド12.ChildKamokuID = ""
        DataGridViewCellStyle37.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle37.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle37.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle37.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle37.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle37.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle37.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド12.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.Uc補助科目データグリッド12.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド12.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn121, Me.DataGridViewTextBoxColumn122, Me.DataGridViewTextBoxColumn123, Me.DataGridViewTextBoxColumn124, Me.DataGridViewTextBoxColumn125})
        Me.Uc補助科目データグリッド12.DataBinded = False
        Me.Uc補助科目データグリッド12.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド12.EnableMinus = False
        Me.Uc補助科目データグリッド12.Location = New System.Drawing.Point(23, 110)
        Me.Uc補助科目データグリッド12.MaxRows = 30
        Me.Uc補助科目データグリッド12.Name = "Uc補助科目データグリッド12"
        Me.Uc補助科目データグリッド12.ParentKamokuID = 20300
        Me.Uc補助科目データグリッド12.PointFlg = False
        Me.Uc補助科目データグリッド12.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド12.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド12.Size = New System.Drawing.Size(429, 209)
        Me.Uc補助科目データグリッド12.TabIndex = 17
        DataGridViewCellStyle39.NullValue = "-1"
        Me.DataGridViewTextBoxColumn121.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn121.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn121.Name = "DataGridViewTextBoxColumn121"
        Me.DataGridViewTextBoxColumn121.Visible = False
        '
        'DataGridViewTextBoxColumn122
        '
        Me.DataGridViewTextBoxColumn122.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn122.HeaderText = "カード会社名"
        Me.DataGridViewTextBoxColumn122.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn122.Name = "DataGridViewTextBoxColumn122"
        '
        'DataGridViewTextBoxColumn123
        '
        DataGridViewCellStyle41.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn123.DefaultCellStyle = DataGridViewCellStyle41
        Me.DataGridViewTextBoxColumn123.HeaderText = "支払い残高"
        Me.DataGridViewTextBoxColumn123.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn123.Name = "DataGridViewTextBoxColumn123"
        Me.DataGridViewTextBoxColumn123.Width = 120
        '
        'DataGridViewTextBoxColumn124
        '
        Me.DataGridViewTextBoxColumn124.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn124.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn124.Name = "DataGridViewTextBoxColumn124"
        Me.DataGridViewTextBoxColumn124.Visible = False
        Me.DataGridViewTextBoxColumn124.Width = 110
        '
        'DataGridViewTextBoxColumn125
        '
        Me.DataGridViewTextBoxColumn125.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn125.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn125.Name = "DataGridViewTextBoxColumn125"
        Me.DataGridViewTextBoxColumn125.Visible = False
        Me.DataGridViewTextBoxColumn125.Width = 80
        '
        'Label109
        '
        Me.Label109.AutoEllipsis = True
        Me.Label109.Location = New System.Drawing.Point(21, 40)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(431, 67)
        Me.Label109.TabIndex = 10
        Me.Label109.Text = "クレジットカードの未払金（銀行決済が済んでいないクレジットカード利用残高）を入力" & _
    "してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "クレジットカード" & _
    "は30枚まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "クレジットカードが31枚以上ある場合は、カード会社名をその他カ" & _
    "ード会社などとして、未払金合計を入力してください。"
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label110.Location = New System.Drawing.Point(21, 17)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(112, 12)
        Me.Label110.TabIndex = 9
        Me.Label110.Text = "カード未払金の入力"
        '
        'TabPage35
        '
        Me.TabPage35.Controls.Add(Me.Uc補助科目データグリッド13)
        Me.TabPage35.Controls.Add(Me.Label111)
        Me.TabPage35.Controls.Add(Me.Label112)
        Me.TabPage35.Location = New System.Drawing.Point(4, 25)
        Me.TabPage35.Name = "TabPage35"
        Me.TabPage35.Size = New System.Drawing.Size(462, 378)
        Me.TabPage35.TabIndex = 15
        Me.TabPage35.Text = "未払金"
        Me.TabPage35.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド13
        '
        Me.Uc補助科目データグリッド13.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド13.ChildKamokuID = "20400,20500"
        DataGridViewCellStyle42.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle42.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle42.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle42.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle42.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle42.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle42.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド13.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle42
        Me.Uc補助科目データグリッド13.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド13.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn126, Me.DataGridViewTextBoxColumn127, Me.DataGridViewTextBoxColumn128, Me.DataGridViewTextBoxColumn129, Me.DataGridViewTextBoxColumn130})
        Me.Uc補助科目データグリッド13.DataBinded = False
        Me.Uc補助科目データグリッド13.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド13.EnableMinus = False
        Me.Uc補助科目データグリッド13.Location = New System.Drawing.Point(21, 79)
        Me.Uc補助科目データグリッド13.MaxRows = 2
        Me.Uc補助科目データグリッド13.Name = "Uc補助科目データグリッド13"
        Me.Uc補助科目データグリッド13.ParentKamokuID = 0
        Me.Uc補助科目データグリッド13.PointFlg = False
        Me.Uc補助科目データグリッド13.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド13.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド13.Size = New System.Drawing.Size(429, 239)
        Me.Uc補助科目データグリッド13.TabIndex = 17
        DataGridViewCellStyle44.NullValue = "-1"
        Me.DataGridViewTextBoxColumn126.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn126.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn126.Name = "DataGridViewTextBoxColumn126"
        Me.DataGridViewTextBoxColumn126.Visible = False
        '
        'DataGridViewTextBoxColumn127
        '
        Me.DataGridViewTextBoxColumn127.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn127.HeaderText = "負債名"
        Me.DataGridViewTextBoxColumn127.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn127.Name = "DataGridViewTextBoxColumn127"
        '
        'DataGridViewTextBoxColumn128
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn128.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn128.HeaderText = "負債額"
        Me.DataGridViewTextBoxColumn128.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn128.Name = "DataGridViewTextBoxColumn128"
        Me.DataGridViewTextBoxColumn128.Width = 120
        '
        'DataGridViewTextBoxColumn129
        '
        Me.DataGridViewTextBoxColumn129.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn129.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn129.Name = "DataGridViewTextBoxColumn129"
        Me.DataGridViewTextBoxColumn129.Visible = False
        Me.DataGridViewTextBoxColumn129.Width = 110
        '
        'DataGridViewTextBoxColumn130
        '
        Me.DataGridViewTextBoxColumn130.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn130.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn130.Name = "DataGridViewTextBoxColumn130"
        Me.DataGridViewTextBoxColumn130.Visible = False
        Me.DataGridViewTextBoxColumn130.Width = 80
        '
        'Label111
        '
        Me.Label111.AutoEllipsis = True
        Me.Label111.Location = New System.Drawing.Point(19, 41)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(431, 24)
        Me.Label111.TabIndex = 9
        Me.Label111.Text = "支払いの済んでいない消費代金（未払金）や一時的な預り金（その他負債）を入力してく" & _
    "ださい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label112.Location = New System.Drawing.Point(19, 18)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(148, 12)
        Me.Label112.TabIndex = 8
        Me.Label112.Text = "未払金・その他負債の入力"
        '
        'TabPage36
        '
        Me.TabPage36.Controls.Add(Me.Panel4)
        Me.TabPage36.Location = New System.Drawing.Point(4, 25)
        Me.TabPage36.Name = "TabPage36"
        Me.TabPage36.Size = New System.Drawing.Size(462, 378)
        Me.TabPage36.TabIndex = 16
        Me.TabPage36.Text = "正味財産"
        Me.TabPage36.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.AutoScroll = True
        Me.Panel4.Controls.Add(Me.RichTextBox4)
        Me.Panel4.Controls.Add(Me.Label113)
        Me.Panel4.Controls.Add(Me.RichTextBox5)
        Me.Panel4.Controls.Add(Me.Label114)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel3)
        Me.Panel4.Controls.Add(Me.Label116)
        Me.Panel4.Controls.Add(Me.RichTextBox6)
        Me.Panel4.Controls.Add(Me.TableLayoutPanel4)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel4.Location = New System.Drawing.Point(0, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel4.Size = New System.Drawing.Size(462, 378)
        Me.Panel4.TabIndex = 21
        '
        'RichTextBox4
        '
        Me.RichTextBox4.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox4.Location = New System.Drawing.Point(19, 38)
        Me.RichTextBox4.Name = "RichTextBox4"
        Me.RichTextBox4.Size = New System.Drawing.Size(403, 52)
        Me.RichTextBox4.TabIndex = 23
        Me.RichTextBox4.Text = "いままで入力した資産（プラスの財産）と負債（プラスの財産）によって正味財産は次のよ" & _
    "うに計算されます。" & Global.Microsoft.VisualBasic.ChrW(10) & "正味財産とは資産の合計から負債の合計を引いた金額です。"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label113.Location = New System.Drawing.Point(17, 18)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(167, 12)
        Me.Label113.TabIndex = 22
        Me.Label113.Text = "正味財産(本当の財産)の確定"
        '
        'RichTextBox5
        '
        Me.RichTextBox5.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox5.Location = New System.Drawing.Point(20, 230)
        Me.RichTextBox5.Name = "RichTextBox5"
        Me.RichTextBox5.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox5.Size = New System.Drawing.Size(403, 228)
        Me.RichTextBox5.TabIndex = 21
        Me.RichTextBox5.Text = resources.GetString("RichTextBox5.Text")
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Location = New System.Drawing.Point(9, 224)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(0, 12)
        Me.Label114.TabIndex = 19
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 3
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.通貨入力テキストボックス2, 1, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label115, 0, 0)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(20, 190)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(403, 27)
        Me.TableLayoutPanel3.TabIndex = 18
        '
        '通貨入力テキストボックス2
        '
        Me.通貨入力テキストボックス2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.通貨入力テキストボックス2.Location = New System.Drawing.Point(118, 3)
        Me.通貨入力テキストボックス2.MaxLength = 30
        Me.通貨入力テキストボックス2.Name = "通貨入力テキストボックス2"
        Me.通貨入力テキストボックス2.Size = New System.Drawing.Size(138, 19)
        Me.通貨入力テキストボックス2.TabIndex = 4
        Me.通貨入力テキストボックス2.Text = "¥0"
        Me.通貨入力テキストボックス2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label115
        '
        Me.Label115.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label115.AutoSize = True
        Me.Label115.Location = New System.Drawing.Point(3, 7)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(53, 12)
        Me.Label115.TabIndex = 0
        Me.Label115.Text = "家族財産"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label116.Location = New System.Drawing.Point(18, 132)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(94, 12)
        Me.Label116.TabIndex = 17
        Me.Label116.Text = "家族財産の入力"
        '
        'RichTextBox6
        '
        Me.RichTextBox6.BackColor = System.Drawing.SystemColors.Control
        Me.RichTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox6.Location = New System.Drawing.Point(19, 151)
        Me.RichTextBox6.Name = "RichTextBox6"
        Me.RichTextBox6.Size = New System.Drawing.Size(403, 33)
        Me.RichTextBox6.TabIndex = 16
        Me.RichTextBox6.Text = "家族財産とは、正味財産のうち相続や生前贈与によってもたらされた財産、結婚したと" & _
    "き配偶者がもともと持っていた財産など、家族から譲り受けた財産のことです。"
        '
        'TableLayoutPanel4
        '
        Me.TableLayoutPanel4.ColumnCount = 3
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel4.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel4.Controls.Add(Me.通貨入力テキストボックス3, 1, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label117, 0, 0)
        Me.TableLayoutPanel4.Controls.Add(Me.Label118, 2, 0)
        Me.TableLayoutPanel4.Location = New System.Drawing.Point(19, 96)
        Me.TableLayoutPanel4.Name = "TableLayoutPanel4"
        Me.TableLayoutPanel4.RowCount = 1
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel4.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel4.Size = New System.Drawing.Size(403, 27)
        Me.TableLayoutPanel4.TabIndex = 15
        '
        '通貨入力テキストボックス3
        '
        Me.通貨入力テキストボックス3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.通貨入力テキストボックス3.Location = New System.Drawing.Point(118, 3)
        Me.通貨入力テキストボックス3.MaxLength = 30
        Me.通貨入力テキストボックス3.Name = "通貨入力テキストボックス3"
        Me.通貨入力テキストボックス3.ReadOnly = True
        Me.通貨入力テキストボックス3.Size = New System.Drawing.Size(138, 19)
        Me.通貨入力テキストボックス3.TabIndex = 4
        Me.通貨入力テキストボックス3.Text = "¥0"
        Me.通貨入力テキストボックス3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label117
        '
        Me.Label117.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label117.AutoSize = True
        Me.Label117.Location = New System.Drawing.Point(3, 7)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(102, 12)
        Me.Label117.TabIndex = 0
        Me.Label117.Text = "あなたの正味財産は"
        '
        'Label118
        '
        Me.Label118.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label118.AutoSize = True
        Me.Label118.Location = New System.Drawing.Point(263, 7)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(33, 12)
        Me.Label118.TabIndex = 5
        Me.Label118.Text = "です。"
        '
        'Label119
        '
        Me.Label119.AutoEllipsis = True
        Me.Label119.AutoSize = True
        Me.Label119.Location = New System.Drawing.Point(15, 39)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(361, 72)
        Me.Label119.TabIndex = 9
        Me.Label119.Text = "普通預金（貯金）口座を開いている銀行名と残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "郵便局利用の場合は銀行名の欄に郵便局と入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "普通" & _
    "預金口座は最大30口座まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "普通預金口座が31口座以上ある場合は、銀行名をその他銀行などとして、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高合計を入力し" & _
    "てください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高がマイナスの場合も、マイナスのまま入力してください。"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label120.Location = New System.Drawing.Point(15, 16)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(153, 12)
        Me.Label120.TabIndex = 8
        Me.Label120.Text = "普通預金・郵便貯金の入力"
        '
        'dgvColCardCompany
        '
        Me.dgvColCardCompany.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgvColCardCompany.HeaderText = "銀行名"
        Me.dgvColCardCompany.Name = "dgvColCardCompany"
        '
        'dgvColZanDaka
        '
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.dgvColZanDaka.DefaultCellStyle = DataGridViewCellStyle48
        Me.dgvColZanDaka.HeaderText = "残高"
        Me.dgvColZanDaka.Name = "dgvColZanDaka"
        '
        'dgvColUserSet1
        '
        DataGridViewCellStyle49.NullValue = """"""
        Me.dgvColUserSet1.DefaultCellStyle = DataGridViewCellStyle49
        Me.dgvColUserSet1.HeaderText = "ユーザー設定1"
        Me.dgvColUserSet1.Name = "dgvColUserSet1"
        Me.dgvColUserSet1.Visible = False
        '
        'DataGridViewTextBoxColumn140
        '
        DataGridViewCellStyle50.NullValue = """"""
        Me.DataGridViewTextBoxColumn140.DefaultCellStyle = DataGridViewCellStyle50
        Me.DataGridViewTextBoxColumn140.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn140.Name = "DataGridViewTextBoxColumn140"
        Me.DataGridViewTextBoxColumn140.Visible = False
        '
        'dgvDMColCardName
        '
        Me.dgvDMColCardName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgvDMColCardName.HeaderText = "カード会社名"
        Me.dgvDMColCardName.Name = "dgvDMColCardName"
        '
        'dgvDMColZanDaka
        '
        Me.dgvDMColZanDaka.HeaderText = "残高"
        Me.dgvDMColZanDaka.Name = "dgvDMColZanDaka"
        '
        'dgvDMColUserSet1
        '
        Me.dgvDMColUserSet1.HeaderText = "ユーザー設定1"
        Me.dgvDMColUserSet1.Name = "dgvDMColUserSet1"
        Me.dgvDMColUserSet1.Visible = False
        '
        'dgvDMColUserSet2
        '
        Me.dgvDMColUserSet2.HeaderText = "ユーザー設定2"
        Me.dgvDMColUserSet2.Name = "dgvDMColUserSet2"
        Me.dgvDMColUserSet2.Visible = False
        '
        'DataGridViewTextBoxColumn139
        '
        DataGridViewCellStyle8.NullValue = """"""
        Me.DataGridViewTextBoxColumn139.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn139.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn139.Name = "DataGridViewTextBoxColumn139"
        Me.DataGridViewTextBoxColumn139.Visible = False
        '
        'DataGridViewTextBoxColumn137
        '
        Me.DataGridViewTextBoxColumn137.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn137.HeaderText = "銀行名"
        Me.DataGridViewTextBoxColumn137.Name = "DataGridViewTextBoxColumn137"
        '
        'DataGridViewTextBoxColumn138
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn138.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridViewTextBoxColumn138.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn138.Name = "DataGridViewTextBoxColumn138"
        '
        'DataGridViewTextBoxColumn141
        '
        DataGridViewCellStyle9.NullValue = """"""
        Me.DataGridViewTextBoxColumn141.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn141.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn141.Name = "DataGridViewTextBoxColumn141"
        Me.DataGridViewTextBoxColumn141.Visible = False
        '
        'dgvDMCardName
        '
        Me.dgvDMCardName.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.dgvDMCardName.HeaderText = "カード会社名"
        Me.dgvDMCardName.Name = "dgvDMCardName"
        '
        'dgvDMZandaka
        '
        Me.dgvDMZandaka.HeaderText = "残高"
        Me.dgvDMZandaka.Name = "dgvDMZandaka"
        '
        'dgvDMUserSet1
        '
        Me.dgvDMUserSet1.HeaderText = "ユーザー設定1"
        Me.dgvDMUserSet1.Name = "dgvDMUserSet1"
        Me.dgvDMUserSet1.Visible = False
        '
        'dgvDMUserSet2
        '
        Me.dgvDMUserSet2.HeaderText = "ユーザー設定2"
        Me.dgvDMUserSet2.Name = "dgvDMUserSet2"
        Me.dgvDMUserSet2.Visible = False
        '
        'DataGridViewTextBoxColumn19
        '
        Me.DataGridViewTextBoxColumn19.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn19.HeaderText = "棚卸資産名"
        Me.DataGridViewTextBoxColumn19.Name = "DataGridViewTextBoxColumn19"
        '
        'DataGridViewTextBoxColumn20
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn20.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn20.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn20.Name = "DataGridViewTextBoxColumn20"
        '
        'DataGridViewTextBoxColumn21
        '
        DataGridViewCellStyle4.NullValue = """"""
        Me.DataGridViewTextBoxColumn21.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn21.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn21.Name = "DataGridViewTextBoxColumn21"
        Me.DataGridViewTextBoxColumn21.Visible = False
        '
        'DataGridViewTextBoxColumn22
        '
        DataGridViewCellStyle5.NullValue = """"""
        Me.DataGridViewTextBoxColumn22.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn22.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn22.Name = "DataGridViewTextBoxColumn22"
        Me.DataGridViewTextBoxColumn22.Visible = False
        '
        'txt金額5
        '
        Me.txt金額5.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt金額5.Location = New System.Drawing.Point(265, 137)
        Me.txt金額5.MaxLength = 30
        Me.txt金額5.Name = "txt金額5"
        Me.txt金額5.Size = New System.Drawing.Size(135, 19)
        Me.txt金額5.TabIndex = 11
        Me.txt金額5.Text = "¥0"
        Me.txt金額5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt金額4
        '
        Me.txt金額4.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt金額4.Location = New System.Drawing.Point(265, 111)
        Me.txt金額4.MaxLength = 30
        Me.txt金額4.Name = "txt金額4"
        Me.txt金額4.Size = New System.Drawing.Size(135, 19)
        Me.txt金額4.TabIndex = 9
        Me.txt金額4.Text = "¥0"
        Me.txt金額4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt金額3
        '
        Me.txt金額3.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt金額3.Location = New System.Drawing.Point(265, 85)
        Me.txt金額3.MaxLength = 30
        Me.txt金額3.Name = "txt金額3"
        Me.txt金額3.Size = New System.Drawing.Size(135, 19)
        Me.txt金額3.TabIndex = 7
        Me.txt金額3.Text = "¥0"
        Me.txt金額3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt金額2
        '
        Me.txt金額2.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt金額2.Location = New System.Drawing.Point(265, 59)
        Me.txt金額2.MaxLength = 30
        Me.txt金額2.Name = "txt金額2"
        Me.txt金額2.Size = New System.Drawing.Size(135, 19)
        Me.txt金額2.TabIndex = 5
        Me.txt金額2.Text = "¥0"
        Me.txt金額2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'txt金額1
        '
        Me.txt金額1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt金額1.Location = New System.Drawing.Point(265, 33)
        Me.txt金額1.MaxLength = 30
        Me.txt金額1.Name = "txt金額1"
        Me.txt金額1.Size = New System.Drawing.Size(135, 19)
        Me.txt金額1.TabIndex = 3
        Me.txt金額1.Text = "¥0"
        Me.txt金額1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '通貨入力テキストボックス7
        '
        Me.通貨入力テキストボックス7.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.通貨入力テキストボックス7.Location = New System.Drawing.Point(229, 137)
        Me.通貨入力テキストボックス7.MaxLength = 30
        Me.通貨入力テキストボックス7.Name = "通貨入力テキストボックス7"
        Me.通貨入力テキストボックス7.Size = New System.Drawing.Size(85, 19)
        Me.通貨入力テキストボックス7.TabIndex = 11
        Me.通貨入力テキストボックス7.Text = "¥0"
        Me.通貨入力テキストボックス7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '通貨入力テキストボックス8
        '
        Me.通貨入力テキストボックス8.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.通貨入力テキストボックス8.Location = New System.Drawing.Point(229, 111)
        Me.通貨入力テキストボックス8.MaxLength = 30
        Me.通貨入力テキストボックス8.Name = "通貨入力テキストボックス8"
        Me.通貨入力テキストボックス8.Size = New System.Drawing.Size(85, 19)
        Me.通貨入力テキストボックス8.TabIndex = 9
        Me.通貨入力テキストボックス8.Text = "¥0"
        Me.通貨入力テキストボックス8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '通貨入力テキストボックス9
        '
        Me.通貨入力テキストボックス9.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.通貨入力テキストボックス9.Location = New System.Drawing.Point(229, 85)
        Me.通貨入力テキストボックス9.MaxLength = 30
        Me.通貨入力テキストボックス9.Name = "通貨入力テキストボックス9"
        Me.通貨入力テキストボックス9.Size = New System.Drawing.Size(85, 19)
        Me.通貨入力テキストボックス9.TabIndex = 7
        Me.通貨入力テキストボックス9.Text = "¥0"
        Me.通貨入力テキストボックス9.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '通貨入力テキストボックス10
        '
        Me.通貨入力テキストボックス10.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.通貨入力テキストボックス10.Location = New System.Drawing.Point(229, 59)
        Me.通貨入力テキストボックス10.MaxLength = 30
        Me.通貨入力テキストボックス10.Name = "通貨入力テキストボックス10"
        Me.通貨入力テキストボックス10.Size = New System.Drawing.Size(85, 19)
        Me.通貨入力テキストボックス10.TabIndex = 5
        Me.通貨入力テキストボックス10.Text = "¥0"
        Me.通貨入力テキストボックス10.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        '通貨入力テキストボックス11
        '
        Me.通貨入力テキストボックス11.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.通貨入力テキストボックス11.Location = New System.Drawing.Point(229, 33)
        Me.通貨入力テキストボックス11.MaxLength = 30
        Me.通貨入力テキストボックス11.Name = "通貨入力テキストボックス11"
        Me.通貨入力テキストボックス11.Size = New System.Drawing.Size(85, 19)
        Me.通貨入力テキストボックス11.TabIndex = 3
        Me.通貨入力テキストボックス11.Text = "¥0"
        Me.通貨入力テキストボックス11.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Uc補助科目データグリッド14
        '
        Me.Uc補助科目データグリッド14.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド14.ChildKamokuID = ""
        DataGridViewCellStyle43.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle43.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle43.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle43.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle43.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle43.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド14.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle43
        Me.Uc補助科目データグリッド14.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド14.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn131, Me.DataGridViewTextBoxColumn132, Me.DataGridViewTextBoxColumn133, Me.DataGridViewTextBoxColumn134, Me.DataGridViewTextBoxColumn135})
        Me.Uc補助科目データグリッド14.DataBinded = False
        Me.Uc補助科目データグリッド14.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド14.EnableMinus = True
        Me.Uc補助科目データグリッド14.Location = New System.Drawing.Point(17, 120)
        Me.Uc補助科目データグリッド14.MaxRows = 30
        Me.Uc補助科目データグリッド14.Name = "Uc補助科目データグリッド14"
        Me.Uc補助科目データグリッド14.ParentKamokuID = 10200
        Me.Uc補助科目データグリッド14.PointFlg = False
        Me.Uc補助科目データグリッド14.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド14.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド14.Size = New System.Drawing.Size(428, 205)
        Me.Uc補助科目データグリッド14.TabIndex = 10
        '
        'DataGridViewTextBoxColumn131
        '
        Me.DataGridViewTextBoxColumn131.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn131.Name = "DataGridViewTextBoxColumn131"
        Me.DataGridViewTextBoxColumn131.Visible = False
        '
        'DataGridViewTextBoxColumn132
        '
        Me.DataGridViewTextBoxColumn132.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn132.HeaderText = "銀行名"
        Me.DataGridViewTextBoxColumn132.Name = "DataGridViewTextBoxColumn132"
        '
        'DataGridViewTextBoxColumn133
        '
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn133.DefaultCellStyle = DataGridViewCellStyle47
        Me.DataGridViewTextBoxColumn133.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn133.Name = "DataGridViewTextBoxColumn133"
        '
        'DataGridViewTextBoxColumn134
        '
        DataGridViewCellStyle6.NullValue = """"""
        Me.DataGridViewTextBoxColumn134.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn134.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn134.Name = "DataGridViewTextBoxColumn134"
        Me.DataGridViewTextBoxColumn134.Visible = False
        '
        'DataGridViewTextBoxColumn135
        '
        DataGridViewCellStyle10.NullValue = """"""
        Me.DataGridViewTextBoxColumn135.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn135.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn135.Name = "DataGridViewTextBoxColumn135"
        Me.DataGridViewTextBoxColumn135.Visible = False
        '
        'frm初期設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1041, 448)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frm初期設定"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.Text = "初期設定"
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.TableLayoutPanel5.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.tbpDenshiMoney.ResumeLayout(False)
        Me.tbpDenshiMoney.PerformLayout()
        CType(Me.dgv電子マネー, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbpCardPoint.ResumeLayout(False)
        Me.tbpCardPoint.PerformLayout()
        CType(Me.dgvカードポイント, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        CType(Me.dgv普通預金, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        CType(Me.dgv定期性預金, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbUrikakeMIsyuu.ResumeLayout(False)
        Me.tbUrikakeMIsyuu.PerformLayout()
        CType(Me.dgv売掛金未収金, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbTanaorosi.ResumeLayout(False)
        Me.tbTanaorosi.PerformLayout()
        CType(Me.dgv棚卸資産, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.dgvその他預金, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage37.ResumeLayout(False)
        Me.TabPage37.PerformLayout()
        CType(Me.dgv不動産, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage7.ResumeLayout(False)
        Me.TabPage7.PerformLayout()
        CType(Me.dgv有価証券, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        CType(Me.dgv保険積立金, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        CType(Me.dgv車両, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.dgv高額品, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.dgvその他資産, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbZigyounusiKasi.ResumeLayout(False)
        Me.tbZigyounusiKasi.PerformLayout()
        CType(Me.dgv事業主貸, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        Me.TableLayoutPanel11.ResumeLayout(False)
        Me.TableLayoutPanel11.PerformLayout()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        CType(Me.dgv住宅ローン, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage14.ResumeLayout(False)
        Me.TabPage14.PerformLayout()
        CType(Me.dgvその他借入金, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage15.ResumeLayout(False)
        Me.TabPage15.PerformLayout()
        CType(Me.dgvカード未払金, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage16.ResumeLayout(False)
        Me.TabPage16.PerformLayout()
        CType(Me.dgvその他負債, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbKariirekin.ResumeLayout(False)
        Me.tbKariirekin.PerformLayout()
        CType(Me.dgv借入金, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbKaikakeMibarai.ResumeLayout(False)
        Me.tbKaikakeMibarai.PerformLayout()
        CType(Me.dgv買掛金未払金, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbAzukarikin.ResumeLayout(False)
        Me.tbAzukarikin.PerformLayout()
        CType(Me.dgv預り金, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbSonotahusai.ResumeLayout(False)
        Me.tbSonotahusai.PerformLayout()
        CType(Me.dgv負債その他, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tbZigyounusiKari.ResumeLayout(False)
        Me.tbZigyounusiKari.PerformLayout()
        CType(Me.dgv事業主借, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage17.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.TableLayoutPanel16.ResumeLayout(False)
        Me.TableLayoutPanel16.PerformLayout()
        Me.TableLayoutPanel17.ResumeLayout(False)
        Me.TableLayoutPanel17.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.TabPage19.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage20.ResumeLayout(False)
        Me.TabPage20.PerformLayout()
        Me.TabPage21.ResumeLayout(False)
        Me.TabPage21.PerformLayout()
        Me.TabPage22.ResumeLayout(False)
        Me.TabPage22.PerformLayout()
        CType(Me.Uc補助科目データグリッド1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage23.ResumeLayout(False)
        Me.TabPage23.PerformLayout()
        CType(Me.Uc補助科目データグリッド2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage24.ResumeLayout(False)
        Me.TabPage24.PerformLayout()
        CType(Me.Uc補助科目データグリッド3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage25.ResumeLayout(False)
        Me.TabPage25.PerformLayout()
        CType(Me.Uc補助科目データグリッド4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage26.ResumeLayout(False)
        Me.TabPage26.PerformLayout()
        CType(Me.Uc補助科目データグリッド5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage27.ResumeLayout(False)
        Me.TabPage27.PerformLayout()
        CType(Me.Uc補助科目データグリッド6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage28.ResumeLayout(False)
        Me.TabPage28.PerformLayout()
        CType(Me.Uc補助科目データグリッド7, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage29.ResumeLayout(False)
        Me.TabPage29.PerformLayout()
        CType(Me.Uc補助科目データグリッド8, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage30.ResumeLayout(False)
        Me.TabPage30.PerformLayout()
        CType(Me.Uc補助科目データグリッド9, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage31.ResumeLayout(False)
        Me.TabPage31.PerformLayout()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel2.PerformLayout()
        Me.TabPage32.ResumeLayout(False)
        Me.TabPage32.PerformLayout()
        CType(Me.Uc補助科目データグリッド10, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage33.ResumeLayout(False)
        Me.TabPage33.PerformLayout()
        CType(Me.Uc補助科目データグリッド11, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage34.ResumeLayout(False)
        Me.TabPage34.PerformLayout()
        CType(Me.Uc補助科目データグリッド12, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage35.ResumeLayout(False)
        Me.TabPage35.PerformLayout()
        CType(Me.Uc補助科目データグリッド13, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage36.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.TableLayoutPanel4.ResumeLayout(False)
        Me.TableLayoutPanel4.PerformLayout()
        CType(Me.Uc補助科目データグリッド14, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
