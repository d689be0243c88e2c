<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frm予算実績比較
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
        Me.ucBS1 = New FamilyAccount8.ucBS()
        Me.ucBS2 = New FamilyAccount8.ucBS()
        Me.ucPL1 = New FamilyAccount8.ucPL()
        Me.ucPL2 = New FamilyAccount8.ucPL()
        Me.btnPrint = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        Me.Controls.Add(Me.ListBox1)
        Me.Controls.Add(Me.txt思い出)
        Me.Controls.Add(Me.ucBS1)
        Me.Controls.Add(Me.ucBS2)
        Me.Controls.Add(Me.ucPL1)
        Me.Controls.Add(Me.ucPL2)
        Me.Controls.Add(Me.btnPrint)
        Me.Name = "frm予算実績比較"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents txt思い出 As System.Windows.Forms.TextBox
    Friend WithEvents ucBS1 As FamilyAccount8.ucBS
    Friend WithEvents ucBS2 As FamilyAccount8.ucBS
    Friend WithEvents ucPL1 As FamilyAccount8.ucPL
    Friend WithEvents ucPL2 As FamilyAccount8.ucPL
    Friend WithEvents btnPrint As System.Windows.Forms.Button
End Class
