<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm初期設定_BSPL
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
        Me.UcBS1 = New FamilyAccount8.ucBS()
        Me.名称1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.科目ID1 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.UcBS2 = New FamilyAccount8.ucBS()
        Me.名称2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.科目ID2 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.TableLayoutPanel1.SuspendLayout()
        CType(Me.UcBS1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UcBS2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.UcBS1, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.UcBS2, 1, 0)
        Me.TableLayoutPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(0, 40)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(600, 520)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'UcBS1
        '
        Me.UcBS1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.名称1, Me.金額1, Me.科目ID1})
        Me.UcBS1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcBS1.Name = "UcBS1"
        Me.UcBS1.TabIndex = 0
        '
        '名称1
        '
        Me.名称1.HeaderText = "名称"
        Me.名称1.Name = "名称1"
        Me.名称1.ReadOnly = True
        '
        '金額1
        '
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle1.Format = "C0"
        Me.金額1.DefaultCellStyle = DataGridViewCellStyle1
        Me.金額1.HeaderText = "金額"
        Me.金額1.Name = "金額1"
        Me.金額1.ReadOnly = True
        '
        '科目ID1
        '
        Me.科目ID1.HeaderText = "科目ID"
        Me.科目ID1.Name = "科目ID1"
        Me.科目ID1.ReadOnly = True
        Me.科目ID1.Visible = False
        '
        'UcBS2
        '
        Me.UcBS2.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.名称2, Me.金額2, Me.科目ID2})
        Me.UcBS2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UcBS2.Name = "UcBS2"
        Me.UcBS2.TabIndex = 1
        '
        '名称2
        '
        Me.名称2.HeaderText = "名称"
        Me.名称2.Name = "名称2"
        Me.名称2.ReadOnly = True
        '
        '金額2
        '
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle2.Format = "C0"
        Me.金額2.DefaultCellStyle = DataGridViewCellStyle2
        Me.金額2.HeaderText = "金額"
        Me.金額2.Name = "金額2"
        Me.金額2.ReadOnly = True
        '
        '科目ID2
        '
        Me.科目ID2.HeaderText = "科目ID"
        Me.科目ID2.Name = "科目ID2"
        Me.科目ID2.ReadOnly = True
        Me.科目ID2.Visible = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.btnPrint)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(600, 40)
        Me.Panel1.TabIndex = 0
        '
        'btnPrint
        '
        Me.btnPrint.Location = New System.Drawing.Point(8, 8)
        Me.btnPrint.Name = "btnPrint"
        Me.btnPrint.Size = New System.Drawing.Size(90, 25)
        Me.btnPrint.TabIndex = 0
        Me.btnPrint.Text = "印刷"
        Me.btnPrint.UseVisualStyleBackColor = True
        '
        'frm初期設定_BSPL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(600, 560)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.Panel1)
        Me.Name = "frm初期設定_BSPL"
        Me.Text = "初期・財産対照表"
        Me.TableLayoutPanel1.ResumeLayout(False)
        CType(Me.UcBS1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UcBS2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents UcBS1 As FamilyAccount8.ucBS
    Friend WithEvents 名称1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目ID1 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents UcBS2 As FamilyAccount8.ucBS
    Friend WithEvents 名称2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 科目ID2 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents btnPrint As System.Windows.Forms.Button
End Class
