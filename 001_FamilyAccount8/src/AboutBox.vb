Public Class AboutBox


End Class
