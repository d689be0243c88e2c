Option Compare Text
Imports System.Data.OleDb


''' <summary>
''' Holds one T_伝票 row: the constructor loads a slip by ID into the public fields, and 保存 inserts a
''' new row built from its arguments.
''' </summary>
Public Class 伝票

	Public 伝票ID As Integer
	Public 日付 As Date
	Public 借方勘定科目ID As String
	Public 借方補助科目ID As String
	Public 貸方勘定科目ID As String
	Public 貸方補助科目ID As String
	Public 金額 As Integer
	Public 摘要 As String
	Public 期初 As Boolean
	Public 期末 As Boolean
	Public 伝票登録日 As Date

	'伝票IDの伝票をデータベースから読み込む
	Public Sub New(ByVal 伝票ID As Integer)
		' Finds the slip only if it belongs to the logged-in user. With no match, dt.Rows(0)
		' throws, so callers must pass the ID of one of this user's slips.
		Dim cmd As New OleDbCommand("SELECT * FROM T_伝票 WHERE 伝票ID=@伝票ID AND ユーザID=@ユーザID", cn)
		Dim dt As New DataTable
		cmd.Parameters.Add("@伝票ID", OleDbType.Integer).Value = 伝票ID
		cmd.Parameters.Add("@ユーザID", OleDbType.Integer).Value = frmMDIParent.giUserID
		' Fill opens a closed connection itself and closes it again afterwards.
		Call New OleDbDataAdapter(cmd).Fill(dt)
		With dt.Rows(0)
			Me.伝票ID = 伝票ID
			日付 = .Item("伝票日付")
			借方勘定科目ID = .Item("借方勘定科目ID").ToString
			借方補助科目ID = .Item("借方補助科目ID").ToString
			貸方勘定科目ID = .Item("貸方勘定科目ID").ToString
			貸方補助科目ID = .Item("貸方補助科目ID").ToString
			金額 = .Item("金額")
			摘要 = .Item("摘要").ToString
			期初 = .Item("期初")
			期末 = .Item("期末")
			伝票登録日 = .Item("伝票登録日")
		End With
	End Sub

	'伝票データをデータベースに保存する
	Public Sub 保存(ByVal 日付 As Date, ByVal 借方勘定科目ID As String, ByVal 借方補助科目ID As String, ByVal 貸方勘定科目ID As String, ByVal 貸方補助科目ID As String, ByVal 金額 As Long, ByVal 摘要 As String, Optional ByVal 期初 As Boolean = False, Optional ByVal 期末 As Boolean = False)
		' 保存 always inserts a new row; it never updates an existing slip and never sets this
		' object's 伝票ID.
		Dim cmd As OleDbCommand
		cmd = New OleDbCommand("INSERT INTO T_伝票 (ユーザID,伝票日付,借方勘定科目ID,借方補助科目ID,貸方勘定科目ID,貸方補助科目ID,金額,摘要,期初,期末,伝票登録日) VALUES(@ユーザID,@日付,@借方勘定科目ID,@借方補助科目ID,@貸方勘定科目ID,@貸方補助科目ID,@金額,@摘要,@期初,@期末,@伝票登録日)", cn)
		' ExecuteNonQuery needs an open connection, which Fill does not.
		If cn.State = ConnectionState.Closed Then
			cn.Open()
		End If

		With cmd
			'コマンドオブジェクトにパラメータを追加
			.Parameters.Add("@ユーザID", OleDbType.Integer)
			.Parameters.Add("@日付", OleDbType.Date)
			.Parameters.Add("@借方勘定科目ID", OleDbType.VarChar, 4)
			.Parameters.Add("@借方補助科目ID", OleDbType.VarChar, 2)
			.Parameters.Add("@貸方勘定科目ID", OleDbType.VarChar, 4)
			.Parameters.Add("@貸方補助科目ID", OleDbType.VarChar, 2)
			' BigInt matches the Long 金額 argument, even though the field 金額 is Integer.
			.Parameters.Add("@金額", OleDbType.BigInt)
			.Parameters.Add("@摘要", OleDbType.VarChar)
			.Parameters.Add("@期初", OleDbType.Boolean)
			.Parameters.Add("@期末", OleDbType.Boolean)
			.Parameters.Add("@伝票登録日", OleDbType.Date)

			'コマンドオブジェクトのパラメータに値を設定
			.Parameters.Item("@日付").Value = 日付.Date
			' These names are the Sub's parameters, which shadow the class fields of the same
			' names; the fields are not read here.
			.Parameters.Item("@借方勘定科目ID").Value = 借方勘定科目ID
			.Parameters.Item("@借方補助科目ID").Value = 借方補助科目ID
			.Parameters.Item("@貸方勘定科目ID").Value = 貸方勘定科目ID
			.Parameters.Item("@貸方補助科目ID").Value = 貸方補助科目ID
			.Parameters.Item("@金額").Value = 金額
			.Parameters.Item("@摘要").Value = 摘要
			.Parameters.Item("@期初").Value = 期初
			.Parameters.Item("@期末").Value = 期末
			' Registration date is the save time, kept apart from the voucher date.
			.Parameters.Item("@伝票登録日").Value = System.DateTime.Now
			.Parameters.Item("@ユーザID").Value = frmMDIParent.giUserID
		End With

		Try
			cmd.ExecuteNonQuery()
		Finally
			' Closes the connection even if it was already open before this call.
			cn.Close()
			cmd.Dispose()
		End Try
	End Sub

End Class
