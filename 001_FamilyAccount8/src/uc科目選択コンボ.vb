' Shows a drop-down of account items from the query Q_入力用科目, filtered by the input type and by the
' edition setting, and draws each item as two columns: name and input key. DataBind builds the
' SQL, fills the DataTable dt and binds it. The draw, selection and key handlers all index into
' dt, so DataBind has to run before they mean anything. Label1 sits over the text area, shows the
' selected item's 表示名称 and opens or closes the list when clicked. Typed letters build up a prefix
' that jumps to the first matching input key, and the selection handlers turn back rows that may
' not be chosen.
Option Compare Text

Public Class uc科目選択コンボ
    Inherits System.Windows.Forms.ComboBox

    ''' <summary>
    ''' Column names that DrawItem reads for the left (name) and right (input key) columns. They are
    ''' public, so they can be changed from outside before items are drawn.
    ''' </summary>
    Public ListMember1 As String = "名称" '表示名称
    Public ListMember2 As String = "入力キー" '入力キー
    Public ListMember3 As String = "表示名称" '表示名称
    ''' <summary>
    ''' Pixel distance from an item's left edge to the separator line.
    ''' </summary>
    Private Const ListWidth1 As Integer = 150 '表示名称の幅
    Private Const ListWidth2 As Integer = 70 '入力キーの幅

    ''' <summary>
    ''' Last table filled by DataBind. It is also the DataSource, so row positions match item
    ''' indexes and SelectedIndex can be used directly as a row number.
    ''' </summary>
    Private dt As New DataTable
    ''' <summary>
    ''' Letters typed since the control last lost focus. Backspace trims the last letter.
    ''' </summary>
    Private strPressKey As String = ""
    Private i As Integer



    ''' <summary>
    ''' Chooses the WHERE clause in DataBind. It defaults to 現金 and is set through InputType.
    ''' </summary>
    Dim _inputType As Byte = EnumInputType.現金
    Dim _databinded As Boolean = False
    ''' <summary>
    ''' When True, category header rows still put a display name in Label1.
    ''' </summary>
    Dim _blnDgvclick As Boolean = False
    ''' <summary>
    ''' Compared with the STR_VERSION setting to choose the individual-business query set and
    ''' selection rules.
    ''' </summary>
    Private Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"


    ''' <summary>
    ''' Label1 is placed at (2,2) and later sized by SizeChanged. OwnerDrawFixed makes DrawItem fire
    ''' for every item, and the list is wider than the control so both columns fit.
    ''' </summary>
    Sub New()

        InitializeComponent()
        Label1 = New Label
        Me.Label1.Location = New System.Drawing.Point(2, 2)
        Label1.AutoEllipsis = True
        Label1.BorderStyle = BorderStyle.None

        Label1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Controls.Add(Label1)
        Me.DrawMode = DrawMode.OwnerDrawFixed
        Me.DropDownWidth = 250

    End Sub

    ''' <summary>
    ''' _exKamoku is a 科目ID left out by the receivable/payable branches and by the fallback branch.
    ''' In the fallback branch an empty value means no filter at all. Rows whose 表示順 is '1' are
    ''' always kept. Other rows are dropped when the first four characters of 科目ID are in the listed
    ''' set; for example, 振替帳2 also drops ids starting with 2100.
    ''' </summary>
    Public Sub DataBind(Optional _exKamoku As String = "")

        Try
            ' Position held before rebinding, so it can be put back afterwards.
            Dim tmpIndex As Integer = Me.SelectedIndex
            Dim cmd As New OleDb.OleDbCommand
            ' The two editions handle different input types: only the individual-business set has
            ' the 売掛金未収金 and 買掛金未払金 branches, and only the other set has クレジットカード and カードポイント. Any
            ' type with no branch, such as 普通預金, falls to the final Else.
            If My.MySettings.Default.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                If _inputType = EnumInputType.現金 Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1000,1001,1002,1003)) ", mdl基本モジュール.cn)

                ElseIf _inputType = EnumInputType.電子マネー Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1001,1003)) ", mdl基本モジュール.cn)
                ElseIf _inputType = EnumInputType.振替帳1 Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1000,1001,1002,1003)) ", mdl基本モジュール.cn)
                ElseIf _inputType = EnumInputType.振替帳2 Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1000,1001,1002,1003,2100)) ", mdl基本モジュール.cn)

                ElseIf _inputType = EnumInputType.売掛金未収金 Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND (LEFT(科目ID, 4) NOT IN(1003)) AND 科目ID NOT IN('" + _exKamoku + "')) ", mdl基本モジュール.cn)

                ElseIf _inputType = EnumInputType.買掛金未払金 Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND (LEFT(科目ID, 4) NOT IN(1003)) AND 科目ID NOT IN('" + _exKamoku + "')) ", mdl基本モジュール.cn)

                Else
                    If _exKamoku.Length > 0 Then
                        cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND 科目ID NOT IN('" + _exKamoku + "')) ", mdl基本モジュール.cn)
                    Else
                        cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 ", mdl基本モジュール.cn)
                    End If
                End If
            Else
                If _inputType = EnumInputType.現金 Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1000,1001,1002,1003)) ", mdl基本モジュール.cn)

                ElseIf _inputType = EnumInputType.電子マネー Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1001,1003)) ", mdl基本モジュール.cn)

                ElseIf _inputType = EnumInputType.クレジットカード Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1000,1001,1002,1003)) ", mdl基本モジュール.cn)

                ElseIf _inputType = EnumInputType.カードポイント Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1002,1003)) ", mdl基本モジュール.cn)

                ElseIf _inputType = EnumInputType.振替帳1 Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1000,1001,1002,1003)) ", mdl基本モジュール.cn)

                ElseIf _inputType = EnumInputType.振替帳2 Then
                    cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND LEFT(科目ID, 4) NOT IN(1000,1001,1002,1003,2100)) ", mdl基本モジュール.cn)

                Else
                    If _exKamoku.Length > 0 Then
                        cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 WHERE 表示順='1' OR (表示順>='2' AND 科目ID NOT IN('" + _exKamoku + "')) ", mdl基本モジュール.cn)

                    Else
                        cmd = New OleDb.OleDbCommand("SELECT * FROM Q_入力用科目 ", mdl基本モジュール.cn)

                    End If
                End If
            End If
            ' Each bracketed comparison is a sort key. In Access SQL a true comparison is -1 and a
            ' false one is 0, so matching rows sort first. The result is ids below 400000, then
            ' 500000–509999, 400000–409999, 510000–519999 and 410000–419999, then everything by id
            ' and 表示順.
            cmd.CommandText = cmd.CommandText + " ORDER BY (科目ID < '400000'),(科目ID >= '500000' AND 科目ID <='509999'),(科目ID >= '400000' AND 科目ID <='409999'),(科目ID >= '510000' AND 科目ID <='519999'),(科目ID >= '410000' AND 科目ID <='419999'),科目ID,表示順"

            'パラメータ
            cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer) 'ユーザID
            ' OleDb parameters are bound by position, so this value fills the first parameter the
            ' command needs; the name is only a label.
            cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID

            Dim sqlAdapter As New OleDb.OleDbDataAdapter(cmd)
            ' A fresh table each time, so rows from an earlier bind are never mixed in.
            dt = New DataTable
            sqlAdapter.Fill(dt)
            'データバインド

            Me.BeginUpdate()
            ' No DisplayMember is set, because item text comes only from DrawItem and Label1.
            Me.ValueMember = "科目ID"
            Me.DataSource = dt
            Me.EndUpdate()
            ' The old index is kept only if it still exists. For example, index 12 with 10 rows
            ' becomes -1. Setting it raises the selection handlers below.
            Me.SelectedIndex = If(tmpIndex < dt.Rows.Count, tmpIndex, -1)
            _databinded = True

        Catch ex As Exception
        Finally
        End Try


    End Sub


    ''' <summary>
    ''' Text is white when the item is selected. The name is bold when the row's 入力可否 is True, and
    ''' the input key is always drawn in the control's font.
    ''' </summary>
    Private Sub 科目選択コンボ_DrawItem(sender As Object, e As System.Windows.Forms.DrawItemEventArgs) Handles Me.DrawItem

        Dim strItem1 As String = ""
        Dim strItem2 As String = ""
        Dim strItem3 As String = ""

        If e.Index >= 0 Then
            'DataTableにキャスト
            Dim drv As DataRowView = CType(Me.Items(e.Index), DataRowView)
            '表示するテキストの取得
            strItem1 = drv.Item(ListMember1).ToString()
            ' The input key can be DBNull, in which case the right column is left blank.
            If Not IsDBNull(drv.Item(ListMember2)) Then
                strItem2 = drv.Item(ListMember2)
            End If
            strItem3 = drv.Item(ListMember3).ToString()

            '描画するブラシの設定
            Dim fo As Font
            ' With Bounds.X = 0 the separator is at x = 150, and the key column starts at 151 with
            ' width Bounds.Width - 151.
            Dim intSepPosition As Integer = e.Bounds.X + ListWidth1
            Dim br As Brush
            If (e.State And DrawItemState.Selected) <> 0 Then
                br = New SolidBrush(Color.White)
            Else
                br = New SolidBrush(Me.ForeColor)
            End If
            '項目の背景を描画する
            e.DrawBackground()

            fo = New Font(e.Font, FontStyle.Regular)
            If drv("入力可否") = True Then
                fo.Dispose()
                fo = New Font(e.Font, FontStyle.Bold)
            End If
            e.Graphics.DrawString(strItem1, fo, br, New RectangleF(e.Bounds.X, e.Bounds.Y, intSepPosition, e.Bounds.Height))
            e.Graphics.DrawLine(Pens.White, intSepPosition, e.Bounds.Y, intSepPosition, e.Bounds.Y + e.Bounds.Height)
            e.Graphics.DrawString(strItem2, e.Font, br, New RectangleF(intSepPosition + 1, e.Bounds.Y, e.Bounds.Width - intSepPosition - 1, e.Bounds.Height))

            'フォーカスを示す四角を描画する
            e.DrawFocusRectangle()
            'リソースを解放する
            e.Graphics.Flush()
            ' A font and brush are created for every item drawn, so they are disposed here each
            ' time.
            fo.Dispose()
            br.Dispose()
        End If
    End Sub


    ''' <summary>
    ''' Runs on SelectedValueChanged. For the top-level ids (100000, 200000 … 510000), the bracketed
    ''' header row leaves Label1 blank unless _blnDgvclick is set. Otherwise Label1 takes 表示名称 from
    ''' the second row with that id, because dt.Select returns rows in table order. Every other id
    ''' uses the first matching row.
    ''' </summary>
    Private Sub uc科目選択コンボ_SelectionChangeCommitted(sender As Object, e As System.EventArgs) Handles Me.SelectedValueChanged
        If Me.SelectedIndex > -1 Then
            If Me.SelectedValue.ToString = "100000" Or Me.SelectedValue.ToString = "200000" Or Me.SelectedValue.ToString = "300000" Or Me.SelectedValue.ToString = "400000" Or Me.SelectedValue.ToString = "410000" Or Me.SelectedValue.ToString = "500000" Or Me.SelectedValue.ToString = "510000" Then
                If (Me.SelectedItem("名称").ToString = "[資産]" Or Me.SelectedItem("名称").ToString = "[負債]" Or Me.SelectedItem("名称").ToString = "[正味財産]" Or Me.SelectedItem("名称").ToString = "[収入]" Or Me.SelectedItem("名称").ToString = "[消費]" Or Me.SelectedItem("名称").ToString = "[特別収入]" Or Me.SelectedItem("名称").ToString = "[特別消費]") And _blnDgvclick = False Then
                    Label1.Text = ""
                Else
                    Label1.Text = dt.Select("科目ID=" & Me.SelectedValue)(1)("表示名称").ToString
                End If
            Else
                Label1.Text = dt.Select("科目ID=" & Me.SelectedValue)(0)("表示名称").ToString
            End If
        Else
            Label1.Text = ""
        End If

    End Sub



    ''' <summary>
    ''' Also wired to Label1, because the label covers the text area and can hold focus. Option
    ''' Compare Text makes Like ignore case, so typing "a" then "b" selects the first row whose 入力キー
    ''' matches "ab*". If nothing matches, the prefix still grows and the selection stays as it was.
    ''' Backspace shortens the prefix without searching again.
    ''' </summary>
    Private Sub uc科目選択コンボ_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles Me.KeyPress, Label1.KeyPress
        'キーパスを取得
        If Char.IsLetter(e.KeyChar) Then
            If Not Me.DroppedDown Then
                Me.DroppedDown = True
            End If

            strPressKey = strPressKey + e.KeyChar
            For i = 0 To dt.Rows.Count - 1
                If dt.Rows(i).Item("入力キー").ToString Like strPressKey + "*" Then
                    Me.SelectedIndex = i
                    Exit Sub
                End If
            Next

        ElseIf e.KeyChar = vbBack And strPressKey.Length > 0 Then
            strPressKey = strPressKey.Remove(strPressKey.Length - 1, 1)
        End If

    End Sub


    Private Sub uc科目選択コンボ_LostFocus(sender As Object, e As System.EventArgs) Handles Me.LostFocus
        ' Starts a fresh search the next time the control gets focus.
        strPressKey = ""
    End Sub


    Private Sub uc科目選択コンボ_SizeChanged(sender As Object, e As System.EventArgs) Handles Me.SizeChanged
        ' Leaves 21 px on the right uncovered, so the drop-down arrow stays clickable, and 2 px on
        ' each side of the height.
        Label1.Size = New System.Drawing.Size(Me.Width - 21, Me.Height - 4)
    End Sub

    Private Sub Label1_Click(sender As Object, e As System.EventArgs) Handles Label1.Click
        ' The label covers the combo's own click area, so it toggles the list itself.
        Me.DroppedDown = Not Me.DroppedDown
    End Sub

    Private Sub uc科目選択コンボ_GotFocus(sender As Object, e As System.EventArgs) Handles Me.GotFocus

        ' The list is not opened here while the left button is held, because a mouse click already
        ' drives the drop-down.
        If Not Me.DroppedDown And Control.MouseButtons <> Windows.Forms.MouseButtons.Left Then
            Me.DroppedDown = True
        End If

    End Sub


    ''' <summary>
    ''' Backed by Byte to match _inputType. Values 1–9 are the cases DataBind tests.
    ''' </summary>
    Enum EnumInputType As Byte
        現金 = 1
        電子マネー = 2
        カードポイント = 3
        普通預金 = 4
        クレジットカード = 5
        振替帳1 = 6
        振替帳2 = 7
        売掛金未収金 = 8
        買掛金未払金 = 9
    End Enum

    ''' <summary>
    ''' The setter only stores the value; DataBind has to be called afterwards to reload the list.
    ''' </summary>
    Public Property InputType() As EnumInputType
        Get
            Return _inputType
        End Get

        Set(value As EnumInputType)
            _inputType = value
        End Set
    End Property

    ''' <summary>
    ''' Read by the SelectedValueChanged handler when deciding whether a header row shows a label.
    ''' </summary>
    Public Property BlnDgvclick() As Boolean
        Get
            Return _blnDgvclick
        End Get

        Set(value As Boolean)
            _blnDgvclick = value
        End Set
    End Property
    Friend WithEvents Label1 As Label

    Private Sub uc科目選択コンボ_SelectedIndexChanged(sender As Object, e As EventArgs) Handles Me.SelectedIndexChanged

        ' Rows with 入力可否 True are accepted only when 表示順 is 1. Clearing the selection raises this
        ' event again, and with -1 both checks fall through.
        If (SelectedIndex > -1 AndAlso dt.Rows(SelectedIndex)("入力可否") AndAlso dt.Rows(SelectedIndex)("表示順") <> 1) Then
            Me.SelectedIndex = -1
            Me.Label1.Text = ""
        End If

        '個人事業主消す
        If Not Me.SelectedIndex <= -1 AndAlso My.MySettings.Default.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            If Trim(Me.SelectedItem("名称").ToString) = "棚卸資産" Or Trim(Me.SelectedItem("名称").ToString) = "事業主貸" Or Trim(Me.SelectedItem("名称").ToString) = "事業主借" Then
                If Strings.Right(Me.SelectedValue.ToString, 2) = "00" Then
                    Me.SelectedIndex = -1
                    Me.Label1.Text = ""
                End If
            End If
        End If


    End Sub
End Class
