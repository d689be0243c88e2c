' Builds a printable budget-versus-actual monthly trend report from an Excel template and shows it
' in the form's viewer when the form loads. The constructor stores the calling comparison form,
' whose list box is read at load time. Load runs one parameterised query for months 1 to 13 into
' thirteen tables and writes each account row's monthly budget, actual and difference, plus annual
' and closing totals, onto Sheet1 pages. It then writes each month's comment text onto a Sheet2
' page in 127-character rows, ends the report and passes the document to ViewerControl1. Rows of
' the thirteen tables are matched by position, and any exception ends the build silently.
Option Compare Text
Imports AdvanceSoftware.VBReport8
Imports System.IO

Public Class PrtForm_5
    ''' <summary>
    ''' Set only by the constructor; Load reads its ListBox1 selection, so the form must be built
    ''' through that constructor before it is shown.
    ''' </summary>
    Dim mainFrm As frm予算実績比較

    ''' <summary>
    ''' Stores the caller after InitializeComponent so the designer controls exist before anything
    ''' else runs; no report work happens until Load.
    ''' </summary>
    Sub New(afrm As frm予算実績比較)

        ' この呼び出しは、Windows フォーム デザイナに必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.mainFrm = afrm

    End Sub

    ''' <summary>
    ''' Does all the report work in one pass: open template, fill Sheet1 pages, fill the Sheet2
    ''' comment page, close the report, then hand the document to the viewer.
    ''' </summary>
    Private Sub PrtForm1_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim j As Integer
        Dim recCnt As Integer
        Dim dir As String
        Dim intMonth As String
        Dim intPage As Integer
        Dim intPageTotal As Integer
        Dim intRowCount As Integer
        '１ページあたりの行数
        Dim intMaxRow As Integer

        Dim jisseki_nen As Integer
        Dim Yosan_nen As Integer
        Dim jisseki_nen_kessango As Integer

        ' Application.StartupPath has no trailing backslash, which is why a leading backslash is
        ' written before Resources.
        dir = Application.StartupPath

        ' The path is relative to the program's folder, so the template must be found under
        ' Resources there.
        Me.CellReport1.FileName = dir & "\Resources\" & "予算実績対照表_月次推移.xlsx"

        ' The report has to be started and its template file loaded before any page or cell is
        ' addressed; the matching Page.End and Report.End calls come at the end.
        Me.CellReport1.Report.Start()
        Me.CellReport1.Report.File()

        ' Opens the first data page from template sheet Sheet1; every later data page is opened
        ' the same way.
        Me.CellReport1.Page.Start("Sheet1", "1")

        ' SelectedIndex is turned into a string and compared numerically, so an index above 11
        ' gives "1"; otherwise the index plus one is stored, e.g. index 3 gives "4" and no
        ' selection (-1) gives "0".
        If mainFrm.ListBox1.SelectedIndex.ToString() > 11 Then
            intMonth = "1"
        Else
            intMonth = mainFrm.ListBox1.SelectedIndex.ToString() + 1
        End If


        ' Option Compare Text makes this setting match regardless of letter case; the same check
        ' picks the title again on each new page and on the comment sheet.
        If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
            Me.CellReport1.Cell("**title").Value = "予算実績対照表　事業損益月次推移表"

        Else
            Me.CellReport1.Cell("**title").Value = "予算実績対照表　消費損益月次推移表"
        End If
        ' The date is formatted with a fixed pattern, e.g. 2024/03/05, and is rewritten on every
        ' page because each Page.Start starts from the template.
        Me.CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd")
        intRowCount = mainFrm.ucPL1.RowCount
        ' A page break happens only when j exceeds this value, so j runs 0 to 72 and each page
        ' holds 73 account rows.
        intMaxRow = 72

        j = 0
        intPage = 1
        Try

            Dim da1 As OleDb.OleDbDataAdapter
            Dim da2 As OleDb.OleDbDataAdapter
            Dim da3 As OleDb.OleDbDataAdapter
            Dim da4 As OleDb.OleDbDataAdapter
            Dim da5 As OleDb.OleDbDataAdapter
            Dim da6 As OleDb.OleDbDataAdapter
            Dim da7 As OleDb.OleDbDataAdapter
            Dim da8 As OleDb.OleDbDataAdapter
            Dim da9 As OleDb.OleDbDataAdapter
            Dim da10 As OleDb.OleDbDataAdapter
            Dim da11 As OleDb.OleDbDataAdapter
            Dim da12 As OleDb.OleDbDataAdapter
            Dim da13 As OleDb.OleDbDataAdapter
            Dim ds1 As DataTable
            Dim ds2 As DataTable
            Dim ds3 As DataTable
            Dim ds4 As DataTable
            Dim ds5 As DataTable
            Dim ds6 As DataTable
            Dim ds7 As DataTable
            Dim ds8 As DataTable
            Dim ds9 As DataTable
            Dim ds10 As DataTable
            Dim ds11 As DataTable
            Dim ds12 As DataTable
            Dim ds13 As DataTable
            Dim da As OleDb.OleDbCommand
            ' Accounts from 400000 up to but not including 520000 are selected by text comparison.
            ' Each bracketed range in ORDER BY is a boolean sort key; where true is stored as -1,
            ' as in Access, ascending order puts 500000–509999 first, then 400000–409999,
            ' 510000–519999 and 410000–419999, with 科目ID and 合計 ordering rows within each group.
            da = New OleDb.OleDbCommand("SELECT * FROM Q_予算実績比較累計版 WHERE Q_予算実績比較累計版.科目ID >= '400000' And 科目ID < '520000' ORDER BY (科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND 科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,合計", cn)
            ' OleDb binds parameters by position rather than by name, so the user ID must stay
            ' added before the month.
            da.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)
            da.Parameters.Add("@月", OleDb.OleDbType.Integer)
            da.Parameters("@ユーザID").Value = frmMDIParent.giUserID
            ' One command object is reused for every month; each Fill runs with whatever month
            ' value is set just before it, so the assignment must precede each Fill.
            da.Parameters("@月").Value = 1
            da1 = New OleDb.OleDbDataAdapter(da)
            ds1 = New DataTable
            da1.Fill(ds1)
            da.Parameters("@月").Value = 2
            da2 = New OleDb.OleDbDataAdapter(da)
            ds2 = New DataTable
            da2.Fill(ds2)
            da.Parameters("@月").Value = 3
            da3 = New OleDb.OleDbDataAdapter(da)
            ds3 = New DataTable
            da3.Fill(ds3)
            da.Parameters("@月").Value = 4
            da4 = New OleDb.OleDbDataAdapter(da)
            ds4 = New DataTable
            da4.Fill(ds4)
            da.Parameters("@月").Value = 5
            da5 = New OleDb.OleDbDataAdapter(da)
            ds5 = New DataTable
            da5.Fill(ds5)
            da.Parameters("@月").Value = 6
            da6 = New OleDb.OleDbDataAdapter(da)
            ds6 = New DataTable
            da6.Fill(ds6)
            da.Parameters("@月").Value = 7
            da7 = New OleDb.OleDbDataAdapter(da)
            ds7 = New DataTable
            da7.Fill(ds7)
            da.Parameters("@月").Value = 8
            da8 = New OleDb.OleDbDataAdapter(da)
            ds8 = New DataTable
            da8.Fill(ds8)
            da.Parameters("@月").Value = 9
            da9 = New OleDb.OleDbDataAdapter(da)
            ds9 = New DataTable
            da9.Fill(ds9)
            da.Parameters("@月").Value = 10
            da10 = New OleDb.OleDbDataAdapter(da)
            ds10 = New DataTable
            da10.Fill(ds10)
            da.Parameters("@月").Value = 11
            da11 = New OleDb.OleDbDataAdapter(da)
            ds11 = New DataTable
            da11.Fill(ds11)
            da.Parameters("@月").Value = 12
            da12 = New OleDb.OleDbDataAdapter(da)
            ds12 = New DataTable
            da12.Fill(ds12)
            ' The month-13 table is read only for its actual column, which is added to the
            ' twelve-month actual to form the closing total.
            da.Parameters("@月").Value = 13
            da13 = New OleDb.OleDbDataAdapter(da)
            ds13 = New DataTable
            da13.Fill(ds13)

            Yosan_nen = 0
            jisseki_nen_kessango = 0
            jisseki_nen = 0
            ' The extra page counts the Sheet2 comment page, but the divisor is 73, e.g. 100 rows
            ' gives Ceiling(100/73) + 1 = 3, shown as "1/3ページ".
            intPageTotal = Math.Ceiling(ds1.Rows.Count / (intMaxRow + 1)) + 1
            Me.CellReport1.Cell("**page").Value = intPage & "/" & intPageTotal & "ページ"
            ' Row i of every month table is read for the same account as row i of ds1, so each
            ' table must return at least as many rows, in the same order, as ds1.
            For i = 0 To ds1.Rows.Count - 1
                ' Once j passes 72 the current page is closed and a fresh one opened; the title,
                ' date and page label must be rewritten because the new page starts from the blank
                ' template.
                If j > intMaxRow Then
                    Me.CellReport1.Page.End()
                    Me.CellReport1.Page.Start("Sheet1", "1")
                    If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                        Me.CellReport1.Cell("**title").Value = "予算実績対照表　事業損益月次推移表"

                    Else
                        Me.CellReport1.Cell("**title").Value = "予算実績対照表　消費損益月次推移表"
                    End If
                    Me.CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd")
                    intPage = intPage + 1
                    Me.CellReport1.Cell("**page").Value = intPage & "/" & intPageTotal & "ページ"


                    j = 0
                End If

                If i <= ds1.Rows.Count - 1 Then
                    ' Column 2 carries the account label, column 5 the budget and column 3 the
                    ' actual, for every month table.
                    Me.CellReport1.Cell("**item", 0, j).Value = ds1.Rows(i)(2).ToString

                    ' Chr(34) is a double quote and Chr(92) a backslash, so the format becomes
                    ' "\"#,##0;"-\"#,##0: a quoted backslash before grouped digits, and for
                    ' negatives a leading minus, e.g. -1234 is shown as -\1,234.
                    Me.CellReport1.Cell("**yosan1", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan1", 0, j).Value = ds1.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki1", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki1", 0, j).Value = ds1.Rows(i)(3)
                    ' A DBNull actual gives an empty string here, so the difference cell is left
                    ' blank; otherwise it is budget minus actual, e.g. 50000 - 42000 = 8000.
                    If ds1.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku1", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku1", 0, j).Value = ds1.Rows(i)(5) - ds1.Rows(i)(3)
                    End If

                    ' Months 2 to 12 repeat the month-1 pattern, each reading its own table at the
                    ' same row index.
                    Me.CellReport1.Cell("**yosan2", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan2", 0, j).Value = ds2.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki2", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki2", 0, j).Value = ds2.Rows(i)(3)
                    If ds2.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku2", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku2", 0, j).Value = ds2.Rows(i)(5) - ds2.Rows(i)(3)
                    End If

                    Me.CellReport1.Cell("**yosan3", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan3", 0, j).Value = ds3.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki3", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki3", 0, j).Value = ds3.Rows(i)(3)
                    If ds3.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku3", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku3", 0, j).Value = ds3.Rows(i)(5) - ds3.Rows(i)(3)
                    End If

                    Me.CellReport1.Cell("**yosan4", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan4", 0, j).Value = ds4.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki4", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki4", 0, j).Value = ds4.Rows(i)(3)
                    If ds4.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku4", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku4", 0, j).Value = ds4.Rows(i)(5) - ds4.Rows(i)(3)
                    End If

                    Me.CellReport1.Cell("**yosan5", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan5", 0, j).Value = ds5.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki5", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki5", 0, j).Value = ds5.Rows(i)(3)
                    If ds5.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku5", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku5", 0, j).Value = ds5.Rows(i)(5) - ds5.Rows(i)(3)
                    End If

                    Me.CellReport1.Cell("**yosan6", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan6", 0, j).Value = ds6.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki6", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki6", 0, j).Value = ds6.Rows(i)(3)
                    If ds6.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku6", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku6", 0, j).Value = ds6.Rows(i)(5) - ds6.Rows(i)(3)
                    End If

                    Me.CellReport1.Cell("**yosan7", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan7", 0, j).Value = ds7.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki7", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki7", 0, j).Value = ds7.Rows(i)(3)
                    If ds7.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku7", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku7", 0, j).Value = ds7.Rows(i)(5) - ds7.Rows(i)(3)
                    End If

                    Me.CellReport1.Cell("**yosan8", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan8", 0, j).Value = ds8.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki8", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki8", 0, j).Value = ds8.Rows(i)(3)
                    If ds8.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku8", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku8", 0, j).Value = ds8.Rows(i)(5) - ds8.Rows(i)(3)
                    End If

                    Me.CellReport1.Cell("**yosan9", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan9", 0, j).Value = ds9.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki9", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki9", 0, j).Value = ds9.Rows(i)(3)
                    If ds9.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku9", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku9", 0, j).Value = ds9.Rows(i)(5) - ds9.Rows(i)(3)
                    End If

                    Me.CellReport1.Cell("**yosan10", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan10", 0, j).Value = ds10.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki10", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki10", 0, j).Value = ds10.Rows(i)(3)
                    If ds10.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku10", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku10", 0, j).Value = ds10.Rows(i)(5) - ds10.Rows(i)(3)
                    End If

                    Me.CellReport1.Cell("**yosan11", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan11", 0, j).Value = ds11.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki11", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki11", 0, j).Value = ds11.Rows(i)(3)
                    If ds11.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku11", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku11", 0, j).Value = ds11.Rows(i)(5) - ds11.Rows(i)(3)
                    End If

                    Me.CellReport1.Cell("**yosan12", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan12", 0, j).Value = ds12.Rows(i)(5)
                    Me.CellReport1.Cell("**jisseki12", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki12", 0, j).Value = ds12.Rows(i)(3)
                    If ds12.Rows(i)(3).ToString <> "" Then
                        Me.CellReport1.Cell("**sagaku12", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                        Me.CellReport1.Cell("**sagaku12", 0, j).Value = ds12.Rows(i)(5) - ds12.Rows(i)(3)
                    End If

                    ' Formats for the six total cells are applied on every row, whether or not
                    ' values are written below.
                    Me.CellReport1.Cell("**yosan_nen", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki_nen", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**sagaku_nen", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**yosan_kessango", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**jisseki_kessango", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"
                    Me.CellReport1.Cell("**sagaku_kessango", 0, j).Attr.Format = "" & Chr(34) & Chr(92) & Chr(34) & "#,##0;" & Chr(34) & "-" & Chr(92) & Chr(34) & "#,##0"

                    ' Only the month-1 budget is tested for DBNull; when it is null all six total
                    ' cells are written as empty strings.
                    If IsDBNull(ds1.Rows(i).Item(5)) Then
                        Me.CellReport1.Cell("**yosan_nen", 0, j).Value = ""
                        Me.CellReport1.Cell("**jisseki_nen", 0, j).Value = ""
                        Me.CellReport1.Cell("**sagaku_nen", 0, j).Value = ""
                        Me.CellReport1.Cell("**yosan_kessango", 0, j).Value = ""
                        Me.CellReport1.Cell("**jisseki_kessango", 0, j).Value = ""
                        Me.CellReport1.Cell("**sagaku_kessango", 0, j).Value = ""
                    Else
                        ' Sums the twelve monthly budgets into an Integer; ds13 is left out, so
                        ' the closing budget below is the same figure.
                        Yosan_nen = ds1.Rows(i)(5) + ds2.Rows(i)(5) + ds3.Rows(i)(5) + ds4.Rows(i)(5) + ds5.Rows(i)(5) + ds6.Rows(i)(5) + ds7.Rows(i)(5) + ds8.Rows(i)(5) + ds9.Rows(i)(5) + ds10.Rows(i)(5) + ds11.Rows(i)(5) + ds12.Rows(i)(5)
                        Me.CellReport1.Cell("**yosan_nen", 0, j).Value = Yosan_nen

                        ' The annual actual adds column 3 of months 1 to 12 in the same way, and
                        ' the annual difference is budget minus this sum.
                        jisseki_nen = ds1.Rows(i)(3) + ds2.Rows(i)(3) + ds3.Rows(i)(3) + ds4.Rows(i)(3) + ds5.Rows(i)(3) + ds6.Rows(i)(3) + ds7.Rows(i)(3) + ds8.Rows(i)(3) + ds9.Rows(i)(3) + ds10.Rows(i)(3) + ds11.Rows(i)(3) + ds12.Rows(i)(3)
                        Me.CellReport1.Cell("**jisseki_nen", 0, j).Value = jisseki_nen
                        Me.CellReport1.Cell("**sagaku_nen", 0, j).Value = Yosan_nen - jisseki_nen
                        Me.CellReport1.Cell("**yosan_kessango", 0, j).Value = Yosan_nen

                        ' The closing actual is the annual actual plus the month-13 actual, e.g.
                        ' 480000 + 12000 = 492000, and its difference is the annual budget minus
                        ' that.
                        jisseki_nen_kessango = jisseki_nen + ds13.Rows(i)(3)
                        Me.CellReport1.Cell("**jisseki_kessango", 0, j).Value = jisseki_nen_kessango
                        Me.CellReport1.Cell("**sagaku_kessango", 0, j).Value = Yosan_nen - jisseki_nen_kessango
                    End If


                    ' Data rows begin on sheet row 5, so offset j maps to row j + 5, e.g. j = 0
                    ' draws the line under B5:AR5.
                    Me.CellReport1.Cell("B" & CStr(j + 5) & ":AR" & CStr(j + 5)).Attr.LineBottom(BorderStyle.Thin, xlColor.Light10)

                End If

                ' j counts rows on the current page and is reset to 0 at each page break.
                j = j + 1
            Next
            ' Closes the last data page before the comment sheet is opened.
            Me.CellReport1.Page.End()

            ' The comment page is built from template sheet Sheet2, with a title chosen by the
            ' same version setting.
            If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                Me.CellReport1.Page.Start("Sheet2", "1")
                Me.CellReport1.Cell("**title").Value = "予算実績対照表　事業損益月次推移表（一言コメント）"

            Else
                Me.CellReport1.Page.Start("Sheet2", "1")
                Me.CellReport1.Cell("**title").Value = "予算実績対照表　消費損益月次推移表（一言コメント）"
            End If
            Me.CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd")
            ' The comment page is numbered one past the last data page, which matches intPageTotal
            ' only while the data needs exactly the page count computed above.
            Me.CellReport1.Cell("**page").Value = (intPage + 1) & "/" & intPageTotal & "ページ"
            Dim remark_cnt As Integer = 0
            Dim remark_total As Integer = 0
            Dim remark_sum As Integer = 0
            ' Each comment row holds at most 127 characters; longer texts spill onto following
            ' rows.
            Dim remark_limit As Integer = 127
            Dim remark_page As Integer = 0
            ' remark_page is the number of chunks for the current month and remark_page_bkt the
            ' length of its last chunk.
            Dim remark_page_bkt As Integer = 0

            Dim remark As Integer = 0
            Dim remark_str As String = ""
            Dim remark_cell As String = ""
            Dim start As Boolean = False
            ' remark_sum, set above, is the running row offset on the comment sheet and is never
            ' reset between months, so each month starts below the previous one.
            Dim j1 As Integer = 1
            Dim w As Integer
            With Me.CellReport1
                ' The top border of the comment block sits on sheet row 4, the row with offset 0.
                .Cell("B4:P4").Attr.LineTop(BorderStyle.Thin, xlColor.Light10)

                ' Each of months 1 to 12 gets its text, one label row and as many rows as it has
                ' chunks, with at least one row even when the text is empty.
                For j1 = 1 To 12
                    remark_cnt = 0
                    remark_page = 0
                    remark = 0
                    remark_page_bkt = 0
                    remark_str = ""
                    start = False
                    ' remark_cell is used directly for its Length and Substring, so the call must
                    ' return a string for every month.
                    remark_cell = mdl伝票モジュール.Get思い出(j1)

                    remark_cnt = remark_cell.Length
                    ' Splits the text into 127-character chunks, e.g. 300 characters gives 3
                    ' chunks with a last chunk of 300 Mod 127 = 46.
                    remark_page = Math.Ceiling(remark_cnt / remark_limit)
                    remark_page_bkt = remark_cnt Mod remark_limit
                    ' A length that divides exactly, e.g. 254, gives Mod 0, so the last chunk is
                    ' set to a full 127 characters.
                    If remark_page_bkt = 0 Then remark_page_bkt = remark_limit

                    ' The month label goes only on the first row of that month's block, since
                    ' remark_sum has not yet moved for this month.
                    .Cell("**month", 0, remark_sum).Value = j1 & "月"
                    ' Empty text produces no chunks, so the bottom border is drawn here instead of
                    ' inside the chunk loop.
                    If remark_page = 0 Then
                        .Cell("B" & 4 + remark_sum & ":P" & 4 + remark_sum).Attr.LineBottom(BorderStyle.Thin, xlColor.Light10)
                    End If
                    For w = 0 To remark_page - 1

                        ' Only the last chunk uses the shorter length; earlier chunks always take
                        ' a full 127 characters starting at offset remark.
                        If w = remark_page - 1 Then

                            remark_str = remark_cell.Substring(remark, remark_page_bkt)

                            .Cell("B" & 4 + remark_sum & ":P" & 4 + remark_sum).Attr.LineBottom(BorderStyle.Thin, xlColor.Light10)

                        Else
                            ' Non-final chunks end with CR LF so each chunk ends its line within
                            ' its cell.
                            remark_str = remark_cell.Substring(remark, remark_limit) & Chr(13) & Chr(10)
                        End If
                        ' The remark cells on this row are merged across C to P before the text is
                        ' written.
                        .Cell("C" & 3 + remark_sum & ":P" & 3 + remark_sum).Attr.MergeCells = True
                        .Cell("**remark", 0, remark_sum).Value = remark_str
                        remark = remark + remark_limit
                        ' Within a multi-chunk month the row offset advances after every chunk
                        ' except the last, e.g. 3 chunks move it twice here and once after the
                        ' loop, using 3 rows.
                        If remark_page - 1 > 0 And (w <> remark_page - 1) Then
                            remark_sum = remark_sum + 1
                        End If

                    Next
                    ' Moves past the month's last row so the next month starts on a new row.
                    remark_sum = remark_sum + 1
                Next
                ' remark_sum now counts every row written, so the side borders run from row 4 to 4
                ' + remark_sum - 1, e.g. 12 single-row months give rows 4 to 15.
                .Cell("B4:C" & 4 + remark_sum - 1).Attr.LineLeft(BorderStyle.Thin, xlColor.Light10)
                .Cell("P4:P" & 4 + remark_sum - 1).Attr.LineRight(BorderStyle.Thin, xlColor.Light10)

            End With
            ' Closes the comment page; it must end before Report.End finishes the document.
            Me.CellReport1.Page.End()

            Me.CellReport1.Report.End()
            ' The viewer gets the document only after Report.End, so it shows the completed
            ' report.
            Me.ViewerControl1.Document = Me.CellReport1.Document

        Catch ex As Exception
            ' Any exception, including a month table with fewer rows than ds1, leaves the Try
            ' without a message, so the viewer is not given a document.
            Exit Try
        End Try

    End Sub

End Class
