' The tests of every area share the programs' module state (the connection, the user, the working
' folder), so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The data layer (issue 3): the databases the build makes and the Jet stand-in under them, run
''' through the programs' own code on a copy of a built database in a temp folder.
''' </summary>
Partial Public Class DataLayerTests
    Implements IDisposable

    Private ReadOnly 作業フォルダ As String = Path.Combine(Path.GetTempPath(), "data-" & Path.GetRandomFileName())
    Private ReadOnly 元のフォルダ As String = Environment.CurrentDirectory

    ''' <summary>
    ''' The user program's account4_Sole.mdb (the default edition's file) is copied from its build
    ''' output; the program finds it there through |DataDirectory| and the working folder.
    ''' </summary>
    Public Sub New()
        Directory.CreateDirectory(作業フォルダ)
        Dim 出力 As String = AppDomain.CurrentDomain.BaseDirectory.TrimEnd("/"c, "\"c)
        Dim 構成 As String = Path.GetFileName(Path.GetDirectoryName(出力))
        File.Copy(Path.Combine(出力, "..", "..", "..", "..", "001_FamilyAccount8", "src", "bin", 構成, "net48", "account4_Sole.mdb"),
                  Path.Combine(作業フォルダ, "account4_Sole.mdb"))
        AppDomain.CurrentDomain.SetData("DataDirectory", 作業フォルダ)
        Environment.CurrentDirectory = 作業フォルダ
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        接続を閉じる()
        Environment.CurrentDirectory = 元のフォルダ
        AppDomain.CurrentDomain.SetData("DataDirectory", Nothing)
        Directory.Delete(作業フォルダ, True)
    End Sub

    ''' <summary>Closes the user program's connection (DataLayerTests.Program.vb).</summary>
    Partial Private Sub 接続を閉じる()
    End Sub

    <Fact>
    Public Sub 初回起動の試用開始日は型付きアダプタで読み書きされライセンスは未登録のまま()
        Using f As New FamilyAccount8.ライセンス認証
            Dim key As String = Nothing, keyF As String = Nothing, keyP As String = Nothing, keyS As String = Nothing, flg As String = Nothing
            Assert.True(f.gFncGetYearLicense("2026", key, keyF, keyP, keyS, flg))
            Assert.Equal("0", flg)
            Assert.Equal("", keyS)
            Assert.Equal("", f.gFncGetINSDate())
            Assert.True(f.gFncSetINSDate("20260105"))
            Assert.Equal("20260105", f.gFncGetINSDate())
        End Using
    End Sub

End Class
