' Shows one user's account and sub-account rows in a grid whose third column is a balance, and
' keeps that balance as a currency string except while it is being edited. Set ChildKamokuID or
' ParentKamokuID (and MaxRows) first, then call DataBind, which queries M_勘定科目 and M_補助科目 into the
' shared DataTable and copies each row into the grid. RowsAdded and CellEndEdit turn balances into
' currency text, CellBeginEdit turns them back into integers, and the KeyPress filter hooked in
' EditingControlShowing limits what can be typed. MaxRows controls AllowUserToAddRows both after
' binding and after each user-added row. Option Compare Text makes string comparisons here, such
' as the empty check in CellEndEdit, case-insensitive.
Option Compare Text

Public Class uc補助科目データグリッド
    Inherits System.Windows.Forms.DataGridView
    ''' <summary>
    ''' Row limit; 0 means UserAddedRow puts no limit on user-added rows, but DataBind compares with
    ''' it too, so with 0 any binding turns off adding.
    ''' </summary>
    Private _MaxRows As Integer = 0
    Private _ParentKamokuID As Integer = 0
    ''' <summary>
    ''' Put as-is inside the SQL IN(...), so it is a comma-separated ID list; when not empty it
    ''' takes priority over ParentKamokuID.
    ''' </summary>
    Private _ChildKamokuID As String = ""
    Private _DataBinded As Boolean = False
    Private _EnableMinus As Boolean = False
    ''' <summary>
    ''' Reused by every DataBind call and emptied before each fill.
    ''' </summary>
    Dim dt As New DataTable
    ''' <summary>
    ''' Field used as DataBind's loop counter.
    ''' </summary>
    Dim i As Integer
    Private _PointFlg As Boolean = False

    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.EditMode = DataGridViewEditMode.EditOnEnter
        'ヘッダー幅の設定
        Me.RowHeadersWidth = 20
        'カラムヘッダーのテキストを中央揃えにする
        Me.ColumnHeadersDefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

        '行の高さを変更できないようにする
        Me.AllowUserToResizeRows = False
        Me.AllowUserToOrderColumns = False

    End Sub

    '*** データバインド ***
    Public Sub DataBind()
        'データソースの設定
        Dim cm As New OleDb.OleDbCommand
        ' List mode keeps the '00' rows, and their name comes from the account itself.
        If Not Me._ChildKamokuID Is Nothing AndAlso Me._ChildKamokuID.Length > 0 Then
            cm = New OleDb.OleDbCommand("SELECT M_勘定科目.勘定科目ID + M_補助科目.補助科目ID AS 科目ID , " &
                                        "SWITCH(M_補助科目.補助科目ID = '00' , M_勘定科目.科目名称 " &
                                        "        ,M_補助科目.補助科目ID <> '00' , M_補助科目.補助科目名) AS 科目名称 " &
                                        " ,M_補助科目.残高 AS 残高 " &
                                        " ,M_補助科目.ユーザー設定1 AS ユーザー設定1 " &
                                        " ,M_補助科目.ユーザー設定2 AS ユーザー設定2 " &
                                        " FROM M_勘定科目,M_補助科目 " &
                                        " WHERE M_勘定科目.勘定科目ID = M_補助科目.勘定科目ID " &
                                        " AND M_補助科目.ユーザID = " & frmMDIParent.giUserID & " AND M_勘定科目.勘定科目ID IN(" & Me._ChildKamokuID & ")", cn)
        ElseIf Me._ParentKamokuID > 0 Then
            ' Single-account mode leaves out the '00' row, so only real sub-accounts are listed.
            cm = New OleDb.OleDbCommand("SELECT M_勘定科目.勘定科目ID + M_補助科目.補助科目ID AS 科目ID , " &
                               "SWITCH(M_補助科目.補助科目ID = '00' , M_勘定科目.科目名称 " &
                               "        ,M_補助科目.補助科目ID <> '00' , M_補助科目.補助科目名) AS 科目名称 " &
                               " ,M_補助科目.残高 AS 残高 " & _
                               " ,M_補助科目.ユーザー設定1 AS ユーザー設定1 " & _
                               " ,M_補助科目.ユーザー設定2 AS ユーザー設定2 " & _
                               " FROM M_勘定科目,M_補助科目 " &
                               " WHERE M_勘定科目.勘定科目ID = M_補助科目.勘定科目ID " &
                               " AND M_補助科目.ユーザID = " & frmMDIParent.giUserID & " AND M_勘定科目.勘定科目ID='" & Me._ParentKamokuID & "' " &
                               " AND M_補助科目.補助科目ID <> '00'", cn)
        Else
            ' With neither property set, the grid and DataBinded stay as they were.
            Exit Sub
        End If

        Dim da As New OleDb.OleDbDataAdapter(cm)
        ' Without clearing, Fill would add rows on top of the ones from the last binding.
        dt.Clear()
        da.Fill(Me.dt)
        'データをクリア
        Me.Rows.Clear()

        'データを追加
        If Me.dt.Rows.Count > 0 Then
            For Me.i = 0 To Me.dt.Rows.Count - 1
                ' A null balance becomes 0; each Rows.Add raises RowsAdded, which formats that
                ' balance as currency.
                Me.Rows.Add(Me.dt.Rows(Me.i)("科目ID"), Me.dt.Rows(Me.i)("科目名称"), IIf(IsDBNull(Me.dt.Rows(Me.i)("残高")), 0, Me.dt.Rows(Me.i)("残高")), _
                            Me.dt.Rows(Me.i)("ユーザー設定1"), Me.dt.Rows(Me.i)("ユーザー設定2"))
            Next
        End If

        ' Example: MaxRows 5 with 5 rows loaded turns adding off, because the count is at least
        ' the limit.
        Me._DataBinded = True
        'データバインドしたところ自動で追加不可にされるケースの対策
        If Me.dt.Rows.Count >= Me._MaxRows Then Me.AllowUserToAddRows = False
    End Sub

    'セルの編集開始（編集モード開始）した時に発生
    Private Sub uc補助科目データグリッド_CellBeginEdit( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellCancelEventArgs) _
        Handles Me.CellBeginEdit
        '数値の場合のみ
        If e.ColumnIndex = 2 AndAlso IsNumeric(Me(e.ColumnIndex, e.RowIndex).Value) Then
            '編集開始時に通貨表示を数値に戻す
            Me(e.ColumnIndex, e.RowIndex).Value = CInt(Me(e.ColumnIndex, e.RowIndex).Value)
        End If
    End Sub
    ''' <summary>
    ''' A new row gets -1 as its ID, balance 0 and empty settings, so the balance cell begins as a
    ''' number.
    ''' </summary>
    Private Sub uc補助科目データグリッド_DefaultValuesNeeded(sender As Object, e As DataGridViewRowEventArgs) Handles Me.DefaultValuesNeeded
        e.Row.Cells(0).Value = -1
        e.Row.Cells(2).Value = 0
        e.Row.Cells(3).Value = ""
        e.Row.Cells(4).Value = ""
    End Sub

    '＜＜＜＜　編集コントロール表示イベント　＞＞＞＞
    'dgvがセルの編集コントロール(TextBoxなど)を表示するときに発生する
    Private Sub dgv_EditingControlShowing(sender As Object, _
                 e As DataGridViewEditingControlShowingEventArgs) _
                 Handles Me.EditingControlShowing
        '編集コントロールがTextBoxの場合のみ処理する
        If TypeOf e.Control Is DataGridViewTextBoxEditingControl Then
            ' The sender is this grid; the current cell decides which column is being edited.
            Dim dgv2 As DataGridView = CType(sender, DataGridView)
            Dim tb As DataGridViewTextBoxEditingControl = CType(e.Control, DataGridViewTextBoxEditingControl)
            RemoveHandler tb.KeyPress, AddressOf TextBox_KeyPress
            '一度セットしたハンドラを消去し、同じメソッドのハンドラをセットする
            'ちなみにハンドラをセットしたままにすると、複数セット（この場合TextBoxは
            '編集コントロールとして使いまわされる）＝TextBox_KeyPressメソッドが複数
            'コールされる
            If dgv2.CurrentCell.OwningColumn.Index = 2 Then
                '残高列の場合のみハンドラをセットする
                AddHandler tb.KeyPress, AddressOf TextBox_KeyPress
            End If
        End If
    End Sub

    ''' <summary>
    ''' Filters each key typed into the balance editor, using the rules below, and beeps when a key
    ''' is rejected.
    ''' </summary>
    Private Sub TextBox_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        'TextBoxがイベントを引き起こしたため、イベントパラメータのsenderは必ずTextBox
        Dim tb As TextBox = CType(sender, TextBox)
        ' Each rule below can only set the flag, so the key is rejected if any rule fails.
        Dim CancelFlg As Boolean = False
        '数値＋コントロールが入力を許可する、（オプションで）マイナス符号）
        If Not (System.Char.IsDigit(e.KeyChar) Or
                System.Char.IsControl(e.KeyChar) Or
                (Me._EnableMinus And e.KeyChar = "-"c)) Then
            ' Letters and symbols are rejected; a minus sign passes only when EnableMinus is on.
            CancelFlg = True
        End If
        ' A second minus is rejected if the text already has one.
        If Me._EnableMinus And (tb.Text.Contains("-") And e.KeyChar = "-"c) Then
            CancelFlg = True
        End If
        'マイナス符号がセットされる場合の入力位置の先頭への強制
        If e.KeyChar = "-"c And Me._EnableMinus Then tb.SelectionStart = 0
        '入力文字数を制限
        If tb.Text.Replace("-", "").Length > 8 And e.KeyChar <> ChrW(Keys.Back) And _
            e.KeyChar <> "-"c Then
            ' The count ignores the minus sign; text already 9 digits long blocks more digits,
            ' e.g. 123456789 accepts only Backspace or '-'.
            CancelFlg = True
        End If
        'キャンセルの場合は入力を無効にする
        If CancelFlg Then
            Beep()
            ' Handled stops the character from reaching the text box.
            e.Handled = True
            Exit Sub
        End If
    End Sub

    '＜＜＜＜　セル編集モード終了後イベント　＞＞＞＞
    'コントロール表示後・ユーザ入力を許可してから、入力モードを終了するまでのイベント
    'セル処理の多くはこのイベント中に行う
    Private Sub uc補助科目データグリッド_CellEndEdit( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) _
        Handles Me.CellEndEdit

        'エラー項目のハイライトを解消
        Me.Rows(e.RowIndex).ErrorText = String.Empty
        '残高項目の場合のみ
        If e.ColumnIndex = 2 Then
            ' An empty or non-numeric value becomes a currency-formatted zero; otherwise 1234567
            ' becomes 1,234,567 with the culture's currency symbol.
            If Me(e.ColumnIndex, e.RowIndex).FormattedValue = "" OrElse Not IsNumeric(Me(e.ColumnIndex, e.RowIndex).Value) Then
                '空白または数値でない場合「\0」を設定
                Me(e.ColumnIndex, e.RowIndex).Value = FormatCurrency(0)
            Else
                '入力後のnumericValueをコンマ編集した値にセットする
                '「\」付与でもコンマ編集される
                Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value = _
                  FormatCurrency(Me.Rows(e.RowIndex).Cells(e.ColumnIndex).Value)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Rows.Count includes the blank new-row line, hence the +1 below.
    ''' </summary>
    Private Sub uc補助科目データグリッド_UserAddedRow( _
        ByVal sender As Object, _
        ByVal e As System.Windows.Forms.DataGridViewRowEventArgs) _
        Handles Me.UserAddedRow

        'MaxRows（上限数行数）が設定されていない場合は何もしない
        If Me._MaxRows = 0 Then Exit Sub
        '追加した結果行数が上限数以上になったらAllowUserToAddRowsをFalseにする
        If Me.Rows.Count = Me._MaxRows + 1 Then Me.AllowUserToAddRows = False
    End Sub

    ''' <summary>
    ''' Used by DataBind only when ChildKamokuID is empty, and quoted as text in the query.
    ''' </summary>
    Public Property ParentKamokuID() As Integer
        Get
            Return Me._ParentKamokuID
        End Get
        Set(ByVal value As Integer)
            Me._ParentKamokuID = value
        End Set
    End Property

    ''' <summary>
    ''' Read by DataBind and UserAddedRow to decide when AllowUserToAddRows becomes False.
    ''' </summary>
    Public Property MaxRows() As Integer
        Get
            Return Me._MaxRows
        End Get
        Set(ByVal value As Integer)
            Me._MaxRows = value
        End Set
    End Property

    ''' <summary>
    ''' DataBind sets this True only after a query has run; the setter lets callers reset it.
    ''' </summary>
    Public Property DataBinded() As Boolean
        Get
            Return Me._DataBinded
        End Get
        Set(ByVal value As Boolean)
            Me._DataBinded = value
        End Set
    End Property

    Public Property ChildKamokuID() As String
        Get
            Return Me._ChildKamokuID
        End Get
        Set(ByVal value As String)
            Me._ChildKamokuID = value
        End Set
    End Property

    Public Property EnableMinus() As Boolean
        Get
            Return Me._EnableMinus
        End Get
        Set(ByVal value As Boolean)
            Me._EnableMinus = value
        End Set
    End Property

    Public Property PointFlg() As Boolean
        Get
            Return Me._PointFlg
        End Get
        Set(ByVal value As Boolean)
            Me._PointFlg = value
        End Set
    End Property

    ''' <summary>
    ''' Both DataBind's Rows.Add calls and user-added rows pass through here, so loaded balances are
    ''' stored as currency text until edited.
    ''' </summary>
    Private Sub uc補助科目データグリッド_RowsAdded(sender As Object, e As DataGridViewRowsAddedEventArgs) Handles Me.RowsAdded
        '行が追加された時、セルのチェックを行う
        '残高の場合のみチェック
        If IsNumeric(Me(2, e.RowIndex).Value) Then
            '数字の時、フォーマットは通貨形式にする
            Me(2, e.RowIndex).Value = FormatCurrency(Me(2, e.RowIndex).Value)
        End If
    End Sub
End Class
