' Runs the startup checks before the main form appears, in a fixed order. It first tests the
' database file chosen by the STR_VERSION setting and records any failure in blnDbConnectFailed.
' It then reads the yearly license, which may record a first-run date and show the license dialog.
' Last, it either shows the login or makes sure a default user exists, then hands over to the base
' framework. Option Compare Text makes every string comparison here, such as STR_VERSION =
' "PRIVATE", ignore case.
Option Compare Text

Namespace My

    Partial Class MyApplication

#Region "定数"
        ''''''''''''''''''''''''''''''''
        '' 定数
        ''''''''''''''''''''''''''''''''
        ' MDB接続
        Private Const DbProvider As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=[0];Persist Security Info=True;Jet OLEDB:Database Password=<DB_PASSWORD>;"
#End Region

        ' MDB接続失敗
        Private blnDbConnectFailed As Boolean = False

        ' ログイン画面表示を遅延させる時間を ミリ秒単位で設定できます。
        Protected Overrides Function OnInitialize(ByVal commandLineArgs As System.Collections.ObjectModel.ReadOnlyCollection(Of String)) As Boolean
            Me.MinimumSplashScreenDisplayTime = 1500
            Dim dtmINSDate As String
            Dim strLicense, strKeyWord1, strKeyWord2, strKeyWord3, strKeyWord4 As String

            'connection to mdb->access
            If My.Settings.STR_VERSION = "PRIVATE" Then
                ' Only one of these two routines can match a given version. For FAMILY or STANDARD
                ' neither runs, so the flag stays False.
                mdbConnection()
            End If
            If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                mdbConnection_Kozin()
            End If
            If blnDbConnectFailed Then
                ' Exit Function in a Boolean function returns False, and a False result from
                ' OnInitialize makes the application framework end startup.
                Exit Function
            End If


            strLicense = Nothing
            strKeyWord1 = Nothing
            strKeyWord2 = Nothing
            strKeyWord3 = Nothing
            strKeyWord4 = Nothing
            dtmINSDate = Nothing

            ' When the reported license is "0", the first-run date is read and, if it is absent,
            ' written before the license dialog is shown.
            If My.Forms.ライセンス認証.gFncGetYearLicense(My.Settings.STR_KIJYUN_NEN, strKeyWord1, strKeyWord2, strKeyWord3, strKeyWord4, strLicense) Then
                If strLicense = "0" Then
                    '初回起動の場合に初回起動年月日を書き込む
                    dtmINSDate = My.Forms.ライセンス認証.gFncGetINSDate()
                    If dtmINSDate = vbNullString Then
                        ' The stored first-run date is an eight-digit year, month and day string
                        ' made from the current time.
                        dtmINSDate = Format(Now, "yyyyMMdd")
                        If Not My.Forms.ライセンス認証.gFncSetINSDate(dtmINSDate) Then
                            MessageBox.Show("初回起動処理に失敗しました。(初回起動年月日のデータベース設定失敗。)")
                            Exit Function
                        End If
                    End If
                    showLicense()
                End If
            End If

            ' The license is read again so that strLicense reflects anything registered in the
            ' dialog just shown.
            If My.Forms.ライセンス認証.gFncGetYearLicense(My.Settings.STR_KIJYUN_NEN, strKeyWord1, strKeyWord2, strKeyWord3, strKeyWord4, strLicense) Then
                ' キャンセル, or closing once the trial has ended, called Application.Exit, which does not
                ' stop the start here under Mono: the start ends, unless a key has been registered.
                If ライセンス認証.bln終了 AndAlso strLicense = "0" Then Return False
                If My.Settings.STR_VERSION = "FAMILY" Then
                    ' The login sets the user; cancelling it ends the program.
                    If showLogin() <> DialogResult.OK Then Return False
                ElseIf My.Settings.STR_VERSION = "STANDARD" Or My.Settings.STR_VERSION = "PRIVATE" Or My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    '管理ユーザが作成されていない場合は、管理ユーザを作成します。(個人は管理ユーザがいりません。)
                    If mdl基本モジュール.GetUserCount() = 0 AndAlso mdl基本モジュール.GetHojoUserCount("1") = 0 Then
                        mdl基本モジュール.InsSetting_NEW(1)
                        mdl基本モジュール.InsHojokamoku_NEW(1)
                    End If

                    ' These versions skip the login and always run as user ID 1, the same ID
                    ' passed to the inserts above.
                    My.Forms.frmMDIParent.giUserID = 1
                End If
            End If

            ' The license form is closed here because the steps above may have loaded it without
            ' showing it.
            My.Forms.ライセンス認証.Close()

            Return MyBase.OnInitialize(commandLineArgs)

        End Function

        Private Sub showLicense()
            My.Forms.ライセンス認証.StartPosition = FormStartPosition.CenterScreen
            My.Forms.ライセンス認証.ShowDialog()
        End Sub

        Private Function showLogin() As DialogResult
            My.Forms.frmログイン.StartPosition = FormStartPosition.CenterScreen
            Return My.Forms.frmログイン.ShowDialog()
        End Function

        'accessファイルに接続
        Private Sub mdbConnection()
            Dim strCN As String = DbProvider
            Try
                If My.Settings.STR_VERSION = "PRIVATE" Then
                    ' Replace with start 1 and count -1 swaps every "[0]" in the template for the
                    ' file name.
                    mdl基本モジュール.cn = New OleDb.OleDbConnection(Replace(strCN, "[0]", "account4_PRIVATE.mdb", 1, -1, CompareMethod.Text))
                    mdl基本モジュール.cn.Open()
                    ' The connection is opened and closed only to test it, and the object stays in
                    ' mdl基本モジュール.cn for later use.
                    mdl基本モジュール.cn.Close()
                End If
            Catch ex As Exception
                ' On failure the flag is set and OnInitialize stops the startup.
                MsgBox("ファイルに接続できませんでした。")
                blnDbConnectFailed = True
            End Try
        End Sub

        'accessファイルに接続
        Private Sub mdbConnection_Kozin()
            Dim strCN As String = DbProvider
            Try
                If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
                    mdl基本モジュール.cn = New OleDb.OleDbConnection(Replace(strCN, "[0]", "account4_Sole.mdb", 1, -1, CompareMethod.Text))
                    mdl基本モジュール.cn.Open()
                    mdl基本モジュール.cn.Close()
                End If
            Catch ex As Exception
                MsgBox("ファイルに接続できませんでした。")
                blnDbConnectFailed = True
            End Try
        End Sub

    End Class
   
End Namespace
