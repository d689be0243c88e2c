Partial Class frm初期設定
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle65 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle66 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle67 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle68 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle69 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle70 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle71 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle72 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle73 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle74 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle75 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle84 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle85 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle86 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle88 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DataGridViewTextBoxColumn27
        '
        Me.DataGridViewTextBoxColumn27.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn27.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn27.Name = "DataGridViewTextBoxColumn27"
        Me.DataGridViewTextBoxColumn27.Visible = False
        Me.DataGridViewTextBoxColumn27.Width = 80
        '
        'Label35
        '
        Me.Label35.AutoEllipsis = True
        Me.Label35.Location = New System.Drawing.Point(21, 41)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(424, 41)
        Me.Label35.TabIndex = 10
        Me.Label35.Text = "家族が所有する自家用のクルマ、オートバイ等の時価評価額（下取り価格の概算）を" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高に入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "車両は最大９９項目まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label36.Location = New System.Drawing.Point(21, 18)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(68, 12)
        Me.Label36.TabIndex = 9
        Me.Label36.Text = "車両の入力"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.dgv高額品)
        Me.TabPage10.Controls.Add(Me.Label37)
        Me.TabPage10.Controls.Add(Me.Label38)
        Me.TabPage10.Location = New System.Drawing.Point(4, 25)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(475, 378)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "高額品"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'dgv高額品
        '
        Me.dgv高額品.AllowUserToResizeRows = False
        Me.dgv高額品.ChildKamokuID = ""
        DataGridViewCellStyle65.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle65.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle65.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle65.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle65.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle65.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle65.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv高額品.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle65
        Me.dgv高額品.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv高額品.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn38, Me.DataGridViewTextBoxColumn39, Me.DataGridViewTextBoxColumn40, Me.DataGridViewTextBoxColumn41, Me.DataGridViewTextBoxColumn42})
        Me.dgv高額品.DataBinded = False
        Me.dgv高額品.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv高額品.EnableMinus = False
        Me.dgv高額品.Location = New System.Drawing.Point(16, 122)
        Me.dgv高額品.MaxRows = 99
        Me.dgv高額品.Name = "dgv高額品"
        Me.dgv高額品.ParentKamokuID = CType(1320, Long)
        Me.dgv高額品.PointFlg = False
        Me.dgv高額品.RowHeadersWidth = 20
        Me.dgv高額品.RowTemplate.Height = 21
        Me.dgv高額品.Size = New System.Drawing.Size(429, 121)
        Me.dgv高額品.TabIndex = 16
        '
        'DataGridViewTextBoxColumn38
        '
        DataGridViewCellStyle66.NullValue = "-1"
        Me.DataGridViewTextBoxColumn38.DefaultCellStyle = DataGridViewCellStyle66
        Me.DataGridViewTextBoxColumn38.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn38.Name = "DataGridViewTextBoxColumn38"
        Me.DataGridViewTextBoxColumn38.Visible = False
        '
        'DataGridViewTextBoxColumn39
        '
        Me.DataGridViewTextBoxColumn39.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn39.HeaderText = "資産名"
        Me.DataGridViewTextBoxColumn39.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn39.Name = "DataGridViewTextBoxColumn39"
        '
        'DataGridViewTextBoxColumn40
        '
        DataGridViewCellStyle67.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn40.DefaultCellStyle = DataGridViewCellStyle67
        Me.DataGridViewTextBoxColumn40.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn40.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn40.Name = "DataGridViewTextBoxColumn40"
        Me.DataGridViewTextBoxColumn40.Width = 90
        '
        'DataGridViewTextBoxColumn41
        '
        Me.DataGridViewTextBoxColumn41.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn41.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn41.Name = "DataGridViewTextBoxColumn41"
        Me.DataGridViewTextBoxColumn41.Visible = False
        Me.DataGridViewTextBoxColumn41.Width = 110
        '
        'DataGridViewTextBoxColumn42
        '
        Me.DataGridViewTextBoxColumn42.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn42.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn42.Name = "DataGridViewTextBoxColumn42"
        Me.DataGridViewTextBoxColumn42.Visible = False
        Me.DataGridViewTextBoxColumn42.Width = 80
        '
        'Label37
        '
        Me.Label37.AutoEllipsis = True
        Me.Label37.Location = New System.Drawing.Point(17, 39)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(428, 73)
        Me.Label37.TabIndex = 11
        Me.Label37.Text = "売却可能な高額品とは、骨董品、美術品、宝飾品、ピアノ、ブランド品、コレクターズアイテムな" & _
            "どを指します。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "売却可能な高額品がある場合、その時価評価額（売却時の予想金額）" & _
            "を残高に入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "売却可能な高額品は最大９９項目まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label38.Location = New System.Drawing.Point(17, 16)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(144, 12)
        Me.Label38.TabIndex = 10
        Me.Label38.Text = "売却可能な高額品の入力"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.dgvその他資産)
        Me.TabPage11.Controls.Add(Me.Label39)
        Me.TabPage11.Controls.Add(Me.Label40)
        Me.TabPage11.Location = New System.Drawing.Point(4, 25)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(475, 378)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "その他資産"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'dgvその他資産
        '
        Me.dgvその他資産.AllowUserToResizeRows = False
        Me.dgvその他資産.ChildKamokuID = ""
        DataGridViewCellStyle68.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle68.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle68.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle68.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle68.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle68.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle68.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvその他資産.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle68
        Me.dgvその他資産.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvその他資産.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn43, Me.DataGridViewTextBoxColumn44, Me.DataGridViewTextBoxColumn45, Me.DataGridViewTextBoxColumn46, Me.DataGridViewTextBoxColumn47})
        Me.dgvその他資産.DataBinded = False
        Me.dgvその他資産.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvその他資産.EnableMinus = False
        Me.dgvその他資産.Location = New System.Drawing.Point(21, 106)
        Me.dgvその他資産.MaxRows = 99
        Me.dgvその他資産.Name = "dgvその他資産"
        Me.dgvその他資産.ParentKamokuID = CType(1400, Long)
        Me.dgvその他資産.PointFlg = False
        Me.dgvその他資産.RowHeadersWidth = 20
        Me.dgvその他資産.RowTemplate.Height = 21
        Me.dgvその他資産.Size = New System.Drawing.Size(429, 121)
        Me.dgvその他資産.TabIndex = 16
        '
        'DataGridViewTextBoxColumn43
        '
        DataGridViewCellStyle69.NullValue = "-1"
        Me.DataGridViewTextBoxColumn43.DefaultCellStyle = DataGridViewCellStyle69
        Me.DataGridViewTextBoxColumn43.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn43.Name = "DataGridViewTextBoxColumn43"
        Me.DataGridViewTextBoxColumn43.Visible = False
        '
        'DataGridViewTextBoxColumn44
        '
        Me.DataGridViewTextBoxColumn44.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn44.HeaderText = "資産名"
        Me.DataGridViewTextBoxColumn44.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn44.Name = "DataGridViewTextBoxColumn44"
        '
        'DataGridViewTextBoxColumn45
        '
        DataGridViewCellStyle70.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn45.DefaultCellStyle = DataGridViewCellStyle70
        Me.DataGridViewTextBoxColumn45.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn45.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn45.Name = "DataGridViewTextBoxColumn45"
        Me.DataGridViewTextBoxColumn45.Width = 90
        '
        'DataGridViewTextBoxColumn46
        '
        Me.DataGridViewTextBoxColumn46.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn46.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn46.Name = "DataGridViewTextBoxColumn46"
        Me.DataGridViewTextBoxColumn46.Visible = False
        Me.DataGridViewTextBoxColumn46.Width = 110
        '
        'DataGridViewTextBoxColumn47
        '
        Me.DataGridViewTextBoxColumn47.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn47.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn47.Name = "DataGridViewTextBoxColumn47"
        Me.DataGridViewTextBoxColumn47.Visible = False
        Me.DataGridViewTextBoxColumn47.Width = 80
        '
        'Label39
        '
        Me.Label39.AutoEllipsis = True
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(19, 41)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(396, 24)
        Me.Label39.TabIndex = 11
        Me.Label39.Text = "敷金、保証金、他人に対する貸付金などがある場合、その残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その他資産は９９項目ま" & _
            "で設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label40.Location = New System.Drawing.Point(19, 18)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(102, 12)
        Me.Label40.TabIndex = 10
        Me.Label40.Text = "その他資産の入力"
        '
        'tbZigyounusiKasi
        '
        Me.tbZigyounusiKasi.Controls.Add(Me.dgv事業主貸)
        Me.tbZigyounusiKasi.Controls.Add(Me.Label124)
        Me.tbZigyounusiKasi.Controls.Add(Me.Label126)
        Me.tbZigyounusiKasi.Location = New System.Drawing.Point(4, 25)
        Me.tbZigyounusiKasi.Name = "tbZigyounusiKasi"
        Me.tbZigyounusiKasi.Size = New System.Drawing.Size(475, 378)
        Me.tbZigyounusiKasi.TabIndex = 23
        Me.tbZigyounusiKasi.Text = "事業主貸"
        Me.tbZigyounusiKasi.UseVisualStyleBackColor = True
        '
        'dgv事業主貸
        '
        Me.dgv事業主貸.AllowUserToResizeRows = False
        Me.dgv事業主貸.ChildKamokuID = ""
        DataGridViewCellStyle71.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle71.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle71.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle71.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle71.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle71.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle71.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv事業主貸.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle71
        Me.dgv事業主貸.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv事業主貸.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn37, Me.DataGridViewTextBoxColumn151, Me.DataGridViewTextBoxColumn152, Me.DataGridViewTextBoxColumn153, Me.DataGridViewTextBoxColumn154})
        Me.dgv事業主貸.DataBinded = False
        Me.dgv事業主貸.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv事業主貸.EnableMinus = False
        Me.dgv事業主貸.Location = New System.Drawing.Point(17, 116)
        Me.dgv事業主貸.MaxRows = 1
        Me.dgv事業主貸.Name = "dgv事業主貸"
        Me.dgv事業主貸.ParentKamokuID = CType(1500, Long)
        Me.dgv事業主貸.PointFlg = False
        Me.dgv事業主貸.RowHeadersWidth = 20
        Me.dgv事業主貸.RowTemplate.Height = 21
        Me.dgv事業主貸.Size = New System.Drawing.Size(429, 229)
        Me.dgv事業主貸.TabIndex = 24
        '
        'DataGridViewTextBoxColumn37
        '
        DataGridViewCellStyle72.NullValue = "-1"
        Me.DataGridViewTextBoxColumn37.DefaultCellStyle = DataGridViewCellStyle72
        Me.DataGridViewTextBoxColumn37.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn37.Name = "DataGridViewTextBoxColumn37"
        Me.DataGridViewTextBoxColumn37.Visible = False
        '
        'DataGridViewTextBoxColumn151
        '
        Me.DataGridViewTextBoxColumn151.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn151.HeaderText = "事業主貸"
        Me.DataGridViewTextBoxColumn151.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn151.Name = "DataGridViewTextBoxColumn151"
        '
        'DataGridViewTextBoxColumn152
        '
        DataGridViewCellStyle73.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn152.DefaultCellStyle = DataGridViewCellStyle73
        Me.DataGridViewTextBoxColumn152.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn152.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn152.Name = "DataGridViewTextBoxColumn152"
        Me.DataGridViewTextBoxColumn152.Width = 90
        '
        'DataGridViewTextBoxColumn153
        '
        Me.DataGridViewTextBoxColumn153.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn153.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn153.Name = "DataGridViewTextBoxColumn153"
        Me.DataGridViewTextBoxColumn153.Visible = False
        Me.DataGridViewTextBoxColumn153.Width = 110
        '
        'DataGridViewTextBoxColumn154
        '
        Me.DataGridViewTextBoxColumn154.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn154.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn154.Name = "DataGridViewTextBoxColumn154"
        Me.DataGridViewTextBoxColumn154.Visible = False
        Me.DataGridViewTextBoxColumn154.Width = 80
        '
        'Label124
        '
        Me.Label124.AutoEllipsis = True
        Me.Label124.AutoSize = True
        Me.Label124.Location = New System.Drawing.Point(15, 39)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(453, 24)
        Me.Label124.TabIndex = 23
        Me.Label124.Text = "事業用の資金を事業主に生活資金として貸付けた金額のこと" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "生活資金として貸付けた事業用の" & _
            "現金や預金の前年度末残高がある場合に入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label126.Location = New System.Drawing.Point(15, 16)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(94, 12)
        Me.Label126.TabIndex = 22
        Me.Label126.Text = "事業主貸の入力"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.TableLayoutPanel11)
        Me.TabPage12.Controls.Add(Me.Label53)
        Me.TabPage12.Location = New System.Drawing.Point(4, 25)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(475, 378)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "負債"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'TableLayoutPanel11
        '
        Me.TableLayoutPanel11.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
        Me.TableLayoutPanel11.ColumnCount = 2
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 26.36816!))
        Me.TableLayoutPanel11.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 73.63184!))
        Me.TableLayoutPanel11.Controls.Add(Me.Label41, 0, 5)
        Me.TableLayoutPanel11.Controls.Add(Me.Label42, 1, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.Label43, 0, 3)
        Me.TableLayoutPanel11.Controls.Add(Me.Label44, 1, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.Label45, 0, 2)
        Me.TableLayoutPanel11.Controls.Add(Me.Label46, 1, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.Label47, 0, 1)
        Me.TableLayoutPanel11.Controls.Add(Me.Label48, 1, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label49, 0, 0)
        Me.TableLayoutPanel11.Controls.Add(Me.Label50, 0, 4)
        Me.TableLayoutPanel11.Controls.Add(Me.Label51, 1, 4)
        Me.TableLayoutPanel11.Controls.Add(Me.Label52, 1, 5)
        Me.TableLayoutPanel11.Location = New System.Drawing.Point(22, 59)
        Me.TableLayoutPanel11.Name = "TableLayoutPanel11"
        Me.TableLayoutPanel11.RowCount = 6
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 36.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 48.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 24.0!))
        Me.TableLayoutPanel11.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 20.0!))
        Me.TableLayoutPanel11.Size = New System.Drawing.Size(420, 200)
        Me.TableLayoutPanel11.TabIndex = 11
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label41.Location = New System.Drawing.Point(4, 162)
        Me.Label41.Name = "Label41"
        Me.Label41.Padding = New System.Windows.Forms.Padding(5)
        Me.Label41.Size = New System.Drawing.Size(75, 22)
        Me.Label41.TabIndex = 10
        Me.Label41.Text = "その他負債"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(114, 112)
        Me.Label42.Name = "Label42"
        Me.Label42.Padding = New System.Windows.Forms.Padding(5)
        Me.Label42.Size = New System.Drawing.Size(206, 22)
        Me.Label42.TabIndex = 7
        Me.Label42.Text = "クレジットカードによる購入代金の未払金"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label43.Location = New System.Drawing.Point(4, 112)
        Me.Label43.Name = "Label43"
        Me.Label43.Padding = New System.Windows.Forms.Padding(5)
        Me.Label43.Size = New System.Drawing.Size(85, 22)
        Me.Label43.TabIndex = 6
        Me.Label43.Text = "カード未払金"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(114, 63)
        Me.Label44.Name = "Label44"
        Me.Label44.Padding = New System.Windows.Forms.Padding(5)
        Me.Label44.Size = New System.Drawing.Size(297, 46)
        Me.Label44.TabIndex = 5
        Me.Label44.Text = "住宅ローン以外（教育ローン、自動車ローン、カードローン、消費者金融ローンなど）の借" & _
            "入金や友人・知人などからの借入金" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label45.Location = New System.Drawing.Point(4, 63)
        Me.Label45.Name = "Label45"
        Me.Label45.Padding = New System.Windows.Forms.Padding(5)
        Me.Label45.Size = New System.Drawing.Size(88, 22)
        Me.Label45.TabIndex = 4
        Me.Label45.Text = "その他借入金"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(114, 26)
        Me.Label46.Name = "Label46"
        Me.Label46.Padding = New System.Windows.Forms.Padding(5)
        Me.Label46.Size = New System.Drawing.Size(295, 34)
        Me.Label46.TabIndex = 3
        Me.Label46.Text = "住宅の購入・増改築に伴う代金の銀行や住宅金融支援機構などからの借入金"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label47.Location = New System.Drawing.Point(4, 26)
        Me.Label47.Name = "Label47"
        Me.Label47.Padding = New System.Windows.Forms.Padding(5)
        Me.Label47.Size = New System.Drawing.Size(72, 22)
        Me.Label47.TabIndex = 2
        Me.Label47.Text = "住宅ローン"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(114, 1)
        Me.Label48.Name = "Label48"
        Me.Label48.Padding = New System.Windows.Forms.Padding(5)
        Me.Label48.Size = New System.Drawing.Size(47, 22)
        Me.Label48.TabIndex = 1
        Me.Label48.Text = "内" & Global.Microsoft.VisualBasic.ChrW(12288) & "容"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(4, 1)
        Me.Label49.Name = "Label49"
        Me.Label49.Padding = New System.Windows.Forms.Padding(5)
        Me.Label49.Size = New System.Drawing.Size(63, 22)
        Me.Label49.TabIndex = 0
        Me.Label49.Text = "負債科目"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label50.Location = New System.Drawing.Point(4, 137)
        Me.Label50.Name = "Label50"
        Me.Label50.Padding = New System.Windows.Forms.Padding(5)
        Me.Label50.Size = New System.Drawing.Size(54, 22)
        Me.Label50.TabIndex = 8
        Me.Label50.Text = "未払金"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(114, 137)
        Me.Label51.Name = "Label51"
        Me.Label51.Padding = New System.Windows.Forms.Padding(5)
        Me.Label51.Size = New System.Drawing.Size(247, 22)
        Me.Label51.TabIndex = 9
        Me.Label51.Text = "諸資産購入代金の未払金、消費代金の未払金" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(114, 162)
        Me.Label52.Name = "Label52"
        Me.Label52.Padding = New System.Windows.Forms.Padding(5)
        Me.Label52.Size = New System.Drawing.Size(301, 34)
        Me.Label52.TabIndex = 11
        Me.Label52.Text = "一時的に現金などを受け入れた預り金、科目が決まらない借受金" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label53
        '
        Me.Label53.AutoEllipsis = True
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(21, 19)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(291, 24)
        Me.Label53.TabIndex = 10
        Me.Label53.Text = "ここからは、負債(マイナスの財産)の金額を入力していきます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "家庭決算書では、負債科目を以下のように分類しています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.dgv住宅ローン)
        Me.TabPage13.Controls.Add(Me.Label58)
        Me.TabPage13.Controls.Add(Me.Label59)
        Me.TabPage13.Location = New System.Drawing.Point(4, 25)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(475, 378)
        Me.TabPage13.TabIndex = 12
        Me.TabPage13.Text = "住宅ローン"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'dgv住宅ローン
        '
        Me.dgv住宅ローン.AllowUserToResizeRows = False
        Me.dgv住宅ローン.ChildKamokuID = ""
        DataGridViewCellStyle74.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle74.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle74.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle74.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle74.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle74.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle74.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv住宅ローン.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle74
        Me.dgv住宅ローン.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv住宅ローン.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn48, Me.DataGridViewTextBoxColumn49, Me.DataGridViewTextBoxColumn50, Me.DataGridViewTextBoxColumn51, Me.DataGridViewTextBoxColumn52})
        Me.dgv住宅ローン.DataBinded = False
        Me.dgv住宅ローン.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv住宅ローン.EnableMinus = False
        Me.dgv住宅ローン.Location = New System.Drawing.Point(17, 117)
        Me.dgv住宅ローン.MaxRows = 99
        Me.dgv住宅ローン.Name = "dgv住宅ローン"
        Me.dgv住宅ローン.ParentKamokuID = CType(2000, Long)
        Me.dgv住宅ローン.PointFlg = False
        Me.dgv住宅ローン.RowHeadersWidth = 20
        Me.dgv住宅ローン.RowTemplate.Height = 21
        Me.dgv住宅ローン.Size = New System.Drawing.Size(429, 200)
        Me.dgv住宅ローン.TabIndex = 16
        '
        'DataGridViewTextBoxColumn48
        '
        DataGridViewCellStyle75.NullValue = "-1"
        Me.DataGridViewTextBoxColumn48.DefaultCellStyle = DataGridViewCellStyle75
        Me.DataGridViewTextBoxColumn48.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn48.Name = "DataGridViewTextBoxColumn48"
        Me.DataGridViewTextBoxColumn48.Visible = False
        '
        'DataGridViewTextBoxColumn49
        '
        Me.DataGridViewTextBoxColumn49.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn49.HeaderText = "金融機関名"
        Me.DataGridViewTextBoxColumn49.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn49.Name = "DataGridViewTextBoxColumn49"
        '
        'DataGridViewTextBoxColumn50
        '
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn50.DefaultCellStyle = DataGridViewCellStyle76
        Me.DataGridViewTextBoxColumn50.HeaderText = "現在のローン残高"
        Me.DataGridViewTextBoxColumn50.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn50.Name = "DataGridViewTextBoxColumn50"
        Me.DataGridViewTextBoxColumn50.Width = 120
        '
        'DataGridViewTextBoxColumn51
        '
        Me.DataGridViewTextBoxColumn51.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn51.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn51.Name = "DataGridViewTextBoxColumn51"
        Me.DataGridViewTextBoxColumn51.Width = 110
        '
        'DataGridViewTextBoxColumn52
        '
        Me.DataGridViewTextBoxColumn52.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn52.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn52.Name = "DataGridViewTextBoxColumn52"
        Me.DataGridViewTextBoxColumn52.Visible = False
        Me.DataGridViewTextBoxColumn52.Width = 80
        '
        'Label58
        '
        Me.Label58.AutoEllipsis = True
        Me.Label58.Location = New System.Drawing.Point(19, 41)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(427, 64)
        Me.Label58.TabIndex = 9
        Me.Label58.Text = "住宅ローンの残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "金融機関は最大９９機関まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "備" & _
            "考欄は借入条件の備忘録としてお使いください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label59.Location = New System.Drawing.Point(19, 18)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(99, 12)
        Me.Label59.TabIndex = 8
        Me.Label59.Text = "住宅ローンの入力"
        '
        'TabPage14
        '
        Me.TabPage14.Controls.Add(Me.dgvその他借入金)
        Me.TabPage14.Controls.Add(Me.Label63)
        Me.TabPage14.Controls.Add(Me.Label64)
        Me.TabPage14.Location = New System.Drawing.Point(4, 25)
        Me.TabPage14.Name = "TabPage14"
        Me.TabPage14.Size = New System.Drawing.Size(475, 378)
        Me.TabPage14.TabIndex = 13
        Me.TabPage14.Text = "その他借入金"
        Me.TabPage14.UseVisualStyleBackColor = True
        '
        'dgvその他借入金
        '
        Me.dgvその他借入金.AllowUserToResizeRows = False
        Me.dgvその他借入金.ChildKamokuID = ""
        DataGridViewCellStyle77.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle77.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle77.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle77.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle77.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle77.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle77.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvその他借入金.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle77
        Me.dgvその他借入金.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvその他借入金.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn53, Me.DataGridViewTextBoxColumn54, Me.DataGridViewTextBoxColumn55, Me.DataGridViewTextBoxColumn56, Me.DataGridViewTextBoxColumn57})
        Me.dgvその他借入金.DataBinded = False
        Me.dgvその他借入金.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvその他借入金.EnableMinus = False
        Me.dgvその他借入金.Location = New System.Drawing.Point(21, 132)
        Me.dgvその他借入金.MaxRows = 99
        Me.dgvその他借入金.Name = "dgvその他借入金"
        Me.dgvその他借入金.ParentKamokuID = CType(2020, Long)
        Me.dgvその他借入金.PointFlg = False
        Me.dgvその他借入金.RowHeadersWidth = 20
        Me.dgvその他借入金.RowTemplate.Height = 21
        Me.dgvその他借入金.Size = New System.Drawing.Size(429, 184)
        Me.dgvその他借入金.TabIndex = 17
        '
        'DataGridViewTextBoxColumn53
        '
        DataGridViewCellStyle78.NullValue = "-1"
        Me.DataGridViewTextBoxColumn53.DefaultCellStyle = DataGridViewCellStyle78
        Me.DataGridViewTextBoxColumn53.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn53.Name = "DataGridViewTextBoxColumn53"
        Me.DataGridViewTextBoxColumn53.Visible = False
        '
        'DataGridViewTextBoxColumn54
        '
        Me.DataGridViewTextBoxColumn54.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn54.HeaderText = "金融機関名"
        Me.DataGridViewTextBoxColumn54.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn54.Name = "DataGridViewTextBoxColumn54"
        '
        'DataGridViewTextBoxColumn55
        '
        DataGridViewCellStyle79.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn55.DefaultCellStyle = DataGridViewCellStyle79
        Me.DataGridViewTextBoxColumn55.HeaderText = "現在のローン残高"
        Me.DataGridViewTextBoxColumn55.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn55.Name = "DataGridViewTextBoxColumn55"
        Me.DataGridViewTextBoxColumn55.Width = 120
        '
        'DataGridViewTextBoxColumn56
        '
        Me.DataGridViewTextBoxColumn56.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn56.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn56.Name = "DataGridViewTextBoxColumn56"
        Me.DataGridViewTextBoxColumn56.Width = 110
        '
        'DataGridViewTextBoxColumn57
        '
        Me.DataGridViewTextBoxColumn57.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn57.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn57.Name = "DataGridViewTextBoxColumn57"
        Me.DataGridViewTextBoxColumn57.Visible = False
        Me.DataGridViewTextBoxColumn57.Width = 80
        '
        'Label63
        '
        Me.Label63.AutoEllipsis = True
        Me.Label63.Location = New System.Drawing.Point(19, 41)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(431, 81)
        Me.Label63.TabIndex = 9
        Me.Label63.Text = "住宅ローン以外の借入金（教育ローン、自動車ローン、カードローン、消費者金融ローンな" & _
            "ど）の残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その他借入金は９９項目まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "借" & _
            "入先が１００カ所以上ある場合は、金融機関名をその他金融機関などとして、残高合計を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "備考欄は借入条件の備忘録としてお使いください。"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label64.Location = New System.Drawing.Point(19, 18)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(78, 12)
        Me.Label64.TabIndex = 8
        Me.Label64.Text = "その他借入金"
        '
        'TabPage15
        '
        Me.TabPage15.Controls.Add(Me.dgvカード未払金)
        Me.TabPage15.Controls.Add(Me.Label67)
        Me.TabPage15.Controls.Add(Me.Label68)
        Me.TabPage15.Location = New System.Drawing.Point(4, 25)
        Me.TabPage15.Name = "TabPage15"
        Me.TabPage15.Size = New System.Drawing.Size(475, 378)
        Me.TabPage15.TabIndex = 14
        Me.TabPage15.Text = "カード未払金"
        Me.TabPage15.UseVisualStyleBackColor = True
        '
        'dgvカード未払金
        '
        Me.dgvカード未払金.AllowUserToResizeRows = False
        Me.dgvカード未払金.ChildKamokuID = ""
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle80.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle80.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle80.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle80.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle80.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle80.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvカード未払金.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle80
        Me.dgvカード未払金.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvカード未払金.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn58, Me.DataGridViewTextBoxColumn59, Me.DataGridViewTextBoxColumn60, Me.DataGridViewTextBoxColumn61, Me.DataGridViewTextBoxColumn62})
        Me.dgvカード未払金.DataBinded = False
        Me.dgvカード未払金.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvカード未払金.EnableMinus = False
        Me.dgvカード未払金.Location = New System.Drawing.Point(23, 110)
        Me.dgvカード未払金.MaxRows = 99
        Me.dgvカード未払金.Name = "dgvカード未払金"
        Me.dgvカード未払金.ParentKamokuID = CType(2100, Long)
        Me.dgvカード未払金.PointFlg = False
        Me.dgvカード未払金.RowHeadersWidth = 20
        Me.dgvカード未払金.RowTemplate.Height = 21
        Me.dgvカード未払金.Size = New System.Drawing.Size(429, 209)
        Me.dgvカード未払金.TabIndex = 17
        '
        'DataGridViewTextBoxColumn58
        '
        DataGridViewCellStyle81.NullValue = "-1"
        Me.DataGridViewTextBoxColumn58.DefaultCellStyle = DataGridViewCellStyle81
        Me.DataGridViewTextBoxColumn58.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn58.Name = "DataGridViewTextBoxColumn58"
        Me.DataGridViewTextBoxColumn58.Visible = False
        '
        'DataGridViewTextBoxColumn59
        '
        Me.DataGridViewTextBoxColumn59.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn59.HeaderText = "カード会社名"
        Me.DataGridViewTextBoxColumn59.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn59.Name = "DataGridViewTextBoxColumn59"
        '
        'DataGridViewTextBoxColumn60
        '
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn60.DefaultCellStyle = DataGridViewCellStyle82
        Me.DataGridViewTextBoxColumn60.HeaderText = "支払い残高"
        Me.DataGridViewTextBoxColumn60.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn60.Name = "DataGridViewTextBoxColumn60"
        Me.DataGridViewTextBoxColumn60.Width = 120
        '
        'DataGridViewTextBoxColumn61
        '
        Me.DataGridViewTextBoxColumn61.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn61.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn61.Name = "DataGridViewTextBoxColumn61"
        Me.DataGridViewTextBoxColumn61.Visible = False
        Me.DataGridViewTextBoxColumn61.Width = 110
        '
        'DataGridViewTextBoxColumn62
        '
        Me.DataGridViewTextBoxColumn62.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn62.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn62.Name = "DataGridViewTextBoxColumn62"
        Me.DataGridViewTextBoxColumn62.Visible = False
        Me.DataGridViewTextBoxColumn62.Width = 80
        '
        'Label67
        '
        Me.Label67.AutoEllipsis = True
        Me.Label67.Location = New System.Drawing.Point(21, 40)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(431, 67)
        Me.Label67.TabIndex = 10
        Me.Label67.Text = "クレジットカードの未払金（銀行決済が済んでいないクレジットカード利用残高）を入力してくださ" & _
            "い。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "クレジットカード未払金は９９枚まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "クレジットカード未払金が１００枚以上ある場合は、" & _
            "カード会社名をその他カード会社などとして、未払金合計を入力してください。"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label68.Location = New System.Drawing.Point(21, 17)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(112, 12)
        Me.Label68.TabIndex = 9
        Me.Label68.Text = "カード未払金の入力"
        '
        'TabPage16
        '
        Me.TabPage16.Controls.Add(Me.dgvその他負債)
        Me.TabPage16.Controls.Add(Me.Label69)
        Me.TabPage16.Controls.Add(Me.Label70)
        Me.TabPage16.Location = New System.Drawing.Point(4, 25)
        Me.TabPage16.Name = "TabPage16"
        Me.TabPage16.Size = New System.Drawing.Size(475, 378)
        Me.TabPage16.TabIndex = 15
        Me.TabPage16.Text = "未払金"
        Me.TabPage16.UseVisualStyleBackColor = True
        '
        'dgvその他負債
        '
        Me.dgvその他負債.AllowUserToResizeRows = False
        Me.dgvその他負債.ChildKamokuID = "'2110','2111'"
        DataGridViewCellStyle83.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle83.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle83.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle83.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle83.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle83.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle83.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgvその他負債.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle83
        Me.dgvその他負債.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgvその他負債.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn63, Me.DataGridViewTextBoxColumn64, Me.DataGridViewTextBoxColumn65, Me.DataGridViewTextBoxColumn66, Me.DataGridViewTextBoxColumn67})
        Me.dgvその他負債.DataBinded = False
        Me.dgvその他負債.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgvその他負債.EnableMinus = False
        Me.dgvその他負債.Location = New System.Drawing.Point(21, 79)
        Me.dgvその他負債.MaxRows = 2
        Me.dgvその他負債.Name = "dgvその他負債"
        Me.dgvその他負債.ParentKamokuID = CType(0, Long)
        Me.dgvその他負債.PointFlg = False
        Me.dgvその他負債.RowHeadersWidth = 20
        Me.dgvその他負債.RowTemplate.Height = 21
        Me.dgvその他負債.Size = New System.Drawing.Size(429, 239)
        Me.dgvその他負債.TabIndex = 17
        '
        'DataGridViewTextBoxColumn63
        '
        DataGridViewCellStyle84.NullValue = "-1"
        Me.DataGridViewTextBoxColumn63.DefaultCellStyle = DataGridViewCellStyle84
        Me.DataGridViewTextBoxColumn63.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn63.Name = "DataGridViewTextBoxColumn63"
        Me.DataGridViewTextBoxColumn63.Visible = False
        '
        'DataGridViewTextBoxColumn64
        '
        Me.DataGridViewTextBoxColumn64.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn64.HeaderText = "負債名"
        Me.DataGridViewTextBoxColumn64.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn64.Name = "DataGridViewTextBoxColumn64"
        '
        'DataGridViewTextBoxColumn65
        '
        DataGridViewCellStyle85.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn65.DefaultCellStyle = DataGridViewCellStyle85
        Me.DataGridViewTextBoxColumn65.HeaderText = "負債額"
        Me.DataGridViewTextBoxColumn65.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn65.Name = "DataGridViewTextBoxColumn65"
        Me.DataGridViewTextBoxColumn65.Width = 120
        '
        'DataGridViewTextBoxColumn66
        '
        Me.DataGridViewTextBoxColumn66.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn66.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn66.Name = "DataGridViewTextBoxColumn66"
        Me.DataGridViewTextBoxColumn66.Visible = False
        Me.DataGridViewTextBoxColumn66.Width = 110
        '
        'DataGridViewTextBoxColumn67
        '
        Me.DataGridViewTextBoxColumn67.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn67.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn67.Name = "DataGridViewTextBoxColumn67"
        Me.DataGridViewTextBoxColumn67.Visible = False
        Me.DataGridViewTextBoxColumn67.Width = 80
        '
        'Label69
        '
        Me.Label69.AutoEllipsis = True
        Me.Label69.Location = New System.Drawing.Point(19, 41)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(431, 24)
        Me.Label69.TabIndex = 9
        Me.Label69.Text = "支払いの済んでいない消費代金（未払金）や一時的な預り金（その他負債）を入力してくだ" & _
            "さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label70.Location = New System.Drawing.Point(19, 18)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(148, 12)
        Me.Label70.TabIndex = 8
        Me.Label70.Text = "未払金・その他負債の入力"
        '
        'tbKariirekin
        '
        Me.tbKariirekin.Controls.Add(Me.dgv借入金)
        Me.tbKariirekin.Controls.Add(Me.Label130)
        Me.tbKariirekin.Controls.Add(Me.Label131)
        Me.tbKariirekin.Location = New System.Drawing.Point(4, 25)
        Me.tbKariirekin.Name = "tbKariirekin"
        Me.tbKariirekin.Size = New System.Drawing.Size(475, 378)
        Me.tbKariirekin.TabIndex = 25
        Me.tbKariirekin.Text = "借入金"
        Me.tbKariirekin.UseVisualStyleBackColor = True
        '
        'dgv借入金
        '
        Me.dgv借入金.AllowUserToResizeRows = False
        Me.dgv借入金.ChildKamokuID = ""
        DataGridViewCellStyle86.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle86.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle86.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle86.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle86.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle86.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle86.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv借入金.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle86
        Me.dgv借入金.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv借入金.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn170, Me.DataGridViewTextBoxColumn171, Me.DataGridViewTextBoxColumn172, Me.DataGridViewTextBoxColumn173, Me.DataGridViewTextBoxColumn174})
        Me.dgv借入金.DataBinded = False
        Me.dgv借入金.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv借入金.EnableMinus = False
        Me.dgv借入金.Location = New System.Drawing.Point(21, 132)
        Me.dgv借入金.MaxRows = 10
        Me.dgv借入金.Name = "dgv借入金"
        Me.dgv借入金.ParentKamokuID = CType(2000, Long)
        Me.dgv借入金.PointFlg = False
        Me.dgv借入金.RowHeadersWidth = 20
        Me.dgv借入金.RowTemplate.Height = 21
        Me.dgv借入金.Size = New System.Drawing.Size(429, 184)
        Me.dgv借入金.TabIndex = 20
        '
        'DataGridViewTextBoxColumn170
        '
        DataGridViewCellStyle87.NullValue = "-1"
        Me.DataGridViewTextBoxColumn170.DefaultCellStyle = DataGridViewCellStyle87
        Me.DataGridViewTextBoxColumn170.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn170.Name = "DataGridViewTextBoxColumn170"
        Me.DataGridViewTextBoxColumn170.Visible = False
        '
        'DataGridViewTextBoxColumn171
        '
        Me.DataGridViewTextBoxColumn171.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn171.HeaderText = "金融機関名"
        Me.DataGridViewTextBoxColumn171.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn171.Name = "DataGridViewTextBoxColumn171"
        '
        'DataGridViewTextBoxColumn172
        '
        DataGridViewCellStyle88.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn172.DefaultCellStyle = DataGridViewCellStyle88
        Me.DataGridViewTextBoxColumn172.HeaderText = "現在の借入金残高"
        Me.DataGridViewTextBoxColumn172.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn172.Name = "DataGridViewTextBoxColumn172"
        Me.DataGridViewTextBoxColumn172.Width = 150
        '
        'DataGridViewTextBoxColumn173
        '
        Me.DataGridViewTextBoxColumn173.HeaderText = "備考"
        Me.DataGridViewTextBoxColumn173.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn173.Name = "DataGridViewTextBoxColumn173"
        Me.DataGridViewTextBoxColumn173.Width = 60
        '
        'DataGridViewTextBoxColumn174
        '
        Me.DataGridViewTextBoxColumn174.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn174.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn174.Name = "DataGridViewTextBoxColumn174"
        Me.DataGridViewTextBoxColumn174.Visible = False
        Me.DataGridViewTextBoxColumn174.Width = 80
        '
        'Label130
        '
        Me.Label130.AutoEllipsis = True
        Me.Label130.Location = New System.Drawing.Point(19, 41)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(431, 81)
        Me.Label130.TabIndex = 19
        Me.Label130.Text = "事業用資金として金融機関などから借入れた金額の残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "借入先は１０項目まで設定できます。" & _
            Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "借入先が１１カ所以上ある場合は、金融機関名をその他金融機関などとして、残高合計を入力して" & _
            "ください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "備考欄は借入条件の備忘録としてお使いください。"
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label131.Location = New System.Drawing.Point(19, 18)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(107, 12)
        Me.Label131.TabIndex = 18
        Me.Label131.Text = "借入金残高の入力"
        '
        'tbKaikakeMibarai
        '
        Me.tbKaikakeMibarai.Controls.Add(Me.dgv買掛金未払金)
        Me.tbKaikakeMibarai.Controls.Add(Me.Label134)
        Me.tbKaikakeMibarai.Controls.Add(Me.Label135)
        Me.tbKaikakeMibarai.Location = New System.Drawing.Point(4, 25)
        Me.tbKaikakeMibarai.Name = "tbKaikakeMibarai"
        Me.tbKaikakeMibarai.Size = New System.Drawing.Size(475, 378)
        Me.tbKaikakeMibarai.TabIndex = 27
        Me.tbKaikakeMibarai.Text = "買掛金・カード未払金"
        Me.tbKaikakeMibarai.UseVisualStyleBackColor = True
        '
        'dgv買掛金未払金
        '
        Me.dgv買掛金未払金.AllowUserToResizeRows = False
        Me.dgv買掛金未払金.ChildKamokuID = ""
        DataGridViewCellStyle89.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle89.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle89.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle89.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle89.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv買掛金未払金.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle89
        Me.dgv買掛金未払金.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv買掛金未払金.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn180, Me.DataGridViewTextBoxColumn181, Me.DataGridViewTextBoxColumn182, Me.DataGridViewTextBoxColumn183, Me.DataGridViewTextBoxColumn184})
    End Sub

End Class
