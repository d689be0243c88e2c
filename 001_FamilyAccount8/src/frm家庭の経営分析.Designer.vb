<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm家庭の経営分析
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
    Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
    Me.lbRyuudouhiritu = New System.Windows.Forms.Label
    Me.lbSeikatukanounen = New System.Windows.Forms.Label
    Me.lbZaisanritu = New System.Windows.Forms.Label
    Me.lbToukiSyouhi = New System.Windows.Forms.Label
    Me.Label2 = New System.Windows.Forms.Label
    Me.Label3 = New System.Windows.Forms.Label
    Me.Label4 = New System.Windows.Forms.Label
    Me.Label5 = New System.Windows.Forms.Label
    Me.Label7 = New System.Windows.Forms.Label
    Me.lbTuuzyouSyouhi = New System.Windows.Forms.Label
    Me.Label1 = New System.Windows.Forms.Label
    Me.Label9 = New System.Windows.Forms.Label
    Me.Label10 = New System.Windows.Forms.Label
    Me.btn家庭の経営分析 = New System.Windows.Forms.Button
    Me.TableLayoutPanel1.SuspendLayout()
    Me.SuspendLayout()
    '
    'TableLayoutPanel1
    '
    Me.TableLayoutPanel1.AllowDrop = True
    Me.TableLayoutPanel1.CellBorderStyle = System.Windows.Forms.TableLayoutPanelCellBorderStyle.[Single]
    Me.TableLayoutPanel1.ColumnCount = 2
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
    Me.TableLayoutPanel1.Controls.Add(Me.lbRyuudouhiritu, 1, 7)
    Me.TableLayoutPanel1.Controls.Add(Me.lbSeikatukanounen, 1, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.lbZaisanritu, 1, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.lbToukiSyouhi, 1, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.Label2, 0, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.Label3, 0, 2)
    Me.TableLayoutPanel1.Controls.Add(Me.Label4, 0, 3)
    Me.TableLayoutPanel1.Controls.Add(Me.Label5, 0, 5)
    Me.TableLayoutPanel1.Controls.Add(Me.Label7, 0, 7)
    Me.TableLayoutPanel1.Controls.Add(Me.lbTuuzyouSyouhi, 1, 1)
    Me.TableLayoutPanel1.Controls.Add(Me.Label1, 0, 0)
    Me.TableLayoutPanel1.Controls.Add(Me.Label9, 0, 4)
    Me.TableLayoutPanel1.Controls.Add(Me.Label10, 0, 6)
    Me.TableLayoutPanel1.Location = New System.Drawing.Point(16, 43)
    Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
    Me.TableLayoutPanel1.RowCount = 8
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
    Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 35.0!))
    Me.TableLayoutPanel1.Size = New System.Drawing.Size(593, 289)
    Me.TableLayoutPanel1.TabIndex = 0
    '
    'lbRyuudouhiritu
    '
    Me.lbRyuudouhiritu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lbRyuudouhiritu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbRyuudouhiritu.Location = New System.Drawing.Point(300, 253)
    Me.lbRyuudouhiritu.Name = "lbRyuudouhiritu"
    Me.lbRyuudouhiritu.Size = New System.Drawing.Size(162, 35)
    Me.lbRyuudouhiritu.TabIndex = 11
    Me.lbRyuudouhiritu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbSeikatukanounen
    '
    Me.lbSeikatukanounen.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lbSeikatukanounen.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbSeikatukanounen.Location = New System.Drawing.Point(300, 181)
    Me.lbSeikatukanounen.Name = "lbSeikatukanounen"
    Me.lbSeikatukanounen.Size = New System.Drawing.Size(162, 35)
    Me.lbSeikatukanounen.TabIndex = 9
    Me.lbSeikatukanounen.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbZaisanritu
    '
    Me.lbZaisanritu.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lbZaisanritu.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbZaisanritu.Location = New System.Drawing.Point(300, 109)
    Me.lbZaisanritu.Name = "lbZaisanritu"
    Me.lbZaisanritu.Size = New System.Drawing.Size(162, 35)
    Me.lbZaisanritu.TabIndex = 8
    Me.lbZaisanritu.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'lbToukiSyouhi
    '
    Me.lbToukiSyouhi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lbToukiSyouhi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbToukiSyouhi.Location = New System.Drawing.Point(300, 73)
    Me.lbToukiSyouhi.Name = "lbToukiSyouhi"
    Me.lbToukiSyouhi.Size = New System.Drawing.Size(162, 35)
    Me.lbToukiSyouhi.TabIndex = 7
    Me.lbToukiSyouhi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label2
    '
    Me.Label2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label2.AutoSize = True
    Me.Label2.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label2.Location = New System.Drawing.Point(4, 37)
    Me.Label2.Name = "Label2"
    Me.Label2.Size = New System.Drawing.Size(131, 35)
    Me.Label2.TabIndex = 0
    Me.Label2.Text = "　通常消費損益率"
    Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'Label3
    '
    Me.Label3.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label3.AutoSize = True
    Me.Label3.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label3.Location = New System.Drawing.Point(4, 73)
    Me.Label3.Name = "Label3"
    Me.Label3.Size = New System.Drawing.Size(131, 35)
    Me.Label3.TabIndex = 1
    Me.Label3.Text = "　当期消費損益率"
    Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label4
    '
    Me.Label4.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label4.AutoSize = True
    Me.Label4.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label4.Location = New System.Drawing.Point(4, 109)
    Me.Label4.Name = "Label4"
    Me.Label4.Size = New System.Drawing.Size(67, 35)
    Me.Label4.TabIndex = 2
    Me.Label4.Text = "　財産率"
    Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label5
    '
    Me.Label5.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label5.AutoSize = True
    Me.Label5.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label5.Location = New System.Drawing.Point(4, 181)
    Me.Label5.Name = "Label5"
    Me.Label5.Size = New System.Drawing.Size(115, 35)
    Me.Label5.TabIndex = 3
    Me.Label5.Text = "　生活可能年数"
    Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label7
    '
    Me.Label7.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label7.AutoSize = True
    Me.Label7.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label7.Location = New System.Drawing.Point(4, 253)
    Me.Label7.Name = "Label7"
    Me.Label7.Size = New System.Drawing.Size(88, 35)
    Me.Label7.TabIndex = 5
    Me.Label7.Text = "　流動比率 "
    Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
    '
    'lbTuuzyouSyouhi
    '
    Me.lbTuuzyouSyouhi.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.lbTuuzyouSyouhi.Font = New System.Drawing.Font("MS UI Gothic", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.lbTuuzyouSyouhi.Location = New System.Drawing.Point(300, 37)
    Me.lbTuuzyouSyouhi.Name = "lbTuuzyouSyouhi"
    Me.lbTuuzyouSyouhi.Size = New System.Drawing.Size(162, 35)
    Me.lbTuuzyouSyouhi.TabIndex = 6
    Me.lbTuuzyouSyouhi.TextAlign = System.Drawing.ContentAlignment.MiddleRight
    '
    'Label1
    '
    Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label1.AutoSize = True
    Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label1.ForeColor = System.Drawing.Color.SteelBlue
    Me.Label1.Location = New System.Drawing.Point(4, 1)
    Me.Label1.Name = "Label1"
    Me.Label1.Size = New System.Drawing.Size(85, 35)
    Me.Label1.TabIndex = 14
    Me.Label1.Text = "健全性"
    Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label9
    '
    Me.Label9.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label9.AutoSize = True
    Me.Label9.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label9.ForeColor = System.Drawing.Color.SteelBlue
    Me.Label9.Location = New System.Drawing.Point(4, 145)
    Me.Label9.Name = "Label9"
    Me.Label9.Size = New System.Drawing.Size(85, 35)
    Me.Label9.TabIndex = 15
    Me.Label9.Text = "安全性"
    Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'Label10
    '
    Me.Label10.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
    Me.Label10.AutoSize = True
    Me.Label10.Font = New System.Drawing.Font("MS UI Gothic", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
    Me.Label10.ForeColor = System.Drawing.Color.SteelBlue
    Me.Label10.Location = New System.Drawing.Point(4, 217)
    Me.Label10.Name = "Label10"
    Me.Label10.Size = New System.Drawing.Size(110, 35)
    Me.Label10.TabIndex = 16
    Me.Label10.Text = "支払能力"
    Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
    '
    'btn家庭の経営分析
    '
    Me.btn家庭の経営分析.Location = New System.Drawing.Point(506, 12)
    Me.btn家庭の経営分析.Name = "btn家庭の経営分析"
    Me.btn家庭の経営分析.Size = New System.Drawing.Size(103, 23)
    Me.btn家庭の経営分析.TabIndex = 2
    Me.btn家庭の経営分析.Text = "家庭の経営分析"
    Me.btn家庭の経営分析.UseVisualStyleBackColor = True
    '
    'frm家庭の経営分析
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.ClientSize = New System.Drawing.Size(632, 347)
    Me.Controls.Add(Me.btn家庭の経営分析)
    Me.Controls.Add(Me.TableLayoutPanel1)
    Me.Name = "frm家庭の経営分析"
    Me.ShowIcon = False
    Me.Text = "家庭の経営分析"
    Me.TableLayoutPanel1.ResumeLayout(False)
    Me.TableLayoutPanel1.PerformLayout()
    Me.ResumeLayout(False)

  End Sub
  Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
  Friend WithEvents btn家庭の経営分析 As System.Windows.Forms.Button
  Friend WithEvents Label2 As System.Windows.Forms.Label
  Friend WithEvents Label3 As System.Windows.Forms.Label
  Friend WithEvents Label4 As System.Windows.Forms.Label
  Friend WithEvents Label5 As System.Windows.Forms.Label
  Friend WithEvents Label7 As System.Windows.Forms.Label
  Friend WithEvents lbTuuzyouSyouhi As System.Windows.Forms.Label
  Friend WithEvents lbRyuudouhiritu As System.Windows.Forms.Label
  Friend WithEvents lbSeikatukanounen As System.Windows.Forms.Label
  Friend WithEvents lbZaisanritu As System.Windows.Forms.Label
  Friend WithEvents lbToukiSyouhi As System.Windows.Forms.Label
  Friend WithEvents Label1 As System.Windows.Forms.Label
  Friend WithEvents Label9 As System.Windows.Forms.Label
  Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
