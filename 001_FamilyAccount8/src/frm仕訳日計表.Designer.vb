<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm仕訳日計表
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm仕訳日計表))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Print = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.dgv1 = New System.Windows.Forms.DataGridView()
        Me.TableLayoutPanel2 = New System.Windows.Forms.TableLayoutPanel()
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel()
        Me.ShowInputForm = New System.Windows.Forms.Button()
        Me.伝票日付 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.LKamokID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.相手科目左方 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.RKamokuID = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.相手科目右方 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.金額 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.内容 = New System.Windows.Forms.DataGridViewTextBoxColumn()
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TableLayoutPanel2.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'Print
        '
        Me.Print.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.Print.Image = CType(resources.GetObject("Print.Image"), System.Drawing.Image)
        Me.Print.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Print.Location = New System.Drawing.Point(462, 3)
        Me.Print.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Print.Name = "Print"
        Me.Print.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.Print.Size = New System.Drawing.Size(83, 26)
        Me.Print.TabIndex = 18
        Me.Print.Text = "印刷"
        Me.Print.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Print.UseVisualStyleBackColor = True
        '
        'Label2
        '
        Me.Label2.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 10)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(56, 12)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "月を選択："
        '
        'ListBox1
        '
        Me.ListBox1.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ListBox1.ColumnWidth = 20
        Me.ListBox1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.ListBox1.FormattingEnabled = True
        Me.ListBox1.HorizontalExtent = 20
        Me.ListBox1.ItemHeight = 12
        Me.ListBox1.Items.AddRange(New Object() {" 1", " 2", " 3", " 4", " 5", " 6", " 7", " 8", " 9", "10", "11", "12", "年次"})
        Me.ListBox1.Location = New System.Drawing.Point(70, 8)
        Me.ListBox1.MultiColumn = True
        Me.ListBox1.Name = "ListBox1"
        Me.ListBox1.Size = New System.Drawing.Size(280, 16)
        Me.ListBox1.TabIndex = 15
        '
        'dgv1
        '
        Me.dgv1.AccessibleRole = System.Windows.Forms.AccessibleRole.TitleBar
        Me.dgv1.AllowUserToAddRows = False
        Me.dgv1.AllowUserToDeleteRows = False
        Me.dgv1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.MistyRose
        Me.dgv1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.dgv1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dgv1.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.伝票日付, Me.LKamokID, Me.相手科目左方, Me.RKamokuID, Me.相手科目右方, Me.金額, Me.内容})
        Me.dgv1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.dgv1.Location = New System.Drawing.Point(3, 41)
        Me.dgv1.Name = "dgv1"
        Me.dgv1.ReadOnly = True
        Me.dgv1.RowHeadersVisible = False
        Me.dgv1.RowTemplate.Height = 21
        Me.dgv1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.dgv1.Size = New System.Drawing.Size(687, 292)
        Me.dgv1.TabIndex = 2
        '
        'TableLayoutPanel2
        '
        Me.TableLayoutPanel2.ColumnCount = 1
        Me.TableLayoutPanel2.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Controls.Add(Me.dgv1, 0, 1)
        Me.TableLayoutPanel2.Controls.Add(Me.TableLayoutPanel3, 0, 0)
        Me.TableLayoutPanel2.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel2.Location = New System.Drawing.Point(0, 0)
        Me.TableLayoutPanel2.Name = "TableLayoutPanel2"
        Me.TableLayoutPanel2.RowCount = 2
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 38.0!))
        Me.TableLayoutPanel2.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel2.Size = New System.Drawing.Size(693, 336)
        Me.TableLayoutPanel2.TabIndex = 3
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.ColumnCount = 4
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 67.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 95.0!))
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Absolute, 139.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.Print, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.Label2, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ShowInputForm, 2, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.ListBox1, 1, 0)
        Me.TableLayoutPanel3.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(3, 3)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 1
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(687, 32)
        Me.TableLayoutPanel3.TabIndex = 19
        '
        'ShowInputForm
        '
        Me.ShowInputForm.Anchor = System.Windows.Forms.AnchorStyles.Right
        Me.ShowInputForm.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ShowInputForm.Location = New System.Drawing.Point(564, 3)
        Me.ShowInputForm.Margin = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ShowInputForm.Name = "ShowInputForm"
        Me.ShowInputForm.Padding = New System.Windows.Forms.Padding(3, 0, 3, 0)
        Me.ShowInputForm.Size = New System.Drawing.Size(120, 26)
        Me.ShowInputForm.TabIndex = 19
        Me.ShowInputForm.Text = "入力画面へ遷移する"
        Me.ShowInputForm.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ShowInputForm.UseVisualStyleBackColor = True
        '
        '伝票日付
        '
        DataGridViewCellStyle2.Format = "MM/dd"
        DataGridViewCellStyle2.NullValue = "01/01"
        Me.伝票日付.DefaultCellStyle = DataGridViewCellStyle2
        Me.伝票日付.HeaderText = "日付"
        Me.伝票日付.Name = "伝票日付"
        Me.伝票日付.ReadOnly = True
        Me.伝票日付.Width = 56
        '
        'LKamokID
        '
        Me.LKamokID.HeaderText = "科目ID（左方）"
        Me.LKamokID.Name = "LKamokID"
        Me.LKamokID.ReadOnly = True
        Me.LKamokID.Visible = False
        '
        '相手科目左方
        '
        Me.相手科目左方.HeaderText = "相手科目（左方）"
        Me.相手科目左方.Name = "相手科目左方"
        Me.相手科目左方.ReadOnly = True
        Me.相手科目左方.Width = 150
        '
        'RKamokuID
        '
        Me.RKamokuID.HeaderText = "科目ID（右方）"
        Me.RKamokuID.Name = "RKamokuID"
        Me.RKamokuID.ReadOnly = True
        Me.RKamokuID.Visible = False
        '
        '相手科目右方
        '
        DataGridViewCellStyle3.Format = "c0"
        Me.相手科目右方.DefaultCellStyle = DataGridViewCellStyle3
        Me.相手科目右方.HeaderText = "相手科目（右方）"
        Me.相手科目右方.Name = "相手科目右方"
        Me.相手科目右方.ReadOnly = True
        Me.相手科目右方.Width = 150
        '
        '金額
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleRight
        DataGridViewCellStyle4.Format = "c0"
        Me.金額.DefaultCellStyle = DataGridViewCellStyle4
        Me.金額.HeaderText = "金額"
        Me.金額.Name = "金額"
        Me.金額.ReadOnly = True
        '
        '内容
        '
        Me.内容.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.内容.HeaderText = "内容"
        Me.内容.Name = "内容"
        Me.内容.ReadOnly = True
        '
        'frm仕訳日計表
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(693, 336)
        Me.Controls.Add(Me.TableLayoutPanel2)
        Me.MaximizeBox = False
        Me.Name = "frm仕訳日計表"
        Me.ShowIcon = False
        Me.Text = "仕訳日計表"
        CType(Me.dgv1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TableLayoutPanel2.ResumeLayout(False)
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.TableLayoutPanel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents Print As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents dgv1 As System.Windows.Forms.DataGridView
    Friend WithEvents TableLayoutPanel2 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents ShowInputForm As System.Windows.Forms.Button
    Friend WithEvents 伝票日付 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents LKamokID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 相手科目左方 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents RKamokuID As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 相手科目右方 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 金額 As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents 内容 As System.Windows.Forms.DataGridViewTextBoxColumn
End Class
