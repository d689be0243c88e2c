''' <summary>
''' Maintains the sub-accounts of each account title for the user in giUserID. Init補助科目 lists the
''' accounts flagged as having sub-accounts as "ID：name" strings, and rebinding that list fires
''' SelectionChanged, which loads the selected account's sub-accounts into a second grid with a
''' hidden UPD_MODE column. Adding, deleting and editing only mark and colour rows in that DataTable
''' and collect edited IDs in mlstHojyoID; the database is not touched until the commit button.
''' Commit rejects duplicate names, removes vouchers tied to deleted sub-accounts after one
''' confirmation, writes every row back through the shared connection cn, and reloads.
''' </summary>
Public Class frm補助科目
    ''' <summary>
    ''' Must match the '：' concatenated in Init補助科目's SQL, so that element 0 of a Split is the
    ''' account ID, e.g. "12：Food" gives "12".
    ''' </summary>
    Private Const DLM_COLON As String = "："   '科目ID検索用のデリミタ　全角コロン
    ''' <summary>
    ''' IDs of loaded rows edited since the last load, each kept once; it is reset on reload and on
    ''' account change, and commit passes it to 補助科目削除.
    ''' </summary>
    Private mlstHojyoID As List(Of String)
    ''' <summary>
    ''' Every query here filters on this value, so it has to hold the user's ID before Load runs
    ''' Init補助科目.
    ''' </summary>
    Public giUserID As Integer
    Private Sub frm補助科目_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Call Init補助科目()
    End Sub

    Private Sub btnRead_Click(sender As Object, e As EventArgs) Handles btnRead.Click
        Call Init補助科目()
    End Sub
    ''' <summary>
    ''' 行追加ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>新しい行の補助科目IDは、最大の補助科目ID+1</remarks>
    Private Sub btnRowsAdd_Click(sender As Object, e As EventArgs) Handles btnRowsAdd.Click
        Dim dtHojyo As DataTable
        Dim drHojyo As DataRow                 'データロウ

        dtHojyo = dgv補助科目一覧.DataSource
        drHojyo = dtHojyo.NewRow
        If dtHojyo.Rows.Count = 0 Then
            drHojyo("補助科目ID") = "01"
        Else
            ' The last table row is taken as the highest ID because rows load ordered by 補助科目ID;
            ' e.g. last "09" gives CInt 9 + 1 = 10, formatted "10", while "99" would give "100".
            drHojyo("補助科目ID") = Format(CInt(dtHojyo.Rows(dtHojyo.Rows.Count - 1).Item("補助科目ID")) + 1, "00")
        End If
        ' Insert mode makes a later delete remove the row outright and stops CellValueChanged from
        ' switching it to Update.
        drHojyo("UPD_MODE") = Enum_UPD_MODE.Insert
        dtHojyo.Rows.Add(drHojyo)
        dgv補助科目一覧.Rows(dgv補助科目一覧.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Cyan
        dgv補助科目一覧.EndEdit()
        dgv補助科目一覧.FirstDisplayedScrollingRowIndex = dgv補助科目一覧.Rows.Count - 1
        dgv補助科目一覧.CurrentCell = dgv補助科目一覧(0, dgv補助科目一覧.Rows.Count - 1)
        btnCommit.Enabled = True
    End Sub
    ''' <summary>
    ''' 行削除ボタンクリックイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>選択セルを含む行のデータを削除</remarks>
    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click
        Dim dtHojyo As DataTable

        ' When several cells of one row are selected, the first marks the row Delete and later
        ' cells match neither branch; rows already in Update mode are left as they are.
        For Each dgvc As DataGridViewCell In dgv補助科目一覧.SelectedCells
            ' A cell of an added row that an earlier cell removed belongs to no grid any more.
            If dgvc.DataGridView Is Nothing Then Continue For
            dtHojyo = dgv補助科目一覧.DataSource
            ' The grid row index is used directly as the table row index, which holds because
            ' Selection Changed makes every column NotSortable; an Insert row is dropped from the
            ' table by Delete because it was never saved.
            If dtHojyo.Rows(dgvc.RowIndex).Item("UPD_MODE") = Enum_UPD_MODE.Defult Then
                '更新モードが「通常」の場合
                '更新モードを「削除」にして行を灰色にし、確定ボタンを押下可能にする
                dtHojyo.Rows(dgvc.RowIndex).Item("UPD_MODE") = Enum_UPD_MODE.Delete
                dgv補助科目一覧.Rows(dgvc.RowIndex).DefaultCellStyle.BackColor = Color.Gray
                ' Only a real deletion enables commit; removing an unsaved added row leaves the
                ' button state unchanged.
                btnCommit.Enabled = True
            ElseIf dtHojyo.Rows(dgvc.RowIndex).Item("UPD_MODE") = Enum_UPD_MODE.Insert Then
                '更新モードが「追加」の場合
                'データテーブルから完全に削除する
                dtHojyo.Rows(dgvc.RowIndex).Delete()
            End If
        Next dgvc
    End Sub
    ''' <summary>
    ''' 最終確定ボタン押下時の処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>更新モードを見て、処理を行うとともに、更新モードを初期状態に戻す</remarks>
    Private Sub btnCommit_Click(sender As Object, e As EventArgs) Handles btnCommit.Click
        '重複チェック
        Dim dtHojyo As DataTable
        Dim drHojyo As DataRow                 'データロウ
        Dim iMeisaiCount As Integer            '補助科目数
        dtHojyo = dgv補助科目一覧.DataSource
        For Each drHojyo In dtHojyo.Rows
            ' The count includes the row itself, so a value above 1 means another non-deleted row
            ' has the same name; single quotes are doubled to keep the name valid in the filter
            ' expression.
            iMeisaiCount = dtHojyo.Compute("COUNT(補助科目名)",
                                          "補助科目名='" & Replace(drHojyo("補助科目名").ToString, "'", "''") & "' AND UPD_MODE<>" & Enum_UPD_MODE.Delete)
            If iMeisaiCount > 1 Then '2件以上あったらエラー
                MsgBox("重複する補助科目名が入力されているため登録できません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Next

        ' Set once the user agrees, so the confirmation appears at most once per commit even when
        ' several deleted sub-accounts have vouchers.
        Dim bResultMsg As Boolean = False
        Dim dtImage As New DataTable
        'T_伝票に存在した場合の処理
        For Each dr As DataRow In dtHojyo.Select("", "UPD_MODE")
            ' Rows come from a Select snapshot ordered by UPD_MODE's value; only rows marked
            ' Delete go through the voucher check.
            If CInt(dr.Item("UPD_MODE")) = Enum_UPD_MODE.Delete Then
                'ポータブルの場合、単に切断すると保存処理が走るため強制的に接続
                If cn.State = ConnectionState.Closed Then
                    cn.Open()
                End If
                ' Finds vouchers using the sub-account on either the debit or the credit side for
                ' the selected account and user; the parameters are added in the order the
                ' placeholders appear.
                Dim ocmdImage As New OleDb.OleDbCommand("SELECT * FROM T_伝票  " &
                                                        "WHERE 借方勘定科目ID =@借方勘定科目ID " &
                                                        "AND 借方補助科目ID =@借方補助科目ID  " &
                                                        "AND ユーザID=@借方ユーザID  UNION  " &
                                                        "SELECT * FROM T_伝票  " &
                                                        "WHERE 貸方勘定科目ID =@貸方勘定科目ID " &
                                                        "AND 貸方補助科目ID =@貸方補助科目ID  " &
                                                        "AND ユーザID=@貸方ユーザID", cn)
                ' The account ID comes from the current cell of the account list, so the whole
                ' commit applies to the account selected there.
                ocmdImage.Parameters.Add("@借方勘定科目ID", OleDb.OleDbType.VarWChar).Value = Split(dgv科目一覧.CurrentCell.Value.ToString, DLM_COLON)(0)
                ocmdImage.Parameters.Add("@借方補助科目ID", OleDb.OleDbType.VarWChar).Value = dr.Item("補助科目ID").ToString
                ocmdImage.Parameters.Add("@借方ユーザID", OleDb.OleDbType.Integer).Value = giUserID
                ocmdImage.Parameters.Add("@貸方勘定科目ID", OleDb.OleDbType.VarWChar).Value = Split(dgv科目一覧.CurrentCell.Value.ToString, DLM_COLON)(0)
                ocmdImage.Parameters.Add("@貸方補助科目ID", OleDb.OleDbType.VarWChar).Value = dr.Item("補助科目ID").ToString
                ocmdImage.Parameters.Add("@貸方ユーザID", OleDb.OleDbType.Integer).Value = giUserID
                Dim odaImage As New OleDb.OleDbDataAdapter(ocmdImage)
                ' dtImage is reused for every deleted row, so it is cleared to count only this
                ' row's vouchers.
                dtImage.Clear()
                odaImage.Fill(dtImage)
                If dtImage.Rows.Count > 0 Then
                    If bResultMsg = False Then
                        If MessageBox.Show("削除する補助科目の伝票が存在します。" & vbCrLf &
                                       "一度削除すると取り消すことは出来ません。" & vbCrLf &
                                       "伝票を削除してもよろしいですか？", "伝票削除の確認",
                                           MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                            bResultMsg = True
                        Else
                            ' Answering No leaves the commit before any registration, so the
                            ' marked rows stay in the grid for another try.
                            Exit Sub
                        End If
                    End If
                    'メッセージの処理で「はい」が押されている場合、伝票の削除処理を行う　イメージテーブルから削除
                    If bResultMsg = True Then
                        ' Each found voucher is passed to 伝票削除 with its amount negated, together
                        ' with its date, both sides' IDs and 期初 and 期末.
                        For i As Integer = 0 To dtImage.Rows.Count - 1
                            伝票削除(dtImage.Rows(i).Item("伝票日付"), dtImage.Rows(i).Item("借方勘定科目ID"),
                                 dtImage.Rows(i).Item("借方補助科目ID"), dtImage.Rows(i).Item("貸方勘定科目ID"),
                                 dtImage.Rows(i).Item("貸方補助科目ID"), dtImage.Rows(i).Item("金額") * -1, dtImage.Rows(i).Item("期初"), dtImage.Rows(i).Item("期末"))

                        Next
                    End If
                End If
                'T_伝票の補助科目ID書き換え処理
                EditYosan(Split(dgv科目一覧.CurrentCell.Value.ToString, DLM_COLON)(0), dr.Item("補助科目ID").ToString)
                ' Closed after each deleted row; the next deleted row reopens it through the check
                ' above.
                cn.Close()
            End If
        Next dr

        '補助科目と関連するT_予算の削除
        補助科目削除(Split(dgv科目一覧.CurrentCell.Value.ToString, DLM_COLON)(0), mlstHojyoID)
        '登録・変更処理
        For Each dr As DataRow In dtHojyo.Select("", "UPD_MODE")
            補助科目登録(Split(dgv科目一覧.CurrentCell.Value.ToString, DLM_COLON)(0), dr)
        Next dr
        ' Reloading rebuilds both grids from the database, which clears the modes, colours and
        ' mlstHojyoID.
        Init補助科目()
    End Sub
    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <remarks>補助科目ありの勘定科目と、初期状態の補助科目を表示</remarks>
    Private Sub Init補助科目()

        Try
            ' Yields one column per account, "ID：name", which the Split calls in this form take
            ' apart again.
            Dim ocmd科目一覧 As New OleDb.OleDbCommand("SELECT 勘定科目ID + '：' + 科目名称   " &
                                                        "FROM M_勘定科目 " &
                                                        " WHERE 補助科目有無 = True   " &
                                                        " AND ユーザID=@ユーザID" &
                                                        " ORDER BY 勘定科目ID ", cn)
            ocmd科目一覧.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            ocmd科目一覧.Parameters("@ユーザID").Value = giUserID

            Dim oda科目一覧 As New OleDb.OleDbDataAdapter(ocmd科目一覧)
            Dim dt科目一覧 As New DataTable
            oda科目一覧.Fill(dt科目一覧)
            ' Clearing the source before rebinding raises SelectionChanged, which loads the
            ' sub-accounts of the first account shown.
            dgv科目一覧.DataSource = Nothing
            dgv科目一覧.DataSource = dt科目一覧
            btnCommit.Enabled = False
            ' Edits made before the reload are discarded, so their collected IDs are dropped too.
            mlstHojyoID = New List(Of String)
        Catch ex As Exception
            MsgBox("画面の初期化に失敗しました。" & vbCrLf &
               "再読み込みボタンを押下するか、画面を開き直してください。",
               MsgBoxStyle.Information)
        End Try
    End Sub
    ''' <summary>
    ''' 勘定科目一覧・選択されたセルが変わったときの処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub dgv科目一覧_SelectionChanged(sender As Object, e As EventArgs) Handles dgv科目一覧.SelectionChanged
        Try
            Dim dgvCell As DataGridViewCell = CType(sender, DataGridView).CurrentCell
            ' Init補助科目 empties the list first, which changes the selection with no current cell.
            If dgvCell Is Nothing Then Exit Sub
            ' Sub-account ID '00' is excluded, so it never appears in the grid nor feeds the
            ' next-ID calculation.
            Dim ocmd選択科目補助 As New OleDb.OleDbCommand("SELECT 補助科目ID, 補助科目名   " &
                                                      "FROM M_補助科目 " &
                                                      " WHERE 勘定科目ID = @勘定科目ID   " &
                                                      " AND 補助科目ID <> '00'   " &
                                                      " AND ユーザID=@ユーザID" &
                                                      " ORDER BY 補助科目ID ", cn)
            ocmd選択科目補助.Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarWChar)
            ocmd選択科目補助.Parameters("@勘定科目ID").Value = Split(CType(dgv科目一覧.Item(dgvCell.ColumnIndex, dgvCell.RowIndex).Value,
                                                      String), DLM_COLON)(0)
            ocmd選択科目補助.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            ocmd選択科目補助.Parameters("@ユーザID").Value = giUserID

            Dim oda選択科目補助 As New OleDb.OleDbDataAdapter(ocmd選択科目補助)
            Dim dt選択科目 As New DataTable
            oda選択科目補助.Fill(dt選択科目)
            '更新モードカラムの追加
            Dim dc更新モード As New DataColumn
            dc更新モード.ColumnName = "UPD_MODE"
            dc更新モード.DataType = GetType(Integer)
            dc更新モード.DefaultValue = Enum_UPD_MODE.Defult
            ' The default makes every loaded row start in Defult mode, the state the delete button
            ' checks for.
            dt選択科目.Columns.Add(dc更新モード)
            dgv補助科目一覧.DataSource = Nothing
            dgv補助科目一覧.DataSource = dt選択科目
            '更新モードカラムは不可視
            For Each dgvclm As DataGridViewColumn In dgv補助科目一覧.Columns
                ' Sorting stays off so grid row indexes keep matching DataTable row indexes.
                dgvclm.SortMode = DataGridViewColumnSortMode.NotSortable
                If dgvclm.Name = "UPD_MODE" Then
                    dgvclm.Visible = False
                End If
                If dgvclm.Name = "補助科目ID" Then
                    ' IDs are only assigned by the add button; making the column read-only keeps
                    ' them from being edited.
                    dgvclm.ReadOnly = True
                End If
            Next
            btnCommit.Enabled = False
            ' Switching accounts drops unsaved marks, so the edited-ID list must start empty for
            ' the new account.
            mlstHojyoID = New List(Of String)
        Catch ex As Exception
            MsgBox("補助科目一覧表示に失敗しました。" & vbCrLf &
               "再読み込みボタンを押下するか、画面を開き直してください。",
               MsgBoxStyle.Information)
        End Try

    End Sub
    ''' <summary>
    ''' 値が変わったときに、更新モードを更新に
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks>更新モードを更新に変更したときに、更新行の補助科目IDをリストに追加</remarks>
    Private Sub dgv補助科目一覧_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgv補助科目一覧.CellValueChanged
        ' Any edited row turns cyan, the same colour as an added row.
        dgv補助科目一覧.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Cyan
        Dim dt補助科目 As DataTable = dgv補助科目一覧.DataSource
        ' 更新モードに応じた処理
        If dt補助科目.Rows(e.RowIndex).Item("UPD_MODE") <> Enum_UPD_MODE.Insert Then
            dt補助科目.Rows(e.RowIndex).Item("UPD_MODE") = Enum_UPD_MODE.Update
            ' The Exists check keeps each ID in the list once when the same row is edited several
            ' times.
            If mlstHojyoID.Exists(Function(s As String) s = CStr(dt補助科目.Rows(e.RowIndex).Item("補助科目ID"))) = False Then
                mlstHojyoID.Add(dt補助科目.Rows(e.RowIndex).Item("補助科目ID"))
            End If
        End If
        btnCommit.Enabled = True
    End Sub
End Class
