Public Class ResourcesTests

    <Test>
    Public Sub TheProgramsImagesAndIconsLoad()
        Assert.IsInstanceOf(Of Bitmap)(Global.AlbeTia.My.Resources.access2)
        Assert.IsInstanceOf(Of Bitmap)(Global.AlbeTia.My.Resources.IT_Icon)
        Assert.IsInstanceOf(Of Icon)(Global.AlbeTia.My.Resources.outlook)
        StringAssert.Contains("xsl:stylesheet", Global.AlbeTia.My.Resources.style)
        Using frmAbout As New frmAboutOutLookExpress, frmFavorite As New frmAddFavorite
            Assert.AreNotEqual("", frmAbout.Text)
            Assert.AreNotEqual("", frmFavorite.lblName.Text)
        End Using
    End Sub

End Class
