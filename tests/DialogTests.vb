Imports System.IO
Imports System.Text

''' <summary>
''' The administrator log-in, licence change, staff name and phone-book import dialogs, opened
''' from the menus and buttons that open them in the program.
''' </summary>
Public Class DialogTests
    ''' <summary>
    ''' The default main MDI form, whose menus open the dialogs under test.
    ''' </summary>
    Private Shared Function Mdi() As deli.frmMDI
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    ''' <summary>
    ''' True when any collected message contains text as a substring; Nothing messages are skipped.
    ''' </summary>
    Private Shared Function Said(ByVal text As String) As Boolean
        Return UI.Messages.Exists(Function(m) m IsNot Nothing AndAlso m.Contains(text))
    End Function

    <Fact>
    Public Sub AdministratorLogInTakesOnlyTheOwnersPassword()
        Shop.Start()
        ' Starts as True, so Assert.False also fails if the login handler never ran.
        Dim afterWrong As Boolean = True
        UI.WhenShown(Of deli.frmLogin)(Sub(f)
                                           f.txtPass.Text = "wrong"
                                           f.cmdOK.PerformClick()
                                           ' The flag is captured between the two OK clicks, after
                                           ' the wrong password and before the right one.
                                           afterWrong = deli.modCommon.blnRootLogin
                                           ' the password given at the first start (Shop.Start)
                                           f.txtPass.Text = "secret"
                                           f.cmdOK.PerformClick()
                                       End Sub)
        UI.Run(Sub() Mdi().mnuLogin.PerformClick())
        Assert.False(afterWrong)
        Assert.True(Said("パスワードが違います。"))
        Assert.True(deli.modCommon.blnRootLogin)
        ' After login the same menu item offers logout, so the second click at 306 logs out again.
        Assert.Equal("管理者ﾛｸﾞｱｳﾄ(&L)", UI.Run(Function() Mdi().mnuLogin.Text))
        UI.Run(Sub() Mdi().mnuLogin.PerformClick())
        Assert.False(deli.modCommon.blnRootLogin)
    End Sub

    <Fact>
    Public Sub LicenceChangeRefusesAKeyTheDecoderRejects()
        Shop.Start()
        UI.WhenShown(Of deli.frmRegist)(Sub(f)
                                            ' cmdChange opens frmLicense, handled below; after it
                                            ' closes, cmdCancel closes the registration dialog.
                                            f.cmdChange.PerformClick()
                                            f.cmdCancel.PerformClick()
                                        End Sub)
        UI.WhenShown(Of deli.frmLicense)(Sub(f)
                                             f.txtKey.Text = "NEW-KEY-0002"
                                             f.cmdOK.PerformClick()
                                             f.cmdCancel.PerformClick()
                                         End Sub)
        UI.Run(Sub() Mdi().mnuVer.PerformClick())
        Assert.True(Said("プロテクトキーエラーです。"))
        ' Neither the stored key nor the key held in memory changed.
        Assert.Equal("TEST-KEY-0001", GetSetting("Deli_taro", "PROKEY", "USER"))
        Assert.Equal("TEST-KEY-0001", deli.modCommon.pstrKey)
    End Sub

    <Fact>
    Public Sub StaffMemberIsAddedAndRenamed()
        Shop.Start()
        ' The three handlers are used in turn as frmStaffName opens: first adding 山田, then trying
        ' 山田 again, which is refused and cancelled, and finally renaming to 山田太郎.
        UI.WhenShown(Of deli.frmStaffName)(Sub(f)
                                               f.txtStaff.Text = "山田"
                                               f.cmdOK.PerformClick()
                                           End Sub)
        UI.WhenShown(Of deli.frmStaffName)(Sub(f)
                                               f.txtStaff.Text = "山田"
                                               f.cmdOK.PerformClick()
                                               f.cmdCancel.PerformClick()
                                           End Sub)
        UI.WhenShown(Of deli.frmStaffName)(Sub(f)
                                               f.txtStaff.Text = "山田太郎"
                                               f.cmdOK.PerformClick()
                                           End Sub)
        ' Starts at -1, so the assertion fails if the frmStaffSet handler never ran.
        Dim staffCount As Integer = -1
        UI.WhenShown(Of deli.frmStaffSet)(Sub(f)
                                              f.btnAdd.PerformClick()
                                              f.btnAdd.PerformClick()
                                              ' The root has 1 child after two adds, because the
                                              ' duplicate was refused.
                                              staffCount = f.tvwStaff.Nodes(0).Nodes.Count
                                              ' clicking the new node enables 変更
                                              f.buttonView(f.tvwStaff.SelectedNode)
                                              f.btnChange.PerformClick()
                                              f._cmdSave_0.PerformClick()
                                          End Sub)
        UI.Run(Sub() Mdi().mnuSetStaff.PerformClick())
        Assert.True(Said("同一のスタッフ名が既に存在します。"))
        Assert.Equal(1, staffCount)
        ' The rename replaced 山田, so one 山田太郎 is saved and no 山田.
        Assert.Equal(1, CInt(Shop.Scalar("select count(*) from Staff where Name = N'山田太郎'")))
        Assert.Equal(0, CInt(Shop.Scalar("select count(*) from Staff where Name = N'山田'")))
    End Sub

    <Fact>
    Public Sub StaffListMovesSortsAndDeletes()
        Shop.Start()
        ' Staff is emptied so the tree holds just the three inserted names; the Finally empties it
        ' again for later tests.
        Shop.Exec("delete from Staff")
        For Each name In {"さとう", "あべ", "かとう"}
            Shop.Exec("insert into Staff (Name) values (N'" & name & "')")
        Next
        Dim steps As String() = Nothing
        UI.WhenShown(Of deli.frmStaffSet)(Sub(f)
                                              ' steps collects the tree's names after each move,
                                              ' sort and delete, and is compared at 375.
                                              steps = Trees.MoveSortAndDelete(f.tvwStaff, f.btnUp, f.btnDown, f.btnSort, f.btnDel)
                                              f._cmdSave_0.PerformClick()
                                          End Sub)
        Try
            UI.Run(Sub() Mdi().mnuSetStaff.PerformClick())
            Assert.Equal({"あべ さとう かとう", "さとう あべ かとう", "あべ かとう さとう", "あべ さとう", "あべ"}, steps)
            Assert.Equal("あべ", Trees.Saved("select Name from Staff"))
        Finally
            Shop.Exec("delete from Staff")
        End Try
    End Sub

    <Fact>
    Public Sub PhoneBookCsvIsImportedAndNamesTheCallingNumber()
        Shop.Start()
        ' Written in code page 932. The second line has なし as its phone number, which is why only
        ' 1 of the 2 rows imports.
        Dim csv As String = Path.Combine(Path.GetTempPath(), "telbook.csv")
        File.WriteAllText(csv, "03-1234-5678,山田花子,100-0001,千代田区千代田1-1" & vbCrLf & _
                               "なし,佐藤一郎,160-0023,新宿区西新宿2-8-1" & vbCrLf, Encoding.GetEncoding(932))
        ' Queued before the click, for the confirmation that the import asks for.
        UI.Answers.Enqueue(DialogResult.Yes)
        UI.WhenShown(Of deli.frmTelDataIn)(Sub(f)
                                               f.lblPath.Text = csv
                                               f.cmdNext.PerformClick()
                                               ' For i from 0 to 3, selects item i in both lists
                                               ' and pairs them, matching the four CSV columns.
                                               For i As Integer = 0 To 3
                                                   f.lsvList.Items(i).Selected = True
                                                   f.lsvData.Items(i).Selected = True
                                                   f.cmdSet.PerformClick()
                                               Next
                                               f.cmdImport.PerformClick()
                                               f.cmdCancel.PerformClick()
                                           End Sub)
        UI.Run(Sub() Mdi().mnuCustTel.PerformClick())
        Assert.True(Said("2 件中 1 件のインポートに成功しました。"))
        ' The zip and the phone are stored without hyphens.
        Assert.Equal("1000001", CStr(Shop.Scalar("select Zip from Tel where Tel = '0312345678'")))
        ' The caller-name lookup now returns the imported name with a 新規： prefix.
        Assert.Equal("新規：山田花子", UI.Run(Function() deli.modCommon.GetCTI_Name("0312345678")))
    End Sub
End Class
