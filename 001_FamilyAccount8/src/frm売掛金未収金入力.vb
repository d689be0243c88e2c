' Drives an entry screen for slips against one sub-account of account 1051. The user picks that
' sub-account in combo補助科目, sees the month's slips in dgv1, and registers, corrects, copies or
' deletes slips through the input controls. _yokinKamokuID holds the chosen sub-account and is
' shared by the grid query, 科目選択コンボ, registration and the debit/credit test used when a slip is
' loaded back. old_month decides when a date change must reload the grid, and Load must run first
' to set ranges, combos and grids. Option Compare Text makes the string comparisons and Select
' Case matches in this file text-based and case-insensitive.
Option Compare Text
Imports System.Data.OleDb

Public Class frm売掛金未収金入力

    ''' <summary>
    ''' Full six-character ID of the selected sub-account: account ID followed by sub-account ID,
    ''' e.g. "1051" &amp; "01". It starts at "105101" and changes only when combo補助科目 picks another
    ''' value.
    ''' </summary>
    Private _yokinKamokuID As String = "105101"
    ''' <summary>
    ''' Form-level loop counters, reused by DataBind and by the registration handler's row search.
    ''' </summary>
    Private i, j As Integer
    ''' <summary>
    ''' Month of the last reload. It starts at 0, so the first ValueChanged always reloads.
    ''' </summary>
    Private old_month As Integer
    ''' <summary>
    ''' Compared with My.Settings.STR_VERSION to switch the help captions, the shortcut grid and the
    ''' shortcut lookup on or off.
    ''' </summary>
    Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

    Private Sub 売掛金未収金入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim tbl科目名A As DataTable
        'コントロールの初期値
        DateTimePicker1.MaxDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 12, 31)
        DateTimePicker1.MinDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1)
        ' Each picker is limited to 1 January through 31 December of My.Settings.INT_KIJYUN_NEN.
        DateTimePicker1.Value = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1)

        DateTimePicker2.MaxDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 12, 31)
        DateTimePicker2.MinDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1)
        DateTimePicker2.Value = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1)

        DateTimePicker3.MaxDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 12, 31)
        DateTimePicker3.MinDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1)
        DateTimePicker3.Value = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1)

        日付ピッカー.MaxDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 12, 31)
        日付ピッカー.MinDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1)
        日付ピッカー.Value = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1)

        'My.Setting.STR_VERSIONがKOZINZIGYONUSHI
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            Me.cmdKamokuHelpBS.Text = "科目一覧(貸)"
            Me.cmdKamokuHelpPL.Text = "科目一覧(損)"
        End If

        '補助科目
        cmd = New OleDbCommand("SELECT M_勘定科目.勘定科目ID & M_補助科目.補助科目ID AS 科目ID,M_補助科目.補助科目名 AS 名称  " & _
                               " FROM M_勘定科目,M_補助科目 " & _
                               " WHERE M_勘定科目.勘定科目ID = M_補助科目.勘定科目ID AND M_勘定科目.勘定科目ID='1051' " & _
                               "AND M_補助科目.補助科目ID <> '00' AND M_補助科目.入力可否=0  " & _
                               " AND M_補助科目.ユーザID = @ユーザID", cn)
        ' OleDb binds parameters by position, not by name; the single value fills the one
        ' placeholder.
        cmd.Parameters.Add("@ユーザID", OleDbType.Integer)
        cmd.Parameters.Item("@ユーザID").Value = frmMDIParent.giUserID
        da = New OleDbDataAdapter(cmd)
        tbl科目名A = New DataTable
        da.Fill(tbl科目名A)
        combo補助科目.DisplayMember = "名称"
        combo補助科目.ValueMember = "科目ID"
        combo補助科目.DataSource = tbl科目名A
        ' This selects the initial sub-account; the SelectedIndexChanged handler below reloads
        ' only if the value differs from _yokinKamokuID.
        combo補助科目.SelectedValue = _yokinKamokuID

        'デフォルトの月を設定
        If Mdl基本モジュール.設定年 = Today.Year Then
            日付ピッカー.Value = Today
        End If
        日付ピッカー.Focus()

        ' Recorded after the default date is set. Raising MinDate on the next step moves an
        ' earlier Value up to the first of the set month, firing ValueChanged, which reloads if
        ' that changes the month.
        old_month = 日付ピッカー.Value.Month

        '入力日の最小値は設定月の月初
        日付ピッカー.MinDate = New Date(Mdl基本モジュール.設定年, Mdl基本モジュール.Get設定月, 1)

        科目選択コンボ.DataBind(_yokinKamokuID.ToString)

        摘要コンボ.DataBind(-1)

        'データグリッドビューにデータバインド
        DataBind()
        ' Runs last so the shortcut grid is filled only after the slip grid is loaded.
        SetdgvOmonaKamoku()

    End Sub

    ''' <summary>
    ''' Reloads dgv1 with the rows of Q_明細_預金 for the picker's month. The grid is unbound and
    ''' rebuilt each time, so callers run this after any change to slips, month or sub-account.
    ''' </summary>
    Public Sub DataBind()
        Dim cmd As OleDbCommand
        Dim da As OleDbDataAdapter
        Dim tbl As DataTable
        cmd = New OleDbCommand("SELECT * FROM Q_明細_預金 WHERE MONTH(伝票日付)=@月", cn)
        ' Three values are added in this order: user ID, selected sub-account, month. Because
        ' OleDb matches by position, reordering these Add calls changes which value each
        ' placeholder receives.
        cmd.Parameters.Add("@ユーザID", OleDbType.Integer)
        cmd.Parameters.Add("選択科目ID", OleDbType.Integer)
        cmd.Parameters.Add("@月", OleDbType.Integer)
        cmd.Parameters.Item("@ユーザID").Value = frmMDIParent.giUserID
        cmd.Parameters("選択科目ID").Value = _yokinKamokuID
        cmd.Parameters("@月").Value = 日付ピッカー.Value.Month
        da = New OleDbDataAdapter(cmd)
        tbl = New DataTable
        da.Fill(tbl)

        ' Rows are added by hand below, so old rows must go first or each reload would append a
        ' duplicate set.
        dgv1.Rows.Clear()

        With tbl
            For i = 0 To .Rows.Count - 1
                ' Column 0 holds 伝票ID, which the click handlers read back. Columns 7, 8 and 9
                ' carry the 訂正, 複写 and 削除 texts that CellClick dispatches on.
                dgv1.Rows.Add(.Rows(i).Item("伝票ID"), .Rows(i).Item("伝票日付"), .Rows(i).Item("摘要"), _
                              .Rows(i).Item("相手科目"), .Rows(i).Item("入金"), .Rows(i).Item("出金"), .Rows(i).Item("残高"), _
                              "訂正", "複写", "削除")
            Next
        End With

    End Sub

    ''' <summary>
    ''' Enables 登録ボタン only when every input is usable. AndAlso short-circuits, so CLng runs only on
    ''' text IsNumeric accepted. For example, "0" or "-5" disables the button, and "1200" with both
    ''' combos chosen enables it.
    ''' </summary>
    Private Sub 登録ボタン可否変更(sender As Object, e As EventArgs) Handles 日付ピッカー.Leave, 科目選択コンボ.SelectedIndexChanged, 金額テキスト.TextChanged, 入出金コンボ.SelectedIndexChanged

        If IsDate(日付ピッカー.Value) AndAlso _
            金額テキスト.TextLength > 0 AndAlso IsNumeric(金額テキスト.Text) AndAlso CLng(金額テキスト.Text) > 0 AndAlso _
            入出金コンボ.SelectedIndex > -1 AndAlso _
            科目選択コンボ.SelectedIndex > -1 AndAlso _
            combo補助科目.SelectedIndex >= 0 Then

            登録ボタン.Enabled = True
        Else
            登録ボタン.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' 登録ボタン.Tag decides the mode: -1 registers a new slip, while a slip ID left there by 訂正 or a
    ''' double-click updates that slip. The summary ID is passed as -1 when the summary text was
    ''' typed rather than chosen.
    ''' </summary>
    Private Sub 登録ボタン_Click(sender As System.Object, e As System.EventArgs) Handles 登録ボタン.Click

        Dim new_denpyou_id As Integer

        new_denpyou_id = mdl伝票モジュール.普通預金追加(日付ピッカー.Value, 入出金コンボ.SelectedIndex, _
                                           金額テキスト.Text, 科目選択コンボ.SelectedValue, 摘要コンボ.Text, _
                                           _yokinKamokuID, 登録ボタン.Tag, IIf(摘要コンボ.SelectedIndex > -1, 摘要コンボ.SelectedValue, -1))

        DataBind()

        ' Rebinding leaves the first row selected, so it is cleared before the new slip's row is
        ' highlighted.
        dgv1(1, 0).Selected = False

        For i = 0 To dgv1.Rows.Count - 1
            If dgv1(0, i).Value = new_denpyou_id Then
                ' With the ten grid columns this selects cells 1 to 6, from the date through the
                ' balance. The ID column and the three action columns stay unselected.
                For j = 1 To dgv1.Columns.Count - 4
                    Me.dgv1.Rows(i).Cells(j).Selected = True
                Next
            End If
        Next

        入力クリア()

        摘要コンボ.DataBind(-1)

    End Sub

    ''' <summary>
    ''' Resets the inputs for the next slip. Setting Tag back to -1 makes the next registration a
    ''' new slip instead of an update of the last edited one.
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

    Private Sub クリアボタン_Click(sender As System.Object, e As System.EventArgs) Handles クリアボタン.Click
        入力クリア()
    End Sub

    ''' <summary>
    ''' Reloads only when the month changes. For example, 5 March to 20 March keeps the grid, while
    ''' 5 March to 1 April reloads it and stores 4 in old_month.
    ''' </summary>
    Private Sub 日付ピッカー_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 日付ピッカー.ValueChanged


        If Not old_month = 日付ピッカー.Value.Month Then
            DataBind()
            old_month = 日付ピッカー.Value.Month
        End If

    End Sub

    Private Sub 科目選択コンボ_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles 科目選択コンボ.SelectionChangeCommitted

        ' Summary choices are rebound to the chosen account only when no summary text exists yet.
        ' Index 0 and -1 both fail the test, so choosing the first item leaves 摘要コンボ alone. The
        ' Mod 100000 keeps any index below 100000 unchanged, so index 3 passes.
        If (Me.科目選択コンボ.SelectedIndex Mod 100000) > 0 And Me.摘要コンボ.Text = "" Then
            摘要コンボ.DataBind(科目選択コンボ.SelectedValue)
        End If

    End Sub

    Private Sub dgv1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv1.CellClick

        Dim denpyou As 伝票
        Dim karikatakamoku As String = ""
        Dim kashikatakamoku As String = ""

        ' Header-row clicks arrive with RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub

        科目選択コンボ.blnDgvclick = True

        ' 科目選択コンボ.blnDgvclick stays True while a case fills the controls and is set back to False
        ' after the Select.
        Select Case e.ColumnIndex

            Case 7
                '訂正
                denpyou = New 伝票(dgv1(0, e.RowIndex).Value)

                ' Debit and credit IDs are joined the same way combo補助科目 builds its values. If the
                ' debit side equals _yokinKamokuID, say "105101", the slip is shown as 入出金 index 1
                ' with the credit side as counterpart; otherwise index 0 with the debit side.
                karikatakamoku = denpyou.借方勘定科目ID & denpyou.借方補助科目ID
                kashikatakamoku = denpyou.貸方勘定科目ID & denpyou.貸方補助科目ID

                日付ピッカー.Value = denpyou.日付
                入出金コンボ.SelectedIndex = IIf(karikatakamoku = _yokinKamokuID, 1, 0)
                金額テキスト.Text = denpyou.金額
                科目選択コンボ.SelectedValue = IIf(karikatakamoku = _yokinKamokuID, kashikatakamoku, karikatakamoku)
                摘要コンボ.Text = denpyou.摘要
                登録ボタン.Tag = dgv1(0, e.RowIndex).Value
                登録ボタン可否変更(sender, New System.EventArgs)

            ' Copy loads the same values as 訂正 but leaves Tag at -1, so registering creates a new
            ' slip instead of overwriting the source.
            Case 8
                '複写
                denpyou = New 伝票(dgv1(0, e.RowIndex).Value)

                karikatakamoku = denpyou.借方勘定科目ID & denpyou.借方補助科目ID
                kashikatakamoku = denpyou.貸方勘定科目ID & denpyou.貸方補助科目ID

                日付ピッカー.Value = denpyou.日付
                入出金コンボ.SelectedIndex = IIf(karikatakamoku = _yokinKamokuID, 1, 0)
                金額テキスト.Text = denpyou.金額
                科目選択コンボ.SelectedValue = IIf(karikatakamoku = _yokinKamokuID, kashikatakamoku, karikatakamoku)
                摘要コンボ.Text = denpyou.摘要
                登録ボタン.Tag = -1
                登録ボタン可否変更(sender, New System.EventArgs)

            ' Deletes only after a Yes answer, then reloads so the deleted row and the following
            ' balances disappear.
            Case 9
                '削除
                If MessageBox.Show("選択された情報を削除します。" & ControlChars.CrLf & _
                                   "一度削除すると取り消すことは出来ません。" & ControlChars.CrLf & _
                                   "よろしいですか？", "削除の確認", MessageBoxButtons.YesNo) _
                    = Windows.Forms.DialogResult.Yes Then

                    伝票削除(dgv1(0, e.RowIndex).Value, True)
                    DataBind()

                End If

        End Select

        科目選択コンボ.blnDgvclick = False

    End Sub

    Private Sub dgv1_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellDoubleClick

        Dim denpyou As 伝票
        Dim karikatakamoku As String = ""
        Dim kashikatakamoku As String = ""

        If e.RowIndex < 0 Then Exit Sub

        科目選択コンボ.blnDgvclick = True

        Select Case e.ColumnIndex

            ' Double-clicking any data column from the date through column 7 loads the slip for
            ' correction exactly as 訂正 does. Column 7 is also the 訂正 column, so CellClick has
            ' already loaded the same values there.
            Case 1 To 7

                denpyou = New 伝票(dgv1(0, e.RowIndex).Value)

                karikatakamoku = denpyou.借方勘定科目ID & denpyou.借方補助科目ID
                kashikatakamoku = denpyou.貸方勘定科目ID & denpyou.貸方補助科目ID

                日付ピッカー.Value = denpyou.日付
                入出金コンボ.SelectedIndex = IIf(karikatakamoku = _yokinKamokuID, 1, 0)
                金額テキスト.Text = denpyou.金額
                科目選択コンボ.SelectedValue = IIf(karikatakamoku = _yokinKamokuID, kashikatakamoku, karikatakamoku)
                摘要コンボ.Text = denpyou.摘要
                登録ボタン.Tag = dgv1(0, e.RowIndex).Value
                登録ボタン可否変更(sender, New System.EventArgs)

        End Select

        科目選択コンボ.blnDgvclick = False

    End Sub

    Private Sub combo補助科目_SelectedIndexChanged(sender As Object, e As EventArgs) Handles combo補助科目.SelectedIndexChanged

        ' When the selected sub-account changes, both the account choices and the slip grid are
        ' rebuilt, since each depends on _yokinKamokuID.
        If Not _yokinKamokuID = combo補助科目.SelectedValue Then

            _yokinKamokuID = combo補助科目.SelectedValue

            科目選択コンボ.DataBind(_yokinKamokuID.ToString)

            DataBind()

        End If

    End Sub

    Private Sub cmdFUTSUYOKINHelp_Click(sender As Object, e As EventArgs) Handles cmdUrikakekinMisyukinHelp.Click
        Try
            ' Opens the help PDF named in settings; any exception is shown to the user instead of
            ' propagating.
            Call gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_URIKAKE)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書",
                            MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdKamokuHelpBS_Click(sender As Object, e As EventArgs) Handles cmdKamokuHelpBS.Click
        Try
            Call gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_TAISYAKUKAMOKU)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書",
                            MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End Try
    End Sub

    Private Sub cmdKamokuHelpPL_Click(sender As Object, e As EventArgs) Handles cmdKamokuHelpPL.Click
        Try
            Call gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_SONEKIKAMOKU)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書",
                            MessageBoxButtons.OK, MessageBoxIcon.Hand)
            Exit Sub
        End Try
    End Sub

    Private Sub dgvOmonaKamoku_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvOmonaKamoku.CellClick


        Dim dtb As New DataTable
        Dim cmnd As New OleDbCommand
        Dim i As Integer
        Dim strButtonText As String = ""
        Dim str科目名称 As String = ""
        Dim str科目IDName As String = ""

        ' The clicked cell's text is the shortcut label; it is matched by name, not by position.
        strButtonText = dgvOmonaKamoku.CurrentCell.Value

        'My.Setting.STR_VERSIONがKOZINZIGYONUSHI
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            ' Translates each grid label to the label the account list uses. Labels with no case
            ' here, such as strGrdKazoku or strGrdSiharairisoku, are compared unchanged.
            Select Case strButtonText
                Case frm現金入力.strGrdUriageZeikomi
                    strButtonText = frm現金入力.strCmbUriageZeikomi
                Case frm現金入力.strGrdUriageZeinuki
                    strButtonText = frm現金入力.strCmbUriageZeinuki
                Case frm現金入力.strGrdSyouhizeiSyunyu
                    strButtonText = frm現金入力.strCmbSyohizeiSyunyu
                Case frm現金入力.strGrdZigyozei
                    strButtonText = frm現金入力.strCmbZigyozei
                Case frm現金入力.strGrdZidousyazei
                    strButtonText = frm現金入力.strCmbZidosyazei
                Case frm現金入力.strGrdSyouhizeiHiyo
                    strButtonText = frm現金入力.strCmbSyohizeiHiyo
                Case frm現金入力.strGrdSonotazei
                    strButtonText = frm現金入力.strCmbSonotazei

                    '個人
                Case frm現金入力.strGrdKimatuTanaorosisisan
                    strButtonText = frm現金入力.strCmbKimatutanaorosi
                Case frm現金入力.strGrdSiire
                    strButtonText = frm現金入力.strCmbSiire
                Case frm現金入力.strGrdRyohikoutuuhi
                    strButtonText = frm現金入力.strCmbRyohikoutuu
                Case frm現金入力.strGrdSuidou
                    strButtonText = frm現金入力.strCmbZigyoSuidou
                Case frm現金入力.strGrdTuushin
                    strButtonText = frm現金入力.strCmbZigyoTuusin
                Case frm現金入力.strGrdShinbun
                    strButtonText = frm現金入力.strCmbZigyoShinbun
                Case frm現金入力.strGrdSyoumou
                    strButtonText = frm現金入力.strCmbZigyoSyoumou
                Case frm現金入力.strGrdNidukuriuntin
                    strButtonText = frm現金入力.strCmbZigyoNidukuriuntin
                Case frm現金入力.strGrdKyuryoTingin
                    strButtonText = frm現金入力.strCmbKyuyo
                Case frm現金入力.strGrdKousai
                    strButtonText = frm現金入力.strCmbZigyoKousai
                Case frm現金入力.strGrdHukurikouseihi
                    strButtonText = frm現金入力.strCmbHukurikousei
                Case frm現金入力.strGrdTidaiyatin
                    strButtonText = frm現金入力.strCmbTidaiyatin
                Case frm現金入力.strGrdHokenryo
                    strButtonText = frm現金入力.strCmbHokenryo
                Case frm現金入力.strGrdZappiSonota
                    strButtonText = frm現金入力.strCmbZappiSonota
                Case frm現金入力.strGrdSonota
                    strButtonText = frm現金入力.strCmbSonota
                Case frm現金入力.strGrdUketoririsoku
                    strButtonText = frm現金入力.strCmbUketoririsoku

                    ' 貸方 收受科目
                Case frm現金入力.strGrdUketorihaitou
                    strButtonText = frm現金入力.strCmbUketorihaitou
                Case frm現金入力.strGrdRinzisyunyu
                    strButtonText = frm現金入力.strCmbRinzisyunyu
                Case frm現金入力.strGrdHokenkinsyunyu
                    strButtonText = frm現金入力.strCmbHokenkinsyunyu
                Case frm現金入力.strGrdZatusyunyu
                    strButtonText = frm現金入力.strCmbZatusyunyu
                Case frm現金入力.strGrdSonotaTokusyu
                    strButtonText = frm現金入力.strCmbSonotaTokusyu


            End Select
        End If

        ' Lists display names with the same filter for each 表示順 ≥ '2' row: IDs starting 1003 and
        ' the current sub-account are dropped. Access sorts True (-1) before False (0), so IDs
        ' below 400000 come first, then 500000–509999, 400000–409999, 510000–519999,
        ' 410000–419999, and the rest by 科目ID and 表示順.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            'cmnd相手科目
            cmnd = New OleDbCommand("SELECT 表示名称 FROM Q_入力用科目 " & _
                                "WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1003) AND  科目ID NOT IN('" & _
                                _yokinKamokuID & "')) " & _
                                " ORDER BY (科目ID < '400000'),(科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND  科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,表示順", cn)
        Else
            ' The other editions leave the grid's cells blank, so a click names no account.
            Exit Sub
        End If
        ' The user ID is supplied positionally, the only parameter this command carries.
        cmnd.Parameters.Add("@ユーザID", OleDbType.Integer)

        cmnd.Parameters.Item("@ユーザID").Value = frmMDIParent.giUserID

        Dim da = New OleDbDataAdapter(cmnd)
        dtb = New DataTable
        da.Fill(dtb)
        With dtb
            ' Selecting by index relies on row i here being item i of 科目選択コンボ, so this filter and
            ' order must stay aligned with that combo's items. If no name matches, the selection
            ' is unchanged. If several match, the last one wins because the loop does not stop.
            For i = 0 To .Rows.Count - 1
                str科目IDName = .Rows(i).Item(0).ToString
                If strButtonText = str科目IDName.Trim Then
                    科目選択コンボ.SelectedIndex = i
                End If
            Next i
        End With

    End Sub

    Private Sub SetdgvOmonaKamoku()
        ' Only the CNS_KOZINZIGYONUSHI edition fills the cells; the grid holds nine label columns
        ' per row, and the last two cells of the final row are left empty.
        dgvOmonaKamoku.Rows.Add(3)
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            '1行目
            dgvOmonaKamoku.Rows(0).Cells(0).Value = frm現金入力.strGrdUriageZeikomi
            dgvOmonaKamoku.Rows(0).Cells(1).Value = frm現金入力.strGrdUriageZeinuki
            dgvOmonaKamoku.Rows(0).Cells(2).Value = frm現金入力.strGrdSyouhizeiSyunyu
            dgvOmonaKamoku.Rows(0).Cells(3).Value = frm現金入力.strGrdKazoku
            dgvOmonaKamoku.Rows(0).Cells(4).Value = frm現金入力.strGrdKimatuTanaorosisisan
            dgvOmonaKamoku.Rows(0).Cells(5).Value = frm現金入力.strGrdZigyozei
            dgvOmonaKamoku.Rows(0).Cells(6).Value = frm現金入力.strGrdZidousyazei
            dgvOmonaKamoku.Rows(0).Cells(7).Value = frm現金入力.strGrdSyouhizeiHiyo
            dgvOmonaKamoku.Rows(0).Cells(8).Value = frm現金入力.strGrdSonotazei
            '2行目
            dgvOmonaKamoku.Rows(1).Cells(0).Value = frm現金入力.strGrdSiire
            dgvOmonaKamoku.Rows(1).Cells(1).Value = frm現金入力.strGrdRyohikoutuuhi
            dgvOmonaKamoku.Rows(1).Cells(2).Value = frm現金入力.strGrdSuidou
            dgvOmonaKamoku.Rows(1).Cells(3).Value = frm現金入力.strGrdTuushin
            dgvOmonaKamoku.Rows(1).Cells(4).Value = frm現金入力.strGrdSyoumou
            dgvOmonaKamoku.Rows(1).Cells(5).Value = frm現金入力.strGrdShinbun
            dgvOmonaKamoku.Rows(1).Cells(6).Value = frm現金入力.strGrdNidukuriuntin
            dgvOmonaKamoku.Rows(1).Cells(7).Value = frm現金入力.strGrdKyuryoTingin
            dgvOmonaKamoku.Rows(1).Cells(8).Value = frm現金入力.strGrdKousai
            '3行目
            dgvOmonaKamoku.Rows(2).Cells(0).Value = frm現金入力.strGrdHukurikouseihi
            dgvOmonaKamoku.Rows(2).Cells(1).Value = frm現金入力.strGrdTidaiyatin
            dgvOmonaKamoku.Rows(2).Cells(2).Value = frm現金入力.strGrdHokenryo
            dgvOmonaKamoku.Rows(2).Cells(3).Value = frm現金入力.strGrdZappiSonota
            dgvOmonaKamoku.Rows(2).Cells(4).Value = frm現金入力.strGrdSonota
            dgvOmonaKamoku.Rows(2).Cells(5).Value = frm現金入力.strGrdUketoririsoku
            dgvOmonaKamoku.Rows(2).Cells(6).Value = frm現金入力.strGrdUketorihaitou
            dgvOmonaKamoku.Rows(2).Cells(7).Value = frm現金入力.strGrdRinzisyunyu
            dgvOmonaKamoku.Rows(2).Cells(8).Value = frm現金入力.strGrdHokenkinsyunyu

            '4行目
            dgvOmonaKamoku.Rows(3).Cells(0).Value = frm現金入力.strGrdZatusyunyu
            dgvOmonaKamoku.Rows(3).Cells(1).Value = frm現金入力.strGrdSonotaTokusyu
            dgvOmonaKamoku.Rows(3).Cells(2).Value = frm現金入力.strGrdSiharairisoku
            dgvOmonaKamoku.Rows(3).Cells(3).Value = frm現金入力.strGrdGenkasyokyakuhi
            dgvOmonaKamoku.Rows(3).Cells(4).Value = frm現金入力.strGrdKasidaoresonsitu
            dgvOmonaKamoku.Rows(3).Cells(5).Value = frm現金入力.strGrdSenzyuusyakyuuyo
            dgvOmonaKamoku.Rows(3).Cells(6).Value = frm現金入力.strGrdZatusonsitu
            dgvOmonaKamoku.Rows(3).Cells(7).Value = ""
            dgvOmonaKamoku.Rows(3).Cells(8).Value = ""
        End If

        ' Clearing the current cell leaves nothing preselected, so the first click makes a real
        ' cell current for the CellClick lookup.
        dgvOmonaKamoku.CurrentCell = Nothing

    End Sub

End Class
