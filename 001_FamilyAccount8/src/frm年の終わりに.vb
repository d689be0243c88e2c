Public Class frm年の終わりに


End Class
