Partial Class frm初期設定
    Inherits System.Windows.Forms.Form

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources_3 As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm初期設定))
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.dgv買掛金未払金.DataBinded = False
        Me.dgv買掛金未払金.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv買掛金未払金.EnableMinus = False
        Me.dgv買掛金未払金.Location = New System.Drawing.Point(21, 132)
        Me.dgv買掛金未払金.MaxRows = 99
        Me.dgv買掛金未払金.Name = "dgv買掛金未払金"
        Me.dgv買掛金未払金.ParentKamokuID = 2020
        Me.dgv買掛金未払金.PointFlg = False
        Me.dgv買掛金未払金.RowHeadersWidth = 20
        Me.dgv買掛金未払金.RowTemplate.Height = 21
        Me.dgv買掛金未払金.Size = New System.Drawing.Size(429, 229)
        Me.dgv買掛金未払金.TabIndex = 27
        DataGridViewCellStyle9.NullValue = "-1"
        Me.DataGridViewTextBoxColumn180.DefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridViewTextBoxColumn180.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn180.Name = "DataGridViewTextBoxColumn180"
        Me.DataGridViewTextBoxColumn180.Visible = False
        Me.DataGridViewTextBoxColumn181.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn181.HeaderText = "仕入先名又はカード会社名"
        Me.DataGridViewTextBoxColumn181.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn181.Name = "DataGridViewTextBoxColumn181"
        DataGridViewCellStyle10.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn182.DefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridViewTextBoxColumn182.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn182.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn182.Name = "DataGridViewTextBoxColumn182"
        Me.DataGridViewTextBoxColumn182.Width = 90
        Me.DataGridViewTextBoxColumn183.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn183.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn183.Name = "DataGridViewTextBoxColumn183"
        Me.DataGridViewTextBoxColumn183.Visible = False
        Me.DataGridViewTextBoxColumn183.Width = 110
        Me.DataGridViewTextBoxColumn184.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn184.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn184.Name = "DataGridViewTextBoxColumn184"
        Me.DataGridViewTextBoxColumn184.Visible = False
        Me.DataGridViewTextBoxColumn184.Width = 80
        '
        'Label134
        '
        Me.Label134.AutoEllipsis = True
        Me.Label134.AutoSize = True
        Me.Label134.Location = New System.Drawing.Point(19, 52)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(395, 48)
        Me.Label134.TabIndex = 26
        Me.Label134.Text = "買掛金・未払金のはじめの残高を仕入先別に入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "仕入先・" &
    "カード会社は最大９９社まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "仕入先・カード会社が１００社以上ある場" &
    "合は、仕入先をその他仕入先などとして、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "残高の合計を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label135.Location = New System.Drawing.Point(19, 18)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(311, 24)
        Me.Label135.TabIndex = 25
        Me.Label135.Text = "買掛金や事業のために使用している" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "クレジットカード" &
    "・後払い式電子マネーの未払金残高の入力" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'tbAzukarikin
        '
        Me.tbAzukarikin.Controls.Add(Me.dgv預り金)
        Me.tbAzukarikin.Controls.Add(Me.Label136)
        Me.tbAzukarikin.Controls.Add(Me.Label137)
        Me.tbAzukarikin.Location = New System.Drawing.Point(4, 25)
        Me.tbAzukarikin.Name = "tbAzukarikin"
        Me.tbAzukarikin.Size = New System.Drawing.Size(475, 378)
        Me.tbAzukarikin.TabIndex = 28
        Me.tbAzukarikin.Text = "預り金"
        Me.tbAzukarikin.UseVisualStyleBackColor = True
        '
        'dgv預り金
        '
        Me.dgv預り金.AllowUserToResizeRows = False
        Me.dgv預り金.ChildKamokuID = ""
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle11.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle11.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv預り金.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.dgv預り金.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv預り金.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn185, Me.DataGridViewTextBoxColumn186, Me.DataGridViewTextBoxColumn187, Me.DataGridViewTextBoxColumn188, Me.DataGridViewTextBoxColumn189})
        Me.dgv預り金.DataBinded = False
        Me.dgv預り金.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv預り金.EnableMinus = False
        Me.dgv預り金.Location = New System.Drawing.Point(21, 132)
        Me.dgv預り金.MaxRows = 10
        Me.dgv預り金.Name = "dgv預り金"
        Me.dgv預り金.ParentKamokuID = 2100
        Me.dgv預り金.PointFlg = False
        Me.dgv預り金.RowHeadersWidth = 20
        Me.dgv預り金.RowTemplate.Height = 21
        Me.dgv預り金.Size = New System.Drawing.Size(429, 229)
        Me.dgv預り金.TabIndex = 30
        DataGridViewCellStyle12.NullValue = "-1"
        Me.DataGridViewTextBoxColumn185.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridViewTextBoxColumn185.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn185.Name = "DataGridViewTextBoxColumn185"
        Me.DataGridViewTextBoxColumn185.Visible = False
        Me.DataGridViewTextBoxColumn186.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn186.HeaderText = "預り金内訳"
        Me.DataGridViewTextBoxColumn186.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn186.Name = "DataGridViewTextBoxColumn186"
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn187.DefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridViewTextBoxColumn187.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn187.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn187.Name = "DataGridViewTextBoxColumn187"
        Me.DataGridViewTextBoxColumn187.Width = 90
        Me.DataGridViewTextBoxColumn188.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn188.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn188.Name = "DataGridViewTextBoxColumn188"
        Me.DataGridViewTextBoxColumn188.Visible = False
        Me.DataGridViewTextBoxColumn188.Width = 110
        Me.DataGridViewTextBoxColumn189.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn189.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn189.Name = "DataGridViewTextBoxColumn189"
        Me.DataGridViewTextBoxColumn189.Visible = False
        Me.DataGridViewTextBoxColumn189.Width = 80
        '
        'Label136
        '
        Me.Label136.AutoEllipsis = True
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(19, 41)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(349, 48)
        Me.Label136.TabIndex = 29
        Me.Label136.Text = "従業員給与の源泉所得税の預り金等の期首の残高を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "預り金" &
    "は最大１０個まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "預り金が１１個以上ある場合は、預り金名をその他預り金などとして" &
    "、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入力してください。"
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label137.Location = New System.Drawing.Point(19, 18)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(77, 12)
        Me.Label137.TabIndex = 28
        Me.Label137.Text = "預り金の入力"
        '
        'tbSonotahusai
        '
        Me.tbSonotahusai.Controls.Add(Me.dgv負債その他)
        Me.tbSonotahusai.Controls.Add(Me.Label138)
        Me.tbSonotahusai.Controls.Add(Me.Label139)
        Me.tbSonotahusai.Location = New System.Drawing.Point(4, 25)
        Me.tbSonotahusai.Name = "tbSonotahusai"
        Me.tbSonotahusai.Size = New System.Drawing.Size(475, 378)
        Me.tbSonotahusai.TabIndex = 29
        Me.tbSonotahusai.Text = "その他負債"
        Me.tbSonotahusai.UseVisualStyleBackColor = True
        '
        'dgv負債その他
        '
        Me.dgv負債その他.AllowUserToResizeRows = False
        Me.dgv負債その他.ChildKamokuID = ""
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle14.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle14.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle14.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv負債その他.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.dgv負債その他.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv負債その他.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn190, Me.DataGridViewTextBoxColumn191, Me.DataGridViewTextBoxColumn192, Me.DataGridViewTextBoxColumn193, Me.DataGridViewTextBoxColumn194})
        Me.dgv負債その他.DataBinded = False
        Me.dgv負債その他.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv負債その他.EnableMinus = False
        Me.dgv負債その他.Location = New System.Drawing.Point(21, 130)
        Me.dgv負債その他.MaxRows = 50
        Me.dgv負債その他.Name = "dgv負債その他"
        Me.dgv負債その他.ParentKamokuID = 2200
        Me.dgv負債その他.PointFlg = False
        Me.dgv負債その他.RowHeadersWidth = 20
        Me.dgv負債その他.RowTemplate.Height = 21
        Me.dgv負債その他.Size = New System.Drawing.Size(429, 121)
        Me.dgv負債その他.TabIndex = 33
        DataGridViewCellStyle15.NullValue = "-1"
        Me.DataGridViewTextBoxColumn190.DefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridViewTextBoxColumn190.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn190.Name = "DataGridViewTextBoxColumn190"
        Me.DataGridViewTextBoxColumn190.Visible = False
        Me.DataGridViewTextBoxColumn191.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn191.HeaderText = "内訳"
        Me.DataGridViewTextBoxColumn191.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn191.Name = "DataGridViewTextBoxColumn191"
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn192.DefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridViewTextBoxColumn192.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn192.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn192.Name = "DataGridViewTextBoxColumn192"
        Me.DataGridViewTextBoxColumn192.Width = 90
        Me.DataGridViewTextBoxColumn193.HeaderText = "預金の種類"
        Me.DataGridViewTextBoxColumn193.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn193.Name = "DataGridViewTextBoxColumn193"
        Me.DataGridViewTextBoxColumn193.Visible = False
        Me.DataGridViewTextBoxColumn193.Width = 110
        Me.DataGridViewTextBoxColumn194.HeaderText = "満期日"
        Me.DataGridViewTextBoxColumn194.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn194.Name = "DataGridViewTextBoxColumn194"
        Me.DataGridViewTextBoxColumn194.Visible = False
        Me.DataGridViewTextBoxColumn194.Width = 80
        '
        'Label138
        '
        Me.Label138.AutoEllipsis = True
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(19, 41)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(417, 36)
        Me.Label138.TabIndex = 32
        Me.Label138.Text = "現金など一時的に預かった仮受金や商品などを売り上げていないのに受け取った前受金" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "などが" &
    "ある場合、その期首の残高を入力してください" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "その他負債は最大５０項目まで設定できます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label139.Location = New System.Drawing.Point(19, 18)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(128, 12)
        Me.Label139.TabIndex = 31
        Me.Label139.Text = "その他負債残高の入力"
        '
        'tbZigyounusiKari
        '
        Me.tbZigyounusiKari.Controls.Add(Me.dgv事業主借)
        Me.tbZigyounusiKari.Controls.Add(Me.Label132)
        Me.tbZigyounusiKari.Controls.Add(Me.Label133)
        Me.tbZigyounusiKari.Location = New System.Drawing.Point(4, 25)
        Me.tbZigyounusiKari.Name = "tbZigyounusiKari"
        Me.tbZigyounusiKari.Size = New System.Drawing.Size(475, 378)
        Me.tbZigyounusiKari.TabIndex = 26
        Me.tbZigyounusiKari.Text = "事業主借"
        Me.tbZigyounusiKari.UseVisualStyleBackColor = True
        '
        'dgv事業主借
        '
        Me.dgv事業主借.AllowUserToResizeRows = False
        Me.dgv事業主借.ChildKamokuID = ""
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.dgv事業主借.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.dgv事業主借.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv事業主借.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn175, Me.DataGridViewTextBoxColumn176, Me.DataGridViewTextBoxColumn177, Me.DataGridViewTextBoxColumn178, Me.DataGridViewTextBoxColumn179})
        Me.dgv事業主借.DataBinded = False
        Me.dgv事業主借.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.dgv事業主借.EnableMinus = False
        Me.dgv事業主借.Location = New System.Drawing.Point(21, 94)
        Me.dgv事業主借.MaxRows = 1
        Me.dgv事業主借.Name = "dgv事業主借"
        Me.dgv事業主借.ParentKamokuID = 2210
        Me.dgv事業主借.PointFlg = False
        Me.dgv事業主借.RowHeadersWidth = 20
        Me.dgv事業主借.RowTemplate.Height = 21
        Me.dgv事業主借.Size = New System.Drawing.Size(429, 229)
        Me.dgv事業主借.TabIndex = 27
        DataGridViewCellStyle18.NullValue = "-1"
        Me.DataGridViewTextBoxColumn175.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridViewTextBoxColumn175.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn175.Name = "DataGridViewTextBoxColumn175"
        Me.DataGridViewTextBoxColumn175.Visible = False
        Me.DataGridViewTextBoxColumn176.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn176.HeaderText = "事業主借"
        Me.DataGridViewTextBoxColumn176.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn176.Name = "DataGridViewTextBoxColumn176"
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn177.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridViewTextBoxColumn177.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn177.MaxInputLength = 9
        Me.DataGridViewTextBoxColumn177.Name = "DataGridViewTextBoxColumn177"
        Me.DataGridViewTextBoxColumn177.Width = 90
        Me.DataGridViewTextBoxColumn178.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn178.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn178.Name = "DataGridViewTextBoxColumn178"
        Me.DataGridViewTextBoxColumn178.Visible = False
        Me.DataGridViewTextBoxColumn178.Width = 110
        Me.DataGridViewTextBoxColumn179.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn179.MaxInputLength = 50
        Me.DataGridViewTextBoxColumn179.Name = "DataGridViewTextBoxColumn179"
        Me.DataGridViewTextBoxColumn179.Visible = False
        Me.DataGridViewTextBoxColumn179.Width = 80
        '
        'Label132
        '
        Me.Label132.AutoEllipsis = True
        Me.Label132.AutoSize = True
        Me.Label132.Location = New System.Drawing.Point(19, 41)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(418, 36)
        Me.Label132.TabIndex = 26
        Me.Label132.Text = "事業資金として生活資金から借り入れた金額のこと" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "事業用資金とし" &
    "て借り入れた生活資金の前年度末残高がある場合に入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label133.Location = New System.Drawing.Point(19, 18)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(94, 12)
        Me.Label133.TabIndex = 25
        Me.Label133.Text = "事業主借の入力"
        '
        'TabPage17
        '
        Me.TabPage17.BackColor = System.Drawing.Color.Transparent
        Me.TabPage17.Controls.Add(Me.Panel2)
        Me.TabPage17.Location = New System.Drawing.Point(4, 25)
        Me.TabPage17.Name = "TabPage17"
        Me.TabPage17.Size = New System.Drawing.Size(475, 378)
        Me.TabPage17.TabIndex = 16
        Me.TabPage17.Text = "正味財産"
        '
        'Panel2
        '
        Me.Panel2.AutoScroll = True
        Me.Panel2.BackColor = System.Drawing.Color.Transparent
        Me.Panel2.Controls.Add(Me.Label20)
        Me.Panel2.Controls.Add(Me.Label19)
        Me.Panel2.Controls.Add(Me.Label11)
        Me.Panel2.Controls.Add(Me.Label75)
        Me.Panel2.Controls.Add(Me.Label18)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel16)
        Me.Panel2.Controls.Add(Me.Label72)
        Me.Panel2.Controls.Add(Me.TableLayoutPanel17)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel2.Location = New System.Drawing.Point(0, 0)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Padding = New System.Windows.Forms.Padding(0, 0, 0, 5)
        Me.Panel2.Size = New System.Drawing.Size(475, 378)
        Me.Panel2.TabIndex = 21
        '
        'Label20
        '
        Me.Label20.Location = New System.Drawing.Point(9, 263)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(403, 63)
        Me.Label20.TabIndex = 24
        Me.Label20.Text = "初期設定はこれで完了です。" & vbCrLf
        '
        'Label19
        '
        Me.Label19.Location = New System.Drawing.Point(10, 166)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(405, 36)
        Me.Label19.TabIndex = 23
        Me.Label19.Text = "家族財産とは、正味財産のうち相続や生前贈与によってもたらされた財産、結婚したと" &
    "き配偶者がもともと持っていた財産など、家族から譲り受けた財産のことです。"
        '
        'Label11
        '
        Me.Label11.Location = New System.Drawing.Point(11, 48)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(405, 43)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "いままで入力した資産（プラスの財産）と負債（プラスの財産）によって正味財産は次" &
    "のように計算されます。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "正味財産とは資産の合計から負債の合計を" &
    "引いた金額です。"
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label75.Location = New System.Drawing.Point(10, 21)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(167, 12)
        Me.Label75.TabIndex = 22
        Me.Label75.Text = "正味財産(本当の財産)の確定"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(9, 303)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(0, 12)
        Me.Label18.TabIndex = 19
        '
        'TableLayoutPanel16
        '
        Me.TableLayoutPanel16.ColumnCount = 3
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel16.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel16.Controls.Add(Me.txt家族財産残高, 1, 0)
        Me.TableLayoutPanel16.Controls.Add(Me.Label71, 0, 0)
        Me.TableLayoutPanel16.Location = New System.Drawing.Point(11, 216)
        Me.TableLayoutPanel16.Name = "TableLayoutPanel16"
        Me.TableLayoutPanel16.RowCount = 1
        Me.TableLayoutPanel16.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel16.Size = New System.Drawing.Size(403, 27)
        Me.TableLayoutPanel16.TabIndex = 18
        '
        'txt家族財産残高
        '
        Me.txt家族財産残高.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt家族財産残高.Location = New System.Drawing.Point(118, 3)
        Me.txt家族財産残高.MaxLength = 30
        Me.txt家族財産残高.Name = "txt家族財産残高"
        Me.txt家族財産残高.Size = New System.Drawing.Size(138, 19)
        Me.txt家族財産残高.TabIndex = 4
        Me.txt家族財産残高.Text = "¥0"
        Me.txt家族財産残高.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label71
        '
        Me.Label71.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(3, 7)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(53, 12)
        Me.Label71.TabIndex = 0
        Me.Label71.Text = "家族財産"
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label72.Location = New System.Drawing.Point(10, 147)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(94, 12)
        Me.Label72.TabIndex = 17
        Me.Label72.Text = "家族財産の入力"
        '
        'TableLayoutPanel17
        '
        Me.TableLayoutPanel17.ColumnCount = 3
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 145.0!))
        Me.TableLayoutPanel17.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 143.0!))
        Me.TableLayoutPanel17.Controls.Add(Me.txt正味財産, 1, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label73, 0, 0)
        Me.TableLayoutPanel17.Controls.Add(Me.Label74, 2, 0)
        Me.TableLayoutPanel17.Location = New System.Drawing.Point(11, 103)
        Me.TableLayoutPanel17.Name = "TableLayoutPanel17"
        Me.TableLayoutPanel17.RowCount = 1
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel17.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 27.0!))
        Me.TableLayoutPanel17.Size = New System.Drawing.Size(403, 27)
        Me.TableLayoutPanel17.TabIndex = 15
        '
        'txt正味財産
        '
        Me.txt正味財産.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.txt正味財産.Location = New System.Drawing.Point(118, 3)
        Me.txt正味財産.MaxLength = 30
        Me.txt正味財産.Name = "txt正味財産"
        Me.txt正味財産.ReadOnly = True
        Me.txt正味財産.Size = New System.Drawing.Size(138, 19)
        Me.txt正味財産.TabIndex = 4
        Me.txt正味財産.Text = "¥0"
        Me.txt正味財産.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label73
        '
        Me.Label73.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(3, 7)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(102, 12)
        Me.Label73.TabIndex = 0
        Me.Label73.Text = "あなたの正味財産は"
        '
        'Label74
        '
        Me.Label74.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(263, 7)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(33, 12)
        Me.Label74.TabIndex = 5
        Me.Label74.Text = "です。"
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AllowDrop = True
        Me.FlowLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnSyokiSetteiHelp)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnCancel)
        Me.FlowLayoutPanel1.Controls.Add(Me.btnFinish)
        Me.FlowLayoutPanel1.FlowDirection = System.Windows.Forms.FlowDirection.RightToLeft
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(625, 413)
        Me.FlowLayoutPanel1.Margin = New System.Windows.Forms.Padding(0)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(416, 32)
        Me.FlowLayoutPanel1.TabIndex = 1
        '
        'btnSyokiSetteiHelp
        '
        Me.btnSyokiSetteiHelp.Location = New System.Drawing.Point(289, 3)
        Me.btnSyokiSetteiHelp.Name = "btnSyokiSetteiHelp"
        Me.btnSyokiSetteiHelp.Size = New System.Drawing.Size(124, 23)
        Me.btnSyokiSetteiHelp.TabIndex = 4
        Me.btnSyokiSetteiHelp.Text = "初期設定の手引き"
        Me.btnSyokiSetteiHelp.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnCancel.Location = New System.Drawing.Point(212, 3)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 3, 0, 3)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RightToLeft = System.Windows.Forms.RightToLeft.Yes
        Me.btnCancel.Size = New System.Drawing.Size(74, 22)
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'btnFinish
        '
        Me.btnFinish.Anchor = System.Windows.Forms.AnchorStyles.Top
        Me.btnFinish.Location = New System.Drawing.Point(100, 3)
        Me.btnFinish.Margin = New System.Windows.Forms.Padding(9, 3, 3, 3)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(106, 22)
        Me.btnFinish.TabIndex = 2
        Me.btnFinish.Text = "科目入力終了"
        Me.btnFinish.UseVisualStyleBackColor = True
        '
        'Label8
        '
        Me.Label8.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(41, 12)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "口座名"
        '
        'txt口座名5
        '
        Me.txt口座名5.Location = New System.Drawing.Point(3, 137)
        Me.txt口座名5.MaxLength = 25
        Me.txt口座名5.Name = "txt口座名5"
        Me.txt口座名5.Size = New System.Drawing.Size(231, 19)
        Me.txt口座名5.TabIndex = 10
        '
        'txt口座名4
        '
        Me.txt口座名4.Location = New System.Drawing.Point(3, 111)
        Me.txt口座名4.MaxLength = 25
        Me.txt口座名4.Name = "txt口座名4"
        Me.txt口座名4.Size = New System.Drawing.Size(231, 19)
        Me.txt口座名4.TabIndex = 8
        '
        'txt口座名3
        '
        Me.txt口座名3.Location = New System.Drawing.Point(3, 85)
        Me.txt口座名3.MaxLength = 25
        Me.txt口座名3.Name = "txt口座名3"
        Me.txt口座名3.Size = New System.Drawing.Size(231, 19)
        Me.txt口座名3.TabIndex = 6
        '
        'txt口座名2
        '
        Me.txt口座名2.Location = New System.Drawing.Point(3, 59)
        Me.txt口座名2.MaxLength = 25
        Me.txt口座名2.Name = "txt口座名2"
        Me.txt口座名2.Size = New System.Drawing.Size(231, 19)
        Me.txt口座名2.TabIndex = 4
        '
        'Label9
        '
        Me.Label9.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(265, 9)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(29, 12)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "金額"
        '
        'txt口座名1
        '
        Me.txt口座名1.Location = New System.Drawing.Point(3, 33)
        Me.txt口座名1.MaxLength = 25
        Me.txt口座名1.Name = "txt口座名1"
        Me.txt口座名1.Size = New System.Drawing.Size(231, 19)
        Me.txt口座名1.TabIndex = 2
        '
        'txt満期日5
        '
        Me.txt満期日5.Location = New System.Drawing.Point(320, 137)
        Me.txt満期日5.MaxLength = 25
        Me.txt満期日5.Name = "txt満期日5"
        Me.txt満期日5.Size = New System.Drawing.Size(80, 19)
        Me.txt満期日5.TabIndex = 23
        '
        'txt満期日4
        '
        Me.txt満期日4.Location = New System.Drawing.Point(320, 111)
        Me.txt満期日4.MaxLength = 25
        Me.txt満期日4.Name = "txt満期日4"
        Me.txt満期日4.Size = New System.Drawing.Size(80, 19)
        Me.txt満期日4.TabIndex = 22
        '
        'txt満期日3
        '
        Me.txt満期日3.Location = New System.Drawing.Point(320, 85)
        Me.txt満期日3.MaxLength = 25
        Me.txt満期日3.Name = "txt満期日3"
        Me.txt満期日3.Size = New System.Drawing.Size(80, 19)
        Me.txt満期日3.TabIndex = 21
        '
        'txt満期日2
        '
        Me.txt満期日2.Location = New System.Drawing.Point(320, 59)
        Me.txt満期日2.MaxLength = 25
        Me.txt満期日2.Name = "txt満期日2"
        Me.txt満期日2.Size = New System.Drawing.Size(80, 19)
        Me.txt満期日2.TabIndex = 20
        '
        'txt満期日1
        '
        Me.txt満期日1.Location = New System.Drawing.Point(320, 33)
        Me.txt満期日1.MaxLength = 25
        Me.txt満期日1.Name = "txt満期日1"
        Me.txt満期日1.Size = New System.Drawing.Size(80, 19)
        Me.txt満期日1.TabIndex = 19
        '
        'TextBox6
        '
        Me.TextBox6.Location = New System.Drawing.Point(3, 137)
        Me.TextBox6.MaxLength = 25
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(112, 19)
        Me.TextBox6.TabIndex = 10
        '
        'TextBox7
        '
        Me.TextBox7.Location = New System.Drawing.Point(3, 111)
        Me.TextBox7.MaxLength = 25
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(112, 19)
        Me.TextBox7.TabIndex = 8
        '
        'TextBox8
        '
        Me.TextBox8.Location = New System.Drawing.Point(3, 85)
        Me.TextBox8.MaxLength = 25
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(112, 19)
        Me.TextBox8.TabIndex = 6
        '
        'TextBox9
        '
        Me.TextBox9.Location = New System.Drawing.Point(3, 59)
        Me.TextBox9.MaxLength = 25
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(112, 19)
        Me.TextBox9.TabIndex = 4
        '
        'Label14
        '
        Me.Label14.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(229, 9)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(29, 12)
        Me.Label14.TabIndex = 1
        Me.Label14.Text = "金額"
        '
        'Label15
        '
        Me.Label15.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(3, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(41, 12)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "口座名"
        '
        'TextBox10
        '
        Me.TextBox10.Location = New System.Drawing.Point(3, 33)
        Me.TextBox10.MaxLength = 25
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(112, 19)
        Me.TextBox10.TabIndex = 2
        '
        'Label16
        '
        Me.Label16.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(121, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(63, 12)
        Me.Label16.TabIndex = 12
        Me.Label16.Text = "預金の種類"
        '
        'Label17
        '
        Me.Label17.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(320, 9)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(41, 12)
        Me.Label17.TabIndex = 13
        Me.Label17.Text = "満期日"
        '
        'txt預金種類1
        '
        Me.txt預金種類1.Location = New System.Drawing.Point(121, 33)
        Me.txt預金種類1.MaxLength = 25
        Me.txt預金種類1.Name = "txt預金種類1"
        Me.txt預金種類1.Size = New System.Drawing.Size(102, 19)
        Me.txt預金種類1.TabIndex = 14
        '
        'txt預金種類2
        '
        Me.txt預金種類2.Location = New System.Drawing.Point(121, 59)
        Me.txt預金種類2.MaxLength = 25
        Me.txt預金種類2.Name = "txt預金種類2"
        Me.txt預金種類2.Size = New System.Drawing.Size(102, 19)
        Me.txt預金種類2.TabIndex = 15
        '
        'txt預金種類3
        '
        Me.txt預金種類3.Location = New System.Drawing.Point(121, 85)
        Me.txt預金種類3.MaxLength = 25
        Me.txt預金種類3.Name = "txt預金種類3"
        Me.txt預金種類3.Size = New System.Drawing.Size(102, 19)
        Me.txt預金種類3.TabIndex = 16
        '
        'txt預金種類4
        '
        Me.txt預金種類4.Location = New System.Drawing.Point(121, 111)
        Me.txt預金種類4.MaxLength = 25
        Me.txt預金種類4.Name = "txt預金種類4"
        Me.txt預金種類4.Size = New System.Drawing.Size(102, 19)
        Me.txt預金種類4.TabIndex = 17
        '
        'txt預金種類5
        '
        Me.txt預金種類5.Location = New System.Drawing.Point(121, 137)
        Me.txt預金種類5.MaxLength = 25
        Me.txt預金種類5.Name = "txt預金種類5"
        Me.txt預金種類5.Size = New System.Drawing.Size(102, 19)
        Me.txt預金種類5.TabIndex = 18
        '
        'TabPage19
        '
        Me.TabPage19.Controls.Add(Me.Panel3)
        Me.TabPage19.Location = New System.Drawing.Point(4, 25)
        Me.TabPage19.Name = "TabPage19"
        Me.TabPage19.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage19.Size = New System.Drawing.Size(462, 378)
        Me.TabPage19.TabIndex = 17
        Me.TabPage19.Text = "ようこそ"
        Me.TabPage19.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.AutoScroll = True
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.Label10)
        Me.Panel3.Controls.Add(Me.Label21)
        Me.Panel3.Controls.Add(Me.Label24)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel3.Location = New System.Drawing.Point(3, 3)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(456, 372)
        Me.Panel3.TabIndex = 11
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources_3.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(18, 348)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(401, 223)
        Me.PictureBox2.TabIndex = 17
        Me.PictureBox2.TabStop = False
        '
        'Label10
        '
        Me.Label10.AutoEllipsis = True
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label10.Location = New System.Drawing.Point(17, 9)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(131, 12)
        Me.Label10.TabIndex = 16
        Me.Label10.Text = "家庭決算書へようこそ！"
        '
        'Label21
        '
        Me.Label21.AutoEllipsis = True
        Me.Label21.Location = New System.Drawing.Point(17, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(406, 306)
        Me.Label21.TabIndex = 15
        Me.Label21.Text = resources_3.GetString("Label21.Text")
        '
        'Label24
        '
        Me.Label24.AutoEllipsis = True
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label24.Location = New System.Drawing.Point(2, -153)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(131, 12)
        Me.Label24.TabIndex = 12
        Me.Label24.Text = "家庭決算書へようこそ！"
        '
        'TabPage20
        '
        Me.TabPage20.Controls.Add(Me.Label25)
        Me.TabPage20.Controls.Add(Me.Label26)
        Me.TabPage20.Controls.Add(Me.Label54)
        Me.TabPage20.Controls.Add(Me.ComboBox1)
        Me.TabPage20.Controls.Add(Me.Label55)
        Me.TabPage20.Controls.Add(Me.Label56)
        Me.TabPage20.Location = New System.Drawing.Point(4, 25)
        Me.TabPage20.Name = "TabPage20"
        Me.TabPage20.Padding = New System.Windows.Forms.Padding(15)
        Me.TabPage20.Size = New System.Drawing.Size(462, 378)
        Me.TabPage20.TabIndex = 0
        Me.TabPage20.Text = "開始月"
        Me.TabPage20.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(72, 119)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(17, 12)
        Me.Label25.TabIndex = 11
        Me.Label25.Text = "月"
        '
        'Label26
        '
        Me.Label26.AutoEllipsis = True
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(15, 169)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(398, 84)
        Me.Label26.TabIndex = 10
        Me.Label26.Text = "すべての科目はあとから追加、訂正、削除が可能ですので、初めてご使用になる方や" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "書類の準備" &
    "ができない方は、いまわかる科目と金額を入力して、「次へ」キーを押して" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "最後まで進んでくだ" &
    "さい。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "また、家庭の預貯金、有" &
    "価証券、不動産等の資産額および住宅ローン、" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "クレジットカードの未決済額等の負" &
    "債額がわかる契約書類などで金額を確認" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "しながら入力してください。"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label54.Location = New System.Drawing.Point(15, 145)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(105, 12)
        Me.Label54.TabIndex = 9
        Me.Label54.Text = "家庭の財産の確定"
        '
        'ComboBox1
        '
        Me.ComboBox1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12"})
        Me.ComboBox1.Location = New System.Drawing.Point(17, 111)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(49, 20)
        Me.ComboBox1.TabIndex = 8
        '
        'Label55
        '
        Me.Label55.AutoEllipsis = True
        Me.Label55.Location = New System.Drawing.Point(15, 39)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(429, 69)
        Me.Label55.TabIndex = 7
        Me.Label55.Text = "家庭決算書は、主に給与所得者が対象なので、１年という会計期間は、１月１日から１" &
    "２月３１日までとしています。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "入力は、今年度分だけとなります。他の年度分" &
    "は入力できません。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "開始月は原則として１月からになりますが、その他の" &
    "月からでも開始できます。ただし、この場合は開始月以前のデータの入力は出来なくなります。"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Dock = System.Windows.Forms.DockStyle.Top
        Me.Label56.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label56.Location = New System.Drawing.Point(15, 15)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(81, 12)
        Me.Label56.TabIndex = 6
        Me.Label56.Text = "開始月の選択"
        '
        'TabPage21
        '
        Me.TabPage21.Controls.Add(Me.Label57)
        Me.TabPage21.Controls.Add(Me.Label60)
        Me.TabPage21.Controls.Add(Me.Label61)
        Me.TabPage21.Controls.Add(Me.通貨入力テキストボックス1)
        Me.TabPage21.Location = New System.Drawing.Point(4, 25)
        Me.TabPage21.Name = "TabPage21"
        Me.TabPage21.Padding = New System.Windows.Forms.Padding(10)
        Me.TabPage21.Size = New System.Drawing.Size(462, 378)
        Me.TabPage21.TabIndex = 1
        Me.TabPage21.Text = "現金"
        Me.TabPage21.UseVisualStyleBackColor = True
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label57.Location = New System.Drawing.Point(13, 92)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(70, 12)
        Me.Label57.TabIndex = 10
        Me.Label57.Text = "手持ち現金:"
        '
        'Label60
        '
        Me.Label60.AutoEllipsis = True
        Me.Label60.Location = New System.Drawing.Point(13, 38)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(408, 36)
        Me.Label60.TabIndex = 8
        Me.Label60.Text = "家族全員が所持している現金の総額を入力してください。" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "分からない場合には概算金額を入力し、" &
    "後で修正してください。"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label61.Location = New System.Drawing.Point(13, 15)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(104, 12)
        Me.Label61.TabIndex = 7
        Me.Label61.Text = "手持ち現金の入力"
        '
        '通貨入力テキストボックス1
        '
        Me.通貨入力テキストボックス1.ImeMode = System.Windows.Forms.ImeMode.Disable
        Me.通貨入力テキストボックス1.Location = New System.Drawing.Point(89, 89)
        Me.通貨入力テキストボックス1.MaxLength = 30
        Me.通貨入力テキストボックス1.Name = "通貨入力テキストボックス1"
        Me.通貨入力テキストボックス1.Size = New System.Drawing.Size(99, 19)
        Me.通貨入力テキストボックス1.TabIndex = 9
        Me.通貨入力テキストボックス1.Text = "¥0"
        Me.通貨入力テキストボックス1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'TabPage22
        '
        Me.TabPage22.Controls.Add(Me.Uc補助科目データグリッド1)
        Me.TabPage22.Controls.Add(Me.Label62)
        Me.TabPage22.Controls.Add(Me.Label66)
        Me.TabPage22.Location = New System.Drawing.Point(4, 25)
        Me.TabPage22.Name = "TabPage22"
        Me.TabPage22.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage22.Size = New System.Drawing.Size(462, 378)
        Me.TabPage22.TabIndex = 2
        Me.TabPage22.Text = "普通預金"
        Me.TabPage22.UseVisualStyleBackColor = True
        '
        'Uc補助科目データグリッド1
        '
        Me.Uc補助科目データグリッド1.AllowUserToResizeRows = False
        Me.Uc補助科目データグリッド1.ChildKamokuID = ""
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.Uc補助科目データグリッド1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.Uc補助科目データグリッド1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.Uc補助科目データグリッド1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.DataGridViewTextBoxColumn1, Me.DataGridViewTextBoxColumn2, Me.DataGridViewTextBoxColumn68, Me.DataGridViewTextBoxColumn69, Me.DataGridViewTextBoxColumn70})
        Me.Uc補助科目データグリッド1.DataBinded = False
        Me.Uc補助科目データグリッド1.EditMode = System.Windows.Forms.DataGridViewEditMode.EditOnEnter
        Me.Uc補助科目データグリッド1.EnableMinus = True
        Me.Uc補助科目データグリッド1.Location = New System.Drawing.Point(17, 120)
        Me.Uc補助科目データグリッド1.MaxRows = 30
        Me.Uc補助科目データグリッド1.Name = "Uc補助科目データグリッド1"
        Me.Uc補助科目データグリッド1.ParentKamokuID = 10200
        Me.Uc補助科目データグリッド1.PointFlg = False
        Me.Uc補助科目データグリッド1.RowHeadersWidth = 20
        Me.Uc補助科目データグリッド1.RowTemplate.Height = 21
        Me.Uc補助科目データグリッド1.Size = New System.Drawing.Size(428, 205)
        Me.Uc補助科目データグリッド1.TabIndex = 10
        '
        'DataGridViewTextBoxColumn1
        '
        Me.DataGridViewTextBoxColumn1.HeaderText = "科目ID"
        Me.DataGridViewTextBoxColumn1.Name = "DataGridViewTextBoxColumn1"
        Me.DataGridViewTextBoxColumn1.Visible = False
        '
        'DataGridViewTextBoxColumn2
        '
        Me.DataGridViewTextBoxColumn2.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.DataGridViewTextBoxColumn2.HeaderText = "銀行名"
        Me.DataGridViewTextBoxColumn2.Name = "DataGridViewTextBoxColumn2"
        '
        'DataGridViewTextBoxColumn68
        '
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        Me.DataGridViewTextBoxColumn68.DefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridViewTextBoxColumn68.HeaderText = "残高"
        Me.DataGridViewTextBoxColumn68.Name = "DataGridViewTextBoxColumn68"
        '
        'DataGridViewTextBoxColumn69
        '
        DataGridViewCellStyle22.NullValue = """"""
        Me.DataGridViewTextBoxColumn69.DefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridViewTextBoxColumn69.HeaderText = "ユーザー設定1"
        Me.DataGridViewTextBoxColumn69.Name = "DataGridViewTextBoxColumn69"
        Me.DataGridViewTextBoxColumn69.Visible = False
        '
        'DataGridViewTextBoxColumn70
        '
        DataGridViewCellStyle23.NullValue = """"""
        Me.DataGridViewTextBoxColumn70.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridViewTextBoxColumn70.HeaderText = "ユーザー設定2"
        Me.DataGridViewTextBoxColumn70.Name = "DataGridViewTextBoxColumn70"
        Me.DataGridViewTextBoxColumn70.Visible = False
        '
        'Label62
        '
        Me.Label62.AutoEllipsis = True
        Me.Label62.AutoSize = True
    End Sub
End Class
