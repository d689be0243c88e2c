' Lists every row of Q_入力用科目 by name in an owner-drawn list box. Bracketed category header rows
' are shaded and bold, and the header names depend on the STR_VERSION edition. DataBind fills and
' binds a private DataTable, DrawItem reads each item back as a DataRowView, and MeasureItem gives
' every item a fixed height.
Option Compare Text

Public Class uc科目選択リストボックス
    Inherits System.Windows.Forms.ListBox
    Dim dt As New DataTable

    Sub New()
        MyBase.New()

        ' OwnerDrawVariable makes both MeasureItem and DrawItem fire.
        Me.InitializeComponent()
        'OwnerDrawVariableにすると、リストボックスのDrawItemイベントが発生する
        Me.DrawMode = Windows.Forms.DrawMode.OwnerDrawVariable

    End Sub


    ''' <summary>
    ''' There is no input-type filter here. The sort puts 500000–509999 first, then 400000–409999,
    ''' 510000–519999 and 410000–419999, then all remaining rows by id and 表示順. Each comparison is
    ''' -1 when true in Access SQL, so matching rows sort first.
    ''' </summary>
    Public Sub DataBind()

        Try
            Dim tmpIndex As Integer = Me.SelectedIndex

            ' Using disposes the command and the adapter once the table is filled; the table
            ' itself stays as the DataSource.
            Using cmd As New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 ORDER BY (科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND 科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,表示順", mdl基本モジュール.cn)

                'パラメータ
                cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer) 'ユーザID
                ' The value is bound by position, like every OleDb parameter.
                cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID

                Using sqlAdapter As New OleDb.OleDbDataAdapter(cmd)
                    dt = New DataTable
                    sqlAdapter.Fill(dt)
                End Using
            End Using
            'データバインド

            Me.BeginUpdate()
            Me.DisplayMember = "名称"
            Me.ValueMember = "科目ID"
            Me.DataSource = dt
            Me.EndUpdate()
            ' Puts back the index held before the list was reloaded.
            Me.SelectedIndex = tmpIndex

        Catch ex As Exception
        Finally
        End Try


    End Sub

    ''' <summary>
    ''' DrawBackground paints first. Header rows are then covered with Highlight when selected and
    ''' WhiteSmoke otherwise, and the text is drawn on top.
    ''' </summary>
    Private Sub me_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles Me.DrawItem
        Dim fo As Font = Nothing
        Dim br As Brush = Nothing
        Try
            'インデックスが-1の時DisplayMemberが未選択の時 
            'も、イベントは発生する
            If 0 <= e.Index Then
                '項目の背景を描画する 
                e.DrawBackground()
                '描画する文字列と位置、フォントを決定 
                Dim rcString As New RectangleF(1, e.Bounds.Y, e.Bounds.Width, e.Bounds.Height)
                Dim drv As DataRowView = CType(Me.Items(e.Index), DataRowView) 'DataTableにキャスト 
                Dim str As String = drv.Item("名称").ToString

                '描画するブラシの設定 
                If (e.State And DrawItemState.Selected) <> 0 Then
                    br = New SolidBrush(Color.White)
                    '選択されている 
                    If My.MySettings.Default.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                        ' The individual-business edition uses 事業-prefixed header names; the other
                        ' edition uses 正味財産, 収入, 消費 and 特別消費.
                        If str = "[資産]" Or str = "[資産]" Or str = "[負債]" Or str = "[事業財産]" Or str = "[事業収入]" Or str = "[事業費用]" Or str = "[特別収入]" Or str = "[特別損失]" Then
                            e.Graphics.FillRectangle(SystemBrushes.Highlight, rcString)
                        End If
                    Else
                        If str = "[資産]" Or str = "[資産]" Or str = "[負債]" Or str = "[正味財産]" Or str = "[収入]" Or str = "[消費]" Or str = "[特別収入]" Or str = "[特別消費]" Then
                            e.Graphics.FillRectangle(SystemBrushes.Highlight, rcString)
                        End If
                    End If
                Else
                    br = New SolidBrush(Me.ForeColor)
                    '選択されていない 
                    If My.MySettings.Default.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                        If str = "[資産]" Or str = "[資産]" Or str = "[負債]" Or str = "[事業財産]" Or str = "[事業収入]" Or str = "[事業費用]" Or str = "[特別収入]" Or str = "[特別損失]" Then
                            e.Graphics.FillRectangle(Brushes.WhiteSmoke, rcString)
                        End If
                    Else
                        If str = "[資産]" Or str = "[資産]" Or str = "[負債]" Or str = "[正味財産]" Or str = "[収入]" Or str = "[消費]" Or str = "[特別収入]" Or str = "[特別消費]" Then
                            e.Graphics.FillRectangle(Brushes.WhiteSmoke, rcString)
                        End If
                    End If
                End If

                ' Headers are bold, and so is any name matching " +*": a space, a literal plus
                ' sign, then anything, since + has no special meaning in Like.
                fo = New Font(e.Font, FontStyle.Regular)
                If My.MySettings.Default.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    If str = "[資産]" Or str = "[資産]" Or str = "[負債]" Or str = "[事業財産]" Or str = "[事業収入]" Or str = "[事業費用]" Or str = "[特別収入]" Or str = "[特別損失]" Or str Like " +*" Then
                        fo.Dispose()
                        fo = New Font(e.Font, FontStyle.Bold)
                    End If
                Else
                    If str = "[資産]" Or str = "[資産]" Or str = "[負債]" Or str = "[正味財産]" Or str = "[収入]" Or str = "[消費]" Or str = "[特別収入]" Or str = "[特別消費]" Or str Like " +*" Then
                        fo.Dispose()
                        fo = New Font(e.Font, FontStyle.Bold)
                    End If
                End If


                '文字列を描画する 
                e.Graphics.DrawString(str, fo, br, rcString)
                'フォーカスを示す四角を描画する 
                e.DrawFocusRectangle()
                'リソースを解放する 
                e.Graphics.Flush()
            End If
        Catch
        Finally
            ' Runs even if drawing throws. For index -1 both are still Nothing and nothing is
            ' disposed.
            If fo IsNot Nothing Then fo.Dispose()
            If br IsNot Nothing Then br.Dispose()
        End Try
    End Sub

    Private Sub uc科目選択リストボックス_MeasureItem(ByVal sender As Object, ByVal e As System.Windows.Forms.MeasureItemEventArgs) Handles Me.MeasureItem
        ' Every item gets the same 17 px height, whatever its font.
        e.ItemHeight = 17
    End Sub


End Class
