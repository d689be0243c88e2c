Public Class AboutBox

    Private Sub AboutBox_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'メイン画面の表題(版と年)とアセンブリのバージョンを表示する
        Me.LabelProductName.Text = Me.MdiParent.Text
        Me.LabelVersion.Text = "バージョン " & My.Application.Info.Version.ToString
    End Sub

    Private Sub OKButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OKButton.Click
        Me.Close()
    End Sub

End Class
