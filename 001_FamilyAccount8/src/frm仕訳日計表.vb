' Shows one user's journal entries for the configured year in a grid, either for a single month or
' for the whole year, chosen from ListBox1. Load and list selection both set _month and call
' DataBind, which reloads the grid from the Q_仕訳日計表 query. Print passes the current month to a
' modal print form. ShowInputForm reads the account IDs of a selected row and opens or refreshes
' the matching entry form inside the same MDI parent.
Option Compare Text
Option Strict Off

Imports System.Data.OleDb
Imports VBReport8.Document
Imports VBReport8.CellReport

Public Class frm仕訳日計表

    ''' <summary>
    ''' Holds 1 to 12 for a single month; 13 means the whole year with no month filter.
    ''' </summary>
    Private _month As Integer = Now.Month
    ''' <summary>
    ''' Loop counter for DataBind, kept at class level.
    ''' </summary>
    Private i As Integer
    Private Sub frm仕訳日計表_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        DataBind()
        ' List index is month minus one, so the current month of March selects index 2.
        ListBox1.SelectedIndex = _month - 1

    End Sub

    Private Sub ListBox1_SelectedValueChanged(sender As System.Object, e As System.EventArgs) Handles ListBox1.SelectedValueChanged

        ' Index 12 gives 13, which DataBind treats as the whole year.
        _month = ListBox1.SelectedIndex + 1

        DataBind()

    End Sub

    Public Sub DataBind()

        Dim tmpCmd As OleDbCommand

        If _month = 13 Then

            tmpCmd = New OleDbCommand("SELECT * FROM Q_仕訳日計表 ", cn)
            ' OleDb binds parameters by position, not by name, so the order of these Add calls
            ' must match the query's parameter order even though the values are assigned in a
            ' different order.
            tmpCmd.Parameters.Add("@ユーザID", OleDbType.Integer)
            tmpCmd.Parameters.Add("@年", OleDbType.Integer)
            tmpCmd.Parameters("@年").Value = My.Settings.STR_KIJYUN_NEN
            tmpCmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        Else
            tmpCmd = New OleDbCommand("SELECT * FROM Q_仕訳日計表 WHERE MONTH(伝票日付)=@月 ", cn)
            tmpCmd.Parameters.Add("@ユーザID", OleDbType.Integer)
            tmpCmd.Parameters.Add("@年", OleDbType.Integer)
            ' The month parameter is added last because MONTH(伝票日付)=@月 appears after the saved
            ' query's own parameters.
            tmpCmd.Parameters.Add("@月", OleDbType.Integer)
            tmpCmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
            tmpCmd.Parameters("@年").Value = My.Settings.STR_KIJYUN_NEN
            tmpCmd.Parameters("@月").Value = _month
        End If

        Dim tmpDa As New OleDbDataAdapter(tmpCmd)
        Dim tmpDt As New DataTable

        tmpDa.Fill(tmpDt)

        ' Clears old rows first so changing the month replaces the grid instead of appending to
        ' it.
        dgv1.Rows.Clear()

        With tmpDt
            For i = 0 To .Rows.Count - 1

                ' Column order matters: ShowInputForm reads the left account ID from column 1 and
                ' the right account ID from column 3.
                dgv1.Rows.Add(.Rows(i)("伝票日付"), .Rows(i)("科目ID_左方"), .Rows(i)("相手科目_左方"),
                                        .Rows(i)("科目ID_右方"), .Rows(i)("相手科目_右方"), .Rows(i)("金額"), .Rows(i)("摘要"))
            Next
        End With


        ListBox1.SelectedIndex = _month - 1

    End Sub

    Public Property Month() As Integer
        Get
            Return _month
        End Get
        Set(ByVal value As Integer)
            _month = value
        End Set
    End Property

    Private Sub Print_Click(sender As System.Object, e As System.EventArgs) Handles Print.Click
        Dim frm As New PrtForm_8(Me, _month)

        ' The form is modal, so it is disposed only after the user closes it.
        frm.ShowDialog()
        frm.Dispose()

    End Sub

    Private Sub ShowInputForm_Click(sender As Object, e As EventArgs) Handles ShowInputForm.Click
        Dim s As DataGridViewRow
        Dim L_kamokID As Integer
        Dim R_kamokID As Integer

        ' Only the first selected row is used; with no selection both IDs stay 0 and the general
        ' form opens.
        For Each s In dgv1.SelectedRows

            L_kamokID = CInt(dgv1(1, s.Index).Value)
            R_kamokID = CInt(dgv1(3, s.Index).Value)
            Exit For
        Next

        ' The left account takes priority: left 1003 and right 1000 open the 1003 form, while left
        ' 5000 and right 2020 open the 2020 form.
        Select Case L_kamokID
            Case 1000, 1001, 1003, 1051, 2020
                ShowForm(L_kamokID)
            Case Else
                Select Case R_kamokID
                    Case 1000, 1001, 1003, 1051, 2020
                        ShowForm(R_kamokID)
                    Case Else
                        ShowForm()
                End Select
        End Select

    End Sub

    Private Sub ShowForm(Optional intKamokuID As Integer = 0)
        Select Case intKamokuID
            Case 1000
                ' An open form is brought forward and rebound; otherwise it is shown under this
                ' form's MDI parent.
                If frm現金入力.Visible Then
                    frm現金入力.Activate()
                    frm現金入力.DataBind()
                Else
                    frm現金入力.MdiParent = Me.MdiParent
                    frm現金入力.Show()
                End If
            Case 1001
                If frm電子マネー入力.Visible Then
                    frm電子マネー入力.Activate()
                    frm電子マネー入力.DataBind()
                Else
                    frm電子マネー入力.MdiParent = Me.MdiParent
                    frm電子マネー入力.Show()
                End If
            Case 1003
                If frm普通預金入力.Visible Then
                    frm普通預金入力.Activate()
                    frm普通預金入力.DataBind()
                Else
                    frm普通預金入力.MdiParent = Me.MdiParent
                    frm普通預金入力.Show()
                End If
            Case 1051
                If frm売掛金未収金入力.Visible Then
                    frm売掛金未収金入力.Activate()
                    frm売掛金未収金入力.DataBind()
                Else
                    frm売掛金未収金入力.MdiParent = Me.MdiParent
                    frm売掛金未収金入力.Show()
                End If
            Case 2020
                If frm買掛金未払金入力.Visible Then
                    frm買掛金未払金入力.Activate()
                    frm買掛金未払金入力.DataBind()
                Else
                    frm買掛金未払金入力.MdiParent = Me.MdiParent
                    frm買掛金未払金入力.Show()
                End If
            Case Else
                If frmその他科目入力.Visible Then
                    frmその他科目入力.Activate()
                    frmその他科目入力.DataBind()
                Else
                    frmその他科目入力.MdiParent = Me.MdiParent
                    frmその他科目入力.Show()
                End If
        End Select

    End Sub

End Class
