' Records and edits vouchers against one sub-account of account 2020, and lists that sub-account's
' daily movements one month at a time. Load limits the date pickers to the base year, fills the
' sub-account combo and sets up the other controls. Load and every later change end in DataBind,
' which reloads the grid for the current _yokinKamokuID and the month in 日付ピッカー. Grid buttons and
' double-clicks copy a stored 伝票 back into the input fields, where 登録ボタン.Tag carries the voucher
' ID (or -1) to 普通預金追加. Option Compare Text makes every = and <> between strings here, including
' the account-ID and label matches, a case-insensitive text comparison.
Option Compare Text

Public Class frm買掛金未払金入力

    ''' <summary>
    ''' Class-level loop counters shared by DataBind and 登録ボタン_Click, so DataBind must never be
    ''' called inside a loop that is running over i.
    ''' </summary>
    Dim i As Integer
    Dim j As Integer

    ''' <summary>
    ''' Combined account and sub-account ID that the whole form works on: 勘定科目ID '2020' joined with
    ''' 補助科目ID '01' gives "202001"; combo補助科目 replaces it.
    ''' </summary>
    Dim _yokinKamokuID As String = "202001"

    ''' <summary>
    ''' Month last loaded into dgv1, so the grid is reloaded only when the month changes and not on
    ''' every date change.
    ''' </summary>
    Dim old_month As Integer

    ''' <summary>
    ''' Compared with My.Settings.STR_VERSION to switch button captions, the shortcut grid contents
    ''' and the account query used by the shortcut lookup.
    ''' </summary>
    Private Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

    Private Sub 買掛金未払金入力_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Every picker is held to 1 January through 31 December of the base year, so DataBind's
        ' MONTH-only filter always refers to that year.
        DateTimePicker1.MaxDate = New Date(My.Settings.INT_KIJYUN_NEN, 12, 31)
        DateTimePicker1.MinDate = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        DateTimePicker1.Value = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)

        DateTimePicker2.MaxDate = New Date(My.Settings.INT_KIJYUN_NEN, 12, 31)
        DateTimePicker2.MinDate = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        DateTimePicker2.Value = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)

        DateTimePicker3.MaxDate = New Date(My.Settings.INT_KIJYUN_NEN, 12, 31)
        DateTimePicker3.MinDate = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        DateTimePicker3.Value = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)

        日付ピッカー.MaxDate = New Date(My.Settings.INT_KIJYUN_NEN, 12, 31)
        日付ピッカー.MinDate = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        日付ピッカー.Value = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)

        ' In this edition only the captions of the two account-list help buttons change; their
        ' handlers open the same files in every edition.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            cmdKamokuHelpBS.Text = "科目一覧(貸)"
            cmdKamokuHelpPL.Text = "科目一覧(損)"
        End If

        ' 科目ID is built by joining the two IDs in SQL, so it has the same form as _yokinKamokuID;
        ' rows with sub-account '00' and rows whose 入力可否 is not 0 are left out.
        Dim sql As New OleDb.OleDbCommand("SELECT M_勘定科目.勘定科目ID & M_補助科目.補助科目ID AS 科目ID,M_補助科目.補助科目名 AS 名称" & _
                                          "   FROM M_勘定科目,M_補助科目" & _
                                          "  WHERE M_勘定科目.勘定科目ID = M_補助科目.勘定科目ID" & _
                                          " AND M_勘定科目.勘定科目ID='2020'" & _
                                          " AND M_補助科目.補助科目ID <> '00'" & _
                                          " AND M_補助科目.入力可否=0" & _
                                          "   AND M_補助科目.ユーザID = " & frmMDIParent.giUserID, cn)
        Dim adp As New OleDb.OleDbDataAdapter(sql)
        Dim dt As New DataTable
        adp.Fill(dt)

        'コンボボックスにセット
        ' Overrides the designer's DisplayMember so names are shown while 科目ID stays the value.
        combo補助科目.DisplayMember = "名称"
        combo補助科目.ValueMember = "科目ID"
        combo補助科目.DataSource = dt
        ' Selection goes by the joined 科目ID value, not by the shown name.
        combo補助科目.SelectedValue = _yokinKamokuID

        ' The entry date starts on today only when the set year is the current year; otherwise it
        ' stays on 1 January.
        If 設定年 = Today.Year Then
            日付ピッカー.Value = Today
        End If

        日付ピッカー.Focus()
        ' old_month is taken before MinDate is raised. If raising MinDate pushes Value into a
        ' later month, ValueChanged sees the difference and reloads the grid.
        old_month = 日付ピッカー.Value.Month

        日付ピッカー.MinDate = New Date(設定年, Get設定月, 1)

        'コントロールバインド　
        科目選択コンボ.DataBind(_yokinKamokuID.ToString)
        摘要コンボ.DataBind(-1)
        DataBind()

        SetdgvOmonaKamoku()
    End Sub

    ''' <summary>
    ''' Rebuilds dgv1 from Q_科目日別明細 for the chosen sub-account and the month of 日付ピッカー, newest date
    ''' first and, within one date, highest balance first.
    ''' </summary>
    Public Sub DataBind()

        Dim sql As New OleDb.OleDbCommand("SELECT * FROM Q_科目日別明細 WHERE MONTH(日付)=@月 ORDER BY 日付 DESC, 残高 DESC", cn)
        ' OleDb fills placeholders by position, not by name, so the order of these three Add calls
        ' decides which value each placeholder gets; only @月 appears in this command text.
        sql.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
        sql.Parameters.Add("@科目ID", OleDb.OleDbType.Integer)
        sql.Parameters.Add("@月", OleDb.OleDbType.Integer)
        sql.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        sql.Parameters("@科目ID").Value = _yokinKamokuID
        sql.Parameters("@月").Value = 日付ピッカー.Value.Month

        Dim adp As New OleDb.OleDbDataAdapter(sql)
        Dim dt As New DataTable
        adp.Fill(dt)

        ' Rows are cleared and rebuilt, so any grid selection is lost on every reload.
        dgv1.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1
            ' Column layout: 0 voucher ID, 1 date, 2 content, 3 counter account, 4 increase, 5
            ' decrease, 6 balance, and 7, 8, 9 the edit, copy and delete buttons that
            ' dgv1_CellClick switches on.
            dgv1.Rows.Add(dt.Rows(i).Item("伝票ID"), dt.Rows(i).Item("日付"), dt.Rows(i).Item("内容"), dt.Rows(i).Item("相手科目"), dt.Rows(i).Item("増"), dt.Rows(i).Item("減"), dt.Rows(i).Item("残高"), "訂正", "複写", "削除")
        Next

    End Sub

    ''' <summary>
    ''' Runs on each input change and is also called directly after a voucher is loaded, so the
    ''' button state matches all the fields.
    ''' </summary>
    Private Sub 登録ボタン可否変更(ByVal sender As Object, ByVal e As System.EventArgs) Handles 金額テキスト.TextChanged, 入出金コンボ.SelectedIndexChanged, 科目選択コンボ.SelectedIndexChanged, 日付ピッカー.Leave

        ' AndAlso short-circuits, so CLng runs only on text that passed IsNumeric: "abc" stops at
        ' IsNumeric without throwing, and "0" fails the > 0 test, so the button stays off.
        If IsDate(日付ピッカー.Value) = True AndAlso 金額テキスト.TextLength > 0 _
            AndAlso IsNumeric(金額テキスト.Text) = True AndAlso CLng(金額テキスト.Text) > 0 AndAlso 入出金コンボ.SelectedIndex > -1 _
            AndAlso 科目選択コンボ.SelectedIndex > -1 AndAlso combo補助科目.SelectedIndex >= 0 Then
            登録ボタン.Enabled = True
        Else
            登録ボタン.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Saves the entry through 普通預金追加, then reloads the grid and highlights the saved voucher's
    ''' row. The Tag argument is the voucher ID chosen through edit or double-click, or -1 after
    ''' copy or clear. The last argument is the chosen description's value, or -1 when the text was
    ''' typed.
    ''' </summary>
    Private Sub 登録ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 登録ボタン.Click

        Dim intNo As Integer

        '伝票を登録する

        intNo = 普通預金追加(日付ピッカー.Value, CShort(入出金コンボ.SelectedIndex), CLng(金額テキスト.Text), CInt(科目選択コンボ.SelectedValue), 摘要コンボ.Text, CInt(_yokinKamokuID), CInt(登録ボタン.Tag), IIf(摘要コンボ.SelectedIndex > -1, 摘要コンボ.SelectedValue, -1))

        'データグリッドの再表示　
        DataBind()

        'データグリッド選択の解除
        dgv1.Item(1, 0).Selected = False

        ' Finds the row whose column 0 equals the returned number and selects only its data cells:
        ' with 10 columns, j runs from 1 to 6, which leaves the ID and the three button cells
        ' unselected.
        For i = 0 To dgv1.Rows.Count - 1
            If dgv1.Item(0, i).Value = intNo Then

                For j = 1 To dgv1.Columns.Count - 4

                    dgv1.Rows(i).Cells(j).Selected = True

                Next


            End If
        Next

        ' The inputs are cleared only after the grid has been reloaded and highlighted.
        Call 入力クリア()

        '再表示した分をバインド
        摘要コンボ.DataBind(-1)

    End Sub

    ''' <summary>
    ''' Resets the form for a new entry. Tag -1 makes the next registration a new voucher, and
    ''' amount "0" cannot pass the &gt; 0 check, so the button stays off until a real amount is
    ''' typed.
    ''' </summary>
    Private Sub 入力クリア()

        入出金コンボ.SelectedIndex = -1
        金額テキスト.Text = 0
        科目選択コンボ.SelectedIndex = -1 ' a bound combo that stood on a row is back on row 0 after one -1 under Mono
        科目選択コンボ.SelectedIndex = -1
        摘要コンボ.Text = ""
        登録ボタン.Enabled = False
        登録ボタン.Tag = -1

    End Sub

    Private Sub クリアボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles クリアボタン.Click

        Call 入力クリア()

    End Sub

    Private Sub 日付ピッカー_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 日付ピッカー.ValueChanged

        ' A day change inside the month keeps the grid: 5 March to 20 March does not reload, but
        ' 31 March to 1 April does.
        If old_month <> 日付ピッカー.Value.Month Then
            DataBind()
            old_month = 日付ピッカー.Value.Month
        End If

    End Sub

    Private Sub 科目選択コンボ_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles 科目選択コンボ.SelectionChangeCommitted

        ' VB's Mod keeps the sign of the dividend, so index -1 gives -1 and index 0 gives 0. Only
        ' an item after the first qualifies, and only while the description is still empty, so
        ' typed text is not rebound.
        If 科目選択コンボ.SelectedIndex Mod 100000 > 0 And 摘要コンボ.Text = "" Then
            摘要コンボ.DataBind(CInt(科目選択コンボ.SelectedValue))
        End If

    End Sub

    ''' <summary>
    ''' Header clicks (row -1) are ignored. BlnDgvclick is set while the fields are filled from code
    ''' and reset once the Select ends.
    ''' </summary>
    Private Sub dgv1_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        科目選択コンボ.BlnDgvclick = True

        Select Case e.ColumnIndex

            Case 7 '訂正
                Dim oldData = New 伝票(dgv1.Item(0, e.RowIndex).Value)
                Dim strKari As String = ""  '借方
                Dim strKasi As String = ""  '貸方

                ' Each side joins its account and sub-account IDs. If the debit side equals
                ' _yokinKamokuID, direction index 1 is chosen and the credit side becomes the
                ' counter account; otherwise index 0 is chosen and the debit side becomes the
                ' counter account.
                strKari = oldData.借方勘定科目ID & oldData.借方補助科目ID
                strKasi = oldData.貸方勘定科目ID & oldData.貸方補助科目ID
                日付ピッカー.Value = oldData.日付
                入出金コンボ.SelectedIndex = CInt(IIf(strKari = _yokinKamokuID, 1, 0))
                金額テキスト.Text = oldData.金額
                科目選択コンボ.SelectedValue = IIf(strKari = _yokinKamokuID, strKasi, strKari)
                摘要コンボ.Text = oldData.摘要
                登録ボタン.Tag = dgv1.Item(0, e.RowIndex).Value
                登録ボタン可否変更(sender, New System.EventArgs())

            ' Same load as the edit case, but Tag -1 makes registering store the copy as a new
            ' voucher and leave the source untouched.
            Case 8 '複写
                Dim oldData = New 伝票(dgv1.Item(0, e.RowIndex).Value)
                Dim strKari As String = ""  '借方
                Dim strKasi As String = ""  '貸方

                strKari = oldData.借方勘定科目ID & oldData.借方補助科目ID
                strKasi = oldData.貸方勘定科目ID & oldData.貸方補助科目ID
                日付ピッカー.Value = oldData.日付
                入出金コンボ.SelectedIndex = CInt(IIf(strKari = _yokinKamokuID, 1, 0))
                金額テキスト.Text = oldData.金額
                科目選択コンボ.SelectedValue = IIf(strKari = _yokinKamokuID, strKasi, strKari)
                摘要コンボ.Text = oldData.摘要
                登録ボタン.Tag = -1
                登録ボタン可否変更(sender, New System.EventArgs())

            ' The voucher is deleted only after the user answers Yes, and the grid is then
            ' reloaded so the row and the balances after it update.
            Case 9 '削除
                If MessageBox.Show("選択された情報を削除します。" & vbCrLf & "一度削除すると取り消すことは出来ません。" & vbCrLf & "よろしいですか？", "削除の確認", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    '選択されているセルが所属する出力を取得
                    Dim intDensyouId As Integer = dgv1.Item(0, e.RowIndex).Value
                    'DBからの情報削除
                    Call 伝票削除(intDensyouId, True)
                    'グリッドの再表示
                    DataBind()
                End If

        End Select

        科目選択コンボ.BlnDgvclick = False

    End Sub

    ''' <summary>
    ''' A double-click on any data column, or on the edit column, loads the voucher for editing
    ''' exactly as the edit button does. The ID, copy and delete columns do nothing here.
    ''' </summary>
    Private Sub dgv1_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellDoubleClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        科目選択コンボ.BlnDgvclick = True

        Select Case e.ColumnIndex

            Case 1, 2, 3, 4, 5, 6, 7
                Dim oldData = New 伝票(dgv1.Item(0, e.RowIndex).Value)
                Dim strKari As String = ""  '借方
                Dim strKasi As String = ""  '貸方

                strKari = oldData.借方勘定科目ID & oldData.借方補助科目ID
                strKasi = oldData.貸方勘定科目ID & oldData.貸方補助科目ID
                日付ピッカー.Value = oldData.日付
                入出金コンボ.SelectedIndex = CInt(IIf(strKari = _yokinKamokuID, 1, 0))
                金額テキスト.Text = oldData.金額
                科目選択コンボ.SelectedValue = IIf(strKari = _yokinKamokuID, strKasi, strKari)
                摘要コンボ.Text = oldData.摘要
                登録ボタン.Tag = dgv1.Item(0, e.RowIndex).Value
                登録ボタン可否変更(sender, New System.EventArgs())
        End Select

        科目選択コンボ.BlnDgvclick = False

    End Sub

    Private Sub combo補助科目_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles combo補助科目.SelectedIndexChanged

        ' Reloads only when the chosen sub-account really differs, so selecting the same value
        ' again costs no queries. The counter-account combo is rebound with the new ID before the
        ' grid reload.
        If _yokinKamokuID <> combo補助科目.SelectedValue Then

            _yokinKamokuID = combo補助科目.SelectedValue

            科目選択コンボ.DataBind(_yokinKamokuID.ToString)

            DataBind()

        End If


    End Sub

    ''' <summary>
    ''' Opens the help PDF for this screen. Any failure is shown in a message box and goes no
    ''' further.
    ''' </summary>
    Private Sub cmdFUTSUYOKINHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKaikakekinMibaraikinHelp.Click

        Try

            Call gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_KAIKAKE)

        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub cmdKamokuHelpBS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKamokuHelpBS.Click

        Try

            Call gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_TAISYAKUKAMOKU)

        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdKamokuHelpPL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKamokuHelpPL.Click

        Try

            Call gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_SONEKIKAMOKU)

        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a click on a shortcut label into a selection in 科目選択コンボ. The label is translated to
    ''' the combo's wording, then its row index is found in a query that must list the same items in
    ''' the same order as the combo.
    ''' </summary>
    Private Sub dgvOmonaKamoku_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvOmonaKamoku.CellClick
        Dim dt As New DataTable
        Dim cmd As New OleDb.OleDbCommand
        Dim adp As OleDb.OleDbDataAdapter
        Dim strName As String = ""
        strName = dgvOmonaKamoku.CurrentCell.Value


        ' Only labels in this list are translated; other labels, such as strGrdKazoku or the
        ' fourth-row entries from strGrdSiharairisoku on, are searched for as written.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            Select Case strName
                Case frm現金入力.strGrdUriageZeikomi
                    strName = frm現金入力.strCmbUriageZeikomi
                Case frm現金入力.strGrdUriageZeinuki
                    strName = frm現金入力.strCmbUriageZeinuki
                Case frm現金入力.strGrdSyouhizeiSyunyu
                    strName = frm現金入力.strCmbSyohizeiSyunyu
                Case frm現金入力.strGrdZigyozei
                    strName = frm現金入力.strCmbZigyozei
                Case frm現金入力.strGrdZidousyazei
                    strName = frm現金入力.strCmbZidosyazei
                Case frm現金入力.strGrdSyouhizeiHiyo
                    strName = frm現金入力.strCmbSyohizeiHiyo
                Case frm現金入力.strGrdSonotazei
                    strName = frm現金入力.strCmbSonotazei
                Case frm現金入力.strGrdKimatuTanaorosisisan
                    strName = frm現金入力.strCmbKimatutanaorosi
                Case frm現金入力.strGrdSiire
                    strName = frm現金入力.strCmbSiire
                Case frm現金入力.strGrdRyohikoutuuhi
                    strName = frm現金入力.strCmbRyohikoutuu
                Case frm現金入力.strGrdSuidou
                    strName = frm現金入力.strCmbZigyoSuidou
                Case frm現金入力.strGrdTuushin
                    strName = frm現金入力.strCmbZigyoTuusin
                Case frm現金入力.strGrdShinbun
                    strName = frm現金入力.strCmbZigyoShinbun
                Case frm現金入力.strGrdSyoumou
                    strName = frm現金入力.strCmbZigyoSyoumou
                Case frm現金入力.strGrdNidukuriuntin
                    strName = frm現金入力.strCmbZigyoNidukuriuntin
                Case frm現金入力.strGrdKyuryoTingin
                    strName = frm現金入力.strCmbKyuyo
                Case frm現金入力.strGrdKousai
                    strName = frm現金入力.strCmbZigyoKousai
                Case frm現金入力.strGrdHukurikouseihi
                    strName = frm現金入力.strCmbHukurikousei
                Case frm現金入力.strGrdTidaiyatin
                    strName = frm現金入力.strCmbTidaiyatin
                Case frm現金入力.strGrdHokenryo
                    strName = frm現金入力.strCmbHokenryo
                Case frm現金入力.strGrdZappiSonota
                    strName = frm現金入力.strCmbZappiSonota
                Case frm現金入力.strGrdSonota
                    strName = frm現金入力.strCmbSonota
                Case frm現金入力.strGrdUketoririsoku
                    strName = frm現金入力.strCmbUketoririsoku
                Case frm現金入力.strGrdUketorihaitou
                    strName = frm現金入力.strCmbUketorihaitou
                Case frm現金入力.strGrdRinzisyunyu
                    strName = frm現金入力.strCmbRinzisyunyu
                Case frm現金入力.strGrdHokenkinsyunyu
                    strName = frm現金入力.strCmbHokenkinsyunyu
                Case frm現金入力.strGrdZatusyunyu
                    strName = frm現金入力.strCmbZatusyunyu
                Case frm現金入力.strGrdSonotaTokusyu
                    strName = frm現金入力.strCmbSonotaTokusyu
            End Select
        End If

        Dim intLoop As Integer
        Dim strCDKamokuName As String = ""

        ' Both queries leave out the current sub-account's own ID, and the first one also leaves
        ' out IDs starting 1003. In Access a true comparison is -1, so each boolean ORDER BY key
        ' puts matching rows first: IDs below '400000', then 500000–509999, 400000–409999,
        ' 510000–519999, 410000–419999, then the rest.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            cmd = New OleDb.OleDbCommand("SELECT 表示名称 FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1003) AND 科目ID NOT IN('" & _yokinKamokuID & "'))  ORDER BY (科目ID < '400000'),(科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND  科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,表示順", cn)
        Else
            cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND 科目ID NOT IN('" & _yokinKamokuID & "'))  ORDER BY (科目ID < '400000'),(科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND  科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,表示順", cn)
        End If
        ' The query text itself names no placeholder, so this value goes to the first placeholder
        ' Q_入力用科目 asks for.
        cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
        cmd.Parameters.Item("@ユーザID").Value = frmMDIParent.giUserID

        adp = New OleDb.OleDbDataAdapter(cmd)

        dt = New DataTable
        adp.Fill(dt)


        ' Column 0 is read by position, so in the SELECT * branch the match depends on which
        ' column comes first. If names repeat, the last match wins; with no match the selection
        ' does not move.
        For intLoop = 0 To dt.Rows.Count - 1
            strCDKamokuName = dt.Rows(intLoop)(0).ToString
            If strName = strCDKamokuName.Trim Then
                科目選択コンボ.SelectedIndex = intLoop
            End If
        Next

    End Sub

    ''' <summary>
    ''' Fills the shortcut grid with the labels from frm現金入力, and only in the individual-business
    ''' edition. These exact strings are what dgvOmonaKamoku_CellClick compares against.
    ''' </summary>
    Private Sub SetdgvOmonaKamoku()
        dgvOmonaKamoku.Rows.Add(3)

        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            '1段目設定
            dgvOmonaKamoku.Rows.Item(0).Cells(0).Value = frm現金入力.strGrdUriageZeikomi
            dgvOmonaKamoku.Rows.Item(0).Cells(1).Value = frm現金入力.strGrdUriageZeinuki
            dgvOmonaKamoku.Rows.Item(0).Cells(2).Value = frm現金入力.strGrdSyouhizeiSyunyu
            dgvOmonaKamoku.Rows.Item(0).Cells(3).Value = frm現金入力.strGrdKazoku
            dgvOmonaKamoku.Rows.Item(0).Cells(4).Value = frm現金入力.strGrdKimatuTanaorosisisan
            dgvOmonaKamoku.Rows.Item(0).Cells(5).Value = frm現金入力.strGrdZigyozei
            dgvOmonaKamoku.Rows.Item(0).Cells(6).Value = frm現金入力.strGrdZidousyazei
            dgvOmonaKamoku.Rows.Item(0).Cells(7).Value = frm現金入力.strGrdSyouhizeiHiyo
            dgvOmonaKamoku.Rows.Item(0).Cells(8).Value = frm現金入力.strGrdSonotazei
            '2段目設定
            dgvOmonaKamoku.Rows.Item(1).Cells(0).Value = frm現金入力.strGrdSiire
            dgvOmonaKamoku.Rows.Item(1).Cells(1).Value = frm現金入力.strGrdRyohikoutuuhi
            dgvOmonaKamoku.Rows.Item(1).Cells(2).Value = frm現金入力.strGrdSuidou
            dgvOmonaKamoku.Rows.Item(1).Cells(3).Value = frm現金入力.strGrdTuushin
            dgvOmonaKamoku.Rows.Item(1).Cells(4).Value = frm現金入力.strGrdSyoumou
            dgvOmonaKamoku.Rows.Item(1).Cells(5).Value = frm現金入力.strGrdShinbun
            dgvOmonaKamoku.Rows.Item(1).Cells(6).Value = frm現金入力.strGrdNidukuriuntin
            dgvOmonaKamoku.Rows.Item(1).Cells(7).Value = frm現金入力.strGrdKyuryoTingin
            dgvOmonaKamoku.Rows.Item(1).Cells(8).Value = frm現金入力.strGrdKousai
            '3段目設定
            dgvOmonaKamoku.Rows.Item(2).Cells(0).Value = frm現金入力.strGrdHukurikouseihi
            dgvOmonaKamoku.Rows.Item(2).Cells(1).Value = frm現金入力.strGrdTidaiyatin
            dgvOmonaKamoku.Rows.Item(2).Cells(2).Value = frm現金入力.strGrdHokenryo
            dgvOmonaKamoku.Rows.Item(2).Cells(3).Value = frm現金入力.strGrdZappiSonota
            dgvOmonaKamoku.Rows.Item(2).Cells(4).Value = frm現金入力.strGrdSonota
            dgvOmonaKamoku.Rows.Item(2).Cells(5).Value = frm現金入力.strGrdUketoririsoku
            dgvOmonaKamoku.Rows.Item(2).Cells(6).Value = frm現金入力.strGrdUketorihaitou
            dgvOmonaKamoku.Rows.Item(2).Cells(7).Value = frm現金入力.strGrdRinzisyunyu
            dgvOmonaKamoku.Rows.Item(2).Cells(8).Value = frm現金入力.strGrdHokenkinsyunyu
            '4段目設定
            dgvOmonaKamoku.Rows.Item(3).Cells(0).Value = frm現金入力.strGrdZatusyunyu
            dgvOmonaKamoku.Rows.Item(3).Cells(1).Value = frm現金入力.strGrdSonotaTokusyu
            dgvOmonaKamoku.Rows.Item(3).Cells(2).Value = frm現金入力.strGrdSiharairisoku
            dgvOmonaKamoku.Rows.Item(3).Cells(3).Value = frm現金入力.strGrdGenkasyokyakuhi
            dgvOmonaKamoku.Rows.Item(3).Cells(4).Value = frm現金入力.strGrdKasidaoresonsitu
            dgvOmonaKamoku.Rows.Item(3).Cells(5).Value = frm現金入力.strGrdSenzyuusyakyuuyo
            dgvOmonaKamoku.Rows.Item(3).Cells(6).Value = frm現金入力.strGrdZatusonsitu
            ' The last two cells are blank; a click on one searches for an empty name.
            dgvOmonaKamoku.Rows.Item(3).Cells(7).Value = ""
            dgvOmonaKamoku.Rows.Item(3).Cells(8).Value = ""
        End If


        '選択セルを空に
        dgvOmonaKamoku.CurrentCell = Nothing
    End Sub
End Class
