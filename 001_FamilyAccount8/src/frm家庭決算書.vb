Option Compare Text

Imports System.Data.OleDb

''' <summary>
''' Monthly or yearly statement: the balance sheet (UcBS1 assets, UcBS2 liabilities and capital) and
''' the income statement (UcPL1 expenses, UcPL2 income) from Q_BSPL, with the month's memo.
''' </summary>
Public Class frm家庭決算書

    ''' <summary>
    ''' 1 to 12 for a month, 13 for the year.
    ''' </summary>
    Private _month As Integer = Now.Month
    Public NextYear As Boolean

    Private Sub frm家庭決算書_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        DataBind()
    End Sub

    ''' <summary>
    ''' Setting it on an open window shows that month (or the year) at once.
    ''' </summary>
    Public Property Month() As Integer
        Get
            Return _month
        End Get
        Set(ByVal value As Integer)
            _month = value
            If Visible Then DataBind()
        End Set
    End Property

    Private Sub ListBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedIndexChanged
        ' -1 comes from the yearly command after it has set Month to 13, so it is no month.
        If ListBox1.SelectedIndex < 0 Or ListBox1.SelectedIndex + 1 = _month Then Exit Sub
        Month = ListBox1.SelectedIndex + 1
    End Sub

    Public Sub DataBind()
        Dim cmd As New OleDbCommand("SELECT * FROM Q_BSPL", cn)
        cmd.Parameters.Add("@ユーザID", OleDbType.Integer).Value = frmMDIParent.giUserID
        cmd.Parameters.Add("@月", OleDbType.Integer).Value = _month
        Dim dt As New DataTable
        Dim da As New OleDbDataAdapter(cmd)
        da.Fill(dt)

        ' BindingSource1 keeps every row for the CSV; each grid shows its own range of the IDs.
        BindingSource1.DataSource = dt
        UcBS1.DataSource = New DataView(dt, "科目ID < '200000'", "", DataViewRowState.CurrentRows)
        UcBS2.DataSource = New DataView(dt, "科目ID >= '200000' AND 科目ID < '400000'", "", DataViewRowState.CurrentRows)
        UcPL1.DataSource = New DataView(dt, "科目ID >= '400000' AND 科目ID < '500000'", "", DataViewRowState.CurrentRows)
        UcPL2.DataSource = New DataView(dt, "科目ID >= '500000'", "", DataViewRowState.CurrentRows)

        ' 年次は月の選択と思い出の入力を止め、月次に戻ればまた使えるようにします
        ListBox1.Enabled = (_month <> 13)
        txt思い出.Enabled = (_month <> 13)
        btn思い出登録.Enabled = (_month <> 13)
        ListBox1.SelectedIndex = IIf(_month = 13, -1, _month - 1)
        txt思い出.Text = Get思い出(_month)
        Me.Text = IIf(_month = 13, "年次", "月次(" & _month & "月)") & IIf(My.Settings.STR_VERSION = CNS_KOZINZIGYONUSHI, "事業用家庭決算書", "家庭決算書")
    End Sub

    Private Sub btn思い出登録_Click(sender As System.Object, e As System.EventArgs) Handles btn思い出登録.Click
        Set思い出(_month, txt思い出.Text)
    End Sub

    Private Sub btnPrint_Click(sender As System.Object, e As System.EventArgs) Handles btnPrint.Click
        Dim frm As New PrtForm_1(Me)
        frm.ShowDialog()
        frm.Dispose()
    End Sub

End Class
