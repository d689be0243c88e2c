Public Class uc明細

    '選択されている伝票を伝票クラスで提供
    Public Denpyo As 伝票
    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    Private theCellImHoveringOver As System.Windows.Forms.DataGridViewCellEventArgs 'ホバーしているセルを記録して置く変数



    Private Sub DataGridView1_CellMouseDown(sender As Object, e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles Me.CellMouseDown

        ' A right-click selects the row under the pointer so the menu's target is visible. Row -1
        ' is the column header.
        If e.Button = Windows.Forms.MouseButtons.Right And e.RowIndex > -1 Then
            Me.Rows(e.RowIndex).Selected = True
        End If

    End Sub

    Private Sub DataGridView1_CellMouseEnter(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles Me.CellMouseEnter

        theCellImHoveringOver = e
    End Sub

    '右クリックメニュー表示前に呼ばれるイベント
    '行の上で右クリックされた場合にメニューを割り当てる
    Private Sub DataGridView1_CellContextMenuStripNeeded(sender As Object, e As System.Windows.Forms.DataGridViewCellContextMenuStripNeededEventArgs) Handles Me.CellContextMenuStripNeeded
        If e.RowIndex > -1 Then
            '右クリックメニューを割り当て
            e.ContextMenuStrip = ContextMenuStrip1
        End If
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Denpyo is set before the event is raised so the handler can read it.
        Denpyo = New 伝票(SelectedDenpyoIndex)
        RaiseEvent OnClickEdit(Me, e)
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        Denpyo = New 伝票(SelectedDenpyoIndex)
        RaiseEvent OnClickCopy(Me, e)
    End Sub

    Private Sub ToolStripMenuItem3_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Denpyo = New 伝票(SelectedDenpyoIndex)
        RaiseEvent OnClickDelete(Me, e)
    End Sub

    Public Event OnClickEdit(ByVal sender As Object, ByVal e As EventArgs)
    Public Event OnClickCopy(ByVal sender As Object, ByVal e As EventArgs)
    Public Event OnClickDelete(ByVal sender As Object, ByVal e As EventArgs)

    Public ReadOnly Property SelectedDenpyoIndex() As Integer
        Get
            ' Column 0 of the selected row; a right-click on a row selects it first (CellMouseDown),
            ' and the latest selection comes first in SelectedRows.
            Return SelectedRows(0).Cells(0).Value
        End Get
    End Property

    ' The menu is also shown over the headers and empty space, so it needs a selected row to act on.
    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles ContextMenuStrip1.Opening
        e.Cancel = SelectedRows.Count = 0
    End Sub

End Class
