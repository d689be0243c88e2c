Option Compare Text

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class 通貨入力テキストボックス

#Region " Windows フォーム デザイナで生成されたコード "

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

	Private components As System.ComponentModel.IContainer

	'メモ: この手順は Windows フォーム デザイナで必要です。
	'Windows フォーム デザイナを使用して変更できます。
	'コード エディタを使って変更しないでください。
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.SuspendLayout()
		'
		'通貨入力テキストボックス
		'
		Me.ImeMode = System.Windows.Forms.ImeMode.Off
		Me.MaxLength = 30
		Me.Text = "\0"
		Me.ResumeLayout(False)

	End Sub

#End Region

End Class
