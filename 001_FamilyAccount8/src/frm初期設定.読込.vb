' Prepares the opening-balance setup form when it loads. The edition named in
' My.Settings.STR_VERSION decides the label texts and the sub-account grids to bind. The method
' then reads the user's 1000/3000 balances and saved start month through cn, colours tab pages by
' position from the PROFIT and LOSS settings, and removes tabs that the edition does not use.
' Last, it selects a tab and calls BS_Display. Colours are set before any removal, so each page
' keeps the colour its first position gave it, and Option Compare Text makes every = string test
' here case-insensitive.
Option Compare Text
Option Explicit On

Imports System.Data.OleDb
Imports System.Data.SqlTypes

Partial Public Class frm初期設定
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Queries go through cn using frmMDIParent.giUserID; DataAdapter.Fill opens cn itself if it is
    ''' closed and closes it again afterwards.
    ''' </summary>
    Private Sub frm初期設定_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        Dim intR As Integer
        Dim cm As OleDb.OleDbCommand
        Dim da As OleDb.OleDbDataAdapter
        Dim dt, dt2 As DataTable
        Dim intG As Integer
        Dim intB As Integer

        intTAB = 16


        ' Each branch sets intTAB to the index where its edition's tabs switch from PROFIT to LOSS
        ' colouring (9, 8 or 13). These are the same split points the colouring loop uses once
        ' intLoadCnt is no longer 1. Each branch also fills dgv with the grids to bind.
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then

            intTAB = 9

            Label4.Text = "事業財産の確定"
            Label2.Text = "個人事業版家庭決算書の会計期間は、原則として１月１日から１２月３１日までとしています。" & vbNewLine & _
                          "入力は、今年度分だけとなります。他の年度分は入力できません。" & vbNewLine & _
                          "開始月は原則として１月からになりますが、その他の月からでも開始できます。ただし、この場合は開始月以前のデータの入力は出来なくなります。"
            Label3.Text = "開始月の選択を終えたら、「初期設定」画面の「現金」から始まる各科目に、あなたが事業で" & vbNewLine & _
                          "所有している財産（資産、負債、事業財産）を入力して、「初期・個人事業貸借対照表」" & vbNewLine & _
                          "を作成します。" & vbNewLine & vbNewLine & _
                          "最後の科目の「事業財産」入力画面に表示される「剰余金」は、あなたが、今まで働いて、" & vbNewLine & _
                          "事業で築き上げた財産の金額を表しています。"""
            Label7.Text = "当年度開始時点の事業用の手持ち現金残高の総額を入力"
            Label6.Text = "分からない場合には概算金額を入力し、後で修正してください。"
            lblDenshiMoneyTitle.Text = "事業用に使用している電子マネー残高の入力"

            Label121.Text = "電子マネーの会社名と残高を入力してください。" & vbNewLine & _
                            "電子マネーは最大５０社まで設定できます。" & vbNewLine & _
                            "電子マネーが５１社以上ある場合は、その他電子マネーなどとして、" & vbNewLine & _
                            "残高合計を入力してください。"
            ' 50 agrees with the 50-company limit stated in Label121; the other business grids
            ' below get the same cap to match their own label texts.
            dgv電子マネー.MaxRows = 50

            Label13.Text = "事業用に使用している普通預金・郵便貯金残高の入力"
            Label12.Text = "普通預金（貯金）口座を開いている銀行名と残高を入力してください。" & vbNewLine & _
                           "郵便局利用の場合は銀行名の欄に郵便局と入力してください。" & vbNewLine & _
                           "普通預金口座は最大５０口座まで設定できます。" & vbNewLine & _
                           "普通預金口座が５１口座以上ある場合は、銀行名をその他銀行" & vbNewLine & _
                           "などとして、残高合計を入力してください。" & vbNewLine & _
                           "残高がマイナスの場合も、マイナスのまま入力してください。"

            dgv普通預金.MaxRows = 50

            Label23.Text = "事業用の定期預金残高の入力"
            Label22.Text = "事業用の定期預金の残高を入力してください。" & vbNewLine & _
                            "定期預金口座は最大５０口座まで設定できます。" & vbNewLine & _
                            "定期預金口座が５１口座以上ある場合は、銀行名をその他銀行" & vbNewLine & _
                            "などとして、残高合計を入力してください。"

            dgv定期性預金.MaxRows = 50

            Label40.Text = "その他資産残高の入力"
            Label39.Text = "土地、建物、マンション、株式などの有価証券、車両などの事業用資産、" & vbNewLine & _
                           "保証金、借地権、貸付金、立替金などの残高を入力してください。" & vbNewLine & _
                            "その他資産は最大５０項目まで設定できます。"

            dgvその他資産.MaxRows = 50



            Label53.Text = "負債(マイナスの財産)の金額の入力"
            TableLayoutPanel11.Visible = False

            TabPage17.Text = strZigyouZaisan

            Label75.Text = "事業財産の確定"

            Label11.Text = "いままで入力した資産（プラスの財産）と負債（プラスの財産）によって事業財産は自動計算されます。" & vbNewLine & _
                           "事業財産とは資産の合計から負債の合計を引いた金額です。"

            Label73.Text = "事業財産は"


            Label72.Text = "資本金(元入金)残高の入力"
            Label19.Text = "資本金(元入金)とは、事業主が開業時の資金や事業のために投入した資金のことで、" & vbNewLine & _
                           "その合計金額を入力してください。"
            Label71.Text = "資本金(元入金)"

            ' Business edition: 12 grids. Household grids such as dgvカードポイント and dgv不動産 are left
            ' unbound here, and their tabs are removed further down.
            dgv = New uc補助科目データグリッド() {Me.dgv電子マネー, _
                                            Me.dgv普通預金, _
                                            Me.dgv定期性預金, _
                                            Me.dgv売掛金未収金, _
                                            Me.dgv棚卸資産, _
                                            Me.dgvその他資産, _
                                            Me.dgv事業主貸, _
                                            Me.dgv借入金, _
                                            Me.dgv買掛金未払金, _
                                            Me.dgv預り金, _
                                            Me.dgv負債その他, _
                                            Me.dgv事業主借}

        ElseIf My.Settings.STR_VERSION = CNS_PRIVATE Then

            intTAB = 8

            ' Private edition: 10 grids. The five valuation grids (dgv不動産 to dgv高額品) are not
            ' bound, and their tabs are removed later.
            dgv = New uc補助科目データグリッド() {Me.dgv電子マネー, _
                                           Me.dgvカードポイント, _
                                           Me.dgv普通預金, _
                                           Me.dgv定期性預金, _
                                           Me.dgvその他預金, _
                                           Me.dgvその他資産, _
                                           Me.dgv住宅ローン, _
                                           Me.dgvその他借入金, _
                                           Me.dgvカード未払金, _
                                           Me.dgvその他負債}

            ' Moves the grid to a fixed point on its page in the private edition only, which also
            ' gets the longer Label39 notice.
            dgvその他資産.Location = New System.Drawing.Point(17, 170)
            Label39.Text = "敷金、保証金、他人に対する貸付金などがある場合、その残高を入力してください。" & vbNewLine & _
                           "その他資産は９９項目まで設定できます。" & vbNewLine & _
                           "(注)プライベート版では、以下の時価評価対象資産は、入力できますが、" & vbNewLine & _
                           "    年の終わりの時価評価を利用できません。" & vbNewLine & _
                           "    年の終わりの時価評価はスタンダード版をご利用ください。" & vbNewLine & _
                           "    ・不動産（自己所有の土地、建物、マンションなど）" & vbNewLine & _
                           "    ・有価証券（自己所有の株式、公社債、投資信託など）" & vbNewLine & _
                           "    ・保険積立金(生命保険・個人年金の解約返戻金)" & vbNewLine & _
                           "    ・車両（自己所有の自動車、オートバイなど）" & vbNewLine & _
                           "    ・売却可能な高額品（宝飾品、ブランド品、コレクターズアイテムなど）"


        Else


            intTAB = 13

            ' Every other edition, including STANDARD and FAMILY, binds all 15 household grids,
            ' the valuation grids among them.
            dgv = New uc補助科目データグリッド() {Me.dgv電子マネー, _
                                           Me.dgvカードポイント, _
                                           Me.dgv普通預金, _
                                           Me.dgv定期性預金, _
                                           Me.dgvその他預金, _
                                           Me.dgv不動産, _
                                           Me.dgv有価証券, _
                                           Me.dgv保険積立金, _
                                           Me.dgv車両, _
                                           Me.dgv高額品, _
                                           Me.dgvその他資産, _
                                           Me.dgv住宅ローン, _
                                           Me.dgvその他借入金, _
                                           Me.dgvカード未払金, _
                                           Me.dgvその他負債}
        End If


        ' Only grids listed in dgv are bound, in array order; grids of other editions keep
        ' whatever rows the designer gave them.
        For i = 0 To dgv.Length - 1
            dgv(i).DataBind()
        Next

        ' Returns one row per M_補助科目 entry under account 1000 or 3000 for this user, sorted by
        ' account ID so 1000 rows come first. The reads below take row 0 as the 1000 balance and
        ' row 1 as the 3000 balance, which relies on each account having exactly one sub-account
        ' row.
        cm = New OleDb.OleDbCommand("SELECT M_補助科目.残高 AS 残高,M_勘定科目.勘定科目ID AS 勘定科目ID " & _
                                    "FROM M_勘定科目,M_補助科目 " & _
                                    "WHERE M_勘定科目.勘定科目ID = M_補助科目.勘定科目ID " & _
                                    "AND M_勘定科目.勘定科目ID IN('1000','3000') " & _
                                    "AND M_補助科目.ユーザID=? ORDER BY M_勘定科目.勘定科目ID ", cn)
        ' OleDb parameters are positional: the name "?" is ignored and the value fills the single
        ' ? placeholder.
        cm.Parameters.AddWithValue("?", frmMDIParent.giUserID)
        da = New OleDb.OleDbDataAdapter(cm)
        dt = New DataTable
        da.Fill(dt)

        If dt.Rows.Count > 0 Then
            ' CInt rounds to the nearest whole number with ties to even, so a stored 12345.6 shows
            ' as 12346 and 2.5 as 2. Tag keeps the account ID string next to the shown amount.
            txt現金.Text = CInt(IsNull(dt.Rows(0).Item("残高"), 0))
            txt現金.Tag = IsNull(dt.Rows(0).Item("勘定科目ID"), "")
            txt家族財産残高.Text = CInt(IsNull(dt.Rows(1).Item("残高"), 0))
            txt家族財産残高.Tag = IsNull(dt.Rows(1).Item("勘定科目ID"), "")
        End If



        ' The start month is stored per user under code 'month' as a 1-based number.
        cm = New OleDb.OleDbCommand("SELECT データ FROM M_設定値 " & _
                                    "WHERE コード='month'" & _
                                    " AND ユーザID=?", cn)
        cm.Parameters.AddWithValue("?", frmMDIParent.giUserID)
        da = New OleDb.OleDbDataAdapter(cm)

        dt2 = New DataTable
        da.Fill(dt2)
        If dt2.Rows.Count > 0 Then
            ' A stored 4 selects index 3, the fourth item in the combo box.
            cbx開始月.SelectedIndex = CInt(dt2.Rows(0).Item(0)) - 1
        Else
            ' With no saved row the first item is selected.
            cbx開始月.SelectedIndex = 0
        End If


        ' Colour depends on the page's current index, and index 0 is never coloured in any branch.
        ' When intLoadCnt is 1, a fixed split at 16 applies whatever the edition. Every page at
        ' index 16 or above adds one to intLoadCnt, so with pages at 16 to 19 it ends at 5 and
        ' later loads use the edition-specific splits.
        For Each objTP As TabPage In TabControl1.TabPages
            intR = TabControl1.TabPages.IndexOf(objTP)
            If frmMDIParent.intLoadCnt = 1 Then
                If intR > 0 And intR < 16 Then
                    ' The setting holds three comma-separated numbers, and Split yields strings
                    ' that convert implicitly to Integer. The first number reaches Color.FromArgb
                    ' as red and the third as blue, despite the variable names. Overwriting intR
                    ' here is harmless because the branch has already been chosen and IndexOf
                    ' resets intR on the next pass.
                    intB = Split(My.Settings.PROFIT, ",")(0)
                    intG = Split(My.Settings.PROFIT, ",")(1)
                    intR = Split(My.Settings.PROFIT, ",")(2)
                    objTP.BackColor = Color.FromArgb(intB, intG, intR)
                ElseIf intR >= 16 Then
                    intB = Split(My.Settings.LOSS, ",")(0)
                    intG = Split(My.Settings.LOSS, ",")(1)
                    intR = Split(My.Settings.LOSS, ",")(2)
                    objTP.BackColor = Color.FromArgb(intB, intG, intR)
                    frmMDIParent.intLoadCnt = frmMDIParent.intLoadCnt + 1
                End If
            Else
                ' Business split at 9, the same value as its intTAB.
                If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                    If intR > 0 And intR < 9 Then
                        intB = Split(My.Settings.PROFIT, ",")(0)
                        intG = Split(My.Settings.PROFIT, ",")(1)
                        intR = Split(My.Settings.PROFIT, ",")(2)
                        objTP.BackColor = Color.FromArgb(intB, intG, intR)
                    ElseIf intR >= 9 Then
                        intB = Split(My.Settings.LOSS, ",")(0)
                        intG = Split(My.Settings.LOSS, ",")(1)
                        intR = Split(My.Settings.LOSS, ",")(2)
                        objTP.BackColor = Color.FromArgb(intB, intG, intR)
                    End If
                Else

                    If My.Settings.STR_VERSION = CNS_PRIVATE Then
                        ' When the control holds 27 pages, the split is 15 instead of the
                        ' edition's own intTAB value.
                        If TabControl1.TabPages.Count = 27 Then
                            If intR > 0 And intR < 15 Then
                                intB = Split(My.Settings.PROFIT, ",")(0)
                                intG = Split(My.Settings.PROFIT, ",")(1)
                                intR = Split(My.Settings.PROFIT, ",")(2)
                                objTP.BackColor = Color.FromArgb(intB, intG, intR)
                            ElseIf intR >= 15 Then
                                intB = Split(My.Settings.LOSS, ",")(0)
                                intG = Split(My.Settings.LOSS, ",")(1)
                                intR = Split(My.Settings.LOSS, ",")(2)
                                objTP.BackColor = Color.FromArgb(intB, intG, intR)
                            End If
                        Else
                            ' Private split at 8, matching its intTAB.
                            If intR > 0 And intR < 8 Then
                                intB = Split(My.Settings.PROFIT, ",")(0)
                                intG = Split(My.Settings.PROFIT, ",")(1)
                                intR = Split(My.Settings.PROFIT, ",")(2)
                                objTP.BackColor = Color.FromArgb(intB, intG, intR)
                            ElseIf intR >= 8 Then
                                intB = Split(My.Settings.LOSS, ",")(0)
                                intG = Split(My.Settings.LOSS, ",")(1)
                                intR = Split(My.Settings.LOSS, ",")(2)
                                objTP.BackColor = Color.FromArgb(intB, intG, intR)
                            End If
                        End If
                    Else
                        If TabControl1.TabPages.Count = 27 Then
                            If intR > 0 And intR < 15 Then
                                intB = Split(My.Settings.PROFIT, ",")(0)
                                intG = Split(My.Settings.PROFIT, ",")(1)
                                intR = Split(My.Settings.PROFIT, ",")(2)
                                objTP.BackColor = Color.FromArgb(intB, intG, intR)
                            ElseIf intR >= 15 Then
                                intB = Split(My.Settings.LOSS, ",")(0)
                                intG = Split(My.Settings.LOSS, ",")(1)
                                intR = Split(My.Settings.LOSS, ",")(2)
                                objTP.BackColor = Color.FromArgb(intB, intG, intR)
                            End If
                        Else
                            ' Other editions split at 13, matching their intTAB.
                            If intR > 0 And intR < 13 Then
                                intB = Split(My.Settings.PROFIT, ",")(0)
                                intG = Split(My.Settings.PROFIT, ",")(1)
                                intR = Split(My.Settings.PROFIT, ",")(2)
                                objTP.BackColor = Color.FromArgb(intB, intG, intR)
                            ElseIf intR >= 13 Then
                                intB = Split(My.Settings.LOSS, ",")(0)
                                intG = Split(My.Settings.LOSS, ",")(1)
                                intR = Split(My.Settings.LOSS, ",")(2)
                                objTP.BackColor = Color.FromArgb(intB, intG, intR)
                            End If
                        End If
                    End If
                End If
            End If
        Next

        ' With OwnerDrawFixed, WinForms stops painting tab headers itself and raises DrawItem for
        ' each header, all at one fixed size.
        Me.TabControl1.DrawMode = TabDrawMode.OwnerDrawFixed

        ' An empty setting leaves the designer colour; otherwise the same r,g,b format as PROFIT
        ' and LOSS applies.
        If My.Settings.BTN_BACK_FUDOSAN <> "" Then
            btnSetSisan.BackColor = Color.FromArgb(Split(My.Settings.BTN_BACK_FUDOSAN, ",")(0), _
                                                   Split(My.Settings.BTN_BACK_FUDOSAN, ",")(1), _
                                                   Split(My.Settings.BTN_BACK_FUDOSAN, ",")(2))
        End If


        ' Cell values are Objects compared late-bound as text, and an empty cell (Nothing)
        ' compares as "" and never matches. One matching row disables the button, and nothing in
        ' this method enables it again.
        For Each dgvRow As DataGridViewRow In dgv不動産.Rows
            If dgvRow.Cells(1).Value = "土地" OrElse dgvRow.Cells(1).Value = "建物" OrElse dgvRow.Cells(1).Value = "マンション" Then
                btnSetSisan.Enabled = False
            End If
        Next

        ' Tests the literal strings "STANDARD" and "FAMILY". An edition matching none of the three
        ' removal blocks keeps every tab.
        If My.Settings.STR_VERSION = "STANDARD" Or My.Settings.STR_VERSION = "FAMILY" Then
            ' ToList takes a snapshot, so removing pages does not break the enumeration. IndexOf
            ' is asked again for each page because every removal shifts the pages after it.
            For Each objTP As TabPage In TabControl1.TabPages.Cast(Of TabPage).ToList()
                intR = TabControl1.TabPages.IndexOf(objTP)
                ' Each title test is a case-insensitive text compare under Option Compare Text;
                ' pages are matched by title, so renaming a tab in the designer stops its removal.
                If TabControl1.TabPages(intR).Text = "棚卸資産" Or _
                   TabControl1.TabPages(intR).Text = "事業主貸" Or _
                   TabControl1.TabPages(intR).Text = "売掛金・未収金" Or _
                   TabControl1.TabPages(intR).Text = "借入金" Or _
                   TabControl1.TabPages(intR).Text = "事業主借" Or _
                   TabControl1.TabPages(intR).Text = "買掛金・カード未払金" Or _
                   TabControl1.TabPages(intR).Text = "預り金" Or _
                   TabControl1.TabPages(intR).Text = "その他負債" Then
                    TabControl1.TabPages.Remove(objTP)
                End If
            Next
        End If

        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            ' The business edition drops the household and valuation pages, including "未払金", and
            ' keeps the business ones.
            For Each objTP As TabPage In TabControl1.TabPages.Cast(Of TabPage).ToList()
                intR = TabControl1.TabPages.IndexOf(objTP)
                If TabControl1.TabPages(intR).Text = "カードポイント" Or _
                   TabControl1.TabPages(intR).Text = "その他預金" Or _
                   TabControl1.TabPages(intR).Text = "不動産" Or _
                   TabControl1.TabPages(intR).Text = "有価証券" Or _
                   TabControl1.TabPages(intR).Text = "保険積立金" Or _
                   TabControl1.TabPages(intR).Text = "車両" Or _
                   TabControl1.TabPages(intR).Text = "高額品" Or _
                   TabControl1.TabPages(intR).Text = "住宅ローン" Or _
                   TabControl1.TabPages(intR).Text = "その他借入金" Or _
                   TabControl1.TabPages(intR).Text = "カード未払金" Or _
                   TabControl1.TabPages(intR).Text = "未払金" Then
                    TabControl1.TabPages.Remove(objTP)
                End If
            Next
        End If

        If My.Settings.STR_VERSION = CNS_PRIVATE Then
            ' The private edition drops both the valuation pages and the business pages, and keeps
            ' カードポイント, その他預金 and the loan and card pages.
            For Each objTP As TabPage In TabControl1.TabPages.Cast(Of TabPage).ToList()
                intR = TabControl1.TabPages.IndexOf(objTP)
                If TabControl1.TabPages(intR).Text = "不動産" Or _
                   TabControl1.TabPages(intR).Text = "有価証券" Or _
                    TabControl1.TabPages(intR).Text = "保険積立金" Or _
                   TabControl1.TabPages(intR).Text = "車両" Or _
                   TabControl1.TabPages(intR).Text = "高額品" Or _
                   TabControl1.TabPages(intR).Text = "棚卸資産" Or _
                   TabControl1.TabPages(intR).Text = "事業主貸" Or _
                   TabControl1.TabPages(intR).Text = "売掛金・未収金" Or _
                   TabControl1.TabPages(intR).Text = "借入金" Or _
                   TabControl1.TabPages(intR).Text = "事業主借" Or _
                   TabControl1.TabPages(intR).Text = "買掛金・カード未払金" Or _
                   TabControl1.TabPages(intR).Text = "預り金" Or _
                   TabControl1.TabPages(intR).Text = "その他負債" Then
                    TabControl1.TabPages.Remove(objTP)
                End If
            Next
        End If

        ' intKamokuIndex counts pages after removal, so a value saved under another edition can
        ' point to a different page. Both branches amount to assigning intKamokuIndex.
        If intKamokuIndex = 0 Then
            TabControl1.SelectedIndex = 0
        Else
            TabControl1.SelectedIndex = intKamokuIndex
        End If

        ' Runs last, so it sees the bound grids, the 1000/3000 balances and the chosen start
        ' month.
        BS_Display()

    End Sub

End Class
