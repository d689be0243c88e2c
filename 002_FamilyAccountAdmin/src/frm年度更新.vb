''' <summary>
''' Edits the yearly license rows of T_ライセンス in a grid without writing to the database until commit.
''' Init年度更新 loads the rows into a DataTable and adds a hidden UPD_MODE column. Adding, editing and
''' deleting only set a row's mode and colour. Commit first checks that no two non-deleted rows
''' share a year. It then passes mlstYear to ライセンス削除, calls ライセンス登録 for every row in UPD_MODE order,
''' and reloads.
''' </summary>
Public Class frm年度更新

    ''' <summary>
    ''' Holds the years, as first loaded, of rows edited since the last load, each year once; it is
    ''' rebuilt empty on every reload.
    ''' </summary>
    Private mlstYear As List(Of String)

    Private Sub frm年度更新_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Me.Size = New Size(550, 470)
        Init年度更新()

    End Sub

    Private Sub btnAdd_Click(sender As Object, e As EventArgs) Handles btnRowsAdd.Click

        Dim dt As DataTable = Me.dgvUpdYear.DataSource
        Dim dr As DataRow = dt.NewRow

        ' The new year is one more than the last row's year, for example "2023" gives "2024"; with
        ' no rows, index -1 throws.
        dr("年度") = CStr(CInt(dt.Rows(dt.Rows.Count - 1)("年度")) + 1)

        Dim Lkey() As String
        Dim FLkey() As String
        Dim PLkey() As String
        Lkey = Split(dt.Rows(dt.Rows.Count - 1)("ライセンスキー"), "-")
        ' Only the first two dash-separated parts are used: the number after the dash is
        ' incremented and padded to 8 digits, so "AB-00000012" becomes "AB-00000013".
        dr("ライセンスキー") = Lkey(0) & "-" & Format(CInt(Lkey(1)) + 1, "00000000")

        FLkey = Split(dt.Rows(dt.Rows.Count - 1)("Fライセンスキー"), "-")
        dr("Fライセンスキー") = FLkey(0) & "-" & Format(CInt(FLkey(1)) + 1, "00000000")

        PLkey = Split(dt.Rows(dt.Rows.Count - 1)("Pライセンスキー"), "-")
        dr("Pライセンスキー") = PLkey(0) & "-" & Format(CInt(PLkey(1)) + 1, "00000000")

        dr("UPD_MODE") = Enum_UPD_MODE.Insert
        dt.Rows.Add(dr)

        ' The added row is the grid's last, because the grid is bound to the table and cannot be
        ' sorted.
        Me.dgvUpdYear.Rows(Me.dgvUpdYear.Rows.Count - 1).DefaultCellStyle.BackColor = Color.Cyan


        Me.dgvUpdYear.EndEdit()

        Me.dgvUpdYear.FirstDisplayedScrollingRowIndex = Me.dgvUpdYear.Rows.Count - 1
        Me.dgvUpdYear.CurrentCell = Me.dgvUpdYear(0, Me.dgvUpdYear.Rows.Count - 1)
        Me.btnCommit.Enabled = True

    End Sub

    Private Sub btnCommit_Click(sender As Object, e As EventArgs) Handles btnCommit.Click

        Dim dt As DataTable = Me.dgvUpdYear.DataSource
        Dim iCount As Integer

        '年度の重複チェック
        For Each dr As DataRow In dt.Rows
            ' Counts rows with this year that are not marked Delete; more than one aborts before
            ' anything is written.
            iCount = dt.Compute("COUNT(年度)", "年度='" & dr("年度") & "' AND UPD_MODE<>" & Enum_UPD_MODE.Delete)
            If iCount > 1 Then
                MsgBox("重複する年度があるため登録できません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        Next

        ライセンス削除(mlstYear)

        ' An empty filter selects all rows, ordered by the numeric value of UPD_MODE, which sets
        ' the order of the ライセンス登録 calls.
        Dim drs As DataRow() = dt.Select("", "UPD_MODE")
        For Each dr As DataRow In drs
            ライセンス登録(dr("UPD_MODE"), dr("年度"), dr("ライセンスキー"), dr("Fライセンスキー"), dr("Pライセンスキー"))
        Next

        Init年度更新()

    End Sub

    Private Sub btnDel_Click(sender As Object, e As EventArgs) Handles btnDel.Click

        For Each cell As DataGridViewCell In Me.dgvUpdYear.SelectedCells

            Dim dt As DataTable = Me.dgvUpdYear.DataSource

            ' Rows already saved are only marked Delete and greyed so commit can act on them,
            ' while unsaved Insert rows are simply dropped; Update or Delete rows are left
            ' unchanged.
            If dt.Rows(cell.RowIndex)("UPD_MODE") = Enum_UPD_MODE.Defult Then
                dt.Rows(cell.RowIndex)("UPD_MODE") = Enum_UPD_MODE.Delete
                Me.dgvUpdYear.Rows(cell.RowIndex).DefaultCellStyle.BackColor = Color.Gray


                Me.btnCommit.Enabled = True
            ElseIf dt.Rows(cell.RowIndex)("UPD_MODE") = Enum_UPD_MODE.Insert Then
                dt.Rows(cell.RowIndex).Delete()
            End If

        Next

    End Sub

    Private Sub btnRead_Click(sender As Object, e As EventArgs) Handles btnRead.Click

        Init年度更新()

    End Sub

    Private Sub dgvUpdYear_CellValueChanged(sender As Object, e As DataGridViewCellEventArgs) Handles dgvUpdYear.CellValueChanged

        Dim dt As DataTable

        Me.dgvUpdYear.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Cyan

        dt = Me.dgvUpdYear.DataSource
        ' An edited new row stays Insert. Other rows become Update, and their year as loaded is
        ' recorded once in mlstYear.
        If dt.Rows(e.RowIndex)("UPD_MODE") <> Enum_UPD_MODE.Insert Then


            dt.Rows(e.RowIndex)("UPD_MODE") = Enum_UPD_MODE.Update

            ' The Original version gives the year as loaded, so a row whose year was changed still
            ' records its old year.
            If Not Me.mlstYear.Exists(Function(s As String)
                                          Return s = dt.Rows(e.RowIndex)("年度", DataRowVersion.Original)
                                      End Function) Then

                Me.mlstYear.Add(dt.Rows(e.RowIndex)("年度", DataRowVersion.Original))

            End If

        End If
        Me.btnCommit.Enabled = True

    End Sub

    Private Sub Init年度更新()
        ' ORDER BY L_YEAR puts the highest year last, which adding a row depends on; the aliases
        ' name the columns used throughout the form.
        Const sSQL As String = "SELECT L_YEAR AS 年度,LICENSE_KEY AS ライセンスキー,F_LICENSE_KEY AS Fライセンスキー,P_LICENSE_KEY AS Pライセンスキー FROM T_ライセンス ORDER BY L_YEAR "

        Dim cmd As New OleDb.OleDbCommand(sSQL, cn)
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        Dim dt As New DataTable

        da.Fill(dt)
        Dim DgvColumn As DataColumn

        DgvColumn = New DataColumn
        DgvColumn.ColumnName = "UPD_MODE"
        DgvColumn.DataType = GetType(Integer)
        ' Every loaded row therefore starts as Defult.
        DgvColumn.DefaultValue = Enum_UPD_MODE.Defult
        dt.Columns.Add(DgvColumn)

        Me.dgvUpdYear.DataSource = Nothing
        Me.dgvUpdYear.DataSource = dt

        For Each col As DataGridViewColumn In Me.dgvUpdYear.Columns
            ' Blocking sorting keeps grid row indexes equal to DataTable row indexes, which
            ' deleting and editing depend on.
            col.SortMode = DataGridViewColumnSortMode.NotSortable
            If col.Name = "UPD_MODE" Then
                col.Visible = False
            End If
        Next
        Me.btnCommit.Enabled = False
        mlstYear = New List(Of String)


    End Sub


End Class
