' Builds a printable budget-versus-actual report from the parent comparison form and shows it in a
' preview viewer. The constructor keeps a reference to the parent form. The Load handler then
' reads the parent's month list, remark text box and four grids: two balance-sheet grids, then two
' profit-and-loss grids. Rows are written into an Excel template through VBReport8 one page at a
' time. The two balance-sheet grids share one run of pages, the profit-and-loss grids always start
' on a fresh page, and every page gets its own header cells. The report is started, paged and
' ended before the finished document is handed to the viewer.
Option Compare Text
Imports System.IO
Imports AdvanceSoftware.VBReport8
Public Class PrtForm_2
    ''' <summary>
    ''' Parent form whose list, text box and grids are read during Load. It must still be alive when
    ''' this form loads.
    ''' </summary>
    Dim mainFrm As frm予算実績比較

    ''' <summary>
    ''' Only the reference is stored, not the parent's data, so the report reflects the parent's
    ''' state when Load runs rather than when this form was constructed.
    ''' </summary>
    Public Sub New(ByVal afrm As frm予算実績比較)
        InitializeComponent()
        mainFrm = afrm

    End Sub

    ''' <summary>
    ''' Fills every page of the report in a single pass when the form first appears. Nothing is
    ''' rebuilt afterwards, so later edits on the parent form do not reach the preview.
    ''' </summary>
    Private Sub PrtForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' The template is looked up under the executable's folder, so the preview does not depend
        ' on the working directory when it opens.
        Dim c As String = Application.StartupPath
        CellReport1.FileName = c & "\Resources\予算実績対照表.xlsx"
        'レポートを起動
        CellReport1.Report.Start()
        'レポートを作成中
        CellReport1.Report.File()
        'シートを作成中
        CellReport1.Page.Start("Sheet1", "1")

        'リストからコピー
        Dim Month_Str As String

        ' The selected index becomes a month number by adding one, so index 0 prints "1" and index
        ' 11 prints "12". Any index above 11 is printed as "1".
        If CDbl(mainFrm.ListBox1.SelectedIndex.ToString) > 11 Then
            Month_Str = "1"
        Else
            Month_Str = CDbl(mainFrm.ListBox1.SelectedIndex.ToString) + 1
        End If
        ' This setting chooses the sole-proprietor wording or the household wording for the title.
        ' The same choice is repeated on every new page and again for the profit-and-loss section.
        If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
            Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　個人事業貸借対照表"

        Else
            Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　財産対照表"
        End If

        ' The slash in this custom format is the current culture's date separator, so the printed
        ' separator follows the culture.
        Me.CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd")
        Me.CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text

        'ページ制御
        Dim cntBS1 = mainFrm.ucBS1.RowCount
        Dim cntBS2 = mainFrm.ucBS2.RowCount

        Dim cntPL1 = mainFrm.ucPL1.RowCount
        Dim cntPL2 = mainFrm.ucPL2.RowCount

        Dim i As Integer
        '1ページの行数

        Dim MaxNum As Integer = 29

        ' MaxNum is the last zero-based row slot, so one page holds MaxNum + 1 = 30 rows. The
        ' loops start a new page when PageCnt reaches 30.
        Dim BsNum As Integer = cntBS1 + cntBS2
        Dim PlNum As Integer = cntPL1 + cntPL2

        '貸借シートのページ数(切り上げ)
        Dim EndBSPages As Integer = System.Math.Max(1, System.Math.Ceiling(BsNum / (MaxNum + 1)))
        '損益シートのページ数(切り上げ)
        Dim EndPLPages As Integer = System.Math.Max(1, System.Math.Ceiling(PlNum / (MaxNum + 1)))

        ' Each section is rounded up and given at least one page, which matches how the loops
        ' page. For example, 45 balance-sheet rows give Ceiling(45/30) = 2 pages, and exactly 30
        ' rows give 1. An empty profit-and-loss side still counts as 1 because its first page is
        ' always started below.
        Dim EndPages As Integer = EndBSPages + EndPLPages

        ' Zero-based row slot on the current page. It is shared by both balance-sheet loops, so
        ' the second grid continues on the page where the first one stopped.
        Dim PageCnt As Integer = 0

        Dim NowPages As Integer = 1
        '１ページ目のページ番号設定
        Me.CellReport1.Cell("**page").Value = NowPages & "/" & EndPages & "ページ"

        ' Before each row, a full page is closed and a new one begun from the template sheet.
        ' Title, date, remark and page number are written again so every printed page carries
        ' them.
        For i = 0 To cntBS1 - 1

            If PageCnt > MaxNum Then

                CellReport1.Page.End()

                CellReport1.Page.Start("Sheet1", "1")
                If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　個人事業貸借対照表"

                Else
                    Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　財産対照表"
                End If

                Me.CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd")
                Me.CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text
                NowPages = NowPages + 1
                'ページ番号設定
                Me.CellReport1.Cell("**page").Value = NowPages & "/" & EndPages & "ページ"
                PageCnt = 0
            End If

            If i <= cntBS1 - 1 Then

                ' Cell(marker, 0, PageCnt) addresses the cell PageCnt rows below the template
                ' marker. Grid column 1 supplies the item name and columns 2 to 7 the six amounts,
                ' in marker order. Column 0 is not printed.
                Me.CellReport1.Cell("**item", 0, PageCnt).Value = mainFrm.ucBS1(1, i).Value

                ' Number format with thousands separators and a separate negative section that
                ' prefixes a minus sign. It is set per cell because each row slot is a different
                ' cell.
                Me.CellReport1.Cell("**yosan", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                ' Only the budget column gets distributed alignment. The other amount columns keep
                ' whatever alignment the template gives them.
                Me.CellReport1.Cell("**yosan", 0, PageCnt).Attr.HorizontalAlignment = AdvanceSoftware.VBReport8.HorizontalAlignment.xlDistributed

                Me.CellReport1.Cell("**yosan", 0, PageCnt).Value = mainFrm.ucBS1(2, i).Value

                Me.CellReport1.Cell("**jisseki", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"

                Me.CellReport1.Cell("**jisseki", 0, PageCnt).Value = mainFrm.ucBS1(3, i).Value

                Me.CellReport1.Cell("**sagaku", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sagaku", 0, PageCnt).Value = mainFrm.ucBS1(4, i).Value

                Me.CellReport1.Cell("**sumyosan", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumyosan", 0, PageCnt).Value = mainFrm.ucBS1(5, i).Value

                Me.CellReport1.Cell("**sumjisseki", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumjisseki", 0, PageCnt).Value = mainFrm.ucBS1(6, i).Value

                Me.CellReport1.Cell("**sumsagaku", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumsagaku", 0, PageCnt).Value = mainFrm.ucBS1(7, i).Value
                ' The underline uses the absolute sheet row PageCnt + 4 across columns B to H. It
                ' lines up with the data rows only while the template's markers sit on row 4, so
                ' moving the markers requires changing this offset.
                Me.CellReport1.Cell("B" + CType(PageCnt + 4, String) + ":" + "H" + CType(PageCnt + 4, String)).Attr.LineBottom(AdvanceSoftware.VBReport8.BorderStyle.Thin, xlColor.Black)
            End If
            ' Incremented after the row is written, so the check at the top of the next iteration
            ' sees 30 once slots 0 to 29 are used.
            PageCnt = PageCnt + 1
        Next


        ' The second balance-sheet grid continues from the current PageCnt without a page break
        ' and handles each row the same way as the first grid.
        For i = 0 To cntBS2 - 1

            If PageCnt > MaxNum Then

                CellReport1.Page.End()

                CellReport1.Page.Start("Sheet1", "1")
                If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　個人事業貸借対照表"

                Else
                    Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　財産対照表"
                End If

                Me.CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd")
                Me.CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text
                NowPages = NowPages + 1
                'ページ番号設定
                Me.CellReport1.Cell("**page").Value = NowPages & "/" & EndPages & "ページ"
                PageCnt = 0
            End If
            If i <= cntBS2 - 1 Then

                Me.CellReport1.Cell("**item", 0, PageCnt).Value = mainFrm.ucBS2(1, i).Value

                Me.CellReport1.Cell("**yosan", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**yosan", 0, PageCnt).Attr.HorizontalAlignment = AdvanceSoftware.VBReport8.HorizontalAlignment.xlDistributed
                Me.CellReport1.Cell("**yosan", 0, PageCnt).Value = mainFrm.ucBS2(2, i).Value

                Me.CellReport1.Cell("**jisseki", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"

                Me.CellReport1.Cell("**jisseki", 0, PageCnt).Value = mainFrm.ucBS2(3, i).Value

                Me.CellReport1.Cell("**sagaku", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sagaku", 0, PageCnt).Value = mainFrm.ucBS2(4, i).Value

                Me.CellReport1.Cell("**sumyosan", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumyosan", 0, PageCnt).Value = mainFrm.ucBS2(5, i).Value

                Me.CellReport1.Cell("**sumjisseki", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumjisseki", 0, PageCnt).Value = mainFrm.ucBS2(6, i).Value

                Me.CellReport1.Cell("**sumsagaku", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumsagaku", 0, PageCnt).Value = mainFrm.ucBS2(7, i).Value
                Me.CellReport1.Cell("B" + CType(PageCnt + 4, String) + ":" + "H" + CType(PageCnt + 4, String)).Attr.LineBottom(AdvanceSoftware.VBReport8.BorderStyle.Thin, xlColor.Black)
            End If
            PageCnt = PageCnt + 1
        Next

        ' Closes the last balance-sheet page unconditionally. The profit-and-loss section
        ' therefore always starts on its own page, even when that balance-sheet page is only
        ' partly filled.
        CellReport1.Page.End()

        CellReport1.Page.Start("Sheet1", "1")

        ' From here the title switches to the income-statement wording. Date, remark and page
        ' number are set just as on the balance-sheet pages.
        If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
            Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　個人事業損益計算書"

        Else
            Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　消費損益計算書"
        End If
        Me.CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd")
        Me.CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text

        NowPages = NowPages + 1
        'ページ番号設定
        Me.CellReport1.Cell("**page").Value = NowPages & "/" & EndPages & "ページ"
        ' Restarting at zero puts the first profit-and-loss row in the first slot of the fresh
        ' page. Otherwise it would land where the balance-sheet rows left off.
        PageCnt = 0

        ' First profit-and-loss grid. Paging, formats and the underline follow the balance-sheet
        ' loops exactly.
        For i = 0 To cntPL1 - 1

            If PageCnt > MaxNum Then

                CellReport1.Page.End()

                CellReport1.Page.Start("Sheet1", "1")
                If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　個人事業損益計算書"

                Else
                    Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　消費損益計算書"
                End If


                Me.CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd")
                Me.CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text
                NowPages = NowPages + 1
                'ページ番号設定
                Me.CellReport1.Cell("**page").Value = NowPages & "/" & EndPages & "ページ"
                PageCnt = 0
            End If
            If i <= cntPL1 - 1 Then
                Me.CellReport1.Cell("**item", 0, PageCnt).Value = mainFrm.ucPL1(1, i).Value

                Me.CellReport1.Cell("**yosan", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**yosan", 0, PageCnt).Attr.HorizontalAlignment = AdvanceSoftware.VBReport8.HorizontalAlignment.xlDistributed
                Me.CellReport1.Cell("**yosan", 0, PageCnt).Value = mainFrm.ucPL1(2, i).Value

                Me.CellReport1.Cell("**jisseki", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"

                Me.CellReport1.Cell("**jisseki", 0, PageCnt).Value = mainFrm.ucPL1(3, i).Value

                Me.CellReport1.Cell("**sagaku", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sagaku", 0, PageCnt).Value = mainFrm.ucPL1(4, i).Value

                Me.CellReport1.Cell("**sumyosan", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumyosan", 0, PageCnt).Value = mainFrm.ucPL1(5, i).Value

                Me.CellReport1.Cell("**sumjisseki", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumjisseki", 0, PageCnt).Value = mainFrm.ucPL1(6, i).Value

                Me.CellReport1.Cell("**sumsagaku", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumsagaku", 0, PageCnt).Value = mainFrm.ucPL1(7, i).Value
                Me.CellReport1.Cell("B" + CType(PageCnt + 4, String) + ":" + "H" + CType(PageCnt + 4, String)).Attr.LineBottom(AdvanceSoftware.VBReport8.BorderStyle.Thin, xlColor.Black)
            End If
            PageCnt = PageCnt + 1
        Next

        ' The second profit-and-loss grid continues on the current page from the shared PageCnt.
        For i = 0 To cntPL2 - 1

            If PageCnt > MaxNum Then

                CellReport1.Page.End()

                CellReport1.Page.Start("Sheet1", "1")
                If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　個人事業損益計算書"

                Else
                    Me.CellReport1.Cell("**title").Value = "(" & Month_Str & "月)予算実績対照表" & "　消費損益計算書"
                End If

                Me.CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd")
                Me.CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text
                NowPages = NowPages + 1
                'ページ番号設定
                Me.CellReport1.Cell("**page").Value = NowPages & "/" & EndPages & "ページ"
                PageCnt = 0
            End If
            If i <= cntPL2 - 1 Then
                Me.CellReport1.Cell("**item", 0, PageCnt).Value = mainFrm.ucPL2(1, i).Value

                Me.CellReport1.Cell("**yosan", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**yosan", 0, PageCnt).Attr.HorizontalAlignment = AdvanceSoftware.VBReport8.HorizontalAlignment.xlDistributed
                Me.CellReport1.Cell("**yosan", 0, PageCnt).Value = mainFrm.ucPL2(2, i).Value

                Me.CellReport1.Cell("**jisseki", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"

                Me.CellReport1.Cell("**jisseki", 0, PageCnt).Value = mainFrm.ucPL2(3, i).Value

                Me.CellReport1.Cell("**sagaku", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sagaku", 0, PageCnt).Value = mainFrm.ucPL2(4, i).Value

                Me.CellReport1.Cell("**sumyosan", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumyosan", 0, PageCnt).Value = mainFrm.ucPL2(5, i).Value

                Me.CellReport1.Cell("**sumjisseki", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumjisseki", 0, PageCnt).Value = mainFrm.ucPL2(6, i).Value

                Me.CellReport1.Cell("**sumsagaku", 0, PageCnt).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sumsagaku", 0, PageCnt).Value = mainFrm.ucPL2(7, i).Value
                Me.CellReport1.Cell("B" + CType(PageCnt + 4, String) + ":" + "H" + CType(PageCnt + 4, String)).Attr.LineBottom(AdvanceSoftware.VBReport8.BorderStyle.Thin, xlColor.Black)
            End If
            PageCnt = PageCnt + 1
        Next

        ' Closes the final page. Report.End comes next, so the document is complete before it is
        ' assigned to the viewer.
        CellReport1.Page.End()

        'レポートを閉じる
        CellReport1.Report.End()
        '作成中レポートを設定
        ViewerControl1.Document = CellReport1.Document

    End Sub
End Class
