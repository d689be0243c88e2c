Option Compare Text

Imports System.Data.OleDb

''' <summary>
''' はじめの財産対照表（個人事業版は初期・個人事業貸借対照表）。frm初期設定で保存した期初残高（月0）を
''' Q_BSPL から読み、資産を UcBS1、負債と正味財産（事業財産）を UcBS2 に表示します。
''' </summary>
Public Class frm初期設定_BSPL

    ''' <summary>
    ''' Only the sole-proprietor edition value renames the window, and every edition then loads the
    ''' table through BS_Display.
    ''' </summary>
    Private Sub frm初期設定_BSPL_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If My.Settings.STR_VERSION = "KOZINZIGYOUNUSHI" Then
            Me.Text = "初期・個人事業貸借対照表"
        End If

        BS_Display()
    End Sub

    Private Sub BS_Display()

        Dim cmd As New OleDbCommand("SELECT * FROM Q_BSPL", cn)

        ' OleDb fills the query's parameters by position, not by name, so the user ID must be
        ' added before the month.
        cmd.Parameters.Add("@ユーザID", OleDbType.Integer)
        cmd.Parameters.Add("@月", OleDbType.Integer)

        cmd.Parameters("@ユーザID").Value = frmMDIParent.giUserID
        cmd.Parameters("@月").Value = 0

        Dim da As New OleDbDataAdapter(cmd)
        Dim result As New DataTable
        da.Fill(result)

        ' Both grids are emptied first, so calling this again does not list rows twice.
        UcBS1.Rows.Clear()
        UcBS2.Rows.Clear()

        Dim bs As New BindingSource()
        bs.DataSource = result

        With bs
            '資産
            .Filter = "科目ID < 200000"
            ' Each filter is half-open: ID 200000 goes to UcBS2, not UcBS1, and IDs of 400000 and
            ' above reach neither grid. MoveFirst puts Current on the filter's first row, and with
            ' no match Count is 0 and the loop is skipped.
            .MoveFirst()
            For i = 0 To .Count - 1
                UcBS1.Rows.Add(.Current.Item("名称"), .Current.Item("累計"), .Current.Item("科目ID"))
                .MoveNext()
            Next

            '負債・正味財産
            .Filter = "科目ID >= 200000 AND 科目ID < 400000"
            .MoveFirst()
            For i = 0 To .Count - 1
                UcBS2.Rows.Add(.Current.Item("名称"), .Current.Item("累計"), .Current.Item("科目ID"))
                .MoveNext()
            Next
        End With

    End Sub

    Private Sub btnPrint_Click(sender As Object, e As EventArgs) Handles btnPrint.Click
        Dim frmShow As PrtForm_0 = New PrtForm_0(Me)
        frmShow.ShowDialog()
        frmShow.Dispose()
    End Sub

End Class
