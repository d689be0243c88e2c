Public Class frm家庭決算書

    Public Month As Integer
    Public NextYear As Boolean

End Class
