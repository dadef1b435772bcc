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

    ''' <summary>
    ''' A second copy started while the program runs (here in the test runner, which Mono lists as
    ''' mono-sgen) says it is already running (起動できません) and ends.
    ''' </summary>
    <Fact>
    Public Sub SecondCopyEndsWhileOneRuns()
        Shop.Start()
        Using child = Process.Start(New ProcessStartInfo("mono", """" & IO.Path.Combine(Application.StartupPath, "deli.exe") & """") With {.UseShellExecute = False})
            Dim refused = False
            For i = 1 To 30
                Threading.Thread.Sleep(1000)
                ' (xdotool's search --name finds no Japanese name: every name is listed)
                Using names = Process.Start(New ProcessStartInfo("xdotool", "search --name . getwindowname %@") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                    If names.StandardOutput.ReadToEnd().Contains("起動できません") Then refused = True
                End Using
                If refused Then Process.Start("xdotool", "key Return").WaitForExit()
                If child.WaitForExit(0) Then Exit For
            Next
            If Not child.HasExited Then child.Kill()
            Assert.True(refused)
        End Using
    End Sub

    ''' <summary>The side panel's header buttons draw their captions (dark pixels inside the border).</summary>
    <Fact>
    Public Sub SidePanelHeadersShowTheirCaptions()
        Shop.Start()
        UI.Run(Sub()
                   Dim mdi = deli.My.MyProject.Forms.frmMDI
                   For Each b In {mdi._cmdPanel_0, mdi._cmdPanel_1, mdi._cmdPanel_2, mdi._cmdPanel_3, mdi._cmdPanel_4, mdi._cmdPanel_5}
                       Dim dark = 0
                       Using bmp As New Drawing.Bitmap(b.Width, b.Height)
                           b.DrawToBitmap(bmp, New Drawing.Rectangle(0, 0, b.Width, b.Height))
                           For x = 4 To b.Width - 5
                               For y = 4 To b.Height - 5
                                   If bmp.GetPixel(x, y).GetBrightness() < 0.5 Then dark += 1
                               Next
                           Next
                       End Using
                       Assert.True(dark > 20, b.Text & ": " & dark)
                   Next
               End Sub)
    End Sub
End Class

Public Class LicenceTests
    ''' <summary>
    ''' A second start with the key the first start stored: the key decoder refuses it, so the
    ''' program says プロテクトキーエラー and ends inside UserCheck, before StartUp reaches the
    ''' database (its clearing of Sales.Wari never runs). It starts in a process namespace of its
    ''' own, as after the first copy ended: the test runner holding the program counts as a copy.
    ''' </summary>
    <Fact>
    Public Sub SecondStartIsRefusedByTheLicenceCheck()
        Shop.Start()
        Shop.Exec("insert into Sales (Day,SKey,ID,Wari,Status) values ('20200101',1,0,100,0)")
        Dim psi As New ProcessStartInfo("unshare", "-pf --mount-proc mono """ & IO.Path.Combine(Application.StartupPath, "deli.exe") & """") With {.UseShellExecute = False}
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
