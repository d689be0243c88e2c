''' <summary>
''' Maintains the account master table M_勘定科目 in an editable grid and derives each account's numeric
''' ID from its place in the hierarchy. The major code is one digit, the middle code appends a
''' digit, the minor code appends another, and the account ID appends a fourth, so every prefix of
''' an ID names its parent. Init勘定科目 fills lookup dictionaries from the table and binds a fresh
''' DataTable with an extra UPD_MODE column. Cell edits, copy and delete mark rows in that column,
''' and commit validates those rows and passes each one to 勘定科目登録 before reloading. The formatting
''' and painting handlers hide repeated classification values so that runs of equal cells look
''' merged.
''' </summary>
Public Class frm勘定科目
    ' グリッドの列ID
    Public Enum GridColId As Integer
        ''' <summary>
        ''' These indices follow the column order of the display SELECT in Init勘定科目, with UPD_MODE
        ''' appended last at 10, so reordering that query breaks every index-based lookup in the
        ''' form.
        ''' </summary>
        COL_PL = 0
        COL_MAJOR = 1
        COL_SUB = 2
        COL_SUBSUB = 3
        COL_ID = 4
        COL_NAME = 5
        COL_HOJYO = 6
        COL_SUM = 7
        COL_VISIBLE = 8
        COL_INPUT = 9
        COL_UPDATE = 10
    End Enum

    ' ヘッダー名
    Private Class GridName
        ''' <summary>
        ''' Each value must equal a column name produced by the display query, because handlers
        ''' match grid columns by col.Name and look up DataTable columns by these strings.
        ''' </summary>
        Public Const COL_PL As String = "貸借"
        Public Const COL_MAJOR As String = "大分類"
        Public Const COL_SUB As String = "中分類"
        Public Const COL_SUBSUB As String = "小分類"
        Public Const COL_ID As String = "勘定科目ID"
        Public Const COL_NAME As String = "科目名称"
        Public Const COL_HOJYO As String = "補助科目有無"
        Public Const COL_SUM As String = "集計可否"
        Public Const COL_VISIBLE As String = "非表示"
        Public Const COL_INPUT As String = "入力可否"
        Public Const COL_UPDATE As String = "UPD_MODE"
    End Class

    ' 大分類用Dictionary（ key:大分類名“ ,  Val:大分類コード ）
    Dim mdicMajor As Dictionary(Of String, String)

    ' 中分類用Dictionary（ key:大分類名 + ”-“ + 中分類名“ ,  Val:中分類コード ）
    Dim mdicSub As Dictionary(Of String, String)

    ' 小分類用Dictionary（ key:大分類名 + ”-“ + 中分類名 + "-" + 小分類名“ ,  Val:小分類コード ）
    Dim mdicSubSub As Dictionary(Of String, String)

    ' 小分類最大値用Dictionary（ key:中分類コード ,  Val:小分類コード最大値 ）
    Dim mdicSubSubMax As Dictionary(Of String, String)

    ' 科目ID用Dictionary（ key:大分類名 + ”-“ + 中分類名 + "-" + 小分類名 + "-" + 科目名称“ ,  Val:科目ID ）
    Dim mdicID As Dictionary(Of String, String)

    ' 更新対象用Dictionary（ key:勘定科目ID ）
    Dim mdicUpdID As Dictionary(Of String, String)

    ' 科目コード書き戻し中フラグ
    Dim mblnID書込中 As Boolean


#Region "イベントハンドラ"
    Private Sub frm勘定科目_Load(sender As Object, e As System.EventArgs) Handles MyBase.Load
        ' The window is sized before loading so the grid is bound and laid out at its final size.
        Size = New Size(855, 480)

        Init勘定科目()
    End Sub

    ''' <summary>
    ''' ImportRow copies every column value, including 勘定科目ID, so the new row starts with the same
    ''' ID as its source, and the duplicate check in btnCommit_Click blocks it until edits give it a
    ''' different ID.
    ''' </summary>
    Private Sub btnCopy_Click(sender As Object, e As System.EventArgs) Handles btnCopy.Click
        'データテーブル宣言
        Dim myTable As DataTable

        'BindingSourceの中身をデータテーブルに
        myTable = dgv勘定科目.DataSource

        '選択行を取得する
        Dim myDtRow As DataRow = CType(dgv勘定科目.CurrentRow.DataBoundItem, DataRowView).Row


        '選択行を複製
        myTable.ImportRow(myDtRow)

        ' The imported row is taken to be the last grid row, which holds because Init勘定科目 makes
        ' every column NotSortable and so grid order stays the same as table order.
        dgv勘定科目.Rows(dgv勘定科目.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Cyan
        dgv勘定科目(GridColId.COL_UPDATE, dgv勘定科目.Rows.Count - 1).Value = Enum_UPD_MODE.Insert
        dgv勘定科目.EndEdit()

        dgv勘定科目.FirstDisplayedScrollingRowIndex = dgv勘定科目.Rows.Count - 1

        ' 大分類入力欄にフォーカスをセット
        dgv勘定科目.CurrentCell = _
            dgv勘定科目(GridColId.COL_MAJOR, dgv勘定科目.Rows.Count - 1)

        ' Copy and delete stay disabled until the next Init勘定科目 re-enables them, so only one
        ' copied row can be pending at a time.
        btnCommit.Enabled = True
        btnCopy.Enabled = False
        btnDel.Enabled = False
    End Sub

    ''' <summary>
    ''' Rows are only marked here and not removed, so they stay visible in gray until commit writes
    ''' them and the reload drops them.
    ''' </summary>
    Private Sub btnDel_Click(sender As Object, e As System.EventArgs) Handles btnDel.Click
        Dim foreCell As DataGridViewCell
        Dim table As DataTable

        For Each foreCell In dgv勘定科目.SelectedCells

            '削除にする
            table = dgv勘定科目.DataSource
            ' The grid row index is used directly as a DataTable row index, which depends on the
            ' unsorted grid. When several cells of one row are selected, the same row is simply
            ' marked again.
            table.Rows(foreCell.RowIndex).Item(GridName.COL_UPDATE) = Enum_UPD_MODE.Delete
            dgv勘定科目.Rows(foreCell.RowIndex).DefaultCellStyle.BackColor = Color.Gray

            btnCommit.Enabled = True
            btnCopy.Enabled = False

        Next

    End Sub

    ''' <summary>
    ''' Reloading rebinds a new table and resets mdicUpdID, which discards every pending insert,
    ''' update and delete.
    ''' </summary>
    Private Sub btnRead_Click(sender As Object, e As System.EventArgs) Handles btnRead.Click
        Init勘定科目()
    End Sub

    ''' <summary>
    ''' All changed rows are validated in a first pass, so nothing is written if any row fails. The
    ''' second pass processes rows sorted by their UPD_MODE value.
    ''' </summary>
    Private Sub btnCommit_Click(sender As Object, e As System.EventArgs) Handles btnCommit.Click
        ' 更新する行を取得
        Dim drRow As DataRow
        Dim intCount As Integer
        Dim foreRow As DataRow

        Dim dt As DataTable = dgv勘定科目.DataSource
    
        ' 登録前チェック
        For Each drRow In dt.Select("UPD_MODE <> " & Enum_UPD_MODE.Defult)

            ' 重複チェック
            intCount = (dt.Compute("COUNT(勘定科目ID)", "勘定科目ID='" & drRow(4).ToString().Replace("'", "''") & "' "))
            ' Compute counts matching IDs across the whole table, including rows marked for
            ' deletion, with single quotes doubled for the filter literal. For example, two rows
            ' holding 1110 give a count of 2 and stop the commit.
            If intCount > 1 Then
                MsgBox("重複する勘定科目IDがあるため登録できません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' 大分類必須チェック
            If IsDBNull(drRow(1)) OrElse drRow(1).ToString() = "" Then
                MsgBox("未入力の大分類があるため登録できません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' 中分類必須チェック
            If IsDBNull(drRow(2)) OrElse drRow(2).ToString() = "" Then
                MsgBox("未入力の中分類があるため登録できません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' 小分類必須チェック
            If IsDBNull(drRow(3)) OrElse drRow(3).ToString() = "" Then
                MsgBox("未入力の小分類があるため登録できません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' 科目名称必須チェック
            If IsDBNull(drRow(5)) OrElse drRow(5).ToString() = "" Then
                MsgBox("未入力の科目名があるため登録できません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

        Next

        ' 行を取得して１行ずつ処理
        For Each foreRow In dt.Select("UPD_MODE <> " & Enum_UPD_MODE.Defult, "UPD_MODE")
            勘定科目登録(foreRow, mdicUpdID)
        Next

        ' Reloading after the writes rebuilds the code dictionaries and the grid from the stored
        ' data.
        Init勘定科目()

    End Sub
    ''' <summary>
    ''' Checked hides the ID column and unchecked shows it. Init勘定科目 applies the same rule at every
    ''' reload.
    ''' </summary>
    Private Sub chkVisble_CheckedChanged(sender As Object, e As System.EventArgs) Handles chkVisble.CheckedChanged
        Dim col As DataGridViewColumn
        For Each col In dgv勘定科目.Columns

            If chkVisble.Checked = True Then
                If col.Name = GridName.COL_ID Then
                    col.Visible = False
                End If
            Else
                If col.Name = GridName.COL_ID Then
                    col.Visible = True
                End If
            End If
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Five dictionaries are built first, from queries that read ID prefixes. The display table is
    ''' bound after them. Every call replaces all dictionaries, so codes assigned in the session are
    ''' forgotten.
    ''' </summary>
    Private Sub Init勘定科目()
        Try

            Dim cmd As OleDb.OleDbCommand

            ' Distinct works on the pair of name and first digit, so one major name used with two
            ' first digits returns two rows. ContainsKey then keeps the first of them in ORDER BY,
            ' which is the lowest code.
            cmd = New OleDb.OleDbCommand("SELECT  Distinct 大分類, LEFT(勘定科目ID, 1)   FROM M_勘定科目 ORDER BY  LEFT (勘定科目ID, 1)", cn)
            Dim damr As New OleDb.OleDbDataAdapter(cmd)
            Dim dsData As New DataTable

            '読込
            damr.Fill(dsData)

            mdicMajor = New Dictionary(Of String, String)
            ' データを１行ずづ処理する
            For Each row As DataRow In dsData.Rows

                ' CODEをキーにしてセットする
                If Not mdicMajor.ContainsKey(row(0).ToString()) Then
                    ' Here row(0) is the name and row(1) is the one-digit code, so a name such as
                    ' "A" maps to a code such as "1".
                    mdicMajor.Add(row(0).ToString(), row(1).ToString())
                End If
            Next

            '中分類データ取得
            cmd = New OleDb.OleDbCommand("SELECT  Distinct 大分類 + '-' + 中分類, LEFT (勘定科目ID, 2)   FROM M_勘定科目 ORDER BY  LEFT (勘定科目ID, 2)", cn)
            damr = New OleDb.OleDbDataAdapter(cmd)
            dsData = New DataTable

            '読込
            damr.Fill(dsData)

            ' Keys join names with a hyphen, so "A-B" maps to a two-digit prefix such as "12".
            ' CellValueChanged builds its lookup keys in the same form.
            mdicSub = New Dictionary(Of String, String)
            '中分類
            For Each row As DataRow In dsData.Rows

                ' CODEをキーにしてセットする
                If Not mdicSub.ContainsKey(row(0).ToString()) Then
                    mdicSub.Add(row(0).ToString(), row(1).ToString())
                End If
            Next


            '小分類データ取得
            cmd = New OleDb.OleDbCommand("SELECT  Distinct 大分類 + '-' + 中分類 + '-' + 小分類, LEFT (勘定科目ID, 3)   FROM M_勘定科目 ORDER BY  LEFT (勘定科目ID, 3)", cn)
            damr = New OleDb.OleDbDataAdapter(cmd)
            dsData = New DataTable

            '読込
            damr.Fill(dsData)

            mdicSubSub = New Dictionary(Of String, String)
            ' データを１行ずづ処理する
            For Each row As DataRow In dsData.Rows

                ' CODEをキーにしてセットする
                If Not mdicSubSub.ContainsKey(row(0).ToString()) Then
                    mdicSubSub.Add(row(0).ToString(), row(1).ToString())
                End If
            Next

            '分類内の科目最大値を取得
            cmd = New OleDb.OleDbCommand("SELECT LEFT (勘定科目ID, 2), MAX(LEFT(勘定科目ID, 3))   FROM M_勘定科目 GROUP BY LEFT (勘定科目ID, 2) ", cn)
            damr = New OleDb.OleDbDataAdapter(cmd)
            dsData = New DataTable

            '読込
            damr.Fill(dsData)

            ' Each two-digit prefix maps to its highest three-digit prefix. For example, IDs 1110,
            ' 1120 and 1135 give "11" → "113", which CellValueChanged uses as the starting point
            ' for a new minor code.
            mdicSubSubMax = New Dictionary(Of String, String)
            ' データを１行ずづ処理する
            For Each row As DataRow In dsData.Rows

                ' CODEをキーにしてセットする
                If Not mdicSubSubMax.ContainsKey(row(0).ToString()) Then
                    mdicSubSubMax.Add(row(0).ToString(), row(1).ToString())
                End If
            Next


            '科目名データ取得
            cmd = New OleDb.OleDbCommand("SELECT  Distinct 大分類 + '-' + 中分類 + '-' + 小分類 + '-' + 科目名称, 勘定科目ID  FROM M_勘定科目 ORDER BY 勘定科目ID", cn)
            damr = New OleDb.OleDbDataAdapter(cmd)
            dsData = New DataTable

            '読込
            damr.Fill(dsData)

            ' The full path with the name maps to the full ID, so an edit that brings back an
            ' existing path and name reuses that ID.
            mdicID = New Dictionary(Of String, String)
            ' データを１行ずづ処理する
            For Each row As DataRow In dsData.Rows

                ' CODEをキーにしてセットする
                If Not mdicID.ContainsKey(row(0).ToString()) Then
                    mdicID.Add(row(0).ToString(), row(1).ToString())
                End If
            Next

            ' データ取得#1
            cmd = New OleDb.OleDbCommand("SELECT IIF(貸借='1', '借方', '貸方') AS 貸借, 大分類, 中分類, 小分類, 勘定科目ID, 科目名称, 補助科目有無, 集計可否, 非表示, 入力可否  FROM M_勘定科目 ORDER BY 勘定科目ID", cn)

            ' The display query turns 貸借 '1' into 借方 and any other value into 貸方, and its column
            ' order defines GridColId.
            damr = New OleDb.OleDbDataAdapter(cmd)
            dsData = New DataTable

            '更新区分列作成

            ' Column のオブジェクトを作成
            Dim newColumn As DataColumn = New DataColumn()

            ' The column is added after Fill, so it lands at index 10. Its DefaultValue fills the
            ' already loaded rows with Defult, and it also fills any rows added later, such as
            ' copies.
            With newColumn

                ' 列名の設定
                .ColumnName = GridName.COL_UPDATE
                ' 列のデータ型を設定
                .DataType = GetType(Int32)
                ' 更新区分のデフォルト値設定
                .DefaultValue = Enum_UPD_MODE.Defult
            End With

            '読込
            damr.Fill(dsData)

            ' 作成した列をDataTable に追加
            dsData.Columns.Add(newColumn)

            ' Binding raises no CellValueChanged, so freshly loaded rows stay unmarked.
            dgv勘定科目.DataSource = dsData

            ' グリッド体裁調整
            Dim col As DataGridViewColumn
            For Each col In dgv勘定科目.Columns

                ' Disabling sorting keeps grid row indices equal to DataTable row indices.
                ' btnDel_Click, CellValueChanged and the merge display all index the table by grid
                ' row.
                col.SortMode = DataGridViewColumnSortMode.NotSortable

                ' 更新区分は非表示
                If col.Name = GridName.COL_UPDATE Then
                    col.Visible = False
                End If

                ' ID列は非表示
                If chkVisble.Checked = True Then
                    If col.Name = GridName.COL_ID Then
                        col.Visible = False
                    End If
                End If

                Select Case col.Name

                    Case GridName.COL_PL
                        col.Width = 50

                    Case GridName.COL_MAJOR
                        col.Width = 50

                    Case GridName.COL_SUB
                        col.Width = 100

                    Case GridName.COL_SUBSUB
                        col.Width = 100

                End Select
            Next

            ' A fresh load has no pending changes, so commit is disabled until an edit, copy or
            ' delete enables it.
            btnCommit.Enabled = False
            btnCopy.Enabled = True
            btnDel.Enabled = True

            ' 更新対象Dicttionaryの初期化
            mdicUpdID = New Dictionary(Of String, String)

        Catch ex As Exception
            ' If a step throws, the dictionaries built before it have already been replaced, while
            ' the grid keeps whatever table it had.
            MsgBox("画面の初期化に失敗しました。" & vbCrLf & "再読み込みボタンを押下するか、画面を開き直してください。", MsgBoxStyle.Information)
        End Try


    End Sub

    Private Sub dgv勘定科目_CellValueChanged(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv勘定科目.CellValueChanged
        ' This guard stops the ID write-back further down from being handled as a user edit.
        If mblnID書込中 Then Exit Sub

        ' 行を編集中ＢＧカラー
        dgv勘定科目.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Cyan

        Dim dt As DataTable = dgv勘定科目.DataSource

        ' Rows marked Insert keep that mark, and any other edited row becomes Update before the
        ' completeness checks run.
        If dt.Rows(e.RowIndex).Item(GridColId.COL_UPDATE) <> Enum_UPD_MODE.Insert Then
            ' 更新区分が（更新）をセット
            dt.Rows(e.RowIndex).Item(GridColId.COL_UPDATE) = Enum_UPD_MODE.Update
        End If

        ' 大分類必須チェック
        If Not IsDBNull(dt.Rows(e.RowIndex)(1)) Then
            ' An incomplete row leaves the handler already marked but with its ID unchanged.
            If dt.Rows(e.RowIndex)(1).ToString() = "" Then
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' 中分類必須チェック
        If Not IsDBNull(dt.Rows(e.RowIndex)(2)) Then
            If dt.Rows(e.RowIndex)(2).ToString() = "" Then
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' 小分類必須チェック
        If Not IsDBNull(dt.Rows(e.RowIndex)(3)) Then
            If dt.Rows(e.RowIndex)(3).ToString() = "" Then
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' 科目名称必須チェック
        If Not IsDBNull(dt.Rows(e.RowIndex)(5)) Then
            If dt.Rows(e.RowIndex)(5).ToString() = "" Then
                Exit Sub
            End If
        Else
            Exit Sub
        End If

        ' 更新区分が新規・更新以外場合、コードの自動入力をスキップする
        If dt.Rows(e.RowIndex).Item(GridColId.COL_UPDATE) = Enum_UPD_MODE.Insert _
            OrElse (dt.Rows(e.RowIndex).Item(GridColId.COL_UPDATE) = Enum_UPD_MODE.Update AndAlso e.ColumnIndex <> GridColId.COL_NAME) _
            Then

            '----------------------------------- 大分類コード 取得
            Dim loopMajor As Integer = 1

            ' 既登録の場合取得
            Dim ApplyValue As String = ""
            ' This block is reached for Insert rows, and for Update rows when the edited column is
            ' not the account name. A name-only edit on an existing row keeps its ID and falls
            ' through to the ElseIf below.
            If mdicMajor.ContainsKey(dgv勘定科目(GridColId.COL_MAJOR, e.RowIndex).Value) Then

                ApplyValue = mdicMajor(dgv勘定科目(GridColId.COL_MAJOR, e.RowIndex).Value)
                loopMajor = CInt(ApplyValue)

            Else
                ' 空の分類コードを取得
                While mdicMajor.ContainsValue(loopMajor.ToString())

                    ' The search takes the first unused digit from 1 to 9. For example, with 1, 2
                    ' and 3 in use it picks 4. When all nine are taken the value reaches 10, and
                    ' the handler exits without changing the ID.
                    loopMajor = loopMajor + 1
                    If loopMajor > 9 Then
                        MsgBox("登録可能な大分類の件数を超過しました。" & vbCrLf & "分類を変更するか整理してください。")
                        Exit Sub
                    End If

                End While
                ApplyValue = loopMajor.ToString()

            End If


            '----------------------------中分類コード 取得
            Dim loopSub As Integer

            ' 登録済みか否か判定
            If mdicSub.ContainsKey(dgv勘定科目(GridColId.COL_MAJOR, e.RowIndex).Value & "-" & dgv勘定科目(GridColId.COL_SUB, e.RowIndex).Value) Then

                ' 登録済みの場合
                ApplyValue = mdicSub(dgv勘定科目(GridColId.COL_MAJOR, e.RowIndex).Value & "-" & dgv勘定科目(GridColId.COL_SUB, e.RowIndex).Value)
                ' An existing major-middle pair reuses its stored two-digit code.
                loopSub = CInt(ApplyValue)

            Else
                ' 空の分類コードを取得

                loopSub = loopMajor * 10
                ' Candidates start at major×10, for example 20 for major 2, and count up until a
                ' code is unused. Stepping from 29 to 30 changes the first digit to "3", which no
                ' longer matches "2", so the handler exits.
                While mdicSub.ContainsValue(loopSub.ToString())
                    loopSub = loopSub + 1

                    If loopSub Mod 10 = 0 Then
                        If Strings.Left(loopSub, 1) <> loopMajor.ToString() Then
                            MsgBox("登録可能な中分類の件数を超過しました。" & vbCrLf & "分類を変更するか整理してください。")
                            Exit Sub
                        End If
                    End If

                End While
                ApplyValue = loopSub.ToString()

            End If


            '----------------------------小分類コード 取得
            Dim loopSubSub As Integer

            ' 登録済みか否か判定
            If mdicSubSub.ContainsKey(dgv勘定科目(GridColId.COL_MAJOR, e.RowIndex).Value _
                & "-" & dgv勘定科目(GridColId.COL_SUB, e.RowIndex).Value _
                & "-" & dgv勘定科目(GridColId.COL_SUBSUB, e.RowIndex).Value) Then

                ' 登録済みの場合
                ApplyValue = mdicSubSub(dgv勘定科目(GridColId.COL_MAJOR, e.RowIndex).Value _
                    & "-" & dgv勘定科目(GridColId.COL_SUB, e.RowIndex).Value _
                    & "-" & dgv勘定科目(GridColId.COL_SUBSUB, e.RowIndex).Value)
                loopSubSub = CInt(ApplyValue)

            Else
                ' 空の分類コードを取得

                If mdicSubSubMax.ContainsKey(ApplyValue) Then
                    ' At this point ApplyValue still holds the two-digit middle code. The
                    ' string-plus-number addition is numeric, so a maximum of "213" gives 214,
                    ' while "219" gives 220, which ends in 0 and stops the handler.
                    loopSubSub = CInt(mdicSubSubMax(ApplyValue) + 1)
                    If loopSubSub Mod 10 = 0 Then
                        MsgBox("登録可能な小分類の件数を超過しました。" & vbCrLf & "分類を変更するか整理してください。")
                        Exit Sub
                    End If
                Else
                    ' A middle code that has no minors yet starts its minor codes at loopSub×10.
                    loopSubSub = loopSub * 10
                End If

                ' Candidates that some other minor already uses anywhere are skipped. Leaving the
                ' middle code's range of ten, for example 219→220 under 21, stops the handler.
                While mdicSubSub.ContainsValue(loopSubSub.ToString())
                    loopSubSub = loopSubSub + 1
                    If loopSubSub Mod 10 = 0 Then
                        If Strings.Left(loopSubSub, 2) <> loopSub.ToString() Then
                            MsgBox("登録可能な小分類の件数を超過しました。" & vbCrLf & "分類を変更するか整理してください。")
                            Exit Sub
                        End If
                    End If
                End While
                ApplyValue = loopSubSub.ToString()

            End If

            '----------------------------科目コード 取得
            Dim loopID As Integer
            ' Including the name in the key means that the same path and name always resolve to
            ' the same ID.
            Dim strIDKey As String = dgv勘定科目(GridColId.COL_MAJOR, e.RowIndex).Value _
                & "-" & dgv勘定科目(GridColId.COL_SUB, e.RowIndex).Value _
                & "-" & dgv勘定科目(GridColId.COL_SUBSUB, e.RowIndex).Value _
                & "-" & dgv勘定科目(GridColId.COL_NAME, e.RowIndex).Value

            ' 登録済みか否か判定
            If mdicID.ContainsKey(strIDKey) Then

                ' 登録済みの場合
                ApplyValue = mdicID(strIDKey)
                loopID = CInt(ApplyValue)

            Else
                ' 空の分類コードを取得

                loopID = loopSubSub * 10
                ' This is the same search at the fourth digit. Under minor 213 the candidates run
                ' from 2130 to 2139, and reaching 2140 stops the handler.
                While mdicID.ContainsValue(loopID.ToString())
                    loopID = loopID + 1

                    ' 分類内登録可能件数超過チェック
                    If loopID Mod 10 = 0 Then
                        ' 小分類内の科目コードを使い切った場合エラー
                        If Strings.Left(loopID, 3) <> loopSubSub.ToString() Then
                            MsgBox("同一分類内で登録可能な科目件数を超過しました。" & vbCrLf & "分類を変更するか整理してください。")
                            Exit Sub
                        End If

                    End If

                End While
                ApplyValue = loopID.ToString()
                ' Recording the new ID stops a later edit in the same session from giving it to
                ' another path, until Init勘定科目 clears the dictionary.
                mdicID.Add(strIDKey, ApplyValue)

            End If

            ' 編集により変更された科目コードをUPDATE対象リストに追加
            If dt.Rows(e.RowIndex).Item(GridColId.COL_UPDATE) = Enum_UPD_MODE.Update Then

                ' mdicUpdID maps the current ID to the stored original. If an ID of 1110 changes
                ' to 1120, the entry is 1120→1110. A second change to 1130 moves the entry so that
                ' it becomes 1130→1110.
                If mdicUpdID.ContainsKey(dgv勘定科目(GridColId.COL_ID, e.RowIndex).Value) Then

                    Dim strUpdate As String
                    strUpdate = mdicUpdID(dgv勘定科目(GridColId.COL_ID, e.RowIndex).Value)

                    mdicUpdID.Remove(dgv勘定科目(GridColId.COL_ID, e.RowIndex).Value)
                    mdicUpdID.Add(ApplyValue, strUpdate)

                Else
                    ' 未登録の場合、元の科目コードと紐付けて追加
                    mdicUpdID.Add(ApplyValue, dgv勘定科目(GridColId.COL_ID, e.RowIndex).Value)
                End If
            End If

            ' Mono raises CellValueChanged again for an equal value (.NET does not), so the
            ' events these two calls raise are not handled again.
            mblnID書込中 = True
            dgv勘定科目(GridColId.COL_ID, e.RowIndex).Value = ApplyValue

            ' EndEdit commits the written ID into the bound DataTable while the flag is still set.
            dgv勘定科目.EndEdit()
            mblnID書込中 = False
        ElseIf Not mdicUpdID.ContainsKey(dgv勘定科目(GridColId.COL_ID, e.RowIndex).Value) Then
            ' 科目名称のみの変更は科目コードそのままでUPDATE対象リストに追加
            mdicUpdID.Add(dgv勘定科目(GridColId.COL_ID, e.RowIndex).Value, dgv勘定科目(GridColId.COL_ID, e.RowIndex).Value)
        End If

        ' The early exits above return before this line, so an incomplete row does not enable
        ' commit.
        btnCommit.Enabled = True
    End Sub

#Region "セル結合"
    ''' <summary>
    ''' Only the four classification columns are handled, and never the first row, since it has no
    ''' row above it. A value equal to the one above is drawn white, except in the first visible
    ''' row, where it shows in black so the group label stays readable after scrolling.
    ''' </summary>
    Private Sub dgv勘定科目_CellFormatting(sender As Object, e As System.Windows.Forms.DataGridViewCellFormattingEventArgs) Handles dgv勘定科目.CellFormatting

        ' 1行目は除く
        If e.RowIndex <= 0 Then
            Exit Sub
        End If

        If dgv勘定科目.Columns(e.ColumnIndex).Name <> GridName.COL_PL _
            AndAlso Not dgv勘定科目.Columns(e.ColumnIndex).Name = GridName.COL_MAJOR _
            AndAlso Not dgv勘定科目.Columns(e.ColumnIndex).Name = GridName.COL_SUB _
            AndAlso Not dgv勘定科目.Columns(e.ColumnIndex).Name = GridName.COL_SUBSUB _
            AndAlso e.RowIndex <> -1 Then

            Exit Sub
        End If

        If IsTheSameColValue(e.ColumnIndex, e.RowIndex) Then
            If e.RowIndex = dgv勘定科目.FirstDisplayedScrollingRowIndex Then
                ' 上にスクロールしてきて、セル結合部を消してしまう場合
                e.CellStyle.ForeColor = Color.Black

            Else
                ' 上のセルと同じ値の時は、文字列を表示しない
                ' 見かけ上、文字列を表示しないように前景色を背景色と同じにしておく
                e.CellStyle.ForeColor = Color.White

            End If
            ' Setting FormattingApplied keeps the grid from reformatting the value after the color
            ' change.
            e.FormattingApplied = True
        End If
    End Sub

    ''' <summary>
    ''' Bottom borders are removed for every cell. Top borders are restored for non-classification
    ''' columns and for cells that start a new value, so a run of equal classification cells shows
    ''' no lines between them.
    ''' </summary>
    Private Sub dgv勘定科目_CellPainting(sender As Object, e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles dgv勘定科目.CellPainting
        ' Column index -1 is the row header, which this handler does not restyle.
        If e.ColumnIndex < 0 Then Exit Sub
        'セルの下寄係線を消す
        e.AdvancedBorderStyle.Bottom = DataGridViewAdvancedCellBorderStyle.None

        If dgv勘定科目.Columns(e.ColumnIndex).Name <> GridName.COL_PL _
            AndAlso dgv勘定科目.Columns(e.ColumnIndex).Name <> GridName.COL_MAJOR _
            AndAlso dgv勘定科目.Columns(e.ColumnIndex).Name <> GridName.COL_SUB _
            AndAlso dgv勘定科目.Columns(e.ColumnIndex).Name <> GridName.COL_SUBSUB Then

            '上寄せ線を設定し直す
            e.AdvancedBorderStyle.Top = dgv勘定科目.AdvancedCellBorderStyle.Top
            Exit Sub

        End If

        '1行目を除き、上と同じ値の場合は上寄係線を消す
        If e.RowIndex >= 1 AndAlso _
            IsTheSameColValue(e.ColumnIndex, e.RowIndex) Then

            e.AdvancedBorderStyle.Top = DataGridViewAdvancedCellBorderStyle.None
        Else
            '上寄せ線を設定し直す
            e.AdvancedBorderStyle.Top = dgv勘定科目.AdvancedCellBorderStyle.Top
        End If
    End Sub

    ''' <summary>
    ''' The first-visible-row rule in CellFormatting depends on the scroll position. Without a full
    ''' repaint the new top cell could stay white.
    ''' </summary>
    Private Sub dgv勘定科目_Scroll(sender As Object, e As System.Windows.Forms.ScrollEventArgs) Handles dgv勘定科目.Scroll
        '再描画
        dgv勘定科目.Invalidate()
    End Sub

    ''' <summary>
    ''' Callers pass row 1 or higher, because row - 1 must exist. If either cell holds DBNull the
    ''' result is False, so empty cells never merge. Values are compared as strings.
    ''' </summary>
    Private Function IsTheSameColValue(ByVal column As Integer, ByVal row As Integer) As Boolean
        Dim curCell As DataGridViewCell = dgv勘定科目(column, row)
        Dim aboveCell As DataGridViewCell = dgv勘定科目( _
                column, row - 1)

        'いずれかのセルが null なら、False を返す
        If IsDBNull(curCell.Value) Or IsDBNull(aboveCell.Value) Then Return False

        '値が同じか調べる
        If curCell.Value.ToString() = aboveCell.Value.ToString() Then
            Return True
        Else
            Return False
        End If
    End Function
#End Region

End Class
