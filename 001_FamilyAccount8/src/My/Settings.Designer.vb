Option Strict On
Option Explicit On


Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings 自動保存機能"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                   If Not addedHandler Then
                        SyncLock addedHandlerLockObject
                            If Not addedHandler Then
                                AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                                addedHandler = True
                            End If
                        End SyncLock
                    End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\account4.mdb;Persi"& _ 
            "st Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")>  _
        Public ReadOnly Property account4ConnectionString1() As String
            Get
                Return CType(Me("account4ConnectionString1"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("dl")>  _
        Public ReadOnly Property mediaType() As String
            Get
                Return CType(Me("mediaType"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2026")>  _
        Public Property STR_KIJYUN_NEN() As String
            Get
                Return CType(Me("STR_KIJYUN_NEN"),String)
            End Get
            Set
                Me("STR_KIJYUN_NEN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2025")>  _
        Public Property STR_ZEN_NEN() As String
            Get
                Return CType(Me("STR_ZEN_NEN"),String)
            End Get
            Set
                Me("STR_ZEN_NEN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("マニュアル.pdf")>  _
        Public Property MANUAL_PDF_FILE_NAME() As String
            Get
                Return CType(Me("MANUAL_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("MANUAL_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2026")>  _
        Public Property INT_KIJYUN_NEN() As Integer
            Get
                Return CType(Me("INT_KIJYUN_NEN"),Integer)
            End Get
            Set
                Me("INT_KIJYUN_NEN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_LICENSE_KEY")>  _
        Public Property DL_LICENSE_KEY() As String
            Get
                Return CType(Me("DL_LICENSE_KEY"),String)
            End Get
            Set
                Me("DL_LICENSE_KEY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_LICENSE_KEY")>  _
        Public Property CD_LICENSE_KEY() As String
            Get
                Return CType(Me("CD_LICENSE_KEY"),String)
            End Get
            Set
                Me("CD_LICENSE_KEY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("科目一覧財産対照表.pdf")>  _
        Public Property KAMOKU_PDF_FILE_NAME_BS() As String
            Get
                Return CType(Me("KAMOKU_PDF_FILE_NAME_BS"),String)
            End Get
            Set
                Me("KAMOKU_PDF_FILE_NAME_BS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("科目一覧消費損益計算書.pdf")>  _
        Public Property KAMOKU_PDF_FILE_NAME_PL() As String
            Get
                Return CType(Me("KAMOKU_PDF_FILE_NAME_PL"),String)
            End Get
            Set
                Me("KAMOKU_PDF_FILE_NAME_PL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("経営分析の事例.pdf")>  _
        Public Property JIREI_KEIEI_BUNSEKI_PDF_FILE_NAME() As String
            Get
                Return CType(Me("JIREI_KEIEI_BUNSEKI_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("JIREI_KEIEI_BUNSEKI_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("クレジット入力の手引き.pdf")>  _
        Public Property TEBIKI_CARD_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_CARD_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_CARD_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("家庭決算書の手引き.pdf")>  _
        Public Property TEBIKI_KAKEIBO_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_KAKEIBO_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_KAKEIBO_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("科目月別残高の手引き.pdf")>  _
        Public Property TEBIKI_KAMOKUZAN_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_KAMOKUZAN_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_KAMOKUZAN_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("現金入力の手引き.pdf")>  _
        Public Property TEBIKI_GENKIN_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_GENKIN_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_GENKIN_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("振替帳入力の手引き.pdf")>  _
        Public Property TEBIKI_FURIKAE_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_FURIKAE_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_FURIKAE_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("普通預金給料の手引き.pdf")>  _
        Public Property TEBIKI_KYUYO_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_KYUYO_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_KYUYO_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("普通預金住宅ローンの手引き.pdf")>  _
        Public Property TEBIKI_JYUTAKULOAN_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_JYUTAKULOAN_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_JYUTAKULOAN_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("普通預金入力の手引き.pdf")>  _
        Public Property TEBIKI_FUTSUYOKIN_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_FUTSUYOKIN_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_FUTSUYOKIN_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("予算実績対照表の手引き.pdf")>  _
        Public Property TEBIKI_YOJITSU_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_YOJITSU_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_YOJITSU_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("家庭決算書の事例.pdf")>  _
        Public Property JIREI_KAKEIBO_PDF_FILE_NAME() As String
            Get
                Return CType(Me("JIREI_KAKEIBO_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("JIREI_KAKEIBO_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("電子マネー入力の手引き.pdf")>  _
        Public Property TEBIKI_EMONEY_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_EMONEY_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_EMONEY_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("解説：家庭決算書.pdf")>  _
        Public Property KAISETSU_KATEIKESSAN_FILE_NAME() As String
            Get
                Return CType(Me("KAISETSU_KATEIKESSAN_FILE_NAME"),String)
            End Get
            Set
                Me("KAISETSU_KATEIKESSAN_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("解説：家庭簿記.pdf")>  _
        Public Property KAISETSU_KATEIBOKI_FILE_NAME() As String
            Get
                Return CType(Me("KAISETSU_KATEIBOKI_FILE_NAME"),String)
            End Get
            Set
                Me("KAISETSU_KATEIBOKI_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("解説：消費満足.pdf")>  _
        Public Property KAISETSU_SHOUHIMANZOKU_FILE_NAME() As String
            Get
                Return CType(Me("KAISETSU_SHOUHIMANZOKU_FILE_NAME"),String)
            End Get
            Set
                Me("KAISETSU_SHOUHIMANZOKU_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("解説：会社と同じ複式簿記.pdf")>  _
        Public Property KAISETSU_FUKUSHIKIBOKI_FILE_NAME() As String
            Get
                Return CType(Me("KAISETSU_FUKUSHIKIBOKI_FILE_NAME"),String)
            End Get
            Set
                Me("KAISETSU_FUKUSHIKIBOKI_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("解説：家計簿との違い.pdf")>  _
        Public Property KAISETSU_KAKEIBOCHIGAI_FILE_NAME() As String
            Get
                Return CType(Me("KAISETSU_KAKEIBOCHIGAI_FILE_NAME"),String)
            End Get
            Set
                Me("KAISETSU_KAKEIBOCHIGAI_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("年の終わりにの手引き.pdf")>  _
        Public Property TEBIKI_YEAR_END_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_YEAR_END_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_YEAR_END_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("消費科目追加変更の手引き.pdf")>  _
        Public Property TEBIKI_OPTION_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_OPTION_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_OPTION_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ようこその手引き.htm")>  _
        Public Property HTM_YOUKOSO_FILE_NAME() As String
            Get
                Return CType(Me("HTM_YOUKOSO_FILE_NAME"),String)
            End Get
            Set
                Me("HTM_YOUKOSO_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("解説：給与所得者の確定申告.pdf")>  _
        Public Property KAISETSU_KAKUTEISHINKOKU_FILE_NAME() As String
            Get
                Return CType(Me("KAISETSU_KAKUTEISHINKOKU_FILE_NAME"),String)
            End Get
            Set
                Me("KAISETSU_KAKUTEISHINKOKU_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("「家庭決算書　Q＆A」の手引き.pdf")>  _
        Public Property TEBIKI_KATEI_KESSAN_QA_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_KATEI_KESSAN_QA_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_KATEI_KESSAN_QA_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192, 255, 255")>  _
        Public Property PROFIT() As String
            Get
                Return CType(Me("PROFIT"),String)
            End Get
            Set
                Me("PROFIT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("255, 192, 192")>  _
        Public Property LOSS() As String
            Get
                Return CType(Me("LOSS"),String)
            End Get
            Set
                Me("LOSS") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("カードポイント入力の手引き.pdf")>  _
        Public Property TEBIKI_CARDPOINT_PDF_FILE_NAME() As String
            Get
                Return CType(Me("TEBIKI_CARDPOINT_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("TEBIKI_CARDPOINT_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("224, 224, 224")>  _
        Public Property LABEL_BACK_INPUT() As String
            Get
                Return CType(Me("LABEL_BACK_INPUT"),String)
            End Get
            Set
                Me("LABEL_BACK_INPUT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("64, 64, 64")>  _
        Public Property LABEL_FORE_INPUT() As String
            Get
                Return CType(Me("LABEL_FORE_INPUT"),String)
            End Get
            Set
                Me("LABEL_FORE_INPUT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192, 192, 255")>  _
        Public Property LABEL_BACK_KATEI() As String
            Get
                Return CType(Me("LABEL_BACK_KATEI"),String)
            End Get
            Set
                Me("LABEL_BACK_KATEI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 255")>  _
        Public Property LABEL_FORE_KATEI() As String
            Get
                Return CType(Me("LABEL_FORE_KATEI"),String)
            End Get
            Set
                Me("LABEL_FORE_KATEI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_GNKN() As String
            Get
                Return CType(Me("BTN_BACK_GNKN"),String)
            End Get
            Set
                Me("BTN_BACK_GNKN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 255")>  _
        Public Property BTN_FORE_GNKN() As String
            Get
                Return CType(Me("BTN_FORE_GNKN"),String)
            End Get
            Set
                Me("BTN_FORE_GNKN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192, 255, 192")>  _
        Public Property LABEL_BACK_BNSK() As String
            Get
                Return CType(Me("LABEL_BACK_BNSK"),String)
            End Get
            Set
                Me("LABEL_BACK_BNSK") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 128, 0")>  _
        Public Property LABEL_FORE_BNSK() As String
            Get
                Return CType(Me("LABEL_FORE_BNSK"),String)
            End Get
            Set
                Me("LABEL_FORE_BNSK") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("192, 192, 255")>  _
        Public Property LABEL_BACK_KSSN() As String
            Get
                Return CType(Me("LABEL_BACK_KSSN"),String)
            End Get
            Set
                Me("LABEL_BACK_KSSN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 192")>  _
        Public Property LABEL_FORE_KSSN() As String
            Get
                Return CType(Me("LABEL_FORE_KSSN"),String)
            End Get
            Set
                Me("LABEL_FORE_KSSN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LABEL_BACK_SET() As String
            Get
                Return CType(Me("LABEL_BACK_SET"),String)
            End Get
            Set
                Me("LABEL_BACK_SET") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LABEL_FORE_SET() As String
            Get
                Return CType(Me("LABEL_FORE_SET"),String)
            End Get
            Set
                Me("LABEL_FORE_SET") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LABEL_BACK_HELP() As String
            Get
                Return CType(Me("LABEL_BACK_HELP"),String)
            End Get
            Set
                Me("LABEL_BACK_HELP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LABEL_FORE_HELP() As String
            Get
                Return CType(Me("LABEL_FORE_HELP"),String)
            End Get
            Set
                Me("LABEL_FORE_HELP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_DENSI() As String
            Get
                Return CType(Me("BTN_BACK_DENSI"),String)
            End Get
            Set
                Me("BTN_BACK_DENSI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 255")>  _
        Public Property BTN_FORE_DENSI() As String
            Get
                Return CType(Me("BTN_FORE_DENSI"),String)
            End Get
            Set
                Me("BTN_FORE_DENSI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LABEL_BACK_KAISETU() As String
            Get
                Return CType(Me("LABEL_BACK_KAISETU"),String)
            End Get
            Set
                Me("LABEL_BACK_KAISETU") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LABEL_FORE_KAISETU() As String
            Get
                Return CType(Me("LABEL_FORE_KAISETU"),String)
            End Get
            Set
                Me("LABEL_FORE_KAISETU") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_CARDPOINT() As String
            Get
                Return CType(Me("BTN_BACK_CARDPOINT"),String)
            End Get
            Set
                Me("BTN_BACK_CARDPOINT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 255")>  _
        Public Property BTN_FORE_CARDPOINT() As String
            Get
                Return CType(Me("BTN_FORE_CARDPOINT"),String)
            End Get
            Set
                Me("BTN_FORE_CARDPOINT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_FUTUYOKIN() As String
            Get
                Return CType(Me("BTN_BACK_FUTUYOKIN"),String)
            End Get
            Set
                Me("BTN_BACK_FUTUYOKIN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 255")>  _
        Public Property BTN_FORE_FUTUYOKIN() As String
            Get
                Return CType(Me("BTN_FORE_FUTUYOKIN"),String)
            End Get
            Set
                Me("BTN_FORE_FUTUYOKIN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_CRE() As String
            Get
                Return CType(Me("BTN_BACK_CRE"),String)
            End Get
            Set
                Me("BTN_BACK_CRE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 255")>  _
        Public Property BTN_FORE_CRE() As String
            Get
                Return CType(Me("BTN_FORE_CRE"),String)
            End Get
            Set
                Me("BTN_FORE_CRE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_FURIKAE() As String
            Get
                Return CType(Me("BTN_BACK_FURIKAE"),String)
            End Get
            Set
                Me("BTN_BACK_FURIKAE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_FORE_FURIKAE() As String
            Get
                Return CType(Me("BTN_FORE_FURIKAE"),String)
            End Get
            Set
                Me("BTN_FORE_FURIKAE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_KATEIKSSN() As String
            Get
                Return CType(Me("BTN_BACK_KATEIKSSN"),String)
            End Get
            Set
                Me("BTN_BACK_KATEIKSSN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_FORE_KATEIKSSN() As String
            Get
                Return CType(Me("BTN_FORE_KATEIKSSN"),String)
            End Get
            Set
                Me("BTN_FORE_KATEIKSSN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_KAMOKUBETU() As String
            Get
                Return CType(Me("BTN_BACK_KAMOKUBETU"),String)
            End Get
            Set
                Me("BTN_BACK_KAMOKUBETU") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_FORE_KAMOKUBETU() As String
            Get
                Return CType(Me("BTN_FORE_KAMOKUBETU"),String)
            End Get
            Set
                Me("BTN_FORE_KAMOKUBETU") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_YOJITU() As String
            Get
                Return CType(Me("BTN_BACK_YOJITU"),String)
            End Get
            Set
                Me("BTN_BACK_YOJITU") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_FORE_YOJITU() As String
            Get
                Return CType(Me("BTN_FORE_YOJITU"),String)
            End Get
            Set
                Me("BTN_FORE_YOJITU") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_KEIEIBUNSEKI() As String
            Get
                Return CType(Me("BTN_BACK_KEIEIBUNSEKI"),String)
            End Get
            Set
                Me("BTN_BACK_KEIEIBUNSEKI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_FORE_KEIEIBUNSEKI() As String
            Get
                Return CType(Me("BTN_FORE_KEIEIBUNSEKI"),String)
            End Get
            Set
                Me("BTN_FORE_KEIEIBUNSEKI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_NENOWARI() As String
            Get
                Return CType(Me("BTN_BACK_NENOWARI"),String)
            End Get
            Set
                Me("BTN_BACK_NENOWARI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_FORE_NENOWARI() As String
            Get
                Return CType(Me("BTN_FORE_NENOWARI"),String)
            End Get
            Set
                Me("BTN_FORE_NENOWARI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_YOUKOSO() As String
            Get
                Return CType(Me("BTN_BACK_YOUKOSO"),String)
            End Get
            Set
                Me("BTN_BACK_YOUKOSO") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_FORE_YOUKOSO() As String
            Get
                Return CType(Me("BTN_FORE_YOUKOSO"),String)
            End Get
            Set
                Me("BTN_FORE_YOUKOSO") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_SETINIT() As String
            Get
                Return CType(Me("BTN_BACK_SETINIT"),String)
            End Get
            Set
                Me("BTN_BACK_SETINIT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_FORE_SETINIT() As String
            Get
                Return CType(Me("BTN_FORE_SETINIT"),String)
            End Get
            Set
                Me("BTN_FORE_SETINIT") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_INITBSPL() As String
            Get
                Return CType(Me("BTN_BACK_INITBSPL"),String)
            End Get
            Set
                Me("BTN_BACK_INITBSPL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_FORE_INITBSPL() As String
            Get
                Return CType(Me("BTN_FORE_INITBSPL"),String)
            End Get
            Set
                Me("BTN_FORE_INITBSPL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_BACK_UPDSYOUHI() As String
            Get
                Return CType(Me("BTN_BACK_UPDSYOUHI"),String)
            End Get
            Set
                Me("BTN_BACK_UPDSYOUHI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property BTN_FORE_UPDSYOUHI() As String
            Get
                Return CType(Me("BTN_FORE_UPDSYOUHI"),String)
            End Get
            Set
                Me("BTN_FORE_UPDSYOUHI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ログイン手順書.pdf")>  _
        Public Property PASSWORD_UPD_FILE_NAME() As String
            Get
                Return CType(Me("PASSWORD_UPD_FILE_NAME"),String)
            End Get
            Set
                Me("PASSWORD_UPD_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("4")>  _
        Public ReadOnly Property USERS_UPPER_LIMIT() As Integer
            Get
                Return CType(Me("USERS_UPPER_LIMIT"),Integer)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("KOZINZIGYOUNUSHI")>  _
        Public ReadOnly Property STR_VERSION() As String
            Get
                Return CType(Me("STR_VERSION"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("127,255,212")>  _
        Public Property BTN_BACK_FUDOSAN() As String
            Get
                Return CType(Me("BTN_BACK_FUDOSAN"),String)
            End Get
            Set
                Me("BTN_BACK_FUDOSAN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ソフト家庭決算書とは.pdf")>  _
        Public Property SOFT_KATEIKESSANSYO_PDF_FILE_NAME() As String
            Get
                Return CType(Me("SOFT_KATEIKESSANSYO_PDF_FILE_NAME"),String)
            End Get
            Set
                Me("SOFT_KATEIKESSANSYO_PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("初期設定の手引き.pdf")>  _
        Public Property SYOKISELTTEI__PDF_FILE_NAME() As String
            Get
                Return CType(Me("SYOKISELTTEI__PDF_FILE_NAME"),String)
            End Get
            Set
                Me("SYOKISELTTEI__PDF_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\account4_PRIVATE.mdb;"& _ 
            "Persist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")>  _
        Public ReadOnly Property account4_PRIVATEConnectionString() As String
            Get
                Return CType(Me("account4_PRIVATEConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.SpecialSettingAttribute(Global.System.Configuration.SpecialSetting.ConnectionString),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=|DataDirectory|\account4_Sole.mdb;P"& _ 
            "ersist Security Info=True;Jet OLEDB:Database Password=YOUR_DB_PASSWORD")>  _
        Public ReadOnly Property account4_SoleConnectionString() As String
            Get
                Return CType(Me("account4_SoleConnectionString"),String)
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_初期設定の手引き.pdf")>  _
        Public Property TEBIKI_K_SYOKISETTEI() As String
            Get
                Return CType(Me("TEBIKI_K_SYOKISETTEI"),String)
            End Get
            Set
                Me("TEBIKI_K_SYOKISETTEI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_現金入力の手引き.pdf")>  _
        Public Property TEBIKI_K_GENKIN() As String
            Get
                Return CType(Me("TEBIKI_K_GENKIN"),String)
            End Get
            Set
                Me("TEBIKI_K_GENKIN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_電子マネー入力の手引き.pdf")>  _
        Public Property TEBIKI_K_DENSIMONEY() As String
            Get
                Return CType(Me("TEBIKI_K_DENSIMONEY"),String)
            End Get
            Set
                Me("TEBIKI_K_DENSIMONEY") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_売掛金・未収金入力の手引き.pdf")>  _
        Public Property TEBIKI_K_URIKAKE() As String
            Get
                Return CType(Me("TEBIKI_K_URIKAKE"),String)
            End Get
            Set
                Me("TEBIKI_K_URIKAKE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_普通預金入力の手引き.pdf")>  _
        Public Property TEBIKI_K_HUTUUYOKIN() As String
            Get
                Return CType(Me("TEBIKI_K_HUTUUYOKIN"),String)
            End Get
            Set
                Me("TEBIKI_K_HUTUUYOKIN") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_買掛金・未払金入力の手引き.pdf")>  _
        Public Property TEBIKI_K_KAIKAKE() As String
            Get
                Return CType(Me("TEBIKI_K_KAIKAKE"),String)
            End Get
            Set
                Me("TEBIKI_K_KAIKAKE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_振替帳入力の手引き.pdf")>  _
        Public Property TEBIKI_K_HURIKAETYOU() As String
            Get
                Return CType(Me("TEBIKI_K_HURIKAETYOU"),String)
            End Get
            Set
                Me("TEBIKI_K_HURIKAETYOU") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_年の終わりにの手引き.pdf")>  _
        Public Property TEBIKI_K_TOSINOOWARINI() As String
            Get
                Return CType(Me("TEBIKI_K_TOSINOOWARINI"),String)
            End Get
            Set
                Me("TEBIKI_K_TOSINOOWARINI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("マニュアル個人事業版家庭決算書.pdf")>  _
        Public Property TEBIKI_K_MANUAL() As String
            Get
                Return CType(Me("TEBIKI_K_MANUAL"),String)
            End Get
            Set
                Me("TEBIKI_K_MANUAL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業損益計算書科目一覧表.pdf")>  _
        Public Property TEBIKI_K_SONEKIKAMOKU() As String
            Get
                Return CType(Me("TEBIKI_K_SONEKIKAMOKU"),String)
            End Get
            Set
                Me("TEBIKI_K_SONEKIKAMOKU") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業貸借対照表勘定科目一覧表.pdf")>  _
        Public Property TEBIKI_K_TAISYAKUKAMOKU() As String
            Get
                Return CType(Me("TEBIKI_K_TAISYAKUKAMOKU"),String)
            End Get
            Set
                Me("TEBIKI_K_TAISYAKUKAMOKU") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_参考確定申告への対応（青色）.pdf")>  _
        Public Property TEBIKI_K_KAKUTEISINKOKU_BLUE() As String
            Get
                Return CType(Me("TEBIKI_K_KAKUTEISINKOKU_BLUE"),String)
            End Get
            Set
                Me("TEBIKI_K_KAKUTEISINKOKU_BLUE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_参考確定申告への対応（白色）.pdf")>  _
        Public Property TEBIKI_K_KAKUTEISINKOKU_WHITE() As String
            Get
                Return CType(Me("TEBIKI_K_KAKUTEISINKOKU_WHITE"),String)
            End Get
            Set
                Me("TEBIKI_K_KAKUTEISINKOKU_WHITE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_消費税への対応.pdf")>  _
        Public Property TEBIKI_K_SYOUHIZEI() As String
            Get
                Return CType(Me("TEBIKI_K_SYOUHIZEI"),String)
            End Get
            Set
                Me("TEBIKI_K_SYOUHIZEI") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_家庭決算書Q＆A.pdf")>  _
        Public Property TEBIKI_K_QA() As String
            Get
                Return CType(Me("TEBIKI_K_QA"),String)
            End Get
            Set
                Me("TEBIKI_K_QA") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_科目月別残高の手引き.pdf")>  _
        Public Property TEBIKI_K_KAMOKUZANDAKA() As String
            Get
                Return CType(Me("TEBIKI_K_KAMOKUZANDAKA"),String)
            End Get
            Set
                Me("TEBIKI_K_KAMOKUZANDAKA") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ソフト個人事業家庭決算書とは.pdf")>  _
        Public Property K_SOFT_KATEIKESSANSYO() As String
            Get
                Return CType(Me("K_SOFT_KATEIKESSANSYO"),String)
            End Get
            Set
                Me("K_SOFT_KATEIKESSANSYO") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("ようこその手引き_個人事業主.htm")>  _
        Public Property K_HTM_YOUKOSO_FILE_NAME() As String
            Get
                Return CType(Me("K_HTM_YOUKOSO_FILE_NAME"),String)
            End Get
            Set
                Me("K_HTM_YOUKOSO_FILE_NAME") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_その他事業費追加変更の手引き.pdf")>  _
        Public Property TEBIKI_K_HOKAZIGYOHITUIKA() As String
            Get
                Return CType(Me("TEBIKI_K_HOKAZIGYOHITUIKA"),String)
            End Get
            Set
                Me("TEBIKI_K_HOKAZIGYOHITUIKA") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("個人事業版_所得税の確定申告.pdf")>  _
        Public Property TEBIKI_K_SHOTOKUZEI() As String
            Get
                Return CType(Me("TEBIKI_K_SHOTOKUZEI"),String)
            End Get
            Set
                Me("TEBIKI_K_SHOTOKUZEI") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.FamilyAccount8.My.MySettings
            Get
                Return Global.FamilyAccount8.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
