Option Compare Text

''' <summary>
''' 振替帳: slips between two accounts other than 現金・電子マネー・カードポイント・普通預金, laid out like
''' frm現金入力. The month's slips are listed in a uc明細, whose right-click menu edits, copies or
''' deletes the row.
''' </summary>
Public Class frmその他科目入力

    ''' <summary>
    ''' Compared with My.Settings.STR_VERSION, case-insensitively because of Option Compare Text; on
    ''' a match the account-list buttons are relabelled and every help button opens its PDF from the
    ''' 個人事業主版 folder.
    ''' </summary>
    Private Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"
    ''' <summary>
    ''' Shared loop counter for DataBind and 登録ボタン_Click; the click handler's loop runs only after
    ''' DataBind returns, so a loop using i must not call DataBind.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' Month last loaded into the grid; 日付ピッカー_ValueChanged compares against it so day changes
    ''' within a month do not reload.
    ''' </summary>
    Private old_month As Integer

    ''' <summary>
    ''' The picker first spans the whole configured year and starts on 1 January, so the first
    ''' DataBind lists January.
    ''' </summary>
    Private Sub その他科目入力_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        日付ピッカー.MaxDate = New Date(My.Settings.INT_KIJYUN_NEN, 12, 31)
        日付ピッカー.MinDate = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)
        日付ピッカー.Value = New Date(My.Settings.INT_KIJYUN_NEN, 1, 1)

        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            cmdKamokuHelpBS.Text = "科目一覧(貸)"
            cmdKamokuHelpPL.Text = "科目一覧(損)"
        End If

        Me.借方科目コンボ.DataBind("")
        Me.貸方科目コンボ.DataBind("")
        Me.摘要コンボ.DataBind(-1)
        DataBind()
        ' Until this line old_month is 0, so any ValueChanged raised while loading reloads the
        ' grid.
        old_month = Me.日付ピッカー.Value.Month

        ' Jumping to today, then raising MinDate to the first day of the set month, can move the
        ' date to another month; ValueChanged then reloads the grid for it.
        If mdl基本モジュール.設定年 = Today.Year Then
            日付ピッカー.Value = Today
        End If
        日付ピッカー.MinDate = New Date(mdl基本モジュール.設定年, mdl基本モジュール.Get設定月(), 1)
    End Sub

    ''' <summary>
    ''' Lists the month's slips that touch neither 現金・電子マネー・カードポイント・普通預金 nor the opening
    ''' counter-account '0'. Column 0 is the 伝票ID that uc明細 reads.
    ''' </summary>
    Public Sub DataBind()
        ' Only the month is filtered here; the year comes from the saved query's 年 parameter, so
        ' the grid holds one month of the configured year.
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM Q_仕訳日計表 WHERE MONTH(伝票日付)=@月" & _
            " AND 科目ID_左方 NOT IN('0','1000','1001','1002','1003') AND 科目ID_右方 NOT IN('0','1000','1001','1002','1003')", cn)
        Dim dt As New DataTable

        ' Bound by position: the saved query's ユーザID and 年 first, then @月.
        cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer).Value = frmMDIParent.giUserID
        cmd.Parameters.Add("@年", OleDb.OleDbType.Integer).Value = My.Settings.STR_KIJYUN_NEN
        cmd.Parameters.Add("@月", OleDb.OleDbType.Integer).Value = 日付ピッカー.Value.Month
        Call New OleDb.OleDbDataAdapter(cmd).Fill(dt)

        ' Cleared first so a reload replaces rows rather than appending; rows keep the query's
        ' order.
        dgv1.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1
            dgv1.Rows.Add(dt.Rows(i)("伝票ID"), dt.Rows(i)("伝票日付"), dt.Rows(i)("摘要"), _
                          dt.Rows(i)("相手科目_左方"), dt.Rows(i)("相手科目_右方"), dt.Rows(i)("金額"))
        Next
    End Sub

    ''' <summary>
    ''' AndAlso keeps CLng from running on text IsNumeric rejects: "abc" stops at IsNumeric, "0"
    ''' fails the &gt; 0 test, and either leaves 登録 disabled.
    ''' </summary>
    Private Sub 登録ボタン可否変更(sender As Object, e As EventArgs) Handles 日付ピッカー.Leave, 金額テキスト.TextChanged, 借方科目コンボ.SelectedIndexChanged, 貸方科目コンボ.SelectedIndexChanged
        If IsDate(日付ピッカー.Value) = True AndAlso 金額テキスト.TextLength > 0 AndAlso IsNumeric(金額テキスト.Text) = True AndAlso CLng(金額テキスト.Text) > 0 AndAlso 借方科目コンボ.SelectedIndex > -1 AndAlso 貸方科目コンボ.SelectedIndex > -1 Then
            登録ボタン.Enabled = True
        Else
            登録ボタン.Enabled = False
        End If
    End Sub

    Private Sub 登録ボタン_Click(sender As Object, e As EventArgs) Handles 登録ボタン.Click
        ' SelectedValue is the account ID followed by the sub-account ID; Left 4 and Right 2 split
        ' it, so "210001" is passed as "2100" and "01".
        Dim kari As String = 借方科目コンボ.SelectedValue
        Dim kasi As String = 貸方科目コンボ.SelectedValue
        ' Receives the 伝票ID that 伝票登録 returns, used below to highlight the saved row.
        Dim RecNo As Integer

        ' Tag is -1 or the 伝票ID loaded by 編集.
        RecNo = 伝票登録(日付ピッカー.Value, Strings.Left(kari, 4), Strings.Right(kari, 2), Strings.Left(kasi, 4), Strings.Right(kasi, 2), _
                       CLng(金額テキスト.Text), 摘要コンボ.Text, CInt(登録ボタン.Tag), _
                       IIf(摘要コンボ.SelectedIndex > -1, 摘要コンボ.SelectedValue, -1))

        ' The reload uses the picker's month, which is the saved slip's month, so its row is in
        ' the grid to be selected.
        DataBind()
        For i = 0 To dgv1.Rows.Count - 1
            If dgv1(0, i).Value = RecNo Then dgv1.Rows(i).Selected = True
        Next

        入力クリア()
        ' Rebinds the memo list unfiltered after the clear.
        Me.摘要コンボ.DataBind(-1)
    End Sub

    ''' <summary>
    ''' Resets to new-entry mode; Tag -1 makes the next 登録 add a slip, and an amount of 0 keeps 登録
    ''' disabled.
    ''' </summary>
    Private Sub 入力クリア()
        金額テキスト.Text = 0
        借方科目コンボ.SelectedIndex = -1 ' a bound combo that stood on a row is back on row 0 after one -1 under Mono
        借方科目コンボ.SelectedIndex = -1
        貸方科目コンボ.SelectedIndex = -1 ' a bound combo that stood on a row is back on row 0 after one -1 under Mono
        貸方科目コンボ.SelectedIndex = -1
        摘要コンボ.Text = ""
        登録ボタン.Enabled = False
        登録ボタン.Tag = -1
    End Sub

    Private Sub クリアボタン_Click(sender As Object, e As EventArgs) Handles クリアボタン.Click
        入力クリア()
    End Sub

    ''' <summary>
    ''' The grid holds one month, so only a month change reloads it.
    ''' </summary>
    Private Sub 日付ピッカー_ValueChanged(sender As Object, e As EventArgs) Handles 日付ピッカー.ValueChanged
        If old_month <> 日付ピッカー.Value.Month Then
            DataBind()
            old_month = Me.日付ピッカー.Value.Month
        End If
    End Sub

    ''' <summary>
    ''' 編集 keeps the slip's ID in Tag so 登録 overwrites it; 複写 leaves Tag -1 so 登録 adds a new one.
    ''' </summary>
    Private Sub dgv1_OnClickEdit(sender As Object, e As EventArgs) Handles dgv1.OnClickEdit
        伝票読込(dgv1.Denpyo.伝票ID)
    End Sub

    ''' <summary>
    ''' Loads the row's fields with Tag -1, so 登録 saves a new slip.
    ''' </summary>
    Private Sub dgv1_OnClickCopy(sender As Object, e As EventArgs) Handles dgv1.OnClickCopy
        伝票読込(-1)
    End Sub

    ''' <summary>
    ''' BlnDgvclick is raised for both account combos while a row's values are pushed into them and
    ''' lowered at the end, so nothing in between may exit early; the explicit 登録ボタン可否変更 call sets
    ''' the button from the loaded values.
    ''' </summary>
    Private Sub 伝票読込(ByVal tag As Integer)
        Dim 伝票 As 伝票 = dgv1.Denpyo

        借方科目コンボ.BlnDgvclick = True
        貸方科目コンボ.BlnDgvclick = True
        日付ピッカー.Value = 伝票.日付
        金額テキスト.Text = 伝票.金額
        借方科目コンボ.SelectedValue = 伝票.借方勘定科目ID + 伝票.借方補助科目ID
        貸方科目コンボ.SelectedValue = 伝票.貸方勘定科目ID + 伝票.貸方補助科目ID
        摘要コンボ.Text = 伝票.摘要
        登録ボタン.Tag = tag
        登録ボタン可否変更(Me, New System.EventArgs)
        借方科目コンボ.BlnDgvclick = False
        貸方科目コンボ.BlnDgvclick = False
    End Sub

    ''' <summary>
    ''' 伝票削除 runs only on Yes, and the grid is reloaded so the deleted row disappears.
    ''' </summary>
    Private Sub dgv1_OnClickDelete(sender As Object, e As EventArgs) Handles dgv1.OnClickDelete
        If MessageBox.Show("選択された情報を削除します。" & vbCrLf & "一度削除すると取り消すことは出来ません。" & vbCrLf & "よろしいですか？", "削除の確認", MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.Yes Then
            伝票削除(dgv1.Denpyo.伝票ID, True)
            DataBind()
        End If
    End Sub

    Private Sub cmdHelp_Click(sender As Object, e As EventArgs) Handles cmdHelp.Click
        Try
            ' The edition setting picks both the folder and the manual's file name.
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_HURIKAETYOU)
            Else
                gsubOpenPDFFile("\document\手引き\", My.Settings.TEBIKI_FURIKAE_PDF_FILE_NAME)
            End If
        Catch ex As Exception
            ' A PDF that cannot be opened is reported in a message box instead of propagating.
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub cmdKamokuHelpBS_Click(sender As Object, e As EventArgs) Handles cmdKamokuHelpBS.Click
        Try
            ' Balance-sheet account list: the 個人事業主版 copy for that edition, otherwise the 科目一覧
            ' folder.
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
            ' Profit-and-loss account list, chosen by edition the same way.
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_SONEKIKAMOKU)
            Else
                gsubOpenPDFFile("\document\科目一覧\", My.Settings.KAMOKU_PDF_FILE_NAME_PL)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
