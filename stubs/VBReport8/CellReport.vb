' Stand-in for AdvanceSoftware VB-Report 8 (an Excel-template report engine), which can't be had.
' It holds only the types, members and enum values that PrtForm_0…8 use. No template is read:
' each page keeps the cells the report writes, by template marker ("**title", with the row offset)
' or by range ("B4:D4"), with the values as given (DBNull and Nothing included), and ViewerControl
' (ViewerControl.vb) shows them as plain text. Formats and lines are kept but not drawn.
Imports System.ComponentModel

Namespace Global.AdvanceSoftware.VBReport8

    ' The literal calls LineBottom(&H1000000, 1879048200) (PrtForm_6, PrtForm_7) mean Thin, Black.
    Public Enum BorderStyle
        Thin = &H1000000
    End Enum

    Public Enum xlColor
        Black = &H70000008
        Light10 = &H70000018
    End Enum

    Public Enum HorizontalAlignment
        xlDistributed = 8
    End Enum

    Public Enum ReportFrame
        None = 0
        Standard = 1
    End Enum

    ''' <summary>
    ''' 帳票。Report.Start で新しい文書を始め、Page.Start ごとに1ページを加える。
    ''' </summary>
    Public Class CellReport
        Inherits Component

        Public Property TemporaryPath As String
        ''' <summary>テンプレートのパス（保持するだけで読まない）</summary>
        Public Property FileName As String
        Public ReadOnly Property Page As PageControl
        Public ReadOnly Property Report As ReportControl
        Public ReadOnly Property Document As New ReportDocument
        Friend 現在ページ As ReportPage

        Public Sub New(ByVal container As IContainer)
            container.Add(Me)
            Page = New PageControl(Me)
            Report = New ReportControl(Me)
        End Sub

        ''' <summary>現在のページのセル（マーカー "**xxx" と行オフセット y、または範囲 "B4:D4"）</summary>
        Public Function Cell(ByVal name As String) As ReportCell
            Return 現在ページ.Cell(name, 0, 0, False)
        End Function

        Public Function Cell(ByVal name As String, ByVal x As Integer, ByVal y As Integer) As ReportCell
            Return 現在ページ.Cell(name, x, y, True)
        End Function
    End Class

    Public Class ReportControl
        Private ReadOnly 帳票 As CellReport

        Friend Sub New(ByVal report As CellReport)
            帳票 = report
        End Sub

        Public Sub Start()
            帳票.Document.Pages.Clear()
        End Sub

        ''' <summary>本来はテンプレートを開く。ここでは何もしない。</summary>
        Public Sub File()
        End Sub

        Public Sub [End]()
        End Sub
    End Class

    Public Class PageControl
        Private ReadOnly 帳票 As CellReport

        Friend Sub New(ByVal report As CellReport)
            帳票 = report
        End Sub

        Public Sub Start(ByVal sheetName As String, ByVal pageName As String)
            帳票.現在ページ = New ReportPage With {.SheetName = sheetName, .PageName = pageName}
            帳票.Document.Pages.Add(帳票.現在ページ)
        End Sub

        Public Sub [End]()
        End Sub
    End Class

    Public Class ReportDocument
        Public ReadOnly Pages As New List(Of ReportPage)
    End Class

    Public Class ReportPage
        Public SheetName As String
        Public PageName As String
        ''' <summary>書かれた順のセル</summary>
        Public ReadOnly Cells As New List(Of ReportCell)

        Friend Function Cell(ByVal name As String, ByVal x As Integer, ByVal y As Integer, ByVal offset As Boolean) As ReportCell
            Dim c As ReportCell = Cells.Find(Function(k) k.Name = name AndAlso k.X = x AndAlso k.Y = y)
            If c Is Nothing Then
                c = New ReportCell With {.Name = name, .X = x, .Y = y, .Offset = offset}
                Cells.Add(c)
            End If
            Return c
        End Function
    End Class

    Public Class ReportCell
        Public Name As String
        Public X As Integer
        Public Y As Integer
        ''' <summary>Cell(name, x, y) で書かれた（明細行のセル）</summary>
        Public Offset As Boolean
        ''' <summary>Value が一度でも代入された</summary>
        Public HasValue As Boolean
        Public ReadOnly Attr As New CellAttr
        Private _Value As Object

        Public Property Value As Object
            Get
                Return _Value
            End Get
            Set(ByVal v As Object)
                _Value = v
                HasValue = True
            End Set
        End Property
    End Class

    Public Class CellAttr
        Public Property Format As String
        Public Property HorizontalAlignment As HorizontalAlignment
        Public Property MergeCells As Boolean
        ' The viewer lists values as plain text, so the borders the report draws are not kept.
        Public Sub LineBottom(ByVal style As BorderStyle, Optional ByVal color As xlColor = xlColor.Black)
        End Sub

        Public Sub LineTop(ByVal style As BorderStyle, ByVal color As xlColor)
        End Sub

        Public Sub LineLeft(ByVal style As BorderStyle, ByVal color As xlColor)
        End Sub

        Public Sub LineRight(ByVal style As BorderStyle, ByVal color As xlColor)
        End Sub
    End Class

End Namespace
