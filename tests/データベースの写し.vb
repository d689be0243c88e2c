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
    Private 主画面を出した As Boolean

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
        If 主画面を出した Then FamilyAccount8.My.MyProject.Forms.frmMDIParent.Close()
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

    ''' <summary>
    ''' The main window of user 1 past the initial setup, shown as the program shows it and run
    ''' through its first idle (which then opens no first-run screen); closed with the copy.
    ''' </summary>
    Protected Function 主画面() As FamilyAccount8.frmMDIParent
        FamilyAccount8.mdl基本モジュール.Set設定値("init", "1")
        主画面を出した = True
        Dim 主 As FamilyAccount8.frmMDIParent = FamilyAccount8.My.MyProject.Forms.frmMDIParent
        主.Show()
        主.Application_Idle(Nothing, EventArgs.Empty)
        Return 主
    End Function

    ''' <summary>Runs 操作 while a timer answers each modal dialog it opens: the focused box gets 入力, then OK.</summary>
    Protected Sub 応答しながら(ByVal 入力 As String, ByVal 操作 As Action)
        Using t As New Timer With {.Interval = 300}
            AddHandler t.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray
                                       If f.Modal AndAlso f.AcceptButton IsNot Nothing Then
                                           If TypeOf f.ActiveControl Is TextBox OrElse TypeOf f.ActiveControl Is ComboBox Then f.ActiveControl.Text = 入力
                                           f.AcceptButton.PerformClick()
                                       End If
                                   Next
                               End Sub
            t.Start()
            操作()
        End Using
    End Sub

    ''' <summary>Raises the grid's CellClick as a click on the cell does (on a voucher list: 訂正 7, 複写 8, 削除 9).</summary>
    Protected Sub セルを押す(ByVal 表 As DataGridView, ByVal 列 As Integer, ByVal 行 As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(表, {New DataGridViewCellEventArgs(列, 行)})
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
