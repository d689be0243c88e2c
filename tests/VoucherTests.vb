''' <summary>
''' Voucher input screens: vouchers entered through the screens' own
''' inputs and buttons on a copy of the built database, read back from T_伝票集計.
''' </summary>
Public Class VoucherTests
    Inherits データベースの写し

    Private Function 集計(ByVal 勘定科目ID As String, ByVal 補助科目ID As String) As Long
        Return 読む("SELECT 金額 FROM T_伝票集計 WHERE ユーザID=1 AND 月=3 AND 勘定科目ID=? AND 補助科目ID=?", 勘定科目ID, 補助科目ID).Rows(0)(0)
    End Function

    Private Function 部品(ByVal f As Form, ByVal 名前 As String) As Control
        Return f.Controls.Find(名前, True).Single
    End Function

    ''' <summary>Fills a voucher screen's inputs (入出金 only where the screen has one) and presses 登録.</summary>
    Private Sub 登録する(ByVal f As Form, ByVal 日付 As Date, ByVal 入出金 As Integer, ByVal 科目 As String, ByVal 摘要 As String, ByVal 金額 As String)
        DirectCast(部品(f, "日付ピッカー"), DateTimePicker).Value = 日付
        For Each c As ComboBox In f.Controls.Find("入出金コンボ", True)
            c.SelectedIndex = 入出金
        Next
        DirectCast(部品(f, "科目選択コンボ"), ComboBox).SelectedValue = 科目
        部品(f, "摘要コンボ").Text = 摘要
        部品(f, "金額テキスト").Text = 金額
        DirectCast(部品(f, "登録ボタン"), Button).PerformClick()
    End Sub

    ''' <summary>
    ''' 訂正 of the list's first row to 金額, then 複写 of it, each saved with 登録.
    ''' </summary>
    Private Sub 訂正して複写する(ByVal f As Form, ByVal 金額 As String)
        For Each 列 As Integer In {7, 8}
            セルを押す(部品(f, "dgv1"), 列, 0)
            If 列 = 7 Then 部品(f, "金額テキスト").Text = 金額
            DirectCast(部品(f, "登録ボタン"), Button).PerformClick()
        Next
    End Sub

    ''' <summary>削除 on the list's first row, the confirmation answered yes.</summary>
    Private Sub 削除する(ByVal f As Form)
        応答しながら("", Sub() セルを押す(部品(f, "dgv1"), 9, 0))
    End Sub

    Private Function 列(ByVal f As Form, ByVal c As Integer) As String()
        Return DirectCast(部品(f, "dgv1"), DataGridView).Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(c).Value.ToString).ToArray
    End Function

    ''' <summary>
    ''' The list holds the picked month only: the April voucher is not among March's (the month is
    ''' Q_明細_現金's second parameter, after the user).
    ''' </summary>
    <Fact>
    Public Sub 現金の伝票は画面で登録訂正複写削除され一覧には選んだ月の伝票だけが出る()
        利用者1で開く()
        主画面().現金ToolStripMenuItem.PerformClick()
        Dim f As FamilyAccount8.frm現金入力 = FamilyAccount8.My.MyProject.Forms.frm現金入力
        登録する(f, #4/20/2026#, 0, "400202", "四月の仕入", "2000")
        登録する(f, #3/10/2026#, 0, "400202", "文具", "3000")
        Assert.Equal({"文具"}, 列(f, 2))
        訂正して複写する(f, "5000")
        Assert.Equal({"5000", "5000"}, 列(f, 5))
        Assert.Equal(-10000L, 集計("1000", "00"))
        削除する(f)
        Assert.Equal({"-5000"}, 列(f, 6))
        Assert.Equal(-5000L, 集計("1000", "00"))
        Assert.Equal(5000L, 集計("4002", "02"))
    End Sub

    ''' <summary>In this edition the main window's 普通預金 item is the one that opens カードポイント in the others.</summary>
    <Fact>
    Public Sub 普通預金の伝票は画面で登録訂正複写削除され口座の残高に出る()
        利用者1で開く()
        FamilyAccount8.mdl伝票モジュール.補助科目登録("1003", "-1", "A銀行", False)
        主画面().カードポイントToolStripMenuItem.PerformClick()
        Dim f As FamilyAccount8.frm普通預金入力 = FamilyAccount8.My.MyProject.Forms.frm普通預金入力
        登録する(f, #3/10/2026#, 1, "500100", "売上入金", "50000")
        訂正して複写する(f, "60000")
        Assert.Equal({"60000", "120000"}, 列(f, 6))
        削除する(f)
        Assert.Equal({"60000"}, 列(f, 6))
        Assert.Equal(60000L, 集計("1003", "01"))
    End Sub

    ''' <summary>The main window's カード購入 item, relabelled 買掛金・カード未払金 in this edition.</summary>
    <Fact>
    Public Sub 買掛金の伝票は画面で登録訂正複写削除され仕入先の残高に出る()
        利用者1で開く()
        FamilyAccount8.mdl伝票モジュール.補助科目登録("2020", "-1", "B物産", False)
        主画面().カード購入ToolStripMenuItem.PerformClick()
        Dim f As FamilyAccount8.frm買掛金未払金入力 = FamilyAccount8.My.MyProject.Forms.frm買掛金未払金入力
        登録する(f, #3/10/2026#, 0, "400202", "掛仕入", "20000")
        訂正して複写する(f, "25000")
        Assert.Equal(50000L, 集計("2020", "01"))
        削除する(f)
        Assert.Equal({"25000"}, 列(f, 6))
        Assert.Equal(25000L, 集計("2020", "01"))
        Assert.Equal(25000L, 集計("4002", "02"))
    End Sub

    ''' <summary>カード購入 is a household screen, so it runs on account4.mdb; 元帳 opens the card's daily ledger.</summary>
    <Fact>
    Public Sub カードの伝票は画面で登録訂正複写削除され元帳にカードの明細が出る()
        写す("001_FamilyAccount8", "account4.mdb")
        利用者1で開く("account4.mdb")
        FamilyAccount8.mdl伝票モジュール.補助科目登録("2100", "-1", "Aカード", False)
        Using f As New FamilyAccount8.frmカード入力
            f.Show()
            登録する(f, #3/10/2026#, -1, "400201", "スーパー", "8000")
            訂正して複写する(f, "9000")
            Assert.Equal(18000L, 集計("2100", "01"))
            削除する(f)
            Assert.Equal(9000L, 集計("2100", "01"))
            f.cmdMotochou.PerformClick()
        End Using
        Dim 元帳 As FamilyAccount8.frm科目日別明細 = FamilyAccount8.My.MyProject.Forms.frm科目日別明細
        Assert.Equal("カード未払金 / Aカード　3月", 元帳.lblタイトル.Text)
        Assert.Equal({"スーパー"}, 元帳.dgv1.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(2).Value.ToString))
        Assert.Equal("9000", 元帳.dgv1(6, 0).Value.ToString)
        元帳.Close()
    End Sub

    <Fact>
    Public Sub 電子マネーの伝票は登録訂正複写削除で残高と伝票集計を動かす()
        利用者1で開く()
        FamilyAccount8.mdl伝票モジュール.補助科目登録("1001", "-1", "Suica", False)
        Using f As New FamilyAccount8.frm電子マネー入力
            f.Show()
            登録する(f, #3/10/2026#, 0, "400203", "電車", "3000")
            Assert.Equal(-3000L, 集計("1001", "01"))
            訂正して複写する(f, "5000")
            Assert.Equal(2, f.dgv1.Rows.Count)
            Assert.Equal(-10000L, CLng(f.dgv1(6, 1).Value))
            Assert.Equal(-10000L, 集計("1001", "01"))
            FamilyAccount8.mdl伝票モジュール.伝票削除(f.dgv1(0, 0).Value)
        End Using
        Assert.Equal(-5000L, 集計("1001", "01"))
        Assert.Equal(5000L, 集計("4002", "03"))
    End Sub

    <Fact>
    Public Sub 振替帳は二つの科目の伝票を明細の右クリックで編集し複写する()
        利用者1で開く()
        FamilyAccount8.mdl伝票モジュール.補助科目登録("2020", "-1", "B物産", False)
        Using f As New FamilyAccount8.frmその他科目入力
            f.Show()
            f.日付ピッカー.Value = #3/10/2026#
            f.借方科目コンボ.SelectedValue = "400202"
            f.貸方科目コンボ.SelectedValue = "202001"
            f.金額テキスト.Text = "20000"
            f.登録ボタン.PerformClick()
            f.dgv1.ToolStripMenuItem1.PerformClick()
            f.金額テキスト.Text = "25000"
            f.登録ボタン.PerformClick()
            f.dgv1.ToolStripMenuItem2.PerformClick()
            f.登録ボタン.PerformClick()
            Assert.Equal(2, f.dgv1.Rows.Count)
            Assert.Equal("買掛金・未払金 / B物産", f.dgv1(4, 0).Value)
        End Using
        Assert.Equal(50000L, 集計("2020", "01"))
        Assert.Equal(50000L, 集計("4002", "02"))
    End Sub

    ''' <summary>
    ''' 伝票登録 files a new memo under the 入力フォーム its accounts point to, and the screen passes the
    ''' picked memo's 摘要ID (not its list position) so the same memo is counted again.
    ''' </summary>
    <Fact>
    Public Sub 売掛金で覚えた摘要は同じ画面に出て選ぶと回数が増える()
        利用者1で開く()
        FamilyAccount8.mdl伝票モジュール.補助科目登録("1051", "-1", "A商事", False)
        For Each 回 As Integer In {1, 2}
            Using f As New FamilyAccount8.frm売掛金未収金入力
                f.Show()
                If 回 = 1 Then
                    f.摘要コンボ.Text = "A商事 売上"
                Else
                    Assert.Equal("A商事 売上", f.摘要コンボ.GetItemText(f.摘要コンボ.Items(0)))
                    f.摘要コンボ.SelectedIndex = 0
                End If
                f.日付ピッカー.Value = #3/10/2026#
                f.入出金コンボ.SelectedIndex = 1
                f.科目選択コンボ.SelectedValue = "500100"
                f.金額テキスト.Text = "50000"
                f.登録ボタン.PerformClick()
            End Using
        Next
        Assert.Equal({"7:2"}, 読む("SELECT 入力フォーム, カウント FROM T_摘要 WHERE ユーザID=1 AND 摘要='A商事 売上'").Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1)))
        Assert.Equal(100000L, 集計("1051", "01"))
    End Sub

    ''' <summary>Text pasted into the amount box that is no number stays there when the box gets the focus again.</summary>
    <Fact>
    Public Sub 金額に数字でない文字を貼り付けてから入り直しても止まらない()
        利用者1で開く()
        Dim 例外 As Exception = Nothing
        Dim 記録 As Threading.ThreadExceptionEventHandler = Sub(s, e) 例外 = e.Exception
        AddHandler Application.ThreadException, 記録
        Using f As New FamilyAccount8.frm現金入力
            f.Show()
            Clipboard.SetText("abc")
            f.金額テキスト.Focus()
            f.金額テキスト.Paste()
            f.日付ピッカー.Focus()
            f.金額テキスト.Focus()
        End Using
        RemoveHandler Application.ThreadException, 記録
        Assert.Null(例外)
    End Sub

    ''' <summary>カードポイント is a household screen, so it runs on account4.mdb.</summary>
    <Fact>
    Public Sub カードポイントの伝票は家庭版の口座に入る()
        写す("001_FamilyAccount8", "account4.mdb")
        利用者1で開く("account4.mdb")
        FamilyAccount8.mdl伝票モジュール.補助科目登録("1002", "-1", "Tポイント", False)
        Using f As New FamilyAccount8.frmカードポイント入力
            f.Show()
            登録する(f, #3/10/2026#, 0, "400201", "", "800")
            Assert.Equal(-800L, CLng(f.dgv1(6, 0).Value))
        End Using
        Assert.Equal(-800L, 集計("1002", "01"))
    End Sub

    ''' <summary>
    ''' After 登録 no 相手科目 stays chosen, so an amount alone does not enable 登録 again. Under Mono a
    ''' bound combo set to -1 once went back to its first row, whose 科目ID is 現金's.
    ''' </summary>
    <Theory>
    <InlineData("frm現金入力", "", "400202")>
    <InlineData("frm普通預金入力", "1003", "400202")>
    <InlineData("frm売掛金未収金入力", "1051", "500100")>
    <InlineData("frm買掛金未払金入力", "2020", "400202")>
    <InlineData("frmカード入力", "2100", "400202")>
    <InlineData("frm電子マネー入力", "1001", "400202")>
    <InlineData("frmその他科目入力", "2020", "400202")>
    Public Sub 登録の後は相手科目が選ばれておらず金額だけでは登録できない(ByVal 画面 As String, ByVal 口座 As String, ByVal 相手科目 As String)
        利用者1で開く()
        If 口座 <> "" Then FamilyAccount8.mdl伝票モジュール.補助科目登録(口座, "-1", "口座", False)
        Using f As Form = Activator.CreateInstance(GetType(FamilyAccount8.frm現金入力).Assembly.GetType("FamilyAccount8." & 画面))
            f.Show()
            Dim 科目 As ComboBox() = If(画面 = "frmその他科目入力", {"借方科目コンボ", "貸方科目コンボ"}, {"科目選択コンボ"}).Select(Function(名前) CType(部品(f, 名前), ComboBox)).ToArray
            For Each c As ComboBox In 科目
                c.SelectedValue = If(c Is 科目(0), 相手科目, 口座 & "01")
            Next
            CType(部品(f, "日付ピッカー"), DateTimePicker).Value = #3/10/2026#
            For Each 入出金 As ComboBox In f.Controls.Find("入出金コンボ", True)
                入出金.SelectedIndex = 0
            Next
            部品(f, "金額テキスト").Text = "1000"
            CType(部品(f, "登録ボタン"), Button).PerformClick()
            Assert.Equal(1, 読む("SELECT * FROM T_伝票 WHERE ユーザID=1").Rows.Count)
            Assert.All(科目, Sub(c) Assert.Equal(-1, c.SelectedIndex))
            部品(f, "金額テキスト").Text = "2000"
            Assert.False(部品(f, "登録ボタン").Enabled)
        End Using
    End Sub

End Class
