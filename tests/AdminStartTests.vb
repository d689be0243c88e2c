Public Class AdminStartTests

    <Fact>
    Public Sub MainWindowLoadsItsToolbarPictures()
        Using f As New FamilyAccountAdmin.frmMDIParentAdmin
            Assert.NotNull(f.年度更新StripButton.Image)
        End Using
    End Sub

End Class
