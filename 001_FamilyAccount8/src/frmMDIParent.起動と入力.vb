' Sets up the application's main MDI window and opens its child windows. On load, the window title
' and the toolbar and menu captions, visibility and colours are set from My.Settings.STR_VERSION
' and from colour strings in settings, which SetColor parses. After loading, a one-shot
' Application.Idle handler shows the initial-setup and welcome forms when the "init" setting is
' false. Toolbar buttons and menu items share click handlers, so each pair opens the same form.
' That form is either brought to front or positioned with GetPosition, made a child of this window
' and shown. Because of Option Compare Text, the STR_VERSION comparisons ignore case.
Option Compare Text

Imports System.Data.OleDb
Imports VBReport8.Shared
Imports VBReport8.Document


Partial Public Class frmMDIParent
    Inherits System.Windows.Forms.Form

#Region "Form Load"

    Private Sub MDIParent_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The idle handler runs only once the load has finished and the message queue is empty, so
        ' the startup forms open over an already visible parent.
        AddHandler Application.Idle, AddressOf Me.Application_Idle

#Region ")) タイトル部設定"

        ' Any STR_VERSION that matches none of the three constants falls through to the last
        ' title. Only the CNS_FAMILY title appends the user name in gsUserName.
        If My.Settings.STR_VERSION = CNS_STANDARD Then
            Me.Text = "家庭決算書(スタンダード版)" & My.Settings.STR_KIJYUN_NEN
        ElseIf My.Settings.STR_VERSION = CNS_FAMILY Then
            Me.Text = "家庭決算書(ファミリー版)" & My.Settings.STR_KIJYUN_NEN & "  ユーザー名：" & gsUserName
        ElseIf My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            Me.Text = "家庭決算書(個人事業版)" & My.Settings.STR_KIJYUN_NEN
        Else
            Me.Text = "家庭決算書(プライベート版)" & My.Settings.STR_KIJYUN_NEN
        End If

#End Region

        ' Counts how many times this load handler has run.
        intLoadCnt += 1

        ' Only the CNS_KOZINZIGYONUSHI edition relabels the shared buttons and menu items. The
        ' click handlers below test the same setting to choose which form a relabelled control
        ' opens.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then

            ' The toolbar gets the system control colour only if the window is already maximized
            ' at load. Otherwise it keeps its designer colour.
            If Me.WindowState = FormWindowState.Maximized Then
                Me.ToolStrip1.BackColor = System.Drawing.SystemColors.Control
            End If

            '初期財産対照表
            Me.tsbIniBSLoad.Text = CNS_SYOKI_KOZINZIGYOTAISYOUHYOU
            ' tsbCardPoint, 普通預金StripButton and カード購入StripButton keep their Click handlers. Only
            ' their captions change here, and 普通預金StripButton_Click and カード購入StripButton_Click
            ' switch forms on the same setting.
            Me.tsbCardPoint.Text = CNS_HUTUUYOKIN
            Me.普通預金StripButton.Text = CNS_URIKAKEMISYU
            Me.カード購入StripButton.Text = CNS_KAIKAKEMIBARAI
            'メニューバー
            Me.カードポイントToolStripMenuItem.Text = CNS_HUTUUYOKIN
            Me.普通預金ToolStripMenuItem.Text = CNS_URIKAKEMISYU
            Me.カード購入ToolStripMenuItem.Text = CNS_KAIKAKEMIBARAI

            Me.家庭決算書StripButton.Text = CNS_KATEIKESANSYO
            Me.消費損益月次推移表ToolStripButton.Text = CNS_ZIGYOSONEKIGETUZISUII
            Me.消費損益月次推移表内訳明細ToolStripButton.Text = CNS_ZIGYOSONEKIGETUZIUTIWAKE
            Me.消費損益月次推移表ToolStripMenuItem.Text = CNS_ZIGYOSONEKIGETUZISUII
            Me.消費損益月次推移内訳表ToolStripMenuItem.Text = CNS_ZIGYOSONEKIGETUZIUTIWAKE
            Me.ToolStripオプションButton.Text = CNS_HIYOUKAMOKUNOTUIKAHENKOU
            '決算書

            Me.家庭決算書ToolStripMenuItem2.Text = CNS_KATEIKESANSYO
            Me.年次家庭決算書ToolStripMenuItem.Text = CNS_KATEIKESANSYO_NEN


            Me.科目分けToolStripMenuItem.Text = CNS_HIYOUKAMOKUNOTUIKAHENKOU
            '初期財産対照表
            Me.初期財産対照表ToolStripMenuItem.Text = CNS_SYOKI_KOZINZIGYOTAISYOUHYOU
            'ガイドのラベル
            Me.tsbKamokuHelpBS.Text = CNS_KAMOKU_TAI
            ' The two guide buttons and the matching main-menu items below receive the same pair
            ' of captions.
            Me.tsbKamokuHelpPL.Text = CNS_KAMOKU_SON
            'メインメニュー
            Me.mnuKamokuHelpBS.Text = CNS_KAMOKU_TAI
            Me.mnuKamokuHelpPL.Text = CNS_KAMOKU_SON

            Me.ToolStripLabel2.Text = CNS_CATE_KATEIKESANSYO
            Me.ToolStripLabel4.Text = CNS_CATE_NENDOMATU_KATEIKESANSYO
            ' Hides the explanation label and buttons and the extra reference buttons for this
            ' edition. The other edition hides its own set in the Else branch.
            Me.ToolStripLabel7.Visible = False
            Me.tsbKaisetsu1.Visible = False
            Me.tsbKaisetsu2.Visible = False
            Me.tsbKaisetsu3.Visible = False
            Me.tsbKaisetsu4.Visible = False
            Me.tsbKaisetsu5.Visible = False
            Me.tsbKaisetsu6.Visible = False
            Me.ToolStripButton_WHITE.Visible = False
            Me.ToolStripButton_BLUE.Visible = False
            Me.ToolStripButton_SHOHIZEI.Visible = False

            ' Set visible only in this branch. Other editions keep whatever visibility the
            ' designer gave these items.
            Me.仕訳日計表StripButton.Visible = True
            Me.仕訳日計表ToolStripMenuItem.Visible = True
            Me.tbsKeieiBunsekiHelp.Visible = False
            Me.家庭の経営分析ToolStripMenuItem.Visible = False
        Else
            ' Every edition other than CNS_KOZINZIGYONUSHI gets a fixed light red toolbar,
            ' whatever the window state.
            Me.ToolStrip1.BackColor = System.Drawing.Color.FromArgb(255, 192, 192)
            Me.ToolStripLabel_SANKOU.Visible = False

            Me.ToolStripButton_WHITE.Visible = False
            Me.ToolStripButton_BLUE.Visible = False
            Me.ToolStripButton_SHOHIZEI.Visible = False
            Me.ToolStripButton_S_KATEIKESSAN.Visible = False
            Me.ToolStripButton_S_KATEIBOKI.Visible = False
            Me.ToolStripButton_SHOTOKUZEI.Visible = False
            Me.tsbKaisetsu6.Visible = False
        End If

        ' Each setting holds an "R,G,B" string, or an empty string to keep the current colour.
        ' Labels 5 and 6 share one setting pair.
        SetColor(Me.ToolStripLabel1, My.Settings.LABEL_BACK_INPUT, My.Settings.LABEL_FORE_INPUT)
        SetColor(Me.ToolStripLabel2, My.Settings.LABEL_BACK_KATEI, My.Settings.LABEL_FORE_KATEI)
        SetColor(Me.ToolStripLabel3, My.Settings.LABEL_BACK_BNSK, My.Settings.LABEL_FORE_BNSK)
        SetColor(Me.ToolStripLabel4, My.Settings.LABEL_BACK_KSSN, My.Settings.LABEL_FORE_KSSN)
        SetColor(Me.ToolStripLabel5, My.Settings.LABEL_BACK_SET, My.Settings.LABEL_FORE_SET)
        SetColor(Me.ToolStripLabel6, My.Settings.LABEL_BACK_SET, My.Settings.LABEL_FORE_SET)
        SetColor(Me.ToolStripLabel7, My.Settings.LABEL_BACK_KAISETU, My.Settings.LABEL_FORE_KAISETU)

        ' Colours are applied after the captions are changed, so relabelled buttons keep their
        ' colour settings under the new caption.
        SetColor(Me.現金StripButton, My.Settings.BTN_BACK_GNKN, My.Settings.BTN_FORE_GNKN)
        SetColor(Me.tsbDenshiMoney, My.Settings.BTN_BACK_DENSI, My.Settings.BTN_FORE_DENSI)
        SetColor(Me.tsbCardPoint, My.Settings.BTN_BACK_CARDPOINT, My.Settings.BTN_FORE_CARDPOINT)
        SetColor(Me.普通預金StripButton, My.Settings.BTN_BACK_FUTUYOKIN, My.Settings.BTN_FORE_FUTUYOKIN)
        SetColor(Me.カード購入StripButton, My.Settings.BTN_BACK_CRE, My.Settings.BTN_FORE_CRE)
        SetColor(Me.現預金以外StripButton, My.Settings.BTN_BACK_FURIKAE, My.Settings.BTN_FORE_FURIKAE)
        SetColor(Me.家庭決算書StripButton, My.Settings.BTN_BACK_KATEIKSSN, My.Settings.BTN_FORE_KATEIKSSN)
        SetColor(Me.科目月別残高StripButton, My.Settings.BTN_BACK_KAMOKUBETU, My.Settings.BTN_FORE_KAMOKUBETU)
        SetColor(Me.予算実績対照表StripButton, My.Settings.BTN_BACK_YOJITU, My.Settings.BTN_FORE_YOJITU)
        SetColor(Me.tbsKeieiBunsekiHelp, My.Settings.BTN_BACK_KEIEIBUNSEKI, My.Settings.BTN_FORE_KEIEIBUNSEKI)
        SetColor(Me.年の終わりにStripButton, My.Settings.BTN_BACK_NENOWARI, My.Settings.BTN_FORE_NENOWARI)
        SetColor(Me.tsbYoukoso, My.Settings.BTN_BACK_YOUKOSO, My.Settings.BTN_FORE_YOUKOSO)
        SetColor(Me.tsbInitSetting, My.Settings.BTN_BACK_SETINIT, My.Settings.BTN_FORE_SETINIT)
        SetColor(Me.tsbIniBSLoad, My.Settings.BTN_BACK_INITBSPL, My.Settings.BTN_FORE_INITBSPL)

        SetColor(Me.ToolStripオプションButton, My.Settings.BTN_BACK_UPDSYOUHI, My.Settings.BTN_FORE_UPDSYOUHI)

    End Sub
    'メニューの色を変える
    Private Sub SetColor(ByRef objCtl As Object, ByVal strBackColor As String, ByVal strForeColor As String)
        Dim iR As Integer = 0
        Dim iG As Integer = 0
        Dim iB As Integer = 0
        Try
            If TypeOf objCtl Is ToolStripLabel Then
                If strBackColor <> "" Then
                    ' Split runs once per component, and the String elements convert to Integer
                    ' implicitly. Extra parts after the third are ignored.
                    iR = Split(strBackColor, ",")(0)
                    iG = Split(strBackColor, ",")(1)
                    iB = Split(strBackColor, ",")(2)

                    ' The back colour is applied before the fore colour is parsed, so a bad fore
                    ' colour string still leaves the new back colour in place.
                    DirectCast(objCtl, ToolStripLabel).BackColor = System.Drawing.Color.FromArgb(iR, iG, iB)
                End If
                If strForeColor <> "" Then
                    iR = Split(strForeColor, ",")(0)
                    iG = Split(strForeColor, ",")(1)
                    iB = Split(strForeColor, ",")(2)

                    DirectCast(objCtl, ToolStripLabel).ForeColor = System.Drawing.Color.FromArgb(iR, iG, iB)
                End If
            ElseIf TypeOf objCtl Is ToolStripButton Then
                If strBackColor <> "" Then
                    iR = Split(strBackColor, ",")(0)
                    iG = Split(strBackColor, ",")(1)
                    iB = Split(strBackColor, ",")(2)

                    DirectCast(objCtl, ToolStripButton).BackColor = System.Drawing.Color.FromArgb(iR, iG, iB)
                End If
                If strForeColor <> "" Then
                    iR = Split(strForeColor, ",")(0)
                    iG = Split(strForeColor, ",")(1)
                    iB = Split(strForeColor, ",")(2)

                    DirectCast(objCtl, ToolStripButton).ForeColor = System.Drawing.Color.FromArgb(iR, iG, iB)
                End If
            End If

        Catch ex As Exception
            ' Errors are reported per call, so several bad settings each raise their own message
            ' box while loading continues.
            MsgBox("メニュー色の設定に不正があります。", MsgBoxStyle.Exclamation)
        End Try

    End Sub

    Public Sub Application_Idle(ByVal sender As System.Object, ByVal e As EventArgs)
        ' Detached first, so the startup check runs on the first idle event only, even if it later
        ' throws.
        RemoveHandler Application.Idle, AddressOf Me.Application_Idle
        Try
            ' The setting is converted with CBool. A value that cannot be converted throws and
            ' ends up in the error message box below instead of opening the forms.
            If Not CBool(Get設定値("init")) Then
                ' The setup form is placed by GetPosition. The welcome form is shown after it, so
                ' it appears on top of the setup form.
                frm初期設定_BSPL.StartPosition = FormStartPosition.Manual
                frm初期設定_BSPL.Location = GetPosition()
                frm初期設定_BSPL.MdiParent = Me
                frm初期設定_BSPL.Show()

                frmようこそ.StartPosition = FormStartPosition.CenterParent
                frmようこそ.MdiParent = Me
                frmようこそ.Show()
            End If


        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" & ex.Message, "家庭決算書", _
                            MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        ' The About box is shown as an MDI child like the other windows, not as a modal dialog.
        AboutBox.MdiParent = Me
        AboutBox.Show()
    End Sub
#End Region

#Region "メニュー"
    Private Sub ExitToolsStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        ' Closes all forms and ends the message loop.
        Application.Exit()
    End Sub


#End Region

#Region "ツールバー"
    ''' <summary>
    ''' The toolbar button and menu item share this handler. frm家庭決算書 is used through its default
    ''' instance, so every handler here works on the same form object.
    ''' </summary>
    Private Sub ToolStrip月次BSButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 家庭決算書StripButton.Click, 家庭決算書ToolStripMenuItem2.Click
        Cursor.Current = Cursors.WaitCursor
        ' 年次の表示のままなら月次に戻します
        If frm家庭決算書.Month = 13 Then frm家庭決算書.Month = Now.Month
        ' Every handler in this region follows this pattern: reuse the window if it is visible,
        ' otherwise place it with GetPosition, attach it to this parent and show it.
        If frm家庭決算書.Visible = True Then
            frm家庭決算書.BringToFront()
        Else
            frm家庭決算書.StartPosition = FormStartPosition.Manual
            frm家庭決算書.Location = GetPosition()
            frm家庭決算書.MdiParent = Me
            frm家庭決算書.Show()
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Month 13 selects the yearly view, which the monthly handler above checks for and replaces
    ''' with the current month.
    ''' </summary>
    Private Sub ToolStrip年次BSButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 年次家庭決算書ToolStripMenuItem.Click
        frm家庭決算書.MdiParent = Me
        ' All properties are set before the visibility check, so they take effect on the same
        ' object whether the form is opened now or already on screen.
        frm家庭決算書.Month = 13
        frm家庭決算書.NextYear = True
        ' SelectedIndex -1 clears the month list selection before the list and the memo controls
        ' are disabled for the yearly view.
        frm家庭決算書.ListBox1.SelectedIndex = -1
        frm家庭決算書.ListBox1.Enabled = False
        frm家庭決算書.txt思い出.Enabled = False
        frm家庭決算書.btn思い出登録.Enabled = False

        Cursor.Current = Cursors.WaitCursor
        If frm家庭決算書.Visible = True Then
            frm家庭決算書.BringToFront()
        Else
            frm家庭決算書.StartPosition = FormStartPosition.Manual
            frm家庭決算書.Location = GetPosition()
            frm家庭決算書.MdiParent = Me
            frm家庭決算書.Show()
        End If

        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' The same button and menu item open frmその他事業科目追加 in the CNS_KOZINZIGYONUSHI edition and
    ''' frmオプション設定 in all others, matching the captions set at load.
    ''' </summary>
    Private Sub ToolStripオプションButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripオプションButton.Click, 科目分けToolStripMenuItem.Click
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            If frmその他事業科目追加.Visible = True Then
                frmその他事業科目追加.BringToFront()
            Else
                frmその他事業科目追加.StartPosition = FormStartPosition.Manual
                frmその他事業科目追加.Location = GetPosition()
                frmその他事業科目追加.MdiParent = Me
                frmその他事業科目追加.Show()
            End If
        Else
            If frmオプション設定.Visible = True Then
                frmオプション設定.BringToFront()
            Else
                frmオプション設定.StartPosition = FormStartPosition.Manual
                frmオプション設定.Location = GetPosition()
                frmオプション設定.MdiParent = Me
                frmオプション設定.Show()
            End If
        End If

    End Sub

    ''' <summary>
    ''' The cash input window opens the same way in every edition.
    ''' </summary>
    Private Sub 現金StripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 現金StripButton.Click, 現金ToolStripMenuItem.Click
        Cursor.Current = Cursors.WaitCursor
        If frm現金入力.Visible = True Then
            frm現金入力.BringToFront()
        Else
            frm現金入力.StartPosition = FormStartPosition.Manual
            frm現金入力.Location = GetPosition()
            frm現金入力.MdiParent = Me
            frm現金入力.Show()
        End If
        Cursor.Current = Cursors.Default

    End Sub

    ''' <summary>
    ''' This button carries the CNS_URIKAKEMISYU caption in the CNS_KOZINZIGYONUSHI edition and
    ''' opens frm売掛金未収金入力 there. Otherwise it opens frm普通預金入力.
    ''' </summary>
    Private Sub 普通預金StripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 普通預金StripButton.Click, 普通預金ToolStripMenuItem.Click
        Cursor.Current = Cursors.WaitCursor
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            If frm売掛金未収金入力.Visible = True Then
                frm売掛金未収金入力.BringToFront()
            Else
                frm売掛金未収金入力.StartPosition = FormStartPosition.Manual
                frm売掛金未収金入力.Location = GetPosition()
                frm売掛金未収金入力.MdiParent = Me
                frm売掛金未収金入力.Show()
            End If
        Else
            If frm普通預金入力.Visible = True Then
                frm普通預金入力.BringToFront()
            Else
                frm普通預金入力.StartPosition = FormStartPosition.Manual
                frm普通預金入力.Location = GetPosition()
                frm普通預金入力.MdiParent = Me
                frm普通預金入力.Show()
            End If
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' Mirrors the previous handler: frm買掛金未払金入力 in the CNS_KOZINZIGYONUSHI edition, frmカード入力
    ''' otherwise.
    ''' </summary>
    Private Sub カード購入StripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles カード購入StripButton.Click, カード購入ToolStripMenuItem.Click
        Cursor.Current = Cursors.WaitCursor
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            If frm買掛金未払金入力.Visible = True Then
                frm買掛金未払金入力.BringToFront()
            Else
                frm買掛金未払金入力.StartPosition = FormStartPosition.Manual
                frm買掛金未払金入力.Location = GetPosition()
                frm買掛金未払金入力.MdiParent = Me
                frm買掛金未払金入力.Show()
            End If
        Else
            If frmカード入力.Visible = True Then
                frmカード入力.BringToFront()
            Else
                frmカード入力.StartPosition = FormStartPosition.Manual
                frmカード入力.Location = GetPosition()
                frmカード入力.MdiParent = Me
                frmカード入力.Show()
            End If
        End If
        Cursor.Current = Cursors.Default
    End Sub

    ''' <summary>
    ''' frmその他科目入力 opens the same way in every edition.
    ''' </summary>
    Private Sub 現預金以外StripButton_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles 現預金以外StripButton.Click, 現金普通預金以外の取引ToolStripMenuItem.Click
        Cursor.Current = Cursors.WaitCursor
        If frmその他科目入力.Visible = True Then
            frmその他科目入力.BringToFront()
        Else
            frmその他科目入力.StartPosition = FormStartPosition.Manual
            frmその他科目入力.Location = GetPosition()
            frmその他科目入力.MdiParent = Me
            frmその他科目入力.Show()
        End If
        Cursor.Current = Cursors.Default
    End Sub


    ''' <summary>
    ''' Backup and restore are delegated to バックアップ and リストア, with no cursor change or error handling
    ''' here.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        バックアップ()
    End Sub

    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        リストア()
    End Sub

    ''' <summary>
    ''' frm科目月別残高 follows the same reuse-or-show pattern with a wait cursor.
    ''' </summary>
    Private Sub ToolStrip科目月別残高Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles 科目月別残高StripButton.Click, 科目月別残高ToolStripMenuItem.Click
        Cursor.Current = Cursors.WaitCursor
        If frm科目月別残高.Visible = True Then
            frm科目月別残高.BringToFront()
        Else
            frm科目月別残高.StartPosition = FormStartPosition.Manual
            frm科目月別残高.Location = GetPosition()
            frm科目月別残高.MdiParent = Me
            frm科目月別残高.Show()
        End If
        Cursor.Current = Cursors.Default
    End Sub

#End Region

End Class
