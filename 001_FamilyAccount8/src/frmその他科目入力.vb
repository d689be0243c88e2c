Public Class frmその他科目入力

    Public Sub DataBind()
    End Sub

End Class
