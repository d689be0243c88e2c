<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm家庭決算書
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ListBox1 = New System.Windows.Forms.ListBox()
        Me.txt思い出 = New System.Windows.Forms.TextBox()
        Me.btn思い出登録 = New System.Windows.Forms.Button()
        Me.UcBS1 = New FamilyAccount8.ucBS()
        Me.UcBS2 = New FamilyAccount8.ucBS()
        Me.UcPL1 = New FamilyAccount8.ucPL()
        Me.UcPL2 = New FamilyAccount8.ucPL()
        Me.BindingSource1 = New System.Windows.Forms.BindingSource()
        Me.SuspendLayout()
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.txt思い出)
        Me.Controls.Add(Me.btn思い出登録)
        Me.Controls.Add(Me.UcBS1)
        Me.Controls.Add(Me.UcBS2)
        Me.Controls.Add(Me.UcPL1)
        Me.Controls.Add(Me.UcPL2)
        Me.Name = "frm家庭決算書"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents txt思い出 As System.Windows.Forms.TextBox
    Friend WithEvents btn思い出登録 As System.Windows.Forms.Button
    Friend WithEvents UcBS1 As FamilyAccount8.ucBS
    Friend WithEvents UcBS2 As FamilyAccount8.ucBS
    Friend WithEvents UcPL1 As FamilyAccount8.ucPL
    Friend WithEvents UcPL2 As FamilyAccount8.ucPL
    Friend WithEvents BindingSource1 As System.Windows.Forms.BindingSource
End Class
