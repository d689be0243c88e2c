' Shows month-by-month amounts for the account or account group picked in the list box, both as
' grid rows and as a column chart in thousands of yen. Picking an item routes to DataBind for a
' single account or to GroupKamokuDataBind for a bracketed group heading. Both fill the shared dt,
' rebuild the grid, store the account ID in dgv1.Tag and pass a trimmed table to
' SetDataSourseChart. Clicking a row's detail cell reads that Tag and the row's month to open or
' refresh the daily detail form. Option Compare Text makes the = string tests here, including the
' heading names and the edition setting, text comparisons.
Option Compare Text

Public Class frm科目月別残高
    ''' <summary>
    ''' Loop counter shared by both bind methods; as a field rather than a local, its value outlives
    ''' each call.
    ''' </summary>
    Private i As Integer
    ''' <summary>
    ''' Holds the most recently loaded month table; each bind replaces it, then drops columns so
    ''' that column 1 is the thousand-unit amount the chart plots.
    ''' </summary>
    Private dt As New DataTable
    ''' <summary>
    ''' Stays False until Load has bound the list box, so any SelectedIndexChanged raised before
    ''' then is ignored and no query runs.
    ''' </summary>
    Private FormLoaded As Boolean = False
    ''' <summary>
    ''' Compared with My.Settings.STR_VERSION to choose between the two sets of heading names and
    ''' help PDF folders.
    ''' </summary>
    Public Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

    Private Sub 科目月別残高_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Uc科目選択リストボックス1.DataBind()
        FormLoaded = True
    End Sub



    ''' <summary>
    ''' データバインド
    ''' </summary>
    ''' <param name="科目ID"></param>
    ''' <remarks></remarks>
    Private Sub DataBind(ByVal 科目ID As Object)
        Cursor.Current = Cursors.WaitCursor
        ' Re-shows the detail column that the group path hides.
        dgv1.Columns(2).Visible = True

        Dim cmd As New OleDb.OleDbCommand
        ' Integer division picks the query by the leading digit of the ID: for 410000, 410000 \
        ' 100000 = 4 > 3 selects the _PL query, while 210000 gives 2 and the plain query.
        If (科目ID \ 100000 > 3) Then
            cmd = New OleDb.OleDbCommand("SELECT * FROM Q_科目月別残高グラフ_PL", cn)
        Else
            cmd = New OleDb.OleDbCommand("SELECT * FROM Q_科目月別残高グラフ", cn)
        End If

        ' OleDb binds parameters by position, not by name, so these two must stay in the order the
        ' saved query expects.
        cmd.Parameters.Add("@科目ID", OleDb.OleDbType.Integer)
        cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
        cmd.Parameters("@科目ID").Value = 科目ID
        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID

        Dim da As New OleDb.OleDbDataAdapter(cmd)

        dt = New DataTable
        ' Columns are declared before Fill so their types and order are fixed; Fill maps result
        ' columns onto them by name.
        dt.Columns.Add("月", GetType(Integer))
        dt.Columns.Add("科目ID", GetType(Integer))
        dt.Columns.Add("長金額", GetType(Int64))
        dt.Columns.Add("金額", GetType(Integer))

        da.Fill(dt)

        dgv1.Rows.Clear()

        Dim dr As DataGridViewRow
        For i = 0 To dt.Rows.Count - 1
            ' Each grid row shows the month with 月 appended, the full-yen amount, and the 明細 text
            ' in column 2 that the click handler responds to.
            dgv1.Rows.Add(dt.Rows(i).Item("月") & "月", dt.Rows(i).Item("長金額"), "明細")
            dr = New DataGridViewRow
        Next
        'Tagにシグナルを入れておく
        dgv1.Tag = 科目ID


        ' Removing index 1 twice drops 科目ID and then 長金額, leaving 月 and 金額, so the chart's column
        ' 1 is the amount in thousands.
        dt.Columns.RemoveAt(1)
        dt.Columns.RemoveAt(1)

        SetDataSourseChart(dt)

        Cursor.Current = Cursors.Default
    End Sub
    '''<summary>
    '''Cellクリックイベントハンドラ-
    '''</summary>
    Private Sub dgv1_CellMouseClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellMouseEventArgs) Handles dgv1.CellMouseClick
        '明細をクリックした時だけイベント発生
        If e.ColumnIndex = 2 And IsNumeric(dgv1.Tag) And e.RowIndex >= 0 Then
            ' The month is recovered from the grid text, e.g. "7月" becomes 7; the account comes
            ' from the Tag, not from the row.
            frm科目日別明細.Month = CType(dgv1.Rows(e.RowIndex).Cells("月").Value.ToString.Replace("月", ""), Integer)
            frm科目日別明細.Kamoku = CType(CInt(dgv1.Tag), String)

            ' IsLong is only ever set to False here, for the bracketed group names of the current
            ' edition; other selections leave its previous value.
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                If Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[資産]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[負債]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[事業財産]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[事業収入]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[事業費用]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[特別収入]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[特別損失]" Then

                    frm科目日別明細.IsLong = False
                End If
            Else
                If Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[資産]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[負債]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[正味財産]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[収入]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[消費]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[特別収入]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[特別消費]" Then

                    frm科目日別明細.IsLong = False
                End If

            End If

            ' An open detail form is brought forward and rebound with the new Month and Kamoku;
            ' otherwise it is attached to this form's MDI parent and shown.
            If frm科目日別明細.Visible Then
                frm科目日別明細.Activate()
                frm科目日別明細.DataBind()
            Else
                frm科目日別明細.MdiParent = Me.MdiParent
                frm科目日別明細.Show()
            End If
        End If
    End Sub


    ''' <summary>
    ''' リストボックスが選択された時のイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Uc科目選択リストボックス1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Uc科目選択リストボックス1.SelectedIndexChanged
        ' SelectedIndex -1 means nothing is selected; FormLoaded skips events raised by the
        ' initial list box binding.
        If Uc科目選択リストボックス1.SelectedIndex > -1 And FormLoaded = True Then

            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                If Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[資産]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[負債]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[事業財産]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[事業収入]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[事業費用]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[特別収入]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[特別損失]" Then
                    ' A group heading becomes a summary ID: a value such as 410000 gives "41" &
                    ' "9998" = "419998", while 210000 gives "2" & "99998" = "299998".
                    Dim strSumKamokuID As String = ""

                    If (Uc科目選択リストボックス1.SelectedValue \ 100000 > 3) Then
                        strSumKamokuID = Strings.Left(CType(Uc科目選択リストボックス1.SelectedValue, String), 2) & "9998"
                    Else
                        strSumKamokuID = Strings.Left(CType(Uc科目選択リストボックス1.SelectedValue, String), 1) & "99998"
                    End If


                    GroupKamokuDataBind(strSumKamokuID)
                    ' Group rows have no single account to drill into, so the 明細 column is hidden
                    ' after binding.
                    dgv1.Columns(2).Visible = False
                Else
                    DataBind(Uc科目選択リストボックス1.SelectedValue)
                End If
            Else
                ' Same routing as above, using the other edition's heading names.
                If Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[資産]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[負債]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[正味財産]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[収入]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[消費]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[特別収入]" Or _
                    Uc科目選択リストボックス1.SelectedItem("名称").ToString = "[特別消費]" Then
                    Dim strSumKamokuID As String = ""

                    If (Uc科目選択リストボックス1.SelectedValue \ 100000 > 3) Then
                        strSumKamokuID = Strings.Left(CType(Uc科目選択リストボックス1.SelectedValue, String), 2) & "9998"
                    Else
                        strSumKamokuID = Strings.Left(CType(Uc科目選択リストボックス1.SelectedValue, String), 1) & "99998"
                    End If


                    GroupKamokuDataBind(strSumKamokuID)
                    dgv1.Columns(2).Visible = False
                Else
                    DataBind(Uc科目選択リストボックス1.SelectedValue)
                End If
            End If


        End If
    End Sub
    ''' <summary>
    ''' 月別残高をグループで表示する場合のデータバインド
    ''' </summary>
    ''' <param name="strSumKamokuID"></param>
    ''' <remarks></remarks>
    Private Sub GroupKamokuDataBind(strSumKamokuID As Object)

        Cursor.Current = Cursors.WaitCursor

        Dim cmd As New OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter

        Dim Sql As String = ""
        ' The ID range comes from the summary ID: "419998" gives upper "4199" and lower "4100";
        ' "299998" gives "2999" and "2000". Both are sent as text, so 勘定科目ID is compared as a
        ' string.
        Dim strUpperID As String = Strings.Left(CType(strSumKamokuID, String), 4)
        Dim strLowerID As String = ""
        If (Uc科目選択リストボックス1.SelectedValue \ 100000 > 3) Then
            strLowerID = Strings.Left(CType(strSumKamokuID, String), 2) & "00"
            ' This branch joins on equal months, so each month sums only its own vouchers; SUM \
            ' 1000 gives the thousand-unit figure.
            Sql = "SELECT  M_月.月, SUM(T_伝票集計.金額) AS 長金額, SUM(T_伝票集計.金額)\1000 AS 金額"
            Sql = Sql & " FROM M_月 LEFT JOIN T_伝票集計 ON M_月.月 = T_伝票集計.月 WHERE T_伝票集計.勘定科目ID <=?"
            Sql = Sql & " AND T_伝票集計.勘定科目ID >=?"
            Sql = Sql & " AND T_伝票集計.補助科目ID <='00' AND T_伝票集計.ユーザID=? GROUP BY M_月.月"
            ' The UNION adds a zero row for each month with no matching vouchers, so every month
            ' in M_月 appears once.
            Sql = Sql & " UNION SELECT  M_月.月, 0, 0"
            Sql = Sql & " FROM M_月 WHERE M_月.月 NOT IN(SELECT  M_月.月 FROM M_月"
            Sql = Sql & " LEFT JOIN T_伝票集計 ON M_月.月 = T_伝票集計.月 WHERE T_伝票集計.勘定科目ID <=?"
            Sql = Sql & " AND T_伝票集計.勘定科目ID >=?"
            Sql = Sql & " AND T_伝票集計.補助科目ID <='00' AND T_伝票集計.ユーザID=?) GROUP BY M_月.月"
            Sql = Sql & " ORDER BY M_月.月"
        Else
            strLowerID = Strings.Left(CType(strSumKamokuID, String), 1) & "000"
            Sql = "SELECT  M_月.月, SUM(T_伝票集計.金額) AS 長金額, SUM(T_伝票集計.金額)\1000 AS 金額"
            ' This branch joins each month to all voucher months up to and including it, so month
            ' 3 sums months 1 to 3, giving a running balance.
            Sql = Sql & " FROM M_月 LEFT JOIN T_伝票集計 ON M_月.月 >= T_伝票集計.月 WHERE T_伝票集計.勘定科目ID <=?"
            Sql = Sql & " AND T_伝票集計.勘定科目ID >=?"
            Sql = Sql & " AND T_伝票集計.補助科目ID <='00' AND T_伝票集計.ユーザID=? GROUP BY M_月.月"
            Sql = Sql & " UNION SELECT  M_月.月, 0, 0"
            Sql = Sql & " FROM M_月 WHERE M_月.月 NOT IN(SELECT  M_月.月 FROM M_月"
            Sql = Sql & " LEFT JOIN T_伝票集計 ON M_月.月 >= T_伝票集計.月 WHERE T_伝票集計.勘定科目ID <=?"
            Sql = Sql & " AND T_伝票集計.勘定科目ID >=?"
            Sql = Sql & " AND T_伝票集計.補助科目ID <='00' AND T_伝票集計.ユーザID=?) GROUP BY M_月.月"
            Sql = Sql & " ORDER BY M_月.月"
        End If
        cmd = New OleDb.OleDbCommand(Sql, cn)
        ' Six positional parameters in the order of the ? marks: upper, lower and user for the
        ' main SELECT, then the same three for the NOT IN subquery.
        cmd.Parameters.Add("@上限科目ID1", OleDb.OleDbType.VarWChar).Value = strUpperID
        cmd.Parameters.Add("@下限科目ID1", OleDb.OleDbType.VarWChar).Value = strLowerID
        cmd.Parameters.Add("@ユーザID1", OleDb.OleDbType.Integer).Value = frmMDIParent.giUserID
        cmd.Parameters.Add("@上限科目ID2", OleDb.OleDbType.VarWChar).Value = strUpperID
        cmd.Parameters.Add("@下限科目ID2", OleDb.OleDbType.VarWChar).Value = strLowerID
        cmd.Parameters.Add("@ユーザID2", OleDb.OleDbType.Integer).Value = frmMDIParent.giUserID

        da = New OleDb.OleDbDataAdapter(cmd)

        dt = New DataTable
        dt.Columns.Add("月", GetType(Integer))
        dt.Columns.Add("長金額", GetType(Int64))
        dt.Columns.Add("金額", GetType(Integer))

        da.Fill(dt)

        dgv1.Rows.Clear()

        Dim dr As DataGridViewRow
        For i = 0 To dt.Rows.Count - 1
            dgv1.Rows.Add(dt.Rows(i).Item("月") & "月", dt.Rows(i).Item("長金額"), "明細")
            dr = New DataGridViewRow
        Next
        'Tagにシグナルを入れておく
        dgv1.Tag = Uc科目選択リストボックス1.SelectedValue

        ' Dropping 長金額 leaves 月 and 金額, the same two-column shape DataBind passes to the chart.
        dt.Columns.RemoveAt(1)

        SetDataSourseChart(dt)

        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Opens the help PDF for the current edition; any exception is shown in an error dialog
    ''' instead of propagating.
    ''' </summary>
    Private Sub cmdKAMOKUZANHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdKAMOKUZANHelp.Click
        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_KAMOKUZANDAKA)
            Else
                gsubOpenPDFFile("\document\手引き\", My.Settings.TEBIKI_KAMOKUZAN_PDF_FILE_NAME)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Rebuilds the chart on each call and plots column 1 of the given table, which both bind
    ''' methods leave as 金額 in thousands.
    ''' </summary>
    Private Sub SetDataSourseChart(ByVal dt As DataTable)
        月別推移グラフ.Series.Clear()
        月別推移グラフ.Titles.Clear()
        月別推移グラフ.DataSource = dt

        月別推移グラフ.Titles.Add("月別推移グラフ（単位：千円）")
        ' The series is named after that column and bound to it, so a different column order would
        ' chart a different value.
        Dim s As String = dt.Columns(1).ColumnName

        月別推移グラフ.Series.Add(s)
        月別推移グラフ.Series(s).ChartType = DataVisualization.Charting.SeriesChartType.Column
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Clear()
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(2, 0, "1")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(4, 0, "2")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(6, 0, "3")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(8, 0, "4")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(10, 0, "5")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(12, 0, "6")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(14, 0, "7")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(16, 0, "8")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(18, 0, "9")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(20, 0, "10")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(22, 0, "11")
        月別推移グラフ.ChartAreas(0).AxisX.CustomLabels.Add(24, 0, "12")

        月別推移グラフ.ChartAreas(0).AxisX.MajorGrid.Enabled = False
        月別推移グラフ.ChartAreas(0).AxisX.MinorGrid.Enabled = False

        月別推移グラフ.Series(s).YValueMembers = s

        ' Shows each bar's Y value as a blue label.
        For j = 0 To (月別推移グラフ.Series.Count - 1)
            月別推移グラフ.Series(j).Label = "#VALY"
            月別推移グラフ.Series(j).LabelForeColor = Color.Blue
        Next

        月別推移グラフ.ChartAreas(0).AxisX.Title = "月"
        月別推移グラフ.ChartAreas(0).AxisY.Title = "金額"
        月別推移グラフ.DataBind()
    End Sub
End Class
