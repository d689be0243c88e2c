''' <summary>
''' The data layer tests that run the user program's modules and screens.
''' </summary>
Partial Public Class DataLayerTests

    <Fact>
    Public Sub 伝票登録で伝票集計が動きQ_BSPLに出る()
        利用者1で開く()
        FamilyAccount8.mdl伝票モジュール.伝票登録(#3/10/2026#, "4002", "02", "1000", "00", 5000, "仕入")
        Dim 集計 As DataTable = 読む("SELECT 勘定科目ID & 補助科目ID, 金額 FROM T_伝票集計 WHERE ユーザID=1 AND 月=3 ORDER BY 1")
        Assert.Equal({"100000:-5000", "300300:-5000", "400200:5000", "400202:5000"}, 集計.Rows.Cast(Of DataRow).Select(Function(r) r(0) & ":" & r(1)))
        ' Header rows (合計 Null) share their 科目ID with an account.
        Dim 合計 As Dictionary(Of String, Object) = 読む("SELECT * FROM Q_BSPL", 1, 3).Rows.Cast(Of DataRow).
            Where(Function(r) Not IsDBNull(r("合計"))).ToDictionary(Function(r) r("科目ID").ToString, Function(r) r("合計"))
        Assert.Equal(5000L, 合計("400202"))
        Assert.Equal(-5000L, 合計("100000"))
        Assert.Equal(-5000L, 合計("199998"))
        Assert.Equal(-5000L, 合計("499999"))
    End Sub

    ''' <summary>
    ''' 年次PL予算コピー filters with 勘定科目ID &amp; 補助科目ID MOD 100000: Jet takes MOD first, so
    ''' 5000/00 gives "50000" and is copied; with SQLite's || first it would be 500000 MOD 100000 = 0.
    ''' </summary>
    <Fact>
    Public Sub 年間予算は連結をJetの優先順位で読み売上の月予算を合計する()
        利用者1で開く()
        FamilyAccount8.mdl伝票モジュール.予算登録(1, "5000", "00", 100000)
        FamilyAccount8.mdl伝票モジュール.予算登録(2, "5000", "00", 200000)
        FamilyAccount8.mdl伝票モジュール.年次PL予算コピー()
        Assert.Equal(300000, FamilyAccount8.mdl伝票モジュール.Get予算("5000", "00", 13))
    End Sub

    ''' <summary>
    ''' The cash screen's account combo drops cash and deposits with LEFT(科目ID, 4) NOT IN(1000,…)
    ''' (text against numbers) and sorts by Yes/No keys, True first: balance sheet, then income,
    ''' expenses, special income, special losses.
    ''' </summary>
    <Fact>
    Public Sub 現金の科目コンボは現預金を除き貸借対照表の科目から並ぶ()
        利用者1で開く()
        Using コンボ As New FamilyAccount8.uc科目選択コンボ
            コンボ.DataBind()
            Dim 行 As DataRow() = CType(コンボ.DataSource, DataTable).Rows.Cast(Of DataRow).ToArray
            Assert.DoesNotContain("現金", 行.Select(Function(r) r("表示名称").ToString))
            Assert.DoesNotContain("普通預金", 行.Select(Function(r) r("表示名称").ToString))
            Assert.Equal({"[資産]", "[負債]", "[事業財産]", "[事業収入]", "[事業費用]", "[特別収入]", "[特別損失]"},
                         行.Where(Function(r) r("表示順").ToString = "1").Select(Function(r) r("表示名称").ToString))
        End Using
    End Sub

    ''' <summary>
    ''' Q_明細_現金 takes its own @ユーザID first and the screen's @月 after it, bound by position.
    ''' </summary>
    <Fact>
    Public Sub 現金の明細は保存クエリの引数を先に受け月の伝票だけを出す()
        利用者1で開く()
        Dim 三月 As Integer = FamilyAccount8.mdl伝票モジュール.伝票登録(#3/10/2026#, "4002", "02", "1000", "00", 5000, "仕入")
        FamilyAccount8.mdl伝票モジュール.伝票登録(#4/2/2026#, "4002", "05", "1000", "00", 2000, "電話")
        Using f As New FamilyAccount8.frm現金入力
            f.日付ピッカー.Value = #3/15/2026#
            f.DataBind()
            Assert.Equal(1, f.dgv1.Rows.Count)
            Assert.Equal(CLng(三月), CLng(f.dgv1.Rows(0).Cells(0).Value))
        End Using
    End Sub

End Class
