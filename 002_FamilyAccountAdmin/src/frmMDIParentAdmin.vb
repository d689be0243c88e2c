' Guards the admin MDI window with a startup password, then points the shared connection cn at an
' Access database and lets toolbar buttons open child screens. An empty or wrong password ends the
' application. Load then tries the path saved in settings; if that fails it asks for an .mdb file
' and retries once, closing the window on cancel or on a second failure. Each toolbar handler
' reuses one default instance of its form.
Imports System.Data.OleDb

Public Class frmMDIParentAdmin

    Private Sub frmMDIParentAdmin_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load
        Dim str補助科目パスワード As String
        Dim strPasword As String = ""

        ' パスワード要求のダイアログを表示する
        strPasword = InputBox("起動パスワードを入力してください。", "パスワード入力")
        ' ユーザーがキャンセルか、何も入力せずに OK がクリックされたか確認する。
        If strPasword = String.Empty Then
            ' Cancel ボタンがクリックされたか、
            ' 空の文字列が入力された場合などは、終了する
            End
        Else
            ' End stops the whole application at once, so no later step of Load runs after a wrong
            ' entry.
            If strPasword <> "YOUR_STARTUP_PASSWORD" Then
                MsgBox("パスワードが間違っています。")
                End
            End If
        End If

        ' パスワードが正しいとき
        Me.Size = New Size(1050, 550)

        ''''' MDBファイル接続 ''''''
        str補助科目パスワード = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=[0];Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD;"
        ' The [0] marker is replaced by a file path, so the same string serves both the saved path
        ' and the one picked below.
        Try
            ' 前回開いたmdbファイルに接続
            cn = New OleDbConnection(Replace(str補助科目パスワード, "[0]", My.Settings.account4ConnectionString))
            ' Opened and closed at once only to prove the file can be reached; cn is left closed
            ' for later use.
            cn.Open()
            cn.Close()
        Catch ex As Exception
            '------------------------------------------------------------'
            '　　　【　 mdbファイル選択ダイアログ表示 】            '
            '------------------------------------------------------------'
            Dim ofd1 As New OpenFileDialog
            ofd1.FileName = "account4.mdb"
            ofd1.InitialDirectory = "|DataDirectory|"
            ofd1.Filter = _
            "ACCESSファイル(*.mdb)|*.mdb|すべてのファイル(*.*)|*.*"
            ofd1.FilterIndex = 1
            ofd1.Title = "接続するACCESSファイルを選択してください"
            ' mdbファイル選択ダイアログ閉じた際でキャンセルボタン押下時フォーム終了
            If ofd1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                ' Closing the form inside Load ends this window before it is shown.
                Me.Close()
                Exit Sub
            End If

            Try
                ' cn is replaced with a connection to the chosen file, so the child screens work
                ' on that file in this run.
                cn = New OleDbConnection(Replace(str補助科目パスワード, "[0]", ofd1.FileName))
                cn.Open()
                cn.Close()

            Catch ex2 As Exception
                MsgBox("選択されたファイルに接続できませんでした。")
                Me.Close()
            End Try
        End Try
    End Sub

    Private Sub 年度更新StripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 年度更新StripButton.Click
        Cursor.Current = Cursors.WaitCursor ' マウス ポインタを砂時計にする
        ' If the default instance is already open it is only brought forward; otherwise it is made
        ' a child of this window and shown.
        If frm年度更新.Visible Then
            frm年度更新.BringToFront()
        Else
            frm年度更新.StartPosition = FormStartPosition.Manual
            frm年度更新.MdiParent = Me
            frm年度更新.Show()
        End If
        Cursor.Current = Cursors.Default ' マウス ポインタを通常のポインタにする
    End Sub

    Private Sub 勘定科目登録StripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 勘定科目登録StripButton.Click
        Cursor.Current = Cursors.WaitCursor ' マウス ポインタを砂時計にする
        If frm勘定科目.Visible Then
            frm勘定科目.BringToFront()
        Else
            frm勘定科目.StartPosition = FormStartPosition.Manual
            frm勘定科目.MdiParent = Me
            frm勘定科目.Show()
        End If
        Cursor.Current = Cursors.Default ' マウス ポインタを通常のポインタにする
    End Sub

    Private Sub 補助科目登録StripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 補助科目登録StripButton.Click
        Cursor.Current = Cursors.WaitCursor ' マウス ポインタを砂時計にする
        ' This button opens the user picker rather than the sub-account screen; the picker opens
        ' that screen for the chosen user.
        If frmユーザーID選択.Visible Then
            frmユーザーID選択.BringToFront()
        Else
            frmユーザーID選択.StartPosition = FormStartPosition.Manual
            frmユーザーID選択.MdiParent = Me
            frmユーザーID選択.Show()
        End If
        Cursor.Current = Cursors.Default ' マウス ポインタを通常のポインタにする
    End Sub

    Private Sub 仮パスワード設定StripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 仮パスワード設定StripButton.Click
        Cursor.Current = Cursors.WaitCursor ' マウス ポインタを砂時計にする
        If frm仮パスワード設定.Visible Then
            frm仮パスワード設定.BringToFront()
        Else
            frm仮パスワード設定.StartPosition = FormStartPosition.Manual
            frm仮パスワード設定.MdiParent = Me
            frm仮パスワード設定.Show()
        End If
    End Sub

End Class
