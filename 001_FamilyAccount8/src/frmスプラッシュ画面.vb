Public Class frmスプラッシュ画面


End Class
