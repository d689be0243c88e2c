''' <summary>
''' The data layer (issue 3): the databases the build makes and the Jet stand-in under them, run
''' through the programs' own code on a copy of a built database in a temp folder.
''' </summary>
Partial Public Class DataLayerTests
    Inherits データベースの写し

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
