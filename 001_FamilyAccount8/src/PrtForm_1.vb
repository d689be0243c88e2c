' Builds a printable household statement from a spreadsheet template and shows it in the viewer:
' balance pages first, then profit-and-loss pages. The form passed to the constructor supplies
' four grids (UcBS1, UcBS2, UcPL1, UcPL2), the month list and the remark text. Each section pairs
' two grids side by side at fifty rows per page. Every page repeats the title, remark, date and
' page counter, and page numbers run on across both sections against a total computed before
' writing starts. The title names a month when one of the first twelve list entries is selected
' and reads as annual otherwise.
Option Compare Text
Imports AdvanceSoftware.VBReport8
Public Class PrtForm_1
    Dim mainFrm As frm家庭決算書

    Public Sub New(ByVal afrm As frm家庭決算書)
        Me.InitializeComponent()
        Me.mainFrm = afrm
    End Sub

    Private Sub PrtForm1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The template path depends on where the program file lies, not on the current working
        ' directory.
        Dim appDir As String = Application.StartupPath
        ''レポートファイルを開く
        Me.CellReport1.FileName = appDir + "\Resources\家庭決算書帳票.xlsx"

        ''レポート開始
        Me.CellReport1.Report.Start()
        Me.CellReport1.Report.File()
        ''ページ開始
        Me.CellReport1.Page.Start("Sheet1", "1")

        Dim str月次 As String
        ' Index 0 to 11 becomes month 1 to 12, so index 3 gives "4". No selection (-1), or any
        ' entry past the twelfth, leaves the string empty. The titles below then take the annual
        ' wording, because IsNumeric fails on it.
        If mainFrm.ListBox1.SelectedIndex.ToString > 11 Or mainFrm.ListBox1.SelectedIndex.ToString = -1 Then
            str月次 = ""
        Else
            str月次 = mainFrm.ListBox1.SelectedIndex.ToString + 1
        End If

        ' Four title variants come from the edition setting combined with whether a month was
        ' chosen. The same choice is rebuilt on each new page, since each page starts from Sheet1
        ' again.
        If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
            If IsNumeric(str月次) Then
                Me.CellReport1.Cell("**title").Value = "月次事業用家庭決算書(" & str月次 & "月)個人事業貸借対照表"
            Else
                Me.CellReport1.Cell("**title").Value = "年次事業用家庭決算書・個人事業貸借対照表"
            End If
        Else
            If IsNumeric(str月次) Then
                Me.CellReport1.Cell("**title").Value = "月次家庭決算書(" & str月次 & "月)財産対照表"
            Else
                Me.CellReport1.Cell("**title").Value = "年次家庭決算書・財産対照表"
            End If
        End If

        ' The remark comes from the form's text box and, like the title, is written again on every
        ' page.
        Me.CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text
        Me.CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")

        '行数カウント
        Dim row_bs1 As Integer = mainFrm.UcBS1.RowCount
        Dim row_bs2 As Integer = mainFrm.UcBS2.RowCount
        Dim row_pl1 As Integer = mainFrm.UcPL1.RowCount
        Dim row_pl2 As Integer = mainFrm.UcPL2.RowCount
        Dim maxrow_bs As Integer
        Dim maxrow_pl As Integer
        Dim row As Integer = 0
        Dim page_no As Integer = 1
        Dim page_bs As Integer
        Dim page_pl As Integer
        Dim page_all As Integer

        Dim page_rows As Integer = 49

        If row_bs1 > row_bs2 Then
            maxrow_bs = row_bs1
        Else
            maxrow_bs = row_bs2
        End If
        If row_pl1 > row_pl2 Then
            maxrow_pl = row_pl1
        Else
            maxrow_pl = row_pl2
        End If
        ' Each section is paged on its own at 50 rows per page, at least one page each. For
        ' example, 30 balance rows and 70 income rows give 1 + 2 = 3 pages.
        page_bs = Math.Max(1, Math.Ceiling(maxrow_bs / (page_rows + 1)))
        page_pl = Math.Max(1, Math.Ceiling(maxrow_pl / (page_rows + 1)))

        ' The total is fixed before any page is written, so in that example the counter reads 1/3,
        ' 2/3 and 3/3 across both sections.
        page_all = page_bs + page_pl

        Me.CellReport1.Cell("**page").Value = page_no & "/" & page_all & "ページ"

        ' In the balance section, row i of UcBS1 goes to the left block and row i of UcBS2 to the
        ' right block, for as many rows as the longer grid has.
        For i As Integer = 0 To maxrow_bs - 1
            ''一行目
            If row > page_rows Then
                ''ページの終わり
                Me.CellReport1.Page.End()
                ''ページの始まり
                Me.CellReport1.Page.Start("Sheet1", "1")

                If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    If IsNumeric(str月次) Then
                        Me.CellReport1.Cell("**title").Value = "月次事業用家庭決算書(" & str月次 & "月)個人事業貸借対照表"
                    Else
                        Me.CellReport1.Cell("**title").Value = "年次事業用家庭決算書・個人事業貸借対照表"
                    End If
                Else
                    If IsNumeric(str月次) Then
                        Me.CellReport1.Cell("**title").Value = "月次家庭決算書(" & str月次 & "月)財産対照表"
                    Else
                        Me.CellReport1.Cell("**title").Value = "年次家庭決算書・財産対照表"
                    End If
                End If
                Me.CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text
                Me.CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")
                page_no += 1
                ' page_no keeps counting from the previous page, while page_all stays the same for
                ' both sections.
                Me.CellReport1.Cell("**page").Value = page_no & "/" & page_all & "ページ"
                row = 0
            End If
            If i <= row_bs1 - 1 Then
                ' Grid columns are read by name here, so the grids must have columns with exactly
                ' these names.
                Me.CellReport1.Cell("**item1", 0, row).Value = mainFrm.UcBS1("科目1", i).Value
                Me.CellReport1.Cell("**total1", 0, row).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**total1", 0, row).Value = mainFrm.UcBS1("金額1", i).Value
                ' The running-total cell is blanked for balance rows; only the profit-and-loss
                ' section fills it.
                Me.CellReport1.Cell("**sum1", 0, row).Value = ""
                ' Sheet rows are addressed directly, with data row 0 on sheet row 4, so this
                ' offset must match where the template's data rows begin.
                Me.CellReport1.Cell("B" & row + 4 & ":" & "D" & row + 4).Attr.LineBottom(BorderStyle.Thin)
            End If
            If i <= row_bs2 - 1 Then
                Me.CellReport1.Cell("**item2", 0, row).Value = mainFrm.UcBS2("科目2", i).Value
                Me.CellReport1.Cell("**total2", 0, row).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**total2", 0, row).Value = mainFrm.UcBS2("金額2", i).Value
                Me.CellReport1.Cell("**sum2", 0, row).Value = ""
                Me.CellReport1.Cell("E" & row + 4 & ":" & "G" & row + 4).Attr.LineBottom(BorderStyle.Thin)
            End If
            row += 1
        Next

        ''ページの終わり
        Me.CellReport1.Page.End()

        ''ページの始まり
        Me.CellReport1.Page.Start("Sheet1", "1")

        ' The profit-and-loss section always opens a fresh page, even if the balance section left
        ' room on its last one. That is why page_pl is counted separately and added to the total.
        If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
            If IsNumeric(str月次) Then
                Me.CellReport1.Cell("**title").Value = "月次事業用家庭決算書(" & str月次 & "月)個人事業損益計算書"
            Else
                Me.CellReport1.Cell("**title").Value = "年次事業用家庭決算書・個人事業損益計算書"
            End If
        Else
            If IsNumeric(str月次) Then
                Me.CellReport1.Cell("**title").Value = "月次家庭決算書(" & str月次 & "月)消費損益計算書"
            Else
                Me.CellReport1.Cell("**title").Value = "年次家庭決算書・消費損益計算書"
            End If
        End If

        Me.CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text
        Me.CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")
        page_no += 1
        Me.CellReport1.Cell("**page").Value = page_no & "/" & page_all & "ページ"
        ' Resetting row restarts the 50-row count for the first page of this section.
        row = 0

        ' This loop mirrors the balance loop, but it also fills the cumulative column on each side
        ' from the 累計 columns.
        For i As Integer = 0 To maxrow_pl - 1
            ''一行目
            If row > page_rows Then
                ''ページの終わり
                Me.CellReport1.Page.End()
                ''ページの始まり
                Me.CellReport1.Page.Start("Sheet1", "1")
                If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    If IsNumeric(str月次) Then
                        Me.CellReport1.Cell("**title").Value = "月次事業用家庭決算書(" & str月次 & "月)個人事業損益計算書"
                    Else
                        Me.CellReport1.Cell("**title").Value = "年次事業用家庭決算書・個人事業損益計算書"
                    End If
                Else
                    If IsNumeric(str月次) Then
                        Me.CellReport1.Cell("**title").Value = "月次家庭決算書(" & str月次 & "月)消費損益計算書"
                    Else
                        Me.CellReport1.Cell("**title").Value = "年次家庭決算書・消費損益計算書"
                    End If
                End If

                Me.CellReport1.Cell("**remark").Value = mainFrm.txt思い出.Text
                Me.CellReport1.Cell("**today").Value = DateTime.Now.ToString("yyyy/MM/dd")
                page_no += 1
                Me.CellReport1.Cell("**page").Value = page_no & "/" & page_all & "ページ"
                row = 0
            End If
            If i <= row_pl1 - 1 Then
                Me.CellReport1.Cell("**item1", 0, row).Value = mainFrm.UcPL1("科目3", i).Value
                Me.CellReport1.Cell("**total1", 0, row).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**total1", 0, row).Value = mainFrm.UcPL1("金額3", i).Value
                ' The number format is set before the value on each cell, the same order used for
                ' the amount cells.
                Me.CellReport1.Cell("**sum1", 0, row).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sum1", 0, row).Value = mainFrm.UcPL1("累計3", i).Value
                Me.CellReport1.Cell("B" & row + 4 & ":" & "D" & row + 4).Attr.LineBottom(BorderStyle.Thin)
            End If
            If i <= row_pl2 - 1 Then
                Me.CellReport1.Cell("**item2", 0, row).Value = mainFrm.UcPL2("科目4", i).Value
                Me.CellReport1.Cell("**total2", 0, row).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**total2", 0, row).Value = mainFrm.UcPL2("金額4", i).Value
                Me.CellReport1.Cell("**sum2", 0, row).Attr.Format = """\""#,##0;""-\""#,##0"
                Me.CellReport1.Cell("**sum2", 0, row).Value = mainFrm.UcPL2("累計4", i).Value
                Me.CellReport1.Cell("E" & row + 4 & ":" & "G" & row + 4).Attr.LineBottom(BorderStyle.Thin)
            End If
            row += 1
        Next

        ''ページの終わり
        Me.CellReport1.Page.End()
        ''レポートの終わり
        Me.CellReport1.Report.End()

        ' Assigned only after Report.End, so the viewer receives the complete document with both
        ' sections.
        Me.ViewerControl1.Document = Me.CellReport1.Document

    End Sub
End Class
