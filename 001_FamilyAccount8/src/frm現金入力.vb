' Cash-book entry form that registers cash receipts and payments, lists the vouchers of the month
' shown in the date picker, and lets a listed voucher be reloaded for correction, copied or
' deleted. Each registration goes through mdl伝票モジュール.現金追加, after which DataBind reloads the month
' and the new voucher's row is highlighted. The quick-pick grid holds short subject labels;
' clicking one maps it to the subject combo's display name and selects that entry. Option Compare
' Text makes the = and Select Case string comparisons here use the locale's case-insensitive text
' order instead of binary order.
Option Compare Text

Imports System.Data.OleDb

Public Class frm現金入力
    ''' <summary>
    ''' Loop counters are form fields shared by several methods, so a method looping on i must not
    ''' call DataBind inside that loop, because DataBind loops on i too.
    ''' </summary>
    Private i As Integer       ' ループカウンタ
    Private j As Integer       ' ループカウンタ
    ''' <summary>
    ''' Month last loaded into the list; the ValueChanged handler compares it with the picker so a
    ''' reload happens only when the month actually changes.
    ''' </summary>
    Private old_month As Integer
    ''' <summary>
    ''' Rows of the month currently listed; cleared before each Fill so repeated loads don't pile up
    ''' rows.
    ''' </summary>
    Private dt As New DataTable

    'Add
    Public Const CNS_STANDARD As String = "STANDARD"
    ''' <summary>
    ''' Of these edition constants, only CNS_KOZINZIGYONUSHI is compared with
    ''' My.Settings.STR_VERSION in this form; it switches labels, help files and the quick-pick
    ''' layout.
    ''' </summary>
    Public Const CNS_FAMILY As String = "FAMILY"
    Public Const CNS_PRIVATE As String = "PRIVATE"
    Public Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

    ''' <summary>
    ''' Short labels written into the quick-pick grid cells; dgvOmonaKamoku_CellClick maps them to
    ''' the strCmb display names below.
    ''' </summary>
    Public strGrdKyuryo As String = "給料"
    Public strGrdSyoyo As String = "賞与"
    Public strGrdHukugyo As String = "副業収入"
    Public strGrdKazoku As String = "家族収入"
    Public strGrdNenkin As String = "年金その他"
    Public strGrdSyotokuzei As String = "所得税"
    Public strGrdZyuminzei As String = "住民税"
    Public strGrdSyaho As String = "社会保険料"
    Public strGrdSonotazei As String = "その他税金"
    Public strGrdSyokuryou As String = "食糧費"
    Public strGrdTuushin As String = "通信費"
    Public strGrdKoutuu As String = "交通費"
    Public strGrdSuidou As String = "水道光熱費"
    Public strGrdShinbun As String = "新聞図書費"
    Public strGrdSyoumou As String = "消耗品費"
    Public strGrdSonotanitizyou As String = "その他日常"
    Public strGrdGaisyoku As String = "外食費"
    Public strGrdKousai As String = "交際費"
    Public strGrdIryou As String = "医療費"
    Public strGrdRyokou As String = "旅行費"
    Public strGrdKyouiku As String = "教育費"
    Public strGrdIhuku As String = "衣料費"
    Public strGrdSonotaseikatu As String = "その他生活"
    Public strGrdUketoririsoku As String = "受取利息"
    Public strGrdUketorihaitou As String = "受取配当金"
    Public strGrdZyuzoukyuhu As String = "受贈給付金"
    Public strGrdShisanHeki As String = "資産評価益"
    Public strGrdYeki As String = "有価売却益"
    Public strGrdPsyunyu As String = "ポイント収入"
    Public strGrdSonotaTokusyu As String = "他特別収入"
    Public strGrdZyutakuR As String = "住宅払利息"
    Public strGrdSonotaSrisoku As String = "他支払利息"
    Public strGrdShisanHson As String = "資産評価損"
    Public strGrdYson As String = "有価売却損"
    Public strGrdPson As String = "ポイント損失"
    Public strGrdSonotaTokuson As String = "その他特損"

    ''' <summary>
    ''' The personal-business edition uses this and the following labels in its quick-pick layout.
    ''' </summary>
    Public strGrdUriageZeikomi As String = "売上(税込)"     ' コメントNo.22
    Public strGrdUriageZeinuki As String = "売上(税抜)"        ' コメントNo.22
    Public strGrdSyouhizeiSyunyu As String = "受取消費税"
    Public strGrdKisyuTanaorosisisan As String = "期首棚卸"
    Public strGrdKimatuTanaorosisisan As String = "期末棚卸"
    Public strGrdZigyozei As String = "事業税"
    Public strGrdZidousyazei As String = "自動車税"
    Public strGrdSyouhizeiHiyo As String = "支払消費税"
    Public strGrdNidukuriuntin As String = "荷造運賃"
    Public strGrdSiire As String = "仕入"
    Public strGrdRyohikoutuuhi As String = "旅費交通費"
    Public strGrdKyuryoTingin As String = "給料・賃金"
    Public strGrdHukurikouseihi As String = "福利厚生費"
    Public strGrdTidaiyatin As String = "地代家賃"
    Public strGrdHokenryo As String = "保険料"
    Public strGrdZappiSonota As String = "雑費・その他"
    Public strGrdSonota As String = "その他"
    Public strGrdRinzisyunyu As String = "臨時収入"
    Public strGrdHokenkinsyunyu As String = "保険金収入"
    Public strGrdZatusyunyu As String = "雑収入"
    Public strGrdSiharairisoku As String = "支払利息"
    Public strGrdGenkasyokyakuhi As String = "減価償却費"
    Public strGrdKasidaoresonsitu As String = "貸倒損失"
    Public strGrdSenzyuusyakyuuyo As String = "専従者給与"
    Public strGrdZatusonsitu As String = "雑損失"
    'add end

    'コメント19の対応
    Public strCmbNenkin As String = "年金・その他収入"
    ''' <summary>
    ''' Display names as listed in 科目選択コンボ; a grid label must become exactly one of these, or
    ''' already equal one, to select anything.
    ''' </summary>
    Public strCmbSyotokuzei As String = "税金等 / 所得税"
    Public strCmbZyuminzei As String = "税金等 / 住民税"
    Public strCmbSyaho As String = "税金等 / 社会保険料"
    Public strCmbSonotazei As String = "税金等 / その他税金"

    Public strCmbSyokuryou As String = "日常生活費 / 食糧費"
    Public strCmbTuushin As String = "日常生活費 / 通信費"
    Public strCmbKoutuu As String = "日常生活費 / 交通費"
    Public strCmbSuidou As String = "日常生活費 / 水道光熱費"
    Public strCmbShinbun As String = "日常生活費 / 新聞図書費"
    Public strCmbSyoumou As String = "日常生活費 / 消耗品費"
    Public strCmbSonotanitizyou As String = "日常生活費 / その他"

    Public strCmbGaisyoku As String = "その他生活費 / 外食費"
    Public strCmbKousai As String = "その他生活費 / 交際費"
    Public strCmbIryou As String = "その他生活費 / 医療費"
    Public strCmbRyokou As String = "その他生活費 / 旅行費"
    Public strCmbKyouiku As String = "その他生活費 / 教育費"
    Public strCmbIhuku As String = "その他生活費 / 衣料費"
    Public strCmbSonotaseikatu As String = "その他生活費 / その他"

    Public strCmbUketoririsokuhaitou As String = "受取利息・受取配当金"
    Public strCmbYeki As String = "有価証券売却益"
    Public strCmbPsyunyu As String = "カードポイント収入"
    Public strCmbSonotaTokusyu As String = "その他特別収入"
    Public strCmbZyutakuR As String = "住宅ローン支払利息"
    Public strCmbSonotaSrisoku As String = "その他支払利息"
    Public strCmbYson As String = "有価証券売却損"
    Public strCmbPson As String = "カードポイント損失"
    Public strCmbSonotaTokuson As String = "その他特別消費"


    ''' <summary>
    ''' Display names for the personal-business edition; several reuse a tax or expense label under
    ''' a business heading, so the mapping depends on the edition.
    ''' </summary>
    Public strCmbUriageZeikomi As String = "売上(税込み)"
    Public strCmbUriageZeinuki As String = "売上(税抜き)"
    Public strCmbSyohizeiSyunyu As String = "受取消費税"
    Public strCmbKimatutanaorosi As String = "期末棚卸資産"
    Public strCmbZigyozei As String = "税金等 / 事業税"
    Public strCmbZidosyazei As String = "税金等 / 自動車税"
    Public strCmbSyohizeiHiyo As String = "税金等 / 支払消費税"

    Public strCmbKisyutanaorosi As String = "通常事業費 / 期首棚卸資産"
    Public strCmbSiire As String = "通常事業費 / 仕入"
    Public strCmbRyohikoutuu As String = "通常事業費 / 旅費交通費"
    Public strCmbZigyoSuidou As String = "通常事業費 / 水道光熱費"
    Public strCmbZigyoTuusin As String = "通常事業費 / 通信費"
    Public strCmbZigyoShinbun As String = "通常事業費 / 新聞図書費"
    Public strCmbZigyoSyoumou As String = "通常事業費 / 消耗品費"
    Public strCmbZigyoNidukuriuntin As String = "通常事業費 / 荷造運賃"

    Public strCmbKyuyo As String = "その他事業費 / 給料・賃金"
    Public strCmbZigyoKousai As String = "その他事業費 / 接待交際費"
    Public strCmbHukurikousei As String = "その他事業費 / 福利厚生費"
    Public strCmbTidaiyatin As String = "その他事業費 / 地代家賃"
    Public strCmbHokenryo As String = "その他事業費 / 保険料"
    Public strCmbZappiSonota As String = "その他事業費 / 雑費・その他"
    Public strCmbSonota As String = "その他事業費 / その他"

    Public strCmbUketoririsoku As String = "受取利息"
    Public strCmbUketorihaitou As String = "受取配当金"
    Public strCmbRinzisyunyu As String = "臨時収入"
    Public strCmbHokenkinsyunyu As String = "保険金収入"
    Public strCmbZatusyunyu As String = "雑収入"
    Public strCmbSiharairisoku As String = "支払利息"
    Public strCmbGenkasyokyaku As String = "減価償却費"
    Public strCmbKasidaoresonsitu As String = "貸倒損失"
    Public strCmbSenzuisyakyuyo As String = "専従者給与"
    Public strCmbZatusonsitu As String = "雑損失"
    Public strCmbZyokyakuson As String = "除却損"       ' 2023/10/31 Add


    ''' <summary>
    ''' The picker is first confined to the base year from settings, then narrowed further to start
    ''' at the configured month.
    ''' </summary>
    Private Sub 現金入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        日付ピッカー.MaxDate = New Date(My.Settings.INT_KIJYUN_NEN, 12, 31)
        日付ピッカー.MinDate = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        日付ピッカー.Value = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)

        '個人事業主対応 ラベル調整 2014/10/14
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            cmdKamokuHelpBS.Text = "科目一覧(貸)"
            cmdKamokuHelpPL.Text = "科目一覧(損)"
        End If

        Me.科目選択コンボ.DataBind("")
        Me.摘要コンボ.DataBind(-1)
        DataBind()

        ' Captured before the picker may jump to today, so that jump, if it lands in another
        ' month, fires ValueChanged and reloads the list.
        old_month = Me.日付ピッカー.Value.Month

        ' Index 0 is the default direction; 入力クリア resets to the same value.
        Me.入出金コンボ.SelectedIndex = 0
        ' Today is only a valid default when the configured year is the current one; otherwise the
        ' picker keeps January 1 of the base year.
        If mdl基本モジュール.設定年 = Today.Year Then
            日付ピッカー.Value = Today
        End If

        日付ピッカー.MinDate = New Date(mdl基本モジュール.設定年, mdl基本モジュール.Get設定月(), 1)

        ' Filled last, after the version check, because the layout depends on the edition.
        SetdgvOmonaKamoku()

    End Sub

    ''' <summary>
    ''' Reloads the cash list for the picker's month; called on load, after each registration or
    ''' deletion, and whenever the month changes.
    ''' </summary>
    Public Sub DataBind()

        ' Filters only by the month number taken from the picker.
        Dim cmd As New OleDbCommand("SELECT * FROM Q_明細_現金 WHERE MONTH(伝票日付)=@月", cn)
        Dim adp As OleDbDataAdapter

        ' OleDb binds parameters by their order, not their names, so the order of these Add calls
        ' decides which placeholder of the statement or its saved query each value fills; user ID
        ' first, month second.
        cmd.Parameters.Add("@ユーザID", OleDbType.Integer)
        cmd.Parameters.Add("@月", OleDbType.Integer)

        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        cmd.Parameters("@月").Value = 日付ピッカー.Value.Month
        adp = New OleDbDataAdapter(cmd)

        dt.Clear()
        adp.Fill(dt)

        ' The grid is rebuilt row by row from dt rather than bound to it.
        dgv1.Rows.Clear()

        For i = 0 To dt.Rows.Count - 1

            With dgv1
                ' Column 0 keeps the voucher ID that the click handlers read back; columns 7 to 9
                ' receive the button captions used as 訂正, 複写 and 削除 actions.
                .Rows.Add(dt.Rows(i)("伝票ID"), _
                          dt.Rows(i)("伝票日付"), _
                          dt.Rows(i)("摘要"), _
                          dt.Rows(i)("相手科目"), _
                          dt.Rows(i)("入金"), _
                          dt.Rows(i)("出金"), _
                          dt.Rows(i)("残高"), "訂正", "複写", "削除")
            End With

        Next

    End Sub

    ''' <summary>
    ''' Runs the same enable check on every key release as well as on TextChanged.
    ''' </summary>
    Private Sub 金額テキスト_KeyUp(sender As Object, e As KeyEventArgs) Handles 金額テキスト.KeyUp
        登録ボタン可否変更(sender, New System.EventArgs) ' Java に慣れている方向け
    End Sub

    ''' <summary>
    ''' Keeps 登録 enabled only while every input is usable; shared by the date, amount, direction and
    ''' subject events and called after a grid row is loaded.
    ''' </summary>
    Private Sub 登録ボタン可否変更(sender As Object, e As EventArgs) Handles 日付ピッカー.Leave, 金額テキスト.TextChanged, 入出金コンボ.SelectedIndexChanged, 科目選択コンボ.SelectedIndexChanged
        ' AndAlso stops at the first failure, so CLng runs only on text that passed IsNumeric; an
        ' amount of "0" or "-5" keeps the button disabled, as does an empty subject or direction
        ' selection.
        If IsDate(日付ピッカー.Value) = True AndAlso 金額テキスト.TextLength > 0 AndAlso IsNumeric(金額テキスト.Text) = True AndAlso CLng(金額テキスト.Text) > 0 AndAlso 入出金コンボ.SelectedIndex > -1 AndAlso 科目選択コンボ.SelectedIndex > -1 Then
            登録ボタン.Enabled = True
        Else
            登録ボタン.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Saves the entry, reloads the month, highlights the saved voucher and then clears the inputs.
    ''' </summary>
    Private Sub 登録ボタン_Click(sender As Object, e As EventArgs) Handles 登録ボタン.Click
        Dim bottanNo As Integer 'ボタンタグ一時保管領域

        ' Tag holds the voucher ID when a row was loaded through 訂正 and -1 after a clear or a
        ' copy; the last argument passes the chosen description's value, or -1 when the
        ' description was typed instead of picked.
        bottanNo = mdl伝票モジュール.現金追加(Me.日付ピッカー.Value, CShort(Me.入出金コンボ.SelectedIndex), CLng(Me.金額テキスト.Text), CInt(Me.科目選択コンボ.SelectedValue), Me.摘要コンボ.Text, CInt(Me.登録ボタン.Tag), IIf(Me.摘要コンボ.SelectedIndex > -1, Me.摘要コンボ.SelectedValue, -1))

        ' Reload before searching, so the saved voucher is present in the grid.
        DataBind()

        ' Drops the default selection on the first row so only the saved row appears highlighted.
        dgv1(1, 0).Selected = False

        ' Matches on column 0 against the ID returned by 現金追加.
        For i = 0 To dgv1.Rows.Count - 1
            If dgv1(0, i).Value = bottanNo Then
                ' With ten columns, Count - 4 gives 6, so cells 1 to 6 (date to balance) are
                ' selected, skipping the ID and the three button columns.
                For j = 1 To dgv1.Columns.Count - 4
                    dgv1.Rows(i).Cells(j).Selected = True
                Next
            End If
        Next

        入力クリア()
        ' Returns the description list to the state it had at load, when no subject was chosen.
        Me.摘要コンボ.DataBind(-1)

    End Sub

    ''' <summary>
    ''' Resets the inputs for a new entry; the Tag of -1 keeps the next registration from carrying a
    ''' previously loaded voucher ID.
    ''' </summary>
    Private Sub 入力クリア()
        入出金コンボ.SelectedIndex = 0
        金額テキスト.Text = 0
        科目選択コンボ.SelectedIndex = -1 ' a bound combo that stood on a row is back on row 0 after one -1 under Mono
        科目選択コンボ.SelectedIndex = -1
        摘要コンボ.Text = ""
        登録ボタン.Enabled = False
        登録ボタン.Tag = -1
    End Sub

    Private Sub クリアボタン_Click(sender As Object, e As EventArgs) Handles クリアボタン.Click
        入力クリア()
    End Sub

    ''' <summary>
    ''' Reloads only across month boundaries; moving within a month leaves the list as it is.
    ''' </summary>
    Private Sub 日付ピッカー_ValueChanged(sender As Object, e As EventArgs) Handles 日付ピッカー.ValueChanged
        If old_month <> 日付ピッカー.Value.Month Then
            DataBind()
            old_month = Me.日付ピッカー.Value.Month
        End If
    End Sub

    ''' <summary>
    ''' Fills the description list for the chosen subject, but only when no description text has
    ''' been entered yet, so typed text is not replaced.
    ''' </summary>
    Private Sub 科目選択コンボ_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles 科目選択コンボ.SelectionChangeCommitted
        ' Index 0 gives 0 and -1 gives -1, so neither rebinds; index 3 gives 3 and rebinds. And
        ' evaluates both sides, unlike AndAlso.
        If Me.科目選択コンボ.SelectedIndex Mod 100000 > 0 And Me.摘要コンボ.Text = "" Then
            Me.摘要コンボ.DataBind(科目選択コンボ.SelectedValue)
        End If
    End Sub

    ''' <summary>
    ''' Handles the three button columns of the list; header clicks return before the combo flag is
    ''' raised, and clicks on columns 0 to 6 do nothing.
    ''' </summary>
    Private Sub dgv1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv1.CellClick
        Dim 伝票 As 伝票
        Dim strKamoku As String = ""        ' コメントNo.43
        Dim StrHojoKamoku As String = ""    ' コメントNo.43

        If e.RowIndex < 0 Then ' ヘッダークリック
            Return
        End If
        科目選択コンボ.BlnDgvclick = True

        ' Column numbers follow the order DataBind adds the cells: 7 訂正, 8 複写, 9 削除.
        Select Case e.ColumnIndex
            Case 7 '訂正
                ' begin コメントNo.43
                伝票 = New 伝票(CInt(dgv1(0, e.RowIndex).Value))
                ' The combined debit account and sub-account ID decides the layout: when it equals
                ' "100000", the direction index becomes 1 and the combo shows the credit side;
                ' otherwise index 0 and the debit side.
                strKamoku = 伝票.借方勘定科目ID + 伝票.借方補助科目ID
                StrHojoKamoku = 伝票.貸方勘定科目ID + 伝票.貸方補助科目ID

                日付ピッカー.Value = 伝票.日付
                入出金コンボ.SelectedIndex = IIf(strKamoku = "100000", 1, 0)
                ' end コメントNo.43

                金額テキスト.Text = 伝票.金額
                ' begin コメントNo.43
                科目選択コンボ.SelectedValue = IIf(strKamoku = "100000", StrHojoKamoku, strKamoku)
                摘要コンボ.Text = 伝票.摘要
                登録ボタン.Tag = dgv1(0, e.RowIndex).Value

                登録ボタン可否変更(sender, New System.EventArgs)
            ' Loads the voucher exactly as 訂正 does but sets Tag to -1, so registering passes -1
            ' instead of the source voucher's ID.
            Case 8 '複写
                伝票 = New 伝票(CInt(dgv1(0, e.RowIndex).Value))
                strKamoku = 伝票.借方勘定科目ID + 伝票.借方補助科目ID
                StrHojoKamoku = 伝票.貸方勘定科目ID + 伝票.貸方補助科目ID

                日付ピッカー.Value = 伝票.日付
                入出金コンボ.SelectedIndex = IIf(strKamoku = "100000", 1, 0)
                金額テキスト.Text = 伝票.金額
                科目選択コンボ.SelectedValue = IIf(strKamoku = "100000", StrHojoKamoku, strKamoku)
                摘要コンボ.Text = 伝票.摘要
                登録ボタン.Tag = -1

                登録ボタン可否変更(sender, New System.EventArgs)
                ' end コメントNo.43
            Case 9 ' 削除
                ' Deletion happens only after an explicit Yes; the list is reloaded afterwards so
                ' balances are redisplayed.
                If MessageBox.Show("選択された情報を削除します。" & vbCrLf & "一度削除すると取り消すことは出来ません。" & vbCrLf & "よろしいですか？", "削除の確認", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
                    伝票削除(CInt(dgv1(0, e.RowIndex).Value), True)
                    DataBind()
                End If
        End Select
        科目選択コンボ.BlnDgvclick = False
    End Sub

    ''' <summary>
    ''' Double-clicking a data cell or the 訂正 column loads the voucher like 訂正; column 0 and the
    ''' copy and delete columns are ignored here.
    ''' </summary>
    Private Sub dgv1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgv1.CellDoubleClick
        Dim 伝票 As 伝票
        Dim strKamoku As String = ""        ' コメントNo.43
        Dim StrHojoKamoku As String = ""    ' コメントNo.43
        If e.RowIndex < 0 Then ' ヘッダークリック
            Return
        End If
        科目選択コンボ.BlnDgvclick = True

        Select Case e.ColumnIndex
            Case 1, 2, 3, 4, 5, 6, 7 '訂正
                ' begin コメントNo.43
                伝票 = New 伝票(CInt(dgv1(0, e.RowIndex).Value))
                strKamoku = 伝票.借方勘定科目ID + 伝票.借方補助科目ID
                StrHojoKamoku = 伝票.貸方勘定科目ID + 伝票.貸方補助科目ID

                日付ピッカー.Value = 伝票.日付
                入出金コンボ.SelectedIndex = IIf(strKamoku = "100000", 1, 0)
                ' end コメントNo.43

                金額テキスト.Text = 伝票.金額
                ' begin コメントNo.43
                科目選択コンボ.SelectedValue = IIf(strKamoku = "100000", StrHojoKamoku, strKamoku)
                摘要コンボ.Text = 伝票.摘要
                登録ボタン.Tag = dgv1(0, e.RowIndex).Value

                登録ボタン可否変更(sender, New System.EventArgs)
        End Select
        科目選択コンボ.BlnDgvclick = False
    End Sub

    ''' <summary>
    ''' Opens the cash-entry guide from the folder for the running edition; any failure is reported
    ''' in a message box instead of propagating.
    ''' </summary>
    Private Sub cmdCashHelp_Click(sender As Object, e As EventArgs) Handles cmdCashHelp.Click
        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_GENKIN)
            Else
                gsubOpenPDFFile("\document\手引き\", My.Settings.TEBIKI_GENKIN_PDF_FILE_NAME)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' The same pattern for the balance-sheet subject list, whose button caption changes in the
    ''' personal-business edition at load.
    ''' </summary>
    Private Sub cmdKamokuHelpBS_Click(sender As Object, e As EventArgs) Handles cmdKamokuHelpBS.Click
        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_TAISYAKUKAMOKU)
            Else
                gsubOpenPDFFile("\document\科目一覧\", My.Settings.KAMOKU_PDF_FILE_NAME_BS)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdKamokuHelpPL_Click(sender As Object, e As EventArgs) Handles cmdKamokuHelpPL.Click
        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_SONEKIKAMOKU)
            Else
                gsubOpenPDFFile("\document\科目一覧\", My.Settings.KAMOKU_PDF_FILE_NAME_PL)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a quick-pick label into a selection in 科目選択コンボ: label to display name, then display
    ''' name to index.
    ''' </summary>
    Private Sub dgvOmonaKamoku_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles dgvOmonaKamoku.CellClick
        Dim cmd As OleDbCommand
        Dim adp As OleDbDataAdapter
        ' Local table distinct from the form's dt field, so the listed vouchers stay untouched.
        Dim dt As New DataTable


        Dim tmpstr As String = ""
        Dim cmbstr As String = ""
        Dim tmpcombo As String = ""
        Dim k As Integer           ' ループカウンタ

        cmd = New OleDbCommand
        tmpstr = ""
        cmbstr = ""
        tmpcombo = ""


        ' Labels with no case below pass through unchanged and must already equal a display name,
        ' such as 給料 or 支払利息.
        tmpstr = dgvOmonaKamoku.CurrentCell.Value

        ' The same label can map differently per edition; 交際費 becomes その他事業費 / 接待交際費 here but
        ' その他生活費 / 交際費 in the standard edition.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            Select Case tmpstr
                Case strGrdUriageZeikomi
                    tmpstr = strCmbUriageZeikomi
                Case strGrdUriageZeinuki
                    tmpstr = strCmbUriageZeinuki
                Case strGrdSyouhizeiSyunyu
                    tmpstr = strCmbSyohizeiSyunyu
                Case strGrdZigyozei
                    tmpstr = strCmbZigyozei
                Case strGrdZidousyazei
                    tmpstr = strCmbZidosyazei
                Case strGrdSyouhizeiHiyo
                    tmpstr = strCmbSyohizeiHiyo
                Case strGrdSonotazei
                    tmpstr = strCmbSonotazei
                Case strGrdKimatuTanaorosisisan
                    tmpstr = strCmbKimatutanaorosi
                Case strGrdSiire
                    tmpstr = strCmbSiire
                Case strGrdRyohikoutuuhi
                    tmpstr = strCmbRyohikoutuu

                Case strGrdSuidou
                    tmpstr = strCmbZigyoSuidou
                Case strGrdTuushin
                    tmpstr = strCmbZigyoTuusin
                Case strGrdShinbun
                    tmpstr = strCmbZigyoShinbun
                Case strGrdSyoumou
                    tmpstr = strCmbZigyoSyoumou
                Case strGrdNidukuriuntin
                    tmpstr = strCmbZigyoNidukuriuntin
                Case strGrdKyuryoTingin
                    tmpstr = strCmbKyuyo
                Case strGrdKousai
                    tmpstr = strCmbZigyoKousai
                Case strGrdHukurikouseihi
                    tmpstr = strCmbHukurikousei

                Case strGrdTidaiyatin
                    tmpstr = strCmbTidaiyatin
                Case strGrdHokenryo
                    tmpstr = strCmbHokenryo
                Case strGrdZappiSonota
                    tmpstr = strCmbZappiSonota
                Case strGrdSonota
                    tmpstr = strCmbSonota

                Case strGrdUketoririsoku          ' 2023/10/31 Add
                    tmpstr = strCmbUketoririsoku
                Case strGrdUketorihaitou
                    tmpstr = strCmbUketorihaitou

                Case strGrdRinzisyunyu
                    tmpstr = strCmbRinzisyunyu
                Case strGrdHokenkinsyunyu
                    tmpstr = strCmbHokenkinsyunyu
                Case strGrdZatusyunyu
                    tmpstr = strCmbZatusyunyu
                Case strGrdSonotaTokusyu
                    tmpstr = strCmbSonotaTokusyu
            End Select
        Else
            ' Standard edition mapping.
            Select Case tmpstr
                Case strGrdNenkin
                    tmpstr = strCmbNenkin
                Case strGrdSyotokuzei
                    tmpstr = strCmbSyotokuzei
                Case strGrdZyuminzei
                    tmpstr = strCmbZyuminzei
                Case strGrdSyaho
                    tmpstr = strCmbSyaho
                Case strGrdSonotazei
                    tmpstr = strCmbSonotazei

                Case strGrdSyokuryou
                    tmpstr = strCmbSyokuryou
                Case strGrdTuushin
                    tmpstr = strCmbTuushin
                Case strGrdKoutuu
                    tmpstr = strCmbKoutuu
                Case strGrdSuidou
                    tmpstr = strCmbSuidou
                Case strGrdShinbun
                    tmpstr = strCmbShinbun
                Case strGrdSyoumou
                    tmpstr = strCmbSyoumou
                Case strGrdSonotanitizyou
                    tmpstr = strCmbSonotanitizyou

                Case strGrdGaisyoku
                    tmpstr = strCmbGaisyoku
                Case strGrdKousai
                    tmpstr = strCmbKousai
                Case strGrdIryou
                    tmpstr = strCmbIryou
                Case strGrdRyokou
                    tmpstr = strCmbRyokou
                Case strGrdKyouiku
                    tmpstr = strCmbKyouiku
                Case strGrdIhuku
                    tmpstr = strCmbIhuku
                Case strGrdSonotaseikatu
                    tmpstr = strCmbSonotaseikatu

                ' Both interest and dividend labels map to the single combined display name
                ' 受取利息・受取配当金 in this edition.
                Case strGrdUketoririsoku
                    tmpstr = strCmbUketoririsokuhaitou
                Case strGrdUketorihaitou
                    tmpstr = strCmbUketoririsokuhaitou

                Case strGrdYeki
                    tmpstr = strCmbYeki
                Case strGrdPsyunyu
                    tmpstr = strCmbPsyunyu
                Case strGrdSonotaTokusyu
                    tmpstr = strCmbSonotaTokusyu

                Case strGrdZyutakuR
                    tmpstr = strCmbZyutakuR
                Case strGrdSonotaSrisoku
                    tmpstr = strCmbSonotaSrisoku

                Case strGrdYson
                    tmpstr = strCmbYson
                Case strGrdPson
                    tmpstr = strCmbPson
                Case strGrdSonotaTokuson
                    tmpstr = strCmbSonotaTokuson
            End Select
        End If

        ' In Access a true comparison sorts as -1 before false as 0, so ascending keys put IDs
        ' below 400000 first, then 500000-509999, 400000-409999, 510000-519999, 410000-419999,
        ' then the rest by ID and order; for example "500100" sorts ahead of "405000".
        cmd = New OleDbCommand("SELECT 表示名称 FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1000,1001,1002,1003))  ORDER BY (科目ID < '400000'),(科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND  科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,表示順", cn)
        ' Supplied by position, like the parameters in DataBind.
        cmd.Parameters.Add("@ユーザID", OleDbType.Integer)
        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        adp = New OleDbDataAdapter(cmd)
        dt = New DataTable
        adp.Fill(dt)

        ' The selected index is the row's position in this result, so the filter and ORDER BY must
        ' yield the subjects in the same order as 科目選択コンボ's items; the loop does not stop early,
        ' so the last matching row wins, and no match leaves the selection unchanged.
        For k = 0 To dt.Rows.Count - 1
            cmbstr = dt.Rows(k).Item(0).ToString
            ' Trim lets names stored with padding still match.
            If tmpstr = cmbstr.Trim Then
                科目選択コンボ.SelectedIndex = k
            End If
        Next
    End Sub

    ''' <summary>
    ''' Writes the quick-pick labels for the running edition into a grid of nine columns, one label
    ''' per cell.
    ''' </summary>
    Private Sub SetdgvOmonaKamoku()
        dgvOmonaKamoku.Rows.Add(3)
        ' begin コメントNo.22
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then

            ' Personal-business layout: sales and taxes, then business expenses, then other income
            ' and losses.
            dgvOmonaKamoku.Rows(0).Cells(0).Value = strGrdUriageZeikomi
            dgvOmonaKamoku.Rows(0).Cells(1).Value = strGrdUriageZeinuki
            dgvOmonaKamoku.Rows(0).Cells(2).Value = strGrdSyouhizeiSyunyu
            ' 家族収入 has no case in the personal-business mapping, so it is looked up under its own
            ' text.
            dgvOmonaKamoku.Rows(0).Cells(3).Value = strGrdKazoku
            dgvOmonaKamoku.Rows(0).Cells(4).Value = strGrdKimatuTanaorosisisan
            dgvOmonaKamoku.Rows(0).Cells(5).Value = strGrdZigyozei
            dgvOmonaKamoku.Rows(0).Cells(6).Value = strGrdZidousyazei
            dgvOmonaKamoku.Rows(0).Cells(7).Value = strGrdSyouhizeiHiyo
            dgvOmonaKamoku.Rows(0).Cells(8).Value = strGrdSonotazei

            dgvOmonaKamoku.Rows(1).Cells(0).Value = strGrdSiire
            dgvOmonaKamoku.Rows(1).Cells(1).Value = strGrdRyohikoutuuhi
            dgvOmonaKamoku.Rows(1).Cells(2).Value = strGrdSuidou
            dgvOmonaKamoku.Rows(1).Cells(3).Value = strGrdTuushin
            dgvOmonaKamoku.Rows(1).Cells(4).Value = strGrdSyoumou
            dgvOmonaKamoku.Rows(1).Cells(5).Value = strGrdShinbun
            dgvOmonaKamoku.Rows(1).Cells(6).Value = strGrdNidukuriuntin
            dgvOmonaKamoku.Rows(1).Cells(7).Value = strGrdKyuryoTingin
            dgvOmonaKamoku.Rows(1).Cells(8).Value = strGrdKousai

            dgvOmonaKamoku.Rows(2).Cells(0).Value = strGrdHukurikouseihi
            dgvOmonaKamoku.Rows(2).Cells(1).Value = strGrdTidaiyatin
            dgvOmonaKamoku.Rows(2).Cells(2).Value = strGrdHokenryo
            dgvOmonaKamoku.Rows(2).Cells(3).Value = strGrdZappiSonota
            dgvOmonaKamoku.Rows(2).Cells(4).Value = strGrdSonota
            dgvOmonaKamoku.Rows(2).Cells(5).Value = strGrdUketoririsoku
            dgvOmonaKamoku.Rows(2).Cells(6).Value = strGrdUketorihaitou
            dgvOmonaKamoku.Rows(2).Cells(7).Value = strGrdRinzisyunyu
            dgvOmonaKamoku.Rows(2).Cells(8).Value = strGrdHokenkinsyunyu

            ' The two trailing cells stay blank.
            dgvOmonaKamoku.Rows(3).Cells(0).Value = strGrdZatusyunyu
            dgvOmonaKamoku.Rows(3).Cells(1).Value = strGrdSonotaTokusyu
            dgvOmonaKamoku.Rows(3).Cells(2).Value = strGrdSiharairisoku
            dgvOmonaKamoku.Rows(3).Cells(3).Value = strGrdGenkasyokyakuhi
            dgvOmonaKamoku.Rows(3).Cells(4).Value = strGrdKasidaoresonsitu
            dgvOmonaKamoku.Rows(3).Cells(5).Value = strGrdSenzyuusyakyuuyo
            dgvOmonaKamoku.Rows(3).Cells(6).Value = strGrdZatusonsitu
            dgvOmonaKamoku.Rows(3).Cells(7).Value = ""
            dgvOmonaKamoku.Rows(3).Cells(8).Value = ""
        Else

            ' Standard layout: income and taxes, daily living costs, other living costs, then
            ' special income and losses.
            dgvOmonaKamoku.Rows(0).Cells(0).Value = strGrdKyuryo
            dgvOmonaKamoku.Rows(0).Cells(1).Value = strGrdSyoyo
            dgvOmonaKamoku.Rows(0).Cells(2).Value = strGrdHukugyo
            dgvOmonaKamoku.Rows(0).Cells(3).Value = strGrdKazoku
            dgvOmonaKamoku.Rows(0).Cells(4).Value = strGrdNenkin
            dgvOmonaKamoku.Rows(0).Cells(5).Value = strGrdSyotokuzei
            dgvOmonaKamoku.Rows(0).Cells(6).Value = strGrdZyuminzei
            dgvOmonaKamoku.Rows(0).Cells(7).Value = strGrdSyaho
            dgvOmonaKamoku.Rows(0).Cells(8).Value = strGrdSonotazei

            dgvOmonaKamoku.Rows(1).Cells(0).Value = strGrdSyokuryou
            dgvOmonaKamoku.Rows(1).Cells(1).Value = strGrdTuushin
            dgvOmonaKamoku.Rows(1).Cells(2).Value = strGrdKoutuu
            dgvOmonaKamoku.Rows(1).Cells(3).Value = strGrdSuidou
            dgvOmonaKamoku.Rows(1).Cells(4).Value = strGrdShinbun
            dgvOmonaKamoku.Rows(1).Cells(5).Value = strGrdSyoumou
            dgvOmonaKamoku.Rows(1).Cells(6).Value = strGrdSonotanitizyou
            dgvOmonaKamoku.Rows(1).Cells(7).Value = strGrdGaisyoku
            dgvOmonaKamoku.Rows(1).Cells(8).Value = strGrdKousai

            dgvOmonaKamoku.Rows(2).Cells(0).Value = strGrdIryou
            dgvOmonaKamoku.Rows(2).Cells(1).Value = strGrdRyokou
            dgvOmonaKamoku.Rows(2).Cells(2).Value = strGrdKyouiku
            dgvOmonaKamoku.Rows(2).Cells(3).Value = strGrdIhuku
            dgvOmonaKamoku.Rows(2).Cells(4).Value = strGrdSonotaseikatu
            ' Clicking either of these selects the same combined interest-and-dividend entry in
            ' this edition.
            dgvOmonaKamoku.Rows(2).Cells(5).Value = strGrdUketoririsoku
            dgvOmonaKamoku.Rows(2).Cells(6).Value = strGrdUketorihaitou
            dgvOmonaKamoku.Rows(2).Cells(7).Value = strGrdZyuzoukyuhu
            dgvOmonaKamoku.Rows(2).Cells(8).Value = strGrdShisanHeki


            dgvOmonaKamoku.Rows(3).Cells(0).Value = strGrdYeki
            dgvOmonaKamoku.Rows(3).Cells(1).Value = strGrdPsyunyu
            dgvOmonaKamoku.Rows(3).Cells(2).Value = strGrdSonotaTokusyu
            dgvOmonaKamoku.Rows(3).Cells(3).Value = strGrdZyutakuR
            dgvOmonaKamoku.Rows(3).Cells(4).Value = strGrdSonotaSrisoku
            dgvOmonaKamoku.Rows(3).Cells(5).Value = strGrdShisanHson
            dgvOmonaKamoku.Rows(3).Cells(6).Value = strGrdYson
            dgvOmonaKamoku.Rows(3).Cells(7).Value = strGrdPson
            dgvOmonaKamoku.Rows(3).Cells(8).Value = strGrdSonotaTokuson

        End If
        ' end コメントNo.22

        'セル選択解除
        dgvOmonaKamoku.CurrentCell = Nothing

    End Sub

End Class
