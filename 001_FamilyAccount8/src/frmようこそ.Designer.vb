<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmようこそ
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して变更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        TableLayoutPanel1 = New TableLayoutPanel()
        webYOUKOSO = New WebBrowser()
        FlowLayoutPanel1 = New FlowLayoutPanel()
        cmdKaishiTsuki = New Button()
        TableLayoutPanel1.SuspendLayout()
        FlowLayoutPanel1.SuspendLayout()
        SuspendLayout()
        ' 
        ' TableLayoutPanel1
        ' 
        TableLayoutPanel1.ColumnCount = 1
        TableLayoutPanel1.ColumnStyles.Add(New ColumnStyle(SizeType.Percent, 50F))
        TableLayoutPanel1.Controls.Add(webYOUKOSO, 0, 1)
        TableLayoutPanel1.Controls.Add(FlowLayoutPanel1, 0, 0)
        TableLayoutPanel1.Dock = DockStyle.Fill
        TableLayoutPanel1.Location = New Point(0, 0)
        TableLayoutPanel1.Name = "TableLayoutPanel1"
        TableLayoutPanel1.RowCount = 2
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 10.07874F))
        TableLayoutPanel1.RowStyles.Add(New RowStyle(SizeType.Percent, 89.92126F))
        TableLayoutPanel1.Size = New Size(1054, 635)
        TableLayoutPanel1.TabIndex = 0
        ' 
        ' webYOUKOSO
        ' 
        webYOUKOSO.Dock = DockStyle.Fill
        webYOUKOSO.Location = New Point(3, 66)
        webYOUKOSO.MinimumSize = New Size(20, 20)
        webYOUKOSO.Name = "webYOUKOSO"
        webYOUKOSO.Size = New Size(1048, 566)
        webYOUKOSO.TabIndex = 2
        ' 
        ' FlowLayoutPanel1
        ' 
        FlowLayoutPanel1.Controls.Add(cmdKaishiTsuki)
        FlowLayoutPanel1.Location = New Point(3, 3)
        FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        FlowLayoutPanel1.Size = New Size(1048, 57)
        FlowLayoutPanel1.TabIndex = 0
        ' 
        ' cmdKaishiTsuki
        ' 
        cmdKaishiTsuki.Font = New Font("MS UI Gothic", 12F, FontStyle.Regular, GraphicsUnit.Point, CByte(128))
        cmdKaishiTsuki.Location = New Point(3, 3)
        cmdKaishiTsuki.Name = "cmdKaishiTsuki"
        cmdKaishiTsuki.Size = New Size(137, 54)
        cmdKaishiTsuki.TabIndex = 5
        cmdKaishiTsuki.Tag = "-1"
        cmdKaishiTsuki.Text = "開始月へ"
        cmdKaishiTsuki.UseVisualStyleBackColor = True
        ' 
        ' frmようこそ
        ' 
        AutoScaleDimensions = New SizeF(6F, 12F)
        AutoScaleMode = AutoScaleMode.Font
        ClientSize = New Size(1054, 635)
        Controls.Add(TableLayoutPanel1)
        Name = "frmようこそ"
        ShowIcon = False
        Tag = "0"
        Text = "ようこそ"
        TableLayoutPanel1.ResumeLayout(False)
        FlowLayoutPanel1.ResumeLayout(False)
        ResumeLayout(False)
    End Sub

    Friend WithEvents TableLayoutPanel1 As TableLayoutPanel
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents webYOUKOSO As WebBrowser
    Friend WithEvents cmdKaishiTsuki As Button
End Class
