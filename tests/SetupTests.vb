''' <summary>
''' 初期設定: frm初期設定 and the opening balance sheet frm初期設定_BSPL, run through the forms'
''' own code on a copy of the built account4_Sole.mdb (the default edition 個人事業版) in a temp folder.
''' </summary>
Public Class SetupTests
    Inherits データベースの写し

    Private WithEvents 確認応答 As New Timer With {.Interval = 100}

    ''' <summary>User 1 made from the template rows, as the first start makes it.</summary>
    Public Sub New()
        利用者1で開く()
        確認応答.Start()
    End Sub

    Public Overrides Sub Dispose()
        確認応答.Stop()
        FamilyAccount8.My.MyProject.Forms.frmMDIParent = Nothing
        MyBase.Dispose()
    End Sub

    ''' <summary>Answers はい to the form's 「よろしいですか？」 (and closes any other message) while it waits.</summary>
    Private Sub 確認応答_Tick(sender As Object, e As EventArgs) Handles 確認応答.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).Where(Function(x) x.GetType.Name = "MessageBoxForm").ToList
            f.DialogResult = DialogResult.Yes
        Next
    End Sub

    ''' <summary>A row the user types in: under Mono the grid leaves its other cells Nothing.</summary>
    Private Sub 行を入力(ByVal dgv As DataGridView, ByVal 名前 As String, ByVal 金額 As String, Optional ByVal 種類 As String = Nothing)
        Dim r As DataGridViewRow = dgv.Rows(dgv.Rows.Add())
        r.Cells(1).Value = 名前
        r.Cells(2).Value = 金額
        r.Cells(3).Value = 種類
    End Sub

    <Fact>
    Public Sub 科目入力終了で期初残高と開始月が保存され初期貸借対照表に出る()
        Dim f As New FamilyAccount8.frm初期設定
        f.Show()
        f.cbx開始月.SelectedIndex = 3
        f.txt現金.Text = "50000"
        行を入力(f.dgv普通預金, "A銀行", "200000")
        f.txt家族財産残高.Text = "100000"
        f.btnFinish.PerformClick()

        Assert.Equal("4", FamilyAccount8.mdl基本モジュール.Get設定値("month"))
        Assert.Equal("1", FamilyAccount8.mdl基本モジュール.Get設定値("init"))
        Assert.Equal(4, 読む("SELECT 伝票ID FROM T_伝票 WHERE ユーザID=1 AND 期初=-1").Rows.Count)
        Assert.Equal({"1000/00:50000", "1003/00:200000", "1003/01:200000", "3000/00:100000", "3001/00:150000"},
                     読む("SELECT 勘定科目ID & '/' & 補助科目ID & ':' & 金額 FROM T_伝票集計 WHERE ユーザID=1 AND 月=0 AND 金額<>0 ORDER BY 1").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))

        ' The balance sheet opened as a child of the main window, and shows once that window does.
        FamilyAccount8.My.MyProject.Forms.frmMDIParent.Show()
        Dim bs As FamilyAccount8.frm初期設定_BSPL = FamilyAccount8.My.MyProject.Forms.frm初期設定_BSPL
        Assert.Equal("初期・個人事業貸借対照表", bs.Text)
        Dim 資産 As Dictionary(Of String, Object) = bs.UcBS1.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) r.Cells(0).Value.ToString, Function(r) r.Cells(1).Value)
        Assert.Equal(50000L, CLng(資産("　現金")))
        Assert.Equal(200000L, CLng(資産("　　A銀行")))
        Assert.Equal(250000L, CLng(資産("　　　資産合計")))
        Assert.Contains(bs.UcBS2.Rows.Cast(Of DataGridViewRow), Function(r) r.Cells(0).Value = "　剰余金" AndAlso CLng(r.Cells(1).Value) = 150000)
    End Sub

    ''' <summary>Each row keeps its own 預金の種類; a row with none must not take the row above's.</summary>
    <Fact>
    Public Sub 科目入力終了は行ごとの種類を保存し空にした金額の行も残す()
        Dim f As New FamilyAccount8.frm初期設定
        f.Show()
        行を入力(f.dgv定期性預金, "X定期", "300000", "スーパー定期")
        行を入力(f.dgv定期性預金, "Y定期", Nothing)
        ' The user passes through Y定期's empty amount: the grid writes its empty-amount value in CellEndEdit.
        f.TabControl1.SelectedTab = f.dgv定期性預金.Parent
        f.dgv定期性預金.CurrentCell = f.dgv定期性預金(2, 1)
        f.dgv定期性預金.EndEdit()
        f.btnFinish.PerformClick()

        Assert.Equal({"X定期:300000:スーパー定期", "Y定期:0:"},
                     読む("SELECT 補助科目名 & ':' & 残高 & ':' & ユーザー設定1 FROM M_補助科目 WHERE ユーザID=1 AND 勘定科目ID='1050' AND 補助科目ID<>'00' ORDER BY 補助科目ID").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Sub

    ''' <summary>A row counts only if it has a name: an amount on a row with none goes neither into the assets nor into 剰余金.</summary>
    <Fact>
    Public Sub 名前のない行の金額は資産にも剰余金にも入らない()
        Dim f As New FamilyAccount8.frm初期設定
        f.Show()
        f.txt現金.Text = "50000"
        行を入力(f.dgv普通預金, Nothing, "200000")
        f.btnFinish.PerformClick()

        Assert.Equal({"1000/00:50000", "3001/00:50000"},
                     読む("SELECT 勘定科目ID & '/' & 補助科目ID & ':' & 金額 FROM T_伝票集計 WHERE ユーザID=1 AND 月=0 AND 金額<>0 ORDER BY 1").Rows.Cast(Of DataRow).Select(Function(r) r(0).ToString))
    End Sub

    <Fact>
    Public Sub 個人事業版の初期設定は16ページで開き棚卸合計は数に戻せる()
        Using f As New FamilyAccount8.frm初期設定
            f.Show()
            Assert.Equal(16, f.TabControl1.TabPages.Count)
            Assert.Equal("事業財産", f.TabControl1.TabPages(15).Text)
            ' The 棚卸資産 total box takes its amount back as a number when it gets the focus.
            f.TabControl1.SelectedTab = f.通貨入力棚卸合計.Parent
            f.通貨入力棚卸合計.Focus()
            Assert.Equal("0", f.通貨入力棚卸合計.Text)
        End Using
    End Sub

    <Fact>
    Public Sub キャンセルは確かめて何も保存せずに閉じる()
        Dim f As New FamilyAccount8.frm初期設定
        f.Show()
        f.txt現金.Text = "50000"
        f.btnCancel.PerformClick()
        Assert.True(f.IsDisposed)
        Assert.Equal("0", FamilyAccount8.mdl基本モジュール.Get設定値("init"))
        Assert.Equal(0, 読む("SELECT 伝票ID FROM T_伝票 WHERE ユーザID=1").Rows.Count)
    End Sub

End Class
