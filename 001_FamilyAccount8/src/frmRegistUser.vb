Option Compare Text

Public Class frmRegistUser


    Private Sub frmRegistUser_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If GetUserCount() = 0 AndAlso GetHojoUserCount("1") <> 0 Then
        End If
    End Sub
    ''' <summary>
    ''' Validates the input, rejects an existing user name, assigns the next user ID and inserts the
    ''' user, then seeds the standard and auxiliary item masters for that ID before closing.
    ''' </summary>
    Private Sub OKBtn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKBtn.Click

        Dim i As Integer
        Dim cmd As New OleDb.OleDbCommand()
        Dim da As OleDb.OleDbDataAdapter
        Dim dt As DataTable

        ' Both messages are cleared first so only the current error is shown.
        lblUserMsg.Text = ""
        lblPasswordMsg.Text = ""

        ' Trim makes a blank or spaces-only name fail, but the duplicate check and the insert
        ' still use the untrimmed text.
        If Trim(txtUserName.Text) = "" Then
            lblUserMsg.Text = "ユーザー名を入力してください。"
            Exit Sub
        End If

        ' An ordinal comparison keeps this check case-sensitive, whereas a plain = would ignore
        ' case under Option Compare Text.
        If Not String.Equals(txtNewPassword.Text, txtChkPassword.Text, StringComparison.Ordinal) Then
            lblPasswordMsg.Text = "パスワードに誤りがあります。"
            txtNewPassword.Text = ""
            txtChkPassword.Text = ""
            Exit Sub
        End If

        'ユーザー名の重複をチェック
        cmd = New OleDb.OleDbCommand("SELECT COUNT(*) FROM M_ユーザ管理 WHERE ユーザ名=? ", cn)
        ' OleDb binds ? placeholders by position, so the order of Add calls matters.
        cmd.Parameters.AddWithValue("?", txtUserName.Text)
        da = New OleDb.OleDbDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)

        If dt.Rows(0).Item(0) > 0 Then
            lblUserMsg.Text = "登録済みのユーザ名です。"
            Exit Sub
        End If

        ' The new ID is the highest existing ID plus one, for example 7 gives 8.
        cmd = New OleDb.OleDbCommand("SELECT MAX(ユーザID) FROM M_ユーザ管理 ", cn)
        da = New OleDb.OleDbDataAdapter(cmd)
        dt = New DataTable
        da.Fill(dt)

        ' MAX returns NULL on an empty table, so the first user gets ID 1.
        If IsDBNull(dt.Rows(0).Item(0)) Then
            i = 1
        Else
            i = dt.Rows(0).Item(0) + 1
        End If

        'ユーザー情報の登録
        cn.Open()
        ' Finally closes the connection even when the insert throws.
        Try

            ' The ID is concatenated as an integer, while name and password are bound in that
            ' order.
            cmd = New OleDb.OleDbCommand("INSERT INTO M_ユーザ管理 (ユーザID,ユーザ名,パスワード) VALUES  (" & i & " ,? ,?)", cn)
            cmd.Parameters.AddWithValue("?", txtUserName.Text)
            cmd.Parameters.AddWithValue("?", txtNewPassword.Text)
            cmd.ExecuteNonQuery()

        Finally
            cn.Close()
        End Try

        '標準項目マスタの登録 
        InsSetting_NEW(i)
        '補助項目マスタの登録
        InsHojokamoku_NEW(i)

        ' The form closes only after both masters are written for ID i.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Closes without saving anything.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()

    End Sub

    ''' <summary>
    ''' Enter moves focus like Tab, and Shift+Enter moves it backward.
    ''' </summary>
    Private Sub txtChkPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtChkPassword.KeyDown

        ' Enter キーが押されたかを調べる
        If e.KeyCode = Keys.Enter Then
            Dim bShift As Boolean
            'Shift キーが押されているか調べる
            bShift = (e.Modifiers <> Keys.Shift)
            'フォーカスを移動する
            Me.SelectNextControl(Me.ActiveControl, bShift, True, True, True)
            'Enter キーが押されたとき、ビープ音が鳴らないようにする
            e.Handled = True
        End If


    End Sub
    ''' <summary>
    ''' Same Enter navigation as the confirmation field.
    ''' </summary>
    Private Sub txtNewPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtNewPassword.KeyDown


        ' Enter キーが押されたかを調べる
        If e.KeyCode = Keys.Enter Then
            Dim bShift As Boolean
            'Shift キーが押されているか調べる
            bShift = (e.Modifiers <> Keys.Shift)
            'フォーカスを移動する
            Me.SelectNextControl(Me.ActiveControl, bShift, True, True, True)
            'Enter キーが押されたとき、ビープ音が鳴らないようにする
            e.Handled = True
        End If


    End Sub
    ''' <summary>
    ''' Same Enter navigation as the password fields.
    ''' </summary>
    Private Sub txtUserName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtUserName.KeyDown


        ' Enter キーが押されたかを調べる
        If e.KeyCode = Keys.Enter Then
            Dim bShift As Boolean
            'Shift キーが押されているか調べる
            bShift = (e.Modifiers <> Keys.Shift)
            'フォーカスを移動する
            Me.SelectNextControl(Me.ActiveControl, bShift, True, True, True)
            'Enter キーが押されたとき、ビープ音が鳴らないようにする
            e.Handled = True
        End If


    End Sub
End Class
