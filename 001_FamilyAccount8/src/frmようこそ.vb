' Shows a welcome page and opens the initial-settings dialog. On load, one of two HTML files under
' the application's document folder goes into the browser control, chosen by the version setting.
' The button sets the dialog's index and then shows it modally. Any exception is reported in a
' message box.
Option Compare Text

Public Class frmようこそ
    ''' <summary>
    ''' Option Compare Text makes the comparison with STR_VERSION case-insensitive; any other value,
    ''' including empty, loads the household page.
    ''' </summary>
    Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

    ' *-----------------------------------------------------------------------------------
    ' * 機能      : 画面ロード
    ' * 返り値    : なし
    ' *-----------------------------------------------------------------------------------
    Private Sub frmようこそ_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            '-- バージョンが個人事業主用の場合
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                ' Uri needs an absolute path here; a malformed file name makes the constructor
                ' throw, and the Catch block reports it.
                webYOUKOSO.Url = New Uri(AppDomain.CurrentDomain.BaseDirectory & _
                                         "document\ようこそ\" & _
                                         My.Settings.K_HTM_YOUKOSO_FILE_NAME)
                '-- バージョンが家庭用の場合
            Else
                webYOUKOSO.Url = New Uri(AppDomain.CurrentDomain.BaseDirectory & _
                                         "document\ようこそ\" & _
                                         My.Settings.HTM_YOUKOSO_FILE_NAME)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, _
                            "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    ' *-----------------------------------------------------------------------------------
    ' * 機能      : (入力)「開始月へ」ボタンがクリックされた場合
    ' * 返り値    : なし
    ' *-----------------------------------------------------------------------------------
    Private Sub cmdKaishiTsuki_Click(sender As System.Object, e As System.EventArgs) Handles cmdKaishiTsuki.Click
        Try
            ' The index is reset before every opening; ShowDialog blocks until the dialog closes.
            frm初期設定.intKamokuIndex = 0
            Call frm初期設定.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, _
                            "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub
End Class
