' Builds a paged journal report from an Excel layout and shows it in ViewerControl1 when the form
' loads. The constructor stores the month. The load handler writes the title, today's date and a
' page counter, then queries Q_仕訳日計表 through cn for the current user and base year. It writes 59
' rows per page, repeating the header on each new page, and closes the report before handing its
' document to the viewer. Errors during the query or while filling the report are shown in a
' message box.
Imports System.Data.OleDb
Public Class PrtForm_8
    Dim mainFrm As frm仕訳日計表
    ''' <summary>
    ''' A value of 1 to 12 restricts the query to that calendar month of 伝票日付; 13 selects every row
    ''' the query returns.
    ''' </summary>
    Dim _month As Integer

    Private Const CNS_STANDARD As String = "STANDARD"   '標準
    Private Const CNS_FAMILY As String = "FAMILY"       '家庭
    Private Const CNS_PRIVATE As String = "PRIVATE"     '個人
    Private Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"     '個人事業主

    Public Sub New(ByVal afrm As frm仕訳日計表, ByVal month As Integer)

        ' この呼び出しは、フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        mainFrm = afrm
        _month = month
    End Sub

    Private Sub PrtForm1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        'レイアウトファイルを読み込みます。
        Dim dir As String = System.Windows.Forms.Application.StartupPath
        ' The path is resolved against the application's startup folder, so the layout must sit
        ' under Resources there.
        CellReport1.FileName = dir + "\Resources\仕訳日計表.xlsx"

        'レポートを開始する
        CellReport1.Report.Start()
        CellReport1.Report.File()
        'シートを開始する
        CellReport1.Page.Start("Sheet1", "1")

        'タイトルを印字します。
        CellReport1.Cell("**title").Value = "仕訳日計表"  'タイトル
        CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd") 'システム日付

        'ページ制御
        Dim lastpageno As Integer = 58
        Dim pagerow As Integer = 0
        Dim page As Integer = 1

        Try
            'データの取得
            Dim cmd1 As OleDbCommand
            ' OleDb binds parameters by position, not by name, so the order in which they are
            ' added must match the order the statement expects them in.
            If _month = 13 Then
                cmd1 = New OleDbCommand("SELECT * FROM Q_仕訳日計表 ", cn)
                cmd1.Parameters.Add("@ユーザID", OleDbType.Integer)
                cmd1.Parameters.Add("@年", OleDbType.Integer)

                cmd1.Parameters("@ユーザID").Value = frmMDIParent.giUserID
                cmd1.Parameters("@年").Value = My.Settings.STR_KIJYUN_NEN
            Else
                cmd1 = New OleDbCommand("SELECT * FROM Q_仕訳日計表 WHERE MONTH(伝票日付)=@月 ", cn)

                cmd1.Parameters.Add("@ユーザID", OleDbType.Integer)
                cmd1.Parameters.Add("@年", OleDbType.Integer)
                cmd1.Parameters.Add("@月", OleDbType.Integer)

                cmd1.Parameters("@ユーザID").Value = frmMDIParent.giUserID
                cmd1.Parameters("@年").Value = My.Settings.STR_KIJYUN_NEN
                cmd1.Parameters("@月").Value = _month
            End If

            Dim da1 As New OleDbDataAdapter(cmd1)
            Dim dt1 As New DataTable
            da1.Fill(dt1)
            '合計ページ数
            Dim pagemax As Integer = Math.Max(1, Math.Ceiling(dt1.Rows.Count / (lastpageno + 1)))
            CellReport1.Cell("**page").Value = page & "/" & pagemax & "ページ"
            For r As Integer = 0 To dt1.Rows.Count - 1
                'ページの変わり目を検知して新しいページを開始する
                If pagerow > lastpageno Then
                    CellReport1.Page.End()
                    CellReport1.Page.Start("Sheet1", "1")
                    'タイトルを印字します。
                    CellReport1.Cell("**title").Value = "仕訳日計表"  'タイトル
                    CellReport1.Cell("**today").Value = Date.Now.ToString("yyyy/MM/dd") 'システム日付
                    page += 1
                    CellReport1.Cell("**page").Value = page & "/" & pagemax & "ページ"
                    pagerow = 0
                End If

                If r <= dt1.Rows.Count - 1 Then

                    CellReport1.Cell("**item1", 0, pagerow).Value = Format(dt1.Rows(r).Item(0), "MM/dd") '日付
                    CellReport1.Cell("**item2", 0, pagerow).Value = dt1.Rows(r).Item(2) '科目名
                    CellReport1.Cell("**item3", 0, pagerow).Value = dt1.Rows(r).Item(4) '摘要
                    CellReport1.Cell("**item4", 0, pagerow).Value = dt1.Rows(r).Item(5) '金額
                    CellReport1.Cell("**item4", 0, pagerow).Attr.Format = """\""#,##0;""-\""#,##0"  'フォーマット
                    CellReport1.Cell("**item5", 0, pagerow).Value = dt1.Rows(r).Item(6) '相手科目
                End If
                pagerow += 1
            Next
            'シートを閉じる
            CellReport1.Page.End()
            'レポートを閉じる
            CellReport1.Report.End()

            ViewerControl1.Document = CellReport1.Document
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

End Class
