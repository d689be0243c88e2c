''' <summary>
''' 元帳と一覧: 科目日別明細、科目月別残高、仕訳日計表、年の終わりに。組み上がった
''' account4_Sole.mdb の写しに伝票登録で伝票を入れ、画面のコードで読む。
''' </summary>
Public Class LedgerTests
    Inherits データベースの写し

    ''' <summary>
    ''' Every test starts from these four vouchers. Cash is 50,000 − 12,000 = 38,000 at the end of
    ''' April, then 38,000 − 2,000 + 30,000 = 66,000 at the end of May.
    ''' </summary>
    Public Sub New()
        ' 起動時と同じく利用者1を雛形から作る
        利用者1で開く()
        ' 4月: 売上 50,000 入金、仕入 12,000 出金 / 5月: 通信費 2,000 出金、売上 30,000 入金
        伝票("2026/04/01", "1000", "00", "5001", "00", 50000, "A社売上")
        伝票("2026/04/10", "4002", "02", "1000", "00", 12000, "仕入")
        伝票("2026/05/05", "4002", "05", "1000", "00", 2000, "電話代")
        伝票("2026/05/25", "1000", "00", "5001", "00", 30000, "B社売上")
    End Sub

    ''' <summary>
    ''' CDate parses the date string under the current culture.
    ''' </summary>
    Private Sub 伝票(日付 As String, 借方 As String, 借方補助 As String, 貸方 As String, 貸方補助 As String, 金額 As Long, 摘要 As String)
        FamilyAccount8.mdl伝票モジュール.伝票登録(CDate(日付), 借方, 借方補助, 貸方, 貸方補助, 金額, 摘要)
    End Sub

    Private Function 列(dgv As DataGridView, c As Integer) As String()
        Return dgv.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells(c).Value)).ToArray
    End Function

    ''' <summary>科目月別残高: clicks 明細 on the month's row, which opens the chosen account's 科目日別明細.</summary>
    Private Sub 月の明細を開く(f As FamilyAccount8.frm科目月別残高, 月の行 As Integer)
        ' DataGridView has no public way to click a cell, so its protected OnCellMouseClick is
        ' invoked by reflection. The event is a left click on column 2 of the given row.
        Dim クリック As New DataGridViewCellMouseEventArgs(2, 月の行, 0, 0, New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0))
        GetType(DataGridView).GetMethod("OnCellMouseClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.dgv1, {クリック})
    End Sub

    Private Sub 科目を選ぶ(f As FamilyAccount8.frm科目月別残高, 名称 As String)
        Dim l As ListBox = f.Uc科目選択リストボックス1
        ' Items are rows with a 名称 field. The name is trimmed before the exact match so that
        ' padded names still match.
        l.SelectedIndex = Enumerable.Range(0, l.Items.Count).First(Function(i) l.Items(i)("名称").ToString.Trim = 名称)
    End Sub

    <Fact>
    Public Sub 科目日別明細は月の伝票を残高つきで出す()
        Dim f As FamilyAccount8.frm科目日別明細 = FamilyAccount8.My.MyProject.Forms.frm科目日別明細
        ' Account 100000 is 現金, as the title check below shows.
        f.Kamoku = 100000
        f.Month = "5"
        f.Show()
        Assert.Equal({"電話代", "B社売上"}, 列(f.dgv1, 2))
        Assert.Equal({"0", "30000"}, 列(f.dgv1, 4))
        Assert.Equal({"2000", "0"}, 列(f.dgv1, 5))
        ' 4月末の 38,000 から続く
        Assert.Equal({"36000", "66000"}, 列(f.dgv1, 6))
        Assert.Equal("現金　5月", f.lblタイトル.Text)
        f.Close()
    End Sub

    <Fact>
    Public Sub 科目月別残高は資産を月ごとに積み上げ損益は月ごとに出し明細から日別明細を開く()
        Dim f As FamilyAccount8.frm科目月別残高 = FamilyAccount8.My.MyProject.Forms.frm科目月別残高
        f.Show()
        科目を選ぶ(f, "現金")
        ' Rows run from January, so April is row 3. An asset accumulates month by month, while 仕入
        ' appears only in its own month.
        Assert.Equal({"0", "0", "0", "38000", "66000", "66000"}, 列(f.dgv1, 1).Take(6))
        科目を選ぶ(f, "仕入")
        Assert.Equal({"0", "0", "0", "12000", "0", "0"}, 列(f.dgv1, 1).Take(6))
        ' 4月の「明細」をクリックすると補助科目（仕入）の日別明細が開く
        月の明細を開く(f, 3)
        Dim 明細 As FamilyAccount8.frm科目日別明細 = FamilyAccount8.My.MyProject.Forms.frm科目日別明細
        Assert.Equal({"仕入"}, 列(明細.dgv1, 2))
        Assert.Equal({"12000"}, 列(明細.dgv1, 6))
        明細.Close()
        f.Close()
    End Sub

    <Fact>
    Public Sub 仕訳日計表は月の伝票を並べる()
        Dim f As FamilyAccount8.frm仕訳日計表 = FamilyAccount8.My.MyProject.Forms.frm仕訳日計表
        f.Month = 4
        f.Show()
        Assert.Equal({"A社売上", "仕入"}, 列(f.dgv1, 6))
        Assert.Equal({"50000", "12000"}, 列(f.dgv1, 5))
        ' Index 12 lists all four vouchers of the year.
        f.ListBox1.SelectedIndex = 12
        Assert.Equal(4, f.dgv1.RowCount)
        f.Close()
    End Sub

    <Fact>
    Public Sub 年の終わりには今年の期末残高を来年度の左右に載せる()
        Dim f As FamilyAccount8.frm年の終わりに = FamilyAccount8.My.MyProject.Forms.frm年の終わりに
        f.Show()
        ' PrtForm_3 は UcBS2 を左（資産）、UcBS1 を右（負債・事業財産）に印刷する
        Dim 左 = f.UcBS2.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells(2).Value) & CStr(r.Cells(0).Value).Trim, Function(r) r.Cells(1).Value)
        Dim 右 = f.UcBS1.Rows.Cast(Of DataGridViewRow).ToDictionary(Function(r) CStr(r.Cells(2).Value) & CStr(r.Cells(0).Value).Trim, Function(r) r.Cells(1).Value)
        Assert.Equal(66000L, CLng(左("100000現金")))
        ' 当期の損益 66,000 は剰余金へ移り、当期事業損益は 0 から始まる
        Assert.Equal(66000L, CLng(右("300100剰余金")))
        Assert.Equal(0L, CLng(右("300300当期事業損益")))
        f.Close()
    End Sub

    ''' <summary>
    ''' 入力画面へ遷移する on a selected row opens the screen of the row's cash, bank, receivable or
    ''' payable side. The screen opens on its own month (today's in the base year, else January), so
    ''' the voucher is dated there.
    ''' </summary>
    <Fact>
    Public Sub 仕訳日計表で選んだ行から伝票を入れた入力画面が開いてその伝票を出す()
        ' B物産 is registered under 2020 before the voucher below uses 2020 / 01.
        FamilyAccount8.mdl伝票モジュール.補助科目登録("2020", "-1", "B物産", False)
        Dim 日 As Date = If(Today.Year = FamilyAccount8.mdl基本モジュール.設定年, Today, New Date(FamilyAccount8.mdl基本モジュール.設定年, 1, 1))
        伝票(日.ToString("yyyy/MM/dd"), "4002", "02", "2020", "01", 7000, "掛仕入")
        Dim 主 As FamilyAccount8.frmMDIParent = 主画面()
        主.仕訳日計表ToolStripMenuItem.PerformClick()
        Dim f As FamilyAccount8.frm仕訳日計表 = FamilyAccount8.My.MyProject.Forms.frm仕訳日計表
        ' ListBox1 index is the month minus one.
        f.ListBox1.SelectedIndex = 日.Month - 1
        f.dgv1.ClearSelection()
        f.dgv1.Rows(Array.IndexOf(列(f.dgv1, 6), "掛仕入")).Selected = True
        f.ShowInputForm.PerformClick()
        Dim 入力 As FamilyAccount8.frm買掛金未払金入力 = Assert.IsType(Of FamilyAccount8.frm買掛金未払金入力)(主.ActiveMdiChild)
        Assert.Contains("掛仕入", 列(入力.dgv1, 2))
    End Sub

    ''' <summary>A description that holds a comma is quoted, so the row keeps its six columns.</summary>
    <Fact>
    Public Sub 科目日別明細のCSVはカンマを含む内容を一つの列に書く()
        伝票("2026/05/06", "4002", "05", "1000", "00", 500, "電話代, 追加分")
        Dim 主 As FamilyAccount8.frmMDIParent = 主画面()
        主.科目月別残高ToolStripMenuItem.PerformClick()
        Dim f As FamilyAccount8.frm科目月別残高 = FamilyAccount8.My.MyProject.Forms.frm科目月別残高
        科目を選ぶ(f, "現金")
        月の明細を開く(f, 4)
        Assert.IsType(Of FamilyAccount8.frm科目日別明細)(主.ActiveMdiChild)
        Dim csv As String = Path.Combine(作業フォルダ, "daily.csv")
        応答しながら(csv, Sub() 主.ToolStripMenuItem4.PerformClick())
        Dim 行 As String = File.ReadAllLines(csv, Text.Encoding.Default).Single(Function(s) s.Contains("追加分"))
        ' The balance 35,500 is 38,000 − 2,000 on 5/5, then − 500 on 5/6.
        Assert.Equal("2026/05/06,""電話代, 追加分"",通常事業費 / 通信費,0,500,35500", 行)
    End Sub

    ''' <summary>The file is written in Encoding.Default, the locale's (UTF-8 under ja_JP.UTF-8).</summary>
    <Fact>
    Public Sub 年の終わりにのCSVは来年度の貸借対照表の行を書き出す()
        主画面().年の終わりにToolStripMenuItem.PerformClick()
        Dim f As FamilyAccount8.frm年の終わりに = FamilyAccount8.My.MyProject.Forms.frm年の終わりに
        Dim csv As String = Path.Combine(作業フォルダ, "nextyear.csv")
        応答しながら(csv, Sub() f.btnCSV.PerformClick())
        ' Each shown row becomes "name,value", left grid first. The file must hold the header and
        ' then exactly these rows, with blank lines ignored.
        Dim 見せた = {f.UcBS2, f.UcBS1}.SelectMany(Function(g) g.Rows.Cast(Of DataGridViewRow).Select(Function(r) $"{r.Cells(0).Value},{r.Cells(1).Value}"))
        Dim 書いた = File.ReadAllLines(csv, Text.Encoding.Default).Where(Function(s) s <> "")
        Assert.Equal({"科目,累計"}.Concat(見せた), 書いた)
        ' The account name keeps its leading full-width space.
        Assert.Contains("　現金,66000", 書いた)
    End Sub

End Class
