''' <summary>
''' その他事業費の追加・変更 (frmその他事業科目追加) and 消費科目の追加・変更 (frmオプション設定):
''' sub-accounts of 4003 / 4002 added, renamed and hidden through the dialogs' own close button.
''' </summary>
Public Class OptionTests
    Inherits データベースの写し

    <Fact>
    Public Sub その他事業費は追加と名称変更と非表示が閉じるで保存される()
        利用者1で開く()
        Using f As New FamilyAccount8.frmその他事業科目追加
            f.Show()
            f.dgv補助科目2(2, 0).Value = "人件費"
            f.dgv補助科目2(1, 1).Value = True
            f.btn補助科目追加2.PerformClick()
            f.dgv補助科目2.EndEdit()
            f.dgv補助科目2(2, f.dgv補助科目2.Rows.Count - 1).Value = "広告宣伝費"
            f.btn閉じる.PerformClick()
        End Using
        Dim 行 = 読む("SELECT 補助科目ID, 補助科目名, 非表示 FROM M_補助科目 WHERE ユーザID=1 AND 勘定科目ID='4003' ORDER BY 補助科目ID").Rows
        Assert.Equal("人件費", 行(1)("補助科目名"))
        Assert.True(CBool(行(2)("非表示")))
        Assert.Equal({"08", "広告宣伝費"}, {行(行.Count - 1)("補助科目ID"), 行(行.Count - 1)("補助科目名")})
    End Sub

    <Fact>
    Public Sub 消費科目の追加は生活費の下に補助科目を作る()
        利用者1で開く()
        Using f As New FamilyAccount8.frmオプション設定
            f.Show()
            f.btn補助科目追加1.PerformClick()
            f.dgv補助科目1.EndEdit()
            f.dgv補助科目1(2, f.dgv補助科目1.Rows.Count - 1).Value = "ペット費"
            f.btn閉じる.PerformClick()
        End Using
        Assert.Equal("09", 読む("SELECT 補助科目ID FROM M_補助科目 WHERE ユーザID=1 AND 勘定科目ID='4002' AND 補助科目名='ペット費'").Rows(0)(0))
    End Sub

End Class
