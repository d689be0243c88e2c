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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.UcBS1 = New FamilyAccount8.ucBS()
        Me.UcBS2 = New FamilyAccount8.ucBS()
        Me.SuspendLayout()
        Me.Controls.Add(Me.UcBS1)
        Me.Controls.Add(Me.UcBS2)
        Me.Name = "frm初期設定_BSPL"
        Me.ResumeLayout(False)
    End Sub
    Friend WithEvents UcBS1 As FamilyAccount8.ucBS
    Friend WithEvents UcBS2 As FamilyAccount8.ucBS
End Class
