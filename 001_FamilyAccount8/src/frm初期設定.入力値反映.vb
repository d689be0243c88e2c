' Keeps the initial-setup form's balance grids in step with what the user enters. A change to the
' family asset balance is posted into DataGridView2. A tab's sub-account lines are copied under
' that tab's header row, in DataGridView1 when the tab's account range starts below 2000 and in
' DataGridView2 otherwise. Header rows are re-totalled from rows that share their first four ID
' characters. The edition in My.Settings.STR_VERSION picks the tab-to-range mapping, and the
' class-level counters j and l serve as loop variables for more than one method.
Option Compare Text
Imports VB = Microsoft.VisualBasic
Partial Public Class frm初期設定
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared with My.Settings.STR_VERSION to choose the sole-proprietor branch in both the
    ''' family-asset handler and the tab mapping.
    ''' </summary>
    Public Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

    ''' <summary>
    ''' Class-level counter used as the For variable both in the row-removal loops of タブ入力値タイムリー反映
    ''' and in the inner summing loops of 科目毎合計値計算処理.
    ''' </summary>
    Dim j As Integer
    Dim l As Integer
    ''' <summary>
    ''' Indexed by intDgvNo; in each element, Item column 0 gives the account ID, column 1 the name
    ''' and column 2 the amount, and ParentKamokuID overrides the ID when positive.
    ''' </summary>
    Dim dgv As uc補助科目データグリッド()

    ''' <summary>
    ''' Writes the typed balance into the matching DataGridView2 row. Only after that does it rerun
    ''' the asset/liability totals for the current _tabIndex and then the net-asset calculation.
    ''' </summary>
    Private Sub txt家族資産反映(sender As Object, e As EventArgs) Handles txt家族財産残高.TextChanged

        ' Assigning 0 changes the text, so TextChanged fires again. The nested call sees "0" and
        ' completes before this call carries on.
        If txt家族財産残高.Text = vbNullString Then
            txt家族財産残高.Text = 0
        End If

        ' RowCount - 2 leaves out the grid's last row.
        For i = 0 To DataGridView2.RowCount - 2


            ' An empty account ID marks the end of the entered rows, so the search stops there.
            If DataGridView2.Rows(i).Cells("科目ID2").Value = Nothing Then
                Exit For
            End If
            ' 家族財産の金額を計上する
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then     '個人事業主の場合
                If DataGridView2.Rows(i).Cells("科目ID2").Value = intKazokuZaisanKamokuID _
                         And DataGridView2.Rows(i).Cells("名称2").Value = strSihonkin Then
                    DataGridView2.Rows(i).Cells("金額2").Value = txt家族財産残高.Text
                    Exit For
                End If
            Else
                If DataGridView2.Rows(i).Cells("科目ID2").Value = intKazokuZaisanKamokuID _
                        And DataGridView2.Rows(i).Cells("名称2").Value = strKazokuZaisan Then
                    DataGridView2.Rows(i).Cells("金額2").Value = txt家族財産残高.Text
                    Exit For
                End If
            End If

        Next

        '
        ' 家族財産を計上した時の財産残高を計上する
        '
        資産負債合計値計算処理(_tabIndex)

        正味財産留保財産計算処理()

    End Sub
    '****************************************************************
    '　タブ入力値タイムリー反映処理    intTabindexにはタブインデックスを渡す
    '****************************************************************
    Private Sub タブ入力値タイムリー反映(ByVal intTabindex As Integer)
        ' Rebuilds the rows for one tab. It first removes the detail rows previously copied for
        ' that tab's account range, then inserts one indented row per filled sub-grid line beneath
        ' the range's header row. intBSPL carries the row name and intRyakugou the amount.
        Dim intBSPL As String = ""
        Dim strKamokuID As String
        Dim intBegin As Integer
        Dim intRowIndex As Integer
        Dim intTabBegin As Integer
        Dim intMax As Integer
        Dim intDgvNo As Integer
        Dim strParentKamokuID As String = ""
        Dim intRyakugou As Integer

        intBegin = 0
        intRowIndex = 0
        intDgvNo = 0
        intTabBegin = 0
        intMax = 14

        ' Each edition maps a tab index to the four-digit start of its account range (intTabBegin)
        ' and to an index into dgv (intDgvNo). Any tab not listed, such as 8 here, returns without
        ' touching the grids.
        If My.Settings.STR_VERSION = CNS_PRIVATE Then
            intMax = 9
            Select Case intTabindex
                Case 2
                    intTabBegin = 1001
                    intDgvNo = 0
                Case 3
                    intTabBegin = 1002
                    intDgvNo = 1
                Case 4
                    intTabBegin = 1003
                    intDgvNo = 2
                Case 5
                    intTabBegin = 1050
                    intDgvNo = 3
                Case 6
                    intTabBegin = 1051
                    intDgvNo = 4
                Case 7
                    intTabBegin = 1400
                    intDgvNo = 5
                Case 9
                    intTabBegin = 2000
                    intDgvNo = 6
                Case 10
                    intTabBegin = 2020
                    intDgvNo = 7
                Case 11
                    intTabBegin = 2100
                    intDgvNo = 8
                Case 12
                    intTabBegin = 2110
                    intDgvNo = 9
                Case 8
                    Exit Sub
                Case Else
                    Exit Sub
            End Select

        ElseIf My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            ' Tab 9 is the unmapped tab in this edition; its highest intDgvNo is 11, which never
            ' reaches this intMax.
            intMax = 12                             '個人事業主の場合は、12が格納されています。
            Select Case intTabindex
                Case 2
                    intTabBegin = 1001
                    intDgvNo = 0
                Case 3
                    intTabBegin = 1003
                    intDgvNo = 1
                Case 4
                    intTabBegin = 1050
                    intDgvNo = 2
                Case 5
                    intTabBegin = 1051
                    intDgvNo = 3
                Case 6
                    intTabBegin = 1052
                    intDgvNo = 4
                Case 7
                    intTabBegin = 1400
                    intDgvNo = 5
                Case 8
                    intTabBegin = 1500
                    intDgvNo = 6
                Case 10
                    intTabBegin = 2000
                    intDgvNo = 7
                Case 11
                    intTabBegin = 2020
                    intDgvNo = 8
                Case 12
                    intTabBegin = 2100
                    intDgvNo = 9
                Case 13
                    intTabBegin = 2200
                    intDgvNo = 10
                Case 14
                    intTabBegin = 2210
                    intDgvNo = 11
                Case 9
                    Exit Sub
                Case Else
                    Exit Sub
            End Select

        Else          '会社
            ' Company edition keeps intMax at 14. Tab 13 is the gap between the asset ranges and
            ' the 2000-series ranges.
            Select Case intTabindex
                Case 2
                    intTabBegin = 1001
                    intDgvNo = 0
                Case 3
                    intTabBegin = 1002
                    intDgvNo = 1
                Case 4
                    intTabBegin = 1003
                    intDgvNo = 2
                Case 5
                    intTabBegin = 1050
                    intDgvNo = 3
                Case 6
                    intTabBegin = 1051
                    intDgvNo = 4
                Case 7
                    intTabBegin = 1100
                    intDgvNo = 5
                Case 8
                    intTabBegin = 1200
                    intDgvNo = 6
                Case 9
                    intTabBegin = 1300
                    intDgvNo = 7
                Case 10
                    intTabBegin = 1310
                    intDgvNo = 8
                Case 11
                    intTabBegin = 1320
                    intDgvNo = 9
                Case 12
                    intTabBegin = 1400
                    intDgvNo = 10
                Case 14
                    intTabBegin = 2000
                    intDgvNo = 11
                Case 15
                    intTabBegin = 2020
                    intDgvNo = 12
                Case 16
                    intTabBegin = 2100
                    intDgvNo = 13
                Case 17
                    intTabBegin = 2110
                    intDgvNo = 14
                Case 13
                    Exit Sub
                Case Else
                    Exit Sub
            End Select

        End If

        'データグリッドビューに記載されている予算科目を消去する
        '
        If intTabBegin < 2000 Then         ' 資産　負債の場合

            '消去する
            '
            For j = 0 To DataGridView1.RowCount

                ' intRowIndex moves only past rows that are kept, so a removal lets the following
                ' row slide into the same index. The loop runs a fixed number of times, set from
                ' RowCount at entry.
                If DataGridView1.Rows(intRowIndex).Cells("科目ID1").Value = Nothing Then
                    Exit For
                End If
                ' Inventory and 事業主貸 rows share range prefixes but are never removed.
                If DataGridView1.Rows(intRowIndex).Cells("科目ID1").Value = intTanaorosiKamokuID _
                    Or DataGridView1.Rows(intRowIndex).Cells("科目ID1").Value = intZigyounusikasiKamokuID Then
                    intRowIndex = intRowIndex + 1
                ElseIf CDbl(VB.Left(DataGridView1.Rows(intRowIndex).Cells("科目ID1").Value, 4)) = intTabBegin And DataGridView1.Rows(intRowIndex).Cells("科目ID1").Value.length = 4 _
                    Or CDbl(VB.Left(DataGridView1.Rows(intRowIndex).Cells("科目ID1").Value, 4)) = intTabBegin _
                    And VB.Right(DataGridView1.Rows(intRowIndex).Cells("科目ID1").Value, 2) <> "00" And DataGridView1.Rows(intRowIndex).Cells("科目ID1").Value.length = 6 Then
                    ' And binds tighter than Or, so a row goes when its ID is exactly the four
                    ' digits, or six digits not ending in "00". With intTabBegin 1001, rows "1001"
                    ' and "100103" are removed and the header "100100" stays.
                    DataGridView1.Rows.RemoveAt(intRowIndex)
                Else
                    intRowIndex += 1
                End If
            Next

            'データグリッドビューに予算科目と金額を引き継ぐ
            '

            For k = 0 To DataGridView1.RowCount - 2

                ' Walks the original rows. intBegin counts the rows inserted so far, so k +
                ' intBegin always points at an original row, and the upper bound was fixed before
                ' any insertion.
                If DataGridView1.Rows(k + intBegin).Cells("科目ID1").Value = Nothing Then  ' 科目がセットされていない場合
                    Exit For
                ElseIf DataGridView1.Rows(k + intBegin).Cells("科目ID1").Value = intTanaorosiKamokuID _
                    Or DataGridView1.Rows(k + intBegin).Cells("科目ID1").Value = intZigyounusikasiKamokuID Then
                    Continue For
                ElseIf CDbl(VB.Left(DataGridView1.Rows(k + intBegin).Cells("科目ID1").Value, 4)) = intTabBegin Then  ' 資産　負債の場合

                    ' Each sub-grid line with a name and a numeric amount becomes a new row. Lines
                    ' failing either test are skipped.
                    For l = 0 To dgv(intDgvNo).Rows.Count - 1

                        If dgv(intDgvNo).Item(1, l).Value IsNot Nothing _
                        And IsNumeric(dgv(intDgvNo).Item(2, l).Value) = True Then

                            strKamokuID = VB.Left(dgv(intDgvNo).Item(0, l).Value, 4)
                            ' IIf evaluates both branches. The positive ParentKamokuID wins,
                            ' otherwise the first four characters of the line's own ID are used.
                            strParentKamokuID = IIf(dgv(intDgvNo).ParentKamokuID > 0, dgv(intDgvNo).ParentKamokuID, strKamokuID)
                            intBegin += 1
                            ' Incrementing intBegin before inserting places each new row directly
                            ' after the header or after the previously inserted line, keeping the
                            ' sub-grid order.
                            DataGridView1.Rows.Insert((k + intBegin), New Object() {})

                            ' Two full-width spaces indent the detail name under its header.
                            intBSPL = "　　" & dgv(intDgvNo).Item(1, l).Value
                            intRyakugou = dgv(intDgvNo).Item(2, l).Value

                            DataGridView1.Rows(k + intBegin).Cells("名称1").Value = intBSPL
                            DataGridView1.Rows(k + intBegin).Cells("金額1").Value = intRyakugou
                            DataGridView1.Rows(k + intBegin).Cells("科目ID1").Value = strParentKamokuID


                        End If
                    Next
                End If
            Next
        Else
            'データグリッドビューに記載されている予算科目を消去する
            '
            For j = 0 To DataGridView2.RowCount
                ' 事業主借 rows are kept in place; otherwise the same four-digit / six-digit-not-"00"
                ' removal rule as DataGridView1 applies.
                If DataGridView2.Rows(intRowIndex).Cells("科目ID2").Value = Nothing Then
                    Exit For

                ElseIf DataGridView2.Rows(intRowIndex).Cells("科目ID2").Value = intZigyounusikariKamokuID Then
                    intRowIndex = intRowIndex + 1
                ElseIf CDbl(VB.Left(DataGridView2.Rows(intRowIndex).Cells("科目ID2").Value, 4)) = intTabBegin And DataGridView2.Rows(intRowIndex).Cells("科目ID2").Value.length = 4 _
                    Or CDbl(VB.Left(DataGridView2.Rows(intRowIndex).Cells("科目ID2").Value, 4)) = intTabBegin _
                    And VB.Right(DataGridView2.Rows(intRowIndex).Cells("科目ID2").Value, 2) <> "00" And DataGridView2.Rows(intRowIndex).Cells("科目ID2").Value.length = 6 Then
                    ' When intDgvNo equals intMax the loop stops at the first row that would be
                    ' removed. That is tab 12 in the private edition and tab 17 for companies,
                    ' while the sole-proprietor edition never reaches it.
                    If intDgvNo = intMax Then
                        Exit For
                    End If
                    DataGridView2.Rows.RemoveAt(intRowIndex)
                Else
                    intRowIndex += 1
                End If
            Next

            'データグリッドビューに予算科目と金額を引き継ぐ
            '
            'intMaxにはTABの数が格納されている
            For k = 0 To DataGridView2.RowCount - 2

                If DataGridView2.Rows(k + intBegin).Cells("科目ID2").Value = Nothing Then    ' 科目がセットされていない場合
                    Exit For
                ElseIf DataGridView2.Rows(k + intBegin).Cells("科目ID2").Value = intZigyounusikariKamokuID Then
                    Continue For

                ElseIf k <> 0 And CDbl(VB.Left(DataGridView2.Rows(k + intBegin).Cells("科目ID2").Value, 4)) = intTabBegin Then    ' 収入　支出の場合

                    ' The row at k = 0 is never used as an anchor; any later row whose ID starts
                    ' with intTabBegin gets the sub-grid lines.
                    For l = 0 To dgv(intDgvNo).Rows.Count - 1

                        If dgv(intDgvNo).Item(1, l).Value IsNot Nothing _
                        And IsNumeric(dgv(intDgvNo).Item(2, l).Value) = True Then

                            strKamokuID = VB.Left(dgv(intDgvNo).Item(0, l).Value, 4)
                            strParentKamokuID = IIf(dgv(intDgvNo).ParentKamokuID > 0, dgv(intDgvNo).ParentKamokuID, strKamokuID)
                            intBSPL = "　　" & dgv(intDgvNo).Item(1, l).Value
                            intRyakugou = dgv(intDgvNo).Item(2, l).Value
                            If strParentKamokuID = intMibaraiKamokuID _
                               Or strParentKamokuID = intSonotaHusaiKamokuID Then               '  未払金 その他の場合

                                ' Lines whose ID is 未払金 or その他 overwrite the anchor row itself,
                                ' with a single-space indent, instead of inserting a new row.
                                intBSPL = "　" & dgv(intDgvNo).Item(1, l).Value

                                DataGridView2.Rows(k + intBegin).Cells("名称2").Value = intBSPL
                                DataGridView2.Rows(k + intBegin).Cells("金額2").Value = intRyakugou
                                DataGridView2.Rows(k + intBegin).Cells("科目ID2").Value = strParentKamokuID

                                ' Only the first その他 line is written before the sub-grid loop
                                ' ends. 未払金 lines instead advance intBegin and carry on.
                                If strParentKamokuID = intSonotaHusaiKamokuID Then
                                    Exit For
                                Else
                                    intBegin += 1
                                End If
                            Else
                                ' Other lines are inserted after the anchor, exactly as on the
                                ' asset side.
                                intBegin += 1
                                DataGridView2.Rows.Insert(k + intBegin, New Object() {})
                                DataGridView2.Rows(k + intBegin).Cells("名称2").Value = intBSPL
                                DataGridView2.Rows(k + intBegin).Cells("金額2").Value = intRyakugou
                                DataGridView2.Rows(k + intBegin).Cells("科目ID2").Value = strParentKamokuID
                            End If
                        End If
                    Next

                End If
            Next
        End If

    End Sub

    ''' <summary>
    ''' Recomputes each header row's amount from detail rows sharing its four-digit prefix. Tabs
    ''' numbered below intTAB use DataGridView1, others DataGridView2.
    ''' </summary>
    Private Sub 科目毎合計値計算処理(ByVal intTabindex As Integer)
        Dim intKamokuhaniBegin As Integer = 0
        Dim intTabGokei As Integer = 0

        '
        'タブに中科目がセットされている場合、
        'intTabindexにはタブの通し番号が入る
        'intTabから実際のデータグリッドビューの行を判定するキーへ変換する処理が必要
        '

        If intTabindex < intTAB Then          '科目ID1をセットする場合

            ' Rows named as the asset or cash totals are skipped as candidates. Scanning stops at
            ' the first row with an empty ID.
            For i = 0 To Me.DataGridView1.RowCount - 2
                If Me.DataGridView1.Rows(i).Cells("科目ID1").Value = Nothing Then
                    Exit For
                ElseIf Me.DataGridView1.Rows(i).Cells("名称1").Value = strShisan _
                       Or Me.DataGridView1.Rows(i).Cells("名称1").Value = strGenkin Then
                    Continue For
                Else
                    ' The candidate's four-digit prefix selects which rows are added into
                    ' intTabGokei.
                    intKamokuhaniBegin = CInt(VB.Left(Me.DataGridView1.Rows(i).Cells("科目ID1").Value, 4))

                    intTabGokei = 0

                    For j = 0 To Me.DataGridView1.RowCount - 2

                        ' This inner scan skips only the strShisan row, so a strGenkin row with a
                        ' matching prefix can still be summed.
                        If Me.DataGridView1.Rows(j).Cells("名称1").Value = strShisan Then      ' 資産
                            Continue For
                        ElseIf CDbl(VB.Left(Me.DataGridView1.Rows(j).Cells("科目ID1").Value, 4)) = intKamokuhaniBegin _
                           And VB.Right(Me.DataGridView1.Rows(j).Cells("科目ID1").Value, 2) <> "00" Then
                            ' Any matching ID not ending in "00" counts, which includes four-digit
                            ' detail IDs such as "1001".
                            intTabGokei += Me.DataGridView1.Rows(j).Cells("金額1").Value
                        ElseIf CDbl(VB.Left(Me.DataGridView1.Rows(j).Cells("科目ID1").Value, 4)) = intKamokuhaniBegin _
                                And VB.Mid(Me.DataGridView1.Rows(j).Cells("科目ID1").Value, 3, 2) = "00" Then
                            ' Four-digit IDs whose third and fourth characters are "00" count
                            ' unless the amount is DBNull. Six-character headers are never added,
                            ' so a header never counts itself.
                            If IsDBNull(Me.DataGridView1.Rows(j).Cells("金額1").Value) _
                               Or Me.DataGridView1.Rows(j).Cells("科目ID1").Value.length = 6 Then
                                Continue For
                            Else
                                intTabGokei += Me.DataGridView1.Rows(j).Cells("金額1").Value
                                Continue For
                            End If
                        End If
                    Next

                    ' Only a six-character ID ending in "00" receives the sum. For example,
                    ' "100100" with rows "1001" = 500 and "100103" = 200 gets 700.
                    If Me.DataGridView1.Rows(i).Cells("科目ID1").Value.length = 6 _
                        And VB.Right(Me.DataGridView1.Rows(i).Cells("科目ID1").Value, 2) = "00" Then
                        Me.DataGridView1.Rows(i).Cells("金額1").Value = intTabGokei
                    End If
                End If
            Next

        Else                                     '科目ID2をセットする場合

            ' Liability, net-asset and business-capital total rows are excluded, both as
            ' candidates and inside the summing loop.
            For i = 0 To DataGridView2.RowCount - 2
                If Me.DataGridView2.Rows(i).Cells("科目ID2").Value = Nothing Then
                    Exit For
                ElseIf Me.DataGridView2.Rows(i).Cells("名称2").Value = strHusai _
                        Or Me.DataGridView2.Rows(i).Cells("名称2").Value = strSyoumizaisan _
                        Or Me.DataGridView2.Rows(i).Cells("名称2").Value = strZigyouzaisank Then
                    Continue For
                Else
                    ' Same prefix rule as the asset side, applied to DataGridView2's 科目ID2 and 金額2
                    ' columns.
                    intKamokuhaniBegin = CInt(VB.Left(Me.DataGridView2.Rows(i).Cells("科目ID2").Value, 4))
                    intTabGokei = 0
                    For j = 0 To DataGridView2.RowCount - 2
                        If DataGridView2.Rows(j).Cells("名称2").Value = strHusai _
                                Or Me.DataGridView2.Rows(j).Cells("名称2").Value = strSyoumizaisan _
                                Or Me.DataGridView2.Rows(j).Cells("名称2").Value = strZigyouzaisank Then
                            Continue For
                        ElseIf CDbl(VB.Left(Me.DataGridView2.Rows(j).Cells("科目ID2").Value, 4)) = intKamokuhaniBegin _
                       And VB.Right(Me.DataGridView2.Rows(j).Cells("科目ID2").Value, 2) <> "00" Then
                            intTabGokei += Me.DataGridView2.Rows(j).Cells("金額2").Value
                        ElseIf CDbl(VB.Left(Me.DataGridView2.Rows(j).Cells("科目ID2").Value, 4)) = intKamokuhaniBegin _
                            And VB.Mid(Me.DataGridView2.Rows(j).Cells("科目ID2").Value, 3, 2) = "00" Then
                            If IsDBNull(Me.DataGridView2.Rows(j).Cells("金額2").Value) _
                               Or Me.DataGridView2.Rows(j).Cells("科目ID2").Value.length = 6 Then
                                Continue For
                            Else
                                intTabGokei += Me.DataGridView2.Rows(j).Cells("金額2").Value
                                Continue For
                            End If
                        End If
                    Next
                    ' The sum is stored only on six-character "00" headers. Candidates with any
                    ' other ID are computed and discarded.
                    If Me.DataGridView2.Rows(i).Cells("科目ID2").Value.length = 6 _
                        And VB.Right(Me.DataGridView2.Rows(i).Cells("科目ID2").Value, 2) = "00" Then
                        Me.DataGridView2.Rows(i).Cells("金額2").Value = intTabGokei
                    End If
                End If
            Next
        End If

    End Sub

End Class
