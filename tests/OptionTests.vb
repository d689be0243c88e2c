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

    ''' <summary>
    ''' A name over 50 characters, or none, is refused in the cell it is typed in: the cell gets its name
    ''' back and the row shows the error, so 閉じる saves the name from before.
    ''' </summary>
    <Theory>
    <InlineData("frmその他事業科目追加", "dgv補助科目2", 51, "名称は50文字以内で入力してください。")>
    <InlineData("frmオプション設定", "dgv補助科目1", 0, "名称は必ず入力してください。")>
    Public Sub 五十文字を超える名称と空の名称は入力した行で断られ保存されない(ByVal 画面 As String, ByVal 表の名前 As String, ByVal 長さ As Integer, ByVal エラー As String)
        利用者1で開く()
        Using f As Form = Activator.CreateInstance(GetType(FamilyAccount8.frmオプション設定).Assembly.GetType("FamilyAccount8." & 画面))
            f.Show()
            Dim 表 As DataGridView = f.Controls.Find(表の名前, True)(0)
            Dim 科目ID As String = 表(0, 0).Value, 名称 As String = 表(2, 0).Value
            表.CurrentCell = 表(2, 0)
            表.BeginEdit(True)
            表.EditingControl.Text = New String("あ"c, 長さ)
            表.CurrentCell = 表(2, 1)
            Assert.Equal(エラー, 表.Rows(0).ErrorText)
            CType(f.Controls.Find("btn閉じる", True)(0), Button).PerformClick()
            Assert.Equal(名称, 読む("SELECT 補助科目名 FROM M_補助科目 WHERE ユーザID=1 AND 勘定科目ID=? AND 補助科目ID=?", Left(科目ID, 4), Right(科目ID, 2)).Rows(0)(0))
        End Using
    End Sub

End Class
