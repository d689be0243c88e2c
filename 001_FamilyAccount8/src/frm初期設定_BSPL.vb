Public Class frm初期設定_BSPL


End Class
