' Stand-in for the VB-Report 8 viewer (AdvanceSoftware.VBReport8.ViewerControl), which can't be had.
' It shows the document's pages and the cells written on them as plain text, one line per header
' cell and one line per row offset, so a preview shows what the report computed. The designers set
' Enabled = False; the text stays scrollable so that every page can be read.
Namespace Global.AdvanceSoftware.VBReport8

    Public Class ViewerControl
        Inherits UserControl

        Private ReadOnly 表示欄 As New TextBox With {.Multiline = True, .ReadOnly = True, .WordWrap = False,
            .ScrollBars = ScrollBars.Both, .Dock = DockStyle.Fill, .BackColor = Color.White, .TabStop = False}
        Private _Document As ReportDocument

        Public Property ShowReportFrame As ReportFrame
        Public Shadows Property Enabled As Boolean = True

        Public Sub New()
            Controls.Add(表示欄)
        End Sub

        Public Property Document As ReportDocument
            Get
                Return _Document
            End Get
            Set(ByVal value As ReportDocument)
                _Document = value
                Dim sb As New System.Text.StringBuilder
                For p As Integer = 0 To value.Pages.Count - 1
                    Dim pg As ReportPage = value.Pages(p)
                    sb.AppendLine(String.Format("==== {0}/{1} {2} ({3}) ====", p + 1, value.Pages.Count, pg.SheetName, pg.PageName))
                    For Each c As ReportCell In pg.Cells.FindAll(Function(k) k.HasValue AndAlso Not k.Offset)
                        sb.AppendLine(c.Name & " = " & 表示値(c.Value))
                    Next
                    Dim 行 = pg.Cells.FindAll(Function(k) k.HasValue AndAlso k.Offset)
                    For Each y As Integer In 行.Select(Function(k) k.Y).Distinct().OrderBy(Function(k) k)
                        sb.AppendLine("[+" & y & "] " & String.Join(" | ", 行.Where(Function(k) k.Y = y).Select(Function(k) k.Name & " = " & 表示値(k.Value))))
                    Next
                    sb.AppendLine()
                Next
                表示欄.Text = sb.ToString
            End Set
        End Property

        Private Shared Function 表示値(ByVal v As Object) As String
            If v Is Nothing Then Return "(Nothing)"
            If TypeOf v Is DBNull Then Return "(DBNull)"
            Return v.ToString
        End Function
    End Class

End Namespace
