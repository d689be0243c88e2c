' Recomputes the opening balance-sheet figures on the initial-settings form. Asset rows in
' DataGridView1 and liability rows in DataGridView2 are walked top to bottom, and amounts of
' qualifying rows are accumulated. Each total is written into its sum row when the walk reaches
' that row, so a total only sees rows above it. The inventory, owner-drawing and
' owner-contribution sub-grids are summed and pushed into their matching account rows, while the
' net-worth routine derives its rows from 資産合計() and 負債合計(). Option Compare Text makes the name
' comparisons against strShisan, strHusai and the other name constants case-insensitive.
Option Compare Text

Partial Public Class frm初期設定
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sub-grid summed by 事業主借グリッド反映: a row counts only while column 1 is filled, and column 2
    ''' holds its amount.
    ''' </summary>
    Friend WithEvents dgv事業主借 As uc補助科目データグリッド
    ''' <summary>
    ''' Shows the running inventory total written by 棚卸資産内訳合計計算; it is left unchanged when the
    ''' inventory grid has no filled rows.
    ''' </summary>
    Friend WithEvents 通貨入力棚卸合計 As 通貨入力テキストボックス

    '------------------------------------------------------
    '   グローバルエリア
    '------------------------------------------------------
    '   初期設定情報変数

    Private i As Integer
    ''' <summary>
    ''' Class-level loop counters shared by the methods here: i drives the summing loops and k the
    ''' write-back loops, while 正味財産留保財産計算処理 declares its own local i instead.
    ''' </summary>
    Private k As Integer


    ''' <summary>
    ''' Picks the grid by tab index: below intTAB the asset grid, otherwise the liability grid. Rows
    ''' are scanned until an empty ID, the heading row named strShisan or strHusai is skipped, and
    ''' only six-character IDs ending in "00" are added. Example: 110000 at 500, 110100 at 200 and
    ''' 120000 at 300 above the sum row give 800.
    ''' </summary>
    Private Sub 資産負債合計値計算処理(ByVal intTabindex As Integer)

        Dim intCalcKamoku As Integer = 0
        Dim intGyoukin As Integer = 0

        If intTabindex < intTAB Then
            '資産の合計額計算
            For i = 0 To DataGridView1.RowCount - 2
                If DataGridView1.Rows(i).Cells("科目ID1").Value = Nothing Then Exit For
                If DataGridView1.Rows(i).Cells("名称1").Value = strShisan Then Continue For
                intCalcKamoku = Strings.Left(DataGridView1.Rows(i).Cells("科目ID1").Value, 4)
                If DataGridView1.Rows(i).Cells("科目ID1").Value.length = 6 And Strings.Right(DataGridView1.Rows(i).Cells("科目ID1").Value, 2) = "00" Then
                    intGyoukin = intGyoukin + DataGridView1.Rows(i).Cells("金額1").Value
                End If
                ' The sum row both receives the total and ends the scan, so summary-level rows
                ' placed below it are never counted.
                If DataGridView1.Rows(i).Cells("科目ID1").Value = intShisanSumKamokuID Then
                    DataGridView1.Rows(i).Cells("金額1").Value = intGyoukin
                    Exit For
                End If
            Next i
        Else
            '負債の合計金額計算
            For i = 0 To DataGridView2.RowCount - 2
                If DataGridView2.Rows(i).Cells("科目ID2").Value = Nothing Then Exit For
                If DataGridView2.Rows(i).Cells("名称2").Value = strHusai Then Continue For
                intCalcKamoku = Strings.Left(DataGridView2.Rows(i).Cells("科目ID2").Value, 4)
                ' Besides summary-level IDs, any row whose first four characters are 2110 or 2111
                ' is added, even a six-character ID not ending in 00; intCalcKamoku holds those
                ' four characters as an Integer, so the comparison is numeric.
                If (DataGridView2.Rows(i).Cells("科目ID2").Value.length = 6 And Strings.Right(DataGridView2.Rows(i).Cells("科目ID2").Value, 2) = "00") _
                    Or (intCalcKamoku = "2110" Or intCalcKamoku = "2111") Then              ' 2018/08/30 短期、長期借入金の場合集計対象とする
                    intGyoukin = intGyoukin + DataGridView2.Rows(i).Cells("金額2").Value
                End If
                If DataGridView2.Rows(i).Cells("科目ID2").Value = intHusaiSumKamokuID Then
                    DataGridView2.Rows(i).Cells("金額2").Value = intGyoukin
                    Exit For
                End If
            Next i
        End If
    End Sub

    ''' <summary>
    ''' Fills the net-worth rows of the liability grid in one pass. Captured values (capital,
    ''' liability total) come only from rows seen earlier in the pass, so a source row placed below
    ''' the row that uses it leaves zero in use.
    ''' </summary>
    Private Sub 正味財産留保財産計算処理()
        Dim i As Integer = 0
        Dim intZaisanGoukei As Long = 0
        Dim intHusaiGoukei As Long = 0
        Dim intSihonkin As Long = 0

        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            ' 個人事業主の初期設定時の計算処理
            For i = 0 To DataGridView2.RowCount - 2
                ' Scanning stops at the first row with no ID. With assets 1,000,000, liabilities
                ' 400,000 and capital 200,000, the retained row receives 400,000.
                If DataGridView2.Rows(i).Cells("科目ID2").Value = Nothing Then Exit For
                If DataGridView2.Rows(i).Cells("科目ID2").Value = intShomiZaisanKamokuID Then                    '正味財産
                    ' Net worth comes from 資産合計() and 負債合計() rather than from grid rows; with
                    ' assets 1,000,000 and liabilities 400,000 this row gets 600,000.
                    intZaisanGoukei = 資産合計() - 負債合計()
                    DataGridView2.Rows(i).Cells("金額2").Value = intZaisanGoukei
                ElseIf (DataGridView2.Rows(i).Cells("科目ID2").Value = intKazokuZaisanKamokuID And DataGridView2.Rows(i).Cells("名称2").Value = strSihonkin) Then
                    ' 留保財産
                    '資本金取得
                    intSihonkin = DataGridView2.Rows(i).Cells("金額2").Value
                ElseIf (DataGridView2.Rows(i).Cells("科目ID2").Value = intRyuhoZaisanKamokuID And DataGridView2.Rows(i).Cells("名称2").Value = strZyoyokin) Then
                    '差額をセット
                    DataGridView2.Rows(i).Cells("金額2").Value = 資産合計() - 負債合計() - intSihonkin
                ElseIf (DataGridView2.Rows(i).Cells("科目ID2").Value = intHusaiSumKamokuID) Then
                    ' Kept so the later 負債純資産計 row can add it to net worth: 400,000 + 600,000
                    ' gives 1,000,000.
                    intHusaiGoukei = DataGridView2.Rows(i).Cells("金額2").Value
                ElseIf (DataGridView2.Rows(i).Cells("科目ID2").Value = intHsaiShomiSumKamokuID) Then
                    '負債純資産計セット
                    DataGridView2.Rows(i).Cells("金額2").Value = intHusaiGoukei + intZaisanGoukei
                End If
            Next i

        Else
            ' Same pass as the branch above, but capital is read from the row named
            ' strKazokuZaisan and the difference goes to the row named strRyuhoZaisan.
            For i = 0 To DataGridView2.RowCount - 2
                If DataGridView2.Rows(i).Cells("科目ID2").Value = Nothing Then Exit For
                If DataGridView2.Rows(i).Cells("科目ID2").Value = intShomiZaisanKamokuID Then                    '正味財産
                    intZaisanGoukei = 資産合計() - 負債合計()
                    DataGridView2.Rows(i).Cells("金額2").Value = intZaisanGoukei
                ElseIf (DataGridView2.Rows(i).Cells("科目ID2").Value = intKazokuZaisanKamokuID And DataGridView2.Rows(i).Cells("名称2").Value = strKazokuZaisan) Then
                    '家族剰余金
                    intSihonkin = DataGridView2.Rows(i).Cells("金額2").Value
                ElseIf (DataGridView2.Rows(i).Cells("科目ID2").Value = intRyuhoZaisanKamokuID And DataGridView2.Rows(i).Cells("名称2").Value = strRyuhoZaisan) Then
                    '差額をセット
                    DataGridView2.Rows(i).Cells("金額2").Value = 資産合計() - 負債合計() - intSihonkin
                ElseIf (DataGridView2.Rows(i).Cells("科目ID2").Value = intHusaiSumKamokuID) Then
                    intHusaiGoukei = DataGridView2.Rows(i).Cells("金額2").Value
                ElseIf (DataGridView2.Rows(i).Cells("科目ID2").Value = intHsaiShomiSumKamokuID) Then
                    '負債純資産計セット
                    DataGridView2.Rows(i).Cells("金額2").Value = intHusaiGoukei + intZaisanGoukei
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Opens the help PDF for the running edition: the sole-proprietor edition uses the 個人事業主版
    ''' folder with its own file-name setting, and every other STR_VERSION value uses the 手引き
    ''' folder. Any exception is shown in a message box instead of propagating.
    ''' </summary>
    Private Sub cmdSyokiSetteiHelp_Click(sender As Object, e As EventArgs) Handles btnSyokiSetteiHelp.Click
        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_SYOKISETTEI)
            Else
                gsubOpenPDFFile("\document\手引き\", My.Settings.SYOKISELTTEI__PDF_FILE_NAME)
            End If

        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書",
                            MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Totals the inventory sub-grid and copies the total into the asset row with
    ''' intTanaorosiKamokuID.
    ''' </summary>
    Private Sub 棚卸資産内訳合計計算()
        Try
            Dim intKIngaku As Integer = 0
            For i = 0 To dgv棚卸資産.RowCount - 2
                ' A row counts only while column 1 is filled; scanning stops at the first empty
                ' one, so rows after a gap are ignored.
                If dgv棚卸資産.Item(1, i).Value = Nothing Then Exit For
                intKIngaku = intKIngaku + dgv棚卸資産.Item(2, i).Value
                通貨入力棚卸合計.Text = intKIngaku
            Next i
            ' Only the first matching asset row is updated; if none matches, the total appears
            ' only in 通貨入力棚卸合計.
            For k = 0 To DataGridView1.RowCount - 2
                If DataGridView1.Rows(k).Cells("科目ID1").Value = intTanaorosiKamokuID Then
                    DataGridView1.Rows(k).Cells("金額1").Value = intKIngaku
                    Exit For
                End If
            Next k

        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書",
                            MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try

    End Sub
    ''' <summary>
    ''' Sums the owner-drawing sub-grid into the asset row with intZigyounusikasiKamokuID.
    ''' </summary>
    Private Sub 事業主貸グリッド反映()

        Try
            Dim intKIngaku As Integer = 0
            ' Row 0 is labelled first, so it always passes the empty-column check below and its
            ' amount is always included.
            dgv事業主貸.Item(1, 0).Value = "事業主貸"
            ' Unlike the other loops, this one runs to RowCount - 1, so the grid's last row is
            ' included when its column 1 is filled.
            For i = 0 To dgv事業主貸.RowCount - 1
                If dgv事業主貸.Item(1, i).Value = Nothing Then Exit For
                intKIngaku = intKIngaku + dgv事業主貸.Item(2, i).Value
            Next i
            For k = 0 To DataGridView1.RowCount - 2
                If DataGridView1.Rows(k).Cells("科目ID1").Value = intZigyounusikasiKamokuID Then
                    DataGridView1.Rows(k).Cells("金額1").Value = intKIngaku
                    Exit For
                End If
            Next k


        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書",
                            MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors 事業主貸グリッド反映 for the owner-contribution sub-grid, writing its total into the
    ''' DataGridView2 row with intZigyounusikariKamokuID.
    ''' </summary>
    Private Sub 事業主借グリッド反映()

        Try
            Dim intKIngaku As Integer = 0
            dgv事業主借.Item(1, 0).Value = "事業主借"
            For i = 0 To dgv事業主借.RowCount - 1
                If dgv事業主借.Item(1, i).Value = Nothing Then Exit For
                intKIngaku = intKIngaku + dgv事業主借.Item(2, i).Value
            Next i
            For k = 0 To DataGridView2.RowCount - 2
                If DataGridView2.Rows(k).Cells("科目ID2").Value = intZigyounusikariKamokuID Then
                    DataGridView2.Rows(k).Cells("金額2").Value = intKIngaku
                    Exit For
                End If
            Next k

        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書",
                            MessageBoxButtons.OK, MessageBoxIcon.Hand)
        End Try
    End Sub

    ''' <summary>
    ''' Members take the values 0 through 26 in declared order, e.g. TANAOROSISISAN is 7,
    ''' ZIGYOUNUSIKASI 15 and ZIGYOUNUSIKARI 25, so inserting or reordering members shifts every
    ''' later value.
    ''' </summary>
    Public Enum InitKamoku
        KAISHITSUKI
        GENKIN
        DENSHIMONEY
        CARDPOINT
        FUTSUYOKIN
        TEIKISEIYOKIN
        URIKAKEMISYUU
        TANAOROSISISAN
        SONOTAYOKIN
        HUDOUSAN
        YUUKASHOUKEN
        HOKENTSUMITATE
        SHARYOU
        KOUGAKUHIN
        SONOTASHISAN
        ZIGYOUNUSIKASI
        FUSAI
        JYUUTAKULOAN
        SONOTAKARIIREKIN
        CARDMIBARAIKIN
        MIBARAIKIN
        KARIIREKIN
        KAIKAKEMIBARAI
        AZUKARI
        SONOTAHUSAI
        ZIGYOUNUSIKARI
        SHOUMIZAISAN
    End Enum

End Class
