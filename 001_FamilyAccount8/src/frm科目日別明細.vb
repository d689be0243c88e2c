''' <summary>
''' 科目日別明細：１つの科目（補助科目）の、指定月の伝票を日付順に残高つきで表示する
''' </summary>
Public Class frm科目日別明細

    ''' <summary>
    ''' Must be set before the form loads: DataBind reads it, and a value ending in "00", such as
    ''' "101200", selects the main-account query.
    ''' </summary>
    Public Kamoku As String         '科目ID(勘定科目ID4桁＋補助科目ID2桁)
    Public Month As Integer         '表示する月
    Public IsLong As Boolean = True '科目名の取得方法(Get科目名)

    Private Sub frm科目日別明細_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Kamoku and Month must already be set before the form is shown; if they change later, the
        ' caller must call DataBind again.
        DataBind()
    End Sub

    ''' <summary>
    ''' Kamoku と Month を読み直して、タイトルと明細を表示し直す
    ''' </summary>
    Public Sub DataBind()
        Dim cmd As OleDb.OleDbCommand
        ' 補助科目が00のときは主科目（補助科目をまとめた）の明細
        If Strings.Right(Kamoku, 2) = "00" Then
            cmd = New OleDb.OleDbCommand("SELECT * FROM Q_科目日別明細_主科目 WHERE MONTH(日付)=@月", cn)
            ' OleDb binds parameters by position, not by name, so they are added in the order user
            ' ID, account ID, month.
            cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer).Value = frmMDIParent.giUserID
            ' Only the first four characters are passed, so "101200" queries account 1012 with all
            ' its sub-accounts.
            cmd.Parameters.Add("@科目ID", OleDb.OleDbType.Integer).Value = Strings.Left(Kamoku, 4)
        Else
            cmd = New OleDb.OleDbCommand("SELECT * FROM Q_科目日別明細 WHERE MONTH(日付)=@月", cn)
            cmd.Parameters.Add("@ユーザID", OleDb.OleDbType.Integer).Value = frmMDIParent.giUserID
            cmd.Parameters.Add("@科目ID", OleDb.OleDbType.Integer).Value = Kamoku
        End If
        cmd.Parameters.Add("@月", OleDb.OleDbType.Integer).Value = Month

        Dim da As New OleDb.OleDbDataAdapter(cmd)
        Dim dt As New DataTable
        da.Fill(dt)

        ' For Month 5 the title is the account name, a full-width space, then "5月".
        lblタイトル.Text = Get科目名(Kamoku, IsLong) & "　" & Month & "月"

        'データグリッドビューの表示（増＝左方、減＝右方）
        dgv1.Rows.Clear()
        For i = 0 To dt.Rows.Count - 1
            dgv1.Rows.Add(dt.Rows(i)("伝票ID"), dt.Rows(i)("日付"), dt.Rows(i)("内容"), dt.Rows(i)("相手科目"), dt.Rows(i)("増"), dt.Rows(i)("減"), dt.Rows(i)("残高"))
        Next
    End Sub

    Private Sub Print_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Print.Click
        Dim frm As New PrtForm_6(Me)

        frm.ShowDialog()
        ' ShowDialog does not dispose the form when it closes, so it is disposed here.
        frm.Dispose()
    End Sub

End Class
