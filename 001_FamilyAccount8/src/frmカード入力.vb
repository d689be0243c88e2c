' Drives a card-purchase entry form. It picks a card sub-account, lists that account's vouchers
' for the chosen month, and records new or edited purchases through カード購入追加. Selecting a grid row,
' or clicking its 訂正/複写 cells, fills the input controls from a 伝票. 登録ボタン.Tag carries the voucher
' ID being corrected, or -1 for a new entry. _yokinKamokuID is the current card account that the
' query, save and counterpart logic all share. Option Compare Text makes every string comparison
' below case-insensitive, including the ID matches and the shortcut-label matching.
Option Compare Text

Public Class frmカード入力
    Dim _yokinKamokuID As String = "210001"                   '口座が変わっても参照できるようにクラス変数に
    ''' <summary>
    ''' The loop counters are class-level, so DataBind and 登録ボタン_Click share them. 登録ボタン_Click calls
    ''' DataBind before its own loop, so each loop starts from a fresh value.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer
    ''' <summary>
    ''' Holds the month of the last grid load, so 日付ピッカー_ValueChanged reloads only when the month
    ''' actually changes.
    ''' </summary>
    Dim old_month As Integer

    ''' <summary>
    ''' Confines every date picker to the settings year, then binds the sub-account combo. Binding
    ''' it can run combo補助科目_SelectedIndexChanged, which switches _yokinKamokuID and reloads. Next
    ''' it sets the entry date and old_month, loads the combos and the grid, and fills the shortcut
    ''' grid last.
    ''' </summary>
    Private Sub 普通預金入力_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load  '「Handles MyBase.Load」を追加⇒ロードイベント

        Dim cmd As OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter

        '日付コントロールの初期値を設定-20150916
        DateTimePicker1.MaxDate = New Date(My.Settings.INT_KIJYUN_NEN, 12, 31)
        ' MinDate is set after MaxDate, so the picker never holds MinDate above MaxDate.
        DateTimePicker1.MinDate = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        DateTimePicker1.Value = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)

        DateTimePicker2.MaxDate = New Date(My.Settings.INT_KIJYUN_NEN, 12, 31)
        DateTimePicker2.MinDate = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        DateTimePicker2.Value = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)

        DateTimePicker3.MaxDate = New Date(My.Settings.INT_KIJYUN_NEN, 12, 31)
        DateTimePicker3.MinDate = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        DateTimePicker3.Value = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)

        '入力時日付－20150918
        日付ピッカー.MaxDate = New Date(My.Settings.INT_KIJYUN_NEN, 12, 31)
        日付ピッカー.MinDate = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        日付ピッカー.Value = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        ' Defaults the entry date to today only when the settings year is the current year,
        ' because today would otherwise fall outside the picker's range.
        If mdl基本モジュール.設定年 = Today.Year Then 日付ピッカー.Value = Today
        日付ピッカー.MinDate = New Date(設定年, Get設定月(), 1)
        '入力時日付－20150918


        cmd = New OleDb.OleDbCommand("SELECT M_勘定科目.勘定科目ID & M_補助科目.補助科目ID AS 科目ID," & _
                                     "M_補助科目.補助科目名 AS 名称  " & _
                                     " FROM M_勘定科目,M_補助科目 " & _
                                     " WHERE M_勘定科目.勘定科目ID = M_補助科目.勘定科目ID" & _
                                     " AND M_勘定科目.勘定科目ID='2100'" & _
                                     " AND M_補助科目.補助科目ID <> '00'" & _
                                     " AND M_補助科目.入力可否=0" & _
                                   "   AND M_補助科目.ユーザID = @ユーザID", cn)
        ' The query above lists the user's enterable sub-accounts, with each ID formed as 勘定科目ID &
        ' 補助科目ID. Sub-account '00' is excluded.
        cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        da = New OleDb.OleDbDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)
        combo補助科目.DisplayMember = "名称"
        combo補助科目.ValueMember = "科目ID"
        combo補助科目.DataSource = dt
        ' Selects the account held in _yokinKamokuID, so the initial value must equal one of the
        ' 科目ID strings returned by the query.
        combo補助科目.SelectedValue = _yokinKamokuID

        If mdl基本モジュール.設定年 = Today.Year Then 日付ピッカー.Value = Today
        日付ピッカー.Focus()
        ' Records the starting month, so the first ValueChanged compares against the month
        ' actually shown.
        old_month = 日付ピッカー.Value.Month

        '入力時日付－20151201
        日付ピッカー.MinDate = New Date(設定年, Get設定月(), 1)
        '入力時日付－20151201

        'コンボボックスの読み込み
        科目選択コンボ.DataBind("")
        摘要コンボ.DataBind(-1)

        '画面に表示するデータのセット
        DataBind()
        SetdgvOmonaKamoku()
    End Sub

    ''' <summary>
    ''' Reloads dgv1 from Q_科目日別明細 for the month in 日付ピッカー, newest first and higher balance first
    ''' within a day. Only the month is filtered; the year comes from the pickers being confined to
    ''' the settings year. Each row gets the literal texts for the three action columns, and each
    ''' Rows.Add raises dgv1_RowsAdded, which may blank them.
    ''' </summary>
    Public Sub DataBind()
        'データのセット
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM Q_科目日別明細 WHERE MONTH(日付)=@月 ORDER BY 日付 DESC, 残高 DESC", cn)

        cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("@科目ID", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("@月", OleDb.OleDbType.Integer)


        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        cmd.Parameters("@科目ID").Value = _yokinKamokuID
        cmd.Parameters("@月").Value = 日付ピッカー.Value.Month

        Dim da As New OleDb.OleDbDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)

        'データグリッドビューの表示
        dgv1.Rows.Clear()
        ' Rows.Clear first, so repeated calls never append duplicates.
        For i = 0 To dt.Rows.Count - 1
            dgv1.Rows.Add(dt.Rows(i)("伝票ID"), dt.Rows(i)("日付"), dt.Rows(i)("内容"), dt.Rows(i)("相手科目"), dt.Rows(i)("増"), dt.Rows(i)("減"), dt.Rows(i)("残高"), "訂正", "複写", "削除")
        Next
    End Sub

    ''' <summary>
    ''' Enables registration only when every input is usable. AndAlso short-circuits, so CLng runs
    ''' only after IsNumeric succeeds. Example: "abc" fails IsNumeric, "0" fails the &gt; 0 test,
    ''' and "1500" with a category and a sub-account selected enables the button.
    ''' </summary>
    Private Sub 登録ボタン可否変更(ByVal sender As Object, ByVal e As System.EventArgs) Handles 日付ピッカー.Leave, 科目選択コンボ.SelectedIndexChanged, 金額テキスト.TextChanged

        If IsDate(日付ピッカー.Value) AndAlso 金額テキスト.TextLength > 0 AndAlso _
        IsNumeric(金額テキスト.Text) AndAlso CLng(金額テキスト.Text) > 0 AndAlso _
        科目選択コンボ.SelectedIndex > -1 AndAlso 0 <= combo補助科目.SelectedIndex Then

            登録ボタン.Enabled = True
        Else
            登録ボタン.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves through カード購入追加, then reloads and highlights the saved voucher. Tag -1 means a new
    ''' voucher; any other Tag is the ID set by a correction click. The description ID falls back to
    ''' -1 when the text was typed rather than picked.
    ''' </summary>
    Private Sub 登録ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 登録ボタン.Click
        Dim 戻り値 As Integer

        戻り値 = カード購入追加(日付ピッカー.Value, CLng(金額テキスト.Text), 科目選択コンボ.SelectedValue, 摘要コンボ.Text, _yokinKamokuID, _
                       登録ボタン.Tag, IIf(摘要コンボ.SelectedIndex > -1, 摘要コンボ.SelectedValue, -1))

        DataBind()

        ' Clears the selection the grid gives its first row after reloading, so only the saved
        ' voucher ends up highlighted.
        dgv1(1, 0).Selected = False

        '戻り値と一致する伝票IDを検索して範囲を選択する
        For i = 0 To dgv1.Rows.Count - 1
            ' Matches the returned voucher ID against column 0, which DataBind fills with 伝票ID.
            If dgv1(0, i).Value = 戻り値 Then
                ' With the ten columns DataBind fills, Count - 4 is 6, so cells 1 to 6 are
                ' selected. This skips the ID column and the three action columns.
                For j = 1 To dgv1.Columns.Count - 4
                    dgv1.Rows(i).Cells(j).Selected = True
                Next
            End If
        Next

        入力クリア()

        摘要コンボ.DataBind(-1)
    End Sub

    ''' <summary>
    ''' Returns the form to new-entry mode. Tag -1 makes the next save create a voucher, and the
    ''' button stays disabled until 登録ボタン可否変更 passes again.
    ''' </summary>
    Private Sub 入力クリア()
        金額テキスト.Text = 0
        科目選択コンボ.SelectedIndex = -1 ' a bound combo that stood on a row is back on row 0 after one -1 under Mono
        科目選択コンボ.SelectedIndex = -1
        摘要コンボ.Text = ""
        登録ボタン.Enabled = False
        登録ボタン.Tag = -1
    End Sub

    Private Sub クリアボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles クリアボタン.Click
        入力クリア()
    End Sub

    ''' <summary>
    ''' Reloads only on a month change. Moving from the 10th to the 25th of March keeps the grid,
    ''' while moving from 31 March to 1 April reloads it.
    ''' </summary>
    Private Sub 日付ピッカー_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 日付ピッカー.ValueChanged
        If old_month <> 日付ピッカー.Value.Month Then
            DataBind()
            old_month = 日付ピッカー.Value.Month
        End If

    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted fires only on a user pick, not when code sets SelectedValue, so
    ''' filling from a voucher does not rebind descriptions. Descriptions are rebound only while
    ''' 摘要コンボ is empty, so a typed description is kept.
    ''' </summary>
    Private Sub 科目選択コンボ_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles 科目選択コンボ.SelectionChangeCommitted
        If 科目選択コンボ.SelectedIndex Mod 100000 > 0 And 摘要コンボ.Text = "" Then
            摘要コンボ.DataBind(科目選択コンボ.SelectedValue)
        End If
    End Sub

    ''' <summary>
    ''' Columns 7 to 9 hold the action texts. Blank action cells, which dgv1_RowsAdded blanks, are
    ''' ignored. BlnDgvclick is raised for the duration so 科目選択コンボ can skip its own selection
    ''' handling while values are set from code.
    ''' </summary>
    Private Sub dgv1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellClick
        '行が未確定の場合は何もしない
        If e.RowIndex < 0 Then Exit Sub

        '空データの場合は何もしない
        If e.ColumnIndex >= 7 And e.ColumnIndex <= 9 AndAlso dgv1(e.ColumnIndex, e.RowIndex).Value = "" Then Exit Sub

        'コンボボックスの選択イベント(科目選択コンボのSelectedIndexChanged)を無効にする
        科目選択コンボ.BlnDgvclick = True

        Select Case e.ColumnIndex
            ' Correction: loads the voucher and keeps its ID in Tag, so the next save overwrites
            ' that voucher.
            Case 7
                '訂正クリック
                Dim l_denpyou As New 伝票(dgv1(0, e.RowIndex).Value)
                Dim l_karikanjyou As String = ""
                Dim l_kasikanjyou As String = ""

                ' Side IDs are built the same way as the sub-account IDs (勘定科目ID & 補助科目ID), so
                ' they compare directly with _yokinKamokuID.
                l_karikanjyou = l_denpyou.借方勘定科目ID & l_denpyou.借方補助科目ID
                l_kasikanjyou = l_denpyou.貸方勘定科目ID & l_denpyou.貸方補助科目ID
                日付ピッカー.Value = l_denpyou.日付
                金額テキスト.Text = l_denpyou.金額
                科目選択コンボ.SelectedValue = IIf(l_karikanjyou = _yokinKamokuID, _
                                             l_kasikanjyou, l_karikanjyou)
                摘要コンボ.Text = l_denpyou.摘要

                登録ボタン.Tag = dgv1(0, e.RowIndex).Value

                登録ボタン可否変更(sender, New System.EventArgs)

            ' Copy: fills the inputs exactly like a correction, but sets Tag to -1, so saving
            ' creates a new voucher.
            Case 8
                '複写クリック
                Dim l_denpyou As New 伝票(dgv1(0, e.RowIndex).Value)
                Dim l_karikanjyou As String = ""
                Dim l_kasikanjyou As String = ""

                l_karikanjyou = l_denpyou.借方勘定科目ID & l_denpyou.借方補助科目ID
                l_kasikanjyou = l_denpyou.貸方勘定科目ID & l_denpyou.貸方補助科目ID
                日付ピッカー.Value = l_denpyou.日付
                金額テキスト.Text = l_denpyou.金額
                科目選択コンボ.SelectedValue = IIf(l_karikanjyou = _yokinKamokuID, _
                                             l_kasikanjyou, l_karikanjyou)

                摘要コンボ.Text = l_denpyou.摘要
                登録ボタン.Tag = -1

                登録ボタン可否変更(sender, New System.EventArgs)

            ' Delete needs an explicit Yes, then reloads the grid so the removed voucher and the
            ' changed balances disappear.
            Case 9
                '削除クリック

                If MessageBox.Show("選択された情報を削除します。" & vbCrLf _
                                   & "一度削除すると取り消すことは出来ません。" _
                                   & vbCrLf _
                                   & "よろしいですか？", _
                                   "削除の確認", _
                                   MessageBoxButtons.YesNo) = DialogResult.Yes Then
                    Call 伝票削除(CInt(dgv1(0, e.RowIndex).Value), True)
                    DataBind()
                End If
        End Select
        科目選択コンボ.BlnDgvclick = False
    End Sub

    ''' <summary>
    ''' A double-click on any data column (1 to 6) acts like 訂正: it loads the voucher for editing
    ''' with its ID in Tag.
    ''' </summary>
    Private Sub dgv1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellDoubleClick
        '行が未確定の場合は何もしない
        If e.RowIndex < 0 Then Exit Sub

        '空データの場合は何もしない
        If e.ColumnIndex >= 7 And e.ColumnIndex <= 9 AndAlso dgv1(e.ColumnIndex, e.RowIndex).Value = "" Then Exit Sub

        'コンボボックスの選択イベント(科目選択コンボのSelectedIndexChanged)を無効にする
        科目選択コンボ.BlnDgvclick = True

        Select Case e.ColumnIndex
            Case 1, 2, 3, 4, 5, 6
                'ダブルクリック
                Dim l_denpyou As New 伝票(dgv1(0, e.RowIndex).Value)
                Dim l_karikanjyou As String = ""
                Dim l_kasikanjyou As String = ""

                l_karikanjyou = l_denpyou.借方勘定科目ID & l_denpyou.借方補助科目ID
                l_kasikanjyou = l_denpyou.貸方勘定科目ID & l_denpyou.貸方補助科目ID
                日付ピッカー.Value = l_denpyou.日付
                金額テキスト.Text = l_denpyou.金額
                科目選択コンボ.SelectedValue = IIf(l_karikanjyou = _yokinKamokuID, _
                                             l_kasikanjyou, l_karikanjyou)
                摘要コンボ.Text = l_denpyou.摘要
                登録ボタン.Tag = dgv1(0, e.RowIndex).Value

                登録ボタン可否変更(sender, New System.EventArgs)
        End Select

        科目選択コンボ.BlnDgvclick = False
    End Sub

    ''' <summary>
    ''' Switching the sub-account makes it the current card account, rebinds the category combo for
    ''' it and reloads the grid. The inequality test skips the reload when the same value is
    ''' reselected, as when Load sets SelectedValue to the account already held.
    ''' </summary>
    Private Sub combo補助科目_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combo補助科目.SelectedIndexChanged
        If _yokinKamokuID <> combo補助科目.SelectedValue Then
            _yokinKamokuID = combo補助科目.SelectedValue

            科目選択コンボ.DataBind(_yokinKamokuID.ToString)
            DataBind()
        End If
    End Sub

    ''' <summary>
    ''' Rows whose 増 is 0 lose their 訂正 and 複写 texts, so the empty-cell checks in the click handlers
    ''' ignore those cells. 削除 is left intact. Columns.Contains guards against rows added before the
    ''' named column exists.
    ''' </summary>
    Private Sub dgv1_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles dgv1.RowsAdded
        '初期値が入る場合は訂正と複写は無効にする
        If dgv1.Columns.Contains("増") AndAlso dgv1("増", e.RowIndex).Value = 0 Then
            dgv1("訂正", e.RowIndex).Value = ""
            dgv1("訂正", e.RowIndex).ToolTipText = "この行は訂正できません"
            dgv1("複写", e.RowIndex).Value = ""
            dgv1("複写", e.RowIndex).ToolTipText = "この行は複写できません"
        End If
    End Sub

    ''' <summary>
    ''' Opens the daily detail form for the current account and the entry month. When no sub-account
    ''' text is shown, the fixed ID 200000 is used instead. _yokinKamokuID is a String that is
    ''' implicitly converted to Integer here.
    ''' </summary>
    Private Sub cmdMotochou_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdMotochou.Click
        Try
            Dim l_intKamokuId As Integer

            If combo補助科目.Text = Nothing Then
                l_intKamokuId = 200000
            Else
                l_intKamokuId = _yokinKamokuID
            End If

            '科目日別明細のインスタンス(frm科目日別明細)に、科目IDをセット
            frm科目日別明細.Kamoku = l_intKamokuId
            '科目日別明細のインスタンス(frm科目日別明細)に、入力年月をセット
            frm科目日別明細.Month = 日付ピッカー.Value.Month.ToString

            ' An already visible detail form is brought forward and reloaded, because its
            ' properties changed above. Otherwise it is shown as a child of the same MDI parent.
            If frm科目日別明細.Visible Then
                frm科目日別明細.Activate()      '科目日別明細を前に表示
                frm科目日別明細.DataBind()      'データーも再読込する
            Else
                frm科目日別明細.MdiParent = Me.MdiParent
                '科目日別明細を表示
                frm科目日別明細.Show()
            End If

        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, _
                            "家庭決算書", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Each help button opens a PDF from a folder under the document directory, named by a setting.
    ''' Any failure is reported in a message box instead of propagating.
    ''' </summary>
    Private Sub cmdCARDHelp_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdCARDHelp.Click
        Try
            gsubOpenPDFFile("\document\手引き\", My.Settings.TEBIKI_CARD_PDF_FILE_NAME)      'PDFファイルを開く処理
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, _
                            "家庭決算書", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdKamokuHelpBS_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKamokuHelpBS.Click
        Try
            gsubOpenPDFFile("\document\科目一覧\", My.Settings.KAMOKU_PDF_FILE_NAME_BS)      'PDFファイルを開く処理
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, _
                            "家庭決算書", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdKamokuHelpPL_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmdKamokuHelpPL.Click
        Try
            gsubOpenPDFFile("\document\科目一覧\", My.Settings.KAMOKU_PDF_FILE_NAME_PL)      'PDFファイルを開く処理
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, _
                            "家庭決算書", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Turns a clicked shortcut label into a 科目選択コンボ selection. The label is first mapped to its
    ''' combo wording through the shared strings on frm現金入力; labels not listed keep their own text.
    ''' Both 受取利息 and 受取配当 map to the same combo entry.
    ''' </summary>
    Private Sub dgvOmonaKamoku_CellClick(ByVal sender As Object, _
                                         ByVal e As DataGridViewCellEventArgs) _
                                         Handles dgvOmonaKamoku.CellClick
        Dim dt As New DataTable
        Dim cmd As New OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter
        Dim Kamoku As String = ""
        Dim strKamokuName As String = ""
        Dim strNameCombo As String = ""

        'セルの値を取得
        Kamoku = CStr(dgvOmonaKamoku.CurrentCell.Value)
        Select Case Kamoku
            Case frm現金入力.strGrdNenkin
                Kamoku = frm現金入力.strCmbNenkin
            Case frm現金入力.strGrdSyotokuzei
                Kamoku = frm現金入力.strCmbSyotokuzei
            Case frm現金入力.strGrdZyuminzei
                Kamoku = frm現金入力.strCmbZyuminzei
            Case frm現金入力.strGrdSyaho
                Kamoku = frm現金入力.strCmbSyaho
            Case frm現金入力.strGrdSonotazei
                Kamoku = frm現金入力.strCmbSonotazei
            Case frm現金入力.strGrdSyokuryou
                Kamoku = frm現金入力.strCmbSyokuryou
            Case frm現金入力.strGrdTuushin
                Kamoku = frm現金入力.strCmbTuushin
            Case frm現金入力.strGrdKoutuu
                Kamoku = frm現金入力.strCmbKoutuu
            Case frm現金入力.strGrdSuidou
                Kamoku = frm現金入力.strCmbSuidou
            Case frm現金入力.strGrdShinbun
                Kamoku = frm現金入力.strCmbShinbun
            Case frm現金入力.strGrdSyoumou
                Kamoku = frm現金入力.strCmbSyoumou
            Case frm現金入力.strGrdSonotanitizyou
                Kamoku = frm現金入力.strCmbSonotanitizyou
            Case frm現金入力.strGrdGaisyoku
                Kamoku = frm現金入力.strCmbGaisyoku
            Case frm現金入力.strGrdKousai
                Kamoku = frm現金入力.strCmbKousai
            Case frm現金入力.strGrdIryou
                Kamoku = frm現金入力.strCmbIryou
            Case frm現金入力.strGrdRyokou
                Kamoku = frm現金入力.strCmbRyokou
            Case frm現金入力.strGrdKyouiku
                Kamoku = frm現金入力.strCmbKyouiku
            Case frm現金入力.strGrdIhuku
                Kamoku = frm現金入力.strCmbIhuku
            Case frm現金入力.strGrdSonotaseikatu
                Kamoku = frm現金入力.strCmbSonotaseikatu
            Case frm現金入力.strGrdUketoririsoku
                Kamoku = frm現金入力.strCmbUketoririsokuhaitou
            Case frm現金入力.strGrdUketorihaitou
                Kamoku = frm現金入力.strCmbUketoririsokuhaitou
            Case frm現金入力.strGrdYeki
                Kamoku = frm現金入力.strCmbYeki
            Case frm現金入力.strGrdPsyunyu
                Kamoku = frm現金入力.strCmbPsyunyu
            Case frm現金入力.strGrdSonotaTokusyu
                Kamoku = frm現金入力.strCmbSonotaTokusyu
            Case frm現金入力.strGrdZyutakuR
                Kamoku = frm現金入力.strCmbZyutakuR
            Case frm現金入力.strGrdSonotaSrisoku
                Kamoku = frm現金入力.strCmbSonotaSrisoku
            Case frm現金入力.strGrdYson
                Kamoku = frm現金入力.strCmbYson
            Case frm現金入力.strGrdPson
                Kamoku = frm現金入力.strCmbPson
            Case frm現金入力.strGrdSonotaTokuson
                Kamoku = frm現金入力.strCmbSonotaTokuson
        End Select

        '科目名称を得る
        cmd = New OleDb.OleDbCommand("SELECT 表示名称 FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1000,1001,1002,1003))  " & _
                                     "ORDER BY (科目ID < '400000')," & _
                                     "(科目ID >= '500000' AND 科目ID <='509999')," & _
                                     "(科目ID >= '400000' AND 科目ID <='409999')," & _
                                     "(科目ID >= '510000' AND  科目ID <='519999')," & _
                                     "(科目ID >= '410000' AND 科目ID <='419999')," & _
                                     "科目ID,表示順", cn)
        ' The SELECT text above has no ? placeholder, so this parameter has no position to bind
        ' to.
        cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID

        da = New OleDb.OleDbDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)

        ' The matching row's index is applied directly as SelectedIndex, so this query's row order
        ' must line up with the combo's item order. If several rows match, the last one wins. If
        ' none match, the selection is left unchanged.
        For i As Integer = 0 To dt.Rows.Count - 1
            strKamokuName = dt.Rows(i).Item(0).ToString
            If Kamoku = strKamokuName.Trim() Then
                科目選択コンボ.SelectedIndex = i
            End If
        Next

    End Sub

    ''' <summary>
    ''' Fills the shortcut grid with nine labels per row, grouped by category. Clearing CurrentCell
    ''' at the end leaves no cell highlighted, so the first click selects a label explicitly.
    ''' </summary>
    Private Sub SetdgvOmonaKamoku()

        dgvOmonaKamoku.Rows.Add(3)

        dgvOmonaKamoku.Rows(0).Cells(0).Value = frm現金入力.strGrdKyuryo
        dgvOmonaKamoku.Rows(0).Cells(1).Value = frm現金入力.strGrdSyoyo
        dgvOmonaKamoku.Rows(0).Cells(2).Value = frm現金入力.strGrdHukugyo
        dgvOmonaKamoku.Rows(0).Cells(3).Value = frm現金入力.strGrdKazoku
        dgvOmonaKamoku.Rows(0).Cells(4).Value = frm現金入力.strGrdNenkin
        dgvOmonaKamoku.Rows(0).Cells(5).Value = frm現金入力.strGrdSyotokuzei
        dgvOmonaKamoku.Rows(0).Cells(6).Value = frm現金入力.strGrdZyuminzei
        dgvOmonaKamoku.Rows(0).Cells(7).Value = frm現金入力.strGrdSyaho
        dgvOmonaKamoku.Rows(0).Cells(8).Value = frm現金入力.strGrdSonotazei

        dgvOmonaKamoku.Rows(1).Cells(0).Value = frm現金入力.strGrdSyokuryou
        dgvOmonaKamoku.Rows(1).Cells(1).Value = frm現金入力.strGrdTuushin
        dgvOmonaKamoku.Rows(1).Cells(2).Value = frm現金入力.strGrdKoutuu
        dgvOmonaKamoku.Rows(1).Cells(3).Value = frm現金入力.strGrdSuidou
        dgvOmonaKamoku.Rows(1).Cells(4).Value = frm現金入力.strGrdShinbun
        dgvOmonaKamoku.Rows(1).Cells(5).Value = frm現金入力.strGrdSyoumou
        dgvOmonaKamoku.Rows(1).Cells(6).Value = frm現金入力.strGrdSonotanitizyou
        dgvOmonaKamoku.Rows(1).Cells(7).Value = frm現金入力.strGrdGaisyoku
        dgvOmonaKamoku.Rows(1).Cells(8).Value = frm現金入力.strGrdKousai

        dgvOmonaKamoku.Rows(2).Cells(0).Value = frm現金入力.strGrdIryou
        dgvOmonaKamoku.Rows(2).Cells(1).Value = frm現金入力.strGrdRyokou
        dgvOmonaKamoku.Rows(2).Cells(2).Value = frm現金入力.strGrdKyouiku
        dgvOmonaKamoku.Rows(2).Cells(3).Value = frm現金入力.strGrdIhuku
        dgvOmonaKamoku.Rows(2).Cells(4).Value = frm現金入力.strGrdSonotaseikatu
        dgvOmonaKamoku.Rows(2).Cells(5).Value = frm現金入力.strGrdUketoririsoku
        dgvOmonaKamoku.Rows(2).Cells(6).Value = frm現金入力.strGrdUketorihaitou
        dgvOmonaKamoku.Rows(2).Cells(7).Value = frm現金入力.strGrdZyuzoukyuhu
        dgvOmonaKamoku.Rows(2).Cells(8).Value = frm現金入力.strGrdShisanHeki

        dgvOmonaKamoku.Rows(3).Cells(0).Value = frm現金入力.strGrdYeki
        dgvOmonaKamoku.Rows(3).Cells(1).Value = frm現金入力.strGrdPsyunyu
        dgvOmonaKamoku.Rows(3).Cells(2).Value = frm現金入力.strGrdSonotaTokusyu
        dgvOmonaKamoku.Rows(3).Cells(3).Value = frm現金入力.strGrdZyutakuR
        dgvOmonaKamoku.Rows(3).Cells(4).Value = frm現金入力.strGrdSonotaSrisoku
        dgvOmonaKamoku.Rows(3).Cells(5).Value = frm現金入力.strGrdShisanHson
        dgvOmonaKamoku.Rows(3).Cells(6).Value = frm現金入力.strGrdYson
        dgvOmonaKamoku.Rows(3).Cells(7).Value = frm現金入力.strGrdPson
        dgvOmonaKamoku.Rows(3).Cells(8).Value = frm現金入力.strGrdSonotaTokuson

        dgvOmonaKamoku.CurrentCell = Nothing

    End Sub
End Class
