' Lets the user pick an account from M_ユーザ管理 and set a temporary password for it. Load binds each
' user name to a value joining the ID and current password with SEP. OK splits out the ID,
' requires a non-empty password, asks for confirmation, then calls UpdPassWord.
Imports System.Data.OleDb

Public Class frm仮パスワード設定
    ''' <summary>
    ''' The ID is the text before the separator, e.g. "7:::::abc" gives 7.
    ''' </summary>
    Private Const SEP As String = ":::::"

    Public giUserID As Integer

    Private Sub frm仮パスワード設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Dim cmd As New OleDbCommand()
        Dim da As OleDbDataAdapter
        Dim dtTemplate As DataTable

        cmd = New OleDbCommand("SELECT ユーザ名, CStr(ユーザID) + '" & SEP & "' + パスワード AS ユーザ情報 " & _
                               "FROM M_ユーザ管理 ", cn)
        da = New OleDbDataAdapter(cmd)
        dtTemplate = New DataTable

        da.Fill(dtTemplate)

        If dtTemplate.Rows.Count = 0 Then
            MessageBox.Show("仮パスワードを設定するユーザーがいません。")

            ' With no rows the combo box has no data, so hiding OK stops the click handler from
            ' reading an empty SelectedValue.
            btnOK.Visible = False
        Else
            btnOK.Visible = True

            Me.cmbUserName.DataSource = dtTemplate

            Me.cmbUserName.DisplayMember = "ユーザ名"
            Me.cmbUserName.ValueMember = "ユーザ情報"

        End If

    End Sub

    Private Sub Cancel_Click(sender As Object, e As EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub btnOK_Click(sender As Object, e As EventArgs) Handles btnOK.Click
        Dim iNewID As Integer = 0

        Me.lblNewPWMsg.Text = ""

        iNewID = CInt(Split(Me.cmbUserName.SelectedValue.ToString, SEP)(0))

        If Me.txtNewPW.Text = "" Then
            Me.lblNewPWMsg.Text = "仮パスワードを設定してください。"
            Exit Sub
        End If

        If MsgBox("仮パスワードを設定してよろしいですか。", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "確認メッセージ") = MsgBoxResult.Yes Then
            UpdPassWord(iNewID, Me.txtNewPW.Text)
            MessageBox.Show("仮パスワードを設定しました。")
            Me.Close()

        End If

    End Sub

End Class
