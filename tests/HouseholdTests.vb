''' <summary>
''' The household editions on a copy of account4.mdb: the FAMILY login with a user registered, refused
''' with a wrong password, let in with the right one and the password changed; 家庭の経営分析.
''' </summary>
Public Class HouseholdTests
    Inherits データベースの写し

    Public Sub New()
        MyBase.New("001_FamilyAccount8", "account4.mdb")
        FamilyAccount8.mdl基本モジュール.cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=account4.mdb;"
    End Sub

    <Fact>
    Public Sub 登録したユーザーはパスワードを確かめてログインしパスワードを変えられる()
        Using r As New FamilyAccount8.frmRegistUser
            r.Show()
            r.txtUserName.Text = "hanako"
            r.txtNewPassword.Text = "pw1"
            r.txtChkPassword.Text = "pw1"
            r.OKBtn.PerformClick()
        End Using
        Assert.Equal(13, 読む("SELECT COUNT(*) FROM M_13月 WHERE ユーザID=1").Rows(0)(0))
        Using c As New FamilyAccount8.frmChgPW
            c.USER_ID = "1"
            c.OLD_PW = "pw1"
            c.Show()
            c.txtOldPW.Text = "pw1"
            c.txtNewPW.Text = "pw2"
            c.txtChkPW.Text = "pw2"
            c.btnOK.PerformClick()
        End Using
        Using f As New FamilyAccount8.frmログイン
            f.Show()
            f.txtPassword.Text = "pw1"
            f.btnOK.PerformClick()
            Assert.Equal("パスワードが違います。", f.lblMsg.Text)
            f.txtPassword.Text = "pw2"
            f.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal("hanako", FamilyAccount8.My.MyProject.Forms.frmMDIParent.gsUserName)
    End Sub

    ''' <summary>
    ''' In a household edition 仕訳日計表 opens the 売掛金 screen for an その他預金 (1051) voucher. Its
    ''' quick-pick grid is blank there, and a click on it picks no account.
    ''' </summary>
    <Fact>
    Public Sub 家庭版で仕訳日計表から開いた売掛金の画面は主な科目の表を押しても科目を選ばない()
        利用者1で開く("account4.mdb")
        FamilyAccount8.My.MySettings.Default("STR_VERSION") = "STANDARD"
        Try
            FamilyAccount8.mdl伝票モジュール.伝票登録(New Date(FamilyAccount8.mdl基本モジュール.設定年, 1, 10), "1051", "00", "1000", "00", 1000, "預け入れ")
            Dim 主 As FamilyAccount8.frmMDIParent = 主画面()
            主.仕訳日計表ToolStripMenuItem.PerformClick()
            Dim f As FamilyAccount8.frm仕訳日計表 = FamilyAccount8.My.MyProject.Forms.frm仕訳日計表
            f.ListBox1.SelectedIndex = 0
            f.dgv1.Rows(0).Selected = True
            f.ShowInputForm.PerformClick()
            Dim 入力 As FamilyAccount8.frm売掛金未収金入力 = Assert.IsType(Of FamilyAccount8.frm売掛金未収金入力)(主.ActiveMdiChild)
            入力.dgvOmonaKamoku.CurrentCell = 入力.dgvOmonaKamoku(0, 0)
            セルを押す(入力.dgvOmonaKamoku, 0, 0)
            Assert.Equal(-1, 入力.科目選択コンボ.SelectedIndex)
        Finally
            FamilyAccount8.My.MySettings.Default("STR_VERSION") = "KOZINZIGYOUNUSHI"
        End Try
    End Sub

    <Fact>
    Public Sub 家庭の経営分析は一年の収入と消費と財産から比率を出す()
        利用者1で開く("account4.mdb")
        FamilyAccount8.mdl伝票モジュール.伝票登録(#4/25/2026#, "1000", "00", "5000", "00", 300000, "給料")
        FamilyAccount8.mdl伝票モジュール.伝票登録(#4/30/2026#, "4002", "01", "1000", "00", 100000, "食糧費")
        Using f As New FamilyAccount8.frm家庭の経営分析
            f.Show()
            Assert.Equal({"66.6 ％", "66.6 ％", "100 ％", "2 年"}, {f.lbTuuzyouSyouhi.Text, f.lbToukiSyouhi.Text, f.lbZaisanritu.Text, f.lbSeikatukanounen.Text})
        End Using
    End Sub

End Class
