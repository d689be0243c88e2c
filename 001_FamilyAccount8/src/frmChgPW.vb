Option Compare Text

Imports System.Data.OleDb

Public Class frmChgPW

    ''' <summary>
    ''' Both fields are filled only through the write-only properties, so the caller must set OLD_PW
    ''' and USER_ID before the user presses OK.
    ''' </summary>
    Dim mstrPW As String
    Dim mstrID As String

    WriteOnly Property OLD_PW() As String

        Set(ByVal strPW As String)
            mstrPW = strPW
        End Set

    End Property

    WriteOnly Property USER_ID() As String

        Set(ByVal strID As String)
            mstrID = strID
        End Set

    End Property

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' Both messages are cleared first so only the failing check's message remains. Under
        ' Option Compare Text the old-password test ignores case, while the new/confirm test below
        ' is ordinal and case-sensitive.
        lblOldPWMsg.Text = ""
        lblNewPWMsg.Text = ""

        ' 旧パスワードのチェック
        If mstrPW <> txtOldPW.Text Then
            lblOldPWMsg.Text = "旧パスワードが違います。"
            txtOldPW.Text = ""
            Exit Sub
        End If


        ' 新パスワードが一致していない場合
        If Not String.Equals(txtNewPW.Text, txtChkPW.Text, StringComparison.Ordinal) Then
            lblNewPWMsg.Text = "新パスワードに誤りがあります。"
            txtNewPW.Text = ""
            txtChkPW.Text = ""
            Exit Sub
        End If

        ' M_ユーザ管理のUPDATE
        UpdPassWord()

        ' The form closes only after the update returns, so a failing update leaves it open.
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.Close()

    End Sub

    Private Sub UpdPassWord()

        Dim cm As New OleDbCommand

        ' The connection is closed in Finally even when the update throws.
        cn.Open()
        Try

            cm = New OleDbCommand("UPDATE M_ユーザ管理 " & _
                                  "SET パスワード = ? " & _
                                  " WHERE ユーザID = ?", cn)
            ' OleDb binds ? placeholders by position, so these two calls must keep the
            ' SET-then-WHERE order.
            cm.Parameters.AddWithValue("?", txtNewPW.Text)
            cm.Parameters.AddWithValue("?", mstrID)

            cm.ExecuteNonQuery()

        Finally
            cn.Close()
        End Try

    End Sub

End Class
