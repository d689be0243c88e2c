' A startup dialog that allows use during a 90-day trial or accepts a license key. On load it
' reads the first-install date from the edition's database, shows the days left and enables OK
' only while the trial lasts. Button1 joins the two key boxes, loads the license row for the base
' year in My.Settings and compares the input with the key column for the configured edition. On a
' match it stores an edition-specific registration flag and hides the form. Each database helper
' picks its adapter and connection string from My.Settings.STR_VERSION, and Option Compare Text
' makes every string comparison here case-insensitive, including the key check.
Option Compare Text
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic

Public Class ライセンス認証

    ''' <summary>
    ''' Set True only by Load when the trial has not run out. OK and FormClosing read it to decide
    ''' whether closing this dialog lets the program go on or ends it.
    ''' </summary>
    Private bln試用可 As Boolean = False
    ''' <summary>
    ''' Placeholder until Load overwrites it with the parsed install date.
    ''' </summary>
    Private dtSetup As Date = New Date(1900, 1, 1)
    ''' <summary>
    ''' Trial length in days. Example: 30 days after install, Load shows 60 days left and a bar
    ''' value of 60.
    ''' </summary>
    Private Const CNS_SHIYO_KIKAN As Long = 90	'試用期間(日）
    ''' <summary>
    ''' Set where Application.Exit is called. Under Mono that call does not stop a start still in
    ''' OnInitialize, so MyApplication ends the start itself when this is set. Shared, because
    ''' Application.Exit may dispose the default instance that set it.
    ''' </summary>
    Friend Shared bln終了 As Boolean = False

    ''' <summary>
    ''' Values that My.Settings.STR_VERSION is compared with. Load shows any other value with the
    ''' private-edition title, but every database helper fails for it.
    ''' </summary>
    Public Const CNS_STANDARD As String = "STANDARD"
    Public Const CNS_FAMILY As String = "FAMILY"
    Public Const CNS_PRIVATE As String = "PRIVATE"
    Public Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI"

#Region "ボタン押下処理"
    ''' <summary>
    ''' Close raises FormClosing, which does nothing while bln試用可 is True, so the program continues
    ''' past this dialog.
    ''' </summary>
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OK_Button.Click

        If bln試用可 Then
            Me.Close()

        Else
            MessageBox.Show("試用期間が過ぎています")

        End If


    End Sub

    ''' <summary>
    ''' Cancel ends the application whether or not the trial is still running.
    ''' </summary>
    Private Sub Cancel_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cancel_Button.Click
        'キャンセルボタン押下時
        bln終了 = True
        Application.Exit()
    End Sub

    ''' <summary>
    ''' Only a user close with no trial left ends the program. OK's Close passes through because
    ''' bln試用可 is True, and Me.Hide after a valid key raises no FormClosing at all.
    ''' </summary>
    Private Sub ライセンス認証_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing And Not bln試用可 Then
            bln終了 = True
            Application.Exit()	'閉じるボタン押下時
        End If
    End Sub
#End Region

    ''' <summary>
    ''' Sets the edition title, then works out the trial state from the install date.
    ''' </summary>
    Private Sub ライセンス認証_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strInsDate As String

        '===タイトル表示
        If My.Settings.STR_VERSION = CNS_STANDARD Then
            lblTitle.Text = "スタンダード版"
        ElseIf My.Settings.STR_VERSION = CNS_FAMILY Then
            lblTitle.Text = "ファミリー版"
        ElseIf My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            lblTitle.Text = "個人事業版"
        Else
            lblTitle.Text = "プライベート版"
        End If

        '初回インストール日付の取得
        strInsDate = gFncGetINSDate.ToString
        ' Expects an eight-character yyyyMMdd string. For example, "20240115" becomes "2024/01/15"
        ' before CDate parses it.
        dtSetup = CDate((strInsDate.Substring(0, 4)) & "/" & (strInsDate.Substring(4, 2)) & "/" & (strInsDate.Substring(6, 2)))

        ' The comparison is <=, so the 90th day still counts. Example: exactly 90 days after
        ' install gives 0 days left, a bar value of 0 and OK enabled.
        If DateDiff(DateInterval.Day, dtSetup, Today) <= CNS_SHIYO_KIKAN Then
            '試用可能。経過日数と残りを表示
            ProgressBar1.Value = CNS_SHIYO_KIKAN - DateDiff(DateInterval.Day, dtSetup, Today)
            bln試用可 = True
            OK_Button.Enabled = True
            Label4.Text = "あと" & CStr(CNS_SHIYO_KIKAN - DateDiff(DateInterval.Day, dtSetup, Today)) & "日"

        Else
            Label4.Text = "試用期間終了"

        End If

    End Sub

    ''' <summary>
    ''' Checks a key typed by the user and registers the edition on a match.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim strLicenseKeyInput As String
        Dim strLicenseKey As String = Nothing
        Dim strLicenseKeyF As String = Nothing
        Dim strLicenseKeyP As String = Nothing
        Dim strLicenseKeyS As String = Nothing
        Dim strRegFlg As String = Nothing

        '入力値整形
        strLicenseKeyInput = TextBox1.Text.Trim & "-" & TextBox2.Text.Trim

        ' Fills all four edition keys and the flag for the base year in My.Settings. False means
        ' the row could not be read or the edition is unknown.
        If gFncGetYearLicense(My.Settings.STR_KIJYUN_NEN, strLicenseKey, strLicenseKeyF, strLicenseKeyP, strLicenseKeyS, strRegFlg) Then
            'データ取得時
            If My.Settings.STR_VERSION = CNS_STANDARD And strLicenseKeyInput = strLicenseKey Then
                '登録フラグ設定
                gFncSetLicenseRegFlg(My.Settings.STR_KIJYUN_NEN, "1")
                ' Hide raises no FormClosing, so the exit in that handler is not reached.
                Me.Hide()
            ElseIf My.Settings.STR_VERSION = CNS_FAMILY And strLicenseKeyInput = strLicenseKeyF Then
                '登録フラグ設定
                gFncSetLicenseRegFlg(My.Settings.STR_KIJYUN_NEN, "2")
                Me.Hide()
            ElseIf My.Settings.STR_VERSION = CNS_PRIVATE And strLicenseKeyInput = strLicenseKeyP Then
                '登録フラグ設定
                gFncSetLicenseRegFlg(My.Settings.STR_KIJYUN_NEN, "3")
                Me.Hide()
            ElseIf My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI And strLicenseKeyInput = strLicenseKeyS Then
                '登録フラグ設定
                gFncSetLicenseRegFlg(My.Settings.STR_KIJYUN_NEN, "4")
                Me.Hide()
            Else
                ' Reached on a wrong key, or when STR_VERSION matches none of the four editions.
                MessageBox.Show("ライセンスキーが正しくありません。")
            End If
        Else
            MessageBox.Show("ライセンスキー情報取得に失敗しました。")
        End If

    End Sub

    ''' <summary>
    ''' Returns D_DATE from the first row of GetDataByINS, read from the database chosen by edition.
    ''' It returns Nothing for an unknown edition or on any exception, including an empty result,
    ''' because Rows(0) then throws.
    ''' </summary>
    Public Function gFncGetINSDate() As String
        ' ソフトインストール日付(date)の取得
        Try
            '　年月日データの取得
            Dim ta_ins1 As New account4DataSetTableAdapters.T_システム年月日TableAdapter
            ' Same adapter type as ta_ins1. Only the connection string assigned below tells the
            ' branches apart.
            Dim ta_ins2 As New account4DataSetTableAdapters.T_システム年月日TableAdapter

            If My.Settings.STR_VERSION = CNS_PRIVATE Then
                ta_ins2.Connection.ConnectionString = My.Settings.account4_PRIVATEConnectionString
                Dim dt_ins2 As account4DataSet.T_システム年月日DataTable = ta_ins2.GetDataByINS()

                '年月日データを返す
                gFncGetINSDate = dt_ins2.Rows(0).Item("D_DATE").ToString

                ' Clearing these only drops the local references.
                dt_ins2 = Nothing
                ta_ins2 = Nothing

            ElseIf My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                ta_ins1.Connection.ConnectionString = My.Settings.account4_SoleConnectionString
                Dim dt_ins1 As account4DataSet.T_システム年月日DataTable = ta_ins1.GetDataByINS()

                '年月日データを返す
                gFncGetINSDate = dt_ins1.Rows(0).Item("D_DATE").ToString

                dt_ins1 = Nothing
                ta_ins1 = Nothing

            ElseIf My.Settings.STR_VERSION = CNS_STANDARD Or My.Settings.STR_VERSION = CNS_FAMILY Then
                ta_ins1.Connection.ConnectionString = My.Settings.account4ConnectionString1
                Dim dt_ins1 As account4DataSet.T_システム年月日DataTable = ta_ins1.GetDataByINS()

                '年月日データを返す
                gFncGetINSDate = dt_ins1.Rows(0).Item("D_DATE").ToString

                dt_ins1 = Nothing
                ta_ins1 = Nothing

            Else
                gFncGetINSDate = Nothing
            End If

        Catch ex As Exception
            gFncGetINSDate = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Writes the install date through UpdateQueryINS in the edition's database. It returns True if
    ''' the query ran without throwing, and False for an unknown edition or on an exception.
    ''' </summary>
    Public Function gFncSetINSDate(ByVal strDate As String) As Boolean
        ' ソフトインストール日付(date)の登録
        Try
            '　年月日データの取得
            Dim ta_ins1 As New account4DataSetTableAdapters.T_システム年月日TableAdapter
            Dim ta_ins2 As New account4_PRIVATEDataSetTableAdapters.T_システム年月日TableAdapter

            If My.Settings.STR_VERSION = CNS_PRIVATE Then
                ta_ins2.Connection.ConnectionString = My.Settings.account4_PRIVATEConnectionString
                ta_ins2.UpdateQueryINS(strDate)

            ElseIf My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                ta_ins1.Connection.ConnectionString = My.Settings.account4_SoleConnectionString
                ta_ins1.UpdateQueryINS(strDate)

            ElseIf My.Settings.STR_VERSION = CNS_STANDARD Or My.Settings.STR_VERSION = CNS_FAMILY Then
                ta_ins1.Connection.ConnectionString = My.Settings.account4ConnectionString1
                ta_ins1.UpdateQueryINS(strDate)

            Else
                Return False
            End If

            gFncSetINSDate = True
        Catch ex As Exception
            gFncSetINSDate = False
        End Try
    End Function

    ''' <summary>
    ''' Reads the first license row for strYear and copies its four keys and REG_FLG into the ByRef
    ''' arguments. On failure only strLicenseKey and strRegFlg are reset, to Nothing and "0", and
    ''' the other keys keep whatever the caller passed in.
    ''' </summary>
    Public Function gFncGetYearLicense(ByVal strYear As String, ByRef strLicenseKey As String, ByRef strLicenseKeyF As String, ByRef strLicenseKeyP As String, ByRef strLicenseKeyS As String, ByRef strRegFlg As String) As Boolean
        ' 指定年月のライセンス情報を取得する。
        Try
            '　ライセンスデータの取得
            Dim ta_lic1 As New account4DataSetTableAdapters.T_ライセンスTableAdapter
            ' Each of the three datasets has its own adapter type. All three are created, but each
            ' call uses only one, picked by edition.
            Dim ta_lic2 As New account4_PRIVATEDataSetTableAdapters.T_ライセンスTableAdapter
            Dim ta_lic3 As New account4_SoleDataSetTableAdapters.T_ライセンスTableAdapter

            If My.Settings.STR_VERSION = CNS_PRIVATE Then
                ta_lic2.Connection.ConnectionString = My.Settings.account4_PRIVATEConnectionString
                ' If no row exists for strYear, Rows(0) throws and the Catch returns False.
                Dim dt_lic2 As account4_PRIVATEDataSet.T_ライセンスDataTable = ta_lic2.GetDataByYear(strYear)

                'ライセンスキーを返す
                strLicenseKey = dt_lic2.Rows(0).Item("LICENSE_KEY").ToString
                strLicenseKeyF = dt_lic2.Rows(0).Item("F_LICENSE_KEY").ToString
                strLicenseKeyP = dt_lic2.Rows(0).Item("P_LICENSE_KEY").ToString
                strLicenseKeyS = dt_lic2.Rows(0).Item("S_LICENSE_KEY").ToString
                strRegFlg = dt_lic2.Rows(0).Item("REG_FLG").ToString

                dt_lic2 = Nothing
                ta_lic2 = Nothing

            ElseIf My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                ta_lic3.Connection.ConnectionString = My.Settings.account4_SoleConnectionString
                Dim dt_lic3 As account4_SoleDataSet.T_ライセンスDataTable = ta_lic3.GetDataByYear(strYear)

                'ライセンスキーを返す
                strLicenseKey = dt_lic3.Rows(0).Item("LICENSE_KEY").ToString
                strLicenseKeyF = dt_lic3.Rows(0).Item("F_LICENSE_KEY").ToString
                strLicenseKeyP = dt_lic3.Rows(0).Item("P_LICENSE_KEY").ToString
                strLicenseKeyS = dt_lic3.Rows(0).Item("S_LICENSE_KEY").ToString
                strRegFlg = dt_lic3.Rows(0).Item("REG_FLG").ToString

                dt_lic3 = Nothing
                ta_lic3 = Nothing

            ElseIf My.Settings.STR_VERSION = CNS_STANDARD Or My.Settings.STR_VERSION = CNS_FAMILY Then
                ta_lic1.Connection.ConnectionString = My.Settings.account4ConnectionString1
                Dim dt_lic1 As account4DataSet.T_ライセンスDataTable = ta_lic1.GetDataByYear(strYear)

                'ライセンスキーを返す
                strLicenseKey = dt_lic1.Rows(0).Item("LICENSE_KEY").ToString
                strLicenseKeyF = dt_lic1.Rows(0).Item("F_LICENSE_KEY").ToString
                strLicenseKeyP = dt_lic1.Rows(0).Item("P_LICENSE_KEY").ToString
                strLicenseKeyS = dt_lic1.Rows(0).Item("S_LICENSE_KEY").ToString
                strRegFlg = dt_lic1.Rows(0).Item("REG_FLG").ToString

                dt_lic1 = Nothing
                ta_lic1 = Nothing

            Else
                ' An unknown edition reads nothing and reports failure.
                strLicenseKey = Nothing
                strRegFlg = "0"
                Return False
            End If

            gFncGetYearLicense = True
        Catch ex As Exception
            strLicenseKey = Nothing
            strRegFlg = "0"
            gFncGetYearLicense = False
        End Try
    End Function

    ''' <summary>
    ''' Stores a registration flag for strYear through UpdateQueryRegFlg, which takes the flag first
    ''' and the year second. True means only that the query did not throw, since the number of rows
    ''' updated is not checked.
    ''' </summary>
    Public Function gFncSetLicenseRegFlg(ByVal strYear As String, ByVal strRegFlg As String) As Boolean
        ' ライセンス登録済みフラグ設定
        Try
            ' ライセンスデータの取得
            Dim ta_lic1 As New account4DataSetTableAdapters.T_ライセンスTableAdapter
            Dim ta_lic2 As New account4_PRIVATEDataSetTableAdapters.T_ライセンスTableAdapter
            Dim ta_lic3 As New account4_SoleDataSetTableAdapters.T_ライセンスTableAdapter

            If My.Settings.STR_VERSION = CNS_PRIVATE Then
                ta_lic2.Connection.ConnectionString = My.Settings.account4_PRIVATEConnectionString
                ta_lic2.UpdateQueryRegFlg(strRegFlg, strYear)

            ElseIf My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                ta_lic3.Connection.ConnectionString = My.Settings.account4_SoleConnectionString
                ta_lic3.UpdateQueryRegFlg(strRegFlg, strYear)

            ElseIf My.Settings.STR_VERSION = CNS_STANDARD Or My.Settings.STR_VERSION = CNS_FAMILY Then
                ta_lic1.Connection.ConnectionString = My.Settings.account4ConnectionString1
                ta_lic1.UpdateQueryRegFlg(strRegFlg, strYear)

            Else
                ' An unknown edition writes nothing.
                Return False
            End If

            gFncSetLicenseRegFlg = True

        Catch ex As Exception
            gFncSetLicenseRegFlg = False
        End Try
    End Function

End Class
