<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmChgPW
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
        Me.lblUserName = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.txtOldPW = New System.Windows.Forms.TextBox()
        Me.txtNewPW = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.txtChkPW = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.lblOldPWMsg = New System.Windows.Forms.Label()
        Me.lblNewPWMsg = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'lblUserName
        '
        Me.lblUserName.AutoSize = True
        Me.lblUserName.Font = New System.Drawing.Font("MS UI Gothic", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.lblUserName.Location = New System.Drawing.Point(12, 9)
        Me.lblUserName.Name = "lblUserName"
        Me.lblUserName.Size = New System.Drawing.Size(0, 15)
        Me.lblUserName.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 53)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(64, 12)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "旧パスワード"
        '
        'txtOldPW
        '
        Me.txtOldPW.Location = New System.Drawing.Point(12, 68)
        Me.txtOldPW.Name = "txtOldPW"
        Me.txtOldPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtOldPW.Size = New System.Drawing.Size(278, 19)
        Me.txtOldPW.TabIndex = 1
        '
        'txtNewPW
        '
        Me.txtNewPW.Location = New System.Drawing.Point(12, 116)
        Me.txtNewPW.Name = "txtNewPW"
        Me.txtNewPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtNewPW.Size = New System.Drawing.Size(278, 19)
        Me.txtNewPW.TabIndex = 2
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(12, 101)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 12)
        Me.Label2.TabIndex = 3
        Me.Label2.Text = "新パスワード"
        '
        'txtChkPW
        '
        Me.txtChkPW.Location = New System.Drawing.Point(10, 163)
        Me.txtChkPW.Name = "txtChkPW"
        Me.txtChkPW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtChkPW.Size = New System.Drawing.Size(280, 19)
        Me.txtChkPW.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(10, 148)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(88, 12)
        Me.Label3.TabIndex = 5
        Me.Label3.Text = "新パスワード確認"
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(85, 197)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(100, 23)
        Me.btnOK.TabIndex = 4
        Me.btnOK.Text = "OK"
        Me.btnOK.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Location = New System.Drawing.Point(190, 197)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(100, 23)
        Me.btnCancel.TabIndex = 5
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'lblOldPWMsg
        '
        Me.lblOldPWMsg.AutoSize = True
        Me.lblOldPWMsg.ForeColor = System.Drawing.Color.Red
        Me.lblOldPWMsg.Location = New System.Drawing.Point(113, 53)
        Me.lblOldPWMsg.Name = "lblOldPWMsg"
        Me.lblOldPWMsg.Size = New System.Drawing.Size(0, 12)
        Me.lblOldPWMsg.TabIndex = 6
        '
        'lblNewPWMsg
        '
        Me.lblNewPWMsg.AutoSize = True
        Me.lblNewPWMsg.ForeColor = System.Drawing.Color.Red
        Me.lblNewPWMsg.Location = New System.Drawing.Point(113, 101)
        Me.lblNewPWMsg.Name = "lblNewPWMsg"
        Me.lblNewPWMsg.Size = New System.Drawing.Size(0, 12)
        Me.lblNewPWMsg.TabIndex = 7
        '
        'frmChgPW
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(302, 232)
        Me.ControlBox = False
        Me.Controls.Add(Me.lblNewPWMsg)
        Me.Controls.Add(Me.lblOldPWMsg)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.txtChkPW)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.txtNewPW)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.txtOldPW)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.lblUserName)
        Me.Name = "frmChgPW"
        Me.Text = "パスワード変更"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblUserName As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents txtOldPW As System.Windows.Forms.TextBox
    Friend WithEvents txtNewPW As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents txtChkPW As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblOldPWMsg As System.Windows.Forms.Label
    Friend WithEvents lblNewPWMsg As System.Windows.Forms.Label
End Class
