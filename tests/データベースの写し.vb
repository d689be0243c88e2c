' The tests of every area share the programs' module state (the connection, the user, the working
' folder), so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A copy of a database as a program's build makes it from Database/*.sql in obj/, which no start
''' touches, in a temp folder that is the working folder and |DataDirectory| while a test runs, as the
''' programs find their files beside the exe.
''' </summary>
Public MustInherit Class データベースの写し
    Implements IDisposable

    Protected ReadOnly 作業フォルダ As String = Path.Combine(Path.GetTempPath(), "fa-" & Path.GetRandomFileName())
    Private ReadOnly 元のフォルダ As String = Environment.CurrentDirectory

    Protected Sub New(Optional ByVal プログラム As String = "001_FamilyAccount8", Optional ByVal ファイル名 As String = "account4_Sole.mdb")
        Directory.CreateDirectory(作業フォルダ)
        写す(プログラム, ファイル名)
        AppDomain.CurrentDomain.SetData("DataDirectory", 作業フォルダ)
        Environment.CurrentDirectory = 作業フォルダ
    End Sub

    ''' <summary>Copies another database of a program's build into the folder.</summary>
    Protected Sub 写す(ByVal プログラム As String, ByVal ファイル名 As String)
        Dim 出力 As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        File.Copy(Path.Combine(出力, "..", "..", "..", "..", プログラム, "src", "obj", Path.GetFileName(Path.GetDirectoryName(出力)), "net48", ファイル名),
                  Path.Combine(作業フォルダ, ファイル名))
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        FamilyAccount8.mdl基本モジュール.cn.Close()
        Environment.CurrentDirectory = 元のフォルダ
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Directory.Delete(作業フォルダ, True)
    End Sub

    ''' <summary>The user program's connection on the copy, and user 1 made from the template rows as the start makes it.</summary>
    Protected Sub 利用者1で開く(Optional ByVal ファイル名 As String = "account4_Sole.mdb")
        FamilyAccount8.mdl基本モジュール.cn.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & ファイル名 & ";Persist Security Info=True;Jet OLEDB:Database Password=x;"
        FamilyAccount8.mdl基本モジュール.InsSetting_NEW(1)
        FamilyAccount8.mdl基本モジュール.InsHojokamoku_NEW(1)
        FamilyAccount8.My.MyProject.Forms.frmMDIParent.giUserID = 1
    End Sub

    ''' <summary>Reads through the user program's own connection, late bound (each program holds its own OleDb stand-in).</summary>
    Protected Function 読む(ByVal sql As String, ByVal ParamArray 値 As Object()) As DataTable
        Dim cn As Object = FamilyAccount8.mdl基本モジュール.cn
        Dim cmd As Object = Activator.CreateInstance(cn.GetType.Assembly.GetType("System.Data.OleDb.OleDbCommand"), sql, cn)
        For Each v As Object In 値
            cmd.Parameters.AddWithValue("?", v)
        Next
        Dim dt As New DataTable
        Activator.CreateInstance(cn.GetType.Assembly.GetType("System.Data.OleDb.OleDbDataAdapter"), cmd).Fill(dt)
        Return dt
    End Function

End Class
