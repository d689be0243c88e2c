' Drives the setup form where a user enters opening balances in a set of grids held in the array
' dgv, plus a cash box, and then writes them out as opening account entries. The value of
' My.Settings.STR_VERSION chooses which dgv indexes count as 資産 and which count as 負債, and which
' tabs are drawn in the PROFIT or LOSS colour. Cell entry, tab switching and cash edits all rerun
' the running totals through the shared _tabIndex. btnFinish_Click opens cn, clears old balances,
' registers cash, then each grid row, then two balancing entries, saves month and init settings,
' and finally reopens frm初期設定_BSPL. With Option Compare Text, string = comparisons here ignore
' case.
Option Compare Text

Imports System.Data.OleDb

Partial Public Class frm初期設定
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Compared with My.Settings.STR_VERSION to choose grid ranges and tab colour thresholds; any
    ''' other version value falls through to the widest default ranges.
    ''' </summary>
    Public Const CNS_PRIVATE As String = "PRIVATE"

    '汎用ループカウンタ

    'このフォーム上で利用するデータグリッドビューコントロール（uc補助科目データグリッドコントロール）の配列

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents cbx開始月 As System.Windows.Forms.ComboBox
    ''' <summary>
    ''' Its Text is the cash amount and its Tag becomes the first element of the cash row in 資産.
    ''' </summary>
    Friend WithEvents txt現金 As 通貨入力テキストボックス

    ''' <summary>
    ''' Paints each tab itself. Tab 0 is always light grey (240,240,240). Later tabs get the PROFIT
    ''' colour below a threshold and the LOSS colour from it onward: 9 for CNS_KOZINZIGYONUSHI, 8
    ''' for CNS_PRIVATE, 13 otherwise.
    ''' </summary>
    Private Sub TabControl1_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles TabControl1.DrawItem

        Dim target As System.Windows.Forms.TabControl = CType(sender, System.Windows.Forms.TabControl)

        'タブページのテキストを取得する
        Dim text As String = target.TabPages(e.Index).Text

        '初期化
        Dim r As Integer
        Dim g As Integer
        Dim b As Integer

        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            If e.Index = 0 Then
                r = 240
                g = 240
                b = 240
            ElseIf e.Index < 9 Then
                ' The setting is an "r,g,b" string. For example "200,230,255" gives r=200, g=230,
                ' b=255. Color.FromArgb throws if a part falls outside 0 to 255.
                r = Split(My.Settings.PROFIT, ",")(0)
                g = Split(My.Settings.PROFIT, ",")(1)
                b = Split(My.Settings.PROFIT, ",")(2)
            ElseIf e.Index >= 9 Then
                r = Split(My.Settings.LOSS, ",")(0)
                g = Split(My.Settings.LOSS, ",")(1)
                b = Split(My.Settings.LOSS, ",")(2)
            End If
        ElseIf My.Settings.STR_VERSION = CNS_PRIVATE Then
            If e.Index = 0 Then
                r = 240
                g = 240
                b = 240
            ElseIf e.Index < 8 Then
                r = Split(My.Settings.PROFIT, ",")(0)
                g = Split(My.Settings.PROFIT, ",")(1)
                b = Split(My.Settings.PROFIT, ",")(2)
            ElseIf e.Index >= 8 Then
                r = Split(My.Settings.LOSS, ",")(0)
                g = Split(My.Settings.LOSS, ",")(1)
                b = Split(My.Settings.LOSS, ",")(2)
            End If
        Else
            If e.Index = 0 Then
                r = 240
                g = 240
                b = 240
            ElseIf e.Index < 13 Then
                r = Split(My.Settings.PROFIT, ",")(0)
                g = Split(My.Settings.PROFIT, ",")(1)
                b = Split(My.Settings.PROFIT, ",")(2)
            ElseIf e.Index >= 13 Then
                r = Split(My.Settings.LOSS, ",")(0)
                g = Split(My.Settings.LOSS, ",")(1)
                b = Split(My.Settings.LOSS, ",")(2)
            End If
        End If

        'ブラシを作成するオブジェクトの設定
        Dim bs As Brush = New SolidBrush(Color.FromArgb(r, g, b))

        '描画する長方形(四角)
        e.Graphics.FillRectangle(bs, e.Bounds)

        'タブのテキストを描画する
        '文字のフォーマットを設定するオブジェクト
        Dim sf As StringFormat = New StringFormat()
        sf.Alignment = StringAlignment.Center
        sf.LineAlignment = StringAlignment.Center
        e.Graphics.DrawString(text, e.Font, Brushes.Black, e.Bounds, sf)

        'リソースを解放する
        bs.Dispose()
    End Sub

    ''' <summary>
    ''' Refreshes the net figure when one of the two balance tabs is opened. It also records the
    ''' selected tab in _tabIndex, which the cell-enter and cash handlers pass to their
    ''' recalculations.
    ''' </summary>
    Private Sub TabControl1_TabIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabControl1.SelectedIndexChanged
        If TabControl1.SelectedTab.Text = "正味財産" Or TabControl1.SelectedTab.Text = "事業財産" Then

            ' The Long difference is converted implicitly to text, for example 500000 - 200000
            ' shows "300000".
            txt正味財産.Text = 資産合計() - 負債合計()

        End If
        _tabIndex = TabControl1.SelectedIndex

    End Sub



    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        If MessageBox.Show("初期設定をキャンセルします。入力途中のデータは破棄されます。" & vbCrLf & _
                "よろしいですか？", "確認", _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then
            ' Close and then Dispose, so this instance cannot be shown again after a cancel.
            Me.Close()
            Me.Dispose()
        End If


    End Sub

    ''' <summary>
    ''' Builds a list of Object arrays {id, name, amount, note1, note2}. The cash row comes first,
    ''' and its amount is left as the raw text. The rest come from dgv(0) to dgv(k): 11 grids by
    ''' default, 6 for CNS_PRIVATE, 7 for CNS_KOZINZIGYONUSHI.
    ''' </summary>
    Private ReadOnly Property 資産() As ArrayList
        Get

            Dim arr As New ArrayList
            arr.Add(New Object() {txt現金.Tag, "現金", txt現金.Text, "", ""})

            Dim k As Integer = 10
            If My.Settings.STR_VERSION = CNS_PRIVATE Then
                k = 5
            ElseIf My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                k = 6
            End If

            For i = 0 To k
                For j = 0 To dgv(i).Rows.Count - 1
                    ' A row counts only if column 1 has text and column 2 is numeric, so blank or
                    ' half-filled rows add nothing to the totals.
                    If Convert.ToString(dgv(i)(1, j).Value).Length > 0 And IsNumeric(dgv(i)(2, j).Value) Then
                        arr.Add(New Object() {dgv(i)(0, j).Value, dgv(i)(1, j).Value, CInt(dgv(i)(2, j).Value), Convert.ToString(dgv(i)(3, j).Value), Convert.ToString(dgv(i)(4, j).Value)})
                    End If
                Next
            Next

            Return arr

        End Get
    End Property

    ''' <summary>
    ''' Same row format as 資産, but it reads the grid index range that follows the assets: 11-14 by
    ''' default, 6-9 for CNS_PRIVATE, 7-11 for CNS_KOZINZIGYONUSHI.
    ''' </summary>
    Private ReadOnly Property 負債() As ArrayList
        Get

            Dim arr As New ArrayList

            Dim index As Integer = 11
            Dim indexEnd As Integer = 14

            If My.Settings.STR_VERSION = CNS_PRIVATE Then
                index = 6
                indexEnd = 9
            ElseIf My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                index = 7
                indexEnd = 11
            End If

            For i = index To indexEnd
                For j = 0 To dgv(i).Rows.Count - 1
                    If Convert.ToString(dgv(i)(1, j).Value).Length > 0 And IsNumeric(dgv(i)(2, j).Value) Then
                        arr.Add(New Object() {dgv(i)(0, j).Value, dgv(i)(1, j).Value, CInt(dgv(i)(2, j).Value), Convert.ToString(dgv(i)(3, j).Value), Convert.ToString(dgv(i)(4, j).Value)})
                    End If
                Next
            Next

            Return arr

        End Get
    End Property

    ''' <summary>
    ''' The function name acts as the accumulator and starts at 0. CLng on the cash text throws if
    ''' txt現金 holds non-numeric text.
    ''' </summary>
    Public Function 資産合計() As Long

        Dim arr As ArrayList = 資産

        For i = 0 To arr.Count - 1
            資産合計 = 資産合計 + CLng(arr(i)(2))
        Next

    End Function

    Public Function 負債合計() As Long

        Dim arr As ArrayList = 負債

        For i = 0 To arr.Count - 1
            負債合計 = 負債合計 + CLng(arr(i)(2))
        Next

    End Function

    Private Sub btnFinish_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFinish.Click

        If MessageBox.Show("初期設定入力を終え、はじめの財産対照表を表示します。" & vbCrLf & _
                "よろしいですか？", "確認", _
                                MessageBoxButtons.YesNo, MessageBoxIcon.Information) = Windows.Forms.DialogResult.Yes Then

            Cursor.Current = Cursors.WaitCursor

            ' The shared connection is opened only if closed and is closed again after the last
            ' write.
            If cn.State = ConnectionState.Closed Then
                cn.Open()
            End If

            Dim kamokuName As String
            Dim subKamokuName As String
            Dim nyuryokuGaku As Integer
            Dim biko1 As String
            Dim biko2 As String
            Dim kamokuKubun As String
            Dim keycode As String
            Dim parentCode As String
            Dim kamokuArr As String

            biko1 = ""
            biko2 = ""
            kamokuKubun = ""
            subKamokuName = ""
            parentCode = ""
            kamokuArr = ""

            'グリッドビューのコントロール配列から、科目ファイルに必要な値を取得して
            '科目ファイルに書き込む
            For i = 0 To dgv.Length - 1
                If dgv(i).DataBinded = False Then
                    If dgv(i).ParentKamokuID > 0 Then
                        kamokuArr = kamokuArr & CStr(dgv(i).ParentKamokuID) & ","
                    ElseIf dgv(i).ChildKamokuID.Length > 0 Then
                        kamokuArr = kamokuArr & dgv(i).ChildKamokuID & ","
                    End If
                End If
            Next

            ' Runs before any 科目登録 call in this handler.
            mdl伝票モジュール.期初残高削除("80000")

            ' CInt throws on non-numeric cash text, and this handler has no Try.
            mdl伝票モジュール.科目登録("現金", 1000, CInt(txt現金.Text), "00", "", "")

            For i = 0 To dgv.Length - 1

                ' Only bound grids are written row by row.
                If dgv(i).DataBinded = False Then
                    Continue For
                End If

                For j = 0 To dgv(i).Rows.Count - 1

                    If dgv(i)(1, j).Value IsNot Nothing And IsNumeric(dgv(i)(2, j).Value) Then
                        ' Column 0 holds an id. Its first four characters give the code and its
                        ' last two the sub-code. For a row added by btnSetSisan the id is -1, so
                        ' both become "-1", the sub-code is then blanked, and the parent code is
                        ' "-1" unless the grid has a ParentKamokuID above 0.
                        kamokuName = Strings.Left(dgv(i)(0, j).Value, 4)
                        keycode = Strings.Right(dgv(i)(0, j).Value, 2)
                        parentCode = IIf(dgv(i).ParentKamokuID > 0, dgv(i).ParentKamokuID, kamokuName)
                        If keycode <> "-1" Then
                            subKamokuName = keycode
                        Else
                            subKamokuName = ""
                        End If
                        kamokuKubun = dgv(i)(1, j).Value
                        nyuryokuGaku = CInt(dgv(i)(2, j).Value)
                        biko1 = ""
                        biko2 = ""
                        If Not IsDBNull(dgv(i)(3, j).Value) And dgv(i)(3, j).Value IsNot Nothing Then
                            biko1 = dgv(i)(3, j).Value.ToString
                        End If
                        If Not IsDBNull(dgv(i)(4, j).Value) And dgv(i)(4, j).Value IsNot Nothing Then
                            biko2 = dgv(i)(4, j).Value.ToString
                        End If

                        ' The text from column 1 goes in the same first argument slot that
                        ' receives "現金" above.
                        mdl伝票モジュール.科目登録(kamokuKubun, parentCode, nyuryokuGaku, subKamokuName, biko1, biko2)

                    End If

                Next

            Next

            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                ' Code 3001 takes whatever is left so the entries balance. For example, assets
                ' 500000 minus liabilities 200000 minus a txt家族財産残高 of 250000 gives 50000. Both
                ' totals re-read the grids at this point.
                mdl伝票モジュール.科目登録("資本金(元入金)", 3000, CLng(txt家族財産残高.Text), "00", "", "")
                mdl伝票モジュール.科目登録("剰余金", 3001, 資産合計() - 負債合計() - CLng(txt家族財産残高.Text), "00", "", "")
            Else
                mdl伝票モジュール.科目登録("家族財産", 3000, CLng(txt家族財産残高.Text), "00", "", "")
                mdl伝票モジュール.科目登録("留保財産", 3001, 資産合計() - 負債合計() - CLng(txt家族財産残高.Text), "00", "", "")
            End If

            ' The zero-based month index is stored one-based, so the first item becomes "1". With
            ' nothing selected, "0" is stored.
            Set設定値("month", CStr(cbx開始月.SelectedIndex + 1))
            Set設定値("init", "1")

            If cn.State = ConnectionState.Open Then
                cn.Close()
            End If

            Cursor.Current = Cursors.Default

            Me.Close()

            Dim f As Form
            '"frm初期設定_BSPL"と言う名のフォームを開いているなら
            For Each f In My.Forms.frmMDIParent.MdiChildren
                If f.Name = "frm初期設定_BSPL" Then
                    f.Close()
                End If
            Next
            'もう一度インスタンスを作る
            My.Forms.frm初期設定_BSPL.MdiParent = My.Forms.frmMDIParent
            My.Forms.frm初期設定_BSPL.Show()

            Me.Dispose()

        End If

    End Sub

    ''' <summary>
    ''' Shared CellEnter handler for every balance grid. It turns the IME off in columns whose
    ''' header contains 残高 or 負債額 and sets Hiragana elsewhere. It then reruns the totals for the tab
    ''' in _tabIndex, so an edit shows in the totals once the user enters another cell.
    ''' </summary>
    Private Sub msubDGVIMEModeChange(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgv電子マネー.CellEnter, dgvカードポイント.CellEnter, dgv普通預金.CellEnter, dgv定期性預金.CellEnter, dgvその他預金.CellEnter, dgv不動産.CellEnter, dgv有価証券.CellEnter, dgv保険積立金.CellEnter, dgv車両.CellEnter, dgv高額品.CellEnter, dgvその他資産.CellEnter, dgv住宅ローン.CellEnter, dgvその他借入金.CellEnter, dgvカード未払金.CellEnter, dgvその他負債.CellEnter, dgv棚卸資産.CellEnter, dgv事業主貸.CellEnter, dgv売掛金未収金.CellEnter, dgv借入金.CellEnter, dgv事業主借.CellEnter, dgv買掛金未払金.CellEnter, dgv預り金.CellEnter, dgv負債その他.CellEnter
        Try
            Dim dgv As DataGridView = CType(sender, DataGridView)
            Dim strField As String = dgv.Columns(e.ColumnIndex).HeaderText
            If strField.IndexOf("残高") <> -1 Then
                dgv.ImeMode = ImeMode.Off
            ElseIf strField.IndexOf("負債額") <> -1 Then
                dgv.ImeMode = ImeMode.Off
            Else
                dgv.ImeMode = ImeMode.Hiragana
            End If
            タブ入力値タイムリー反映(_tabIndex)
            科目毎合計値計算処理(_tabIndex)
            ' Only the CNS_KOZINZIGYONUSHI layout has the inventory and owner grids, so only it
            ' runs these refreshes, before the asset and liability totals.
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                棚卸資産内訳合計計算()
                事業主貸グリッド反映()
                事業主借グリッド反映()
            End If
            資産負債合計値計算処理(_tabIndex)
            正味財産留保財産計算処理()
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Adds three preset rows with id -1, a zero currency amount and empty notes. The button is
    ''' then disabled so the presets are added only once.
    ''' </summary>
    Private Sub btnSetSisan_Click(sender As System.Object, e As System.EventArgs) Handles btnSetSisan.Click
        Try

            dgv不動産.Rows.Add()

            ' Rows.Count - 2 assumes the grid keeps its blank new-row last, making the row just
            ' added the second to last.
            Dim index As Integer = dgv不動産.Rows.Count - 2

            dgv不動産.Rows(index).Cells(0).Value = -1
            dgv不動産.Rows(index).Cells(1).Value = "土地"
            dgv不動産.Rows(index).Cells(2).Value = FormatCurrency(0)
            dgv不動産.Rows(index).Cells(3).Value = ""
            dgv不動産.Rows(index).Cells(4).Value = ""

            dgv不動産.Rows.Add()

            index = dgv不動産.Rows.Count - 2

            dgv不動産.Rows(index).Cells(0).Value = -1
            dgv不動産.Rows(index).Cells(1).Value = "建物"
            dgv不動産.Rows(index).Cells(2).Value = FormatCurrency(0)
            dgv不動産.Rows(index).Cells(3).Value = ""
            dgv不動産.Rows(index).Cells(4).Value = ""

            dgv不動産.Rows.Add()

            index = dgv不動産.Rows.Count - 2

            dgv不動産.Rows(index).Cells(0).Value = -1
            dgv不動産.Rows(index).Cells(1).Value = "マンション"
            dgv不動産.Rows(index).Cells(2).Value = FormatCurrency(0)
            dgv不動産.Rows(index).Cells(3).Value = ""
            dgv不動産.Rows(index).Cells(4).Value = ""

            btnSetSisan.Enabled = False

        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub dgv不動産_CellValidating(sender As Object, e As System.Windows.Forms.DataGridViewCellValidatingEventArgs) Handles dgv不動産.CellValidating
        Try
            Dim dgv As DataGridView = CType(sender, DataGridView)

            ' Typing one of the preset names by hand also disables the preset button, so the same
            ' names are not added twice. The comparison ignores case under Option Compare Text.
            If e.FormattedValue = "土地" OrElse e.FormattedValue = "建物" OrElse e.FormattedValue = "マンション" Then
                btnSetSisan.Enabled = False
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ''' <summary>
    ''' Fills two summary grids from query Q_BSPL. OLE DB binds parameters by position, so the user
    ''' ID must be added before the month; month 0 is passed here.
    ''' </summary>
    Private Sub BS_Display()

        Dim cmd As New OleDbCommand("SELECT * FROM Q_BSPL", cn)

        cmd.Parameters.Add("@ユーザID", OleDbType.Integer)
        cmd.Parameters.Add("@月", OleDbType.Integer)

        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        cmd.Parameters("@月").Value = 0

        'OleDbDataAdapter
        Dim da As New OleDbDataAdapter(cmd)

        '空のDataTableにデータを入れます
        Dim result As New DataTable
        da.Fill(result)

        DataGridView1.Rows.Clear()
        DataGridView2.Rows.Clear()

        Dim bs As New BindingSource()
        bs.DataSource = result

        With bs

            'Filter
            .Filter = "科目ID < 200000"
            .MoveFirst()

            For i = 0 To .Count - 1
                DataGridView1.Rows.Add( _
                .Current.Item("名称"), _
                .Current.Item("累計"), _
                .Current.item("科目ID"))
                .MoveNext()
            Next


            'Filter
            .Filter = "科目ID >= 200000 AND 科目ID < 400000"
            .MoveFirst()

            For i = 0 To .Count - 1
                DataGridView2.Rows.Add( _
                .Current.Item("名称"), _
                .Current.Item("累計"), _
                .Current.item("科目ID"))
                .MoveNext()
            Next

        End With

    End Sub

    ''' <summary>
    ''' Copies the cash amount into the summary row whose 科目ID1 is "100000" and whose 名称1 equals
    ''' strGenkin, then reruns the totals.
    ''' </summary>
    Private Sub txt現金反映(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txt現金.TextChanged
        ' An empty box equals Nothing in VB, so clearing it writes "0". That raises this handler
        ' once more with a numeric value.
        If txt現金.Text = Nothing Then
            txt現金.Text = "0"
        End If

        ' RowCount - 2 skips the trailing new-row. The scan stops at the first row with no 科目ID1.
        For i = 0 To DataGridView1.RowCount - 2
            If DataGridView1.Rows(i).Cells("科目ID1").Value = Nothing Then
                Exit For
            End If

            If DataGridView1.Rows(i).Cells("科目ID1").Value = "100000" And DataGridView1.Rows(i).Cells("名称1").Value = strGenkin Then
                DataGridView1.Rows(i).Cells("金額1").Value = txt現金.Text
                Exit For
            End If
        Next
        資産負債合計値計算処理(_tabIndex)
        正味財産留保財産計算処理()
    End Sub

End Class
