' Works like ucBS on its own grid. The last entered cell is recorded, a right-click in the 予算
' column opens ContextMenuStrip1 when YosanVisible is true, and the menu item copies that row's
' ID, name and budget into the public fields before raising OnClickEdit. Its formatting handler
' applies the same row styles and also tints the column 0 cell of the two sales lines.
Option Compare Text
Imports System.Windows.Forms

Public Class ucPL
    Inherits DataGridView
    Public 選択科目ID As Integer = -1
    Public 予算額 As Integer = 0
    Public 科目名 As String
    Dim theCellImHoveringOver As DataGridViewCellEventArgs
    Dim _YosanVisible As Boolean = False

    Private Sub DataGridView1_CellMouseDown(sender As Object, e As DataGridViewCellMouseEventArgs) Handles MyBase.CellMouseDown
        ' Only right clicks on a data row in the 予算 column open the menu; the row is selected
        ' first so the menu's target is visible.
        If e.Button = Windows.Forms.MouseButtons.Right And e.RowIndex > -1 And Columns(e.ColumnIndex).HeaderText = "予算" Then
            Rows(e.RowIndex).Selected = True
            ' CellContextMenuStripNeeded is raised only for a bound grid, and never under Mono, so the
            ' menu is shown here.
            If _YosanVisible Then ContextMenuStrip1.Show(Cursor.Position)
        End If
    End Sub

    Private Sub DataGridView1_CellMouseEnter(sender As Object, e As DataGridViewCellEventArgs) Handles MyBase.CellMouseEnter
        theCellImHoveringOver = e
    End Sub

    Private Sub DataGridView1_CellContextMenuStripNeeded(sender As Object, e As DataGridViewCellContextMenuStripNeededEventArgs) Handles MyBase.CellContextMenuStripNeeded
        If e.RowIndex > -1 AndAlso Columns(e.ColumnIndex).HeaderText = "予算" Then
            If _YosanVisible Then e.ContextMenuStrip = ContextMenuStrip1
        End If
    End Sub
    ''' <summary>
    ''' The row comes from theCellImHoveringOver, not from the selection, and because 予算額 is an
    ''' Integer the budget cell value is converted on assignment.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        '選択科目を配列から取出しキーをセットします
        選択科目ID = Rows(theCellImHoveringOver.RowIndex).Cells(0).Value '科目ID
        科目名 = Rows(theCellImHoveringOver.RowIndex).Cells(1).Value
        ' Columns 0 to 2 are read as ID, name and budget. A null budget sets 予算額 to 0.
        If Not IsDBNull(Rows(theCellImHoveringOver.RowIndex).Cells(2).Value) Then
            予算額 = Rows(theCellImHoveringOver.RowIndex).Cells(2).Value
        Else
            予算額 = 0
        End If

        RaiseEvent OnClickEdit(Me, e)
    End Sub

    Public Event OnClickEdit(sender As Object, e As EventArgs)

    Public Property YosanVisible() As Boolean
        Get
            Return _YosanVisible
        End Get
        Set(ByVal value As Boolean)
            _YosanVisible = value
        End Set
    End Property


    ''' <summary>
    ''' Styles apply to the whole row through DefaultCellStyle. When both text patterns match, the
    ''' wheat color set later replaces light gray. A column 2 value such as 3000 ends in "00" and
    ''' bolds the row.
    ''' </summary>
    Private Sub uc_CellFormatting(ByVal sender As Object, ByVal e As DataGridViewCellFormattingEventArgs) Handles Me.CellFormatting
        Dim dg As DataGridView = DirectCast(sender, DataGridView)

        If Not IsDBNull(e.Value) AndAlso e.Value Like "[[]*[]]" Then
            '列見出し
            dg.Rows(e.RowIndex).DefaultCellStyle.Font =
            New Font(dg.Font, FontStyle.Bold)
            dg.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.LightGray
        End If
        If Not IsDBNull(e.Value) AndAlso e.Value Like "　　　*" Then
            '中分類
            dg.Rows(e.RowIndex).DefaultCellStyle.Font =
            New Font(dg.Font, FontStyle.Bold)
            dg.Rows(e.RowIndex).DefaultCellStyle.BackColor = Color.Wheat
        End If
        If Not IsDBNull(dg.Item(2, e.RowIndex).Value) AndAlso Strings.Right(dg.Item(2, e.RowIndex).Value, 2) = "00" Then
            '小分類(合計金額部分)
            dg.Rows(e.RowIndex).DefaultCellStyle.Font =
            New Font(dg.Font, FontStyle.Bold)
        End If

        If Not IsDBNull(e.Value) AndAlso (dg.Item(0, e.RowIndex).Value = "　売上(税抜き)" Or dg.Item(0, e.RowIndex).Value = "　受取消費税") Then
            '売上及び売上消費税の取り込みカラーリング
            dg.Item(0, e.RowIndex).Style.BackColor = Color.LightGreen
        End If

        dg.ClearSelection()

    End Sub
End Class
