Option Compare Text

Imports System.Data.OleDb

''' <summary>
''' Budget against actual for the chosen month, from Q_予算実績比較累計版. Grid columns are 0 科目ID
''' (hidden), 1 名称, 2 予算, 3 実績, 4 差額, 5 累計予算, 6 累計実績, 7 累計差額, the order PrtForm_2
''' prints and ucBS/ucPL read.
''' </summary>
Public Class frm予算実績比較

    Private _month As Integer = Now.Month
    Private dt As DataTable

    Private Sub frm予算実績比較_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        ' Selecting the month binds the grids through SelectedIndexChanged.
        ListBox1.SelectedIndex = _month - 1
    End Sub

    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        _month = ListBox1.SelectedIndex + 1
        DataBind()
    End Sub

    Private Sub DataBind()
        Dim cmd As New OleDbCommand("SELECT * FROM Q_予算実績比較累計版", cn)
        cmd.Parameters.Add("@ユーザID", OleDbType.Integer).Value = frmMDIParent.giUserID
        cmd.Parameters.Add("@月", OleDbType.Integer).Value = _month
        dt = New DataTable
        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(dt)

        ucBS1.Rows.Clear()
        ucBS2.Rows.Clear()
        ucPL1.Rows.Clear()
        ucPL2.Rows.Clear()
        For Each r As DataRow In dt.Rows
            Dim id As String = r("科目ID").ToString
            Dim grd As DataGridView = IIf(id < "200000", ucBS1, IIf(id < "400000", ucBS2, IIf(id < "500000", ucPL1, ucPL2)))
            ' 見出し行は金額が空なので名称だけ置きます(ucBS/ucPL は2列目の DBNull で落ちます)
            If IsDBNull(r("合計")) Then
                grd.Rows.Add(id, r("名称"))
            Else
                grd.Rows.Add(id, r("名称"), r("予算"), r("合計"), r("予算") - r("合計"), r("累計予算"), r("累計実績"), r("累計予算") - r("累計実績"))
            End If
        Next
        txt思い出.Text = Get思い出(_month)
    End Sub

    ''' <summary>
    ''' 予算修正 of the grids: asks for the month's budget of a postable account and saves it. A
    ''' sub-account's change is added to its parent's "00" row too, as the actual amounts are.
    ''' </summary>
    Private Sub 予算修正(sender As Object, e As EventArgs) Handles ucBS1.OnClickEdit, ucBS2.OnClickEdit, ucPL1.OnClickEdit, ucPL2.OnClickEdit
        Dim id As String = sender.選択科目ID.ToString
        Dim 入力可 As Boolean = False
        ' 見出し行は科目と同じIDを持つので、名称でも見分けます
        For Each r As DataRow In dt.Rows
            If r("科目ID") = id And r("名称") = sender.科目名 Then 入力可 = (r("入力可否") = 0)
        Next
        If Not 入力可 Then
            MessageBox.Show("この行の予算は修正できません。", "予算修正")
            Exit Sub
        End If
        Dim str予算 As String = InputBox(Trim(sender.科目名) & "の" & _month & "月の予算額", "予算修正", sender.予算額)
        If Not IsNumeric(str予算) OrElse Math.Abs(CDbl(str予算)) > Integer.MaxValue Then Exit Sub
        予算登録(_month, Strings.Left(id, 4), Strings.Right(id, 2), CInt(str予算))
        If Strings.Right(id, 2) <> "00" Then
            予算登録(_month, Strings.Left(id, 4), "00", Get予算(Strings.Left(id, 4), "00", _month) + CInt(str予算) - sender.予算額)
        End If
        DataBind()
    End Sub

    Private Sub btnBS予算コピー_Click(sender As System.Object, e As System.EventArgs) Handles btnBS予算コピー.Click
        予算コピー(_month, True)
        DataBind()
    End Sub

    ''' <summary>
    ''' Copies the month's P/L budget to the other months, then sums months 1 to 12 into month 13.
    ''' </summary>
    Private Sub btnPL予算コピー_Click(sender As System.Object, e As System.EventArgs) Handles btnPL予算コピー.Click
        予算コピー(_month, False)
        年次PL予算コピー()
        DataBind()
    End Sub

    ''' <summary>
    ''' Also called by File > 印刷 of the main window, with the menu item as sender.
    ''' </summary>
    Public Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Dim frm As New PrtForm_2(Me)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub btn月次推移_Click(sender As System.Object, e As System.EventArgs) Handles btn月次推移.Click
        Dim frm As New PrtForm_5(Me)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

End Class
