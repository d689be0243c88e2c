Public Class frm科目日別明細

    Public Kamoku As String
    Public Month As Integer
    Public IsLong As Boolean = True

    Public Sub DataBind()
    End Sub

End Class
