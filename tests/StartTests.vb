Imports System.Reflection

''' <summary>
''' The user program's start: MyApplication.OnInitialize as the program runs it, on a copy
''' of the built account4_Sole.mdb in a temp folder. A timer plays the user in the licence dialog.
''' </summary>
Public Class StartTests
    Inherits データベースの写し

    Private ReadOnly メッセージ As New List(Of String)

    Public Sub New()
        FamilyAccount8.ライセンス認証.bln終了 = False
    End Sub

    Public Overrides Sub Dispose()
        FamilyAccount8.My.MyProject.Forms.frmMDIParent = Nothing
        MyBase.Dispose()
    End Sub

    ''' <summary>
    ''' Runs OnInitialize (no splash). Each timer tick closes an open message box, keeping its text,
    ''' or hands the licence dialog to 操作.
    ''' </summary>
    Private Function 起動する(ByVal 操作 As Action(Of FamilyAccount8.ライセンス認証)) As Boolean
        Dim app As New FamilyAccount8.My.MyApplication
        FamilyAccount8.My.MyProject.Forms.frmMDIParent = Nothing
        Using t As New Timer With {.Interval = 100}
            AddHandler t.Tick, Sub()
                                   Dim f As Form = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible)
                                   If f Is Nothing Then
                                   ElseIf f.GetType.Name = "MessageBoxForm" Then
                                       メッセージ.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                                       f.Close()
                                   ElseIf TypeOf f Is FamilyAccount8.ライセンス認証 Then
                                       ' Posted, so that the timer is free to close a message box 操作 opens.
                                       t.Stop()
                                       f.BeginInvoke(Sub()
                                                         t.Start()
                                                         操作(f)
                                                     End Sub)
                                   End If
                               End Sub
            t.Start()
            Return app.GetType.GetMethod("OnInitialize", BindingFlags.NonPublic Or BindingFlags.Instance).
                Invoke(app, {New ObjectModel.ReadOnlyCollection(Of String)({"/nosplash"})})
        End Using
    End Function

    ''' <summary>The main window the start made, shown until its first idle: the MDI children it opened.</summary>
    Private Function 初回の画面() As String()
        Dim 親 As FamilyAccount8.frmMDIParent = FamilyAccount8.My.MyProject.Forms.frmMDIParent
        親.Show()
        親.Application_Idle(Nothing, EventArgs.Empty)
        Return 親.MdiChildren.Select(Function(f) f.Name).ToArray
    End Function

    <Fact>
    Public Sub 初回起動は試用開始日を記録し残り90日で試用に進む()
        Dim 残り As String = Nothing
        Assert.True(起動する(Sub(f)
                                 残り = f.Label4.Text
                                 f.OK_Button.PerformClick()
                             End Sub))
        Assert.Equal("あと90日", 残り)
        Assert.Equal(Format(Now, "yyyyMMdd"), FamilyAccount8.My.MyProject.Forms.ライセンス認証.gFncGetINSDate())
        Assert.Equal(1, FamilyAccount8.My.MyProject.Forms.frmMDIParent.giUserID)
    End Sub

    <Fact>
    Public Sub 初期設定を保存した二回目の起動は初回の画面を出さない()
        Assert.True(起動する(Sub(f) f.OK_Button.PerformClick()))
        Assert.Equal({"frmようこそ", "frm初期設定_BSPL"}, 初回の画面().OrderBy(Function(s) s))
        ' Saved for the start's user: the main window shown above may already be gone (another test's
        ' Application.Exit closes it under Mono), and a new default instance has no user.
        FamilyAccount8.My.MyProject.Forms.frmMDIParent.giUserID = 1
        FamilyAccount8.mdl基本モジュール.Set設定値("init", "1")

        Assert.True(起動する(Sub(f) f.OK_Button.PerformClick()))
        Assert.Empty(初回の画面())
    End Sub

    ''' <summary>
    ''' 登録 compares the key with this edition's column (S_LICENSE_KEY, empty in the shipped row);
    ''' キャンセル then ends the start, which under Mono Application.Exit alone does not.
    ''' </summary>
    <Fact>
    Public Sub 違うライセンスキーは断られキャンセルで起動が終わる()
        Assert.False(起動する(Sub(f)
                                  If メッセージ.Count = 0 Then
                                      f.TextBox1.Text = "ABCD1234"
                                      f.TextBox2.Text = "EFGH5678"
                                      f.Button1.PerformClick()
                                  Else
                                      f.Cancel_Button.PerformClick()
                                  End If
                              End Sub))
        Assert.Equal({"ライセンスキーが正しくありません。"}, メッセージ)
        Dim 旗 As String = Nothing
        FamilyAccount8.My.MyProject.Forms.ライセンス認証.gFncGetYearLicense("2026", Nothing, Nothing, Nothing, Nothing, 旗)
        Assert.Equal("0", 旗)
    End Sub

    ''' <summary>
    ''' Closing the dialog once the trial has ended runs Application.Exit inside FormClosing, which
    ''' disposes the dialog; the start must end all the same.
    ''' </summary>
    <Fact>
    Public Sub 試用期間が過ぎて閉じると起動が終わる()
        FamilyAccount8.My.MyProject.Forms.ライセンス認証.gFncSetINSDate(Format(Now.AddDays(-91), "yyyyMMdd"))
        Dim 残り As String = Nothing
        Assert.False(起動する(Sub(f)
                                  残り = f.Label4.Text
                                  f.Close()
                              End Sub))
        Assert.Equal("試用期間終了", 残り)
    End Sub

    ''' <summary>Without its database the start says so and ends, before the licence check.</summary>
    <Fact>
    Public Sub データベースに接続できない起動は知らせて終わる()
        File.Delete(Path.Combine(作業フォルダ, "account4_Sole.mdb"))
        Assert.False(起動する(Sub(f) f.OK_Button.PerformClick()))
        Assert.Equal({"ファイルに接続できませんでした。"}, メッセージ)
    End Sub

End Class
