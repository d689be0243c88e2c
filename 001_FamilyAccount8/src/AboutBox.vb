''' <summary>
''' Shows the assembly version in a label when the about window loads, and closes the window when OK
''' is clicked.
''' </summary>
Public Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'アセンブリのバージョンを表示する
        Me.LabelVersion.Text = "バージョン " & My.Application.Info.Version.ToString
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
