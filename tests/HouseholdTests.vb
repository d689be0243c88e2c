''' <summary>
''' The household editions on a copy of account4.mdb: the FAMILY login with its registration and password
''' change (H1), and 家庭の経営分析 opened from the main window's menu (H4).
''' </summary>
Public Class HouseholdTests
    Inherits データベースの写し

    Public Sub New()
        MyBase.New("001_FamilyAccount8", "account4.mdb")
        FamilyAccount8.My.MySettings.Default("STR_VERSION") = "FAMILY"
        FamilyAccount8.mdl基本モジュール.cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=account4.mdb;"
    End Sub

    Public Overrides Sub Dispose()
        FamilyAccount8.My.MySettings.Default("STR_VERSION") = "KOZINZIGYOUNUSHI"
        FamilyAccount8.My.MyProject.Forms.frmMDIParent = Nothing
        MyBase.Dispose()
    End Sub

    ''' <summary>Runs 操作 while a timer fills in the dialog of type T that it opens, once.</summary>
    Private Sub 開いた画面で(Of T As Form)(ByVal 入力 As Action(Of T), ByVal 操作 As Action)
        Using タイマー As New Timer With {.Interval = 100}
            AddHandler タイマー.Tick, Sub()
                                       Dim f As T = Application.OpenForms.OfType(Of T).FirstOrDefault
                                       If f IsNot Nothing Then
                                           タイマー.Stop()
                                           入力(f)
                                       End If
                                   End Sub
            タイマー.Start()
            操作()
        End Using
    End Sub

    <Fact>
    Public Sub ログインから登録したユーザーはパスワードを確かめて入りパスワードを変えられる()
        Using f As New FamilyAccount8.frmログイン
            f.Show()
            開いた画面で(Of FamilyAccount8.frmRegistUser)(Sub(r)
                                                         r.txtUserName.Text = "hanako"
                                                         r.txtNewPassword.Text = "pw1"
                                                         r.txtChkPassword.Text = "pw1"
                                                         r.OKBtn.PerformClick()
                                                     End Sub, AddressOf f.btnRegist.PerformClick)
            Assert.Equal(13, 読む("SELECT COUNT(*) FROM M_13月 WHERE ユーザID=1").Rows(0)(0))

            開いた画面で(Of FamilyAccount8.frmChgPW)(Sub(c)
                                                    c.txtOldPW.Text = "pw1"
                                                    c.txtNewPW.Text = "pw2"
                                                    c.txtChkPW.Text = "pw2"
                                                    c.btnOK.PerformClick()
                                                End Sub, AddressOf f.btnChgPW.PerformClick)
            f.txtPassword.Text = "pw1"
            f.btnOK.PerformClick()
            Assert.Equal("パスワードが違います。", f.lblMsg.Text)
            f.txtPassword.Text = "pw2"
            f.btnOK.PerformClick()
            Assert.Equal(DialogResult.OK, f.DialogResult)
        End Using
        Assert.Equal(1, FamilyAccount8.My.MyProject.Forms.frmMDIParent.giUserID)
        Assert.Equal("hanako", FamilyAccount8.My.MyProject.Forms.frmMDIParent.gsUserName)
    End Sub

    <Fact>
    Public Sub 家庭の経営分析はメニューから開き一年の収入と消費と財産から比率を出す()
        利用者1で開く("account4.mdb")
        FamilyAccount8.mdl伝票モジュール.伝票登録(#4/25/2026#, "1000", "00", "5000", "00", 300000, "給料")
        FamilyAccount8.mdl伝票モジュール.伝票登録(#4/30/2026#, "4002", "01", "1000", "00", 100000, "食糧費")
        Dim 親 As FamilyAccount8.frmMDIParent = FamilyAccount8.My.MyProject.Forms.frmMDIParent
        親.Show()
        親.家庭の経営分析ToolStripMenuItem.PerformClick()
        Dim f As FamilyAccount8.frm家庭の経営分析 = 親.MdiChildren.OfType(Of FamilyAccount8.frm家庭の経営分析).Single
        Assert.Equal({"66.6 ％", "66.6 ％", "100 ％", "2 年"}, {f.lbTuuzyouSyouhi.Text, f.lbToukiSyouhi.Text, f.lbZaisanritu.Text, f.lbSeikatukanounen.Text})
        親.Close()
    End Sub

End Class
