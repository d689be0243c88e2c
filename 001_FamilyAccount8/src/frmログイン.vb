Public Class frmログイン


End Class
