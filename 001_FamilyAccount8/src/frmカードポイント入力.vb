Public Class frmカードポイント入力


End Class
