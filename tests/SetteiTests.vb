Imports System.IO
Imports System.Drawing

''' <summary>
''' 詳細設定 (frmSettei), opened from ﾂｰﾙ › 詳細設定 as the user opens it, and the readers of what it saves.
''' </summary>
Public Class SetteiTests
    ''' <summary>
    ''' The handler is registered with UI.WhenShown before the menu click that opens the form, so it
    ''' is already waiting when 詳細設定 is shown. The click goes through frmMDI's own menu item, the
    ''' way a user opens the dialog.
    ''' </summary>
    Private Shared Sub OpenSettei(ByVal action As Action(Of deli.frmSettei))
        UI.WhenShown(Of deli.frmSettei)(action)
        UI.Run(Sub() deli.My.MyProject.Forms.frmMDI.mnuSettei.PerformClick())
    End Sub

    ''' <summary>
    ''' Reads the value that SaveSetting stored. A key that was never saved comes back as "(none)",
    ''' so a missing key fails an equality check with a readable value rather than an empty one.
    ''' </summary>
    Private Shared Function Setting(ByVal section As String, ByVal key As String) As String
        Return GetSetting("Deli_taro", section, key, "(none)")
    End Function

    <Fact>
    Public Sub SavedSettingsComeBackOnTheNextOpen()
        ' Shop.Start returns at once after its first call, so every test here works on the same
        ' database and the same stored settings.
        Shop.Start()
        ' The first open sets one non-default choice on each tab and saves with _cmdOk_0. The
        ' asserts that follow read the keys that the save wrote.
        OpenSettei(Sub(f)
                       f._optOrder_1.Checked = True
                       f.optHasu_2.Checked = True
                       f._optSort_1.Checked = True
                       f.cboSort.SelectedIndex = 1
                       f._optShinko_2.Checked = True
                       f._optNohin_3.Checked = True
                       f._optPrinter_1.Checked = True
                       f._optMemo_1.Checked = True
                       f.upnMemo.Value = 3
                       f._optRegiSet_1.Checked = True
                       f.cboPort.SelectedIndex = 2
                       ' The speed is chosen by its item text, while the port is chosen by list
                       ' position.
                       f.cboSpeed.SelectedItem = "19200"
                       f.txtOutput.Text = "A"
                       f._optRegi_3.Checked = True
                       f.chkRegi.Checked = True
                       f._optLD_1.Checked = True
                       f.txtLD.Text = "WELCOME"
                       f.txtURL.Text = "http://map.example/?q="
                       f.txtEtc.Text = "customer_a"
                       f._cmdOk_0.PerformClick()
                   End Sub)
        ' Each option group is stored as the index of its checked button. For example, _optOrder_1
        ' gives "1", optHasu_2 gives "2" and _optNohin_3 gives "3".
        Assert.Equal("1", Setting("SET", "ORDER"))
        Assert.Equal("2", Setting("SET", "HASU"))
        Assert.Equal("1", Setting("SET", "SORT_VALUE"))
        Assert.Equal("3", Setting("SET", "NOHIN"))
        Assert.Equal("1", Setting("SET", "PRINTER"))
        ' upnMemo's value 3 is stored as the text "3" under RP rather than SET.
        Assert.Equal("3", Setting("RP", "MEMO_GYO"))
        Assert.Equal("1", Setting("RP", "REGITYPE"))
        ' frmMDI.Regi_Open opens "COM" & REGI_P; frmOrder.8 looks at the last character of REGI
        Assert.Equal("3", Setting("SET", "REGI_P"))
        Assert.Equal("19200", Setting("SET", "REGI_S"))
        Assert.Equal("A", Setting("SET", "REGI_M"))
        ' Only the last character of REGI is compared, and _optRegi_3 gives "3" there.
        Assert.Equal("3", Right(Setting("SET", "REGI"), 1))
        Assert.Equal("1", Setting("LD", "USE"))
        Assert.Equal("http://map.example/?q=", Setting("MAP", "URL"))

        ' The second open collects every control in a fixed order, so one array comparison checks
        ' the whole round trip.
        Dim back As New List(Of Object)
        OpenSettei(Sub(f)
                       ' The 印刷 tab is selected before reading, so _fraPrinter_1.Visible is read
                       ' with its page showing. It is expected True because _optPrinter_1 was
                       ' saved.
                       f.sstSettei.SelectedIndex = 2 ' 印刷
                       back.AddRange(New Object() {f._optOrder_1.Checked, f.optHasu_2.Checked, f._optSort_1.Checked, f.cboSort.SelectedIndex,
                                                   f._optShinko_2.Checked, f._optNohin_3.Checked, f._optPrinter_1.Checked, f._fraPrinter_1.Visible,
                                                   f._optMemo_1.Checked, f.upnMemo.Value, f._optRegiSet_1.Checked, f.cboPort.Text, f.cboSpeed.Text,
                                                   f.txtOutput.Text, f._optRegi_3.Checked, f.chkRegi.Checked, f._optLD_1.Checked, f.txtLD.Text,
                                                   f.txtURL.Text, f.txtEtc.Text, f._cmdOk_1.Enabled})
                       f.cmdCancel.PerformClick()
                   End Sub)
        ' upnMemo.Value is a Decimal, hence 3D. The last entry expects _cmdOk_1 to be disabled
        ' right after opening, before anything has been changed.
        Assert.Equal(New Object() {True, True, True, 1, True, True, True, True, True, 3D, True, "COM3", "19200", "A", True, True, True, "WELCOME",
                                   "http://map.example/?q=", "customer_a", False}, back.ToArray())
        ' put the language back for the other tests (ETC is read at the next start only)
        SaveSetting("Deli_taro", "SET", "ETC", "")
    End Sub

    <Fact>
    Public Sub SavedRoundingChangesTheDiscountTheProgramComputes()
        Shop.Start()
        OpenSettei(Sub(f)
                       f.optHasu_1.Checked = True
                       f._cmdOk_0.PerformClick()
                   End Sub)
        ' The setting takes effect without a restart. With optHasu_1, getHasu(1234) must give 4,
        ' which is 1234 Mod 10. With optHasu_0 it must give 0.
        Assert.Equal(4D, UI.Run(Function() CDec(deli.modCommon.getHasu(1234D))))
        OpenSettei(Sub(f)
                       f.optHasu_0.Checked = True
                       f._cmdOk_0.PerformClick()
                   End Sub)
        ' The same input after switching to optHasu_0 must give 0, so the result depends only on
        ' the saved choice.
        Assert.Equal(0D, UI.Run(Function() CDec(deli.modCommon.getHasu(1234D))))
    End Sub

    <Fact>
    Public Sub DefaultButtonPutsTheDrawerDefaultsBack()
        Shop.Start()
        OpenSettei(Sub(f)
                       f.sstSettei.SelectedIndex = 3 ' レジ連動
                       f._optRegiSet_1.Checked = True
                       f.cboPort.SelectedIndex = 5
                       f.txtOutput.Text = "ZZ"
                       ' cmdDefault runs after the port index 5 and the output "ZZ" were set. The
                       ' expected "1", "9600" and "0" show that it replaces all three drawer
                       ' values before the save.
                       f.cmdDefault.PerformClick()
                       f._cmdOk_0.PerformClick()
                   End Sub)
        Assert.Equal("1", Setting("SET", "REGI_P"))
        Assert.Equal("9600", Setting("SET", "REGI_S"))
        Assert.Equal("0", Setting("SET", "REGI_M"))
    End Sub

    <Fact>
    Public Sub ClosingWithChangesAndAnsweringNoSavesNothing()
        Shop.Start()
        ' SHINKO is seeded with a known "0", so an accidental save would be visible as a different
        ' value.
        SaveSetting("Deli_taro", "SET", "SHINKO", "0")
        ' The No answer is queued before the form opens, so it is already waiting when the close
        ' prompt appears after the change to _optShinko_1.
        UI.Answers.Enqueue(DialogResult.No)
        OpenSettei(Sub(f)
                       f._optShinko_1.Checked = True
                       f.cmdCancel.PerformClick()
                   End Sub)
        ' The prompt must have appeared; answering No then leaves SHINKO at the seeded "0".
        Assert.Contains("詳細設定が変更されています。保存しますか？", UI.Messages)
        Assert.Equal("0", Setting("SET", "SHINKO"))
    End Sub

    <Fact>
    Public Sub DrawerFramesFollowTheConnectionType()
        Shop.Start()
        ' Pairs are recorded as (fraRegiOpen, fraRegiSet) after each connection type. Type 0
        ' disables both, type 2 enables only fraRegiOpen, and type 1 enables both.
        Dim seen As New List(Of Boolean)
        OpenSettei(Sub(f)
                       f._optRegiSet_0.Checked = True
                       seen.Add(f.fraRegiOpen.Enabled) : seen.Add(f.fraRegiSet.Enabled)
                       f._optRegiSet_2.Checked = True
                       seen.Add(f.fraRegiOpen.Enabled) : seen.Add(f.fraRegiSet.Enabled)
                       f._optRegiSet_1.Checked = True
                       seen.Add(f.fraRegiOpen.Enabled) : seen.Add(f.fraRegiSet.Enabled)
                       ' The connection type was changed, so closing asks whether to save, and No
                       ' is queued for that prompt.
                       UI.Answers.Enqueue(DialogResult.No)
                       f.cmdCancel.PerformClick()
                   End Sub)
        Assert.Equal(New Boolean() {False, False, True, False, True, True}, seen.ToArray())
    End Sub

    <Fact>
    Public Sub OptionButtonOpensTheSlipPrintOptions()
        Shop.Start()
        Dim opened As Boolean
        ' The frmPrinterOP handler is registered before 詳細設定 opens. It records the opening and
        ' cancels, so control returns to the 詳細設定 handler.
        UI.WhenShown(Of deli.frmPrinterOP)(Sub(f)
                                               opened = True
                                               f.cmdCancel.PerformClick()
                                           End Sub)
        OpenSettei(Sub(f)
                       f.sstSettei.SelectedIndex = 2 ' 印刷
                       f._optPrinter_0.Checked = True ' the slip options belong to the normal printer
                       f.cmdOption.PerformClick()
                       ' The No answer is queued only after the option dialog has closed. The
                       ' change to _optPrinter_0 makes the close prompt appear.
                       UI.Answers.Enqueue(DialogResult.No)
                       f.cmdCancel.PerformClick()
                   End Sub)
        Assert.True(opened)
    End Sub

    <Fact>
    Public Sub IllustrationIsDrawnWhereTheSettingsPutItAndNotWhenOff()
        Shop.Start()
        ' The test image is 20 px at 254 dpi, which is 2 mm. If X 10 and Y 20 are millimetres, the
        ' square covers pixels 100–119 by 200–219 on the page. That puts (110, 210) inside it and
        ' (90, 210) to its left.
        Dim file As String = Path.Combine(Path.GetTempPath(), "settei_fig.png")
        Using bmp As New Bitmap(20, 20)
            bmp.SetResolution(254, 254) ' 20 px = 2 mm
            Using g = Graphics.FromImage(bmp)
                g.Clear(Color.Red)
            End Using
            bmp.Save(file, Imaging.ImageFormat.Png)
        End Using
        OpenSettei(Sub(f)
                       f._optFig_1.Checked = True
                       f.lblPath.Text = file
                       f.udnX.Value = 10
                       f.udnY.Value = 20
                       f._cmdOk_0.PerformClick()
                   End Sub)
        ' a page at 254 dpi: 10 px = 1 mm, as frmPreview draws in millimetres
        Dim draw = Function() UI.Run(Function()
                                         Dim page As New Bitmap(400, 400)
                                         page.SetResolution(254, 254)
                                         Using g = Graphics.FromImage(page)
                                             g.Clear(Color.White)
                                             g.PageUnit = GraphicsUnit.Millimeter
                                             ' Both print margins are zeroed, so the figure's
                                             ' place depends only on the saved X and Y values.
                                             deli.tukPrint.sngLeftMargin = 0 : deli.tukPrint.sngTopMargin = 0
                                             deli.tukPrint.FigSet(g)
                                         End Using
                                         Return page
                                     End Function)
        Dim onPage As Bitmap = draw()
        Assert.Equal(Color.Red.ToArgb(), onPage.GetPixel(110, 210).ToArgb())
        Assert.Equal(Color.White.ToArgb(), onPage.GetPixel(90, 210).ToArgb())
        OpenSettei(Sub(f)
                       f._optFig_0.Checked = True
                       f._cmdOk_0.PerformClick()
                   End Sub)
        ' After _optFig_0 is saved, the pixel that was red stays white, so FigSet draws nothing.
        Assert.Equal(Color.White.ToArgb(), draw().GetPixel(110, 210).ToArgb())
    End Sub
End Class
