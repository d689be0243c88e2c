' Declares part of a settings form that holds section labels and numeric account IDs for assets,
' liabilities and net worth. It builds its designer controls when constructed and releases its
' component container on dispose. Option Compare Text makes string comparisons in this file use
' text sort order instead of binary character codes.
Option Compare Text

Imports System.Data.OleDb
Imports VB = Microsoft.VisualBasic

Partial Public Class frm初期設定
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    Public intTAB As Integer = 0
    Public intKamokuIndex As Integer
    Private strZigyouZaisan As String = "事業財産"
    Private _tabIndex As Integer = -1
    Private strShisan As String = "[資産]"
    Private strHusai As String = "[負債]"
    Private strGenkin As String = "　現金"
    Private strKazokuZaisan As String = "　家族財産"
    Private strRyuhoZaisan As String = "　留保財産"
    Private intMibaraiKamokuID As Integer = 2110
    Private intSonotaHusaiKamokuID As Integer = 2111
    Private intShisanSumKamokuID As Integer = 199998
    Private intHusaiSumKamokuID As Integer = 299998
    Private intKazokuZaisanKamokuID As Integer = 300000
    Private intRyuhoZaisanKamokuID As Integer = 300100
    Private intShomiZaisanKamokuID As Integer = 399998
    Private intHsaiShomiSumKamokuID As Integer = 399999
    Private strSihonkin As String = "　資本金(元入金)"
    Private strZyoyokin As String = "　剰余金"
    Private strSyoumizaisan As String = "[正味財産]"
    Private strZigyouzaisank As String = "[事業財産]"
    Private intTanaorosiKamokuID As Integer = 105200
    Private intZigyounusikasiKamokuID As Integer = 150000
    Private intZigyounusikariKamokuID As Integer = 221000

    ''' <summary>
    ''' InitializeComponent must run first so the designer-built controls exist before any other
    ''' code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' When disposing is False, managed components are left alone. A Nothing container is
        ' skipped so the call cannot fail.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base form is disposed in both cases.
        MyBase.Dispose(disposing)
    End Sub

End Class
