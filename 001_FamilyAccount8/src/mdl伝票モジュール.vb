' Records household-ledger vouchers (伝票) in an OleDb database through the shared connection cn,
' and keeps the per-month totals table T_伝票集計 in step with them, along with budgets, per-month
' memos and sub-account masters. Voucher changes go through 伝票登録 or 伝票削除. These first back the
' stored voucher out of the totals via 集計修正(id, True), then write the row, and the new amounts are
' then posted through 集計修正 and 集計テーブル値修正. The back-out reads the old row, so it has to run before
' the UPDATE or DELETE. Queries are scoped to frmMDIParent.giUserID, and new total rows take their
' year from 設定年.
Option Compare Text

Module mdl伝票モジュール
    ''' <summary>
    ''' Loop counters shared by the whole module rather than local to each method; 期初残高削除, 期末伝票削除,
    ''' 予算コピー and 年次PL予算コピー all loop on them, so code using i or j must not call another method that
    ''' loops on the same counter.
    ''' </summary>
    Private i As Integer, j As Integer

    ''' <summary>
    ''' Inserts a voucher, or updates the one numbered 伝票ID when it exists for this user, and
    ''' returns the voucher ID. 伝票ID -1 means new, and 期初 forces a new row. After the write it
    ''' maintains the T_摘要 summary list and posts the amounts to T_伝票集計. cn is opened if closed and
    ''' is closed at the end unless 連続処理 is True, which lets a caller posting many vouchers keep one
    ''' open connection.
    ''' </summary>
    Public Function 伝票登録(ByVal 日付 As Date, _
                            ByVal 借方勘定科目ID As String, _
                            ByVal 借方補助科目ID As String, _
                            ByVal 貸方勘定科目ID As String, _
                            ByVal 貸方補助科目ID As String, _
                            ByVal 金額 As Long, _
                            ByVal 摘要 As String, _
                            Optional ByVal 伝票ID As Integer = -1, _
                            Optional ByVal 摘要ID As Integer = -1, _
                            Optional ByVal 期初 As Boolean = False, _
                            Optional ByVal 期末 As Boolean = False, _
                            Optional ByVal 連続処理 As Boolean = False) As Integer
        Dim cmd As New OleDb.OleDbCommand
        ' Removes the stored voucher's amounts from the totals before they are overwritten; the
        ' new amounts are posted near the end, so an edit nets out as old-out, new-in.
        If 期初 = False And 伝票ID > -1 Then
            集計修正(伝票ID, True)
        End If
        ' Opening-balance entries are always inserted fresh, so any ID the caller passed is
        ' dropped, and no back-out was done above.
        If 期初 Then 伝票ID = -1
        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd = New OleDb.OleDbCommand("SELECT COUNT(*) FROM T_伝票 WHERE 伝票ID=" & 伝票ID.ToString & " AND ユーザID=" & frmMDIParent.giUserID, cn)

        ' A new voucher, or an ID with no row for this user, takes the INSERT; OrElse skips
        ' running the count when 伝票ID is -1.
        If 伝票ID = -1 OrElse cmd.ExecuteScalar = 0 Then
            cmd = _
            New OleDb.OleDbCommand( _
                            "INSERT INTO T_伝票 (ユーザID,伝票日付,借方勘定科目ID,借方補助科目ID,貸方勘定科目ID,貸方補助科目ID,金額,摘要,期初,期末,伝票登録日)" & _
                            " VALUES(@ユーザID,@日付,@借方勘定科目ID,@借方補助科目ID,@貸方勘定科目ID,@貸方補助科目ID,@金額,@摘要,@期初,@期末,@伝票登録日)", _
                            cn)
        Else
            cmd = _
            New OleDb.OleDbCommand( _
                            "UPDATE T_伝票 SET ユーザID=@ユーザID,伝票日付=@日付,借方勘定科目ID=@借方勘定科目ID,借方補助科目ID=@借方補助科目ID, " & _
                            "貸方勘定科目ID=@貸方勘定科目ID, 貸方補助科目ID=@貸方補助科目ID, " & _
                            "金額=@金額,摘要=@摘要,期初=@期初,期末=@期末,伝票登録日=@伝票登録日 WHERE ユーザID=" & frmMDIParent.giUserID & " AND 伝票ID=" & 伝票ID, _
                            cn)
        End If
        ' OleDb binds these parameters by position, not by name, so the Add order must match the
        ' placeholder order in both the INSERT and the UPDATE text; the values are then set by
        ' name.
        With cmd
            .Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            .Parameters.Add("@日付", OleDb.OleDbType.Date)
            .Parameters.Add("@借方勘定科目ID", OleDb.OleDbType.VarChar, 4)
            .Parameters.Add("@借方補助科目ID", OleDb.OleDbType.VarChar, 2)
            .Parameters.Add("@貸方勘定科目ID", OleDb.OleDbType.VarChar, 4)
            .Parameters.Add("@貸方補助科目ID", OleDb.OleDbType.VarChar, 2)
            .Parameters.Add("@金額", OleDb.OleDbType.BigInt)
            .Parameters.Add("@摘要", OleDb.OleDbType.VarChar)
            .Parameters.Add("@期初", OleDb.OleDbType.Boolean)
            .Parameters.Add("@期末", OleDb.OleDbType.Boolean)
            .Parameters.Add("@伝票登録日", OleDb.OleDbType.Date)
            ' Only the date part is stored, and the registration timestamp below is renewed on
            ' every save, updates included.
            .Parameters("@日付").Value = 日付.Date
            .Parameters("@借方勘定科目ID").Value = 借方勘定科目ID
            .Parameters("@借方補助科目ID").Value = 借方補助科目ID
            .Parameters("@貸方勘定科目ID").Value = 貸方勘定科目ID
            .Parameters("@貸方補助科目ID").Value = 貸方補助科目ID
            .Parameters("@金額").Value = 金額
            .Parameters("@摘要").Value = 摘要
            .Parameters("@期初").Value = 期初
            .Parameters("@期末").Value = 期末
            .Parameters("@伝票登録日").Value = Date.Now
            .Parameters("@ユーザID").Value = frmMDIParent.giUserID
        End With
        cmd.ExecuteNonQuery()

        ' A chosen existing summary (摘要ID > 0) bumps its usage count only for a new voucher, so
        ' re-saving an edited voucher does not count it twice.
        If 摘要ID > 0 AndAlso 伝票ID = -1 Then
            cmd = New OleDb.OleDbCommand("UPDATE T_摘要 SET カウント=カウント+1 WHERE 摘要ID=" & 摘要ID & " AND ユーザID=" & frmMDIParent.giUserID, cn)
            cmd.ExecuteNonQuery()
        Else
            ' A typed-in summary (摘要ID -1, non-empty, not an opening entry) is saved as a new T_摘要
            ' row keyed by form number and counterpart account; the string IDs are compared with
            ' numbers through implicit numeric conversion.
            If 摘要ID = -1 And 摘要 <> "" And 期初 = False Then
                ' The form number comes from the first of 1000, 1001, 1002, 1003, 2100, 1051 and
                ' 2020 found on either side, and stays 6 when none appears.
                Dim intNyuryokuForm As Byte = 6
                Dim _KamokuID As Integer = -1
                If 借方勘定科目ID = 1000 Or 貸方勘定科目ID = 1000 Then
                    intNyuryokuForm = 1
                    ' The counterpart is the other side's account and sub-account strings joined,
                    ' then stored as an integer: debit "1000"/"00" with credit "5010"/"03" gives
                    ' "501003", that is 501003.
                    _KamokuID = IIf(借方勘定科目ID = 1000, 貸方勘定科目ID + 貸方補助科目ID, 借方勘定科目ID + 借方補助科目ID)
                ElseIf 借方勘定科目ID = 1001 Or 貸方勘定科目ID = 1001 Then
                    intNyuryokuForm = 2
                    _KamokuID = IIf(借方勘定科目ID = 1001, 貸方勘定科目ID + 貸方補助科目ID, 借方勘定科目ID + 借方補助科目ID)
                ElseIf 借方勘定科目ID = 1002 Or 貸方勘定科目ID = 1002 Then
                    intNyuryokuForm = 3
                    _KamokuID = IIf(借方勘定科目ID = 1002, 貸方勘定科目ID + 貸方補助科目ID, 借方勘定科目ID + 借方補助科目ID)
                ElseIf 借方勘定科目ID = 1003 Or 貸方勘定科目ID = 1003 Then
                    intNyuryokuForm = 4
                    _KamokuID = IIf(借方勘定科目ID = 1003, 貸方勘定科目ID + 貸方補助科目ID, 借方勘定科目ID + 借方補助科目ID)
                ElseIf 借方勘定科目ID = 2100 Or 貸方勘定科目ID = 2100 Then
                    intNyuryokuForm = 5
                    _KamokuID = 借方勘定科目ID + 借方補助科目ID
                ElseIf 借方勘定科目ID = 1051 Or 貸方勘定科目ID = 1051 Then
                    intNyuryokuForm = 7
                    _KamokuID = IIf(借方勘定科目ID = 1051, 貸方勘定科目ID + 貸方補助科目ID, 借方勘定科目ID + 借方補助科目ID)
                ElseIf 借方勘定科目ID = 2020 Or 貸方勘定科目ID = 2020 Then
                    intNyuryokuForm = 8
                    _KamokuID = IIf(借方勘定科目ID = 2020, 貸方勘定科目ID + 貸方補助科目ID, 借方勘定科目ID + 借方補助科目ID)
                End If

                摘要 = Replace(摘要, "'", "''")

                cmd = New OleDb.OleDbCommand("INSERT INTO T_摘要(ユーザID,入力フォーム,相手科目ID,摘要,カウント) " & _
                                            "VALUES(" & frmMDIParent.giUserID & "," & intNyuryokuForm & "," & _KamokuID & ",'" & 摘要 & "',1)", cn)
                cmd.ExecuteNonQuery()
            End If
        End If

        Dim id As Integer
        ' For a new voucher the returned ID is the table-wide MAX(伝票ID), taken to be the row just
        ' inserted.
        If 伝票ID = -1 Then
            cmd = New OleDb.OleDbCommand("SELECT MAX(伝票ID) FROM T_伝票", cn)
            id = cmd.ExecuteScalar
        Else
            id = 伝票ID
        End If
        集計修正(日付, 借方勘定科目ID, 借方補助科目ID, _
                 貸方勘定科目ID, 貸方補助科目ID, 金額, 期初, 期末)
        If 連続処理 = False And cn.State = ConnectionState.Open Then cn.Close()
        cmd.Dispose()
        Return id
    End Function

    ''' <summary>
    ''' Deletes one voucher of the current user after backing its amounts out of the totals; 接続クローズ
    ''' False leaves cn open for callers deleting in a loop.
    ''' </summary>
    Public Sub 伝票削除(ByVal 伝票ID As Integer, Optional ByVal 接続クローズ As Boolean = True)
        Dim cmd As OleDb.OleDbCommand
        If cn.State = ConnectionState.Closed Then cn.Open()
        集計修正(伝票ID, True)
        ' The reversal above has to come before this DELETE, because 集計修正(id) reads the voucher
        ' row to learn what to subtract.
        cmd = New OleDb.OleDbCommand("DELETE FROM T_伝票 WHERE ユーザID=" & frmMDIParent.giUserID & " AND 伝票ID=" & 伝票ID.ToString, cn)
        cmd.ExecuteNonQuery()
        If 接続クローズ And cn.State = ConnectionState.Open Then cn.Close()
        cmd.Dispose()
    End Sub

    ''' <summary>
    ''' Builds a cash voucher on account 1000/00. 相手科目 packs a 4-digit account and a 2-digit
    ''' sub-account into one number, so 501003 splits into "5010" and "03". A positive 正負 puts cash
    ''' on the debit side, while zero or a negative value puts it on the credit side. Returns
    ''' whatever 伝票登録 returns.
    ''' </summary>
    Public Function 現金追加(ByVal 日付 As Date, ByVal 正負 As Int16, ByVal 金額 As Long, ByVal 相手科目 As Integer, ByVal 摘要 As String, ByVal 伝票ID As Integer, Optional ByVal 摘要ID As Integer = -1)
        Dim strKamoku As String = ""
        strKamoku = Left(相手科目, 4)
        Dim strHojo As String = ""
        strHojo = Right(相手科目, 2)
        If 正負 > 0 Then
            Return 伝票登録(日付, "1000", "00", strKamoku, strHojo, 金額, 摘要, 伝票ID, 摘要ID)
        Else
            Return 伝票登録(日付, strKamoku, strHojo, "1000", "00", 金額, 摘要, 伝票ID, 摘要ID)
        End If
    End Function

    ''' <summary>
    ''' Works like 現金追加, with the bank account taken from 普通預金補助科目 in the same packed form; a
    ''' positive 正負 puts the bank side on the debit.
    ''' </summary>
    Public Function 普通預金追加(ByVal 日付 As Date, ByVal 正負 As Int16, ByVal 金額 As Long, ByVal 相手科目 As Integer, ByVal 摘要 As String, ByVal 普通預金補助科目 As Integer, ByVal 伝票ID As Integer, Optional ByVal 摘要ID As Integer = -1)
        Dim strKamoku As String = ""
        strKamoku = Left(相手科目, 4)
        Dim strHojo As String = ""
        strHojo = Right(相手科目, 2)
        Dim strKamoku2 As String = ""
        strKamoku2 = Left(普通預金補助科目, 4)
        Dim strHojo2 As String = ""
        strHojo2 = Right(普通預金補助科目, 2)
        If 正負 > 0 Then
            Return 伝票登録(日付, strKamoku2, strHojo2, strKamoku, strHojo, 金額, 摘要, 伝票ID, 摘要ID)
        Else
            Return 伝票登録(日付, strKamoku, strHojo, strKamoku2, strHojo2, 金額, 摘要, 伝票ID, 摘要ID)
        End If
    End Function

    ''' <summary>
    ''' The packed 相手科目 always goes on the debit side and the packed 補助科目 on the credit side; there
    ''' is no sign argument.
    ''' </summary>
    Public Function カード購入追加(ByVal 日付 As Date, ByVal 金額 As Long, ByVal 相手科目 As Integer, ByVal 摘要 As String, ByVal 補助科目 As Integer, ByVal 伝票ID As Integer, Optional ByVal 摘要ID As Integer = -1)
        Dim strKamoku As String = ""
        strKamoku = Left(相手科目, 4)
        Dim strHojo As String = ""
        strHojo = Right(相手科目, 2)
        Dim strKamoku2 As String = ""
        strKamoku2 = Left(補助科目, 4)
        Dim strHojo2 As String = ""
        strHojo2 = Right(補助科目, 2)
        Return 伝票登録(日付, strKamoku, strHojo, strKamoku2, strHojo2, 金額, 摘要, 伝票ID, 摘要ID)
    End Function

    ''' <summary>
    ''' Deletes the user's opening-balance vouchers (期初 stored as -1, the true value) one at a time
    ''' through 伝票削除, so each is backed out of the totals, with cn kept open between deletions. It
    ''' then resets 残高 of all the user's sub-accounts to 0. ExDenpyo is spliced into the filter text
    ''' as a list.
    ''' </summary>
    Public Sub 期初残高削除(Optional ByVal ExDenpyo As String = "80000")
        Dim cmd As OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        cmd = New OleDb.OleDbCommand("SELECT 伝票ID FROM T_伝票 WHERE ユーザID=" & frmMDIParent.giUserID _
                                     & " AND 期初=-1 AND ((借方勘定科目ID\100)*1 AND (借方補助科目ID\100)*00) NOT IN(" & ExDenpyo _
                                     & ") AND ((貸方勘定科目ID\100)*1 AND (貸方補助科目ID\100)*00) NOT IN(" & ExDenpyo & ")", cn)
        da = New OleDb.OleDbDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        ' dt was filled before the loop, so deleting rows in the database does not disturb the
        ' rows being walked.
        For i = 0 To dt.Rows.Count - 1
            伝票削除(dt.Rows(i)(0), False)
        Next
        ' When no voucher was deleted, cn may still be closed here, so it is opened before the
        ' UPDATE.
        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd = New OleDb.OleDbCommand("UPDATE M_補助科目 SET 残高=0 WHERE ユーザID=" & frmMDIParent.giUserID, cn)
        cmd.ExecuteNonQuery()
    End Sub

    ''' <summary>
    ''' Deletes the user's closing vouchers (期末 = -1) in which either side's account lies between
    ''' '1051' and '1499'. The bounds are compared as text, which orders 4-digit codes like numbers:
    ''' '1200' falls inside the range and '1500' outside it. Each deletion goes through 伝票削除 with
    ''' the connection kept open.
    ''' </summary>
    Public Sub 期末伝票削除()
        Dim cmd As OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        cmd = New OleDb.OleDbCommand("SELECT 伝票ID FROM T_伝票 WHERE ユーザID=" & frmMDIParent.giUserID _
                                    & " AND 期末=-1 AND ((借方勘定科目ID >= '1051' AND 借方勘定科目ID <= '1499') OR (貸方勘定科目ID >= '1051' AND 貸方勘定科目ID <= '1499'))", cn)
        da = New OleDb.OleDbDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        For i = 0 To dt.Rows.Count - 1
            伝票削除(dt.Rows(i)(0), False)
        Next
    End Sub

    ''' <summary>
    ''' Sets one month's budget for an account/sub-account. It updates the existing T_伝票集計 row, or
    ''' inserts a row for year 設定年 with only 予算 filled. cn is closed at the end.
    ''' </summary>
    Public Sub 予算登録(ByVal 月 As Integer, ByVal 勘定科目ID As String, ByVal 補助科目ID As String, ByVal 予算 As Integer)
        Dim cmd As OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand("SELECT COUNT(*) FROM T_伝票集計 WHERE ユーザID=" & frmMDIParent.giUserID _
                                     & " AND 月=" & 月 & " AND 勘定科目ID=@勘定科目ID AND 補助科目ID=@補助科目ID", cn)
        cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = 勘定科目ID
        cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = 補助科目ID
        If cn.State = ConnectionState.Closed Then cn.Open()
        If cmd.ExecuteScalar > 0 Then
            cmd = New OleDb.OleDbCommand("UPDATE T_伝票集計 SET 予算=" & 予算 & " WHERE ユーザID=" & frmMDIParent.giUserID _
                                        & " AND 月=" & 月 & " AND 勘定科目ID=@勘定科目ID AND 補助科目ID=@補助科目ID", cn)
        Else
            cmd = New OleDb.OleDbCommand("INSERT INTO T_伝票集計 (ユーザID,年,月,勘定科目ID,補助科目ID,予算) VALUES (" & frmMDIParent.giUserID & "," & 設定年 _
                                        & "," & 月 & ",@勘定科目ID,@補助科目ID," & 予算 & ")", cn)
        End If
        ' Each new command starts with an empty parameter collection, so both IDs are added again
        ' in placeholder order.
        cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = 勘定科目ID
        cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = 補助科目ID
        cmd.ExecuteNonQuery()
        cn.Close()
    End Sub

    ''' <summary>
    ''' Copies each positive budget of selectMonth to every other month from startMonth to endMonth.
    ''' Accounts are chosen by ID\1000: 1, 2 or 3 when IsBS, otherwise 4 or 5. For example,
    ''' 5010\1000 = 5. With selectMonth 4 and the default range, months 1–3 and 5–12 receive month
    ''' 4's budget. Rows with a budget of 0 or less are skipped.
    ''' </summary>
    Public Sub 予算コピー(ByVal selectMonth As Integer, ByVal IsBS As Boolean, Optional ByVal startMonth As Integer = 1, Optional ByVal endMonth As Integer = 12)
        Dim cmd As OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        Dim Yosan As Integer
        Dim KanjoKamokuID, HojoKamokuID As String
        KanjoKamokuID = ""
        HojoKamokuID = ""
        cmd = New OleDb.OleDbCommand("SELECT 勘定科目ID,補助科目ID,予算 FROM T_伝票集計 WHERE (勘定科目ID\1000 IN(" & IIf(IsBS, "1,2,3", "4,5") & ")) AND 月=" & selectMonth.ToString & " AND ユーザID= " & frmMDIParent.giUserID, cn)
        da = New OleDb.OleDbDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        If cn.State = ConnectionState.Closed Then cn.Open()
        For i = 0 To dt.Rows.Count - 1
            KanjoKamokuID = dt.Rows(i)("勘定科目ID")
            HojoKamokuID = dt.Rows(i)("補助科目ID")
            Yosan = dt.Rows(i)("予算")
            If Yosan > 0 Then
                ' First makes sure every target month has a row, inserting an empty one where
                ' missing, so the single UPDATE below reaches each month.
                For j = startMonth To endMonth
                    If j = selectMonth Then
                        'Nothing to do
                    Else
                        cmd = _
                        New OleDb.OleDbCommand _
                            ("SELECT COUNT(*) FROM T_伝票集計 WHERE ユーザID=" & frmMDIParent.giUserID & " AND 月 =" & j.ToString & _
                             " AND 勘定科目ID=@勘定科目ID AND 補助科目ID = @補助科目ID", cn)
                        cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = KanjoKamokuID
                        cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = HojoKamokuID
                        If cmd.ExecuteScalar = 0 Then
                            cmd = _
                            New OleDb.OleDbCommand _
                                ("INSERT INTO T_伝票集計(ユーザID,年,月,勘定科目ID,補助科目ID) VALUES (" & frmMDIParent.giUserID & "," & 設定年 & "," & j & ",@勘定科目ID,@補助科目ID)", cn)
                            cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = KanjoKamokuID
                            cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = HojoKamokuID
                            cmd.ExecuteNonQuery()
                        End If
                    End If
                Next
                ' One UPDATE writes the budget to the whole range at once, leaving selectMonth
                ' itself untouched.
                cmd = _
                New OleDb.OleDbCommand _
                    ("UPDATE T_伝票集計 SET 予算=" & Yosan & " WHERE 月 >=" & startMonth & " AND 月<=" & endMonth & " AND 月<>" & selectMonth & " AND 勘定科目ID=@勘定科目ID AND 補助科目ID = @補助科目ID AND ユーザID =" & frmMDIParent.giUserID, cn)
                cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = KanjoKamokuID
                cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = HojoKamokuID
                cmd.ExecuteNonQuery()
            End If
        Next
        cn.Close()
    End Sub

    Public Function Get予算(ByVal strKanjoKamokuID As String, ByVal strHojoKamokuID As String, ByVal _month As Integer) As Integer
        Dim cmd As OleDb.OleDbCommand
        Dim buf As Object
        Dim kanjoIDs As String() = strKanjoKamokuID.Split(","c)
        Dim paramNames(kanjoIDs.Length - 1) As String
        For k As Integer = 0 To kanjoIDs.Length - 1
            paramNames(k) = "@勘定科目ID" & k.ToString
        Next
        cmd = _
        New OleDb.OleDbCommand _
            ("SELECT SUM(予算) FROM T_伝票集計 WHERE ユーザID=" & frmMDIParent.giUserID & _
            " AND 月=" & _month & " AND 勘定科目ID IN(" & String.Join(",", paramNames) & _
            ") AND 補助科目ID =@補助科目ID", cn)
        ' Account parameters are added before @補助科目ID to follow the placeholder order, since OleDb
        ' binds by position.
        For k As Integer = 0 To kanjoIDs.Length - 1
            cmd.Parameters.Add(paramNames(k), OleDb.OleDbType.VarChar).Value = kanjoIDs(k).Trim().Trim("'"c)
        Next
        cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = strHojoKamokuID
        If cn.State = ConnectionState.Closed Then cn.Open()
        buf = cmd.ExecuteScalar
        cn.Close()
        ' SUM over no matching rows yields DBNull, which is returned as 0.
        If IsDBNull(buf) Then
            Return 0
        Else
            Return buf
        End If
    End Function

    ''' <summary>
    ''' Totals the budgets of months 1–12 for each account/sub-account whose ID\1000 is 4 or 5, and
    ''' writes each positive total into that pair's month-13 row, updating it or inserting one for
    ''' 設定年. For example, 10000 in each of the twelve months gives 120000 in month 13. A total of 0
    ''' or less leaves month 13 unchanged.
    ''' </summary>
    Public Sub 年次PL予算コピー()
        Dim cmd As OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        Dim Yosan As Integer
        Dim KanjoKamokuID, HojoKamokuID As String
        KanjoKamokuID = ""
        HojoKamokuID = ""
        cmd = _
        New OleDb.OleDbCommand _
            ("SELECT 勘定科目ID,補助科目ID,SUM(予算) AS 予算 FROM T_伝票集計 WHERE (勘定科目ID & 補助科目ID MOD 100000 NOT IN(0,99998,99999)) AND (勘定科目ID\1000 IN(4,5)) AND 月>0 AND 月<13 AND ユーザID =" & frmMDIParent.giUserID & _
            " GROUP BY 勘定科目ID,補助科目ID", cn)
        da = New OleDb.OleDbDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)
        If cn.State = ConnectionState.Closed Then cn.Open()
        For i = 0 To dt.Rows.Count - 1
            KanjoKamokuID = dt.Rows(i)("勘定科目ID")
            HojoKamokuID = dt.Rows(i)("補助科目ID")
            Yosan = dt.Rows(i)("予算")
            If Yosan > 0 Then
                cmd = _
                New OleDb.OleDbCommand _
                ("SELECT COUNT(*) FROM T_伝票集計 WHERE ユーザID=" & frmMDIParent.giUserID & " AND 月 = 13" & _
                 " AND 勘定科目ID=@勘定科目ID AND 補助科目ID = @補助科目ID", cn)
                cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = KanjoKamokuID
                cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = HojoKamokuID
                If cmd.ExecuteScalar = 0 Then
                    cmd = _
                    New OleDb.OleDbCommand _
                        ("INSERT INTO T_伝票集計(ユーザID,年,月,勘定科目ID,補助科目ID,予算) VALUES (" & frmMDIParent.giUserID & "," & 設定年 & ",13,@勘定科目ID,@補助科目ID," & Yosan & ")", cn)
                Else
                    cmd = _
                    New OleDb.OleDbCommand _
                        ("UPDATE T_伝票集計 SET 予算=" & Yosan & " WHERE ユーザID=" & frmMDIParent.giUserID & " AND 勘定科目ID=@勘定科目ID AND 補助科目ID = @補助科目ID AND 月=13", cn)

                End If
                cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = KanjoKamokuID
                cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = HojoKamokuID
                cmd.ExecuteNonQuery()
            End If
        Next
        cn.Close()
    End Sub

#Region "電卓"
    ''' <summary>
    ''' Returns +1 when the account ID\1000 is 1 or 4 and -1 otherwise: 1000 gives +1, 2100 gives -1
    ''' and 5010 gives -1. 集計テーブル値修正 multiplies amounts by this before storing them, and 科目登録 uses
    ''' it to pick the side of an opening voucher.
    ''' </summary>
    Public Function 科目正負(ByVal index As Integer) As Int16
        Select Case index \ 1000
            Case 1, 4
                Return 1
            Case 2, 3
                Return -1
            Case Else
                Return -1
        End Select
    End Function
#End Region

#Region "伝票集計"
    ''' <summary>
    ''' Reloads a stored voucher and posts its amounts through the detailed overload, negated when
    ''' IsDelete is True, which is how edits and deletions take the old amounts back out. Nothing
    ''' happens when the ID has no row for this user. The adapter's Fill works whether or not cn is
    ''' open.
    ''' </summary>
    Public Sub 集計修正(ByVal id As Integer, Optional ByVal IsDelete As Boolean = False)
        'IsDeleteにより集計処理を加算する（追加の場合）か、減算する（修正または削除の場合）か決定する
        Dim cmd As OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable
        cmd = New OleDb.OleDbCommand("SELECT * FROM T_伝票 WHERE ユーザID=" & frmMDIParent.giUserID & " AND 伝票ID=" & id.ToString, cn)
        da = New OleDb.OleDbDataAdapter(cmd)
        dt = New DataTable()
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            集計修正(dt.Rows(0)("伝票日付"), dt.Rows(0)("借方勘定科目ID"), dt.Rows(0)("借方補助科目ID"), dt.Rows(0)("貸方勘定科目ID"), dt.Rows(0)("貸方補助科目ID"), dt.Rows(0)("金額") * IIf(IsDelete, -1, 1), dt.Rows(0)("期初"), dt.Rows(0)("期末"))
        End If
    End Sub

    ''' <summary>
    ''' Posts one voucher to the totals: month 0 when head is set (this wins over tail), month 13
    ''' when tail is set, otherwise the calendar month. The debit side gets +amount and the credit
    ''' side -amount, and a side whose account is 4000 or more is also posted to 3003/00. Example
    ''' for March, debit 5010/03, credit 1000/00, 1200: 5010/03 gets 1200×-1 = -1200 (and 5010/00
    ''' also gets -1200 through the rollup), 3003/00 gets -1200, and 1000/00 gets -1200×+1 = -1200.
    ''' </summary>
    Public Sub 集計修正(ByVal dt As Date, ByVal kanjokamokuL As String, ByVal hojokamokuL As String, _
                        ByVal kanjokamokuR As String, ByVal hojokamokuR As String, ByVal amount As Long, ByVal head As Boolean, ByVal tail As Boolean)
        Dim month As Int16
        If head Then
            month = 0
        ElseIf tail Then
            month = 13
        Else
            month = dt.Month
        End If
        集計テーブル値修正(month, kanjokamokuL, hojokamokuL, amount)
        '内訳を持つ科目を貸出、借入金としての処理を行う場合、内訳を相手科目自体にも登録
        If CDbl(kanjokamokuL) >= 4000 Then
            集計テーブル値修正(month, 3003, "00", amount)
        End If
        集計テーブル値修正(month, kanjokamokuR, hojokamokuR, -amount)
        ' The credit side mirrors the debit handling with the amount negated, so its 3003/00
        ' posting carries the opposite sign.
        If CDbl(kanjokamokuR) >= 4000 Then
            集計テーブル値修正(month, 3003, "00", -amount)
        End If
    End Sub

    ''' <summary>
    ''' Adds amount×科目正負(account) to the user's row for this month, account and sub-account,
    ''' inserting a row for 設定年 when none exists. A sub-account other than "00" then recurses with
    ''' "00", so the account's 00 row receives every sub-account posting as well as its own.
    ''' </summary>
    Public Sub 集計テーブル値修正(ByVal month As Integer, ByVal Kanjokamoku As String, ByVal Hojokamoku As String, ByVal amount As Long)
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM T_伝票集計 WHERE ユーザID=@ユーザID AND 月=@月 AND 勘定科目ID=@勘定科目ID AND 補助科目ID=@補助科目ID", cn)
        Dim cmd2 As New OleDb.OleDbCommand
        cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("@月", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar, 4)
        cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar, 2)
        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        cmd.Parameters("@月").Value = month
        cmd.Parameters("@勘定科目ID").Value = Kanjokamoku
        cmd.Parameters("@補助科目ID").Value = Hojokamoku
        Dim da As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(cmd)
        Dim dt As DataTable = New DataTable
        Dim dt2 As DataTable = New DataTable
        da.Fill(dt)
        If dt.Rows.Count > 0 Then
            'データがある場合
            cmd2 = _
            New OleDb.OleDbCommand _
                ("UPDATE T_伝票集計 SET 金額=[金額] + " & amount * 科目正負(Kanjokamoku) & " WHERE " & _
                 "[ユーザID]=" & frmMDIParent.giUserID & " AND [月]=" & month & " AND [勘定科目ID]=@勘定科目ID AND [補助科目ID]=@補助科目ID", cn)
        Else
            'データがない場合
            cmd2 = New OleDb.OleDbCommand("INSERT INTO T_伝票集計 (ユーザID,年,月,勘定科目ID,補助科目ID,金額) VALUES (" & frmMDIParent.giUserID & "," & 設定年 & "," & month & _
                                        ",@勘定科目ID,@補助科目ID," & amount * 科目正負(Kanjokamoku) & ")", cn)
        End If
        ' Added in the same order as their placeholders, because OleDb binds positionally.
        cmd2.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = Kanjokamoku
        cmd2.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = Hojokamoku
        Dim iret As Integer
        ' Fill leaves cn as it found it, so the connection is opened here if needed before the
        ' write.
        If cn.State = ConnectionState.Closed Then cn.Open()
        iret = cmd2.ExecuteNonQuery()
        da.Fill(dt2)
        ' Both "00" and "0" compare equal to 0 numerically, so either spelling of the parent row
        ' stops the recursion after one level.
        If Hojokamoku <> "00" And Hojokamoku <> 0 Then
            '補助科目の修正を行う場合には、勘定科目集計に対しても正しい数値を入れなければなりません
            'しかも伝票集計で直接修正を行う場合のみです。
            'なぜなら伝票を修正し、補助科目をふっても、合計の集計は変化しないからです
                集計テーブル値修正(month, Kanjokamoku, "00", amount)
        End If
    End Sub
#End Region

#Region "思い出"
    ''' <summary>
    ''' Stores the memo for a month in M_13月. It only updates, so nothing is written when the user
    ''' has no row for that month. cn is closed afterwards.
    ''' </summary>
    Public Sub Set思い出(ByVal intMonth As Integer, ByVal strInput As String)
        Dim cmd As OleDb.OleDbCommand
        cmd = New OleDb.OleDbCommand("UPDATE M_13月 SET 思い出=@思い出 WHERE 月=" & intMonth.ToString & " AND ユーザID=" & frmMDIParent.giUserID, cn)
        cmd.Parameters.Add("@思い出", OleDb.OleDbType.VarChar).Value = strInput
        If cn.State = ConnectionState.Closed Then cn.Open()
        cmd.ExecuteNonQuery()
        cn.Close()
    End Sub
    ''' <summary>
    ''' Returns Nothing when no row exists for the month, "" when the memo is NULL, and otherwise
    ''' its text.
    ''' </summary>
    Public Function Get思い出(ByVal intMonth As Integer)
        Dim cmd As New OleDb.OleDbCommand("SELECT 思い出 FROM M_13月 WHERE 月=" & intMonth.ToString & " AND ユーザID=" & frmMDIParent.giUserID, cn)
        Dim obj As Object
        If cn.State = ConnectionState.Closed Then cn.Open()
        obj = cmd.ExecuteScalar()
        cn.Close()
        If obj Is Nothing Then Return Nothing
        Return IIf(IsDBNull(obj), "", obj.ToString)
    End Function
#End Region

    ''' <summary>
    ''' Creates or edits a sub-account under parentID, and does nothing for a negative parentID. An
    ''' id of "-1" means new: the number is one above the current MAX, formatted to two digits, so a
    ''' max of 7 gives "08". blnVisible is written into 非表示 as True/False text in both branches, and
    ''' cn is closed at the end.
    ''' </summary>
    Public Sub 補助科目登録(ByVal parentID As String, ByVal id As String, ByVal strName As String, ByVal blnVisible As Boolean)
        Dim cmd As OleDb.OleDbCommand
        Dim intID As Integer
        If CDbl(parentID) < 0 Then Exit Sub
        If cn.State = ConnectionState.Closed Then cn.Open()
        If CDbl(id) = -1 Then
            cmd = _
            New OleDb.OleDbCommand _
                ("SELECT MAX(補助科目ID) FROM M_補助科目 WHERE ユーザID=" & frmMDIParent.giUserID & " AND 勘定科目ID=@勘定科目ID", cn)
            cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = parentID
            intID = cmd.ExecuteScalar
            cmd = _
            New OleDb.OleDbCommand _
                ("INSERT INTO M_補助科目(ユーザID,補助科目ID,勘定科目ID,補助科目名,非表示) VALUES(" & frmMDIParent.giUserID & " ,'" & Format(intID + 1, "00") & "',@勘定科目ID,@補助科目名," & blnVisible & ")", cn)
            cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = parentID
            cmd.Parameters.Add("@補助科目名", OleDb.OleDbType.VarChar).Value = strName
            cmd.ExecuteNonQuery()
        Else
            'record already exists
            cmd = _
            New OleDb.OleDbCommand _
                ("UPDATE M_補助科目 SET " & _
                    "補助科目名=@補助科目名 ," & _
                    "非表示=" & blnVisible & _
                    " WHERE ユーザID=" & frmMDIParent.giUserID & _
                    "   AND 補助科目ID=@補助科目ID   AND 勘定科目ID=@勘定科目ID", cn)
            cmd.Parameters.Add("@補助科目名", OleDb.OleDbType.VarChar).Value = strName
            cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = id
            cmd.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = parentID
            cmd.ExecuteNonQuery()
        End If
        cn.Close()
    End Sub

    ''' <summary>
    ''' Registers a sub-account under ParentKamokuID and returns its ID, or -1 for a blank name.
    ''' When no HojoKamokuID is given, it first inserts a bare row numbered MAX+1; the UPDATE then
    ''' fills the name, balance and user settings. Finally it posts a "繰越" opening voucher for
    ''' Zandaka, dated 1 January of 設定年.
    ''' </summary>
    Public Function 科目登録(ByVal Name As String, ByVal ParentKamokuID As Integer, _
                              Optional ByVal Zandaka As Long = -1, _
                              Optional ByVal HojoKamokuID As String = "", _
                              Optional ByVal UserConfig1 As String = "", _
                              Optional ByVal UserConfig2 As String = "")
        If Name.Trim.Length = 0 Then Return -1
        Dim cmd As New OleDb.OleDbCommand
        Dim sHojoParentID As String = ParentKamokuID
        If cn.State = ConnectionState.Closed Then cn.Open()
        If HojoKamokuID = "" Then
            cmd = _
            New OleDb.OleDbCommand _
                ("SELECT MAX(補助科目ID) FROM M_補助科目 WHERE ユーザID=" & frmMDIParent.giUserID & " AND 勘定科目ID='" & sHojoParentID & "'", cn)
            ' The MAX value is added to 1 through implicit conversion and stored as text, so a max
            ' of 7 gives "8", which is padded to "08" below.
            HojoKamokuID = cmd.ExecuteScalar + 1
            If HojoKamokuID.Length = 1 Then
                HojoKamokuID = "0" & HojoKamokuID
            End If
            Dim sqlstr As String
            sqlstr = ""
            sqlstr = sqlstr & "INSERT INTO M_補助科目 (ユーザID,補助科目ID,勘定科目ID) VALUES ("
            sqlstr = sqlstr & "'" & frmMDIParent.giUserID & "', "
            sqlstr = sqlstr & "'" & HojoKamokuID & "', "
            sqlstr = sqlstr & "'" & sHojoParentID & "')"
            cmd = New OleDb.OleDbCommand(sqlstr, cn)
            cmd.ExecuteNonQuery()
        End If

        cmd = _
        New OleDb.OleDbCommand _
            ("UPDATE M_補助科目 SET 補助科目名=@補助科目名,残高=@残高,ユーザー設定1=@ユーザー設定1,ユーザー設定2=@ユーザー設定2 WHERE ユーザID =" & frmMDIParent.giUserID & " AND 勘定科目ID ='" & sHojoParentID & "' AND 補助科目ID=@補助科目ID", cn)
        cmd.Parameters.Add("@補助科目名", OleDb.OleDbType.VarChar, 30)
        cmd.Parameters.Add("@残高", OleDb.OleDbType.BigInt)
        cmd.Parameters.Add("@ユーザー設定1", OleDb.OleDbType.VarChar, 50)
        cmd.Parameters.Add("@ユーザー設定2", OleDb.OleDbType.VarChar, 50)
        cmd.Parameters("@補助科目名").Value = Name
        cmd.Parameters("@残高").Value = Zandaka
        cmd.Parameters("@ユーザー設定1").Value = UserConfig1
        cmd.Parameters("@ユーザー設定2").Value = UserConfig2
        cmd.Parameters.Add("@補助科目ID", OleDb.OleDbType.VarChar).Value = HojoKamokuID
        cmd.ExecuteNonQuery()

        '新規科目登録の場合には、終了残高がある場合、期初伝票を自動で作成します。
        Dim dtmIn新規登録 As Date
        ' Accounts with sign +1 (ID\1000 of 1 or 4) put the balance on the debit side against
        ' "0"/"0", and others on the credit side. 期初 True makes 伝票登録 insert into month 0 with no
        ' summary entry, and 連続処理 True leaves cn open.
        If 科目正負(ParentKamokuID) = 1 Then
            dtmIn新規登録 = New Date(設定年, 1, 1)
            伝票登録(dtmIn新規登録, ParentKamokuID, HojoKamokuID, 0, 0, Zandaka, "繰越", , , True, False, True)
        Else
            dtmIn新規登録 = New Date(設定年, 1, 1)
            伝票登録(dtmIn新規登録, 0, 0, ParentKamokuID, HojoKamokuID, Zandaka, "繰越", , , True, False, True)
        End If

        Return HojoKamokuID
    End Function


End Module
