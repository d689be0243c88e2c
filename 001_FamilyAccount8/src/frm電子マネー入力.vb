Public Class frm電子マネー入力

    Public Sub DataBind()
    End Sub

End Class
