Partial Class frm初期設定
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle39 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle146 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle147 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle45 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle46 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle164 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle163 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle43 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle44 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle47 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGridViewTextBoxColumn136.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn136.Name = "DataGridViewTextBoxColumn136"
        Me.DataGridViewTextBoxColumn136.Visible = False
        Me.DataGridViewTextBoxColumn142.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn142.HeaderText = "カード会社名"
        Me.DataGridViewTextBoxColumn142.Name = "DataGridViewTextBoxColumn142"
        DataGridViewCellStyle34.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn143.DefaultCellStyle = DataGridViewCellStyle34
        Me.DataGridViewTextBoxColumn143.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn143.Name = "DataGridViewTextBoxColumn143"
        DataGridViewCellStyle39.NullValue = """"""
        Me.DataGridViewTextBoxColumn144.DefaultCellStyle = DataGridViewCellStyle39
        Me.DataGridViewTextBoxColumn144.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn144.Name = "DataGridViewTextBoxColumn144"
        Me.DataGridViewTextBoxColumn144.Visible = False
        DataGridViewCellStyle146.NullValue = """"""
        Me.DataGridViewTextBoxColumn145.DefaultCellStyle = DataGridViewCellStyle146
        Me.DataGridViewTextBoxColumn145.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn145.Name = "DataGridViewTextBoxColumn145"
        Me.DataGridViewTextBoxColumn145.Visible = False
        '
        'Label121
        '
        Me.Label121.AutoEllipsis = True
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(15, 44)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(326, 48)
        Me.Label121.TabIndex = 12
        Me.Label121.Text = "電子マネーを利用しているカード会社名と残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "電子マネーは最大" &
    "９９社まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "電子マネーが１００社以上ある場合は、その他電子マネーなどとして、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高合計を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblDenshiMoneyTitle
        '
        Me.lblDenshiMoneyTitle.AutoSize = True
        Me.lblDenshiMoneyTitle.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblDenshiMoneyTitle.Location = New System.Drawing.Point(16, 19)
        Me.lblDenshiMoneyTitle.Name = "lblDenshiMoneyTitle"
        Me.lblDenshiMoneyTitle.Size = New System.Drawing.Size(100, 12)
        Me.lblDenshiMoneyTitle.TabIndex = 11
        Me.lblDenshiMoneyTitle.Text = "電子マネーの入力"
        '
        'tbpCardPoint
        '
        Me.tbpCardPoint.Controls.Add(Me.dgvカードポイント)
        Me.tbpCardPoint.Controls.Add(Me.Label123)
        Me.tbpCardPoint.Controls.Add(Me.Label122)
        Me.tbpCardPoint.Location = New System.Drawing.Point(4, 25)
        Me.tbpCardPoint.Name = "tbpCardPoint"
        Me.tbpCardPoint.Padding = New System.Windows.Forms.Padding(3)
        Me.tbpCardPoint.Size = New System.Drawing.Size(475, 378)
        Me.tbpCardPoint.TabIndex = 19
        Me.tbpCardPoint.Text = "カードポイント"
        Me.tbpCardPoint.UseVisualStyleBackColor = True
        '
        'dgvカードポイント
        '
        Me.dgvカードポイント.AllowUserToResizeRows = False
        Me.dgvカードポイント.ChildKamokuID = ""
        DataGridViewCellStyle147.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle147.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle147.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle147.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle147.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle147.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle147.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvカードポイント.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle147
        Me.dgvカードポイント.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvカードポイント.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn146, Me.DataGridViewTextBoxColumn147, Me.DataGridViewTextBoxColumn148, Me.DataGridViewTextBoxColumn149, Me.DataGridViewTextBoxColumn150})
        Me.dgvカードポイント.DataBinded = False
        Me.dgvカードポイント.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvカードポイント.EnableMinus = True
        Me.dgvカードポイント.Location = New System.Drawing.Point(17, 120)
        Me.dgvカードポイント.MaxRows = 99
        Me.dgvカードポイント.Name = "dgvカードポイント"
        Me.dgvカードポイント.ParentKamokuID = 1002
        Me.dgvカードポイント.PointFlg = True
        Me.dgvカードポイント.RowHeadersWidth = 20
        Me.dgvカードポイント.RowTemplate.Height = 21
        Me.dgvカードポイント.Size = New System.Drawing.Size(428, 205)
        Me.dgvカードポイント.TabIndex = 14
        '
        'DataGridViewTextBoxColumn146
        '
        Me.DataGridViewTextBoxColumn146.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn146.Name = "DataGridViewTextBoxColumn146"
        Me.DataGridViewTextBoxColumn146.Visible = False
        '
        'DataGridViewTextBoxColumn147
        '
        Me.DataGridViewTextBoxColumn147.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn147.HeaderText = "カード会社名"
        Me.DataGridViewTextBoxColumn147.Name = "DataGridViewTextBoxColumn147"
        '
        'DataGridViewTextBoxColumn148
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn148.DefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridViewTextBoxColumn148.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn148.Name = "DataGridViewTextBoxColumn148"
        '
        'DataGridViewTextBoxColumn149
        '
        DataGridViewCellStyle8.NullValue = """"""
        Me.DataGridViewTextBoxColumn149.DefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridViewTextBoxColumn149.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn149.Name = "DataGridViewTextBoxColumn149"
        Me.DataGridViewTextBoxColumn149.Visible = False
        '
        'DataGridViewTextBoxColumn150
        '
        DataGridViewCellStyle9.NullValue = """"""
        Me.DataGridViewTextBoxColumn150.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn150.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn150.Name = "DataGridViewTextBoxColumn150"
        Me.DataGridViewTextBoxColumn150.Visible = False
        '
        'Label123
        '
        Me.Label123.AutoEllipsis = True
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(15, 44)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(348, 48)
        Me.Label123.TabIndex = 13
        Me.Label123.Text = "カードポイントを利用しているカード会社名と残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "カードポイントは最" &
    "大９９社まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "カードポイントが１００社以上ある場合は、その他カードポイントなどとして、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高合計を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label122.Location = New System.Drawing.Point(16, 19)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(113, 12)
        Me.Label122.TabIndex = 12
        Me.Label122.Text = "カードポイントの入力"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.dgv普通預金)
        Me.TabPage3.Controls.Add(Me.Label12)
        Me.TabPage3.Controls.Add(Me.Label13)
        Me.TabPage3.Location = New System.Drawing.Point(4, 25)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(475, 378)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "普通預金"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'dgv普通預金
        '
        Me.dgv普通預金.AllowUserToResizeRows = False
        Me.dgv普通預金.ChildKamokuID = ""
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv普通預金.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.dgv普通預金.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv普通預金.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn8, Me.DataGridViewTextBoxColumn9, Me.DataGridViewTextBoxColumn10, Me.DataGridViewTextBoxColumn11, Me.DataGridViewTextBoxColumn12})
        Me.dgv普通預金.DataBinded = False
        Me.dgv普通預金.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv普通預金.EnableMinus = True
        Me.dgv普通預金.Location = New System.Drawing.Point(17, 120)
        Me.dgv普通預金.MaxRows = 99
        Me.dgv普通預金.Name = "dgv普通預金"
        Me.dgv普通預金.ParentKamokuID = 1003
        Me.dgv普通預金.PointFlg = False
        Me.dgv普通預金.RowHeadersWidth = 20
        Me.dgv普通預金.RowTemplate.Height = 21
        Me.dgv普通預金.Size = New System.Drawing.Size(428, 205)
        Me.dgv普通預金.TabIndex = 10
        '
        'DataGridViewTextBoxColumn8
        '
        Me.DataGridViewTextBoxColumn8.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn8.Name = "DataGridViewTextBoxColumn8"
        Me.DataGridViewTextBoxColumn8.Visible = False
        '
        'DataGridViewTextBoxColumn9
        '
        Me.DataGridViewTextBoxColumn9.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn9.HeaderText = "銀行名"
        Me.DataGridViewTextBoxColumn9.Name = "DataGridViewTextBoxColumn9"
        '
        'DataGridViewTextBoxColumn10
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn10.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridViewTextBoxColumn10.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn10.Name = "DataGridViewTextBoxColumn10"
        '
        'DataGridViewTextBoxColumn11
        '
        DataGridViewCellStyle5.NullValue = """"""
        Me.DataGridViewTextBoxColumn11.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridViewTextBoxColumn11.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn11.Name = "DataGridViewTextBoxColumn11"
        Me.DataGridViewTextBoxColumn11.Visible = False
        '
        'DataGridViewTextBoxColumn12
        '
        DataGridViewCellStyle6.NullValue = """"""
        Me.DataGridViewTextBoxColumn12.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridViewTextBoxColumn12.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn12.Name = "DataGridViewTextBoxColumn12"
        Me.DataGridViewTextBoxColumn12.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoEllipsis = True
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(15, 39)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(373, 72)
        Me.Label12.TabIndex = 9
        Me.Label12.Text = "普通預金（貯金）口座を開いている銀行名と残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "郵便局利用の場" &
    "合は銀行名の欄に郵便局と入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "普通預金口座は最大９９口座まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "普通預金口座が１００口座以上ある" &
    "場合は、銀行名をその他銀行などとして、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高合計を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高がマ" &
    "イナスの場合も、マイナスのまま入力してください。"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label13.Location = New System.Drawing.Point(15, 16)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(153, 12)
        Me.Label13.TabIndex = 8
        Me.Label13.Text = "普通預金・郵便貯金の入力"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.dgv定期性預金)
        Me.TabPage4.Controls.Add(Me.Label22)
        Me.TabPage4.Controls.Add(Me.Label23)
        Me.TabPage4.Location = New System.Drawing.Point(4, 25)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(475, 378)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "定期性預金"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'dgv定期性預金
        '
        Me.dgv定期性預金.AllowUserToResizeRows = False
        Me.dgv定期性預金.ChildKamokuID = ""
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv定期性預金.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle28
        Me.dgv定期性預金.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv定期性預金.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn3, Me.DataGridViewTextBoxColumn4, Me.DataGridViewTextBoxColumn5, Me.DataGridViewTextBoxColumn6, Me.DataGridViewTextBoxColumn7})
        Me.dgv定期性預金.DataBinded = False
        Me.dgv定期性預金.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv定期性預金.EnableMinus = False
        Me.dgv定期性預金.Location = New System.Drawing.Point(16, 102)
        Me.dgv定期性預金.MaxRows = 99
        Me.dgv定期性預金.Name = "dgv定期性預金"
        Me.dgv定期性預金.ParentKamokuID = 1050
        Me.dgv定期性預金.PointFlg = False
        Me.dgv定期性預金.RowHeadersWidth = 20
        Me.dgv定期性預金.RowTemplate.Height = 21
        Me.dgv定期性預金.Size = New System.Drawing.Size(429, 216)
        Me.dgv定期性預金.TabIndex = 12
        '
        'DataGridViewTextBoxColumn3
        '
        DataGridViewCellStyle45.NullValue = "-1"
        Me.DataGridViewTextBoxColumn3.DefaultCellStyle = DataGridViewCellStyle45
        Me.DataGridViewTextBoxColumn3.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn3.Name = "DataGridViewTextBoxColumn3"
        Me.DataGridViewTextBoxColumn3.Visible = False
        '
        'DataGridViewTextBoxColumn4
        '
        Me.DataGridViewTextBoxColumn4.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn4.HeaderText = "口座名"
        Me.DataGridViewTextBoxColumn4.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn4.Name = "DataGridViewTextBoxColumn4"
        '
        'DataGridViewTextBoxColumn5
        '
        DataGridViewCellStyle46.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn5.DefaultCellStyle = DataGridViewCellStyle46
        Me.DataGridViewTextBoxColumn5.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn5.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn5.Name = "DataGridViewTextBoxColumn5"
        Me.DataGridViewTextBoxColumn5.Width = 90
        '
        'DataGridViewTextBoxColumn6
        '
        Me.DataGridViewTextBoxColumn6.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn6.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn6.Name = "DataGridViewTextBoxColumn6"
        Me.DataGridViewTextBoxColumn6.Width = 80
        '
        'DataGridViewTextBoxColumn7
        '
        Me.DataGridViewTextBoxColumn7.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn7.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn7.Name = "DataGridViewTextBoxColumn7"
        Me.DataGridViewTextBoxColumn7.Width = 80
        '
        'Label22
        '
        Me.Label22.AutoEllipsis = True
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(16, 39)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(361, 48)
        Me.Label22.TabIndex = 10
        Me.Label22.Text = "現在お持ちの定期性預金の残高を記入してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定期性預金口座は最大９９口座ま" &
    "で設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定期性口座が１００口座以上ある場合は、銀行名をその他銀行などとして、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高合計を入力してください。"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label23.Location = New System.Drawing.Point(16, 16)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(107, 12)
        Me.Label23.TabIndex = 9
        Me.Label23.Text = "定期性預金の入力"
        '
        'tbUrikakeMIsyuu
        '
        Me.tbUrikakeMIsyuu.Controls.Add(Me.dgv売掛金未収金)
        Me.tbUrikakeMIsyuu.Controls.Add(Me.Label128)
        Me.tbUrikakeMIsyuu.Controls.Add(Me.Label129)
        Me.tbUrikakeMIsyuu.Location = New System.Drawing.Point(4, 25)
        Me.tbUrikakeMIsyuu.Name = "tbUrikakeMIsyuu"
        Me.tbUrikakeMIsyuu.Size = New System.Drawing.Size(475, 378)
        Me.tbUrikakeMIsyuu.TabIndex = 24
        Me.tbUrikakeMIsyuu.Text = "売掛金・未収金"
        Me.tbUrikakeMIsyuu.UseVisualStyleBackColor = True
        '
        'dgv売掛金未収金
        '
        Me.dgv売掛金未収金.AllowUserToResizeRows = False
        Me.dgv売掛金未収金.ChildKamokuID = ""
        DataGridViewCellStyle164.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle164.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle164.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle164.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle164.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle164.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle164.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv売掛金未収金.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle164
        Me.dgv売掛金未収金.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv売掛金未収金.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn155, Me.DataGridViewTextBoxColumn166, Me.DataGridViewTextBoxColumn167, Me.DataGridViewTextBoxColumn168, Me.DataGridViewTextBoxColumn169})
        Me.dgv売掛金未収金.DataBinded = False
        Me.dgv売掛金未収金.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv売掛金未収金.EnableMinus = False
        Me.dgv売掛金未収金.Location = New System.Drawing.Point(17, 116)
        Me.dgv売掛金未収金.MaxRows = 99
        Me.dgv売掛金未収金.Name = "dgv売掛金未収金"
        Me.dgv売掛金未収金.ParentKamokuID = 1051
        Me.dgv売掛金未収金.PointFlg = False
        Me.dgv売掛金未収金.RowHeadersWidth = 20
        Me.dgv売掛金未収金.RowTemplate.Height = 21
        Me.dgv売掛金未収金.Size = New System.Drawing.Size(429, 229)
        Me.dgv売掛金未収金.TabIndex = 24
        '
        'DataGridViewTextBoxColumn155
        '
        DataGridViewCellStyle10.NullValue = "-1"
        Me.DataGridViewTextBoxColumn155.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn155.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn155.Name = "DataGridViewTextBoxColumn155"
        Me.DataGridViewTextBoxColumn155.Visible = False
        '
        'DataGridViewTextBoxColumn166
        '
        Me.DataGridViewTextBoxColumn166.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn166.HeaderText = "得意先名"
        Me.DataGridViewTextBoxColumn166.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn166.Name = "DataGridViewTextBoxColumn166"
        '
        'DataGridViewTextBoxColumn167
        '
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn167.DefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridViewTextBoxColumn167.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn167.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn167.Name = "DataGridViewTextBoxColumn167"
        Me.DataGridViewTextBoxColumn167.Width = 90
        '
        'DataGridViewTextBoxColumn168
        '
        Me.DataGridViewTextBoxColumn168.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn168.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn168.Name = "DataGridViewTextBoxColumn168"
        Me.DataGridViewTextBoxColumn168.Visible = False
        Me.DataGridViewTextBoxColumn168.Width = 110
        '
        'DataGridViewTextBoxColumn169
        '
        Me.DataGridViewTextBoxColumn169.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn169.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn169.Name = "DataGridViewTextBoxColumn169"
        Me.DataGridViewTextBoxColumn169.Visible = False
        Me.DataGridViewTextBoxColumn169.Width = 80
        '
        'Label128
        '
        Me.Label128.AutoEllipsis = True
        Me.Label128.AutoSize = True
        Me.Label128.Location = New System.Drawing.Point(15, 39)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(432, 36)
        Me.Label128.TabIndex = 23
        Me.Label128.Text = "売掛金・未収金の期首残高を得意先別に入力します" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "得意先は最大９９社まで設定できます。" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "得意先が１００社以上ある場合は、その他得意先などとして、残高合計を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label129.Location = New System.Drawing.Point(15, 16)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(127, 12)
        Me.Label129.TabIndex = 22
        Me.Label129.Text = "売掛金・未収金の入力"
        '
        'tbTanaorosi
        '
        Me.tbTanaorosi.Controls.Add(Me.通貨入力棚卸合計)
        Me.tbTanaorosi.Controls.Add(Me.Label140)
        Me.tbTanaorosi.Controls.Add(Me.dgv棚卸資産)
        Me.tbTanaorosi.Controls.Add(Me.Label29)
        Me.tbTanaorosi.Controls.Add(Me.Label30)
        Me.tbTanaorosi.Location = New System.Drawing.Point(4, 25)
        Me.tbTanaorosi.Name = "tbTanaorosi"
        Me.tbTanaorosi.Size = New System.Drawing.Size(475, 378)
        Me.tbTanaorosi.TabIndex = 22
        Me.tbTanaorosi.Text = "棚卸資産"
        Me.tbTanaorosi.UseVisualStyleBackColor = True
        '
        '通貨入力棚卸合計
        '
        Me.通貨入力棚卸合計.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.通貨入力棚卸合計.Location = New System.Drawing.Point(308, 340)
        Me.通貨入力棚卸合計.MaxLength = 30
        Me.通貨入力棚卸合計.Name = "通貨入力棚卸合計"
        Me.通貨入力棚卸合計.ReadOnly = True
        Me.通貨入力棚卸合計.Size = New System.Drawing.Size(138, 19)
        Me.通貨入力棚卸合計.TabIndex = 23
        Me.通貨入力棚卸合計.Text = "0"
        Me.通貨入力棚卸合計.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label140
        '
        Me.Label140.Location = New System.Drawing.Point(249, 343)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(53, 12)
        Me.Label140.TabIndex = 22
        Me.Label140.Text = "残高合計"
        '
        'dgv棚卸資産
        '
        Me.dgv棚卸資産.AllowUserToResizeRows = False
        Me.dgv棚卸資産.ChildKamokuID = ""
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle30.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv棚卸資産.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.dgv棚卸資産.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv棚卸資産.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn18, Me.DataGridViewTextBoxColumn33, Me.DataGridViewTextBoxColumn34, Me.DataGridViewTextBoxColumn35, Me.DataGridViewTextBoxColumn36})
        Me.dgv棚卸資産.DataBinded = False
        Me.dgv棚卸資産.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv棚卸資産.EnableMinus = False
        Me.dgv棚卸資産.Location = New System.Drawing.Point(17, 94)
        Me.dgv棚卸資産.MaxRows = 99
        Me.dgv棚卸資産.Name = "dgv棚卸資産"
        Me.dgv棚卸資産.ParentKamokuID = 1052
        Me.dgv棚卸資産.PointFlg = False
        Me.dgv棚卸資産.RowHeadersWidth = 20
        Me.dgv棚卸資産.RowTemplate.Height = 21
        Me.dgv棚卸資産.Size = New System.Drawing.Size(429, 229)
        Me.dgv棚卸資産.TabIndex = 21
        '
        'DataGridViewTextBoxColumn18
        '
        DataGridViewCellStyle37.NullValue = "-1"
        Me.DataGridViewTextBoxColumn18.DefaultCellStyle = DataGridViewCellStyle37
        Me.DataGridViewTextBoxColumn18.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn18.Name = "DataGridViewTextBoxColumn18"
        Me.DataGridViewTextBoxColumn18.Visible = False
        '
        'DataGridViewTextBoxColumn33
        '
        Me.DataGridViewTextBoxColumn33.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn33.HeaderText = "棚卸資産の内訳"
        Me.DataGridViewTextBoxColumn33.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn33.Name = "DataGridViewTextBoxColumn33"
        '
        'DataGridViewTextBoxColumn34
        '
        DataGridViewCellStyle38.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn34.DefaultCellStyle = DataGridViewCellStyle38
        Me.DataGridViewTextBoxColumn34.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn34.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn34.Name = "DataGridViewTextBoxColumn34"
        Me.DataGridViewTextBoxColumn34.Width = 90
        '
        'DataGridViewTextBoxColumn35
        '
        Me.DataGridViewTextBoxColumn35.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn35.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn35.Name = "DataGridViewTextBoxColumn35"
        Me.DataGridViewTextBoxColumn35.Visible = False
        Me.DataGridViewTextBoxColumn35.Width = 110
        '
        'DataGridViewTextBoxColumn36
        '
        Me.DataGridViewTextBoxColumn36.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn36.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn36.Name = "DataGridViewTextBoxColumn36"
        Me.DataGridViewTextBoxColumn36.Visible = False
        Me.DataGridViewTextBoxColumn36.Width = 80
        '
        'Label29
        '
        Me.Label29.AutoEllipsis = True
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(15, 39)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(208, 24)
        Me.Label29.TabIndex = 12
        Me.Label29.Text = "手持ちの商品名と金額を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "合計金額が自動的に入力されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label30.Location = New System.Drawing.Point(15, 16)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(207, 12)
        Me.Label30.TabIndex = 11
        Me.Label30.Text = "販売用の期首棚卸資産の残高の入力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.dgvその他預金)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Location = New System.Drawing.Point(4, 25)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(475, 378)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "その他預金"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'dgvその他預金
        '
        Me.dgvその他預金.AllowUserToResizeRows = False
        Me.dgvその他預金.ChildKamokuID = ""
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle48.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle48.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle48.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvその他預金.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle48
        Me.dgvその他預金.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvその他預金.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn13, Me.DataGridViewTextBoxColumn14, Me.DataGridViewTextBoxColumn15, Me.DataGridViewTextBoxColumn16, Me.DataGridViewTextBoxColumn17})
        Me.dgvその他預金.DataBinded = False
        Me.dgvその他預金.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvその他預金.EnableMinus = False
        Me.dgvその他預金.Location = New System.Drawing.Point(16, 110)
        Me.dgvその他預金.MaxRows = 99
        Me.dgvその他預金.Name = "dgvその他預金"
        Me.dgvその他預金.ParentKamokuID = 1051
        Me.dgvその他預金.PointFlg = False
        Me.dgvその他預金.RowHeadersWidth = 20
        Me.dgvその他預金.RowTemplate.Height = 21
        Me.dgvその他預金.Size = New System.Drawing.Size(429, 205)
        Me.dgvその他預金.TabIndex = 13
        '
        'DataGridViewTextBoxColumn13
        '
        DataGridViewCellStyle19.NullValue = "-1"
        Me.DataGridViewTextBoxColumn13.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn13.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn13.Name = "DataGridViewTextBoxColumn13"
        Me.DataGridViewTextBoxColumn13.Visible = False
        '
        'DataGridViewTextBoxColumn14
        '
        Me.DataGridViewTextBoxColumn14.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn14.HeaderText = "口座名"
        Me.DataGridViewTextBoxColumn14.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn14.Name = "DataGridViewTextBoxColumn14"
        '
        'DataGridViewTextBoxColumn15
        '
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn15.DefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridViewTextBoxColumn15.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn15.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn15.Name = "DataGridViewTextBoxColumn15"
        Me.DataGridViewTextBoxColumn15.Width = 90
        '
        'DataGridViewTextBoxColumn16
        '
        Me.DataGridViewTextBoxColumn16.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn16.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn16.Name = "DataGridViewTextBoxColumn16"
        Me.DataGridViewTextBoxColumn16.Width = 110
        '
        'DataGridViewTextBoxColumn17
        '
        Me.DataGridViewTextBoxColumn17.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn17.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn17.Name = "DataGridViewTextBoxColumn17"
        Me.DataGridViewTextBoxColumn17.Visible = False
        Me.DataGridViewTextBoxColumn17.Width = 80
        '
        'Label27
        '
        Me.Label27.AutoEllipsis = True
        Me.Label27.Location = New System.Drawing.Point(16, 38)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(429, 69)
        Me.Label27.TabIndex = 10
        Me.Label27.Text = "外貨預金などその他の預金がある場合に入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "外貨預金の残高は現在の為替レートで円換算して時価" &
    "で入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その他預金の口座は最大９９口座まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その他預金口座" &
    "が１００口座以上ある場合は、銀行名をその他銀行などとして、残高合計を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label28.Location = New System.Drawing.Point(16, 15)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(102, 12)
        Me.Label28.TabIndex = 9
        Me.Label28.Text = "その他預金の入力"
        '
        'TabPage37
        '
        Me.TabPage37.Controls.Add(Me.btnSetSisan)
        Me.TabPage37.Controls.Add(Me.Label127)
        Me.TabPage37.Controls.Add(Me.Label125)
        Me.TabPage37.Controls.Add(Me.dgv不動産)
        Me.TabPage37.Location = New System.Drawing.Point(4, 25)
        Me.TabPage37.Name = "TabPage37"
        Me.TabPage37.Size = New System.Drawing.Size(475, 378)
        Me.TabPage37.TabIndex = 21
        Me.TabPage37.Text = "不動産"
        Me.TabPage37.UseVisualStyleBackColor = True
        '
        'btnSetSisan
        '
        Me.btnSetSisan.Location = New System.Drawing.Point(297, 127)
        Me.btnSetSisan.Name = "btnSetSisan"
        Me.btnSetSisan.Size = New System.Drawing.Size(153, 23)
        Me.btnSetSisan.TabIndex = 20
        Me.btnSetSisan.Text = "土地・建物・マンション追加"
        Me.btnSetSisan.UseVisualStyleBackColor = True
        '
        'Label127
        '
        Me.Label127.AutoEllipsis = True
        Me.Label127.AutoSize = True
        Me.Label127.Location = New System.Drawing.Point(19, 41)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(436, 72)
        Me.Label127.TabIndex = 11
        Me.Label127.Text = "土地・建物・マンションのいずれかを所有している場合、「土地・建物・マンション追加」ボタンを" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "押下" &
    "して、補助科目の土地・建物・マンションを追加してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "最新情報をもとに、できるだけ実勢価格に近い土地・建物・マンションの" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) &
    "時価評価額を残高に入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "時価評価額がわからない場合は、購入価格（取得価格）を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "不動産は" &
    "最大９９項目まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label125.Location = New System.Drawing.Point(19, 18)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(81, 12)
        Me.Label125.TabIndex = 10
        Me.Label125.Text = "不動産の入力"
        '
        'dgv不動産
        '
        Me.dgv不動産.AllowUserToResizeRows = False
        Me.dgv不動産.ChildKamokuID = ""
        DataGridViewCellStyle163.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle163.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle163.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle163.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle163.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle163.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle163.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv不動産.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle163
        Me.dgv不動産.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv不動産.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn156, Me.DataGridViewTextBoxColumn157, Me.DataGridViewTextBoxColumn158, Me.DataGridViewTextBoxColumn159, Me.DataGridViewTextBoxColumn160})
        Me.dgv不動産.DataBinded = False
        Me.dgv不動産.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv不動産.EnableMinus = False
        Me.dgv不動産.Location = New System.Drawing.Point(21, 156)
        Me.dgv不動産.MaxRows = 99
        Me.dgv不動産.Name = "dgv不動産"
        Me.dgv不動産.ParentKamokuID = 1100
        Me.dgv不動産.PointFlg = False
        Me.dgv不動産.RowHeadersWidth = 20
        Me.dgv不動産.RowTemplate.Height = 21
        Me.dgv不動産.Size = New System.Drawing.Size(429, 189)
        Me.dgv不動産.TabIndex = 19
        '
        'DataGridViewTextBoxColumn156
        '
        DataGridViewCellStyle43.NullValue = "-1"
        Me.DataGridViewTextBoxColumn156.DefaultCellStyle = DataGridViewCellStyle43
        Me.DataGridViewTextBoxColumn156.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn156.Name = "DataGridViewTextBoxColumn156"
        Me.DataGridViewTextBoxColumn156.Visible = False
        '
        'DataGridViewTextBoxColumn157
        '
        Me.DataGridViewTextBoxColumn157.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn157.HeaderText = "資産名"
        Me.DataGridViewTextBoxColumn157.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn157.Name = "DataGridViewTextBoxColumn157"
        '
        'DataGridViewTextBoxColumn158
        '
        DataGridViewCellStyle44.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn158.DefaultCellStyle = DataGridViewCellStyle44
        Me.DataGridViewTextBoxColumn158.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn158.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn158.Name = "DataGridViewTextBoxColumn158"
        Me.DataGridViewTextBoxColumn158.Width = 90
        '
        'DataGridViewTextBoxColumn159
        '
        Me.DataGridViewTextBoxColumn159.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn159.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn159.Name = "DataGridViewTextBoxColumn159"
        Me.DataGridViewTextBoxColumn159.Visible = False
        Me.DataGridViewTextBoxColumn159.Width = 110
        '
        'DataGridViewTextBoxColumn160
        '
        Me.DataGridViewTextBoxColumn160.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn160.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn160.Name = "DataGridViewTextBoxColumn160"
        Me.DataGridViewTextBoxColumn160.Visible = False
        Me.DataGridViewTextBoxColumn160.Width = 80
        '
        'TabPage7
        '
        Me.TabPage7.Controls.Add(Me.dgv有価証券)
        Me.TabPage7.Controls.Add(Me.Label31)
        Me.TabPage7.Controls.Add(Me.Label32)
        Me.TabPage7.Location = New System.Drawing.Point(4, 25)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Size = New System.Drawing.Size(475, 378)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "有価証券"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'dgv有価証券
        '
        Me.dgv有価証券.AllowUserToResizeRows = False
        Me.dgv有価証券.ChildKamokuID = ""
        DataGridViewCellStyle32.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle32.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle32.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle32.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv有価証券.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle32
        Me.dgv有価証券.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv有価証券.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn161, Me.DataGridViewTextBoxColumn162, Me.DataGridViewTextBoxColumn163, Me.DataGridViewTextBoxColumn164, Me.DataGridViewTextBoxColumn165})
        Me.dgv有価証券.DataBinded = False
        Me.dgv有価証券.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv有価証券.EnableMinus = False
        Me.dgv有価証券.Location = New System.Drawing.Point(16, 94)
        Me.dgv有価証券.MaxRows = 99
        Me.dgv有価証券.Name = "dgv有価証券"
        Me.dgv有価証券.ParentKamokuID = 1200
        Me.dgv有価証券.PointFlg = False
        Me.dgv有価証券.RowHeadersWidth = 20
        Me.dgv有価証券.RowTemplate.Height = 21
        Me.dgv有価証券.Size = New System.Drawing.Size(429, 245)
        Me.dgv有価証券.TabIndex = 20
        '
        'DataGridViewTextBoxColumn161
        '
        DataGridViewCellStyle35.NullValue = "-1"
        Me.DataGridViewTextBoxColumn161.DefaultCellStyle = DataGridViewCellStyle35
        Me.DataGridViewTextBoxColumn161.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn161.Name = "DataGridViewTextBoxColumn161"
        Me.DataGridViewTextBoxColumn161.Visible = False
        '
        'DataGridViewTextBoxColumn162
        '
        Me.DataGridViewTextBoxColumn162.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn162.HeaderText = "資産名"
        Me.DataGridViewTextBoxColumn162.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn162.Name = "DataGridViewTextBoxColumn162"
        '
        'DataGridViewTextBoxColumn163
        '
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn163.DefaultCellStyle = DataGridViewCellStyle36
        Me.DataGridViewTextBoxColumn163.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn163.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn163.Name = "DataGridViewTextBoxColumn163"
        Me.DataGridViewTextBoxColumn163.Width = 90
        '
        'DataGridViewTextBoxColumn164
        '
        Me.DataGridViewTextBoxColumn164.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn164.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn164.Name = "DataGridViewTextBoxColumn164"
        Me.DataGridViewTextBoxColumn164.Visible = False
        Me.DataGridViewTextBoxColumn164.Width = 110
        '
        'DataGridViewTextBoxColumn165
        '
        Me.DataGridViewTextBoxColumn165.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn165.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn165.Name = "DataGridViewTextBoxColumn165"
        Me.DataGridViewTextBoxColumn165.Visible = False
        Me.DataGridViewTextBoxColumn165.Width = 80
        '
        'Label31
        '
        Me.Label31.AutoEllipsis = True
        Me.Label31.Location = New System.Drawing.Point(16, 41)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(429, 47)
        Me.Label31.TabIndex = 10
        Me.Label31.Text = "株式、公社債、投資信託など自己保有の有価証券の時価評価額を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高に入力してください" &
    "。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "有価証券は最大９９項目まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label32.Location = New System.Drawing.Point(16, 18)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(94, 12)
        Me.Label32.TabIndex = 9
        Me.Label32.Text = "有価証券の入力"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.dgv保険積立金)
        Me.TabPage8.Controls.Add(Me.Label33)
        Me.TabPage8.Controls.Add(Me.Label34)
        Me.TabPage8.Location = New System.Drawing.Point(4, 25)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(475, 378)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "保険積立金"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'dgv保険積立金
        '
        Me.dgv保険積立金.AllowUserToResizeRows = False
        Me.dgv保険積立金.ChildKamokuID = ""
        DataGridViewCellStyle47.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle47.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle47.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle47.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle47.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle47.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv保険積立金.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle47
        Me.dgv保険積立金.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv保険積立金.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn28, Me.DataGridViewTextBoxColumn29, Me.DataGridViewTextBoxColumn30, Me.DataGridViewTextBoxColumn31, Me.DataGridViewTextBoxColumn32})
        Me.dgv保険積立金.DataBinded = False
        Me.dgv保険積立金.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv保険積立金.EnableMinus = False
        Me.dgv保険積立金.Location = New System.Drawing.Point(16, 103)
        Me.dgv保険積立金.MaxRows = 99
        Me.dgv保険積立金.Name = "dgv保険積立金"
        Me.dgv保険積立金.ParentKamokuID = 1300
        Me.dgv保険積立金.PointFlg = False
        Me.dgv保険積立金.RowHeadersWidth = 20
        Me.dgv保険積立金.RowTemplate.Height = 21
        Me.dgv保険積立金.Size = New System.Drawing.Size(429, 121)
        Me.dgv保険積立金.TabIndex = 16
        '
        'DataGridViewTextBoxColumn28
        '
        DataGridViewCellStyle49.NullValue = "-1"
        Me.DataGridViewTextBoxColumn28.DefaultCellStyle = DataGridViewCellStyle49
        Me.DataGridViewTextBoxColumn28.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn28.Name = "DataGridViewTextBoxColumn28"
        Me.DataGridViewTextBoxColumn28.Visible = False
        '
        'DataGridViewTextBoxColumn29
        '
        Me.DataGridViewTextBoxColumn29.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn29.HeaderText = "名称"
        Me.DataGridViewTextBoxColumn29.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn29.Name = "DataGridViewTextBoxColumn29"
        '
        'DataGridViewTextBoxColumn30
        '
        DataGridViewCellStyle55.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn30.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn30.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn30.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn30.Name = "DataGridViewTextBoxColumn30"
        Me.DataGridViewTextBoxColumn30.Width = 90
        '
        'DataGridViewTextBoxColumn31
        '
        Me.DataGridViewTextBoxColumn31.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn31.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn31.Name = "DataGridViewTextBoxColumn31"
        Me.DataGridViewTextBoxColumn31.Visible = False
        Me.DataGridViewTextBoxColumn31.Width = 110
        '
        'DataGridViewTextBoxColumn32
        '
        Me.DataGridViewTextBoxColumn32.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn32.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn32.Name = "DataGridViewTextBoxColumn32"
        Me.DataGridViewTextBoxColumn32.Visible = False
        Me.DataGridViewTextBoxColumn32.Width = 80
        '
        'Label33
        '
        Me.Label33.AutoEllipsis = True
        Me.Label33.Location = New System.Drawing.Point(19, 40)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(426, 60)
        Me.Label33.TabIndex = 10
        Me.Label33.Text = "掛け捨てタイプではない保険の解約返戻金を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保険積立金は９９項目まで" &
    "設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "１００項目以上の保険に加入している場合は、保険の種類ごと（生命保険、養老保険、個人年金保険など" &
    "）や保険会社ごとに残高（解約返戻金）を合算して入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label34.Location = New System.Drawing.Point(19, 17)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(107, 12)
        Me.Label34.TabIndex = 9
        Me.Label34.Text = "保険積立金の入力"
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.dgv車両)
        Me.TabPage9.Controls.Add(Me.Label35)
        Me.TabPage9.Controls.Add(Me.Label36)
        Me.TabPage9.Location = New System.Drawing.Point(4, 25)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(475, 378)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "車両"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'dgv車両
        '
        Me.dgv車両.AllowUserToResizeRows = False
        Me.dgv車両.ChildKamokuID = ""
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv車両.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.dgv車両.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv車両.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn23, Me.DataGridViewTextBoxColumn24, Me.DataGridViewTextBoxColumn25, Me.DataGridViewTextBoxColumn26, Me.DataGridViewTextBoxColumn27})
        Me.dgv車両.DataBinded = False
        Me.dgv車両.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv車両.EnableMinus = False
        Me.dgv車両.Location = New System.Drawing.Point(16, 85)
        Me.dgv車両.MaxRows = 99
        Me.dgv車両.Name = "dgv車両"
        Me.dgv車両.ParentKamokuID = 1310
        Me.dgv車両.PointFlg = False
        Me.dgv車両.RowHeadersWidth = 20
        Me.dgv車両.RowTemplate.Height = 21
        Me.dgv車両.Size = New System.Drawing.Size(429, 245)
        Me.dgv車両.TabIndex = 21
        '
        'DataGridViewTextBoxColumn23
        '
        DataGridViewCellStyle12.NullValue = "-1"
        Me.DataGridViewTextBoxColumn23.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn23.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn23.Name = "DataGridViewTextBoxColumn23"
        Me.DataGridViewTextBoxColumn23.Visible = False
        '
        'DataGridViewTextBoxColumn24
        '
        Me.DataGridViewTextBoxColumn24.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn24.HeaderText = "資産名"
        Me.DataGridViewTextBoxColumn24.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn24.Name = "DataGridViewTextBoxColumn24"
        '
        'DataGridViewTextBoxColumn25
        '
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn25.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn25.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn25.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn25.Name = "DataGridViewTextBoxColumn25"
        Me.DataGridViewTextBoxColumn25.Width = 90
        '
        'DataGridViewTextBoxColumn26
        '
        Me.DataGridViewTextBoxColumn26.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn26.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn26.Name = "DataGridViewTextBoxColumn26"
        Me.DataGridViewTextBoxColumn26.Visible = False
        Me.DataGridViewTextBoxColumn26.Width = 110
    End Sub
End Class
