<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRegistUser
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRegistUser))
        Me.txtNewPassword = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtChkPassword = New System.Windows.Forms.TextBox()
        Me.PasswordLabel = New System.Windows.Forms.Label()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.OKBtn = New System.Windows.Forms.Button()
        Me.txtUserName = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.lblUserMsg = New System.Windows.Forms.Label()
        Me.lblPasswordMsg = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'txtNewPassword
        '
        Me.txtNewPassword.Location = New System.Drawing.Point(10, 109)
        Me.txtNewPassword.MaxLength = 12
        Me.txtNewPassword.Name = "txtNewPassword"
        Me.txtNewPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPassword.Size = New System.Drawing.Size(220, 19)
        Me.txtNewPassword.TabIndex = 2
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 89)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(220, 23)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "パスワード"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'txtChkPassword
        '
        Me.txtChkPassword.Location = New System.Drawing.Point(10, 153)
        Me.txtChkPassword.MaxLength = 12
        Me.txtChkPassword.Name = "txtChkPassword"
        Me.txtChkPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtChkPassword.Size = New System.Drawing.Size(220, 19)
        Me.txtChkPassword.TabIndex = 3
        '
        'PasswordLabel
        '
        Me.PasswordLabel.Location = New System.Drawing.Point(8, 133)
        Me.PasswordLabel.Name = "PasswordLabel"
        Me.PasswordLabel.Size = New System.Drawing.Size(220, 23)
        Me.PasswordLabel.TabIndex = 9
        Me.PasswordLabel.Text = "パスワード確認"
        Me.PasswordLabel.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(132, 187)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(98, 29)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'OKBtn
        '
        Me.OKBtn.Location = New System.Drawing.Point(28, 187)
        Me.OKBtn.Name = "OKBtn"
        Me.OKBtn.Size = New System.Drawing.Size(98, 29)
        Me.OKBtn.TabIndex = 4
        Me.OKBtn.Text = "OK"
        Me.OKBtn.UseVisualStyleBackColor = True
        '
        'txtUserName
        '
        Me.txtUserName.Location = New System.Drawing.Point(10, 44)
        Me.txtUserName.MaxLength = 12
        Me.txtUserName.Name = "txtUserName"
        Me.txtUserName.Size = New System.Drawing.Size(220, 19)
        Me.txtUserName.TabIndex = 1
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(8, 24)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(220, 23)
        Me.Label2.TabIndex = 14
        Me.Label2.Text = "ユーザー名"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblUserMsg
        '
        Me.lblUserMsg.AutoSize = True
        Me.lblUserMsg.ForeColor = System.Drawing.Color.Red
        Me.lblUserMsg.Location = New System.Drawing.Point(8, 9)
        Me.lblUserMsg.Name = "lblUserMsg"
        Me.lblUserMsg.Size = New System.Drawing.Size(0, 12)
        Me.lblUserMsg.TabIndex = 15
        '
        'lblPasswordMsg
        '
        Me.lblPasswordMsg.AutoSize = True
        Me.lblPasswordMsg.ForeColor = System.Drawing.Color.Red
        Me.lblPasswordMsg.Location = New System.Drawing.Point(8, 77)
        Me.lblPasswordMsg.Name = "lblPasswordMsg"
        Me.lblPasswordMsg.Size = New System.Drawing.Size(0, 12)
        Me.lblPasswordMsg.TabIndex = 16
        '
        'frmRegistUser
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(242, 224)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblPasswordMsg)
        Me.Controls.Add(Me.lblUserMsg)
        Me.Controls.Add(Me.txtUserName)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtNewPassword)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.txtChkPassword)
        Me.Controls.Add(Me.PasswordLabel)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.OKBtn)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximumSize = New System.Drawing.Size(258, 263)
        Me.MinimumSize = New System.Drawing.Size(258, 263)
        Me.Name = "frmRegistUser"
        Me.Text = "新規ユーザー登録"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtNewPassword As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtChkPassword As System.Windows.Forms.TextBox
    Friend WithEvents PasswordLabel As System.Windows.Forms.Label
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents OKBtn As System.Windows.Forms.Button
    Friend WithEvents txtUserName As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents lblUserMsg As System.Windows.Forms.Label
    Friend WithEvents lblPasswordMsg As System.Windows.Forms.Label
End Class
