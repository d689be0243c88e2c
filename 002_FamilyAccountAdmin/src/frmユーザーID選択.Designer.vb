<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmユーザーID選択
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmユーザーID選択))
        Me.cmbUserName = New System.Windows.Forms.ComboBox()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.OK = New System.Windows.Forms.Button()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'cmbUserName
        '
        Me.cmbUserName.DropDownHeight = 160
        Me.cmbUserName.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbUserName.DropDownWidth = 160
        Me.cmbUserName.FormattingEnabled = True
        Me.cmbUserName.IntegralHeight = False
        Me.cmbUserName.ItemHeight = 12
        Me.cmbUserName.Location = New System.Drawing.Point(109, 31)
        Me.cmbUserName.Name = "cmbUserName"
        Me.cmbUserName.Size = New System.Drawing.Size(135, 20)
        Me.cmbUserName.TabIndex = 6
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(138, 69)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(106, 25)
        Me.Cancel.TabIndex = 9
        Me.Cancel.Text = "キャンセル(&C)"
        '
        'OK
        '
        Me.OK.Location = New System.Drawing.Point(28, 69)
        Me.OK.Name = "OK"
        Me.OK.Size = New System.Drawing.Size(104, 25)
        Me.OK.TabIndex = 8
        Me.OK.Text = "OK(&O)"
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.UsernameLabel.Location = New System.Drawing.Point(33, 14)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(249, 52)
        Me.UsernameLabel.TabIndex = 7
        Me.UsernameLabel.Text = "ユーザー(&U)"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmユーザーID選択
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(286, 121)
        Me.Controls.Add(Me.cmbUserName)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.OK)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmユーザーID選択"
        Me.Text = "ユーザーID選択"
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbUserName As System.Windows.Forms.ComboBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents OK As System.Windows.Forms.Button
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label

End Class
