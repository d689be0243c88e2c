' Lets the administrator pick a user and opens the sub-account screen for that user's ID. Load
' fills the combo with each user's name and a value joining ID and password with SEP, plus a row
' whose name and ID are 0. OK takes the ID before SEP and passes it to frm補助科目.
Imports System.Data.OleDb

Public Class frmユーザーID選択
    Private Const SEP As String = ":::::"

    Private Sub frmログイン_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim userCmd As New OleDb.OleDbCommand()
        ' UNION drops duplicates, so the 0 row appears once; an empty table makes both parts
        ' return no rows.
        userCmd = New OleDbCommand("SELECT ユーザ名, CStr(ユーザID) + ':::::' + パスワード AS ユーザ情報 FROM M_ユーザ管理" _
        & " UNION " _
        & "SELECT 0 AS ユーザ名,'0'+ ':::::' AS ユーザ情報 FROM M_ユーザ管理", cn)

        Dim adp As New OleDbDataAdapter(userCmd)
        Dim ds As New DataTable
        adp.Fill(ds)
        If ds.Rows.Count = 0 Then
            ' An aggregate over no rows still returns one row with count 0, so this always yields
            ' the single 0 entry.
            userCmd = New OleDbCommand("SELECT IIF(count(*) = 0,'0') AS ユーザ名,IIF(count(*) = 0,'0:::::') AS ユーザ情報" _
        & " FROM (SELECT ユーザ名, CStr(ユーザID) + ':::::' + パスワード AS ユーザ情報 FROM M_ユーザ管理" _
        & " UNION " _
        & "SELECT 0 AS ユーザ名,'0'+ ':::::' AS ユーザ情報 FROM M_ユーザ管理)", cn)
            adp = New OleDbDataAdapter(userCmd)
            ds = New DataTable
            adp.Fill(ds)
        End If
        Me.cmbUserName.DataSource = ds
        Me.cmbUserName.DisplayMember = "ユーザ名"
        Me.cmbUserName.ValueMember = "ユーザ情報"
    End Sub

    Private Sub Cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel.Click
        Me.Close()
    End Sub

    Private Sub OK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK.Click
        ' For example 3:::::abc splits on SEP to 3, and the 0 row gives 0.
        If My.Forms.frm補助科目.Visible Then
            My.Forms.frm補助科目.Close()
        End If
        ' Set after the old screen is closed (a closed default instance is made anew) and before
        ' the form is shown; the text after the separator is not used here.
        frm補助科目.giUserID = CInt(Split(Me.cmbUserName.SelectedValue.ToString, SEP)(0))
        My.Forms.frm補助科目.StartPosition = FormStartPosition.Manual
        My.Forms.frm補助科目.MdiParent = frmMDIParentAdmin
        My.Forms.frm補助科目.Show()

        Me.Close()

    End Sub

    Private Sub txtPassword_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs)
        If e.KeyCode = Keys.Enter Then
            Me.SelectNextControl(Me.ActiveControl, Not (e.Modifiers = Keys.Shift), True, True, True)
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Enter moves focus forward, Shift+Enter backward.
    ''' </summary>
    Private Sub cmbUserName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles cmbUserName.KeyDown
        If e.KeyCode = Keys.Enter Then
            Me.SelectNextControl(Me.ActiveControl, Not (e.Modifiers = Keys.Shift), True, True, True)
            e.Handled = True
        End If
    End Sub
End Class
