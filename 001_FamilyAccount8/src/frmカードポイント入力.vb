Option Compare Text

''' <summary>
''' Entry screen for one カードポイント account (1002, one sub-account per card company; household
''' editions only): frm電子マネー入力 on account 1002, with its own memo and account lists and help.
''' </summary>
Public Class frmカードポイント入力
    Inherits frm電子マネー入力

    Public Sub New()
        MyBase.New()
        勘定科目ID = "1002"
        手引きファイル名 = My.Settings.TEBIKI_CARDPOINT_PDF_FILE_NAME
        Me.摘要コンボ.InputType = FamilyAccount8.uc摘要コンボ.EnumInputType.カードポイント
        Me.科目選択コンボ.InputType = FamilyAccount8.uc科目選択コンボ.EnumInputType.カードポイント
        Me.cmdHelp.Size = New System.Drawing.Size(160, 24)
        Me.cmdHelp.Text = "カードポイント入力の手引き"
        Me.Name = "frmカードポイント入力"
        Me.Text = "カードポイント入力"
    End Sub

End Class
