''' <summary>
''' 年の終わりに：今年の期末残高から来年度の財産対照表（個人事業貸借対照表）を表示する
''' </summary>
Public Class frm年の終わりに

    ''' <summary>
    ''' The title follows the edition, and DataBind then loads the table.
    ''' </summary>
    Private Sub frm年の終わりに_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
            lblタイトル.Text = "来年度の個人事業貸借対照表"
        Else
            lblタイトル.Text = "来年度の財産対照表"
        End If
        DataBind()
    End Sub

    ''' <summary>
    ''' Q_BS_次年度（13月までの累計）を表示する。PrtForm_3 は UcBS1 を右側、UcBS2 を左側に印刷するので、
    ''' 資産を UcBS2 に、負債・正味財産を UcBS1 に入れる
    ''' </summary>
    Private Sub DataBind()
        Dim cmd As New OleDb.OleDbCommand("SELECT * FROM Q_BS_次年度", cn)
        ' Parameters bind by position, so the user ID goes first and the month second.
        cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer).Value = frmMDIParent.giUserID
        cmd.Parameters.Add("@月", OleDb.OleDbType.Integer).Value = 13

        Dim da As New OleDb.OleDbDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)

        ' Both grids are cleared before rows are added, so a reload does not duplicate them.
        UcBS1.Rows.Clear()
        UcBS2.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1
            If My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI Then
                ' 個人事業主の場合は資産項目の補助科目を除外する（CSVと同じ）
                If Strings.Left(dt.Rows(i)("科目ID"), 4) = "1052" Or Strings.Left(dt.Rows(i)("科目ID"), 4) = "1500" Or Strings.Left(dt.Rows(i)("科目ID"), 4) = "2210" Then
                    If Strings.Right(dt.Rows(i)("科目ID"), 2) <> "00" Then Continue For
                End If
            End If
            ' Six-digit IDs split at 200000: 150000 goes to UcBS2 and 220000 goes to UcBS1.
            If dt.Rows(i)("科目ID") < "200000" Then
                UcBS2.Rows.Add(dt.Rows(i)("名称"), dt.Rows(i)("累計"), dt.Rows(i)("科目ID"))
            Else
                UcBS1.Rows.Add(dt.Rows(i)("名称"), dt.Rows(i)("累計"), dt.Rows(i)("科目ID"))
            End If
        Next
    End Sub

    Private Sub Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print.Click
        Dim frm As New PrtForm_3(Me)

        ' ShowDialog does not dispose the form when it closes, so it is disposed here.
        frm.ShowDialog()
        frm.Dispose()
    End Sub

    Private Sub btnCSV_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCSV.Click
        WriteToCSV()
    End Sub

End Class
