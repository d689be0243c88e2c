' Keeps the MDI parent form's shared user fields, load counter and string constants, builds the
' designer layout when constructed, and frees the component container when disposed. Option
' Compare Text makes string = and Like comparisons in this file case-insensitive, using the
' culture's text order.
Option Compare Text

Imports VBReport8
Imports VBReport8.Shared
Imports VBReport8.Document

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMDIParent
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    '■メンバ変数
    Private i As Integer
    Private j As Integer
    ''' <summary>
    ''' New on the Point structure leaves both coordinates at zero.
    ''' </summary>
    Private pt As New System.Drawing.Point
    Public giUserID As Integer
    Public Const CNS_STANDARD As String = "STANDARD"
    Public Const CNS_FAMILY As String = "FAMILY"
    Public Const CNS_PRIVATE As String = "PRIVATE"
    Public gsUserName As String

    '■初期財産対照表
    Public Const CNS_KOZINZIGYONUSHI As String = "KOZINZIGYOUNUSHI" '個人事業主タブ用追加
    Public Const CNS_SYOKI_KOZINZIGYOTAISYOUHYOU As String = "初期・個人事業貸借対照表"
    Public Const CNS_HUTUUYOKIN As String = "普通預金"
    Public Const CNS_URIKAKEMISYU As String = "売掛金・未収金"
    Public Const CNS_KAIKAKEMIBARAI As String = "買掛金・カード未払金"

    '■月次決算書
    Public Const CNS_KATEIKESANSYO As String = "月次事業用家庭決算書"
    Public Const CNS_KATEIKESANSYO_NEN As String = "年次事業用家庭決算書"
    Public Const CNS_ZIGYOSONEKIGETUZISUII As String = "事業損益月次推移表"
    Public Const CNS_ZIGYOSONEKIGETUZIUTIWAKE As String = "事業損益月次推移内訳表"

    '■月次決算書
    Public Const CNS_CATE_KATEIKESANSYO As String = "月次家庭決算書"
    Public Const CNS_CATE_NENDOMATU_KATEIKESANSYO As String = "年度末家庭決算書"

    '■支出項目未登録
    Public Const CNS_HIYOUKAMOKUNOTUIKAHENKOU As String = "その他事業費の追加・変更"

    '■決算期間未設定対応
    Public intLoadCnt As Integer

    '■科目一覧
    Public Const CNS_KAMOKU_TAI As String = "科目一覧(貸)"
    Public Const CNS_KAMOKU_SON As String = "科目一覧(損)"

    ''' <summary>
    ''' InitializeComponent must run first so the designer-built controls exist before anything
    ''' reads them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components stays Nothing when no designer components were added, and disposing is False
        ' on the finalizer path, where managed objects must be left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Runs in every case so the base form releases its own handle and controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
