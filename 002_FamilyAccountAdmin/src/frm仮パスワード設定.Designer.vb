<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm仮パスワード設定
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frm仮パスワード設定))
        Me.cmbUserName = New System.Windows.Forms.ComboBox()
        Me.Cancel = New System.Windows.Forms.Button()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.UsernameLabel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtNewPW = New System.Windows.Forms.TextBox()
        Me.lblNewPWMsg = New System.Windows.Forms.Label()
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
        Me.cmbUserName.Location = New System.Drawing.Point(132, 37)
        Me.cmbUserName.Name = "cmbUserName"
        Me.cmbUserName.Size = New System.Drawing.Size(135, 20)
        Me.cmbUserName.TabIndex = 6
        '
        'Cancel
        '
        Me.Cancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Cancel.Location = New System.Drawing.Point(149, 113)
        Me.Cancel.Name = "Cancel"
        Me.Cancel.Size = New System.Drawing.Size(118, 23)
        Me.Cancel.TabIndex = 9
        Me.Cancel.Text = "キャンセル(&C)"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(22, 113)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(117, 23)
        Me.btnOK.TabIndex = 8
        Me.btnOK.Text = "OK(&O)"
        '
        'UsernameLabel
        '
        Me.UsernameLabel.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.UsernameLabel.Location = New System.Drawing.Point(35, 29)
        Me.UsernameLabel.Name = "UsernameLabel"
        Me.UsernameLabel.Size = New System.Drawing.Size(265, 43)
        Me.UsernameLabel.TabIndex = 7
        Me.UsernameLabel.Text = "ユーザー(&U)"
        Me.UsernameLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.Label1.Location = New System.Drawing.Point(35, 60)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(265, 50)
        Me.Label1.TabIndex = 10
        Me.Label1.Text = "仮パスワード(&P)"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtNewPW
        '
        Me.txtNewPW.Location = New System.Drawing.Point(132, 75)
        Me.txtNewPW.MaxLength = 12
        Me.txtNewPW.Name = "txtNewPW"
        Me.txtNewPW.Size = New System.Drawing.Size(135, 19)
        Me.txtNewPW.TabIndex = 11
        '
        'lblNewPWMsg
        '
        Me.lblNewPWMsg.Font = New System.Drawing.Font("MS UI Gothic", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblNewPWMsg.Location = New System.Drawing.Point(35, 3)
        Me.lblNewPWMsg.Name = "lblNewPWMsg"
        Me.lblNewPWMsg.Size = New System.Drawing.Size(232, 26)
        Me.lblNewPWMsg.TabIndex = 12
        Me.lblNewPWMsg.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frm仮パスワード設定
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(312, 161)
        Me.Controls.Add(Me.lblNewPWMsg)
        Me.Controls.Add(Me.txtNewPW)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.cmbUserName)
        Me.Controls.Add(Me.Cancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.UsernameLabel)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frm仮パスワード設定"
        Me.Text = "仮パスワード設定"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents cmbUserName As System.Windows.Forms.ComboBox
    Friend WithEvents Cancel As System.Windows.Forms.Button
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents UsernameLabel As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtNewPW As System.Windows.Forms.TextBox
    Friend WithEvents lblNewPWMsg As System.Windows.Forms.Label
End Class
