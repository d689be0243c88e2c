' Form for entering deposit and withdrawal vouchers against one sub-account under account 1003,
' with the selected month's vouchers listed in dgv1 alongside correct, copy and delete buttons.
' Load bounds the date pickers to the settings year, fills the sub-account combo, binds the
' account and summary combos, loads the grid and builds the quick-pick label grid. _yokinKamokuID
' is the shared state read by DataBind, the save call, the edit loaders and the quick-pick query;
' changing the sub-account rewrites it and reloads. 登録ボタン.Tag carries the voucher ID being
' corrected, or -1 for a new one. Option Compare Text makes every string = and <> here
' case-insensitive, including the Select Case on grid labels and the account ID checks.
Option Compare Text

Public Class frm普通預金入力

    ''' <summary>
    ''' Compared with My.Settings.STR_VERSION throughout the form to switch captions, help files,
    ''' the quick-pick labels and the account query between two editions.
    ''' </summary>
    Private Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

    ''' <summary>
    ''' Key of the selected sub-account: the account ID and sub-account ID joined, so "1003" and
    ''' "01" give "100301". It is passed to the grid query, the account combo and the save call, and
    ''' is compared with a loaded voucher's debit side to tell the direction.
    ''' </summary>
    Private _yokinKamokuID As String = "100301"

    ''' <summary>
    ''' Class-level loop counters shared by DataBind and the save handler. The save handler's loop
    ''' runs only after DataBind has returned, so the two never hold i at the same time.
    ''' </summary>
    Private i As Integer
    Private j As Integer

    ''' <summary>
    ''' Order matters here: the picker's value and old_month must be settled before MinDate is
    ''' narrowed, and the sub-account must be bound before DataBind reads _yokinKamokuID.
    ''' </summary>
    Private Sub 普通預金入力_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Dim myDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim myDataTable As DataTable
        Dim myDataCommand As New System.Data.OleDb.OleDbCommand

        ' Each picker is limited to 1 January through 31 December of INT_KIJYUN_NEN and starts on
        ' 1 January of that year.
        DateTimePicker1.MaxDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 12, 31, 0, 0, 0, 0)
        DateTimePicker1.MinDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1, 0, 0, 0, 0)
        DateTimePicker1.Value = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1, 0, 0, 0, 0)
        DateTimePicker2.MaxDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 12, 31, 0, 0, 0, 0)
        DateTimePicker2.MinDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1, 0, 0, 0, 0)
        DateTimePicker2.Value = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1, 0, 0, 0, 0)
        DateTimePicker3.MaxDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 12, 31, 0, 0, 0, 0)
        DateTimePicker3.MinDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1, 0, 0, 0, 0)
        DateTimePicker3.Value = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1, 0, 0, 0, 0)

        日付ピッカー.MaxDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 12, 31, 0, 0, 0, 0)
        日付ピッカー.MinDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1, 0, 0, 0, 0)
        日付ピッカー.Value = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1, 0, 0, 0, 0)

        ' In the KOZINZIGYOUNUSHI edition, the two account-list help buttons get different
        ' captions.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            cmdKamokuHelpBS.Text = "科目一覧(貸)"
            cmdKamokuHelpPL.Text = "科目一覧(損)"
        End If

        'select
        With myDataCommand
            ' Builds 科目ID by concatenating the account and sub-account IDs, matching the form of
            ' _yokinKamokuID. Sub-account '00' and rows whose 入力可否 is not 0 are left out, and only
            ' the current user's rows are returned.
            .CommandText = "SELECT M_勘定科目.勘定科目ID & M_補助科目.補助科目ID AS 科目ID,M_補助科目.補助科目名 AS 名称 " & _
            "  FROM M_勘定科目,M_補助科目 " & _
            " WHERE M_勘定科目.勘定科目ID = M_補助科目.勘定科目ID" & _
            " AND M_勘定科目.勘定科目ID='1003'" & _
            " AND M_補助科目.補助科目ID <> '00' AND M_補助科目.入力可否=0 " & _
            "  AND M_補助科目.ユーザID = ?"
            .Connection = cn
            ' OleDb binds parameters by position, so this single value fills the ? placeholder
            ' whatever name it is given.
            .Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            .Parameters("@ユーザID").Value = frmMDIParent.giUserID

            myDataAdapter = New OleDb.OleDbDataAdapter(myDataCommand)

            myDataTable = New DataTable
            myDataAdapter.Fill(myDataTable)

            ' DisplayMember and ValueMember are set before DataSource, and SelectedValue last, so
            ' the default account is selected by ID.
            combo補助科目.DisplayMember = "名称"
            combo補助科目.ValueMember = "科目ID"
            combo補助科目.DataSource = myDataTable
            combo補助科目.SelectedValue = _yokinKamokuID

            ' Defaults to today only when the set year is the current year; otherwise the picker
            ' keeps 1 January.
            If 設定年 = Today.Year Then
                日付ピッカー.Value = Today
            End If
            日付ピッカー.Focus()
            ' old_month is recorded before MinDate is raised. If the new MinDate is later than the
            ' current value, the picker moves up to MinDate and raises ValueChanged, and a month
            ' that differs from old_month then reloads the grid.
            old_month = 日付ピッカー.Value.Month()
            日付ピッカー.MinDate = New Date(設定年, Get設定月(), 1)

        End With

        ' Binds the counter-account combo for the current deposit account and the summary combo
        ' with -1.
        Me.科目選択コンボ.DataBind(_yokinKamokuID.ToString)
        Me.摘要コンボ.DataBind(-1)

        Call DataBind()

        ' Fills the quick-pick label grid once; dgvOmonaKamoku_CellClick maps these labels back to
        ' combo entries.
        SetdgvOmonaKamoku()

        ' The KOZINZIGYOUNUSHI edition hides the salary and housing-loan help buttons and widens
        ' Label1 into the freed space.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            cmdKYUYOHelp.Visible = False
            cmdJYUTAKULOANHelp.Visible = False
            Me.Label1.Size = New Size(300, 27)
        End If
    End Sub

    ''' <summary>
    ''' Reloads dgv1 from Q_明細_預金 for the month shown in 日付ピッカー. Each row holds the voucher ID,
    ''' date, summary, counter-account, in, out and balance, followed by the three button captions
    ''' in columns 7, 8 and 9 that dgv1_CellClick switches on.
    ''' </summary>
    Public Sub DataBind()

        Dim myDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim myDataTable As DataTable
        Dim myDataCommand As New System.Data.OleDb.OleDbCommand

        With myDataCommand
            .CommandText = "SELECT * " & _
                           "FROM Q_明細_預金 " & _
                           "WHERE MONTH(伝票日付)=@月"
            .Connection = cn
            ' OleDb ignores these names and binds by position, so the order of the three Add calls
            ' decides which value each placeholder in the statement and the saved query receives.
            .Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            .Parameters.Add("選択科目ID", OleDb.OleDbType.Integer)
            .Parameters.Add("@月", OleDb.OleDbType.Integer)
            .Parameters("@ユーザID").Value = frmMDIParent.giUserID
            .Parameters("選択科目ID").Value = _yokinKamokuID
            .Parameters("@月").Value = 日付ピッカー.Value.Month

            myDataAdapter = New OleDb.OleDbDataAdapter(myDataCommand)

            myDataTable = New DataTable
            myDataAdapter.Fill(myDataTable)

            ' The grid is cleared and refilled by hand rather than bound, so each reload discards
            ' any selection the user had.
            dgv1.Rows.Clear()
            For i = 0 To myDataTable.Rows.Count - 1
                dgv1.Rows.Add(myDataTable.Rows(i)("伝票ID"), myDataTable.Rows(i)("伝票日付"), _
                              myDataTable.Rows(i)("摘要"), myDataTable.Rows(i)("相手科目"), myDataTable.Rows(i)("入金"), _
                              myDataTable.Rows(i)("出金"), myDataTable.Rows(i)("残高"), _
                              "訂正", "複写", "削除")
            Next
        End With
    End Sub

    ''' <summary>
    ''' Runs on every change to the amount, direction and counter-account, and when the date picker
    ''' loses focus, so the save button only enables while a complete voucher is on screen. 入力クリア,
    ''' the edit loaders and combo changes all pass through here.
    ''' </summary>
    Private Sub 登録ボタン可否変更(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 日付ピッカー.Leave, _
        金額テキスト.TextChanged, 入出金コンボ.SelectedIndexChanged, 科目選択コンボ.SelectedIndexChanged
        ' AndAlso stops at the first failure, so CLng is reached only once IsNumeric has passed.
        ' CLng rounds, so "0.4" becomes 0 and keeps the button disabled, while "1.5" becomes 2 and
        ' enables it.
        If IsDate(日付ピッカー.Value) AndAlso _
            金額テキスト.TextLength > 0 AndAlso _
            IsNumeric(金額テキスト.Text) AndAlso _
            CLng(金額テキスト.Text) > 0 AndAlso _
            入出金コンボ.SelectedIndex > -1 AndAlso _
            科目選択コンボ.SelectedIndex > -1 AndAlso _
            combo補助科目.SelectedIndex >= 0 Then

            登録ボタン.Enabled = True
        Else
            登録ボタン.Enabled = False
        End If


    End Sub

    ''' <summary>
    ''' Saves the entry, reloads the month, highlights the saved voucher's row and clears the inputs
    ''' for the next entry.
    ''' </summary>
    Private Sub 登録ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 登録ボタン.Click
        Dim RecNo As Integer


        ' The direction is passed as the combo index and the counter-account as its value. Tag is
        ' the voucher ID when correcting and -1 when adding, and the summary's key is -1 when the
        ' text was typed rather than picked. The returned number is the voucher ID used to find
        ' the row below.
        RecNo = 普通預金追加(日付ピッカー.Value, 入出金コンボ.SelectedIndex, _
                                  金額テキスト.Text, 科目選択コンボ.SelectedValue, _
                                  摘要コンボ.Text, _yokinKamokuID, _
                                  登録ボタン.Tag, IIf(摘要コンボ.SelectedIndex > -1, 摘要コンボ.SelectedValue, -1))

        DataBind()

        ' Removes the grid's default selection so only the saved voucher's cells end up
        ' highlighted.
        dgv1(1, 0).Selected = False

        ' Compares column 0, the voucher ID, with RecNo.
        For i = 0 To dgv1.Rows.Count - 1
            If dgv1(0, i).Value = RecNo Then
                ' With the ten columns DataBind fills, this runs j from 1 to 6, selecting the date
                ' through balance cells and leaving out the ID and the three button columns.
                For j = 1 To dgv1.Columns.Count - 4
                    dgv1.Rows(i).Cells(j).Selected = True
                Next
            End If
        Next

        入力クリア()

        摘要コンボ.DataBind(-1)
    End Sub

    ''' <summary>
    ''' Resets the entry controls. Setting the amount to 0 raises TextChanged, and 登録ボタン可否変更 then
    ''' disables the button because CLng gives 0. Tag returns to -1 so the next save adds a new
    ''' voucher instead of correcting the last one.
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
        入力クリア()
    End Sub

    ''' <summary>
    ''' Month last used to load the grid. It starts at 0, so the first value set on the picker
    ''' always differs from it.
    ''' </summary>
    Private old_month As Integer

    ''' <summary>
    ''' Reloads only when the month changes; moving between days of the same month keeps the current
    ''' list.
    ''' </summary>
    Private Sub 日付ピッカー_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 日付ピッカー.ValueChanged
        If old_month <> 日付ピッカー.Value.Month Then
            DataBind()
            old_month = 日付ピッカー.Value.Month
        End If
    End Sub

    ''' <summary>
    ''' SelectionChangeCommitted is raised only by user selection, so combo assignments made by the
    ''' edit loaders do not reach this handler.
    ''' </summary>
    Private Sub 科目選択コンボ_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles 科目選択コンボ.SelectionChangeCommitted
        ' Index 0 gives 0 and -1 gives -1, so the summary list is rebound only when a row after
        ' the first is chosen and no summary has been typed yet, for example index 5 gives 5.
        If 科目選択コンボ.SelectedIndex Mod 100000 > 0 And 摘要コンボ.Text = "" Then
            摘要コンボ.DataBind(科目選択コンボ.SelectedValue)
        End If
    End Sub

    ' 訂正や複写や削除ボタン用
    Private Sub dgv1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellClick

        Dim RecNo As Integer
        Dim KariKamoku As String
        Dim KasiKamoku As String
        Dim JS As 伝票

        ' Header clicks carry RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub

        科目選択コンボ.BlnDgvclick = True 'DataGridView_Button_Clickの時True

        With dgv1
            Select Case e.ColumnIndex

                ' Loads the voucher into the inputs for correction; Tag keeps its ID so the next
                ' save replaces that voucher.
                Case 7 '訂正

                    RecNo = .Item(0, e.RowIndex).Value
                    JS = New 伝票(RecNo)

                    KariKamoku = ""
                    KasiKamoku = ""

                    ' If the deposit account is on the debit side, direction index 1 is chosen and
                    ' the counter-account is the credit side; otherwise index 0 is chosen and the
                    ' counter-account is the debit side. For example, debit "100301" with
                    ' _yokinKamokuID "100301" gives index 1.
                    KariKamoku = JS.借方勘定科目ID + JS.借方補助科目ID
                    KasiKamoku = JS.貸方勘定科目ID + JS.貸方補助科目ID

                    日付ピッカー.Value = JS.日付
                    入出金コンボ.SelectedIndex = IIf(KariKamoku = _yokinKamokuID, 1, 0)
                    金額テキスト.Text = JS.金額
                    科目選択コンボ.SelectedValue = IIf(KariKamoku = _yokinKamokuID, KasiKamoku, KariKamoku)
                    摘要コンボ.Text = JS.摘要
                    登録ボタン.Tag = .Item(0, e.RowIndex).Value

                    登録ボタン可否変更(sender, New System.EventArgs)

                ' Same loading as a correction, but Tag is set to -1 so saving adds the voucher as
                ' a new one.
                Case 8 '複写
                    RecNo = .Item(0, e.RowIndex).Value
                    JS = New 伝票(RecNo)

                    KariKamoku = ""
                    KasiKamoku = ""

                    KariKamoku = JS.借方勘定科目ID + JS.借方補助科目ID
                    KasiKamoku = JS.貸方勘定科目ID + JS.貸方補助科目ID

                    日付ピッカー.Value = JS.日付
                    入出金コンボ.SelectedIndex = IIf(KariKamoku = _yokinKamokuID, 1, 0)
                    金額テキスト.Text = JS.金額
                    科目選択コンボ.SelectedValue = IIf(KariKamoku = _yokinKamokuID, KasiKamoku, KariKamoku)
                    摘要コンボ.Text = JS.摘要
                    登録ボタン.Tag = -1

                    登録ボタン可否変更(sender, New System.EventArgs)

                ' Deletes only after a Yes answer, then reloads the month. Clicks on columns other
                ' than 7, 8 and 9 do nothing.
                Case 9 '削除
                    If MessageBox.Show("選択された情報を削除します。" & vbCrLf & _
                                    "一度削除すると取り消すことは出来ません。" & vbCrLf & _
                                    "よろしいですか？", "削除の確認", MessageBoxButtons.YesNo) _
                        = Windows.Forms.DialogResult.Yes Then

                        RecNo = .Item(0, e.RowIndex).Value
                        伝票削除(RecNo, True)
                        DataBind()
                    End If
            End Select
        End With

        科目選択コンボ.BlnDgvclick = False 'DataGridView_Button_Clickの時True

    End Sub




    ''' <summary>
    ''' Double-clicking any data column from date through column 7 loads the voucher for correction
    ''' exactly like the 訂正 button. Column 0 and the copy and delete columns are ignored.
    ''' </summary>
    Private Sub dgv1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellDoubleClick

        Dim RecNo As Integer
        Dim KariKamoku As String
        Dim KasiKamoku As String
        Dim JS As 伝票

        If e.RowIndex < 0 Then Exit Sub

        科目選択コンボ.BlnDgvclick = True 'DataGridView_DoubleClickの時True

        With dgv1
            Select Case e.ColumnIndex
                Case 1, 2, 3, 4, 5, 6, 7
                    RecNo = .Item(0, e.RowIndex).Value
                    JS = New 伝票(RecNo)

                    KariKamoku = ""
                    KasiKamoku = ""

                    KariKamoku = JS.借方勘定科目ID + JS.借方補助科目ID
                    KasiKamoku = JS.貸方勘定科目ID + JS.貸方補助科目ID

                    日付ピッカー.Value = JS.日付
                    入出金コンボ.SelectedIndex = IIf(KariKamoku = _yokinKamokuID, 1, 0)
                    金額テキスト.Text = JS.金額
                    科目選択コンボ.SelectedValue = IIf(KariKamoku = _yokinKamokuID, KasiKamoku, KariKamoku)
                    摘要コンボ.Text = JS.摘要
                    登録ボタン.Tag = .Item(0, e.RowIndex).Value
                    登録ボタン可否変更(sender, New System.EventArgs)
            End Select
        End With

        科目選択コンボ.BlnDgvclick = False 'DataGridView_DoubleClickの時True

    End Sub

    ''' <summary>
    ''' Fires while the combo is being bound as well as on user choice. The inequality guard
    ''' prevents a rebind and reload when the selected value has not actually changed.
    ''' </summary>
    Private Sub combo補助科目_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combo補助科目.SelectedIndexChanged
        If _yokinKamokuID <> combo補助科目.SelectedValue Then
            ' The new key then feeds both the counter-account list and the grid query, so both
            ' follow the chosen sub-account.
            _yokinKamokuID = combo補助科目.SelectedValue
            Me.科目選択コンボ.DataBind(_yokinKamokuID.ToString)
            Call DataBind()
        End If
    End Sub

    ''' <summary>
    ''' Each help button opens a PDF through gsubOpenPDFFile, using a folder and file name chosen by
    ''' edition. Any exception is shown in a stop message box instead of escaping the click handler.
    ''' </summary>
    Private Sub cmdFUTSUYOKINHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdFUTSUYOKINHelp.Click

        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_HUTUUYOKIN)
            Else
                gsubOpenPDFFile("\document\手引き\", My.Settings.TEBIKI_FUTSUYOKIN_PDF_FILE_NAME)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub cmdKYUYOHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKYUYOHelp.Click

        Try
            gsubOpenPDFFile("\document\手引き\", My.Settings.TEBIKI_KYUYO_PDF_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    Private Sub cmdJYUTAKULOANHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdJYUTAKULOANHelp.Click

        Try
            gsubOpenPDFFile("\document\手引き\", My.Settings.TEBIKI_JYUTAKULOAN_PDF_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' The KOZINZIGYOUNUSHI edition opens its own balance-sheet account guide; the other edition
    ''' opens the BS account list.
    ''' </summary>
    Private Sub cmdKamokuHelpBS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKamokuHelpBS.Click

        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_TAISYAKUKAMOKU)
            Else
                gsubOpenPDFFile("\document\科目一覧\", My.Settings.KAMOKU_PDF_FILE_NAME_BS)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' As above, but for the profit-and-loss account list.
    ''' </summary>
    Private Sub cmdKamokuHelpPL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKamokuHelpPL.Click

        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_SONEKIKAMOKU)
            Else
                gsubOpenPDFFile("\document\科目一覧\", My.Settings.KAMOKU_PDF_FILE_NAME_PL)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

    ''' <summary>
    ''' Turns a clicked quick-pick label into a selection in 科目選択コンボ. The label is first mapped to
    ''' the name used in the combo, then matched against rows of Q_入力用科目 read in the same filter and
    ''' order, and the row number of the match becomes the combo index.
    ''' </summary>
    Private Sub dgvOmonaKamoku_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles dgvOmonaKamoku.CellClick
        With Me.dgvOmonaKamoku

            Dim strSQL As String
            Dim objOleDbCommand As New System.Data.OleDb.OleDbCommand
            Dim dTable As New DataTable
            Dim oleDa As OleDb.OleDbDataAdapter
            Dim I As Integer
            Dim strKamoku As String
            Dim strKamoku_ID As String
            Dim strCurrentCellValue As String = ""
            strKamoku_ID = ""
            strKamoku = ""

            ' Empty cells leave an empty string here, which matches no trimmed name, so the
            ' selection stays as it was.
            strCurrentCellValue = dgvOmonaKamoku.CurrentCell.Value

            ' Labels not listed in the Select Case below are used unchanged as the combo name.
            ' Several labels may map to one name; in the second edition, for instance, both
            ' interest and dividend map to strCmbUketoririsokuhaitou.
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                Select Case strCurrentCellValue
                    Case frm現金入力.strGrdUriageZeikomi
                        strCurrentCellValue = frm現金入力.strCmbUriageZeikomi
                    Case frm現金入力.strGrdUriageZeinuki
                        strCurrentCellValue = frm現金入力.strCmbUriageZeinuki
                    Case frm現金入力.strGrdSyouhizeiSyunyu
                        strCurrentCellValue = frm現金入力.strCmbSyohizeiSyunyu
                    Case frm現金入力.strGrdZigyozei
                        strCurrentCellValue = frm現金入力.strCmbZigyozei
                    Case frm現金入力.strGrdZidousyazei
                        strCurrentCellValue = frm現金入力.strCmbZidosyazei
                    Case frm現金入力.strGrdSyouhizeiHiyo
                        strCurrentCellValue = frm現金入力.strCmbSyohizeiHiyo
                    Case frm現金入力.strGrdSonotazei
                        strCurrentCellValue = frm現金入力.strCmbSonotazei
                    Case frm現金入力.strGrdKimatuTanaorosisisan
                        strCurrentCellValue = frm現金入力.strCmbKimatutanaorosi
                    Case frm現金入力.strGrdSiire
                        strCurrentCellValue = frm現金入力.strCmbSiire
                    Case frm現金入力.strGrdRyohikoutuuhi
                        strCurrentCellValue = frm現金入力.strCmbRyohikoutuu
                    Case frm現金入力.strGrdSuidou
                        strCurrentCellValue = frm現金入力.strCmbZigyoSuidou
                    Case frm現金入力.strGrdTuushin
                        strCurrentCellValue = frm現金入力.strCmbZigyoTuusin
                    Case frm現金入力.strGrdShinbun
                        strCurrentCellValue = frm現金入力.strCmbZigyoShinbun
                    Case frm現金入力.strGrdSyoumou
                        strCurrentCellValue = frm現金入力.strCmbZigyoSyoumou
                    Case frm現金入力.strGrdNidukuriuntin
                        strCurrentCellValue = frm現金入力.strCmbZigyoNidukuriuntin
                    Case frm現金入力.strGrdKyuryoTingin
                        strCurrentCellValue = frm現金入力.strCmbKyuyo
                    Case frm現金入力.strGrdKousai
                        strCurrentCellValue = frm現金入力.strCmbZigyoKousai
                    Case frm現金入力.strGrdHukurikouseihi
                        strCurrentCellValue = frm現金入力.strCmbHukurikousei
                    Case frm現金入力.strGrdTidaiyatin
                        strCurrentCellValue = frm現金入力.strCmbTidaiyatin
                    Case frm現金入力.strGrdHokenryo
                        strCurrentCellValue = frm現金入力.strCmbHokenryo
                    Case frm現金入力.strGrdZappiSonota
                        strCurrentCellValue = frm現金入力.strCmbZappiSonota
                    Case frm現金入力.strGrdSonota
                        strCurrentCellValue = frm現金入力.strCmbSonota
                    Case frm現金入力.strGrdUketoririsoku
                        strCurrentCellValue = frm現金入力.strCmbUketoririsoku
                    Case frm現金入力.strGrdUketorihaitou
                        strCurrentCellValue = frm現金入力.strCmbUketorihaitou
                    Case frm現金入力.strGrdRinzisyunyu
                        strCurrentCellValue = frm現金入力.strCmbRinzisyunyu
                    Case frm現金入力.strGrdHokenkinsyunyu
                        strCurrentCellValue = frm現金入力.strCmbHokenkinsyunyu
                    Case frm現金入力.strGrdZatusyunyu
                        strCurrentCellValue = frm現金入力.strCmbZatusyunyu
                    Case frm現金入力.strGrdSonotaTokusyu
                        strCurrentCellValue = frm現金入力.strCmbSonotaTokusyu
                End Select
            Else
                Select Case strCurrentCellValue
                    Case frm現金入力.strGrdNenkin
                        strCurrentCellValue = frm現金入力.strCmbNenkin
                    Case frm現金入力.strGrdSyokuryou
                        strCurrentCellValue = "食糧費"
                    Case frm現金入力.strGrdSonotanitizyou
                        strCurrentCellValue = "その他"
                    Case frm現金入力.strGrdSonotaseikatu
                        strCurrentCellValue = "その他"

                    Case frm現金入力.strGrdUketoririsoku
                        strCurrentCellValue = frm現金入力.strCmbUketoririsokuhaitou
                    Case frm現金入力.strGrdUketorihaitou
                        strCurrentCellValue = frm現金入力.strCmbUketoririsokuhaitou
                    Case frm現金入力.strGrdYeki
                        strCurrentCellValue = frm現金入力.strCmbYeki
                    Case frm現金入力.strGrdPsyunyu
                        strCurrentCellValue = frm現金入力.strCmbPsyunyu
                    Case frm現金入力.strGrdSonotaTokusyu
                        strCurrentCellValue = frm現金入力.strCmbSonotaTokusyu
                    Case frm現金入力.strGrdZyutakuR
                        strCurrentCellValue = frm現金入力.strCmbZyutakuR
                    Case frm現金入力.strGrdSonotaSrisoku
                        strCurrentCellValue = frm現金入力.strCmbSonotaSrisoku
                    Case frm現金入力.strGrdYson
                        strCurrentCellValue = frm現金入力.strCmbYson
                    Case frm現金入力.strGrdPson
                        strCurrentCellValue = frm現金入力.strCmbPson
                    Case frm現金入力.strGrdSonotaTokuson
                        strCurrentCellValue = frm現金入力.strCmbSonotaTokuson
                End Select

            End If

            'SQL文作成(勘定科目リストボックス内の科目だけ取り出す)
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                ' The deposit account is excluded only from rows whose 表示順 is '2' or more. Jet
                ' orders False (0) after True (-1) in ascending sorts, so the groups come out as
                ' IDs below '400000', then 500000–509999, 400000–409999, 510000–519999,
                ' 410000–419999, and finally everything else, each group ordered by 科目ID and then
                ' 表示順. For example, '500100' sorts ahead of '400100'.
                strSQL = "SELECT 表示名称 FROM Q_入力用科目 " & _
                "WHERE 表示順='1' OR (表示順>='2' AND 科目ID NOT IN('" & _yokinKamokuID & "')) " & _
                " ORDER BY (科目ID < '400000'),(科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND  科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,表示順"
            Else
                strSQL = "SELECT * FROM Q_入力用科目 " & _
                "WHERE 表示順='1' OR (表示順>='2' AND 科目ID NOT IN('" & _yokinKamokuID & "')) " & _
                " ORDER BY (科目ID < '400000'),(科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND  科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,表示順"
            End If

            ' The user ID is bound by position to the first parameter the statement and the saved
            ' query need, since the text names none.
            objOleDbCommand = New System.Data.OleDb.OleDbCommand(strSQL, cn)
            objOleDbCommand.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            objOleDbCommand.Parameters("@ユーザID").Value = frmMDIParent.giUserID
            oleDa = New OleDb.OleDbDataAdapter(objOleDbCommand)

            dTable = New DataTable
            oleDa.Fill(dTable)
            ' The combo index is taken as the row number, so this works only while the combo lists
            ' exactly these rows in this order. The loop does not stop at a match, so if several
            ' rows match, the last one wins; if none match, the selection is left unchanged.
            For I = 0 To dTable.Rows.Count - 1
                strKamoku = dTable.Rows(I).Item(0).ToString
                If strCurrentCellValue = strKamoku.Trim Then
                    Me.科目選択コンボ.SelectedIndex = I
                End If
            Next I

        End With

    End Sub

    ''' <summary>
    ''' Fills a four-row, nine-column grid of quick-pick labels, with a different set for each
    ''' edition. The labels must be the same strings that dgvOmonaKamoku_CellClick compares against.
    ''' </summary>
    Private Sub SetdgvOmonaKamoku()

        With Me.dgvOmonaKamoku
            ' Rows 0 to 3 are written after adding three rows, so the grid must already hold one
            ' row before this call or the Rows(3) lines fail.
            Me.dgvOmonaKamoku.Rows.Add(3)
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                Me.dgvOmonaKamoku.Rows(0).Cells(0).Value = frm現金入力.strGrdUriageZeikomi
                Me.dgvOmonaKamoku.Rows(0).Cells(1).Value = frm現金入力.strGrdUriageZeinuki
                Me.dgvOmonaKamoku.Rows(0).Cells(2).Value = frm現金入力.strGrdSyouhizeiSyunyu
                Me.dgvOmonaKamoku.Rows(0).Cells(3).Value = frm現金入力.strGrdKazoku
                Me.dgvOmonaKamoku.Rows(0).Cells(4).Value = frm現金入力.strGrdKimatuTanaorosisisan
                Me.dgvOmonaKamoku.Rows(0).Cells(5).Value = frm現金入力.strGrdZigyozei
                Me.dgvOmonaKamoku.Rows(0).Cells(6).Value = frm現金入力.strGrdZidousyazei
                Me.dgvOmonaKamoku.Rows(0).Cells(7).Value = frm現金入力.strGrdSyouhizeiHiyo
                Me.dgvOmonaKamoku.Rows(0).Cells(8).Value = frm現金入力.strGrdSonotazei

                Me.dgvOmonaKamoku.Rows(1).Cells(0).Value = frm現金入力.strGrdSiire
                Me.dgvOmonaKamoku.Rows(1).Cells(1).Value = frm現金入力.strGrdRyohikoutuuhi
                Me.dgvOmonaKamoku.Rows(1).Cells(2).Value = frm現金入力.strGrdSuidou
                Me.dgvOmonaKamoku.Rows(1).Cells(3).Value = frm現金入力.strGrdTuushin
                Me.dgvOmonaKamoku.Rows(1).Cells(4).Value = frm現金入力.strGrdSyoumou
                Me.dgvOmonaKamoku.Rows(1).Cells(5).Value = frm現金入力.strGrdShinbun
                Me.dgvOmonaKamoku.Rows(1).Cells(6).Value = frm現金入力.strGrdNidukuriuntin
                Me.dgvOmonaKamoku.Rows(1).Cells(7).Value = frm現金入力.strGrdKyuryoTingin
                Me.dgvOmonaKamoku.Rows(1).Cells(8).Value = frm現金入力.strGrdKousai

                Me.dgvOmonaKamoku.Rows(2).Cells(0).Value = frm現金入力.strGrdHukurikouseihi
                Me.dgvOmonaKamoku.Rows(2).Cells(1).Value = frm現金入力.strGrdTidaiyatin
                Me.dgvOmonaKamoku.Rows(2).Cells(2).Value = frm現金入力.strGrdHokenryo
                Me.dgvOmonaKamoku.Rows(2).Cells(3).Value = frm現金入力.strGrdZappiSonota
                Me.dgvOmonaKamoku.Rows(2).Cells(4).Value = frm現金入力.strGrdSonota
                Me.dgvOmonaKamoku.Rows(2).Cells(5).Value = frm現金入力.strGrdUketoririsoku
                Me.dgvOmonaKamoku.Rows(2).Cells(6).Value = frm現金入力.strGrdUketorihaitou
                Me.dgvOmonaKamoku.Rows(2).Cells(7).Value = frm現金入力.strGrdRinzisyunyu
                Me.dgvOmonaKamoku.Rows(2).Cells(8).Value = frm現金入力.strGrdHokenkinsyunyu

                Me.dgvOmonaKamoku.Rows(3).Cells(0).Value = frm現金入力.strGrdZatusyunyu
                Me.dgvOmonaKamoku.Rows(3).Cells(1).Value = frm現金入力.strGrdSonotaTokusyu
                Me.dgvOmonaKamoku.Rows(3).Cells(2).Value = frm現金入力.strGrdSiharairisoku
                Me.dgvOmonaKamoku.Rows(3).Cells(3).Value = frm現金入力.strGrdGenkasyokyakuhi
                Me.dgvOmonaKamoku.Rows(3).Cells(4).Value = frm現金入力.strGrdKasidaoresonsitu
                Me.dgvOmonaKamoku.Rows(3).Cells(5).Value = frm現金入力.strGrdSenzyuusyakyuuyo
                Me.dgvOmonaKamoku.Rows(3).Cells(6).Value = frm現金入力.strGrdZatusonsitu
                ' The last two cells in the KOZINZIGYOUNUSHI layout are left blank; clicking them
                ' finds no match.
                Me.dgvOmonaKamoku.Rows(3).Cells(7).Value = ""
                Me.dgvOmonaKamoku.Rows(3).Cells(8).Value = ""
            Else
                Me.dgvOmonaKamoku.Rows(0).Cells(0).Value = frm現金入力.strGrdKyuryo
                Me.dgvOmonaKamoku.Rows(0).Cells(1).Value = frm現金入力.strGrdSyoyo
                Me.dgvOmonaKamoku.Rows(0).Cells(2).Value = frm現金入力.strGrdHukugyo
                Me.dgvOmonaKamoku.Rows(0).Cells(3).Value = frm現金入力.strGrdKazoku
                Me.dgvOmonaKamoku.Rows(0).Cells(4).Value = frm現金入力.strGrdNenkin
                Me.dgvOmonaKamoku.Rows(0).Cells(5).Value = frm現金入力.strGrdSyotokuzei
                Me.dgvOmonaKamoku.Rows(0).Cells(6).Value = frm現金入力.strGrdZyuminzei
                Me.dgvOmonaKamoku.Rows(0).Cells(7).Value = frm現金入力.strGrdSyaho
                Me.dgvOmonaKamoku.Rows(0).Cells(8).Value = frm現金入力.strGrdSonotazei

                Me.dgvOmonaKamoku.Rows(1).Cells(0).Value = frm現金入力.strGrdSyokuryou
                Me.dgvOmonaKamoku.Rows(1).Cells(1).Value = frm現金入力.strGrdTuushin
                Me.dgvOmonaKamoku.Rows(1).Cells(2).Value = frm現金入力.strGrdKoutuu
                Me.dgvOmonaKamoku.Rows(1).Cells(3).Value = frm現金入力.strGrdSuidou
                Me.dgvOmonaKamoku.Rows(1).Cells(4).Value = frm現金入力.strGrdShinbun
                Me.dgvOmonaKamoku.Rows(1).Cells(5).Value = frm現金入力.strGrdSyoumou
                Me.dgvOmonaKamoku.Rows(1).Cells(6).Value = frm現金入力.strGrdSonotanitizyou
                Me.dgvOmonaKamoku.Rows(1).Cells(7).Value = frm現金入力.strGrdGaisyoku
                Me.dgvOmonaKamoku.Rows(1).Cells(8).Value = frm現金入力.strGrdKousai

                Me.dgvOmonaKamoku.Rows(2).Cells(0).Value = frm現金入力.strGrdIryou
                Me.dgvOmonaKamoku.Rows(2).Cells(1).Value = frm現金入力.strGrdRyokou
                Me.dgvOmonaKamoku.Rows(2).Cells(2).Value = frm現金入力.strGrdKyouiku
                Me.dgvOmonaKamoku.Rows(2).Cells(3).Value = frm現金入力.strGrdIhuku
                Me.dgvOmonaKamoku.Rows(2).Cells(4).Value = frm現金入力.strGrdSonotaseikatu
                Me.dgvOmonaKamoku.Rows(2).Cells(5).Value = frm現金入力.strGrdUketoririsoku
                Me.dgvOmonaKamoku.Rows(2).Cells(6).Value = frm現金入力.strGrdUketorihaitou
                Me.dgvOmonaKamoku.Rows(2).Cells(7).Value = frm現金入力.strGrdZyuzoukyuhu
                Me.dgvOmonaKamoku.Rows(2).Cells(8).Value = frm現金入力.strGrdShisanHeki

                Me.dgvOmonaKamoku.Rows(3).Cells(0).Value = frm現金入力.strGrdYeki
                Me.dgvOmonaKamoku.Rows(3).Cells(1).Value = frm現金入力.strGrdPsyunyu
                Me.dgvOmonaKamoku.Rows(3).Cells(2).Value = frm現金入力.strGrdSonotaTokusyu
                Me.dgvOmonaKamoku.Rows(3).Cells(3).Value = frm現金入力.strGrdZyutakuR
                Me.dgvOmonaKamoku.Rows(3).Cells(4).Value = frm現金入力.strGrdSonotaSrisoku
                Me.dgvOmonaKamoku.Rows(3).Cells(5).Value = frm現金入力.strGrdShisanHson
                Me.dgvOmonaKamoku.Rows(3).Cells(6).Value = frm現金入力.strGrdYson
                Me.dgvOmonaKamoku.Rows(3).Cells(7).Value = frm現金入力.strGrdPson
                Me.dgvOmonaKamoku.Rows(3).Cells(8).Value = frm現金入力.strGrdSonotaTokuson
            End If
            ' Clearing the current cell means no label starts out highlighted, and the first click
            ' sets the cell that the CellClick handler reads.
            Me.dgvOmonaKamoku.CurrentCell = Nothing
        End With

    End Sub
End Class
