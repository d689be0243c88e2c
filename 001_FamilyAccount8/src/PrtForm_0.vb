' Builds a printable opening balance report from a spreadsheet template and shows it in this
' form's viewer. The form passed to the constructor supplies two grids, UcBS1 and UcBS2. On load
' their rows are written side by side, row i of each going into the left (B to D) and right (E to
' G) column blocks. Rows run fifty to a page, and each new page refills the title, date and page
' counter. The report is started before the first page and ended after the last, and only then
' handed to the viewer.
Option Compare Text
Imports AdvanceSoftware.VBReport8
Public Class PrtForm_0
    ''' <summary>
    ''' Load reads this form's grids, so it has to be set through the constructor before the form is
    ''' shown.
    ''' </summary>
    Dim mainFrm As frm初期設定_BSPL

    Public Sub New(ByVal afrm As frm初期設定_BSPL)
        Me.InitializeComponent()
        Me.mainFrm = afrm
    End Sub

    Private Sub PrtForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The template is looked up under Resources below the application's startup directory.
        Dim appDir As String = System.Windows.Forms.Application.StartupPath
        ''レポートファイルを開く
        Me.CellReport1.FileName = appDir + "\Resources\ファースト帳票.xlsx"

        ''レポート開始
        Me.CellReport1.Report.Start()
        Me.CellReport1.Report.File()
        ''ページ開始
        Me.CellReport1.Page.Start("Sheet1", "1")

        ' The title wording depends on the edition setting. The same choice is made again for
        ' every later page, because each page starts anew from Sheet1 and its placeholders must be
        ' filled again.
        If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
            Me.CellReport1.Cell("**title").Value = "初期設定　個人事業貸借対照表"
        Else
            Me.CellReport1.Cell("**title").Value = "初期設定　財産対照表"
        End If

        Me.CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")

        '行数カウント
        Dim row_bs1 As Integer = mainFrm.UcBS1.RowCount
        Dim row_bs2 As Integer = mainFrm.UcBS2.RowCount
        Dim maxrow As Integer
        Dim row As Integer = 0
        Dim page_no As Integer = 1
        Dim page As Integer

        ' A page break happens only once row goes past 49, so each page holds 50 rows, numbered 0
        ' to 49.
        Dim page_rows As Integer = 49

        If row_bs1 > row_bs2 Then
            maxrow = row_bs1
        Else
            maxrow = row_bs2
        End If
        ' The page count is the row count divided by 50, rounded up and never below 1. For
        ' example, 120 rows give 2.4, so 3 pages, and two empty grids still give one page.
        page = Math.Max(1, Math.Ceiling(maxrow / (page_rows + 1)))

        Me.CellReport1.Cell("**page").Value = page_no & "/" & page & "ページ"

        ' Both grids are walked to the length of the longer one. The shorter side simply stops
        ' writing once its rows run out.
        For i As Integer = 0 To maxrow - 1
            ''一行目
            If row > page_rows Then
                ''ページの終わり
                Me.CellReport1.Page.End()
                ''ページの始まり
                Me.CellReport1.Page.Start("Sheet1", "1")
                If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    Me.CellReport1.Cell("**title").Value = "初期設定　個人事業貸借対照表"
                Else
                    Me.CellReport1.Cell("**title").Value = "初期設定　財産対照表"
                End If
                Me.CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")
                page_no += 1
                Me.CellReport1.Cell("**page").Value = page_no & "/" & page & "ページ"
                row = 0
            End If
            If i <= row_bs1 - 1 Then
                Me.CellReport1.Cell("**item1", 0, row).Value = mainFrm.UcBS1(0, i).Value
                Me.CellReport1.Cell("**total1", 0, row).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**total1", 0, row).Value = mainFrm.UcBS1(1, i).Value
                Me.CellReport1.Cell("**sum1", 0, row).Value = ""
                ' The border range is addressed by sheet position, so data row 0 lands on sheet
                ' row 4. This offset has to match where the template holds the **item1 row.
                Me.CellReport1.Cell("B" & row + 4 & ":" & "D" & row + 4).Attr.LineBottom(BorderStyle.Thin)
            End If
            If i <= row_bs2 - 1 Then
                Me.CellReport1.Cell("**item2", 0, row).Value = mainFrm.UcBS2(0, i).Value
                Me.CellReport1.Cell("**total2", 0, row).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**total2", 0, row).Value = mainFrm.UcBS2(1, i).Value
                Me.CellReport1.Cell("**sum2", 0, row).Value = ""
                Me.CellReport1.Cell("E" & row + 4 & ":" & "G" & row + 4).Attr.LineBottom(BorderStyle.Thin)
            End If
            row += 1
        Next

        ''ページの終わり
        Me.CellReport1.Page.End()
        ''レポートの終わり
        Me.CellReport1.Report.End()

        ' Assigned only after Report.End, so the viewer receives the finished document.
        Me.ViewerControl1.Document = Me.CellReport1.Document

    End Sub
End Class
