' Builds a two-sheet monthly account-amount report for the owning form and shows it in the viewer
' on load. The Load handler runs one query thirteen times, changing only the month parameter, and
' keeps thirteen tables whose rows are matched by index. For each account it writes twelve monthly
' amounts, a twelve-month total and a thirteen-period total, 43 accounts per page. A second sheet
' lists each month's memo text wrapped at 127 characters. Any exception while querying or building
' the report is caught and shown in a message box.
Option Compare Text

Imports System.Drawing.Printing
Imports System
Imports System.IO
Imports System.Windows.Forms

Public Class PrtForm_4
    ''' <summary>
    ''' Set by the constructor; the Load handler reads ListBox1's selection and txt思い出's text
    ''' through it.
    ''' </summary>
    Dim mainFrm As frm家庭決算書

    Public Sub New(ByVal afrm As frm家庭決算書)

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.mainFrm = afrm

    End Sub

    Const CNS_STANDARD As String = "STANDARD"    ' 個人会計簿のデフォルト
    Const CNS_FAMILY As String = "FAMILY"        ' 家計簿のデフォルト
    Const CNS_PRIVATE As String = "PRIVATE"      ' プライベート版のデフォルト
    ''' <summary>
    ''' Compared with My.Settings.STR_VERSION under Option Compare Text, so letter case does not
    ''' matter.
    ''' </summary>
    Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"      ' 個人事業主
    Private Sub PrtForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim intIR As Integer          '行インデックス
        Dim intIC As Integer          '項目リストインデックス
        Dim intMaxR As Integer        '１ページあたり最大行
        Dim intMaxC As Integer        '１ページあたり最大列数
        Dim intPageNo As Integer      'カレントページ
        Dim intPage As Integer        '総ページ

        Dim straAppDir As String
        straAppDir = Application.StartupPath

        ' This template is also looked up under the program's folder, not the current working
        ' directory.
        CellReport1.FileName = straAppDir + "\Resources\家庭決算書帳票_月次推移.xlsx"


        ' Each page is opened with Page.Start and closed with Page.End, and the whole report must
        ' be closed with Report.End before its document is shown.
        CellReport1.Report.Start()
        CellReport1.Report.File()

        CellReport1.Page.Start("Sheet1", "1")

        Dim mapInputDate1 As String   '移動元の月

        ' SelectedIndex 0 to 11 becomes month text "1" to "12", and any larger index falls back to
        ' "1"; an index of -1 gives "0".
        If CDbl(mainFrm.ListBox1.SelectedIndex.ToString) > 11 Then
            mapInputDate1 = "1"
        Else
            mapInputDate1 = CDbl(mainFrm.ListBox1.SelectedIndex.ToString) + 1
        End If

        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            'タイトル行
            CellReport1.Cell("**title").Value = "事業用家庭決算書　事業損益月次推移内訳表"
        Else
            'タイトル行
            CellReport1.Cell("**title").Value = "家庭決算書　消費損益月次推移内訳表"
        End If
        CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")
        ' The same remark is written again on every table page after a page break.
        CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text

        ' Last row index per page, so each table page holds 43 accounts.
        intMaxR = 42
        intMaxC = 0
        intPageNo = 1

        Try

            ' Takes accounts 400000 to 519999, sorted by four ID-band tests before 科目ID and 合計.
            ' Under an engine that evaluates true as -1, matching rows sort first, giving the
            ' 500000s, then the 400000s, the 510000s and the 410000s.
            Dim com As OleDb.OleDbCommand = New OleDb.OleDbCommand("SELECT * FROM Q_BSPL WHERE Q_BSPL.科目ID >= '400000' And 科目ID < '520000' ORDER BY (科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND 科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,合計", cn)
            '条件パラメータの追加
            com.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            ' OleDb binds parameters by position rather than by name, so the order of these two
            ' Add calls decides which value goes where.
            com.Parameters.Add("@月", OleDb.OleDbType.Integer)
            '値を代入
            com.Parameters.Item("@ユーザID").Value = frmMDIParent.giUserID
            ' The same command is filled again for months 1 to 13, each time into its own adapter
            ' and table. Period 13 is used only in the thirteen-period total.
            com.Parameters.Item("@月").Value = 1

            'データ読込---------------------------------
            Dim dap As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt As DataTable = New DataTable
            dap.Fill(dt)

            com.Parameters.Item("@月").Value = 2

            Dim dap2 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt2 As DataTable = New DataTable
            dap2.Fill(dt2)

            com.Parameters.Item("@月").Value = 3

            Dim dap3 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt3 As DataTable = New DataTable
            dap3.Fill(dt3)

            com.Parameters.Item("@月").Value = 4

            Dim dap4 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt4 As DataTable = New DataTable
            dap4.Fill(dt4)

            com.Parameters.Item("@月").Value = 5

            Dim dap5 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt5 As DataTable = New DataTable
            dap5.Fill(dt5)

            com.Parameters.Item("@月").Value = 6

            Dim dap6 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt6 As DataTable = New DataTable
            dap6.Fill(dt6)

            com.Parameters.Item("@月").Value = 7

            Dim dap7 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt7 As DataTable = New DataTable
            dap7.Fill(dt7)

            com.Parameters.Item("@月").Value = 8

            Dim dap8 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt8 As DataTable = New DataTable
            dap8.Fill(dt8)

            com.Parameters.Item("@月").Value = 9

            Dim dap9 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt9 As DataTable = New DataTable
            dap9.Fill(dt9)

            com.Parameters.Item("@月").Value = 10

            Dim dap10 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt10 As DataTable = New DataTable
            dap10.Fill(dt10)

            com.Parameters.Item("@月").Value = 11

            Dim dap11 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt11 As DataTable = New DataTable
            dap11.Fill(dt11)

            com.Parameters.Item("@月").Value = 12

            Dim dap12 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt12 As DataTable = New DataTable
            dap12.Fill(dt12)

            com.Parameters.Item("@月").Value = 13

            Dim dap13 As OleDb.OleDbDataAdapter = New OleDb.OleDbDataAdapter(com)
            Dim dt13 As DataTable = New DataTable
            dap13.Fill(dt13)

            ' One page per 43 accounts, plus one for the comment sheet: 100 accounts gives
            ' Ceiling(2.33) + 1 = 4, and an empty result gives 1.
            intPage = Math.Ceiling(dt.Rows.Count / (intMaxR + 1)) + 1

            CellReport1.Cell("**page").Value = intPageNo & "/" & intPage & "ページ"

            For intIR = 0 To dt.Rows.Count - 1

                '１ページの行数を越えた場合、改ページする
                If intIC > intMaxR Then
                    ' A new page starts when the in-page index reaches 43, so with 100 accounts
                    ' pages 2 and 3 begin at intIR 43 and 86.
                    CellReport1.Page.[End]()

                    CellReport1.Page.Start("Sheet1", "1")

                    If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                        CellReport1.Cell("**title").Value = "事業用家庭決算書　事業損益月次推移内訳表"
                    Else
                        'タイトル行
                        CellReport1.Cell("**title").Value = "家庭決算書　消費損益月次推移内訳表"
                    End If
                    '思い出
                    CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text

                    CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")
                    intPageNo = intPageNo + 1
                    CellReport1.Cell("**page").Value = intPageNo & "/" & intPage & "ページ"
                    intIC = 0
                End If

                '項目を設定
                If intIR <= dt.Rows.Count - 1 Then

                    ' Column 2 of each row is the label and column 3 the amount. dt2 to dt13 are
                    ' read at the same index as dt, so they must hold the same accounts in the
                    ' same order with at least as many rows; otherwise the index error ends in the
                    ' Catch below.
                    CellReport1.Cell("**item1", 0, intIC).Value = dt.Rows(intIR)(2).ToString
                    CellReport1.Cell("**total1", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total1", 0, intIC).Value = dt.Rows(intIR)(3)
                    CellReport1.Cell("**total2", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total2", 0, intIC).Value = dt2.Rows(intIR)(3)
                    CellReport1.Cell("**total3", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total3", 0, intIC).Value = dt3.Rows(intIR)(3)
                    CellReport1.Cell("**total4", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total4", 0, intIC).Value = dt4.Rows(intIR)(3)
                    CellReport1.Cell("**total5", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total5", 0, intIC).Value = dt5.Rows(intIR)(3)
                    CellReport1.Cell("**total6", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total6", 0, intIC).Value = dt6.Rows(intIR)(3)
                    CellReport1.Cell("**total7", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total7", 0, intIC).Value = dt7.Rows(intIR)(3)
                    CellReport1.Cell("**total8", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total8", 0, intIC).Value = dt8.Rows(intIR)(3)
                    CellReport1.Cell("**total9", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total9", 0, intIC).Value = dt9.Rows(intIR)(3)
                    CellReport1.Cell("**total10", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total10", 0, intIC).Value = dt10.Rows(intIR)(3)
                    CellReport1.Cell("**total11", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total11", 0, intIC).Value = dt11.Rows(intIR)(3)
                    CellReport1.Cell("**total12", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total12", 0, intIC).Value = dt12.Rows(intIR)(3)

                    ' Only the first month's amount is tested for DBNull; when it is null, both
                    ' total cells are left blank.
                    If IsDBNull(dt.Rows(intIR)(3)) Then
                        CellReport1.Cell("**total_nen", 0, intIC).Value = ""
                        CellReport1.Cell("**total_kessango", 0, intIC).Value = ""
                    Else
                        ' The year total adds months 1 to 12, and the next line adds period 13 on
                        ' top of that same sum.
                        CellReport1.Cell("**total_nen", 0, intIC).Value = dt.Rows(intIR)(3) + dt2.Rows(intIR)(3) + dt3.Rows(intIR)(3) + dt4.Rows(intIR)(3) + dt5.Rows(intIR)(3) + dt6.Rows(intIR)(3) + dt7.Rows(intIR)(3) + dt8.Rows(intIR)(3) + dt9.Rows(intIR)(3) + dt10.Rows(intIR)(3) + dt11.Rows(intIR)(3) + dt12.Rows(intIR)(3)
                        CellReport1.Cell("**total_kessango", 0, intIC).Value = dt.Rows(intIR)(3) + dt2.Rows(intIR)(3) + dt3.Rows(intIR)(3) + dt4.Rows(intIR)(3) + dt5.Rows(intIR)(3) + dt6.Rows(intIR)(3) + dt7.Rows(intIR)(3) + dt8.Rows(intIR)(3) + dt9.Rows(intIR)(3) + dt10.Rows(intIR)(3) + dt11.Rows(intIR)(3) + dt12.Rows(intIR)(3) + dt13.Rows(intIR)(3)
                    End If

                    CellReport1.Cell("**total_nen", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    CellReport1.Cell("**total_kessango", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                    ' Underlines columns B to P on sheet row intIC + 4, the row that data index 0
                    ' maps to.
                    CellReport1.Cell("B" & intIC + 4 & ":" & "P" & intIC + 4).Attr.LineBottom(AdvanceSoftware.VBReport8.BorderStyle.Thin, AdvanceSoftware.VBReport8.xlColor.Black)
                End If

                intIC = intIC + 1

            Next

            CellReport1.Page.[End]()

            ''''''''''''''''''''''------------------------------------------思い出部分--------------------------------
            CellReport1.Page.Start("Sheet2", "1")
            '報告書レポートページ

            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                CellReport1.Cell("**title").Value = "事業用家庭決算書　事業損益月次推移内訳表（一言コメント）"
            Else
                '思い出
                CellReport1.Cell("**title").Value = "家庭決算書　消費損益月次推移内訳表（一言コメント）"
            End If
            CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")

            ' The comment sheet comes after the last table page, so it takes the next page number.
            CellReport1.Cell("**page").Value = intPageNo + 1 & "/" & intPage & "ページ"

            ' The in-page index becomes the running row on the comment sheet. It is not reset for
            ' each month, so every month's lines follow the previous month's.
            intIC = 0

            Dim strRemark As String = ""
            Const intSetRemarkMidasi As Integer = 0
            Dim intSetRemarkMidasisyaku As Integer = 0

            Dim intSetRemarkNaiyou As Integer = 0

            ' Characters per printed comment line.
            Dim intSetRemarkLine As Integer = 127

            Dim intMonthIdx As Integer = 0
            Dim intIR2hukusi As Integer
            Dim intRowIdx As Integer = 0

            Dim strRemarkMidasiNaiyou As String = ""  '要素
            Dim strRemarkMidasiMENaiyou As String = ""  '要素マージ
            Dim flgMerge As Boolean = False  '要素マージフラグ

            Dim lenRemarkNaiyou As Integer  '思い出文字数
            Dim cntRemarkNaiyou As Integer  '行数
            Dim intRemarkIdx As Integer  'インクリメント

            Dim intRemarkMergeIdx As Integer = 0  '要素マージインデックス

            ' Top border for the first comment row; each month adds its own bottom border below.
            CellReport1.Cell("B4:P4").Attr.LineTop(AdvanceSoftware.VBReport8.BorderStyle.Thin, AdvanceSoftware.VBReport8.xlColor.Black)


            '思い出1月～12月を処理
            For intR = 1 To 12
                ' Per-month counters are cleared here, while intIC carries on across months.
                intSetRemarkNaiyou = 0   '行インデックス
                intIR2hukusi = 0         '月毎行インデックス
                intRowIdx = 0
                strRemarkMidasiNaiyou = ""  '要素
                flgMerge = False
                ' Called with month numbers 1 to 12; the returned text is then wrapped at 127
                ' characters.
                strRemark = Get思い出(intR)   '１月，2月......
                lenRemarkNaiyou = strRemark.Length  '思い出の文字数
                ' A 300-character memo gives Ceiling(300/127) = 3 lines, and an empty memo gives
                ' 0, so the inner loop is skipped.
                cntRemarkNaiyou = Math.Ceiling(lenRemarkNaiyou / intSetRemarkLine)  '行数
                intRemarkIdx = lenRemarkNaiyou Mod intSetRemarkLine

                'マージ行
                CellReport1.Cell("**month", 0, intIC).Value = intR & "月"

                '思い出が無い場合、罫線だけ引く
                If cntRemarkNaiyou = 0 Then
                    ' An empty month still takes one underlined row, because intIC advances after
                    ' each month.
                    CellReport1.Cell("B" & 4 + intIC & ":" & "P" & 4 + intIC).Attr.LineBottom(AdvanceSoftware.VBReport8.BorderStyle.Thin, AdvanceSoftware.VBReport8.xlColor.Black)
                End If

                For intR2hukusi = 0 To cntRemarkNaiyou - 1
                    ' Lines before the last take exactly 127 characters plus a line break, and the
                    ' last line takes the rest. So 300 characters split into 127, 127 and 46, and
                    ' only the last line is underlined.
                    If intR2hukusi = cntRemarkNaiyou - 1 Then
                        strRemarkMidasiMENaiyou = strRemark.Substring(intRowIdx)
                        CellReport1.Cell("B" & 4 + intIC & ":" & "P" & 4 + intIC).Attr.LineBottom(AdvanceSoftware.VBReport8.BorderStyle.Thin, AdvanceSoftware.VBReport8.xlColor.Black)
                    Else
                        strRemarkMidasiMENaiyou = strRemark.Substring(intRowIdx, intSetRemarkLine) & vbCrLf
                    End If

                    'マージ行
                    CellReport1.Cell("C" & 3 + intIC & ":" & "P" & 3 + intIC).Attr.MergeCells = True

                    ' Each line is placed at offset intIC from the template's remark cell.
                    CellReport1.Cell("**remark", 0, intIC).Value = strRemarkMidasiMENaiyou
                    intRowIdx = intRowIdx + intSetRemarkLine
                    ' intIC advances only between lines of the same month. The step after the
                    ' inner loop moves past the month's last line, so a three-line month uses
                    ' three rows.
                    If cntRemarkNaiyou - 1 > 0 And intR2hukusi <> cntRemarkNaiyou - 1 Then
                        intIC = intIC + 1
                    End If
                Next
                intIC = intIC + 1
            Next

            ' Side borders run from row 4 to the last used row: twelve one-line months leave intIC
            ' at 12, giving rows 4 to 15.
            CellReport1.Cell("B4:C" & 4 + intIC - 1).Attr.LineLeft(AdvanceSoftware.VBReport8.BorderStyle.Thin, AdvanceSoftware.VBReport8.xlColor.Black)
            CellReport1.Cell("P4:P" & 4 + intIC - 1).Attr.LineRight(AdvanceSoftware.VBReport8.BorderStyle.Thin, AdvanceSoftware.VBReport8.xlColor.Black)
            '--------------------------------------------------------------------------------------------------------------------------------------

            CellReport1.Page.[End]()

            ' Reached only when nothing above threw; after an error the viewer gets no document.
            CellReport1.Report.[End]()

            ViewerControl1.Document = CellReport1.Document

        Catch ex As Exception
            ' Any failure while querying, filling or building either sheet ends here and shows the
            ' exception message.
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

End Class
