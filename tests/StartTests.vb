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

Public Class LicenceTests
    ''' <summary>
    ''' A second start with the key the first start stored: the key decoder refuses it, so the
    ''' program says プロテクトキーエラー and ends inside UserCheck, before StartUp reaches the
    ''' database (its clearing of Sales.Wari never runs).
    ''' </summary>
    <Fact>
    Public Sub SecondStartIsRefusedByTheLicenceCheck()
        Shop.Start()
        Shop.Exec("insert into Sales (Day,SKey,ID,Wari,Status) values ('20200101',1,0,100,0)")
        Dim psi As New ProcessStartInfo("mono", """" & IO.Path.Combine(Application.StartupPath, "deli.exe") & """") With {.UseShellExecute = False}
        Using child = Process.Start(psi)
            ' its message box takes the focus; Return answers it
            Dim ended = False
            For i = 1 To 30
                Threading.Thread.Sleep(1000)
                Process.Start("xdotool", "key Return").WaitForExit()
                If child.WaitForExit(0) Then ended = True : Exit For
            Next
            If Not ended Then child.Kill()
            Assert.True(ended)
        End Using
        Assert.Equal(100, CInt(Shop.Scalar("select Wari from Sales where Day='20200101' and SKey=1")))
    End Sub
End Class
