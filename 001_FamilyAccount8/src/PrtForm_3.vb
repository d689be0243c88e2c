' Fills a spreadsheet template with two grids from the owning form, side by side, and shows the
' result in the viewer when the form loads. The constructor keeps the form reference that the Load
' handler reads. The handler opens the template and writes the header cells. It then walks rows up
' to the longer grid's count, closing the sheet and starting it again every 50 rows. Because of
' Option Compare Text, the version-setting checks ignore letter case.
Option Compare Text

Imports System

Public Class PrtForm_3
    ''' <summary>
    ''' Set once by the constructor. The Load handler reads UcBS1 and UcBS2 through it, so the form
    ''' must be built with an owner before it is shown.
    ''' </summary>
    Dim mainFrm As frm年の終わりに

    Public Sub New(ByVal afrm As frm年の終わりに)
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.mainFrm = afrm
    End Sub
    Private Sub PrtForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Dim straAppDir As String
        ' The template is looked up under the program's folder, whatever the current working
        ' directory is.
        straAppDir = System.Windows.Forms.Application.StartupPath

        CellReport1.FileName = straAppDir + "\Resources\ファースト帳票.xlsx"

        Dim intRC As Integer
        Dim intCC As Integer
        Dim intMaxRC As Integer
        Dim intMaxCC As Integer
        Dim intIR As Integer
        ' Starts at 0 by default and is the row within the current page; it resets on each new
        ' page, while intIR counts rows across the whole report.
        Dim intIC As Integer
        Dim intMaxR As Integer
        Dim intMaxC As Integer
        Dim intPageNo As Integer
        Dim intPage As Integer

        ' Report.Start, Report.File and Page.Start must run before any Cell call.
        CellReport1.Report.Start()
        CellReport1.Report.File()

        CellReport1.Page.Start("Sheet1", "1")

        If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
            '個人事業主版
            CellReport1.Cell("**title").Value = "来年度の個人事業貸借対照表"
        Else
            CellReport1.Cell("**title").Value = "来年度の財産対照表"
        End If
        CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")

        'より多いほうの行数を採る
        intRC = mainFrm.UcBS1.RowCount
        intCC = mainFrm.UcBS2.RowCount

        ' Last row index allowed on a page, so each page holds 50 rows (0 to 49).
        intMaxR = 49
        intMaxC = 0
        intPageNo = 1

        If intRC > intCC Then
            intMaxRC = intRC
        Else
            intMaxRC = intCC
        End If

        '合計のページ数
        intPage = Math.Max(1, Math.Ceiling(intMaxRC / (intMaxR + 1)))

        ' The total uses 50 rows per page with a minimum of one: 120 rows gives Ceiling(2.4) = 3,
        ' and two empty grids still give 1/1 with a blank page.
        CellReport1.Cell("**page").Value = intPageNo & "/" & intPage & "ページ"

        ' A shorter grid leaves its side blank for the remaining rows; with 30 and 70 rows, rows
        ' 30 to 69 fill only the longer grid's columns.
        For intIR = 0 To intMaxRC - 1

            '１ページの行数を越えた場合、改ページする
            If intIC > intMaxR Then
                ' The in-page index reaches 50 after a full page, so with 120 rows new pages begin
                ' at intIR 50 and 100.
                CellReport1.Page.[End]()

                CellReport1.Page.Start("Sheet1", "1")

                If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    'タイトル行
                    CellReport1.Cell("**title").Value = "来年度の個人事業貸借対照表"
                Else
                    'タイトル行
                    CellReport1.Cell("**title").Value = "来年度の財産対照表"
                End If
                CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")

                intPageNo = intPageNo + 1
                CellReport1.Cell("**page").Value = intPageNo & "/" & intPage & "ページ"

                intIC = 0
            End If

            '項目を設定
            If intIR <= intRC - 1 Then
                ' UcBS1 fills the right-hand block (item2/total2, columns E to G) and UcBS2 the
                ' left (B to D); grid column 0 is the label and column 1 the amount.
                CellReport1.Cell("**item2", 0, intIC).Value = mainFrm.UcBS1.Item(0, intIR).Value
                CellReport1.Cell("**total2", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                CellReport1.Cell("**total2", 0, intIC).Value = mainFrm.UcBS1.Item(1, intIR).Value
                CellReport1.Cell("**sum2", 0, intIC).Value = ""
                ' Data row 0 sits on sheet row 4, so the underline goes on row intIC + 4.
                CellReport1.Cell("E" & intIC + 4 & ":G" & intIC + 4).Attr.LineBottom(AdvanceSoftware.VBReport8.BorderStyle.Thin, AdvanceSoftware.VBReport8.xlColor.Black)
            End If

            If intIR <= intCC - 1 Then
                CellReport1.Cell("**item1", 0, intIC).Value = mainFrm.UcBS2.Item(0, intIR).Value
                CellReport1.Cell("**total1", 0, intIC).Attr.Format = """\""#,##0;""-\""#,##0"
                CellReport1.Cell("**total1", 0, intIC).Value = mainFrm.UcBS2.Item(1, intIR).Value
                CellReport1.Cell("**sum1", 0, intIC).Value = ""
                CellReport1.Cell("B" & intIC + 4 & ":D" & intIC + 4).Attr.LineBottom(AdvanceSoftware.VBReport8.BorderStyle.Thin, AdvanceSoftware.VBReport8.xlColor.Black)
            End If

            intIC = intIC + 1

        Next

        CellReport1.Page.[End]()

        CellReport1.Report.[End]()

        ' The document is handed to the viewer only after both Page.End and Report.End.
        ViewerControl1.Document = CellReport1.Document

    End Sub
End Class
