' Builds a month-by-month report in the 家庭決算書帳票_月次推移.xlsx template when the form loads. It runs
' Q_BSPL for the current user once for each month value from 1 to 13 and lays the thirteen results
' side by side. Each account gets one row with twelve monthly amounts, a yearly total, and a
' second total that also adds month 13. My.Settings.STR_VERSION chooses the title text and which
' query is used, and Option Compare Text makes that check case-insensitive. Every month's table is
' read using January's row index, so all results must return the same accounts in the same order,
' and any exception stops the report and shows a message box.
Option Compare Text
Option Explicit On

Imports System.IO
Imports System.Data.OleDb

Public Class PrtForm_7

    '呼び出し元のフォーム
    Dim mainFrm As frm家庭決算書

    ' 家庭決算書バージョン記録用
    Private Const CNS_STANDARD As String = "STANDARD"
    Private Const CNS_FAMILY As String = "FAMILY"
    Private Const CNS_PRIVATE As String = "PRIVATE"
    ''' <summary>
    ''' This is the only constant the shown code compares against. When STR_VERSION matches it, the
    ''' business title and strSQLJigyou are used.
    ''' </summary>
    Private Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

    ''' <summary>
    ''' Keeps the caller so Load can read ListBox1 and txt思い出 through this reference.
    ''' </summary>
    Sub New(ByVal afrm As frm家庭決算書)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します !! 

        mainFrm = afrm

    End Sub

    Private Sub PrtForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim stDirectory As String


        stDirectory = Application.StartupPath

        CellReport1.FileName = stDirectory & "\Resources\家庭決算書帳票_月次推移.xlsx"

        CellReport1.Report.Start()
        CellReport1.Report.File()

        CellReport1.Page.Start("Sheet1", "1")
        Dim stEnd As String

        ' Turns the caller's list index into a month string. Indexes 0 to 11 give "1" to "12" (for
        ' example, 3 gives "4"), and any index above 11 gives "1".
        If CDbl(mainFrm.ListBox1.SelectedIndex.ToString) > 11 Then
            stEnd = "1"
        Else
            stEnd = CStr(CDbl(mainFrm.ListBox1.SelectedIndex.ToString) + 1)
        End If

        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            ' The same two titles are written again for each new page inside the row loop, so any
            ' wording change here must also be made there.
            CellReport1.Cell("**title").Value = "事業用家庭決算書　事業損益月次推移表"
        Else
            CellReport1.Cell("**title").Value = "家庭決算書　消費損益月次推移表"
        End If

        CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")
        ' The remark comes from the caller's text box and is repeated on every page.
        CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text

        Dim cnt As Integer      'データ行のカウント
        Dim maxRow As Integer   '１ページ内の行最大数
        Dim Page_cnt As Integer  '総ページ数
        Dim pageNum As Integer  'ページカウンター

        cnt = 0                             'データ行のカウント
        maxRow = 42                         '１ページ内の行最大数
        pageNum = 1                         'ページカウンター

        Dim strSQL As String
        Dim strSQLJigyou As String

        ' Selects the listed 科目ID rows, and for 500000, 410000 and 510000 it also requires a
        ' matching 名称. ORDER BY groups rows by the four 科目ID range tests in the listed order of
        ' precedence, then by 科目ID and 合計. That fixed order is what lets row p mean the same
        ' account in every month's table.
        strSQL = "SELECT * FROM Q_BSPL WHERE Q_BSPL.科目ID = '400000' OR Q_BSPL.科目ID =  '400200' OR Q_BSPL.科目ID =  '400300' OR Q_BSPL.科目ID =  '409998' " & _
        " OR Q_BSPL.科目ID =  '409999' OR Q_BSPL.科目ID =  '509998' OR Q_BSPL.科目ID =  '519998' OR Q_BSPL.科目ID =  '419998'  OR Q_BSPL.科目ID =  '499999' OR (Q_BSPL.科目ID =  '500000' AND Q_BSPL.名称 = '[収入]') " & _
        " OR (Q_BSPL.科目ID =  '410000' AND Q_BSPL.名称 = '[特別消費]') OR (Q_BSPL.科目ID =  '510000' AND Q_BSPL.名称 = '[特別収入]') ORDER BY (科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND 科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,合計"

        ' Identical to strSQL except for the 名称 values required for 500000 and 410000.
        strSQLJigyou = "SELECT * FROM Q_BSPL WHERE Q_BSPL.科目ID = '400000' OR Q_BSPL.科目ID =  '400200' OR Q_BSPL.科目ID =  '400300' OR Q_BSPL.科目ID =  '409998' " & _
        " OR Q_BSPL.科目ID =  '409999' OR Q_BSPL.科目ID =  '509998' OR Q_BSPL.科目ID =  '519998' OR Q_BSPL.科目ID =  '419998'  OR Q_BSPL.科目ID =  '499999' OR (Q_BSPL.科目ID =  '500000' AND Q_BSPL.名称 = '[事業収入]') " & _
        " OR (Q_BSPL.科目ID =  '410000' AND Q_BSPL.名称 = '[特別損失]') OR (Q_BSPL.科目ID =  '510000' AND Q_BSPL.名称 = '[特別収入]') ORDER BY (科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND 科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,合計"


        Dim cmd As OleDbCommand
        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then

                cmd = New OleDbCommand(strSQLJigyou, cn)
            Else
                cmd = New OleDbCommand(strSQL, cn)
            End If

            'ユーザID
            cmd.Parameters.Add("@ユーザID", OleDbType.Integer)
            ' OleDb binds parameters by position rather than by name, so the user ID must stay
            ' first and the month second.
            cmd.Parameters.Add("@月", OleDbType.Integer)

            ' The user ID stays the same for all thirteen runs; only @月 changes below.
            cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID

            Dim Adp As OleDbDataAdapter
            Dim Adp2 As OleDbDataAdapter
            Dim Adp3 As OleDbDataAdapter
            Dim Adp4 As OleDbDataAdapter
            Dim Adp5 As OleDbDataAdapter
            Dim Adp6 As OleDbDataAdapter
            Dim Adp7 As OleDbDataAdapter
            Dim Adp8 As OleDbDataAdapter
            Dim Adp9 As OleDbDataAdapter
            Dim Adp10 As OleDbDataAdapter
            Dim Adp11 As OleDbDataAdapter
            Dim Adp12 As OleDbDataAdapter
            Dim Adp13 As OleDbDataAdapter

            Dim dt As DataTable
            Dim dt2 As DataTable
            Dim dt3 As DataTable
            Dim dt4 As DataTable
            Dim dt5 As DataTable
            Dim dt6 As DataTable
            Dim dt7 As DataTable
            Dim dt8 As DataTable
            Dim dt9 As DataTable
            Dim dt10 As DataTable
            Dim dt11 As DataTable
            Dim dt12 As DataTable
            Dim dt13 As DataTable

            ' All thirteen adapters share cmd, so each @月 value must be set before its own Fill.
            ' The table names are not in month order: 1 goes to dt, 2 to 9 go to dt5 to dt12, 10
            ' to 12 go to dt2 to dt4, and 13 goes to dt13.
            cmd.Parameters("@月").Value = 1
            Adp = New OleDbDataAdapter(cmd)
            dt = New DataTable()
            Adp.Fill(dt)

            cmd.Parameters("@月").Value = 2
            Adp5 = New OleDbDataAdapter(cmd)
            dt5 = New DataTable()
            Adp5.Fill(dt5)

            cmd.Parameters("@月").Value = 3
            Adp6 = New OleDbDataAdapter(cmd)
            dt6 = New DataTable()
            Adp6.Fill(dt6)

            cmd.Parameters("@月").Value = 4
            Adp7 = New OleDbDataAdapter(cmd)
            dt7 = New DataTable()
            Adp7.Fill(dt7)

            cmd.Parameters("@月").Value = 5
            Adp8 = New OleDbDataAdapter(cmd)
            dt8 = New DataTable()
            Adp8.Fill(dt8)

            cmd.Parameters("@月").Value = 6
            Adp9 = New OleDbDataAdapter(cmd)
            dt9 = New DataTable()
            Adp9.Fill(dt9)

            cmd.Parameters("@月").Value = 7
            Adp10 = New OleDbDataAdapter(cmd)
            dt10 = New DataTable()
            Adp10.Fill(dt10)

            cmd.Parameters("@月").Value = 8
            Adp11 = New OleDbDataAdapter(cmd)
            dt11 = New DataTable()
            Adp11.Fill(dt11)

            cmd.Parameters("@月").Value = 9
            Adp12 = New OleDbDataAdapter(cmd)
            dt12 = New DataTable()
            Adp12.Fill(dt12)


            cmd.Parameters("@月").Value = 10
            Adp2 = New OleDbDataAdapter(cmd)
            dt2 = New DataTable()
            Adp2.Fill(dt2)

            cmd.Parameters("@月").Value = 11
            Adp3 = New OleDbDataAdapter(cmd)
            dt3 = New DataTable()
            Adp3.Fill(dt3)

            cmd.Parameters("@月").Value = 12
            Adp4 = New OleDbDataAdapter(cmd)
            dt4 = New DataTable()
            Adp4.Fill(dt4)

            ' The month 13 result is used only in the **total_kessango sum.
            cmd.Parameters("@月").Value = 13
            Adp13 = New OleDbDataAdapter(cmd)
            dt13 = New DataTable()
            Adp13.Fill(dt13)

            ' A page holds 43 rows because cnt runs from 0 to 42. For example, 50 accounts give
            ' Ceiling(50 / 43) = 2 pages. January's row count drives paging and the row loop. With
            ' no rows, the one page printed is counted.
            Page_cnt = Math.Max(1, CInt(Math.Ceiling(CDbl(dt.Rows.Count) / CDbl(maxRow + 1))))
            CellReport1.Cell("**page").Value = CStr(pageNum) & "/" & CStr(Page_cnt) & "ページ"

            ' The loop length comes from dt (month 1). If any other table has fewer rows, Rows(p)
            ' throws and the Catch below ends the report.
            For p As Integer = 0 To dt.Rows.Count - 1   '行数（件数）をセット
                ' When a page is full, it is closed and the next one is opened. The title, remark,
                ' date and page label are rewritten and cnt goes back to 0.
                If cnt > maxRow Then
                    CellReport1.Page.End()                      'Page.Start～End で１ページ
                    CellReport1.Page.Start("Sheet1", "1")

                    If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                        CellReport1.Cell("**title").Value = "事業用家庭決算書　事業損益月次推移表"
                    Else
                        CellReport1.Cell("**title").Value = "家庭決算書　消費損益月次推移表"
                    End If
                    CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text
                    CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")
                    pageNum = pageNum + 1
                    CellReport1.Cell("**page").Value = CStr(pageNum) & "/" & CStr(Page_cnt) & "ページ"
                    cnt = 0
                End If

                If p <= dt.Rows.Count - 1 Then
                    '科目名
                    CellReport1.Cell("**item1", 0, cnt).Value = dt.Rows(p)(2).ToString
                    '１月
                    CellReport1.Cell("**total1", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total1", 0, cnt).Value = dt.Rows(p)(3)
                    '２月
                    CellReport1.Cell("**total2", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total2", 0, cnt).Value = dt5.Rows(p)(3)
                    '3月
                    CellReport1.Cell("**total3", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total3", 0, cnt).Value = dt6.Rows(p)(3)
                    '4月
                    CellReport1.Cell("**total4", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total4", 0, cnt).Value = dt7.Rows(p)(3)
                    '5月
                    CellReport1.Cell("**total5", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total5", 0, cnt).Value = dt8.Rows(p)(3)
                    '6月
                    CellReport1.Cell("**total6", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total6", 0, cnt).Value = dt9.Rows(p)(3)
                    '7月
                    CellReport1.Cell("**total7", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total7", 0, cnt).Value = dt10.Rows(p)(3)
                    '8月
                    CellReport1.Cell("**total8", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total8", 0, cnt).Value = dt11.Rows(p)(3)
                    '9月
                    CellReport1.Cell("**total9", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total9", 0, cnt).Value = dt12.Rows(p)(3)
                    '10月
                    CellReport1.Cell("**total10", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total10", 0, cnt).Value = dt2.Rows(p)(3)
                    '11月
                    CellReport1.Cell("**total11", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total11", 0, cnt).Value = dt3.Rows(p)(3)
                    '12月
                    CellReport1.Cell("**total12", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    CellReport1.Cell("**total12", 0, cnt).Value = dt4.Rows(p)(3)

                    '年度
                    If IsDBNull(dt.Rows(p)(3)) Then
                        CellReport1.Cell("**total_nen", 0, cnt).Value = ""
                        CellReport1.Cell("**total_kessango", 0, cnt).Value = ""
                    Else
                        ' Adds months 1 to 12 using late-bound + on the cell values. For example,
                        ' 1000 in each month gives 12000, and with 500 in dt13 the
                        ' **total_kessango cell gets 12500.
                        CellReport1.Cell("**total_nen", 0, cnt).Value = dt.Rows(p)(3) + dt5.Rows(p)(3) + dt6.Rows(p)(3) + dt7.Rows(p)(3) _
                                                                       + dt8.Rows(p)(3) + dt9.Rows(p)(3) + dt10.Rows(p)(3) + dt11.Rows(p)(3) + dt12.Rows(p)(3) + dt2.Rows(p)(3) + dt3.Rows(p)(3) + dt4.Rows(p)(3)
                        CellReport1.Cell("**total_kessango", 0, cnt).Value = dt.Rows(p)(3) + dt5.Rows(p)(3) + dt6.Rows(p)(3) + dt7.Rows(p)(3) _
                                                                           + dt8.Rows(p)(3) + dt9.Rows(p)(3) + dt10.Rows(p)(3) + dt11.Rows(p)(3) + dt12.Rows(p)(3) + dt2.Rows(p)(3) + dt3.Rows(p)(3) + dt4.Rows(p)(3) + dt13.Rows(p)(3)
                    End If

                    '年度
                    CellReport1.Cell("**total_nen", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                    '残高
                    CellReport1.Cell("**total_kessango", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"

                    ' Data rows start at sheet row 4, so cnt 0 puts a bottom border on B4:P4,
                    ' which covers all columns from the account name to both totals.
                    CellReport1.Cell("B" & CStr(cnt + 4) & ":P" & CStr(cnt + 4)).Attr.LineBottom(&H1000000, 1879048200)
                End If

                cnt = cnt + 1
            Next

            ' Closes the last page; with no rows this leaves one page that holds only the header.
            CellReport1.Page.End()

            CellReport1.Report.End()

            ' The document is handed to the viewer only after Report.End has finished it.
            ViewerControl1.Document = CellReport1.Document

        Catch ex As Exception
            ' On any failure (query, missing row or template), the message shows ex.Message and
            ' ViewerControl1 is given no document.
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try


    End Sub

End Class
