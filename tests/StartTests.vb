Public Class StartTests
    <Fact>
    Public Sub FirstStartWalksThroughOhatsuAndZipDBToTheBoard()
        Shop.Start()
        Assert.True(Shop.OhatsuShown)
        Assert.True(Shop.ZipDBShown)
        UI.Run(Sub()
                   Dim mdi = deli.My.MyProject.Forms.frmMDI
                   Assert.True(mdi.Visible)
                   Assert.Equal("TEST-KEY-0001", GetSetting("Deli_taro", "PROKEY", "USER"))
                   Assert.Equal("(local)", GetSetting("Deli_taro", "SERVER", "NAME"))
                   Assert.Equal("(local)\SQLEXPRESS", deli.modCommon.pConNameSQL)
                   Assert.Equal("frmTop", Shop.FirstScreen)
               End Sub)
        ' the database Create_Table made is the one the program now uses
        Assert.NotNull(Shop.Scalar("select count(*) from Rank"))
    End Sub
End Class
