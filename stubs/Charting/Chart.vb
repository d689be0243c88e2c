' Stand-in for System.Windows.Forms.DataVisualization.Charting: under Mono 6.8 the real assembly throws
' NotImplementedException (BeginInit, ChartAreas.Add, Series.Add, DataBind), so the program does not
' reference it and compiles this in its place. It has only the members frm科目月別残高 uses, and draws
' each series' bound values (YValueMembers of the DataSource table) as plain bars, with the value
' above each bar and the custom labels of the first chart area under them.
Imports System.Collections.ObjectModel
Imports System.ComponentModel

Namespace Global.System.Windows.Forms.DataVisualization.Charting

    Public Enum SeriesChartType
        Column = 10
    End Enum

    Public Class Chart
        Inherits Control
        Implements ISupportInitialize

        Public ReadOnly Property ChartAreas As New List(Of ChartArea)
        Public ReadOnly Property Legends As New List(Of Legend)
        Public ReadOnly Property Series As New SeriesCollection
        ''' <summary>
        ''' Titles are plain strings here; the library keeps Title objects in a TitleCollection.
        ''' </summary>
        Public ReadOnly Property Titles As New List(Of String)
        Public Property DataSource As Object

        Public Sub New()
            BackColor = Color.White
            ResizeRedraw = True
            DoubleBuffered = True
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>各系列の YValueMembers 列の値を DataSource の表から読み込む</summary>
        Public Sub DataBind()
            ' Only a DataTable is accepted here (any other DataSource fails the cast), whereas the
            ' library's DataBind also binds other data sources such as DataView and IEnumerable
            ' collections.
            Dim dt As DataTable = DirectCast(DataSource, DataTable)
            For Each s As Series In Series
                s.値.Clear()
                For Each r As DataRow In dt.Rows
                    s.値.Add(If(IsDBNull(r(s.YValueMembers)), CType(Nothing, Double?), CDbl(r(s.YValueMembers))))
                Next
            Next
            Invalidate()
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            Dim g As Graphics = e.Graphics
            Dim y0 As Integer = 4
            For Each t As String In Titles
                g.DrawString(t, Font, Brushes.Black, 4, y0)
                y0 += Font.Height + 2
            Next
            If ChartAreas.Count = 0 Then Return
            Dim area As ChartArea = ChartAreas(0)
            g.DrawString(area.AxisY.Title & "    " & String.Join("  ", Series.Select(Function(s) "■" & s.Name)), Font, Brushes.Black, 4, y0)
            ' 描画域: 上は題名と凡例の下、下は目盛ラベルと X 軸題名の分をあける
            Dim rc As New Rectangle(40, y0 + Font.Height * 2, Width - 50, Height - y0 - Font.Height * 5)
            If rc.Width <= 0 OrElse rc.Height <= 0 Then Return
            Dim n As Integer = Math.Max(1, Series.Select(Function(s) s.値.Count).DefaultIfEmpty(0).Max())
            Dim vals = Series.SelectMany(Function(s) s.値).Where(Function(v) v.HasValue).Select(Function(v) v.Value).ToList()
            Dim top As Double = Math.Max(0, vals.DefaultIfEmpty(0).Max())
            Dim bottom As Double = Math.Min(0, vals.DefaultIfEmpty(0).Min())
            If top = bottom Then top = bottom + 1
            Dim slot As Double = rc.Width / n
            Dim yOf = Function(v As Double) CInt(rc.Bottom - (v - bottom) / (top - bottom) * rc.Height)
            g.DrawLine(Pens.Black, rc.Left, rc.Top, rc.Left, rc.Bottom)
            g.DrawLine(Pens.Black, rc.Left, yOf(0), rc.Right, yOf(0))
            ' Every series is drawn as SteelBlue columns whatever its ChartType, and neither grid
            ' is drawn, unlike the library, which draws each series' chart type with its palette
            ' and grid lines.
            For k As Integer = 0 To Series.Count - 1
                Dim s As Series = Series(k)
                Dim w As Double = slot * 0.7 / Series.Count
                For i As Integer = 0 To s.値.Count - 1
                    If Not s.値(i).HasValue Then Continue For
                    Dim x As Integer = CInt(rc.Left + slot * i + slot * 0.15 + w * k)
                    Dim ya As Integer = yOf(s.値(i).Value), yb As Integer = yOf(0)
                    g.FillRectangle(Brushes.SteelBlue, x, Math.Min(ya, yb), CInt(Math.Max(1, w)), Math.Abs(yb - ya))
                    ' Only a Label of exactly "#VALY" shows values; the library expands such
                    ' keywords anywhere in a label's text.
                    If s.Label = "#VALY" Then
                        Using b As New SolidBrush(s.LabelForeColor)
                            g.DrawString(s.値(i).Value.ToString, Font, b, x, Math.Min(ya, yb) - Font.Height)
                        End Using
                    End If
                Next
            Next
            ' 目盛ラベル: 点 i (1 から) は X = i。ラベルは From と To の中央に置く
            For Each c As CustomLabel In area.AxisX.CustomLabels
                Dim xc As Double = rc.Left + slot * ((c.FromPosition + c.ToPosition) / 2 - 0.5)
                Dim sz As SizeF = g.MeasureString(c.Text, Font)
                g.DrawString(c.Text, Font, Brushes.Black, CSng(xc - sz.Width / 2), rc.Bottom + 4)
            Next
            g.DrawString(area.AxisX.Title, Font, Brushes.Black, rc.Left + rc.Width \ 2, rc.Bottom + Font.Height + 8)
        End Sub
    End Class

    Public Class ChartArea
        Public Property Name As String
        Public ReadOnly Property AxisX As New Axis
        Public ReadOnly Property AxisY As New Axis
    End Class

    Public Class Axis
        Public Property Title As String
        Public ReadOnly Property CustomLabels As New CustomLabelsCollection
        Public ReadOnly Property MajorGrid As New Grid
        Public ReadOnly Property MinorGrid As New Grid
    End Class

    Public Class Grid
        Public Property Enabled As Boolean = True
    End Class

    Public Class CustomLabel
        Public Property FromPosition As Double
        Public Property ToPosition As Double
        Public Property Text As String
    End Class

    Public Class CustomLabelsCollection
        Inherits Collection(Of CustomLabel)

        Public Overloads Function Add(ByVal fromPosition As Double, ByVal toPosition As Double, ByVal text As String) As CustomLabel
            Dim c As New CustomLabel With {.FromPosition = fromPosition, .ToPosition = toPosition, .Text = text}
            Add(c)
            Return c
        End Function
    End Class

    Public Class Legend
        Public Property Name As String
    End Class

    Public Class Series
        Public Property Name As String
        Public Property ChartArea As String
        Public Property Legend As String
        Public Property ChartType As SeriesChartType = SeriesChartType.Column
        Public Property YValueMembers As String
        Public Property Label As String
        Public Property LabelForeColor As Color = Color.Black
        ''' <summary>DataBind で読み込んだ値（DBNull は Nothing）</summary>
        Friend ReadOnly 値 As New List(Of Double?)
    End Class

    Public Class SeriesCollection
        Inherits Collection(Of Series)

        Public Overloads Function Add(ByVal name As String) As Series
            Dim s As New Series With {.Name = name}
            Add(s)
            Return s
        End Function

        Default Public Overloads ReadOnly Property Item(ByVal name As String) As Series
            Get
                Return Me.First(Function(s) s.Name = name)
            End Get
        End Property
    End Class

End Namespace
