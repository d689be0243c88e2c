' Shows the accounts under parent ID 400300 in one grid, lets the user add and remove rows, and
' saves each named row when the form closes. Load fills the grid with ID, hidden flag and name in
' cells 0, 1 and 2. Rows added here get ID -1, and only those rows can be deleted. Names must be 1
' to 50 characters long. The close handler passes each row with a non-empty name to 補助科目登録 and
' then closes the form.
Option Compare Text
Imports System.Data.OleDb
Public Class frmその他事業科目追加

    ''' <summary>
    ''' Form-level loop counters. The Load and close handlers both reuse them, so their values carry
    ''' over between handlers.
    ''' </summary>
    Private i As Integer
    Private j As Integer

#Region "対象科目設定情報取込処理"
    Private Sub frmその他事業科目追加_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim Cmdb As System.Data.OleDb.OleDbCommand
        Dim Adpt As System.Data.OleDb.OleDbDataAdapter
        Dim Tbl As System.Data.DataTable

        Cmdb = New OleDbCommand("SELECT 科目ID,非表示,親科目名称,名称 FROM Q_科目 WHERE 親科目ID IN('400300') ORDER BY 科目ID", cn)
        Cmdb.Parameters.Add("@ユーザID", OleDbType.Integer)
        Cmdb.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        Adpt = New OleDbDataAdapter(Cmdb)
        Tbl = New DataTable
        Adpt.Fill(Tbl)

        For i = 0 To Tbl.Rows.Count - 1
            ' The cell order (ID, hidden flag, name) matches the indexes 0, 1 and 2 read in the
            ' close, validation and selection handlers.
            Me.dgv補助科目2.Rows.Add(Tbl.Rows(i)("科目ID"), Tbl.Rows(i)("非表示"), Tbl.Rows(i)("名称"))
        Next
    End Sub
#End Region

    Private Sub 閉じる_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn閉じる.Click
        Dim dgv() As DataGridView = New DataGridView() {dgv補助科目2}
        Dim strLen As String
        Dim strNo As String

        For j = 0 To dgv.Length - 1
            For i = 0 To dgv(j).Rows.Count - 1
                ' Rows whose name cell is empty are skipped, so they are never registered.
                If dgv(j).Rows(i).Cells(2).Value.ToString.Length > 0 Then
                    ' The grid array holds one grid, so j is only 0 and the prefix is always
                    ' "4003".
                    strNo = IIf(j = 0, "4003", "")
                    ' The last two characters of the ID become the code, e.g. ID 400305 gives
                    ' "05". A new row's ID of -1 gives "-1".
                    strLen = Microsoft.VisualBasic.Right(dgv(j).Rows(i).Cells(0).Value.ToString, 2)
                    Call 補助科目登録(strNo, strLen, CStr(dgv(j).Rows(i).Cells(2).Value), CBool(dgv(j).Rows(i).Cells(1).Value))
                End If
            Next i
        Next j
        Me.Close()
    End Sub

    Private Sub btn補助科目追加_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn補助科目追加2.Click  'サブシステムを新規追加する
        Dim dgv As DataGridView

        '操作対象のテーブルレイアウトパネルの判定と、該当行の追加
        dgv = Me.dgv補助科目2
        ' The new row gets ID -1, marking it as added in this session. Its default name uses the
        ' row count before the add, e.g. with 3 rows it is "補助科目3".
        dgv.Rows.Add(-1, False, "補助科目" & dgv.Rows.Count)

        'フォーカス移動
        dgv.Rows(dgv.Rows.Count - 1).Cells(2).Selected = True
        'テキストボックス状態
        dgv.BeginEdit(True)
        '追加ボタン制御（カウントが約12個になったら無効にする）
        TryCast(sender, Button).Enabled = dgv.Rows.Count < 12
    End Sub


    'サブシステムを削除する
    Private Sub btn補助科目削除_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn補助科目削除2.Click
        Dim dgv As DataGridView

        '操作対象のテーブルレイアウトパネルの判定を行う
        dgv = Me.dgv補助科目2
        '選択行を削除する
        If dgv.SelectedCells.Count > 0 Then
            ' Removes the row of the first selected cell. The button is enabled only while that
            ' row's ID is -1.
            dgv.Rows.RemoveAt(dgv.SelectedCells(0).RowIndex)
        End If
        '追加のボタン制御(12個に達した場合無効にする
        btn補助科目追加2.Enabled = dgv補助科目2.Rows.Count < 12
    End Sub

    'バリデートチェック
    Private Sub dgv補助科目_CellValidating(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgv補助科目2.CellValidating
        Dim dgv As DataGridView = TryCast(sender, DataGridView)
        If e.ColumnIndex = 2 Then
            ' Names over 50 characters are refused. CancelEdit reverts the cell and e.Cancel keeps
            ' focus in it.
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

    'バリデート完了
    Private Sub dgv補助科目_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv補助科目2.CellEndEdit
        Dim dgv As DataGridView = TryCast(sender, DataGridView)
        ' Clears the row error once editing ends with a valid value.
        dgv.Rows(e.RowIndex).ErrorText = String.Empty

    End Sub

    'メニュー制御
    Private Sub dgv補助科目_SelectionChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles dgv補助科目2.SelectionChanged
        Dim btn As Button
        Dim dgv As DataGridView = TryCast(sender, DataGridView)

        btn = Me.btn補助科目削除2
        ' Deletion is allowed only for rows whose ID is -1. With no selection, the button keeps
        ' its previous state.
        If dgv.SelectedCells.Count > 0 Then btn.Enabled = (dgv.Rows(dgv.SelectedCells(0).RowIndex).Cells(0).Value = -1)
    End Sub

    Private Sub cmdOptionHelp_Click(sender As System.Object, e As System.EventArgs) Handles cmdOptionHelp.Click
        Try
            ' Opens the help PDF. Any exception is shown in a message box instead of being raised.
            Call gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_HOKAZIGYOHITUIKA)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
