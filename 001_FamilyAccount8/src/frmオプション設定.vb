' Shows the sub-accounts stored under parent IDs 400200 and 400300 in two grids, where the user
' can add, rename, hide and delete entries. On close, each row with a name is passed to 補助科目登録.
' The row ID ties the handlers together: rows added here get ID -1, and only those rows can be
' deleted. Names must be 1 to 50 characters long. The fields i and j are shared loop counters
' reused by several handlers.
Option Compare Text

Public Class frmオプション設定

    ''' <summary>
    ''' Form-level counters reused by Load, the close handler and others, so no handler may rely on
    ''' their values between calls.
    ''' </summary>
    Private i, j As Integer
    '基本個人事業主用定数
    Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"
    Const CNS_HIYOUKAMOKUNOTUIKAHENKOU As String = "費用科目の追加・変更"
    Const CNS_TEBILO_HIYOUKAMOKU As String = "費用科目の追加・変更の手引き"
    Const CNS_K_TUZYOZIGYOHI As String = "通常事業費"
    Const CNS_K_SONOTAZIGYOHI As String = "その他事業費"

    Private Sub frmオプション設定_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load


        ' If the setting holds another value, the designer's captions stay as they are.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then

            Me.Text = CNS_HIYOUKAMOKUNOTUIKAHENKOU
            cmdOptionHelp.Text = CNS_TEBILO_HIYOUKAMOKU
            Label2.Text = CNS_K_TUZYOZIGYOHI                ' "通常事業費"
            Label3.Text = CNS_K_SONOTAZIGYOHI               ' "その他事業費"

        End If

        ' Loads the children of 400200 in 科目ID order into the first grid as ID, hidden flag and
        ' name; 親科目名称 is selected but never shown.
        Dim cmd As New OleDb.OleDbCommand("SELECT 科目ID,非表示,親科目名称,名称 FROM Q_科目 WHERE 親科目ID IN('400200') ORDER BY 科目ID", cn)
        cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        Dim dt As New DataTable()
        da.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            Me.dgv補助科目1.Rows.Add(dt.Rows(i)("科目ID"), dt.Rows(i)("非表示"), dt.Rows(i)("名称"))
        Next

        ' Same load for parent 400300, filling the second grid.
        cmd = New OleDb.OleDbCommand("SELECT 科目ID,非表示,親科目名称,名称 FROM Q_科目 WHERE 親科目ID IN('400300') ORDER BY 科目ID", cn)
        cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        da = New OleDb.OleDbDataAdapter(cmd)
        dt = New DataTable()
        da.Fill(dt)

        For i = 0 To dt.Rows.Count - 1
            Me.dgv補助科目2.Rows.Add(dt.Rows(i)("科目ID"), dt.Rows(i)("非表示"), dt.Rows(i)("名称"))
        Next

    End Sub

    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click

        Dim dgv() As DataGridView = {dgv補助科目1, dgv補助科目2}
        Dim mCategory As String
        Dim mSubNo As String

        ' For each grid, j = 0 maps to category "4002" and j = 1 to "4003". The sub-number is the
        ' last two characters of the ID, so 400205 gives "05", while a new row with ID -1 gives
        ' "-1".
        For j = 0 To dgv.Length - 1
            For i = 0 To dgv(j).Rows.Count - 1
                ' Rows with an empty name are passed over and not registered.
                If Not dgv(j).Rows(i).Cells(2).Value.ToString.Length = 0 Then
                    mCategory = IIf(j = 0, "4002", "4003")
                    mSubNo = Microsoft.VisualBasic.Strings.Right(dgv(j).Rows(i).Cells(0).Value.ToString, 2)
                    補助科目登録(mCategory, mSubNo, dgv(j).Rows(i).Cells(2).Value, dgv(j).Rows(i).Cells(1).Value)
                End If
            Next
        Next

        ' The form closes only after every grid row has been processed.
        Me.Close()

    End Sub

    Private Sub btn補助科目追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn補助科目追加1.Click, btn補助科目追加2.Click

        ' The grid is chosen by which add button raised the click.
        Dim dgv As DataGridView = IIf(TryCast(sender, Button) Is Me.btn補助科目追加1, dgv補助科目1, dgv補助科目2)

        ' ID -1 marks a row added in this session. The default name uses the row count before the
        ' add, so a grid with 3 rows gets "補助科目3".
        dgv.Rows.Add(-1, False, "補助科目" & dgv.Rows.Count)
        dgv.Rows(dgv.Rows.Count - 1).Cells(2).Selected = True
        dgv.BeginEdit(True)

        ' The button stays enabled while the grid has 30 or fewer rows. Adding to a 30-row grid
        ' gives 31 rows and disables it.
        TryCast(sender, Button).Enabled = (dgv.Rows.Count <= 30)

    End Sub

    Private Sub btn補助科目削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn補助科目削除1.Click, btn補助科目削除2.Click

        Dim dgv As DataGridView = IIf(TryCast(sender, Button) Is Me.btn補助科目削除1, dgv補助科目1, dgv補助科目2)

        ' Removes the row of the first selected cell. This button is only enabled when that row
        ' has ID -1.
        If dgv.SelectedCells.Count > 0 Then
            dgv.Rows.RemoveAt(dgv.SelectedCells(0).RowIndex)
        End If

        ' Re-enables the matching add button once a delete brings the count back to 30 or fewer.
        IIf(TryCast(sender, Button) Is Me.btn補助科目削除1, btn補助科目追加1, btn補助科目追加2).Enabled = (dgv.Rows.Count <= 30)

    End Sub

    Private Sub dgv補助科目_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgv補助科目1.CellValidating, dgv補助科目2.CellValidating

        Dim dgv As DataGridView = TryCast(sender, DataGridView)

        ' CancelEdit restores the value from before the edit, and e.Cancel keeps focus in the cell with
        ' the row's error shown.
        If e.ColumnIndex = 2 Then
            If e.FormattedValue.ToString.Length > 50 Then
                dgv.Rows(e.RowIndex).ErrorText = "名称は50文字以内で入力してください。"
                dgv.CancelEdit()
                e.Cancel = True
            ElseIf e.FormattedValue.ToString.Length = 0 Then
                dgv.Rows(e.RowIndex).ErrorText = "名称は必ず入力してください。"
                dgv.CancelEdit()
                e.Cancel = True
            End If
        End If

    End Sub

    Private Sub dgv補助科目_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv補助科目1.CellEndEdit, dgv補助科目2.CellEndEdit

        Dim dgv As DataGridView = TryCast(sender, DataGridView)
        dgv.Rows(e.RowIndex).ErrorText = String.Empty

    End Sub

    Private Sub dgv補助科目_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv補助科目1.SelectionChanged, dgv補助科目2.SelectionChanged

        Dim dgv As DataGridView = TryCast(sender, DataGridView)
        Dim btn As Button = IIf(TryCast(sender, DataGridView) Is Me.dgv補助科目1, btn補助科目削除1, btn補助科目削除2)

        If dgv.SelectedCells.Count > 0 Then
            ' The delete button is enabled only for ID -1 rows, so rows loaded from the query
            ' cannot be removed. With nothing selected, the button keeps its current state.
            btn.Enabled = dgv.Rows(dgv.SelectedCells(0).RowIndex).Cells(0).Value = -1
        End If

    End Sub

    Private Sub cmdOptionHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOptionHelp.Click
        '*************************************************
        '処理概要：設定画面ヘルプ表示処理
        '引数　　：なし
        '戻り値　：なし
        '*************************************************
        Try

            ' Opens the help PDF whose file name comes from the settings. Any failure is shown in
            ' the message box below instead of being raised.
            gsubOpenPDFFile("\document\手引き\", My.Settings.TEBIKI_OPTION_PDF_FILE_NAME)

        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, _
                            "家庭決算書", _
                            MessageBoxButtons.OK, _
                            MessageBoxIcon.Error)
            Exit Sub
        End Try

    End Sub

End Class
