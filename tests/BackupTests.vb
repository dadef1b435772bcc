Imports System.IO
Imports System.Reflection

''' <summary>
''' Backup and restore (menu ﾒﾝﾃﾅﾝｽ › ﾊﾞｯｸｱｯﾌﾟ / ﾊﾞｯｸｱｯﾌﾟﾌｧｲﾙの復元), the automatic backup on exit
''' (frmBackAuto), the vendor-server FTP transfers (a pyftpdlib server on this test's own loopback,
''' the code's host names pointed at 127.0.0.1 by /etc/hosts) and the sales data send.
''' </summary>
Public Class BackupTests

    ''' <summary>
    ''' Each call returns the MDI parent held by the program's My.Forms, so all tests drive the same
    ''' main window.
    ''' </summary>
    Private Shared Function Mdi() As deli.frmMDI
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    ''' <summary>
    ''' Appends rest to the data path as plain text, so callers pass a leading backslash; the
    ''' Windows-style separator is kept as the program writes it.
    ''' </summary>
    Private Shared Function DataPath(ByVal rest As String) As String
        Return deli.modCommon.pstrDataPath & rest
    End Function

    ''' <summary>
    ''' The phone number is '0312345' followed by the id, so 9101 gives 03123459101; every test uses
    ''' its own id so rows from other tests do not meet.
    ''' </summary>
    Private Shared Sub AddCust(ByVal id As Integer)
        Shop.Exec("insert into Cust (ID,Tel1,Name) values (" & id & ",'0312345" & id & "','復元 太郎')")
    End Sub

    ''' <summary>Answers the next frmX: action, then the form is closed if it is still open.</summary>
    Private Shared Sub OnShown(Of T As Form)(ByVal action As Action(Of T))
        ' Registers the handler for the next form of type T to be shown.
        UI.WhenShown(Of T)(Sub(f)
                               Try
                                   action(f)
                               Finally
                                   ' The Finally closes the form even when action throws, so a
                                   ' failing step does not leave the form open; a form that
                                   ' already closed itself or was disposed is left alone.
                                   If Not f.IsDisposed AndAlso f.Visible Then f.Close()
                               End Try
                           End Sub)
    End Sub

    Private Shared Sub Said(ByVal text As String)
        ' The failure text joins every recorded message with " | ", so a missing message shows
        ' what was said instead.
        Assert.True(UI.Messages.Contains(text), String.Join(" | ", UI.Messages))
    End Sub

    Private Shared Function CustCount(ByVal id As Integer) As Integer
        Return CInt(Shop.Scalar("select count(*) from Cust where ID = " & id))
    End Function

    ''' <summary>An FTP server on port 21 of this run's loopback with the account the program sends.</summary>
    Private Shared Function StartFtp(ByVal user As String, ByVal pass As String, ByVal root As String) As Process
        Directory.CreateDirectory(root)
        ' Starts a writable FTP server on port 21 rooted at root, with the user and password
        ' given.
        Dim p = Process.Start(New ProcessStartInfo("/usr/bin/python3", "-m pyftpdlib -p 21 -u " & user & " -P " & pass & " -d " & root & " -w") With {
                              .UseShellExecute = False, .RedirectStandardError = True, .RedirectStandardOutput = True})
        AddHandler p.ErrorDataReceived, Sub(s, e) Return
        ' Asynchronous reading keeps stderr drained, so the server does not stall on a full pipe;
        ' the handler discards each line.
        p.BeginErrorReadLine()
        ' Polls the port up to 50 times at 100 ms, about five seconds; the process is returned
        ' whether or not a connection succeeded.
        For i = 1 To 50
            Try
                Using c As New Net.Sockets.TcpClient("127.0.0.1", 21)
                    Return p
                End Using
            Catch ex As Net.Sockets.SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return p
    End Function

    <Fact>
    Public Sub BackupThenRestoreBringsBackADeletedCustomer()
        Shop.Start()
        AddCust(9101)
        UI.Messages.Clear()
        OnShown(Of deli.frmBackUp)(Sub(f) f.cmdOK.PerformClick())
        UI.Run(Sub() Mdi().mnuMentBP.PerformClick())
        Said("バックアップが完了しました。")
        ' The backup file is the folder in BackUpPosition(0) joined to the file name in
        ' BackUpPosition(1), read inside UI.Run.
        Dim bak = UI.Run(Function() deli.modCommon.BackUpPosition(0) & "\" & deli.modCommon.BackUpPosition(1))
        Assert.True(File.Exists(bak), bak)
        ' The raw database backup is expected only inside the archive, not left behind in the
        ' backup folder.
        Assert.False(File.Exists(DataPath("\backup\dbbackup.bkf")))

        Shop.Exec("delete from Cust where ID = 9101")
        Assert.Equal(0, CustCount(9101))
        ' Answers Yes to the confirmation that comes before the restore overwrites the data.
        UI.Answers.Enqueue(DialogResult.Yes)
        OnShown(Of deli.frmBackUpR)(Sub(f) f.cmdOK.PerformClick())
        UI.Run(Sub() Mdi().mnuBPR.PerformClick())
        Said("バックアップデータの復元が完了しました。")
        Assert.Equal(1, CustCount(9101))
    End Sub

    <Fact>
    Public Sub RestoringAMissingFileOrOneThatIsNotABackupIsRefused()
        Shop.Start()
        Dim dir = DataPath("\notbak")
        Directory.CreateDirectory(dir)
        File.WriteAllText(dir & "\memo.bak", "not a backup")
        AddCust(9102)
        UI.Messages.Clear()
        ' The first click names a file that does not exist; the second names a plain text file
        ' with Yes queued, which the restore cannot unpack.
        OnShown(Of deli.frmBackUpR)(Sub(f)
                                             f.lblDir.Text = dir
                                             f.lblFile.Text = "none.bak"
                                             f.cmdOK.PerformClick()
                                             f.lblFile.Text = "memo.bak"
                                             UI.Answers.Enqueue(DialogResult.Yes)
                                             f.cmdOK.PerformClick()
                                         End Sub)
        UI.Run(Sub() Mdi().mnuBPR.PerformClick())
        Said("指定したバックアップファイルが存在しません。")
        Said("バックアップデータの解凍に失敗しました。")
        ' Both refused restores leave the customer added before them in place.
        Assert.Equal(1, CustCount(9102))
    End Sub

    <Fact>
    Public Sub AutoBackupOnExitWritesTheDatedFile()
        Shop.Start()
        Dim name As String = Nothing
        ' Yes (_cmdGO_0) runs BackUpGo and then End, which would end the test process: BackUpGo is
        ' run as the button runs it, and the dialog is left with キャンセル, which keeps the program.
        OnShown(Of deli.frmBackAuto)(Sub(f)
                                         name = f.lblFileName.Text
                                         Try
                                             ' Calls the private BackUpGo by reflection, doing the
                                             ' backup work of the Yes button without its End.
                                             f.GetType().GetMethod("BackUpGo", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, Nothing)
                                         Finally
                                             ' Cancel runs in the Finally, so the exit is
                                             ' abandoned even when the backup throws.
                                             f._cmdGO_2.PerformClick()
                                         End Try
                                     End Sub)
        UI.Run(Sub() Mdi().Close())
        ' The main form still being visible shows that the exit was cancelled.
        Assert.True(UI.Run(Function() Mdi().Visible))
        ' The name holds the prefix Deli_ and five two-digit-or-wider date and time fields
        ' separated by underscores, ending in .bak.
        Assert.Matches("^Deli_\d{4}_\d\d_\d\d_\d\d_\d\d\.bak$", name)
        Dim file = DataPath("\backup\autobackup\" & name)
        Assert.True(IO.File.Exists(file), file)
        ' The automatic backup is a zip archive with the database backup as the entry
        ' dbbackup.bkf.
        Using z As New ICSharpCode.SharpZipLib.Zip.ZipFile(file)
            Assert.NotNull(z.GetEntry("dbbackup.bkf"))
        End Using
        Assert.False(IO.File.Exists(DataPath("\backup\dbbackup.bkf")))
    End Sub

    <Fact>
    Public Sub BackupSentToAndFetchedFromTheVendorServer()
        Shop.Start()
        ' The process id in the folder name keeps concurrent test runs from sharing one FTP root.
        Dim root = Path.Combine(Path.GetTempPath(), "deli-ftp-" & Process.GetCurrentProcess().Id)
        ' The FTP account is the one held in the program's settings, so the server accepts what
        ' the program sends.
        Dim user = UI.Run(Function() deli.modCommon.pstrUser)
        Dim pass = UI.Run(Function() deli.modCommon.pstrPass)
        Dim ftp = StartFtp(user, pass, root)
        Try
            AddCust(9103)
            UI.Messages.Clear()
            OnShown(Of deli.frmBackUp)(Sub(f) f.cmdFtp.PerformClick())
            UI.Run(Sub() Mdi().mnuMentBP.PerformClick())
            Said("バックアップファイルの送信が完了しました。")
            ' The upload arrives at the root of the FTP server under a fixed name.
            Assert.True(File.Exists(Path.Combine(root, "1DeliFtp.bak")))

            Shop.Exec("delete from Cust where ID = 9103")
            UI.Answers.Enqueue(DialogResult.Yes)
            ' The restore fetches the file from the same server and restores it after the queued
            ' Yes.
            OnShown(Of deli.frmBackUpR)(Sub(f) f.cmdFtp.PerformClick())
            UI.Run(Sub() Mdi().mnuBPR.PerformClick())
            Said("バックアップデータの復元が完了しました。")
            Assert.Equal(1, CustCount(9103))
        Finally
            ftp.Kill()
            ftp.WaitForExit()
            ' Killing the server and waiting for it comes before deleting the root, so no files
            ' are still held open.
            Directory.Delete(root, True)
        End Try
    End Sub

    <Fact>
    Public Sub SalesDataSentToTheVendorServerAfterTheAdministratorLogsIn()
        Shop.Start()
        ' the account the first start saved by default (屋号 guest / 1234), shop number 1
        Dim root = Path.Combine(Path.GetTempPath(), "deli-ftpdata-" & Process.GetCurrentProcess().Id)
        ' The upload goes into this subfolder, which the FTP server does not create by itself.
        Directory.CreateDirectory(Path.Combine(root, "deli-taro/data"))
        Dim ftp = StartFtp("guest", "1234", root)
        Try
            AddCust(9104)
            ' The sale is dated on the same day the picker is set to below, so it is included in
            ' that day's data.
            Shop.Exec("insert into Sales (Day,SKey,ID,Goods,Num,Money,DeliEndTime,Kake) values ('20240505',1,9104,'弁当','2','1000','2024/05/05 12:00:00',0)")
            UI.Messages.Clear()
            UI.WhenShown(Of deli.frmLogin)(Sub(f)
                                               f.txtPass.Text = "secret"
                                               f.cmdOK.PerformClick()
                                           End Sub)
            OnShown(Of deli.frmDataOut)(Sub(f)
                                            f.DTPicker1.Value = #5/5/2024#
                                            f.cmdSend.PerformClick()
                                        End Sub)
            UI.Run(Sub() Mdi().mnuDataOut.PerformClick())
            ' Exactly one message is expected, the completion notice, with no error shown before
            ' it.
            Assert.Equal({"データ送信が完了しました。"}, UI.Messages.ToArray())
            Dim sent = File.ReadAllText(Path.Combine(root, "deli-taro/data/1_data.dat"))
            Assert.Contains("""20240505"",1,""弁当""", sent)
            ' The FTP log is one file per month, named by year and month and written in Shift JIS.
            Dim log = File.ReadAllText(DataPath("\data\log\ftp\" & Format(Now, "yyyy_MM") & ".log"), Text.Encoding.GetEncoding("shift_jis"))
            Assert.Contains("・データ送信成功！", log)
            ' a day without sales: that day's (empty) data goes, not the last day's again
            OnShown(Of deli.frmDataOut)(Sub(f)
                                            f.DTPicker1.Value = #5/6/2024#
                                            f.cmdSend.PerformClick()
                                        End Sub)
            UI.Run(Sub() Mdi().mnuDataOut.PerformClick())
            ' The same file name is overwritten, so its contents show which day's data was sent
            ' last.
            Assert.DoesNotContain("弁当", File.ReadAllText(Path.Combine(root, "deli-taro/data/1_data.dat")))
        Finally
            ftp.Kill()
            ftp.WaitForExit()
            Directory.Delete(root, True)
        End Try
    End Sub
End Class
