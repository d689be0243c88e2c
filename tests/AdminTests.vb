''' <summary>
''' The admin program: each job run from its main window, through its forms and module, on
''' a copy of the account4.mdb its build makes, in a temp folder.
''' </summary>
Public Class AdminTests
    Inherits データベースの写し

    ''' <summary>
    ''' Each 50 ms tick answers any modal form the admin code is waiting on. ShowDialog runs its own
    ''' message loop, so this timer still fires while a button's PerformClick is blocked inside the
    ''' dialog.
    ''' </summary>
    Private WithEvents 応答 As New Timer With {.Interval = 50}
    ''' <summary>
    ''' Title of each modal form answered, in the order seen. Tests check it to prove that a prompt
    ''' or a confirmation was actually shown.
    ''' </summary>
    Private 聞かれたこと As New List(Of String)
    ''' <summary>
    ''' Set only by 起動, so Dispose closes the main window in tests that opened it, even when an
    ''' assert failed.
    ''' </summary>
    Private 開いた画面 As Form

    ''' <summary>
    ''' The copy is found through |DataDirectory|, as the start finds account4.mdb beside the exe.
    ''' </summary>
    Public Sub New()
        MyBase.New("002_FamilyAccountAdmin", "account4.mdb")
    End Sub

    Public Overrides Sub Dispose()
        If 開いた画面 IsNot Nothing Then 開いた画面.Close()
        応答.Stop()
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' The My.Forms default instance, which is the same form the admin code reaches. Each read goes
    ''' back through My.Forms.
    ''' </summary>
    Private ReadOnly Property 画面 As FamilyAccountAdmin.frmMDIParentAdmin
        Get
            Return FamilyAccountAdmin.My.MyProject.Forms.frmMDIParentAdmin
        End Get
    End Property

    ''' <summary>
    ''' Starts as the user does: the password box gets the start-up password the code holds, and
    ''' every later question is answered Yes (OK).
    ''' </summary>
    Private Sub 起動()
        応答.Start()
        開いた画面 = 画面
        画面.Show()
    End Sub

    ''' <summary>
    ''' A form with a text box is taken as the password prompt: it is filled in and answered OK. Any
    ''' other modal form is answered Yes.
    ''' </summary>
    Private Sub 応答_Tick(sender As Object, e As EventArgs) Handles 応答.Tick
        ' A snapshot list, so that forms closing during the loop do not disturb the enumeration.
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
            ' The main window and the MDI children are not modal and are left alone.
            If Not f.Modal Then Continue For
            聞かれたこと.Add(f.Text)
            Dim 入力 As TextBox = f.Controls.OfType(Of TextBox).FirstOrDefault
            If 入力 IsNot Nothing Then 入力.Text = "YOUR_STARTUP_PASSWORD"
            ' Setting DialogResult on a modal form ends its ShowDialog with that result.
            f.DialogResult = If(入力 Is Nothing, DialogResult.Yes, DialogResult.OK)
        Next
    End Sub

    ''' <summary>Runs SQL on the copy through the admin's own connection (late bound).</summary>
    Private Function 値(sql As String) As Object
        ' The admin module's own connection is held as Object and the command type is taken from
        ' its assembly, so everything is late bound. The connection is closed in Finally even when
        ' the query throws.
        Dim cn As Object = FamilyAccountAdmin.mdlAdmin基本モジュール.cn
        cn.Open()
        Try
            ' ExecuteScalar returns the first column of the first row. The asserts compare
            ' COUNT(*) results with Long values such as 0L and 2L.
            Return Activator.CreateInstance(cn.GetType.Assembly.GetType("System.Data.OleDb.OleDbCommand"), sql, cn).ExecuteScalar()
        Finally
            cn.Close()
        End Try
    End Function

    ''' <summary>
    ''' User 1 as the user program registers one: its row, then the program's own copy of user 0's
    ''' sub-accounts, on the same file (its account4.mdb in |DataDirectory|).
    ''' </summary>
    Private Sub ユーザー登録()
        値("INSERT INTO M_ユーザ管理(ユーザID, ユーザ名, パスワード) VALUES (1, 'taro', 'pw')")
        ' Points the user program at the same copy before it copies the sub-accounts, so the admin
        ' side reads the rows written here.
        FamilyAccount8.mdl基本モジュール.cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\account4.mdb;"
        FamilyAccount8.mdl基本モジュール.InsHojokamoku_NEW(1)
        ' Later calls into FamilyAccount8, such as Get科目名, run with user 1 set on its main form.
        FamilyAccount8.My.MyProject.Forms.frmMDIParent.giUserID = 1
    End Sub

    ''' <summary>
    ''' Finds the first row whose cell in the given column starts with the text. First throws when
    ''' nothing matches, so a missing row fails the test at that point.
    ''' </summary>
    Private Shared Function 行(dgv As DataGridView, 列 As Integer, 値 As String) As Integer
        Return dgv.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(列).Value.ToString.StartsWith(値)).Index
    End Function

    ''' <summary>Picks the user in frmユーザーID選択 and selects the account in the frm補助科目 it opens.</summary>
    Private Function 補助科目画面(ユーザー As String, 勘定科目ID As String) As FamilyAccountAdmin.frm補助科目
        画面.補助科目登録StripButton.PerformClick()
        Dim 選択 = FamilyAccountAdmin.My.MyProject.Forms.frmユーザーID選択
        選択.cmbUserName.SelectedIndex = 選択.cmbUserName.FindStringExact(ユーザー)
        選択.OK.PerformClick()
        Dim f = FamilyAccountAdmin.My.MyProject.Forms.frm補助科目
        ' Account rows read "ID：name". Appending the full-width colon keeps "4002" from matching a
        ' row such as "40021：".
        f.dgv科目一覧.CurrentCell = f.dgv科目一覧(0, 行(f.dgv科目一覧, 0, 勘定科目ID & "："))
        Return f
    End Function

    <Fact>
    Public Sub 起動パスワードを答えると管理者画面がaccount4_mdbにつながって開く()
        起動()
        Assert.Contains("パスワード入力", 聞かれたこと)
        Assert.True(画面.Visible)
        ' Late-bound comparison: a non-empty M_勘定科目 shows that the admin program opened the copy.
        Assert.True(値("SELECT COUNT(*) FROM M_勘定科目") > 0)
    End Sub

    <Fact>
    Public Sub 年度更新は打ち込んだキーから次の年度を作り年度の書き換えで元の年度を残さない()
        起動()
        画面.年度更新StripButton.PerformClick()
        ' Three columns of the first row get the typed key, then a commit. Adding a row and
        ' committing again creates year 2027 with TEST-00000002, one past the key that was typed.
        Dim f = FamilyAccountAdmin.My.MyProject.Forms.frm年度更新
        For 列 As Integer = 1 To 3
            f.dgvUpdYear(列, 0).Value = "TEST-00000001"
        Next
        f.btnCommit.PerformClick()
        f.btnRowsAdd.PerformClick()
        f.btnCommit.PerformClick()
        Assert.Equal("TEST-00000002", 値("SELECT F_LICENSE_KEY FROM T_ライセンス WHERE L_YEAR='2027'"))

        ' Renaming 2027 to 2028 must replace that row, not add another one. The grid shows 2026
        ' and 2028, and the table holds two rows.
        f.dgvUpdYear(0, 行(f.dgvUpdYear, 0, "2027")).Value = "2028"
        f.btnCommit.PerformClick()
        Assert.Equal("2026,2028", String.Join(",", f.dgvUpdYear.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(0).Value)))
        Assert.Equal(2L, 値("SELECT COUNT(*) FROM T_ライセンス"))
    End Sub

    <Fact>
    Public Sub 勘定科目を複製で追加し名称を変えて削除すると利用者プログラムの科目も変わる()
        起動()
        画面.勘定科目登録StripButton.PerformClick()
        Dim f = FamilyAccountAdmin.My.MyProject.Forms.frm勘定科目
        Dim g = f.dgv勘定科目
        Const 名称 As Integer = FamilyAccountAdmin.frm勘定科目.GridColId.COL_NAME
        g.CurrentCell = g(名称, 行(g, FamilyAccountAdmin.frm勘定科目.GridColId.COL_ID, "1051"))
        ' The copy of account 1051 is appended as the last row. After the rename and commit it
        ' gets ID 1052, and user 0's sub-account 00 takes the same name.
        f.btnCopy.PerformClick()
        g(名称, g.Rows.Count - 1).Value = "外貨預金"
        f.btnCommit.PerformClick()
        Assert.Equal("外貨預金", 値("SELECT 科目名称 FROM M_勘定科目 WHERE 勘定科目ID='1052'"))
        Assert.Equal("外貨預金", 値("SELECT 補助科目名 FROM M_補助科目 WHERE ユーザID=0 AND 補助科目ID='00' AND 勘定科目ID='1052'"))
        ユーザー登録()
        ' "105200" is account 1052 with sub-account 00, read through the user program after user 1
        ' was registered.
        Assert.Equal("外貨預金", FamilyAccount8.mdl基本モジュール.Get科目名("105200"))

        g(名称, 行(g, 名称, "外貨預金")).Value = "外貨普通預金"
        f.btnCommit.PerformClick()
        Assert.Equal("外貨普通預金", FamilyAccount8.mdl基本モジュール.Get科目名("105200"))

        g.CurrentCell = g(名称, 行(g, 名称, "外貨普通預金"))
        f.btnDel.PerformClick()
        f.btnCommit.PerformClick()
        Assert.Equal(0L, 値("SELECT COUNT(*) FROM M_補助科目 WHERE ユーザID=0 AND 勘定科目ID='1052'"))
        ' After the delete and commit, user 0's rows for 1052 are gone and the lookup gives an
        ' empty name.
        Assert.Equal("", FamilyAccount8.mdl基本モジュール.Get科目名("105200"))
    End Sub

    ''' <summary>Two accounts moved into one minor category in one session get the next two free IDs.</summary>
    <Fact>
    Public Sub 同じ小分類へ移した二つの勘定科目は別々の科目IDになる()
        起動()
        画面.勘定科目登録StripButton.PerformClick()
        Dim g = FamilyAccountAdmin.My.MyProject.Forms.frm勘定科目.dgv勘定科目
        Const 小分類 As Integer = FamilyAccountAdmin.frm勘定科目.GridColId.COL_SUBSUB
        Const ID As Integer = FamilyAccountAdmin.frm勘定科目.GridColId.COL_ID
        ' Both accounts move to 不動産 in one commit. The two accounts end up as 1101 (車両) and 1102
        ' (高額品) rather than sharing one ID.
        g(小分類, 行(g, ID, "1310")).Value = "不動産"
        g(小分類, 行(g, ID, "1320")).Value = "不動産"
        FamilyAccountAdmin.My.MyProject.Forms.frm勘定科目.btnCommit.PerformClick()
        Assert.Equal("車両", 値("SELECT 科目名称 FROM M_勘定科目 WHERE 勘定科目ID='1101'"))
        Assert.Equal("高額品", 値("SELECT 科目名称 FROM M_勘定科目 WHERE 勘定科目ID='1102'"))
    End Sub

    <Fact>
    Public Sub 補助科目は選んだユーザーに追加され削除され選び直すと次のユーザーの画面になる()
        起動()
        ユーザー登録()
        Dim f = 補助科目画面("0", "4002")
        f.btnRowsAdd.PerformClick()
        f.dgv補助科目一覧(1, f.dgv補助科目一覧.Rows.Count - 1).Value = "学用品費"
        f.btnCommit.PerformClick()
        ' The new sub-account under 4002 for user 0 gets ID 08.
        Assert.Equal("08", 値("SELECT 補助科目ID FROM M_補助科目 WHERE ユーザID=0 AND 勘定科目ID='4002' AND 補助科目名='学用品費'"))

        ' The account is selected again so that the sub-account grid shows the row to delete.
        f.dgv科目一覧.CurrentCell = f.dgv科目一覧(0, 行(f.dgv科目一覧, 0, "4002："))
        f.dgv補助科目一覧.CurrentCell = f.dgv補助科目一覧(1, 行(f.dgv補助科目一覧, 1, "学用品費"))
        f.btnDel.PerformClick()
        f.btnCommit.PerformClick()
        Assert.Equal(0L, 値("SELECT COUNT(*) FROM M_補助科目 WHERE 補助科目名='学用品費'"))

        画面.補助科目登録StripButton.PerformClick()
        Dim 選択 = FamilyAccountAdmin.My.MyProject.Forms.frmユーザーID選択
        選択.cmbUserName.SelectedIndex = 選択.cmbUserName.FindStringExact("taro")
        選択.OK.PerformClick()
        ' The same toolbar path with taro chosen gives frm補助科目 for user 1.
        Assert.Equal(1, FamilyAccountAdmin.My.MyProject.Forms.frm補助科目.giUserID)
    End Sub

    <Fact>
    Public Sub 伝票のある補助科目は名称変更で伝票が残り削除で伝票も消える()
        起動()
        値("INSERT INTO T_伝票(ユーザID, 伝票日付, 借方勘定科目ID, 借方補助科目ID, 貸方勘定科目ID, 貸方補助科目ID, 金額, 摘要, 期初, 期末, 伝票登録日) VALUES (0, '2026-01-10 00:00:00', '4002', '01', '1000', '00', 1000, '米', 0, 0, '2026-01-10 00:00:00')")
        ' The voucher uses 4002 / 01. Renaming that sub-account keeps the voucher, while deleting
        ' it raises 伝票削除の確認, which the timer answers Yes, and removes the voucher.
        Dim f = 補助科目画面("0", "4002")
        f.dgv補助科目一覧(1, 0).Value = "食費"
        f.btnCommit.PerformClick()
        Assert.Equal(1L, 値("SELECT COUNT(*) FROM T_伝票"))

        f.dgv科目一覧.CurrentCell = f.dgv科目一覧(0, 行(f.dgv科目一覧, 0, "4002："))
        f.dgv補助科目一覧.CurrentCell = f.dgv補助科目一覧(1, 0)
        f.btnDel.PerformClick()
        f.btnCommit.PerformClick()
        Assert.Contains("伝票削除の確認", 聞かれたこと)
        Assert.Equal(0L, 値("SELECT COUNT(*) FROM T_伝票"))
    End Sub

    ''' <summary>行削除 with both cells of a row just added removes that row alone.</summary>
    <Fact>
    Public Sub 追加したばかりの補助科目の行は二つのセルを選んで削除できる()
        起動()
        Dim f = 補助科目画面("0", "4002")
        ' The row count before the add is also the index of the added row.
        Dim 行数 As Integer = f.dgv補助科目一覧.Rows.Count
        f.btnRowsAdd.PerformClick()
        f.dgv補助科目一覧.ClearSelection()
        f.dgv補助科目一覧(0, 行数).Selected = True
        f.dgv補助科目一覧(1, 行数).Selected = True
        f.btnDel.PerformClick()
        ' Only the added row went, so the count is back to what it was.
        Assert.Equal(行数, f.dgv補助科目一覧.Rows.Count)
    End Sub

    <Fact>
    Public Sub 仮パスワードを選んだユーザーに設定する()
        起動()
        ユーザー登録()
        画面.仮パスワード設定StripButton.PerformClick()
        Dim f = FamilyAccountAdmin.My.MyProject.Forms.frm仮パスワード設定
        f.cmbUserName.SelectedIndex = f.cmbUserName.FindStringExact("taro")
        f.txtNewPW.Text = "kari01"
        f.btnOK.PerformClick()
        ' The temporary password is stored as typed in M_ユーザ管理.
        Assert.Equal("kari01", 値("SELECT パスワード FROM M_ユーザ管理 WHERE ユーザID=1"))
    End Sub

End Class
