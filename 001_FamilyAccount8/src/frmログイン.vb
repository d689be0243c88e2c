''' <summary>
''' Lets a user log in by picking a name and typing the password. LoadUser fills the combo box from
''' M_ユーザ管理 and sets which buttons are enabled. The OK handler compares the typed text with the
''' stored password of the selected row. On a match it copies the user's ID and name into
''' frmMDIParent's shared fields. The register and change-password buttons open modal dialogs, then
''' call LoadUser again, so each resets the selection afterwards.
''' </summary>
Public Class frmログイン

    ' *-----------------------------------------------------------------------------------
    ' * 機能      : ファミリー版のログイン。ユーザーを選びパスワードを確かめる
    ' *             (OK で閉じる。キャンセルで閉じると MyApplication が起動を終える)
    ' *-----------------------------------------------------------------------------------
    Private Sub frmログイン_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        LoadUser()
    End Sub

    'ユーザー一覧の読込
    Private Sub LoadUser()
        Dim cmd As New OleDb.OleDbCommand("SELECT ユーザID, ユーザ名, パスワード FROM M_ユーザ管理 ORDER BY ユーザID", cn)
        Dim da As New OleDb.OleDbDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)

        cmbUser.DataSource = dt
        cmbUser.DisplayMember = "ユーザ名"
        cmbUser.ValueMember = "ユーザID"
        '登録できるユーザー数には上限がある
        btnRegist.Enabled = dt.Rows.Count < My.Settings.USERS_UPPER_LIMIT
        ' Password change stays disabled while there are no users, because btnChgPW_Click uses
        ' SelectedItem without a null check.
        btnChgPW.Enabled = dt.Rows.Count > 0
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Dim row As DataRowView = cmbUser.SelectedItem

        lblMsg.Text = ""
        If row Is Nothing Then
            lblMsg.Text = "ユーザーを登録してください。"
            Exit Sub
        End If

        If row("パスワード").ToString <> txtPassword.Text Then
            lblMsg.Text = "パスワードが違います。"
            txtPassword.Text = ""
            txtPassword.Focus()
            Exit Sub
        End If

        ' Later queries read giUserID from here, for example as their @ユーザID parameter.
        frmMDIParent.giUserID = row("ユーザID")
        frmMDIParent.gsUserName = row("ユーザ名").ToString
        Me.DialogResult = DialogResult.OK
    End Sub

    Private Sub btnRegist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRegist.Click
        Dim frmShow As frmRegistUser = New frmRegistUser
        frmShow.StartPosition = FormStartPosition.CenterParent
        frmShow.ShowDialog(Me)
        frmShow.Dispose()
        LoadUser()
        '登録したユーザーを選ぶ
        cmbUser.SelectedIndex = cmbUser.Items.Count - 1
    End Sub

    Private Sub btnChgPW_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChgPW.Click
        Dim row As DataRowView = cmbUser.SelectedItem
        ' The index is saved because LoadUser rebinds the combo box, which loses the selection.
        Dim intIndex As Integer = cmbUser.SelectedIndex
        Dim frmShow As frmChgPW = New frmChgPW

        frmShow.USER_ID = row("ユーザID").ToString
        frmShow.OLD_PW = row("パスワード").ToString
        frmShow.lblUserName.Text = row("ユーザ名").ToString
        frmShow.StartPosition = FormStartPosition.CenterParent
        frmShow.ShowDialog(Me)
        frmShow.Dispose()
        LoadUser()
        cmbUser.SelectedIndex = intIndex
    End Sub

End Class
