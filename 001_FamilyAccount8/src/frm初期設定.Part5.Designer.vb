Option Compare Text

Partial Class frm初期設定
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Dim DataGridViewCellStyle51 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle52 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle53 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle54 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle55 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle56 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle57 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle58 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle59 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle60 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle61 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle62 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle63 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle64 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        'Label62
        '
        Me.Label62.Location = New System.Drawing.Point(15, 39)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(361, 72)
        Me.Label62.TabIndex = 9
        Me.Label62.Text = "普通預金（貯金）口座を開いている銀行名と残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "郵便局利用の場合は銀行名" &
    "の欄に郵便局と入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "普通預金口座は最大30口座まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "普通預金口座が31口座以上ある場合は、銀行名をその他銀行などとして、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高合計を入力してください。" &
    Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高がマイナスの場合も、マイナスのまま入力してください。"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label66.Location = New System.Drawing.Point(15, 16)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(153, 12)
        Me.Label66.TabIndex = 8
        Me.Label66.Text = "普通預金・郵便貯金の入力"
        '
        'TabPage23
        '
        Me.TabPage23.Controls.Add(Me.Uc補助科目データグリッド2)
        Me.TabPage23.Controls.Add(Me.Label76)
        Me.TabPage23.Controls.Add(Me.Label77)
        Me.TabPage23.Location = New System.Drawing.Point(4, 25)
        Me.TabPage23.Name = "TabPage23"
        Me.TabPage23.Size = New System.Drawing.Size(462, 378)
        Me.TabPage23.TabIndex = 3
        Me.TabPage23.Text = "定期性預金"
        Me.TabPage23.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド2
        '
        Me.Uc補助科目データグリッド2.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド2.ChildKamokuID = ""
        DataGridViewCellStyle51.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle51.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle51.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle51.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle51.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle51.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle51.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle51
        Me.Uc補助科目データグリッド2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn71, Me.DataGridViewTextBoxColumn72, Me.DataGridViewTextBoxColumn73, Me.DataGridViewTextBoxColumn74, Me.DataGridViewTextBoxColumn75})
        Me.Uc補助科目データグリッド2.DataBinded = False
        Me.Uc補助科目データグリッド2.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド2.EnableMinus = False
        Me.Uc補助科目データグリッド2.Location = New System.Drawing.Point(16, 102)
        Me.Uc補助科目データグリッド2.MaxRows = 5
        Me.Uc補助科目データグリッド2.Name = "Uc補助科目データグリッド2"
        Me.Uc補助科目データグリッド2.ParentKamokuID = 10300
        Me.Uc補助科目データグリッド2.PointFlg = False
        Me.Uc補助科目データグリッド2.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド2.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド2.Size = New System.Drawing.Size(429, 216)
        Me.Uc補助科目データグリッド2.TabIndex = 12
        '
        'DataGridViewTextBoxColumn71
        '
        DataGridViewCellStyle52.NullValue = "-1"
        Me.DataGridViewTextBoxColumn71.DefaultCellStyle = DataGridViewCellStyle52
        Me.DataGridViewTextBoxColumn71.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn71.Name = "DataGridViewTextBoxColumn71"
        Me.DataGridViewTextBoxColumn71.Visible = False
        '
        'DataGridViewTextBoxColumn72
        '
        Me.DataGridViewTextBoxColumn72.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn72.HeaderText = "口座名"
        Me.DataGridViewTextBoxColumn72.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn72.Name = "DataGridViewTextBoxColumn72"
        '
        'DataGridViewTextBoxColumn73
        '
        DataGridViewCellStyle53.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn73.DefaultCellStyle = DataGridViewCellStyle53
        Me.DataGridViewTextBoxColumn73.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn73.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn73.Name = "DataGridViewTextBoxColumn73"
        Me.DataGridViewTextBoxColumn73.Width = 90
        '
        'DataGridViewTextBoxColumn74
        '
        Me.DataGridViewTextBoxColumn74.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn74.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn74.Name = "DataGridViewTextBoxColumn74"
        Me.DataGridViewTextBoxColumn74.Width = 80
        '
        'DataGridViewTextBoxColumn75
        '
        Me.DataGridViewTextBoxColumn75.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn75.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn75.Name = "DataGridViewTextBoxColumn75"
        Me.DataGridViewTextBoxColumn75.Width = 80
        '
        'Label76
        '
        Me.Label76.AutoEllipsis = True
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(16, 39)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(345, 48)
        Me.Label76.TabIndex = 10
        Me.Label76.Text = "現在お持ちの定期性預金の残高を記入してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定期性預金口座は最大５口座まで設定で" &
    "きます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "定期性口座が６口座以上ある場合は、銀行名をその他銀行などとして、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高合計を入力してください。"
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label77.Location = New System.Drawing.Point(16, 16)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(107, 12)
        Me.Label77.TabIndex = 9
        Me.Label77.Text = "定期性預金の入力"
        '
        'TabPage24
        '
        Me.TabPage24.Controls.Add(Me.Uc補助科目データグリッド3)
        Me.TabPage24.Controls.Add(Me.Label78)
        Me.TabPage24.Controls.Add(Me.Label79)
        Me.TabPage24.Location = New System.Drawing.Point(4, 25)
        Me.TabPage24.Name = "TabPage24"
        Me.TabPage24.Size = New System.Drawing.Size(462, 378)
        Me.TabPage24.TabIndex = 4
        Me.TabPage24.Text = "その他預金"
        Me.TabPage24.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド3
        '
        Me.Uc補助科目データグリッド3.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド3.ChildKamokuID = ""
        DataGridViewCellStyle54.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle54.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle54.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle54.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle54.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle54.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle54.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle54
        Me.Uc補助科目データグリッド3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド3.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn76, Me.DataGridViewTextBoxColumn77, Me.DataGridViewTextBoxColumn78, Me.DataGridViewTextBoxColumn79, Me.DataGridViewTextBoxColumn80})
        Me.Uc補助科目データグリッド3.DataBinded = False
        Me.Uc補助科目データグリッド3.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド3.EnableMinus = False
        Me.Uc補助科目データグリッド3.Location = New System.Drawing.Point(16, 110)
        Me.Uc補助科目データグリッド3.MaxRows = 5
        Me.Uc補助科目データグリッド3.Name = "Uc補助科目データグリッド3"
        Me.Uc補助科目データグリッド3.ParentKamokuID = 10400
        Me.Uc補助科目データグリッド3.PointFlg = False
        Me.Uc補助科目データグリッド3.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド3.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド3.Size = New System.Drawing.Size(429, 205)
        Me.Uc補助科目データグリッド3.TabIndex = 13
        '
        'DataGridViewTextBoxColumn76
        '
        DataGridViewCellStyle55.NullValue = "-1"
        Me.DataGridViewTextBoxColumn76.DefaultCellStyle = DataGridViewCellStyle55
        Me.DataGridViewTextBoxColumn76.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn76.Name = "DataGridViewTextBoxColumn76"
        Me.DataGridViewTextBoxColumn76.Visible = False
        '
        'DataGridViewTextBoxColumn77
        '
        Me.DataGridViewTextBoxColumn77.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn77.HeaderText = "口座名"
        Me.DataGridViewTextBoxColumn77.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn77.Name = "DataGridViewTextBoxColumn77"
        '
        'DataGridViewTextBoxColumn78
        '
        DataGridViewCellStyle56.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn78.DefaultCellStyle = DataGridViewCellStyle56
        Me.DataGridViewTextBoxColumn78.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn78.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn78.Name = "DataGridViewTextBoxColumn78"
        Me.DataGridViewTextBoxColumn78.Width = 90
        '
        'DataGridViewTextBoxColumn79
        '
        Me.DataGridViewTextBoxColumn79.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn79.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn79.Name = "DataGridViewTextBoxColumn79"
        Me.DataGridViewTextBoxColumn79.Width = 110
        '
        'DataGridViewTextBoxColumn80
        '
        Me.DataGridViewTextBoxColumn80.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn80.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn80.Name = "DataGridViewTextBoxColumn80"
        Me.DataGridViewTextBoxColumn80.Visible = False
        Me.DataGridViewTextBoxColumn80.Width = 80
        '
        'Label78
        '
        Me.Label78.AutoEllipsis = True
        Me.Label78.Location = New System.Drawing.Point(16, 38)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(429, 69)
        Me.Label78.TabIndex = 10
        Me.Label78.Text = "外貨預金などその他の預金がある場合に入力します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "外貨預金の残高は現在の為替レートで円換算して時価で入力しま" &
    "す。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その他預金の口座は最大５口座まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その他預金口座が６口座以上ある場合は、銀行名をその他銀行などとして、残高合計を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label79.Location = New System.Drawing.Point(16, 15)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(102, 12)
        Me.Label79.TabIndex = 9
        Me.Label79.Text = "その他預金の入力"
        '
        'TabPage25
        '
        Me.TabPage25.Controls.Add(Me.Uc補助科目データグリッド4)
        Me.TabPage25.Controls.Add(Me.Label80)
        Me.TabPage25.Controls.Add(Me.Label81)
        Me.TabPage25.Location = New System.Drawing.Point(4, 25)
        Me.TabPage25.Name = "TabPage25"
        Me.TabPage25.Size = New System.Drawing.Size(462, 378)
        Me.TabPage25.TabIndex = 5
        Me.TabPage25.Text = "土地・建物"
        Me.TabPage25.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド4
        '
        Me.Uc補助科目データグリッド4.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド4.ChildKamokuID = "10500,10600,10700"
        DataGridViewCellStyle57.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle57.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle57.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle57.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle57.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle57.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle57
        Me.Uc補助科目データグリッド4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド4.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn81, Me.DataGridViewTextBoxColumn82, Me.DataGridViewTextBoxColumn83, Me.DataGridViewTextBoxColumn84, Me.DataGridViewTextBoxColumn85})
        Me.Uc補助科目データグリッド4.DataBinded = False
        Me.Uc補助科目データグリッド4.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド4.EnableMinus = False
        Me.Uc補助科目データグリッド4.Location = New System.Drawing.Point(21, 71)
        Me.Uc補助科目データグリッド4.MaxRows = 3
        Me.Uc補助科目データグリッド4.Name = "Uc補助科目データグリッド4"
        Me.Uc補助科目データグリッド4.ParentKamokuID = 0
        Me.Uc補助科目データグリッド4.PointFlg = False
        Me.Uc補助科目データグリッド4.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド4.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド4.Size = New System.Drawing.Size(429, 245)
        Me.Uc補助科目データグリッド4.TabIndex = 14
        '
        'DataGridViewTextBoxColumn81
        '
        DataGridViewCellStyle58.NullValue = "-1"
        Me.DataGridViewTextBoxColumn81.DefaultCellStyle = DataGridViewCellStyle58
        Me.DataGridViewTextBoxColumn81.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn81.Name = "DataGridViewTextBoxColumn81"
        Me.DataGridViewTextBoxColumn81.Visible = False
        '
        'DataGridViewTextBoxColumn82
        '
        Me.DataGridViewTextBoxColumn82.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn82.HeaderText = "資産名"
        Me.DataGridViewTextBoxColumn82.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn82.Name = "DataGridViewTextBoxColumn82"
        Me.DataGridViewTextBoxColumn82.ReadOnly = True
        '
        'DataGridViewTextBoxColumn83
        '
        DataGridViewCellStyle59.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn83.DefaultCellStyle = DataGridViewCellStyle59
        Me.DataGridViewTextBoxColumn83.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn83.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn83.Name = "DataGridViewTextBoxColumn83"
        Me.DataGridViewTextBoxColumn83.Width = 90
        '
        'DataGridViewTextBoxColumn84
        '
        Me.DataGridViewTextBoxColumn84.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn84.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn84.Name = "DataGridViewTextBoxColumn84"
        Me.DataGridViewTextBoxColumn84.Visible = False
        Me.DataGridViewTextBoxColumn84.Width = 110
        '
        'DataGridViewTextBoxColumn85
        '
        Me.DataGridViewTextBoxColumn85.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn85.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn85.Name = "DataGridViewTextBoxColumn85"
        Me.DataGridViewTextBoxColumn85.Visible = False
        Me.DataGridViewTextBoxColumn85.Width = 80
        '
        'Label80
        '
        Me.Label80.AutoEllipsis = True
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(19, 41)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(399, 12)
        Me.Label80.TabIndex = 10
        Me.Label80.Text = "最新情報をもとにできるだけ実勢価格に近い時価評価額を残高に入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label81.Location = New System.Drawing.Point(19, 18)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(156, 12)
        Me.Label81.TabIndex = 9
        Me.Label81.Text = "土地・建物・マンションの入力"
        '
        'TabPage26
        '
        Me.TabPage26.Controls.Add(Me.Uc補助科目データグリッド5)
        Me.TabPage26.Controls.Add(Me.Label82)
        Me.TabPage26.Controls.Add(Me.Label83)
        Me.TabPage26.Location = New System.Drawing.Point(4, 25)
        Me.TabPage26.Name = "TabPage26"
        Me.TabPage26.Size = New System.Drawing.Size(462, 378)
        Me.TabPage26.TabIndex = 6
        Me.TabPage26.Text = "有価証券"
        Me.TabPage26.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド5
        '
        Me.Uc補助科目データグリッド5.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド5.ChildKamokuID = ""
        DataGridViewCellStyle60.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle60.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle60.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle60.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle60.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle60.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle60.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle60
        Me.Uc補助科目データグリッド5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド5.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn86, Me.DataGridViewTextBoxColumn87, Me.DataGridViewTextBoxColumn88, Me.DataGridViewTextBoxColumn89, Me.DataGridViewTextBoxColumn90})
        Me.Uc補助科目データグリッド5.DataBinded = False
        Me.Uc補助科目データグリッド5.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド5.EnableMinus = False
        Me.Uc補助科目データグリッド5.Location = New System.Drawing.Point(16, 78)
        Me.Uc補助科目データグリッド5.MaxRows = 3
        Me.Uc補助科目データグリッド5.Name = "Uc補助科目データグリッド5"
        Me.Uc補助科目データグリッド5.ParentKamokuID = 10800
        Me.Uc補助科目データグリッド5.PointFlg = False
        Me.Uc補助科目データグリッド5.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド5.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド5.Size = New System.Drawing.Size(429, 121)
        Me.Uc補助科目データグリッド5.TabIndex = 15
        '
        'DataGridViewTextBoxColumn86
        '
        DataGridViewCellStyle61.NullValue = "-1"
        Me.DataGridViewTextBoxColumn86.DefaultCellStyle = DataGridViewCellStyle61
        Me.DataGridViewTextBoxColumn86.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn86.Name = "DataGridViewTextBoxColumn86"
        Me.DataGridViewTextBoxColumn86.Visible = False
        '
        'DataGridViewTextBoxColumn87
        '
        Me.DataGridViewTextBoxColumn87.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn87.HeaderText = "資産名"
        Me.DataGridViewTextBoxColumn87.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn87.Name = "DataGridViewTextBoxColumn87"
        Me.DataGridViewTextBoxColumn87.ReadOnly = True
        '
        'DataGridViewTextBoxColumn88
        '
        DataGridViewCellStyle62.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn88.DefaultCellStyle = DataGridViewCellStyle62
        Me.DataGridViewTextBoxColumn88.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn88.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn88.Name = "DataGridViewTextBoxColumn88"
        Me.DataGridViewTextBoxColumn88.Width = 90
        '
        'DataGridViewTextBoxColumn89
        '
        Me.DataGridViewTextBoxColumn89.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn89.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn89.Name = "DataGridViewTextBoxColumn89"
        Me.DataGridViewTextBoxColumn89.Visible = False
        Me.DataGridViewTextBoxColumn89.Width = 110
        '
        'DataGridViewTextBoxColumn90
        '
        Me.DataGridViewTextBoxColumn90.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn90.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn90.Name = "DataGridViewTextBoxColumn90"
        Me.DataGridViewTextBoxColumn90.Visible = False
        Me.DataGridViewTextBoxColumn90.Width = 80
        '
        'Label82
        '
        Me.Label82.AutoEllipsis = True
        Me.Label82.Location = New System.Drawing.Point(16, 41)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(429, 28)
        Me.Label82.TabIndex = 10
        Me.Label82.Text = "株式、公社債、投資信託を複数所持している場合は、時価評価額を合算して残高に入力してください。"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label83.Location = New System.Drawing.Point(16, 18)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(94, 12)
        Me.Label83.TabIndex = 9
        Me.Label83.Text = "有価証券の入力"
        '
        'TabPage27
        '
        Me.TabPage27.Controls.Add(Me.Uc補助科目データグリッド6)
        Me.TabPage27.Controls.Add(Me.Label84)
        Me.TabPage27.Controls.Add(Me.Label85)
        Me.TabPage27.Location = New System.Drawing.Point(4, 25)
        Me.TabPage27.Name = "TabPage27"
        Me.TabPage27.Size = New System.Drawing.Size(462, 378)
        Me.TabPage27.TabIndex = 7
        Me.TabPage27.Text = "保険積立金"
        Me.TabPage27.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド6
        '
        Me.Uc補助科目データグリッド6.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド6.ChildKamokuID = ""
        DataGridViewCellStyle63.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle63.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle63.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle63.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle63.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle63.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle63.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle63
        Me.Uc補助科目データグリッド6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド6.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn91, Me.DataGridViewTextBoxColumn92, Me.DataGridViewTextBoxColumn93, Me.DataGridViewTextBoxColumn94, Me.DataGridViewTextBoxColumn95})
        Me.Uc補助科目データグリッド6.DataBinded = False
        Me.Uc補助科目データグリッド6.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド6.EnableMinus = False
        Me.Uc補助科目データグリッド6.Location = New System.Drawing.Point(16, 103)
        Me.Uc補助科目データグリッド6.MaxRows = 3
        Me.Uc補助科目データグリッド6.Name = "Uc補助科目データグリッド6"
        Me.Uc補助科目データグリッド6.ParentKamokuID = 10900
        Me.Uc補助科目データグリッド6.PointFlg = False
        Me.Uc補助科目データグリッド6.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド6.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド6.Size = New System.Drawing.Size(429, 121)
        Me.Uc補助科目データグリッド6.TabIndex = 16
        '
        'DataGridViewTextBoxColumn91
        '
        DataGridViewCellStyle64.NullValue = "-1"
        Me.DataGridViewTextBoxColumn91.DefaultCellStyle = DataGridViewCellStyle64
        Me.DataGridViewTextBoxColumn91.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn91.Name = "DataGridViewTextBoxColumn91"
        Me.DataGridViewTextBoxColumn91.Visible = False
        '
        'DataGridViewTextBoxColumn92
        '
        Me.DataGridViewTextBoxColumn92.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn92.HeaderText = "名称"
        Me.DataGridViewTextBoxColumn92.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn92.Name = "DataGridViewTextBoxColumn92"
        '
        'DataGridViewTextBoxColumn93
        '
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn93.DefaultCellStyle = DataGridViewCellStyle65
        Me.DataGridViewTextBoxColumn93.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn93.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn93.Name = "DataGridViewTextBoxColumn93"
        Me.DataGridViewTextBoxColumn93.Width = 90
        '
        'DataGridViewTextBoxColumn94
        '
        Me.DataGridViewTextBoxColumn94.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn94.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn94.Name = "DataGridViewTextBoxColumn94"
        Me.DataGridViewTextBoxColumn94.Visible = False
        Me.DataGridViewTextBoxColumn94.Width = 110
        '
        'DataGridViewTextBoxColumn95
        '
        Me.DataGridViewTextBoxColumn95.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn95.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn95.Name = "DataGridViewTextBoxColumn95"
        Me.DataGridViewTextBoxColumn95.Visible = False
        Me.DataGridViewTextBoxColumn95.Width = 80
        '
        'Label84
        '
        Me.Label84.AutoEllipsis = True
        Me.Label84.Location = New System.Drawing.Point(19, 40)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(426, 60)
        Me.Label84.TabIndex = 10
        Me.Label84.Text = "掛け捨てタイプではない保険の解約返戻金を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "保険積立金は３項目まで設" &
    "定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "３つ以上の保険に加入している場合は、保険の種類ごと（生命保険、養老保険、個人年金保険など）や保険会社ごとに残高" &
    "（解約返戻金）を合算して入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label85.Location = New System.Drawing.Point(19, 17)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(107, 12)
        Me.Label85.TabIndex = 9
        Me.Label85.Text = "保険積立金の入力"
        '
        'TabPage28
        '
        Me.TabPage28.Controls.Add(Me.Uc補助科目データグリッド7)
        Me.TabPage28.Controls.Add(Me.Label86)
        Me.TabPage28.Controls.Add(Me.Label87)
        Me.TabPage28.Location = New System.Drawing.Point(4, 25)
        Me.TabPage28.Name = "TabPage28"
        Me.TabPage28.Size = New System.Drawing.Size(462, 378)
        Me.TabPage28.TabIndex = 8
        Me.TabPage28.Text = "車両"
        Me.TabPage28.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド7
        '
        Me.Uc補助科目データグリッド7.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド7.ChildKamokuID = "11000"
        DataGridViewCellStyle66.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle66.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle66.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle66.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle66.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle66.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle66.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド7.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle66
        Me.Uc補助科目データグリッド7.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド7.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn96, Me.DataGridViewTextBoxColumn97, Me.DataGridViewTextBoxColumn98, Me.DataGridViewTextBoxColumn99, Me.DataGridViewTextBoxColumn100})
        Me.Uc補助科目データグリッド7.DataBinded = False
        Me.Uc補助科目データグリッド7.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド7.EnableMinus = False
        Me.Uc補助科目データグリッド7.Location = New System.Drawing.Point(16, 85)
        Me.Uc補助科目データグリッド7.MaxRows = 1
        Me.Uc補助科目データグリッド7.Name = "Uc補助科目データグリッド7"
        Me.Uc補助科目データグリッド7.ParentKamokuID = 0
        Me.Uc補助科目データグリッド7.PointFlg = False
        Me.Uc補助科目データグリッド7.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド7.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド7.Size = New System.Drawing.Size(429, 121)
        Me.Uc補助科目データグリッド7.TabIndex = 16
        '
        'DataGridViewTextBoxColumn96
        '
        DataGridViewCellStyle67.NullValue = "-1"
        Me.DataGridViewTextBoxColumn96.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn96.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn96.Name = "DataGridViewTextBoxColumn96"
        Me.DataGridViewTextBoxColumn96.Visible = False
        '
        'DataGridViewTextBoxColumn97
        '
        Me.DataGridViewTextBoxColumn97.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn97.HeaderText = "資産名"
        Me.DataGridViewTextBoxColumn97.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn97.Name = "DataGridViewTextBoxColumn97"
        Me.DataGridViewTextBoxColumn97.ReadOnly = True
        '
        'DataGridViewTextBoxColumn98
        '
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn98.DefaultCellStyle = DataGridViewCellStyle68
        Me.DataGridViewTextBoxColumn98.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn98.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn98.Name = "DataGridViewTextBoxColumn98"
        Me.DataGridViewTextBoxColumn98.Width = 90
        '
        'DataGridViewTextBoxColumn99
        '
        Me.DataGridViewTextBoxColumn99.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn99.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn99.Name = "DataGridViewTextBoxColumn99"
        Me.DataGridViewTextBoxColumn99.Visible = False
        Me.DataGridViewTextBoxColumn99.Width = 110
        '
        'DataGridViewTextBoxColumn100
        '
        Me.DataGridViewTextBoxColumn100.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn100.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn100.Name = "DataGridViewTextBoxColumn100"
        Me.DataGridViewTextBoxColumn100.Visible = False
        Me.DataGridViewTextBoxColumn100.Width = 80
        '
        'Label86
        '
        Me.Label86.AutoEllipsis = True
        Me.Label86.Location = New System.Drawing.Point(21, 41)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(424, 24)
        Me.Label86.TabIndex = 10
        Me.Label86.Text = "家族が所有する自家用のクルマ、オートバイ等の時価評価額（下取り価格の概算）を合算して入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label87.Location = New System.Drawing.Point(21, 18)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(68, 12)
        Me.Label87.TabIndex = 9
        Me.Label87.Text = "車両の入力"
        '
        'TabPage29
        '
        Me.TabPage29.Controls.Add(Me.Uc補助科目データグリッド8)
        Me.TabPage29.Controls.Add(Me.Label88)
        Me.TabPage29.Controls.Add(Me.Label89)
        Me.TabPage29.Location = New System.Drawing.Point(4, 25)
        Me.TabPage29.Name = "TabPage29"
        Me.TabPage29.Size = New System.Drawing.Size(462, 378)
        Me.TabPage29.TabIndex = 9
        Me.TabPage29.Text = "高額品"
        Me.TabPage29.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド8
        '
        Me.Uc補助科目データグリッド8.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド8.ChildKamokuID = ""
        DataGridViewCellStyle69.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle69.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle69.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle69.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle69.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle69.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle69.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド8.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle69
        Me.Uc補助科目データグリッド8.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド8.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn101, Me.DataGridViewTextBoxColumn102, Me.DataGridViewTextBoxColumn103, Me.DataGridViewTextBoxColumn104, Me.DataGridViewTextBoxColumn105})
        Me.Uc補助科目データグリッド8.DataBinded = False
        Me.Uc補助科目データグリッド8.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド8.EnableMinus = False
        Me.Uc補助科目データグリッド8.Location = New System.Drawing.Point(16, 100)
        Me.Uc補助科目データグリッド8.MaxRows = 3
        Me.Uc補助科目データグリッド8.Name = "Uc補助科目データグリッド8"
        Me.Uc補助科目データグリッド8.ParentKamokuID = 11100
        Me.Uc補助科目データグリッド8.PointFlg = False
        Me.Uc補助科目データグリッド8.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド8.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド8.Size = New System.Drawing.Size(429, 121)
        Me.Uc補助科目データグリッド8.TabIndex = 16
        '
        'DataGridViewTextBoxColumn101
        '
        DataGridViewCellStyle70.NullValue = "-1"
        Me.DataGridViewTextBoxColumn101.DefaultCellStyle = DataGridViewCellStyle70
        Me.DataGridViewTextBoxColumn101.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn101.Name = "DataGridViewTextBoxColumn101"
        Me.DataGridViewTextBoxColumn101.Visible = False
        '
        'DataGridViewTextBoxColumn102
        '
        Me.DataGridViewTextBoxColumn102.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn102.HeaderText = "資産名"
        Me.DataGridViewTextBoxColumn102.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn102.Name = "DataGridViewTextBoxColumn102"
        '
        'DataGridViewTextBoxColumn103
        '
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn103.DefaultCellStyle = DataGridViewCellStyle71
        Me.DataGridViewTextBoxColumn103.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn103.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn103.Name = "DataGridViewTextBoxColumn103"
        Me.DataGridViewTextBoxColumn103.Width = 90
        '
        'DataGridViewTextBoxColumn104
        '
        Me.DataGridViewTextBoxColumn104.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn104.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn104.Name = "DataGridViewTextBoxColumn104"
        Me.DataGridViewTextBoxColumn104.Visible = False
        Me.DataGridViewTextBoxColumn104.Width = 110
        '
        'DataGridViewTextBoxColumn105
        '
        Me.DataGridViewTextBoxColumn105.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn105.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn105.Name = "DataGridViewTextBoxColumn105"
        Me.DataGridViewTextBoxColumn105.Visible = False
        Me.DataGridViewTextBoxColumn105.Width = 80
        '
        'Label88
        '
        Me.Label88.AutoEllipsis = True
        Me.Label88.Location = New System.Drawing.Point(17, 39)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(428, 58)
        Me.Label88.TabIndex = 11
        Me.Label88.Text = "売却可能な高額品とは、骨董品、美術品、宝飾品、ピアノ、ブランド品、コレクターズ" &
    "アイテムなどを指します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "売却可能な高額品がある場合、その残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "高額品は３項目まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label89.Location = New System.Drawing.Point(17, 16)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(144, 12)
        Me.Label89.TabIndex = 10
        Me.Label89.Text = "売却可能な高額品の入力"
        '
        'TabPage30
        '
        Me.TabPage30.Controls.Add(Me.Uc補助科目データグリッド9)
        Me.TabPage30.Controls.Add(Me.Label90)
        Me.TabPage30.Controls.Add(Me.Label91)
        Me.TabPage30.Location = New System.Drawing.Point(4, 25)
        Me.TabPage30.Name = "TabPage30"
        Me.TabPage30.Size = New System.Drawing.Size(462, 378)
        Me.TabPage30.TabIndex = 10
        Me.TabPage30.Text = "その他資産"
        Me.TabPage30.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド9
        '
        Me.Uc補助科目データグリッド9.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド9.ChildKamokuID = ""
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド9.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.Uc補助科目データグリッド9.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド9.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn106, Me.DataGridViewTextBoxColumn107, Me.DataGridViewTextBoxColumn108, Me.DataGridViewTextBoxColumn109, Me.DataGridViewTextBoxColumn110})
        Me.Uc補助科目データグリッド9.DataBinded = False
        Me.Uc補助科目データグリッド9.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド9.EnableMinus = False
        Me.Uc補助科目データグリッド9.Location = New System.Drawing.Point(17, 72)
        Me.Uc補助科目データグリッド9.MaxRows = 3
        Me.Uc補助科目データグリッド9.Name = "Uc補助科目データグリッド9"
        Me.Uc補助科目データグリッド9.ParentKamokuID = 11200
        Me.Uc補助科目データグリッド9.PointFlg = False
        Me.Uc補助科目データグリッド9.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド9.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド9.Size = New System.Drawing.Size(429, 121)
        Me.Uc補助科目データグリッド9.TabIndex = 16
        '
        'DataGridViewTextBoxColumn106
        '
        DataGridViewCellStyle2.NullValue = "-1"
        Me.DataGridViewTextBoxColumn106.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridViewTextBoxColumn106.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn106.Name = "DataGridViewTextBoxColumn106"
        Me.DataGridViewTextBoxColumn106.Visible = False
        '
        'DataGridViewTextBoxColumn107
        '
        Me.DataGridViewTextBoxColumn107.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn107.HeaderText = "資産名"
        Me.DataGridViewTextBoxColumn107.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn107.Name = "DataGridViewTextBoxColumn107"
        '
        'DataGridViewTextBoxColumn108
        '
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn108.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridViewTextBoxColumn108.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn108.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn108.Name = "DataGridViewTextBoxColumn108"
        Me.DataGridViewTextBoxColumn108.Width = 90
        '
        'DataGridViewTextBoxColumn109
        '
        Me.DataGridViewTextBoxColumn109.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn109.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn109.Name = "DataGridViewTextBoxColumn109"
        Me.DataGridViewTextBoxColumn109.Visible = False
        Me.DataGridViewTextBoxColumn109.Width = 110
        '
        'DataGridViewTextBoxColumn110
        '
        Me.DataGridViewTextBoxColumn110.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn110.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn110.Name = "DataGridViewTextBoxColumn110"
        Me.DataGridViewTextBoxColumn110.Visible = False
        Me.DataGridViewTextBoxColumn110.Width = 80
        '
        'Label90
        '
        Me.Label90.AutoEllipsis = True
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(19, 41)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(396, 24)
        Me.Label90.TabIndex = 11
        Me.Label90.Text = "敷金、保証金、他人に対する貸付金などがある場合、その残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その他資産は３項目まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label91.Location = New System.Drawing.Point(19, 18)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(65, 12)
        Me.Label91.TabIndex = 10
        Me.Label91.Text = "その他資産"
        '
        'TabPage31
        '
        Me.TabPage31.Controls.Add(Me.TableLayoutPanel2)
        Me.TabPage31.Controls.Add(Me.Label104)
        Me.TabPage31.Location = New System.Drawing.Point(4, 25)
        Me.TabPage31.Name = "TabPage31"
        Me.TabPage31.Size = New System.Drawing.Size(462, 378)
        Me.TabPage31.TabIndex = 11
        Me.TabPage31.Text = "負債"
        Me.TabPage31.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel2.ColumnCount = 2
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.36816!))
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 73.63184!))
        Me.TableLayoutPanel2.Controls.Add(Me.Label92, 0, 5)
        Me.TableLayoutPanel2.Controls.Add(Me.Label93, 1, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label94, 0, 3)
        Me.TableLayoutPanel2.Controls.Add(Me.Label95, 1, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label96, 0, 2)
        Me.TableLayoutPanel2.Controls.Add(Me.Label97, 1, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label98, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.Label99, 1, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label100, 0, 0)
        Me.TableLayoutPanel2.Controls.Add(Me.Label101, 0, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label102, 1, 4)
        Me.TableLayoutPanel2.Controls.Add(Me.Label103, 1, 5)
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(22, 59)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 6
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(420, 200)
        Me.TableLayoutPanel2.TabIndex = 11
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label92.Location = New System.Drawing.Point(4, 162)
        Me.Label92.Name = "Label92"
        Me.Label92.Padding = New System.Windows.Forms.Padding(5)
        Me.Label92.Size = New System.Drawing.Size(75, 22)
        Me.Label92.TabIndex = 10
        Me.Label92.Text = "その他負債"
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(114, 112)
        Me.Label93.Name = "Label93"
        Me.Label93.Padding = New System.Windows.Forms.Padding(5)
        Me.Label93.Size = New System.Drawing.Size(206, 22)
        Me.Label93.TabIndex = 7
        Me.Label93.Text = "クレジットカードによる購入代金の未払金"
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label94.Location = New System.Drawing.Point(4, 112)
        Me.Label94.Name = "Label94"
        Me.Label94.Padding = New System.Windows.Forms.Padding(5)
        Me.Label94.Size = New System.Drawing.Size(85, 22)
        Me.Label94.TabIndex = 6
        Me.Label94.Text = "カード未払金"
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.Location = New System.Drawing.Point(114, 63)
        Me.Label95.Name = "Label95"
        Me.Label95.Padding = New System.Windows.Forms.Padding(5)
        Me.Label95.Size = New System.Drawing.Size(297, 46)
        Me.Label95.TabIndex = 5
        Me.Label95.Text = "住宅ローン以外（教育ローン、自動車ローン、カードローン、消費者金融ローンなど）の借入金や" &
    "友人・知人などからの借入金" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label96.Location = New System.Drawing.Point(4, 63)
        Me.Label96.Name = "Label96"
        Me.Label96.Padding = New System.Windows.Forms.Padding(5)
        Me.Label96.Size = New System.Drawing.Size(88, 22)
        Me.Label96.TabIndex = 4
        Me.Label96.Text = "その他借入金"
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(114, 26)
        Me.Label97.Name = "Label97"
        Me.Label97.Padding = New System.Windows.Forms.Padding(5)
        Me.Label97.Size = New System.Drawing.Size(295, 34)
        Me.Label97.TabIndex = 3
        Me.Label97.Text = "住宅の購入・増改築に伴う代金の銀行や住宅金融支援機構などからの借入金"
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label98.Location = New System.Drawing.Point(4, 26)
        Me.Label98.Name = "Label98"
        Me.Label98.Padding = New System.Windows.Forms.Padding(5)
        Me.Label98.Size = New System.Drawing.Size(72, 22)
        Me.Label98.TabIndex = 2
        Me.Label98.Text = "住宅ローン"
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(114, 1)
        Me.Label99.Name = "Label99"
        Me.Label99.Padding = New System.Windows.Forms.Padding(5)
        Me.Label99.Size = New System.Drawing.Size(47, 22)
        Me.Label99.TabIndex = 1
        Me.Label99.Text = "内　容"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(4, 1)
        Me.Label100.Name = "Label100"
        Me.Label100.Padding = New System.Windows.Forms.Padding(5)
        Me.Label100.Size = New System.Drawing.Size(63, 22)
        Me.Label100.TabIndex = 0
        Me.Label100.Text = "負債科目"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label101.Location = New System.Drawing.Point(4, 137)
        Me.Label101.Name = "Label101"
        Me.Label101.Padding = New System.Windows.Forms.Padding(5)
        Me.Label101.Size = New System.Drawing.Size(54, 22)
        Me.Label101.TabIndex = 8
        Me.Label101.Text = "未払金"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(114, 137)
        Me.Label102.Name = "Label102"
        Me.Label102.Padding = New System.Windows.Forms.Padding(5)
        Me.Label102.Size = New System.Drawing.Size(247, 22)
        Me.Label102.TabIndex = 9
        Me.Label102.Text = "諸資産購入代金の未払金、消費代金の未払金" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(114, 162)
        Me.Label103.Name = "Label103"
        Me.Label103.Padding = New System.Windows.Forms.Padding(5)
        Me.Label103.Size = New System.Drawing.Size(301, 34)
        Me.Label103.TabIndex = 11
        Me.Label103.Text = "一時的に現金などを受け入れた預り金、科目が決まらない借受金" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label104
        '
        Me.Label104.AutoEllipsis = True
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(21, 19)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(291, 24)
        Me.Label104.TabIndex = 10
        Me.Label104.Text = "ここからは、負債(マイナスの財産)の金額を入力していきます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "家庭決算書では、負債科目を" &
    "以下のように分類しています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TabPage32
        '
        Me.TabPage32.Controls.Add(Me.Uc補助科目データグリッド10)
        Me.TabPage32.Controls.Add(Me.Label105)
        Me.TabPage32.Controls.Add(Me.Label106)
        Me.TabPage32.Location = New System.Drawing.Point(4, 25)
        Me.TabPage32.Name = "TabPage32"
        Me.TabPage32.Size = New System.Drawing.Size(462, 378)
        Me.TabPage32.TabIndex = 12
        Me.TabPage32.Text = "住宅ローン"
        Me.TabPage32.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド10
        '
        Me.Uc補助科目データグリッド10.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド10.ChildKamokuID = ""
    End Sub

End Class
