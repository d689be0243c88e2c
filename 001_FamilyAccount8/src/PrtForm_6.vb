' Fills the 科目明細.xlsx template with the rows of the caller's grid when the form loads, then shows
' the finished document in ViewerControl1. Each grid row becomes one report row with six printed
' columns, and a page holds fifty rows. The title, today's date and an "n/m" page label are
' written again at the top of every page. The caller form must be passed to the constructor first,
' because the load step reads that form's grid and title label.
Option Explicit On

Imports System.IO

Public Class PrtForm_6


    '呼び出し元のフォーム
    Dim mainFrm As frm科目日別明細

    ''' <summary>
    ''' Keeps the caller so the Load handler can read dgv1 and lblタイトル through this reference.
    ''' </summary>
    Sub New(ByVal afrm As frm科目日別明細)
        ' この呼び出しはデザイナーで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します !! 

        mainFrm = afrm

    End Sub

    Private Sub PrtForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim stDirectory As String

        Dim row_mei As Integer  'DGVの行数
        Dim p As Integer
        Dim cnt As Integer      'データ行のカウント

        Dim maxRow As Integer   '１ページ内の行最大数
        Dim Page_cnt As Integer  '総ページ数

        Dim pageNum As Integer  'ページカウンター


        ' The template is looked up under the program's folder, so Resources\科目明細.xlsx must be
        ' found there.
        stDirectory = Application.StartupPath

        CellReport1.FileName = stDirectory & "\Resources\科目明細.xlsx"

        CellReport1.Report.Start()
        CellReport1.Report.File()

        CellReport1.Page.Start("Sheet1", "1")

        CellReport1.Cell("**title").Value = mainFrm.lblタイトル.Text
        CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")

        row_mei = mainFrm.dgv1.RowCount
        cnt = 0                             'データ行のカウント
        maxRow = 49                         '１ページ内の行最大数
        p = mainFrm.dgv1.RowCount
        pageNum = 1                         'ページカウンター

        Page_cnt = 1
        If p <> 0 Then
            ' A page holds 50 rows because cnt runs from 0 to 49, so 120 grid rows give
            ' Ceiling(120 / 50) = 3 pages. An empty grid keeps Page_cnt at 1, which matches the
            ' single page that is still printed.
            Page_cnt = CInt(Math.Ceiling(CDbl(p) / CDbl(maxRow + 1)))
        End If


        CellReport1.Cell("**page").Value = CStr(pageNum) & "/" & CStr(Page_cnt) & "ページ"


        For i As Integer = 0 To p - 1
            ' Once 50 rows fill a page, that page is closed and a new one is opened. The header
            ' cells are written again and cnt goes back to 0, so rows restart at the top of the
            ' new page.
            If cnt > maxRow Then
                CellReport1.Page.End()                      'Page.Start～End で１ページ
                CellReport1.Page.Start("Sheet1", "1")
                CellReport1.Cell("**title").Value = mainFrm.lblタイトル.Text
                CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")
                pageNum = pageNum + 1
                CellReport1.Cell("**page").Value = CStr(pageNum) & "/" & CStr(Page_cnt) & "ページ"
                cnt = 0
            End If

            If i <= row_mei - 1 Then
                '日付
                CellReport1.Cell("**date", 0, cnt).Attr.Format = "YYYY/MM/DD"
                ' Grid columns 1 to 6 are copied to the report and column 0 is not printed. Each
                ' cell gets its format before its value.
                CellReport1.Cell("**date", 0, cnt).Value = mainFrm.dgv1.Item(1, i).Value
                '摘要
                CellReport1.Cell("**content", 0, cnt).Value = mainFrm.dgv1.Item(2, i).Value
                '相手科目
                CellReport1.Cell("**subject", 0, cnt).Value = mainFrm.dgv1.Item(3, i).Value
                '借方
                CellReport1.Cell("**left", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                ' The Chr(34) pieces put quotes around the currency sign and build a format with a
                ' positive section and a negative section, so 1234 and -1234 both show with
                ' thousands separators, the second with a leading minus.
                CellReport1.Cell("**left", 0, cnt).Value = mainFrm.dgv1.Item(4, i).Value
                '貸方
                CellReport1.Cell("**right", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                CellReport1.Cell("**right", 0, cnt).Value = mainFrm.dgv1.Item(5, i).Value
                '残高
                CellReport1.Cell("**balance", 0, cnt).Attr.Format = Chr(34) & "\" & Chr(34) & "#,##0;" & Chr(34) & "-\" & Chr(34) & "#,##0"
                CellReport1.Cell("**balance", 0, cnt).Value = mainFrm.dgv1.Item(6, i).Value

                ' Template data rows start at sheet row 4, so report row cnt maps to
                ' B(cnt+4):G(cnt+4). For example, cnt 0 puts a bottom border on B4:G4.
                CellReport1.Cell("B" & CStr(cnt + 4) & ":G" & CStr(cnt + 4)).Attr.LineBottom(&H1000000, 1879048200)
            End If

            cnt = cnt + 1
        Next

        ' Closes the last page, so an empty grid still produces one page that holds only the
        ' header.
        CellReport1.Page.End()

        CellReport1.Report.End()

        ' The document is handed to the viewer only after Report.End has finished it.
        ViewerControl1.Document = CellReport1.Document

    End Sub

End Class
