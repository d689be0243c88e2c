' Keeps the box to whole-number digits and shows the value as currency with no decimals whenever
' it lacks focus. Gaining focus turns the text back into a bare number and selects it. Leaving
' focus, or setting Text while unfocused, formats it again.
Option Compare Text
Imports System.Text.RegularExpressions

Public Class 通貨入力テキストボックス
	Inherits TextBox

#Region "入力可能文字制限"
	Dim WM_PASTE As Integer = &H302
	Protected Overrides Sub WndProc(ByRef m As System.Windows.Forms.Message)
		If m.Msg = WM_PASTE Then
			Dim iData As IDataObject = Clipboard.GetDataObject()
			If iData.GetDataPresent(DataFormats.Text) Then
				Dim text As String = CStr(iData.GetData(DataFormats.Text))
				If (Regex.IsMatch(text, "^\d+$")) Then
					'貼り付け可能
				Else
					'貼り付け不可能
				End If
			End If
		End If
		MyBase.WndProc(m)
	End Sub
#End Region

	'コンストラクタを追加
	Public Sub New()
		MyBase.New()
		InitializeComponent()

		'初期化処理を追加
		Me.ImeMode = Windows.Forms.ImeMode.Disable
		' Set before the box can have focus, so TextChanged formats this zero as currency at once.
		Me.Text = 0
	End Sub

	'TextBox1_KeyPress
	Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress
		' And binds before Or, so a key is refused if it is neither digit nor backspace, or if it
		' is not backspace and 9 characters already exist; backspace always passes.
		If (Not Char.IsDigit(e.KeyChar)) And (e.KeyChar <> ControlChars.Back) Or (e.KeyChar <> ControlChars.Back) And (Me.TextLength > 8) Then  '文字列長制限
			'押されたキーが0～9でない場合は、イベントをキャンセルする
			Beep()
			e.Handled = True
		End If
	End Sub

	'フォーカス離脱時に"0"で表示可能なら通貨表示する
	Private Sub FocusLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
		If Me.TextLength > 0 Then
			If IsNumeric(Me.Text) Then
				Me.Text = FormatCurrency(Me.Text, 0)
			End If
		Else
			' An emptied box shows currency zero rather than staying blank.
			Me.Text = FormatCurrency(0, 0)
		End If
	End Sub

	'フォーカス取得時に数値かチェックして通貨単位部分を取り除く
	Private Sub FocusGet(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
		If IsNumeric(Me.Text) Then
			' CLng drops the currency symbol and separators, so editing starts from bare digits.
			Me.Text = CLng(Me.Text)
			Me.SelectAll()
		End If
	End Sub

	'マウスダウン時に文字列選択する
	Private Sub 通貨入力テキストボックス_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseDown
		Me.SelectAll()
	End Sub

	'テキスト変更時に"0"で表示可能ならば通貨表示する
	Private Sub 通貨入力テキストボックス_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.TextChanged
		'フォーカスが有る時は対象外にする
		If Me.Focused = False Then
			' Formatting only while unfocused leaves the user's typing untouched.
			If IsNumeric(Me.Text) Then
				Me.Text = FormatCurrency(Me.Text, 0)
			End If
		End If
	End Sub
End Class
