Option Compare Text

''' <summary>
''' Entry screen for one 電子マネー account (1001, one sub-account per card company), laid out like
''' frm普通預金入力: month list, add, edit, copy and delete of slips. frmカードポイント入力 is the same
''' screen on account 1002.
''' </summary>
Public Class frm電子マネー入力

    ''' <summary>
    ''' Compared with My.Settings.STR_VERSION to switch to the 個人事業主版 button captions and help
    ''' documents; under Option Compare Text the comparison ignores case.
    ''' </summary>
    Private Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

    ''' <summary>The account this screen posts to, and its help document (household editions).</summary>
    Protected 勘定科目ID As String = "1001"
    Protected 手引きファイル名 As String = My.Settings.TEBIKI_EMONEY_PDF_FILE_NAME

    ''' <summary>
    ''' Account ID in 勘定科目ID + 補助科目ID form ("1001" + "01"). It changes with combo補助科目.
    ''' </summary>
    Private _yokinKamokuID As String
    ''' <summary>
    ''' Loop counters kept at class level and used by both DataBind and 登録ボタン_Click; 登録ボタン_Click
    ''' calls DataBind and that loop ends before its own loops begin.
    ''' </summary>
    Private i As Integer
    Private j As Integer
    ''' <summary>
    ''' The month last listed; 日付ピッカー_ValueChanged reloads the grid only when the picked month
    ''' differs from it, so changing the day within a month does not query again.
    ''' </summary>
    Private old_month As Integer

    Private Sub 電子マネー入力_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Starts on sub-account 01 of the account, so "1001" gives "100101".
        _yokinKamokuID = 勘定科目ID & "01"
        Dim myDataAdapter As System.Data.OleDb.OleDbDataAdapter
        Dim myDataTable As DataTable
        Dim myDataCommand As New System.Data.OleDb.OleDbCommand

        日付ピッカー.MaxDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 12, 31, 0, 0, 0, 0)
        日付ピッカー.MinDate = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1, 0, 0, 0, 0)
        日付ピッカー.Value = New DateTime(My.Settings.INT_KIJYUN_NEN, 1, 1, 0, 0, 0, 0)

        ' In the 個人事業主版 edition the two account-list buttons are relabelled as the balance-sheet
        ' list and the profit-and-loss list.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            cmdKamokuHelpBS.Text = "科目一覧(貸)"
            cmdKamokuHelpPL.Text = "科目一覧(損)"
        End If

        With myDataCommand
            ' Lists this user's sub-accounts of the account, leaving out sub-account '00' and any
            ' whose 入力可否 is not 0. 科目ID joins the two codes into the same form as _yokinKamokuID.
            .CommandText = "SELECT M_勘定科目.勘定科目ID & M_補助科目.補助科目ID AS 科目ID,M_補助科目.補助科目名 AS 名称 " & _
            "  FROM M_勘定科目,M_補助科目 " & _
            " WHERE M_勘定科目.勘定科目ID = M_補助科目.勘定科目ID" & _
            " AND M_勘定科目.勘定科目ID=?" & _
            " AND M_補助科目.補助科目ID <> '00' AND M_補助科目.入力可否=0 " & _
            "  AND M_補助科目.ユーザID = ?"
            .Connection = cn
            ' OleDb binds the ? placeholders by position, so the account parameter must be added
            ' before the user parameter.
            .Parameters.Add("@勘定科目ID", OleDb.OleDbType.VarChar).Value = 勘定科目ID
            .Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            .Parameters("@ユーザID").Value = frmMDIParent.giUserID

            myDataAdapter = New OleDb.OleDbDataAdapter(myDataCommand)
            myDataTable = New DataTable
            myDataAdapter.Fill(myDataTable)

            combo補助科目.DataSource = myDataTable
            combo補助科目.DisplayMember = "名称"
            combo補助科目.ValueMember = "科目ID"
            combo補助科目.SelectedValue = _yokinKamokuID

            ' In the current year the picker starts on today; in any other year it stays on 1
            ' January.
            If 設定年 = Today.Year Then
                日付ピッカー.Value = Today
            End If
            日付ピッカー.Focus()
            ' old_month is recorded before MinDate is raised. If that change pushes the value into
            ' a later month, ValueChanged sees the difference and reloads the grid.
            old_month = 日付ピッカー.Value.Month()
            日付ピッカー.MinDate = New Date(設定年, Get設定月(), 1)
        End With

        Me.科目選択コンボ.DataBind(_yokinKamokuID.ToString)
        Me.摘要コンボ.DataBind(-1)

        ' Lists the picked month's slips for the selected sub-account.
        Call DataBind()
    End Sub

    ''' <summary>
    ''' Reloads dgv1 with the selected sub-account's slips for the picker's month. Columns 0 to 6
    ''' hold ID, date, memo, counter account, in, out and balance, and 7 to 9 hold the button texts
    ''' that dgv1_CellClick dispatches on. The filter uses only the month, because the picker is
    ''' confined to one year.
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
            ' Bound by position: the saved query's ユーザID and 選択科目ID first, then @月.
            .Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            .Parameters.Add("選択科目ID", OleDb.OleDbType.Integer)
            .Parameters.Add("@月", OleDb.OleDbType.Integer)
            .Parameters("@ユーザID").Value = frmMDIParent.giUserID
            .Parameters("選択科目ID").Value = _yokinKamokuID
            .Parameters("@月").Value = 日付ピッカー.Value.Month

            myDataAdapter = New OleDb.OleDbDataAdapter(myDataCommand)
            myDataTable = New DataTable
            myDataAdapter.Fill(myDataTable)

            ' Existing rows are cleared first so a reload never shows a slip twice.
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
    ''' Enables 登録ボタン only when the amount is numeric and above 0, both combos have a selection and
    ''' a sub-account is chosen. It runs on each of these edits and from 伝票読込.
    ''' </summary>
    Private Sub 登録ボタン可否変更(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 日付ピッカー.Leave, _
        金額テキスト.TextChanged, 入出金コンボ.SelectedIndexChanged, 科目選択コンボ.SelectedIndexChanged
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

    Private Sub 登録ボタン_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 登録ボタン.Click
        Dim RecNo As Integer

        ' 入出金コンボ index 0 is 出金(減) and 1 is 入金(増); Tag is -1 or the 伝票ID being corrected.
        RecNo = 普通預金追加(日付ピッカー.Value, 入出金コンボ.SelectedIndex, _
                                  金額テキスト.Text, 科目選択コンボ.SelectedValue, _
                                  摘要コンボ.Text, _yokinKamokuID, _
                                  登録ボタン.Tag, IIf(摘要コンボ.SelectedIndex > -1, 摘要コンボ.SelectedValue, -1))

        DataBind()

        ' Drops the grid's default selection on the first row, so that only the saved slip ends up
        ' highlighted.
        dgv1(1, 0).Selected = False
        For i = 0 To dgv1.Rows.Count - 1
            If dgv1(0, i).Value = RecNo Then
                ' Selects columns 1 to Columns.Count - 4, which with 10 columns is 1 to 6. This
                ' covers the data cells and skips the ID and the three button columns.
                For j = 1 To dgv1.Columns.Count - 4
                    dgv1.Rows(i).Cells(j).Selected = True
                Next
            End If
        Next

        入力クリア()
        摘要コンボ.DataBind(-1)
    End Sub

    ''' <summary>
    ''' Sets Tag back to -1 so the next registration is treated as a new slip and not a correction.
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

    Private Sub 日付ピッカー_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles 日付ピッカー.ValueChanged
        If old_month <> 日付ピッカー.Value.Month Then
            DataBind()
            old_month = 日付ピッカー.Value.Month
        End If
    End Sub

    Private Sub 科目選択コンボ_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles 科目選択コンボ.SelectionChangeCommitted
        ' Rebinds the memo list to the chosen account only when an item past index 0 is picked and
        ' the memo is empty, so a memo already typed is not replaced.
        If 科目選択コンボ.SelectedIndex > 0 And 摘要コンボ.Text = "" Then
            摘要コンボ.DataBind(科目選択コンボ.SelectedValue)
        End If
    End Sub

    ''' <summary>
    ''' Fills the inputs from a listed slip: Tag is its ID for 訂正, -1 for 複写.
    ''' </summary>
    Private Sub 伝票読込(ByVal RecNo As Integer, ByVal tag As Integer)
        ' When the debit side is this sub-account, the slip loads as 入金 (index 1) with the credit
        ' account as counter account. Otherwise it loads as 出金 with the debit account. For
        ' example, debit "100101" on the 100101 screen gives 入金 and shows the credit account.
        Dim JS As New 伝票(RecNo)
        Dim KariKamoku As String = JS.借方勘定科目ID + JS.借方補助科目ID
        Dim KasiKamoku As String = JS.貸方勘定科目ID + JS.貸方補助科目ID

        科目選択コンボ.BlnDgvclick = True
        日付ピッカー.Value = JS.日付
        入出金コンボ.SelectedIndex = IIf(KariKamoku = _yokinKamokuID, 1, 0)
        金額テキスト.Text = JS.金額
        科目選択コンボ.SelectedValue = IIf(KariKamoku = _yokinKamokuID, KasiKamoku, KariKamoku)
        摘要コンボ.Text = JS.摘要
        登録ボタン.Tag = tag
        登録ボタン可否変更(Me, New System.EventArgs)
        科目選択コンボ.BlnDgvclick = False
    End Sub

    ''' <summary>
    ''' Header clicks, which have row -1, are ignored. 訂正 loads the slip with its own ID as Tag, 複写
    ''' loads it with -1, and 削除 asks for confirmation before deleting and reloading.
    ''' </summary>
    Private Sub dgv1_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellClick
        If e.RowIndex < 0 Then Exit Sub

        Select Case e.ColumnIndex
            Case 7 '訂正
                伝票読込(dgv1(0, e.RowIndex).Value, dgv1(0, e.RowIndex).Value)
            Case 8 '複写
                伝票読込(dgv1(0, e.RowIndex).Value, -1)
            Case 9 '削除
                If MessageBox.Show("選択された情報を削除します。" & vbCrLf & _
                                "一度削除すると取り消すことは出来ません。" & vbCrLf & _
                                "よろしいですか？", "削除の確認", MessageBoxButtons.YesNo) _
                    = Windows.Forms.DialogResult.Yes Then
                    伝票削除(dgv1(0, e.RowIndex).Value, True)
                    DataBind()
                End If
        End Select
    End Sub

    ''' <summary>
    ''' A double-click on columns 1 to 7 acts as 訂正; columns 0, 8 and 9 do nothing.
    ''' </summary>
    Private Sub dgv1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Select Case e.ColumnIndex
            Case 1, 2, 3, 4, 5, 6, 7
                伝票読込(dgv1(0, e.RowIndex).Value, dgv1(0, e.RowIndex).Value)
        End Select
    End Sub

    ''' <summary>
    ''' A new sub-account rebinds the counter-account combo and reloads the grid. The comparison
    ''' skips this when the selected value is unchanged.
    ''' </summary>
    Private Sub combo補助科目_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combo補助科目.SelectedIndexChanged
        If _yokinKamokuID <> combo補助科目.SelectedValue Then
            _yokinKamokuID = combo補助科目.SelectedValue
            Me.科目選択コンボ.DataBind(_yokinKamokuID.ToString)
            Call DataBind()
        End If
    End Sub

    ''' <summary>
    ''' The 個人事業主版 edition opens its own PDF from \document\個人事業主版\; other editions use 手引きファイル名.
    ''' Any exception is shown in a message box instead of propagating, as in the two buttons below.
    ''' </summary>
    Private Sub cmdHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdHelp.Click
        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_DENSIMONEY)
            Else
                gsubOpenPDFFile("\document\手引き\", 手引きファイル名)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Stop)
        End Try
    End Sub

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
End Class
