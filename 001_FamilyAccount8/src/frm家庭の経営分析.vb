' Computes a household's financial ratios from its account ledger and shows them when the form
' loads. DataBind runs one grouped query that returns one row per account with its running total
' up to month 12 for the current user. It adds those totals into category sums and turns the sums
' into rounded ratios, which it stores in form fields. The Load handler must call DataBind before
' it reads those fields into the labels. Option Compare Text makes the category-name comparisons
' below use text comparison instead of binary comparison.
Option Compare Text

Public Class frm家庭の経営分析
  ''' <summary>
  ''' Form-level loop counter, used only by the row loop in DataBind.
  ''' </summary>
  Dim i As Integer

  Dim dbeTuuzyuuSyouhi As Double '// 通常消費損益率
  Dim dbeToukiSyouhi As Double '// 当期消費損益率
  Dim dbeZaisanRitu As Double '// 財産率
  Dim dbeSeikatukanouNensuu As Double '// 生活可能年数
  Dim dbeRougoNennsuu As Double '// 労後年数
  Dim strMShiharaiNouryoku As String

  Dim dbeRyuudouhiritu As Double '//流動比率

  Private Sub frmKeieiBunseki_Load(sender As System.Object, _
                                   e As System.EventArgs) Handles MyBase.Load
    ' Fills the ratio fields; each label then shows its field with a unit appended, so a ratio
    ' that fell back to 0 shows as "0 ％".
    DataBind()

    lbTuuzyouSyouhi.Text = dbeTuuzyuuSyouhi & " ％"
    lbToukiSyouhi.Text = dbeToukiSyouhi & " ％"
    lbZaisanritu.Text = dbeZaisanRitu & " ％"
    lbSeikatukanounen.Text = dbeSeikatukanouNensuu & " 年"
    lbRyuudouhiritu.Text = dbeRyuudouhiritu & " ％"

  End Sub

  '////////////////////////////////////////////////////
  '//　機能：DB読み込み　処理
  '//
  '//　返り値：無し
  '////////////////////////////////////////////////////
  Private Sub DataBind()

    Dim tmpCommand As OleDb.OleDbCommand
    Dim dataAdapter As OleDb.OleDbDataAdapter
    Dim Table As DataTable

    Dim tmpTuuSyunyuu As Long = 0
    Dim tmpTuuSyouhi As Long = 0
    Dim tmpSyunyuPlus As Long = 0
    Dim tmpSyouhiPlus As Long = 0
    Dim tmpSSPlus As Long = 0
    Dim tmpSKPlus As Long = 0
    Dim tmpSFPlus As Long = 0
    Dim tmpRTuuSyouhi As Long = 0

    Dim tmpTuuZatuSyouhi As Long = 0
    Dim tmpSS As Long = 0
    Dim tmpSK As Long = 0

    '/////////////////////////////////////////////////////
    '//　読み込みSQL設定
    'User別
    tmpCommand = New OleDb.OleDbCommand( _
          "SELECT M_勘定科目.勘定科目ID, M_勘定科目.貸借,M_勘定科目.大分類,M_勘定科目.中分類,M_勘定科目.小分類,M_勘定科目.科目名称, " & _
            "IIf(IsNull(Sum(T_伝票集計.金額)),0," & _
            "Sum(T_伝票集計.金額)) AS 累計 " & _
          "FROM M_勘定科目 LEFT JOIN T_伝票集計 " & _
          "ON (M_勘定科目.勘定科目ID = T_伝票集計.勘定科目ID " & _
            "AND T_伝票集計.月 <= @月 " & _
            "AND T_伝票集計.ユーザID=@ユーザID AND T_伝票集計.補助科目ID='00') " & _
          "GROUP BY M_勘定科目.勘定科目ID, M_勘定科目.貸借, M_勘定科目.大分類, M_勘定科目.中分類, M_勘定科目.小分類, M_勘定科目.科目名称 ORDER BY M_勘定科目.勘定科目ID", cn)

    ' OleDb binds parameters by position, not by name, so these must be added in the same order as
    ' the placeholders in the SQL: month first, then user.
    tmpCommand.Parameters.Add("@月", OleDb.OleDbType.Integer)
    tmpCommand.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer)

    ' プレースホルダに値をセット
    tmpCommand.Parameters("@月").Value = 12
    tmpCommand.Parameters("@ユーザID").Value = frmMDIParent.giUserID

    '///////////////////////////////////////////////
    '//　データーテーブル読み込み
    '//////////////////////////////////////////////
    dataAdapter = New OleDb.OleDbDataAdapter(tmpCommand)

    Table = New DataTable
    ' Because of the LEFT JOIN, an account with no matching vouchers still returns a row, and the
    ' IIf(IsNull) makes its 累計 0 instead of null.
    dataAdapter.Fill(Table)

    ''''''''開始'''''''''''''''
    '//１　資産・負債項目
    '///////////////
    For i = 0 To Table.Rows.Count - 1

        ' Every asset row adds to the asset total; only current (流動) assets also add to tmpSS, the
        ' numerator of the current ratio.
        If Table.Rows(i)("大分類").ToString = "資産" Then
            ' 累計 is converted from its text form; a value that cannot convert to Long throws, and
            ' DataBind does not catch it.
            tmpSFPlus += CType(Table.Rows(i)("累計").ToString, Long)
            If Table.Rows(i)("中分類").ToString = "流動" Then
                tmpSS = tmpSS + CType(Table.Rows(i)("累計").ToString, Long)
            End If

        ElseIf Table.Rows(i)("大分類").ToString = "負債" Then
            ' Only current liabilities are summed; other liability rows do not enter any figure.
            If Table.Rows(i)("中分類").ToString = "流動" Then
                tmpSK = tmpSK + CType(Table.Rows(i)("累計").ToString, Long)
            End If


            '///////////////
            '//２　収入項目
            '///////////////
        ElseIf Table.Rows(i)("大分類").ToString = "収入" Then
            tmpSyunyuPlus += CType(Table.Rows(i)("累計").ToString, Long)

            If Table.Rows(i)("中分類").ToString = "通常収入" Then
                tmpTuuSyunyuu += CType(Table.Rows(i)("累計").ToString, Long)

                If Table.Rows(i)("科目名称").ToString = "現金" Or Table.Rows(i)("科目名称").ToString = "普通預金" Then
                    tmpRTuuSyouhi += CType(Table.Rows(i)("累計").ToString, Long)
                End If
            End If


            '///////////////
            '//３　消費項目
            '///////////////
        ElseIf Table.Rows(i)("大分類").ToString = "消費" Then
            tmpSyouhiPlus += CType(Table.Rows(i)("累計").ToString, Long)

            If Table.Rows(i)("中分類").ToString = "通常消費" Then
                tmpTuuSyouhi += CType(Table.Rows(i)("累計").ToString, Long)
                If Table.Rows(i)("小分類").ToString = "カード未払金" Or Table.Rows(i)("小分類").ToString = "住宅ローン" Or Table.Rows(i)("小分類").ToString = "その他 未払金" Then
                    tmpTuuZatuSyouhi += CType(Table.Rows(i)("累計").ToString, Long)
                End If
            End If

            '///////////////
            '//５　純資産　項目
            '///////////////
        ElseIf Table.Rows(i)("大分類").ToString = "資本" Then
            ' The capital total is the numerator for both the property ratio and the years figure.
            tmpSKPlus += CType(Table.Rows(i)("累計").ToString, Long)

        End If
    Next

    '//通常消費損益率
    dbeTuuzyuuSyouhi = ((tmpTuuSyunyuu - tmpTuuSyouhi) / tmpSyunyuPlus) * 100 * 10
    dbeTuuzyuuSyouhi = Math.Floor(dbeTuuzyuuSyouhi) / 10

    '//当期消費損益率
    dbeToukiSyouhi = ((tmpSyunyuPlus - tmpSyouhiPlus) / tmpSyunyuPlus) * 100 * 10
    dbeToukiSyouhi = Math.Floor(dbeToukiSyouhi) / 10
    '//財産率
    dbeZaisanRitu = (tmpSKPlus / tmpSFPlus) * 100 * 10
    dbeZaisanRitu = Math.Floor(dbeZaisanRitu) / 10
    '//生活可能年数
    dbeSeikatukanouNensuu = Math.Floor(tmpSKPlus / tmpSyouhiPlus)

    '//流動比率
    dbeRyuudouhiritu = (tmpSS / tmpSK) * 100 * 10
    dbeRyuudouhiritu = Math.Floor(dbeRyuudouhiritu) / 10


    ' A zero denominator gives NaN (0/0) or Infinity, and Floor keeps both values unchanged, so
    ' these checks reset them to 0 before they reach the labels.
    If Double.IsNaN(dbeTuuzyuuSyouhi) Or Double.IsInfinity(dbeTuuzyuuSyouhi) Then
      dbeTuuzyuuSyouhi = 0
    End If
    If Double.IsNaN(dbeToukiSyouhi) Or Double.IsInfinity(dbeToukiSyouhi) Then
      dbeToukiSyouhi = 0
    End If
    If Double.IsNaN(dbeZaisanRitu) Or Double.IsInfinity(dbeZaisanRitu) Then
      dbeZaisanRitu = 0
    End If
    If Double.IsNaN(dbeSeikatukanouNensuu) Or Double.IsInfinity(dbeSeikatukanouNensuu) Then
      dbeSeikatukanouNensuu = 0
    End If
    If Double.IsNaN(dbeRougoNennsuu) Or Double.IsInfinity(dbeRougoNennsuu) Then
      dbeRougoNennsuu = 0
    End If
    If Double.IsNaN(dbeRyuudouhiritu) Or Double.IsInfinity(dbeRyuudouhiritu) Then
      dbeRyuudouhiritu = 0
    End If

  End Sub

  Private Sub btnKeieiBunsekiHelp_Click(sender As Object, e As EventArgs) Handles btn家庭の経営分析.Click
    ' Any exception while opening the document is caught and shown in an error dialog, so the form
    ' stays open.
    Try
      '//　基本モジュールに移動
      gsubOpenPDFFile("\document\事例\", My.Settings.JIREI_KEIEI_BUNSEKI_PDF_FILE_NAME)

    Catch ex As Exception
      MessageBox.Show("次のエラーが発生しました。：" & ex.Message, _
                      "家庭決算書", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Try
  End Sub

End Class
