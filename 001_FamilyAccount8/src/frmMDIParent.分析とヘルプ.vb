' Handles the analysis and help commands of the MDI main window. Each report or entry window is
' opened through one pattern: bring it forward if it is already showing, otherwise place it at
' GetPosition(), make it a child of this window and show it. The help commands open PDF files
' under the startup folder's "document" subfolders. The folder and settings key depend on whether
' My.Settings.STR_VERSION matches CNS_KOZINZIGYONUSHI. The child-activation handler enables the
' CSV and print items in the File menu, and every handler reports exceptions in the same error
' message box.
Option Compare Text
Option Strict Off
Option Explicit On

Imports System.IO

Partial Public Class frmMDIParent
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reading Visible goes through the My.Forms default instance, so a window the user has closed
    ''' is recreated on access and takes the Else path as a new window.
    ''' </summary>
    Private Sub ToolStrip予算実績対照表Button_Click(sender As Object, e As EventArgs) Handles 予算実績対照表StripButton.Click, 予算実績対照表ToolStripMenuItem.Click
        If frm予算実績比較.Visible Then
            frm予算実績比較.BringToFront()
        Else
            ' StartPosition must be Manual before Location is set, or the form's default placement
            ' would ignore the GetPosition() value. MdiParent is set before Show so the window
            ' opens inside this frame.
            frm予算実績比較.StartPosition = FormStartPosition.Manual
            frm予算実績比較.Location = GetPosition()
            frm予算実績比較.MdiParent = Me
            frm予算実績比較.Show()
        End If

    End Sub

    ''' <summary>
    ''' Uses the same show-or-bring-to-front pattern as the budget comparison handler, for the daily
    ''' journal window.
    ''' </summary>
    Private Sub ToolStrip仕訳日計表Button_Click(sender As Object, e As EventArgs) Handles 仕訳日計表StripButton.Click, 仕訳日計表ToolStripMenuItem.Click
        If frm仕訳日計表.Visible Then
            frm仕訳日計表.BringToFront()
        Else
            frm仕訳日計表.StartPosition = FormStartPosition.Manual
            frm仕訳日計表.Location = GetPosition()
            frm仕訳日計表.MdiParent = Me
            frm仕訳日計表.Show()
        End If
    End Sub

    ''' <summary>
    ''' Uses the same show-or-bring-to-front pattern for the year-end window.
    ''' </summary>
    Private Sub ToolStrip年の終わりにButton_Click(sender As Object, e As EventArgs) Handles 年の終わりにStripButton.Click, 年の終わりにToolStripMenuItem.Click
        If frm年の終わりに.Visible Then
            frm年の終わりに.BringToFront()
        Else
            frm年の終わりに.StartPosition = FormStartPosition.Manual
            frm年の終わりに.Location = GetPosition()
            frm年の終わりに.MdiParent = Me
            frm年の終わりに.Show()
        End If
    End Sub

    ''' <summary>
    ''' Also run as the File menu opens: Mono raises MdiChildActivate only when a child is shown, not
    ''' when another child is brought to the front or the last one closes.
    ''' </summary>
    Private Sub frmMDIParent_MdiChildActivate(sender As Object, e As EventArgs) Handles Me.MdiChildActivate, ファイルToolStripMenuItem.DropDownOpening
        ' When the last child closes, ActiveMdiChild is Nothing and both menu items are disabled.
        If ActiveMdiChild Is Nothing Then
            ToolStripMenuItem4.Enabled = False
            ToolStripMenuItem5.Enabled = False
            Exit Sub
        End If

        ' Compares against the My.Forms backing fields rather than the default-instance
        ' properties, so this check never creates a form just to test it. Item 4 (CSV export) is
        ' enabled only for the statement, daily detail and year-end windows.
        If ActiveMdiChild Is My.Forms.m_frm家庭決算書 Or ActiveMdiChild Is My.Forms.m_frm科目日別明細 Or ActiveMdiChild Is My.Forms.m_frm年の終わりに Then
            ToolStripMenuItem4.Enabled = True
        Else
            ToolStripMenuItem4.Enabled = False
        End If

        ' Item 5 (print) is tied to exactly one window, the budget-versus-actual comparison.
        If ActiveMdiChild Is My.Forms.m_frm予算実績比較 Then
            ToolStripMenuItem5.Enabled = True
        Else
            ToolStripMenuItem5.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Export is delegated to WriteToCSV. The item is reachable only when the activation handler
    ''' has enabled it for one of the three windows listed there.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem4.Click
        WriteToCSV()
    End Sub

    ''' <summary>
    ''' The identity check is repeated at click time, so the print call goes only to the budget
    ''' comparison window even if the enabled state is stale.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click
        If ActiveMdiChild Is My.Forms.m_frm予算実績比較 Then
            ' Reuses the child form's own print button handler and passes this menu item's sender
            ' and event args through.
            frm予算実績比較.btnPrint_Click(sender, e)
        End If
    End Sub

    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click, ToolStripButton2.Click
        Try
            ' Option Compare Text makes this string comparison case-insensitive. The
            ' sole-proprietor edition reads its manual from its own subfolder and settings key;
            ' every other edition uses the document root.
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                ' Unlike the other help commands, this handler checks for the file itself and
                ' starts the process directly. The path is built by plain concatenation, for
                ' example startup folder + "\document\個人事業主版\" + the TEBIKI_K_MANUAL file name.
                If File.Exists(Application.StartupPath + "\document\個人事業主版\" + My.Settings.TEBIKI_K_MANUAL) Then
                    Dim info0 As New System.Diagnostics.ProcessStartInfo
                    info0.FileName = Application.StartupPath + "\document\個人事業主版\" + My.Settings.TEBIKI_K_MANUAL '指定したPDFファイルが実行ファイルとして登録される
                    ' The "open" verb hands the file to whatever application the shell has
                    ' registered for its extension, so no viewer path is needed here.
                    info0.Verb = "open"                                 '動詞openで（個人のバージョンに依存している）プロセスがスタートする
                    System.Diagnostics.Process.Start(info0) 'プロセススタート！（PDF Complete Edit）
                Else
                    MessageBox.Show("マニュアルPDFが見つかりません。")
                End If
            Else
                If File.Exists(Application.StartupPath + "\document\" + My.Settings.MANUAL_PDF_FILE_NAME) Then
                    Dim info0 As New System.Diagnostics.ProcessStartInfo
                    info0.FileName = Application.StartupPath + "\document\" + My.Settings.MANUAL_PDF_FILE_NAME '指定したPDFファイルが実行ファイルとして登録される
                    info0.Verb = "open"                                 '動詞openで（個人のバージョンに依存している）プロセスがスタートする
                    System.Diagnostics.Process.Start(info0) 'プロセススタート！（PDF Complete Edit）
                Else
                    MessageBox.Show("マニュアルPDFが見つかりません。")
                End If
            End If
        Catch ex As Exception
            ' Catches failures from Process.Start, such as having no associated application, as
            ' well as settings or path errors, and shows them instead of letting them reach the
            ' message loop.
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsb家庭決算書QA_Click(sender As Object, e As EventArgs) Handles tsb家庭決算書QA.Click, 家庭決算書QAToolStripMenuItem.Click
        Try
            ' The edition switch matches the manual handler. The folder arguments follow the same
            ' form as the paths above, with a leading and trailing backslash.
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_QA)
            Else
                gsubOpenPDFFile("\document\手引き\", My.Settings.TEBIKI_KATEI_KESSAN_QA_FILE_NAME)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub mSubIniBSLoad_Click(sender As Object, e As EventArgs) Handles 初期財産対照表ToolStripMenuItem.Click, tsbIniBSLoad.Click
        Dim blnF As Boolean
        Dim frmTmp As Form
        Dim Exp As Exception
        Try
            blnF = False
            ' Detects an open window by scanning the MDI children's Name, not by reading Visible.
            ' Under Option Compare Text the name match is case-insensitive. The loop does not stop
            ' at the first match, but blnF only ever changes from False to True.
            For Each frmTmp In Me.MdiChildren
                If frmTmp.Name = "frm初期設定_BSPL" Then
                    blnF = True
                End If
            Next
            If blnF Then
                frm初期設定_BSPL.BringToFront()
            Else
                frm初期設定_BSPL.StartPosition = FormStartPosition.Manual
                frm初期設定_BSPL.Location = GetPosition()
                frm初期設定_BSPL.MdiParent = Me
                frm初期設定_BSPL.Show()
            End If

        Catch Exp
            MessageBox.Show("次のエラーが発生しました。：" + Exp.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub mSubInitSetting_Click(sender As Object, e As EventArgs) Handles 初期設定ToolStripMenuItem.Click, tsbInitSetting.Click
        Try
            ' The index is reset to 0 before every opening, so the settings dialog always starts
            ' from the same position. ShowDialog with Me as owner is modal and blocks until it
            ' closes, which is why it is not made an MDI child.
            frm初期設定.intKamokuIndex = 0
            frm初期設定.ShowDialog(Me)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub


    Private Sub tsbKamokuHelpBS_Click(sender As Object, e As EventArgs) Handles tsbKamokuHelpBS.Click, mnuKamokuHelpBS.Click
        Try
            ' The balance-sheet account list comes from the sole-proprietor folder or the
            ' account-list folder, depending on the edition.
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_TAISYAKUKAMOKU)
            Else
                gsubOpenPDFFile("\document\科目一覧\", My.Settings.KAMOKU_PDF_FILE_NAME_BS)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbKamokuHelpPL_Click(sender As Object, e As EventArgs) Handles tsbKamokuHelpPL.Click, mnuKamokuHelpPL.Click
        Try
            ' Same switch as the balance-sheet help, but it selects the profit-and-loss account
            ' list.
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_SONEKIKAMOKU)
            Else
                gsubOpenPDFFile("\document\科目一覧\", My.Settings.KAMOKU_PDF_FILE_NAME_PL)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Has no edition switch: both editions open the same case-study PDF.
    ''' </summary>
    Private Sub tbBunsekiHelp_Click(sender As Object, e As EventArgs) Handles tbsKeieiBunsekiHelp.Click
        Try
            gsubOpenPDFFile("\document\事例\", My.Settings.JIREI_KEIEI_BUNSEKI_PDF_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Wired only to the menu item and uses the show-or-bring-to-front pattern for the household
    ''' analysis window.
    ''' </summary>
    Private Sub 家庭の経営分析ToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles 家庭の経営分析ToolStripMenuItem.Click
        If frm家庭の経営分析.Visible Then
            frm家庭の経営分析.BringToFront()
        Else
            frm家庭の経営分析.StartPosition = FormStartPosition.Manual
            frm家庭の経営分析.Location = GetPosition()
            frm家庭の経営分析.MdiParent = Me
            frm家庭の経営分析.Show()
        End If
    End Sub

    ''' <summary>
    ''' The six commentary buttons each open one fixed settings file from the "解説" folder, with no
    ''' edition check.
    ''' </summary>
    Private Sub tsbKaisetsu1_Click(sender As Object, e As EventArgs) Handles tsbKaisetsu1.Click
        Try
            gsubOpenPDFFile("\document\解説\", My.Settings.KAISETSU_KATEIKESSAN_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbKaisetsu2_Click(sender As Object, e As EventArgs) Handles tsbKaisetsu2.Click
        Try
            gsubOpenPDFFile("\document\解説\", My.Settings.KAISETSU_KATEIBOKI_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbKaisetsu3_Click(sender As Object, e As EventArgs) Handles tsbKaisetsu3.Click
        Try
            gsubOpenPDFFile("\document\解説\", My.Settings.KAISETSU_SHOUHIMANZOKU_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbKaisetsu4_Click(sender As Object, e As EventArgs) Handles tsbKaisetsu4.Click
        Try
            gsubOpenPDFFile("\document\解説\", My.Settings.KAISETSU_FUKUSHIKIBOKI_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbKaisetsu5_Click(sender As Object, e As EventArgs) Handles tsbKaisetsu5.Click
        Try
            gsubOpenPDFFile("\document\解説\", My.Settings.KAISETSU_KAKEIBOCHIGAI_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbKaisetsu6_Click(sender As Object, e As EventArgs) Handles tsbKaisetsu6.Click
        Try
            gsubOpenPDFFile("\document\解説\", My.Settings.KAISETSU_KAKUTEISHINKOKU_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Always opens from the sole-proprietor folder, whatever the current edition.
    ''' </summary>
    Private Sub ToolStripButton_SHOTOKUZEI_Click(sender As Object, e As EventArgs) Handles ToolStripButton_SHOTOKUZEI.Click
        Try
            gsubOpenPDFFile("\document\個人事業主版\", My.Settings.TEBIKI_K_SHOTOKUZEI)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the same settings file as tsbKaisetsu1, from a different toolbar button.
    ''' </summary>
    Private Sub ToolStripButton_S_KATEIKESSAN_Click(sender As Object, e As EventArgs) Handles ToolStripButton_S_KATEIKESSAN.Click
        Try
            gsubOpenPDFFile("\document\解説\", My.Settings.KAISETSU_KATEIKESSAN_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Opens the same settings file as tsbKaisetsu2, from a different toolbar button.
    ''' </summary>
    Private Sub ToolStripButton_S_KATEIBOKI_Click(sender As Object, e As EventArgs) Handles ToolStripButton_S_KATEIBOKI.Click
        Try
            gsubOpenPDFFile("\document\解説\", My.Settings.KAISETSU_KATEIBOKI_FILE_NAME)
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    ''' <summary>
    ''' Same edition switch as the Q&amp;A handler, selecting between the sole-proprietor and guide
    ''' folders.
    ''' </summary>
    Private Sub tsbsoft_kateikessan_Click(sender As Object, e As EventArgs) Handles SoftKateikessanToolStripButton1.Click, ソフト家庭決算書ToolStripMenuItem.Click
        Try
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                gsubOpenPDFFile("\document\個人事業主版\", My.Settings.K_SOFT_KATEIKESSANSYO)
            Else
                gsubOpenPDFFile("\document\手引き\", My.Settings.SOFT_KATEIKESSANSYO_PDF_FILE_NAME)
            End If
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try
    End Sub

    Private Sub tsbDenshiMoney_Click(sender As Object, e As EventArgs) Handles tsbDenshiMoney.Click, tsmDenshiMoney.Click
        Try
            ' The wait cursor covers the time taken to create and show the entry window, and is
            ' set back after Show returns.
            Cursor.Current = Cursors.WaitCursor
            If frm電子マネー入力.Visible Then
                frm電子マネー入力.BringToFront()
            Else
                frm電子マネー入力.StartPosition = FormStartPosition.Manual
                frm電子マネー入力.Location = GetPosition()
                frm電子マネー入力.MdiParent = Me
                frm電子マネー入力.Show()
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbCardPoint_Click(sender As Object, e As EventArgs) Handles tsbCardPoint.Click, カードポイントToolStripMenuItem.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            ' In the sole-proprietor edition this command opens the ordinary savings entry window
            ' instead of the card point window. Both branches otherwise follow the same pattern.
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                If frm普通預金入力.Visible Then
                    frm普通預金入力.BringToFront()
                Else
                    frm普通預金入力.StartPosition = FormStartPosition.Manual
                    frm普通預金入力.Location = GetPosition()
                    frm普通預金入力.MdiParent = Me
                    frm普通預金入力.Show()
                End If
            Else
                If frmカードポイント入力.Visible Then
                    frmカードポイント入力.BringToFront()
                Else
                    frmカードポイント入力.StartPosition = FormStartPosition.Manual
                    frmカードポイント入力.Location = GetPosition()
                    frmカードポイント入力.MdiParent = Me
                    frmカードポイント入力.Show()
                End If
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub tsbYoukoso_Click(sender As Object, e As EventArgs) Handles tsbYoukoso.Click, ようこそToolStripMenuItem.Click
        Try
            Cursor.Current = Cursors.WaitCursor
            If frmようこそ.Visible Then
                frmようこそ.BringToFront()
            Else
                frmようこそ.StartPosition = FormStartPosition.CenterParent
                frmようこそ.Location = GetPosition()
                frmようこそ.MdiParent = Me
                frmようこそ.Show()
            End If
            Cursor.Current = Cursors.Default
        Catch ex As Exception
            MessageBox.Show("次のエラーが発生しました。：" + ex.Message, "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
        End Try

    End Sub

    Private Sub SGetuziSuii_detail_Click(sender As Object, e As EventArgs) Handles 消費損益月次推移表内訳明細ToolStripButton.Click, 消費損益月次推移内訳表ToolStripMenuItem.Click
        ' Passes the statement form's default instance to the report form, creating that instance
        ' if it does not exist yet. A form shown with ShowDialog is not disposed when it closes,
        ' so Dispose is called explicitly after the dialog returns.
        Dim frmShow As PrtForm_4 = New PrtForm_4(frm家庭決算書)
        frmShow.ShowDialog()
        frmShow.Dispose()
    End Sub

    Private Sub SGetuziSuii_Click(sender As Object, e As EventArgs) Handles 消費損益月次推移表ToolStripButton.Click, 消費損益月次推移表ToolStripMenuItem.Click
        ' Same modal show-and-dispose sequence as the detailed monthly report, with the other
        ' report form.
        Dim frmShow As PrtForm_7 = New PrtForm_7(frm家庭決算書)
        frmShow.ShowDialog()
        frmShow.Dispose()
    End Sub

    ''' <summary>
    ''' When maximized, the toolbar takes the system control colour; in any other window state it
    ''' takes a fixed RGB colour. The handler runs on every size change, so the colour follows the
    ''' state.
    ''' </summary>
    Private Sub Form_SizeChanged(sender As Object, e As EventArgs) Handles Me.SizeChanged
        If Me.WindowState = FormWindowState.Maximized Then
            Me.ToolStrip1.BackColor = SystemColors.Control
        Else
            Me.ToolStrip1.BackColor = Color.FromArgb(255, 192, 192)
        End If
    End Sub

End Class
