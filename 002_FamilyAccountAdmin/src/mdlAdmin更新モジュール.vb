''' <summary>
''' Writes administrative changes to the database through the shared connection cn. It handles
''' license rows, the account-title and sub-account masters, voucher deletion with offsetting
''' changes to the monthly summary table, budget roll-ups and passwords. Most routines open cn if it
''' is closed, build SQL text with embedded single quotes doubled, execute it, then close cn.
''' Per-user rows are scoped by frm補助科目.giUserID. 伝票削除 adjusts the summary through 集計テーブル値修正, which
''' signs amounts with 科目正負 and leaves cn open, before deleting the voucher rows and closing cn
''' itself.
''' </summary>
Module mdlAdmin更新モジュール

    ''' <summary>
    ''' Row modes read from the UPD_MODE column take implicit values Defult=0, Delete=1, Insert=2
    ''' and Update=3. They match the numeric iMode values and the literals 1 and 2 that other
    ''' routines compare against.
    ''' </summary>
    Public Enum Enum_UPD_MODE
        Defult
        Delete
        Insert
        Update
    End Enum

    ''' <summary>
    ''' ライセンス登録
    ''' </summary>
    ''' <param name="iMode">2:新規 3:更新 1:削除</param>
    ''' <param name="strYear">年</param>
    ''' <param name="strLicenseKey">ライセンスキー</param>
    ''' <param name="strFLicenseKey">簡易ライセンスキー</param>
    ''' <param name="strPLicenseKey">ローカルファイルライセンスキー</param>
    ''' <remarks></remarks>
    Public Sub ライセンス登録(iMode As Integer, strYear As String, _
                              strLicenseKey As String, strFLicenseKey As String, strPLicenseKey As String)
        Dim SqlCmd As System.Data.OleDb.OleDbCommand
        Dim SqlCmdDel As System.Data.OleDb.OleDbCommand

        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        ' Modes 2 (new) and 3 (update) run the same INSERT with REG_FLG '0'. Mode 1 deletes every
        ' row for the year. Any other value only opens and closes cn.
        If iMode = 2 OrElse iMode = 3 Then
            'ライセンス情報を登録する(新規＆更新の場合)

            'SQL生成
            Dim strSql As String
            strSql = ""
            ' Each value is quoted after doubling embedded single quotes, so a key ab'c is sent as
            ' 'ab''c'.
            strSql = strSql & "INSERT INTO T_ライセンス(L_YEAR, LICENSE_KEY, F_LICENSE_KEY, P_LICENSE_KEY, REG_FLG)" _
                     & " VALUES ('" & Replace(strYear, "'", "''") & "','" & Replace(strLicenseKey, "'", "''") _
                     & "','" & Replace(strFLicenseKey, "'", "''") & "','" & Replace(strPLicenseKey, "'", "''") & "','0')"

            'コマンドオブジェクト作成
            SqlCmd = New System.Data.OleDb.OleDbCommand(strSql, cn)
            'クエリ実行
            SqlCmd.ExecuteNonQuery()

        ElseIf iMode = 1 Then
            'ライセンス情報削除

            SqlCmdDel = New System.Data.OleDb.OleDbCommand("DELETE FROM T_ライセンス WHERE L_YEAR='" & Replace(strYear, "'", "''") & "'", cn)
            SqlCmdDel.ExecuteNonQuery()
        End If

        ' cn is closed unconditionally, so callers cannot rely on the shared connection staying
        ' open after this returns.
        cn.Close()

    End Sub

    ''' <summary>
    ''' ライセンス情報の削除
    ''' </summary>
    ''' <param name="lstYear">削除する年度List</param>
    ''' <remarks></remarks>
    Public Sub ライセンス削除(lstYear As List(Of String))
        Dim SqlCmdDel As System.Data.OleDb.OleDbCommand

        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        ' An empty list runs no statement but still opens and closes cn. A duplicate year runs a
        ' second DELETE that matches nothing.
        For Each strYear As String In lstYear
            SqlCmdDel = New System.Data.OleDb.OleDbCommand("DELETE FROM T_ライセンス WHERE L_YEAR='" & Replace(strYear, "'", "''") & "'", cn)
            SqlCmdDel.ExecuteNonQuery()
        Next

        cn.Close()
    End Sub


    ''' <summary>
    ''' 勘定科目マスタ更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub 勘定科目登録(dr As DataRow, dicUpdID As Dictionary(Of String, String))
        Dim SqlCmd As System.Data.OleDb.OleDbCommand
        Dim SqlCmdDel As System.Data.OleDb.OleDbCommand

        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        '新規モードの場合
        If dr("UPD_MODE") = Enum_UPD_MODE.Insert Then
            'SQL生成
            Dim strSql As String = ""

            ' The insert path writes the master row and then a default sub-account '00' for the
            ' current user, named after the account, with 残高 0 and empty 種類 and 備考.
            strSql = strSql & "INSERT INTO M_勘定科目(勘定科目ID, 貸借, 大分類, 中分類, 小分類, 科目名称, 補助科目有無, 集計可否, 非表示, 入力可否) VALUES ("
            strSql = strSql & "'" & Replace(dr("勘定科目ID").ToString, "'", "''") & "', "
            ' Only the exact text 借方 maps to '1'. Any other value, including an empty cell, is
            ' stored as '-1'.
            If dr("貸借").ToString = "借方" Then
                strSql = strSql & "'1', "
            Else
                strSql = strSql & "'-1', "
            End If
            strSql = strSql & "'" & Replace(dr("大分類").ToString, "'", "''") & "', "
            strSql = strSql & "'" & Replace(dr("中分類").ToString, "'", "''") & "', "
            strSql = strSql & "'" & Replace(dr("小分類").ToString, "'", "''") & "', "
            strSql = strSql & "'" & Replace(dr("科目名称").ToString, "'", "''") & "', "
            ' These four flag columns are concatenated without quotes, so each cell's text must
            ' already be a literal the database accepts. A DBNull cell yields empty text here.
            strSql = strSql & dr("補助科目有無").ToString & ", "
            strSql = strSql & dr("集計可否").ToString & ", "
            strSql = strSql & dr("非表示").ToString & ", "
            strSql = strSql & dr("入力可否").ToString & ")"

            'コマンドオブジェクト作成
            SqlCmd = New System.Data.OleDb.OleDbCommand(strSql, cn)
            'クエリ実行
            SqlCmd.ExecuteNonQuery()

            'デフォルト補助科目を生成
            SqlCmd = New System.Data.OleDb.OleDbCommand("INSERT INTO M_補助科目(ユーザID,補助科目ID, 勘定科目ID, 補助科目名, 種類, 残高, 備考) VALUES (" _
                                                         & frm補助科目.giUserID _
                                                         & ", '00', '" & Replace(dr("勘定科目ID").ToString, "'", "''") _
                                                         & "', '" & Replace(dr("科目名称").ToString, "'", "''") _
                                                         & "', '',0,'')", cn)
            SqlCmd.ExecuteNonQuery()

        ElseIf dr("UPD_MODE") = Enum_UPD_MODE.Update Then
            ' dicUpdID maps the row's current ID to the ID still stored in the database. Rows
            ' whose ID is not a key are skipped entirely. For example, the entry 1105→1100 makes
            ' the UPDATE find row 1100 and set its ID to 1105.
            If dicUpdID.ContainsKey(dr("勘定科目ID").ToString) Then

                Dim strSql As String = ""
                strSql = strSql & "UPDATE M_勘定科目 "
                strSql = strSql & "   SET 勘定科目ID = '" & Replace(dr("勘定科目ID").ToString, "'", "''") & "', "
                If dr("貸借").ToString = "借方" Then
                    strSql = strSql & "   貸借 = '1', "
                Else
                    strSql = strSql & "   貸借 = '-1', "
                End If
                strSql = strSql & "       大分類 = '" & Replace(dr("大分類").ToString, "'", "''") & "', "
                strSql = strSql & "       中分類 = '" & Replace(dr("中分類").ToString, "'", "''") & "', "
                strSql = strSql & "       小分類 = '" & Replace(dr("小分類").ToString, "'", "''") & "', "
                strSql = strSql & "       科目名称 = '" & Replace(dr("科目名称").ToString, "'", "''") & "', "
                strSql = strSql & "       補助科目有無 = " & dr("補助科目有無").ToString & ", "
                strSql = strSql & "       集計可否 = " & dr("集計可否").ToString & ", "
                strSql = strSql & "       非表示 = " & dr("非表示").ToString & ", "
                strSql = strSql & "       入力可否 = " & dr("入力可否").ToString
                strSql = strSql & " WHERE 勘定科目ID = '" & Replace(dicUpdID(dr("勘定科目ID").ToString), "'", "''") & "' "

                'コマンドオブジェクト作成
                SqlCmd = New System.Data.OleDb.OleDbCommand(strSql, cn)
                SqlCmd.ExecuteNonQuery()

                '勘定科目IDが変更されていた場合
                strSql = ""
                ' The current user's sub-accounts are moved to the new account ID. When the ID is
                ' unchanged, this rewrites the same value.
                strSql = strSql & "UPDATE M_補助科目 "
                strSql = strSql & "   SET 勘定科目ID = '" & Replace(dr("勘定科目ID").ToString, "'", "''") & "' "
                strSql = strSql & " WHERE 勘定科目ID = '" & Replace(dicUpdID(dr("勘定科目ID").ToString), "'", "''") & "' "
                strSql = strSql & "   AND ユーザID=" & frm補助科目.giUserID

                'コマンドオブジェクト作成
                SqlCmd = New System.Data.OleDb.OleDbCommand(strSql, cn)
                'クエリ実行
                SqlCmd.ExecuteNonQuery()

            End If


        ElseIf dr("UPD_MODE") = Enum_UPD_MODE.Delete Then

            ' The delete removes the master row with no ユーザID filter, but removes only the current
            ' user's sub-accounts.
            SqlCmdDel = New System.Data.OleDb.OleDbCommand("DELETE FROM M_勘定科目 WHERE 勘定科目ID='" _
                                           & Replace(dr("勘定科目ID").ToString, "'", "''") & "'", cn)
            SqlCmdDel.ExecuteNonQuery()

            SqlCmdDel = New System.Data.OleDb.OleDbCommand("DELETE FROM M_補助科目 WHERE 勘定科目ID='" & Replace(dr("勘定科目ID").ToString, "'", "''") _
            & "' AND ユーザID=" & frm補助科目.giUserID, cn)
            SqlCmdDel.ExecuteNonQuery()

        End If

        cn.Close()
    End Sub


    ''' <summary>
    ''' 補助科目マスタ更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub 補助科目登録(strID As String, dr As DataRow)
        Dim SqlCmd As System.Data.OleDb.OleDbCommand
        Dim SqlCmdDel As System.Data.OleDb.OleDbCommand

        ' Insert (2) and Update (3) both run an INSERT that uses strID as the account ID. Mode 1
        ' deletes the user's row for that account and sub-account. Any other mode only opens and
        ' closes cn.
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        '新規モードの場合
        If CInt(dr("UPD_MODE")) = 2 OrElse dr("UPD_MODE") = Enum_UPD_MODE.Update Then
            'クエリ生成
            SqlCmd = New System.Data.OleDb.OleDbCommand("INSERT INTO M_補助科目(ユーザID,補助科目ID, 勘定科目ID, 補助科目名) VALUES (" _
                                                         & frm補助科目.giUserID _
                                                        & ",'" & Replace(dr("補助科目ID").ToString, "'", "''") _
                          & "','" & Replace(strID, "'", "''") _
                          & "','" & Replace(dr("補助科目名").ToString, "'", "''") & "')", cn)
            'クエリ実行
            SqlCmd.ExecuteNonQuery()

        ElseIf CInt(dr("UPD_MODE")) = 1 Then
            '削除の場合
            SqlCmdDel = New System.Data.OleDb.OleDbCommand("DELETE FROM M_補助科目 WHERE 勘定科目ID='" & Replace(strID, "'", "''") _
                                                        & "' AND 補助科目ID='" & Replace(dr("補助科目ID").ToString, "'", "''") _
                                                        & "' AND ユーザID=" & frm補助科目.giUserID, cn)
            'クエリ実行
            SqlCmdDel.ExecuteNonQuery()

        End If

        cn.Close()
    End Sub

    ''' <summary>
    ''' 補助科目マスタ削除処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub 補助科目削除(strID As String, lstHojyoID As List(Of String))
        Dim SqlCmdDel As System.Data.OleDb.OleDbCommand

        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If

        ' Each sub-account ID gets its own DELETE, limited to account strID and the current user.
        ' An empty list only opens and closes cn.
        For Each strHoCode As String In lstHojyoID
            SqlCmdDel = New System.Data.OleDb.OleDbCommand("DELETE FROM M_補助科目 WHERE 勘定科目ID = '" & Replace(strID, "'", "''") _
                                                                & "' AND 補助科目ID='" & Replace(strHoCode, "'", "''") _
                                                                & "'  AND ユーザID=" & frm補助科目.giUserID, cn)
            SqlCmdDel.ExecuteNonQuery()
        Next

        cn.Close()
    End Sub

    ''' <summary>
    ''' 伝票データ（集計テーブル、伝票テーブル）の更新処理
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub 伝票削除(dt As Date, kanjokamokuL As String, hojokamokuL As String, _
                              kanjokamokuR As String, hojokamokuR As String, amount As Long, _
                              head As Boolean, tail As Boolean)
        ' Reverses a voucher in two steps. First the summary is adjusted: the debit account with
        ' +amount, the credit account with -amount, and account 3003 sub-account '00' for any side
        ' whose account is 4000 or above. Then the matching T_伝票 rows are deleted.
        Dim SqlCmdDel As System.Data.OleDb.OleDbCommand

        '(1)　集計テーブルから削除
        '集計テーブルの修正
        Dim month As Short
        '月の判断(月): 範囲(1..12)
        '（旧ｺｰﾄﾞの絡みで0:期首、13:期末はNG!!）
        If head = True Then
            ' head wins when both flags are set. For example, head=False, tail=True gives month
            ' 13.
            month = 0
        ElseIf tail = True Then
            month = 13
        Else
            ' Otherwise the calendar month of dt is used, so a March date gives 3.
            month = dt.Month
        End If

        集計テーブル値修正(month, kanjokamokuL, hojokamokuL, amount)
        '補助科目
        If kanjokamokuL >= 4000 Then
            '補助科目データには00でも登録している
            集計テーブル値修正(month, 3003, "00", amount)
        End If

        集計テーブル値修正(month, kanjokamokuR, hojokamokuR, amount * -1)
        '補助科目
        If kanjokamokuR >= 4000 Then
            '補助科目データには00でも登録している
            集計テーブル値修正(month, 3003, "00", amount * -1)
        End If

        '(2)　伝票テーブル削除
        If cn.State = ConnectionState.Closed Then
            ' The DELETE matches only the four account and sub-account IDs and the user, not date
            ' or amount. Every voucher with this pairing is removed.
            cn.Open()
        End If
        'クエリー生成
        SqlCmdDel = New System.Data.OleDb.OleDbCommand("DELETE FROM T_伝票 WHERE 借方勘定科目ID='" & Replace(kanjokamokuL, "'", "''") _
                        & "' AND 借方補助科目ID='" & Replace(hojokamokuL, "'", "''") _
                        & "' AND 貸方勘定科目ID='" & Replace(kanjokamokuR, "'", "''") _
                        & "' AND 貸方補助科目ID='" & Replace(hojokamokuR, "'", "''") _
                        & "'  AND ユーザID=" & frm補助科目.giUserID, cn)
        'クエリ実行
        SqlCmdDel.ExecuteNonQuery()

        ' Closes cn, which 集計テーブル値修正 leaves open after its write.
        cn.Close()

    End Sub

    ''' <summary>
    ''' 集計テーブルの値を修正する
    ''' </summary>
    ''' <remarks>金額は合っていれば、どういう方向にしても正負を修正し更新している</remarks>
    Public Sub 集計テーブル値修正(month As Integer, Kanjokamoku As String, Hojokamoku As String, amount As Long)
        ' Finds the user's summary row for this month, account and sub-account. OleDb binds
        ' parameters by position, not name, so the Add calls below must follow the placeholder
        ' order.
        Dim cm As New System.Data.OleDb.OleDbCommand( _
                            "SELECT * FROM T_伝票集計 WHERE ユーザID=@ユーザID AND 月=@月 AND 勘定科目ID=@勘定科目ID AND 補助科目ID=@補助科目ID", cn)
        Dim cmUpdAccept As New System.Data.OleDb.OleDbCommand
        Dim myAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim myDataTable As DataTable

        cm.Parameters.Add("@ユーザID", Data.OleDb.OleDbType.Integer)
        cm.Parameters.Add("@月", Data.OleDb.OleDbType.Integer)
        cm.Parameters.Add("@勘定科目ID", Data.OleDb.OleDbType.VarChar, 4)
        cm.Parameters.Add("@補助科目ID", Data.OleDb.OleDbType.VarChar, 2)

        cm.Parameters("@ユーザID").Value = frm補助科目.giUserID
        cm.Parameters("@月").Value = month
        cm.Parameters("@勘定科目ID").Value = Kanjokamoku
        cm.Parameters("@補助科目ID").Value = Hojokamoku

        myAdapter = New System.Data.OleDb.OleDbDataAdapter(cm)
        myDataTable = New DataTable
        ' Fill opens and closes cn itself when it is closed, so the lookup works before the
        ' explicit open below.
        myAdapter.Fill(myDataTable)

        'T_伝票集計テーブルに登録実績のレコードが無い場合は、新しく作る
        If myDataTable.Rows.Count > 0 Then
            'amountの符号を考慮する必要あり
            cmUpdAccept = New System.Data.OleDb.OleDbCommand("UPDATE T_伝票集計 SET 金額=[金額] + " & amount * 科目正負(Kanjokamoku) _
                & " WHERE [ユーザID]=" & frm補助科目.giUserID _
                & " AND [月]=" & month _
                & " AND [勘定科目ID]='" & Replace(Kanjokamoku, "'", "''") _
                & "' AND [補助科目ID]='" & Replace(Hojokamoku, "'", "''") & "'", cn)
        Else
            '新規の時は金額にマイナス要素があるので、それを考慮すること
            'amountの符号を考慮する必要あり
            cmUpdAccept = New System.Data.OleDb.OleDbCommand("INSERT INTO T_伝票集計 (ユーザID,月,勘定科目ID,補助科目ID,金額) VALUES (" _
                & frm補助科目.giUserID _
                & "," & month _
                & ",'" & Replace(Kanjokamoku, "'", "''") _
                & "','" & Replace(Hojokamoku, "'", "''") _
                & "'," & amount * 科目正負(Kanjokamoku) _
                & ")", cn)
        End If

        ' The UPDATE or INSERT chosen above adds amount signed by 科目正負. For example, 500 on
        ' account 5100 is stored as -500, while 500 on 1100 is stored as +500. cn is opened here
        ' and never closed; callers close it. After the write, any sub-account other than '00'
        ' recurses once with '00' and the same amount. So 500 on 5100/01 changes both 5100/01 and
        ' 5100/00 by -500.
        If cn.State = ConnectionState.Closed Then
            cn.Open()
        End If
        'クエリ実行
        cmUpdAccept.ExecuteNonQuery()
        '補助科目00のデータがない場合は作成
        If Hojokamoku <> "00" And Hojokamoku <> 0 Then
            '補助科目が00以外で満たされる場合は、00のレコードも同時に更新してしまう
            集計テーブル値修正(month, Kanjokamoku, "00", amount)
        End If


    End Sub

    ''' <summary>
    ''' 科目によって正負を決定する
    ''' </summary>
    ''' <param name="index"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function 科目正負(index As Integer) As Int16
        ' -----------------------------------------------------------------------
        '1:資産 +　1
        '2:負債 -  -1
        '3:資本 -  -1
        '4:収益 +　1
        '5:費用 -  -1
        Dim 小分類 As Integer = index \ 1000
        ' The thousands digit picks the sign through integer division. 1100 gives 1 and returns 1;
        ' 4200 gives 4 and returns 1; 5100 gives 5 and returns -1. Digits 2, 3 and 5 return -1, as
        ' does any other digit, including 0 or 6 and above. An account string that is not numeric
        ' fails the conversion to Integer at the call.
        Select Case 小分類
            Case 1, 4
                Return 1
            Case Else '2,3,5
                Return -1
        End Select
    End Function

    ''' <summary>
    ''' 大分類の大項目の予算額を更新する
    ''' {大項目}(10,20,40,50)全てを更新する。
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub EditYosan(ByVal Kanjokamoku As String, ByVal Hojokamoku As String)
        Dim myAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim myDataTable As DataTable
        Dim SUMkin As Integer = 0
        Dim i As Integer

        Dim cmUpdAccept As New System.Data.OleDb.OleDbCommand
        Dim SqlCmd As New System.Data.OleDb.OleDbCommand

        '大項目テーブルの複数月予算を更新（初期化）する(0に戻す）
        If cn.State = ConnectionState.Closed Then
            ' Only rows of the passed sub-account are zeroed. This covers every month value,
            ' including 0 and 13, which the 1 to 12 roll-up below never rewrites.
            cn.Open()
        End If

        'クエリ生成
        cmUpdAccept = New System.Data.OleDb.OleDbCommand("UPDATE T_伝票集計 SET 予算=0" _
                        & " WHERE [ユーザID]=" & frm補助科目.giUserID _
                        & " AND [勘定科目ID]='" & Replace(Kanjokamoku, "'", "''") _
                        & "' AND [補助科目ID]='" & Replace(Hojokamoku, "'", "''") & "'", cn)
        'クエリ実行
        cmUpdAccept.ExecuteNonQuery()

        ' For each month, the budgets of the account's sub-accounts other than '00' are summed
        ' into that month's '00' row. Months with no such sub-account rows are left unchanged.
        For i = 1 To 12

            Dim cm As New System.Data.OleDb.OleDbCommand( _
                            "SELECT * FROM T_伝票集計 WHERE ユーザID=@ユーザID AND 月=@月 AND 勘定科目ID=@勘定科目ID AND 補助科目ID<>'00'", cn)

            cm.Parameters.Add("@ユーザID", Data.OleDb.OleDbType.Integer)
            cm.Parameters.Add("@月", Data.OleDb.OleDbType.Integer)
            cm.Parameters.Add("@勘定科目ID", Data.OleDb.OleDbType.VarChar, 4)


            '抽出用パラメータの設定
            cm.Parameters("@ユーザID").Value = frm補助科目.giUserID
            cm.Parameters("@月").Value = i
            cm.Parameters("@勘定科目ID").Value = Kanjokamoku


            'アダプター及びデータテーブルの作成後データを抽出する。
            myAdapter = New System.Data.OleDb.OleDbDataAdapter(cm)
            myDataTable = New DataTable
            myAdapter.Fill(myDataTable)

            SUMkin = 0

            'T_伝票集計テーブルの補助科目ID<>"00"に登録されている予算額を足し合わせる。
            If myDataTable.Rows.Count > 0 Then
                ' Zero and negative budgets are skipped, so 3000, 0 and -500 sum to 3000.
                For j = 0 To myDataTable.Rows.Count - 1
                    '予算が入っている場合"0"以外、補助科目があるもの
                    If myDataTable.Rows(j)("予算") > 0 Then
                        ' SUMkin is an Integer, so a total beyond Integer.MaxValue raises
                        ' OverflowException.
                        SUMkin = SUMkin + myDataTable.Rows(j)("予算")
                    End If
                Next

                ' This only updates an existing '00' row. If that row is missing, the statement
                ' changes nothing and no row is inserted.
                SqlCmd = New System.Data.OleDb.OleDbCommand("UPDATE T_伝票集計 SET 予算=" & SUMkin _
                                & " WHERE [ユーザID]=" & frm補助科目.giUserID _
                                & " AND [月]=" & i _
                                & " AND [勘定科目ID]='" & Replace(Kanjokamoku, "'", "''") _
                                & "' AND [補助科目ID]='" & "00" & "'", cn)
                'クエリ実行
                SqlCmd.ExecuteNonQuery()
            End If

        Next


        ' The connection is closed only if still open, since every command above ran on it after
        ' the explicit open.
        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If

    End Sub

    'パスワードの更新処理
    Public Sub UpdPassWord(ByVal intUserID As Integer, stNewPW As String)
        Dim SqlCmd As New System.Data.OleDb.OleDbCommand

        ' Unlike the other routines, Open is called without checking state. cn must therefore be
        ' closed on entry, or OleDbConnection.Open throws InvalidOperationException.
        cn.Open()

        ' The new password text is stored as given, with single quotes doubled. intUserID is an
        ' Integer, so it is concatenated unquoted.
        SqlCmd = New System.Data.OleDb.OleDbCommand("UPDATE M_ユーザ管理 " _
                                                         & "SET パスワード = '" & Replace(stNewPW, "'", "''") _
                                                         & "'  WHERE ユーザID = " & intUserID, cn)

        'クエリ実行
        SqlCmd.ExecuteNonQuery()

        If cn.State = ConnectionState.Open Then
            cn.Close()
        End If

    End Sub

End Module
