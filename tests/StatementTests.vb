Imports System.Reflection
Imports FamilyAccount8.mdl伝票モジュール

''' <summary>
''' The statement and budget screens: frm家庭決算書, frm予算実績比較 and their prints, and the main
''' window's バージョン情報 and 終了, run through the program's own code on a copy of a built database
''' in a temp folder.
''' </summary>
Public Class StatementTests
    Inherits データベースの写し

    ''' <summary>
    ''' Runs before each test, so every test in the class starts from the state 利用者1で開く leaves on
    ''' the copied database.
    ''' </summary>
    Public Sub New()
        利用者1で開く()
    End Sub

    Private Function 行(ByVal g As DataGridView, ByVal 値 As String) As DataGridViewRow
        ' First throws when no row's first cell equals 値, so a missing account fails the test at
        ' this lookup; a row whose first cell is Nothing throws on ToString.
        Return g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = 値)
    End Function

    ''' <summary>A right click on the 予算 cell of the row, then 予算修正 with 額 typed into the box.</summary>
    Private Sub 予算修正(ByVal g As FamilyAccount8.ucPL, ByVal r As DataGridViewRow, ByVal 額 As String)
        ' OnCellMouseEnter and OnCellMouseDown are protected members of DataGridView, so they are
        ' reached through reflection; invoking them on g runs the grid's own handlers as a real
        ' right click on column 2 of the row would.
        Dim 呼ぶ = Sub(名前 As String, e As Object) GetType(DataGridView).GetMethod(名前, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(g, {e})
        呼ぶ("OnCellMouseEnter", New DataGridViewCellEventArgs(2, r.Index))
        呼ぶ("OnCellMouseDown", New DataGridViewCellMouseEventArgs(2, r.Index, 1, 1, New MouseEventArgs(MouseButtons.Right, 1, 0, 0, 0)))
        ' The menu must be open before its item is clicked, or the click would not go through the
        ' grid's right-click path.
        Assert.True(g.ContextMenuStrip1.Visible)
        応答しながら(額, Sub() g.ToolStripMenuItem1.PerformClick())
    End Sub

    <Fact>
    Public Sub 月次と年次の決算書は伝票の合計を出し年次の後の月次は月に戻る()
        現金追加(#5/10/2026#, -1, 5000, 400202, "仕入", -1)
        現金追加(#6/3/2026#, -1, 2000, 400202, "仕入", -1)
        Dim 主 As FamilyAccount8.frmMDIParent = 主画面()
        主.家庭決算書ToolStripMenuItem2.PerformClick()
        Dim f As FamilyAccount8.frm家庭決算書 = FamilyAccount8.My.MyProject.Forms.frm家庭決算書
        ' Index 4 is the month holding only the May voucher: 現金 at -5000 and 仕入 at 5000, with
        ' June's 2000 left out.
        f.ListBox1.SelectedIndex = 4
        Assert.Equal(-5000L, 行(f.UcBS1, "　現金").Cells("金額1").Value)
        Assert.Equal(5000L, 行(f.UcPL1, "　　仕入").Cells("金額3").Value)
        主.年次家庭決算書ToolStripMenuItem.PerformClick()
        ' Month 13 is the whole year: 5000 + 2000 = 7000, in both the 仕入 running total and the
        ' cash balance.
        Assert.Equal(13, f.Month)
        Assert.Equal(7000L, 行(f.UcPL1, "　　仕入").Cells("累計3").Value)
        Assert.Equal(-7000L, 行(f.UcBS1, "　現金").Cells("金額1").Value)
        主.家庭決算書ToolStripMenuItem2.PerformClick()
        ' Returning to the monthly statement selects the current month again (index = month − 1,
        ' so 3 in April), and the list and the 思い出 button must be usable again after the yearly
        ' view.
        Assert.Equal(Now.Month - 1, f.ListBox1.SelectedIndex)
        Assert.True(f.ListBox1.Enabled And f.btn思い出登録.Enabled)
    End Sub

    <Fact>
    Public Sub 思い出は月ごとに登録され読み戻される()
        Using f As New FamilyAccount8.frm家庭決算書
            f.Show()
            f.ListBox1.SelectedIndex = 2
            f.txt思い出.Text = "三月の思い出"
            f.btn思い出登録.PerformClick()
            ' Moving to month index 3 must clear the box, which shows that each month's memo is
            ' loaded on selection rather than kept from the previous month.
            f.ListBox1.SelectedIndex = 3
            Assert.Equal("", f.txt思い出.Text)
            f.ListBox1.SelectedIndex = 2
            Assert.Equal("三月の思い出", f.txt思い出.Text)
        End Using
    End Sub

    <Fact>
    Public Sub CSVは決算書に出ている行を書き出す()
        現金追加(#5/10/2026#, -1, 5000, 400202, "仕入", -1)
        Dim 主 As FamilyAccount8.frmMDIParent = 主画面()
        主.家庭決算書ToolStripMenuItem2.PerformClick()
        Dim f As FamilyAccount8.frm家庭決算書 = FamilyAccount8.My.MyProject.Forms.frm家庭決算書
        f.ListBox1.SelectedIndex = 4
        Dim csv As String = Path.Combine(作業フォルダ, "statement.csv")
        応答しながら(csv, Sub() 主.ToolStripMenuItem4.PerformClick())
        ' 名称 is left out: the file is written in Encoding.Default, which may not hold Japanese.
        Dim 書いた = File.ReadAllLines(csv).Skip(1).Where(Function(s) s <> "").Select(Function(s) s.Split(","c)(2))
        ' Amounts only: column 1 of the two balance-sheet grids, then column 3 of the two income
        ' grids, in that order, compared with the third field of each non-empty CSV line after the
        ' header.
        Dim 見せた = {f.UcBS1, f.UcBS2}.SelectMany(Function(g) g.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString)).
            Concat({f.UcPL1, f.UcPL2}.SelectMany(Function(g) g.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(3).Value.ToString)))
        Assert.Equal(見せた, 書いた)
        ' Keeps the comparison from passing on two empty lists: the 5000 voucher must be among the
        ' written amounts.
        Assert.Contains("5000", 書いた)
    End Sub

    <Fact>
    Public Sub 予算修正の予算は実績と差額の隣に出て親科目にも足される()
        現金追加(#5/10/2026#, -1, 5000, 400202, "仕入", -1)
        Using f As New FamilyAccount8.frm予算実績比較
            f.Show()
            f.ListBox1.SelectedIndex = 4
            予算修正(f.ucPL1, 行(f.ucPL1, "400202"), "8000")
            ' Cells 2 to 4 hold budget, actual and difference: 8000 − 5000 = 3000.
            Assert.Equal({"8000", "5000", "3000"}, 行(f.ucPL1, "400202").Cells.Cast(Of DataGridViewCell).Skip(2).Take(3).Select(Function(c) c.Value.ToString))
            ' The parent row 400200 sums its children's budgets; 400202 is the only one given a
            ' budget here, so it shows 8000.
            Assert.Equal("8000", 行(f.ucPL1, "400200").Cells(2).Value.ToString)
        End Using
    End Sub

    ''' <summary>The header [事業収入] has the 科目ID 500000 of the account 売上(税込み).</summary>
    <Fact>
    Public Sub 見出し行の予算修正は同じIDの科目に書き込まない()
        Using f As New FamilyAccount8.frm予算実績比較
            f.Show()
            f.ListBox1.SelectedIndex = 4
            予算修正(f.ucPL2, f.ucPL2.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(1).Value.ToString = "[事業収入]"), "9000")
        End Using
        ' Read after the form is gone: account 5000/00 for month 5 must still have no budget, so
        ' the header row's 9000 never reached the account sharing its ID.
        Assert.Equal(0, Get予算("5000", "00", 5))
    End Sub

    ''' <summary>An amount past the Integer range is refused as text is: nothing is saved and the screen goes on.</summary>
    <Fact>
    Public Sub 整数に収まらない予算額は保存されない()
        Using f As New FamilyAccount8.frm予算実績比較
            f.Show()
            f.ListBox1.SelectedIndex = 4
            予算修正(f.ucPL1, 行(f.ucPL1, "400202"), "99999999999")
        End Using
        ' 99999999999 is above Integer.MaxValue (2147483647), so the month-5 budget stays 0.
        Assert.Equal(0, Get予算("4002", "02", 5))
    End Sub

    <Fact>
    Public Sub 損益の予算コピーは他の月と年間に予算を入れる()
        予算登録(5, "4002", "02", 8000)
        Using f As New FamilyAccount8.frm予算実績比較
            f.Show()
            f.ListBox1.SelectedIndex = 4
            f.btnPL予算コピー.PerformClick()
            f.ListBox1.SelectedIndex = 0
            ' Month index 0 must now hold the 8000 copied from month 5.
            Assert.Equal("8000", 行(f.ucPL1, "400202").Cells(2).Value.ToString)
        End Using
        ' Month 13 is the year: 8000 in each of twelve months gives 96000.
        Assert.Equal(96000, Get予算("4002", "02", 13))
    End Sub

    ''' <summary>期初残高削除 (run by the initial setup) leaves the connection open.</summary>
    <Fact>
    Public Sub 予算は接続が開いたままでも読める()
        予算登録(5, "4002", "00", 8000)
        期初残高削除()
        Assert.Equal(8000, Get予算("4002", "00", 5))
    End Sub

    <Fact>
    Public Sub バージョン情報は主画面の中にこのプログラムの版を出しOKで閉じる()
        Dim 主 As FamilyAccount8.frmMDIParent = 主画面()
        主.AboutToolStripMenuItem.PerformClick()
        Dim a As FamilyAccount8.AboutBox = Assert.IsType(Of FamilyAccount8.AboutBox)(主.ActiveMdiChild)
        ' The label is compared with the assembly's own version, so the test follows whatever
        ' version is built.
        Assert.Equal("バージョン " & GetType(FamilyAccount8.AboutBox).Assembly.GetName.Version.ToString, a.LabelVersion.Text)
        a.OKButton.PerformClick()
        Assert.True(a.IsDisposed)
    End Sub

    ''' <summary>
    ''' The main window's message loop runs as the program's start runs it, and 終了 is clicked from
    ''' inside it. Should 終了 not end the loop, a timer closes the window after 10 s.
    ''' </summary>
    <Fact>
    Public Sub ファイルの終了は開いている画面ごと主画面を閉じてプログラムを終える()
        Dim 主 As FamilyAccount8.frmMDIParent = 主画面()
        主.現金ToolStripMenuItem.PerformClick()
        Dim 現金 As Form = 主.ActiveMdiChild
        Dim 理由 As CloseReason
        AddHandler 主.FormClosing, Sub(s, e) 理由 = e.CloseReason
        ' A safety timer: if 終了 never ends the loop, closing the window after 10 s still lets
        ' Application.Run return.
        Using 保険 As New Timer With {.Interval = 10000}
            AddHandler 保険.Tick, Sub() 主.Close()
            保険.Start()
            主.BeginInvoke(Sub() 主.ExitToolStripMenuItem.PerformClick())
            ' BeginInvoke posts the 終了 click so it runs only once this loop is pumping messages;
            ' Run returns when the main window closes.
            Application.Run(主)
        End Using
        ' ApplicationExitCall shows the window was closed by Application.Exit from 終了, not by the
        ' safety timer's Close.
        Assert.Equal(CloseReason.ApplicationExitCall, 理由)
        Assert.True(主.IsDisposed And 現金.IsDisposed)
    End Sub

    Private Function 書いた値(ByVal p As AdvanceSoftware.VBReport8.ReportPage, ByVal 名前 As String) As String()
        ' Only named cells that hold a value, sorted by Y, so the pieces of a split field come out
        ' top to bottom as printed.
        Return p.Cells.Where(Function(c) c.Name = 名前 AndAlso c.HasValue).OrderBy(Function(c) c.Y).Select(Function(c) c.Value.ToString).ToArray
    End Function

    <Fact>
    Public Sub 内訳表は一頁目にも思い出を載せ二片の一言コメントを両方残す()
        ' Month 11's memo is 129 characters: the prints break it after 127, ending that piece with
        ' vbCrLf, and 続き follows as the second piece.
        Set思い出(11, New String("あ"c, 127) & "続き")
        Using f As New FamilyAccount8.frm家庭決算書, p As New FamilyAccount8.PrtForm_4(f)
            f.txt思い出.Text = "表の思い出"
            応答しながら("", Sub() p.Show())
            Dim 頁 = p.CellReport1.Document.Pages
            ' The first page takes the memo from the form's text box, not the stored month-11
            ' memo.
            Assert.Equal({"表の思い出"}, 書いた値(頁(0), "**remark"))
            ' Both pieces must survive on the last page; losing the second would drop 続き.
            Assert.Equal({New String("あ"c, 127) & vbCrLf, "続き"}, 書いた値(頁(頁.Count - 1), "**remark"))
        End Using
    End Sub

    <Fact>
    Public Sub 予算の月次推移表は二片の一言コメントを両方残す()
        Set思い出(11, New String("あ"c, 127) & "続き")
        Using f As New FamilyAccount8.frm予算実績比較, p As New FamilyAccount8.PrtForm_5(f)
            p.Show()
            Dim 頁 = p.CellReport1.Document.Pages
            Assert.Equal({New String("あ"c, 127) & vbCrLf, "続き"}, 書いた値(頁(頁.Count - 1), "**remark"))
        End Using
    End Sub

    <Fact>
    Public Sub 月次推移表は一頁目に思い出を載せる()
        Using f As New FamilyAccount8.frm家庭決算書, p As New FamilyAccount8.PrtForm_7(f)
            f.txt思い出.Text = "表の思い出"
            応答しながら("", Sub() p.Show())
            Assert.Equal({"表の思い出"}, 書いた値(p.CellReport1.Document.Pages(0), "**remark"))
        End Using
    End Sub

End Class
