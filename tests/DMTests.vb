Imports System.IO
Imports System.Net.Sockets

''' <summary>
''' Direct mail (顧客 → DM発行): customers extracted on frmDM are printed as address labels, mailed
''' through frmDMMail (the basp21 stand-in sending to a local SMTP server), and their mailings
''' are deleted from the DM history tab.
''' </summary>
Public Class DMTests
    ''' <summary>
    ''' Shared by AddCustomers and Extract. The customers carry this value in Attr, and Extract
    ''' filters on it, so the extraction is tied to the rows AddCustomers inserts.
    ''' </summary>
    Private Const ATTR As String = "DMテスト"
    ''' <summary>
    ''' The local SMTP server listens here. The unreachable-server test writes SMTP_PORT + 1, that
    ''' is 2526, where nothing is started.
    ''' </summary>
    Private Const SMTP_PORT As Integer = 2525

    ''' <summary>Four customers with the test attribute, two of them with a mail address, once per run.</summary>
    Private Shared Sub AddCustomers()
        ' If customer 8101 exists, an earlier test already inserted all four rows in this
        ' database, and inserting them again would repeat the IDs. Only 8101 is checked, not 8102
        ' to 8104.
        If CInt(Shop.Scalar("select count(*) from Cust where ID = 8101")) > 0 Then Return
        ' mails(i) pairs with ID 8101 + i. So 8101 and 8102 get addresses, and 8103 and 8104 get
        ' empty strings, which is why the mail-only extraction counts 2.
        Dim mails() As String = {"taro@example.jp", "hana@example.jp", "", ""}
        For i As Integer = 0 To 3
            ' Each value is built from i. For example, i = 2 gives ID 8103, Tel1 038101002, name
            ' 宛名 2 and Banchi 1-2. Every row gets the same kana, zip and ward, and DM 0.
            Shop.Exec("insert into Cust (ID,Tel1,Name,NameKana,Zip,ShiKu,Banchi,Building,Attr,Mail,DM) values (" & (8101 + i) &
                      ",'03810100" & i & "','宛名 " & i & "','ｱﾃﾅ','1000001','千代田区千代田','1-" & i & "','','" & ATTR & "','" & mails(i) & "',0)")
        Next
    End Sub

    ''' <summary>Opens DM発行 as the side-panel button does and extracts the test customers.</summary>
    Private Shared Function Extract(ByVal mailOnly As Boolean) As deli.frmDM
        ' Runs on the UI thread and returns the shared default frmDM instance, so callers can read
        ' lblNum and press further buttons on the same form.
        Return UI.Run(Function()
                          deli.My.MyProject.Forms.frmMDI.btnMenu14.PerformClick()
                          Dim f = deli.My.MyProject.Forms.frmDM
                          ' The extraction tab is selected first because the form instance is the
                          ' default one and the deletion test leaves tab 1, the history, selected.
                          f.sstRireki.SelectedIndex = 0
                          f.cmdReset.PerformClick()
                          f.chkAttr.Checked = True
                          f.txtAttr.Text = ATTR
                          ' True narrows the four attribute customers to the two with a mail
                          ' address; False keeps all four.
                          f.chkMail.Checked = mailOnly
                          f.cmdPic.PerformClick()
                          Return f
                      End Function)
    End Function

    <Fact>
    Public Sub LabelPreviewHasOneLabelPerExtractedCustomer()
        ' Shop.Start comes before AddCustomers because the inserts need the shop database in
        ' place.
        Shop.Start()
        AddCustomers()
        Dim f = Extract(False)
        ' The user's TATE setting is read before the paper dialog overwrites it. The Finally
        ' writes it back, as an empty string if it was never set.
        Dim tate As String = GetSetting("Deli_taro", "PAPER", "TATE", "")
        Try
            UI.Run(Sub() Assert.Equal("4", f.lblNum.Text))
            ' one row of three labels a sheet, so four customers take two sheets
            UI.WhenShown(Of deli.frmDMPaper)(Sub(p)
                                                 p.udnTate.Value = 1
                                                 p.cmdOK.PerformClick()
                                             End Sub)
            ' The WhenShown handler is registered before this click so that it is waiting when
            ' frmDMPaper appears during the click.
            UI.Run(Sub() f.cmdPaper.PerformClick())
            ' Pressing OK in the paper dialog persisted the one-row choice under Deli_taro/PAPER.
            Assert.Equal("1", GetSetting("Deli_taro", "PAPER", "TATE", ""))
            ' the click runs after this call returns, and the test watches the preview it opens
            Dim preview = UI.Run(Function() deli.My.MyProject.Forms.frmPreview)
            ' Posting the click with BeginInvoke lets this UI.Run return at once, instead of
            ' waiting on the print run, so the test thread stays free to poll the preview and
            ' close it.
            UI.Run(Sub() f.BeginInvoke(New MethodInvoker(AddressOf f._cmdGo_0.PerformClick)))
            Assert.True(UI.WaitFor(Function() preview.Visible AndAlso preview.txtPage.Text Like "#*/#*"))
            Dim page As String = UI.Run(Function() preview.txtPage.Text)
            ' The page text is read before closing, and the assertions run after closing, so a
            ' failed assertion does not leave the preview open.
            UI.Run(Sub() preview.btnClose.PerformClick())
            Assert.Equal("DM", deli.modCommon.strPrint)
            Assert.Equal("1/2", page)
            ' the last label drawn is the fourth customer's
            Assert.Equal(8104L, deli.modDB.CurrentID)
        Finally
            SaveSetting("Deli_taro", "PAPER", "TATE", tate)
        End Try
    End Sub

    <Fact>
    Public Sub SalesRankingWithTheMailingHistoryCheckListsTheCustomersNotMailedLately()
        Shop.Start()
        AddCustomers()
        ' 8103 has no mail address, so no mailing of this class reaches it
        Dim t = Format(Today.AddDays(-5).AddHours(12), "yyyy/MM/dd HH:mm:ss")
        ' One sale, SKey 81, for customer 8103. The item fields Goods, Num, Money and MenuSub each
        ' hold a single entry after a leading tab.
        Shop.Exec("insert into Sales (Day,SKey,ID,ComeTime,Goods,Num,Money,MenuSub,DeliEndTime,Status,Wari,WariPo) values ('" &
                  Format(Today.AddDays(-5), "yyyyMMdd") & "',81,8103,'" & t & "','" & vbTab & "天丼','" & vbTab & "1','" & vbTab & "800','" & vbTab & "（なし）','" & t & "',0,0,0)")
        Dim f = Extract(False)
        UI.Run(Sub()
                   ' With the history and period conditions added on top of the attribute filter,
                   ' re-extracting narrows the four customers to 1, the only one the inserted
                   ' Sales row names.
                   f.chkRe.Checked = True
                   f._optRe_0.Checked = True
                   f.chkKikan.Checked = True
                   f._optKikan_5.Checked = True
                   f.cmdPic.PerformClick()
                   Assert.Equal("1", f.lblNum.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeletingTheSelectedMailingRemovesItAndItsCustomersOnly()
        Shop.Start()
        ' Each header is read back with max(DMID) right after its insert, so gone and kept are the
        ' IDs of the two new mailings.
        Shop.Exec("insert into DM (Moku,Date,Method,Jyo,Num,Ken,Hon) values ('案内','2020/01/10 10:00:00',0,'テスト削除',2,'','')")
        Dim gone As Integer = CInt(Shop.Scalar("select max(DMID) from DM"))
        Shop.Exec("insert into DM (Moku,Date,Method,Jyo,Num,Ken,Hon) values ('年賀状','2020/01/01 10:00:00',0,'テスト残す',1,'','')")
        Dim kept As Integer = CInt(Shop.Scalar("select max(DMID) from DM"))
        ' gone is linked to 8101 and 8102, and kept to 8101 only. Because 8101 is shared, the test
        ' can show that deleting gone removes its links and leaves kept's link to the same
        ' customer.
        Shop.Exec("insert into DM_Cust (DMID,ID) values (" & gone & ",8101)")
        Shop.Exec("insert into DM_Cust (DMID,ID) values (" & gone & ",8102)")
        Shop.Exec("insert into DM_Cust (DMID,ID) values (" & kept & ",8101)")

        ' Extract only opens frmDM here; the test then switches to tab 1, the history list, whose
        ' column 0 holds the DMID.
        Dim f = Extract(False)
        UI.Run(Sub()
                   f.sstRireki.SelectedIndex = 1
                   Dim row As Integer = RowOf(f.dgvRireki, gone)
                   ' Column 2 holds the mailing's Moku, which confirms the row found is gone's.
                   Assert.Equal("案内", CStr(f.dgvRireki(2, row).Value))
                   ' Setting CurrentCell selects the row the delete acts on, and the CellClick
                   ' raised next fills dgvID. A real mouse click would do both.
                   f.dgvRireki.CurrentCell = f.dgvRireki(1, row)
                   CellClick(f.dgvRireki, 1, row)
                   ' the mailing's customers are listed beside it
                   Assert.Equal({"08101", "08102"}, (From r As DataGridViewRow In f.dgvID.Rows Select CStr(r.Cells(0).Value)).ToArray())
                   Assert.True(f._cmdDel_0.Enabled)
                   ' The queued Yes answers the confirmation that the delete button asks for.
                   UI.Answers.Enqueue(DialogResult.Yes)
                   f._cmdDel_0.PerformClick()
                   Assert.Equal(-1, RowOf(f.dgvRireki, gone))
                   Assert.NotEqual(-1, RowOf(f.dgvRireki, kept))
               End Sub)
        ' The database is checked after the UI: gone's header and both of its DM_Cust links are
        ' removed, and kept's single link stays.
        Assert.Equal(0, CInt(Shop.Scalar("select count(*) from DM where DMID = " & gone)))
        Assert.Equal(0, CInt(Shop.Scalar("select count(*) from DM_Cust where DMID = " & gone)))
        Assert.Equal(1, CInt(Shop.Scalar("select count(*) from DM_Cust where DMID = " & kept)))
    End Sub

    <Fact>
    Public Sub MailingReachesEachExtractedCustomerAndTheShopThroughTheSmtpServer()
        Shop.Start()
        AddCustomers()
        ' A fresh directory for each run, so message files from an earlier run are not counted.
        Dim inbox As String = Path.Combine(Path.GetTempPath(), "dm_inbox_" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(inbox)
        Dim server As Process = StartSmtp(inbox)
        Dim shopMail As String = deli.modDB.ShopData.Mail
        Try
            ' With a shop address set, the shop receives a copy as well, making 3 mails from 2
            ' customers.
            UI.Run(Sub() deli.modDB.ShopData.Mail = "shop@example.jp")
            Dim f = Extract(True)
            UI.Run(Sub()
                       Assert.Equal("2", f.lblNum.Text)
                       Assert.True(f.cmdMail.Enabled)
                   End Sub)
            ' 送信設定 on the mail screen: the local SMTP server, no authentication
            UI.WhenShown(Of deli.frmDMSMTP)(Sub(s)
                                                s.txtSMTP.Text = "127.0.0.1"
                                                s.txtPort.Text = CStr(SMTP_PORT)
                                                s.txtPass.Text = "mailpass"
                                                s._cmdOk_0.PerformClick()
                                            End Sub)
            ' Xvfb has no window manager to activate the history dialog, so its Activated (which
            ' turns mail mode on) is raised as activation raises it
            UI.WhenShown(Of deli.frmDMRireki)(Sub(r)
                                                  ' OnActivated is protected, so it is reached by
                                                  ' reflection on Form. Calling it runs the Activated
                                                  ' handlers before cmdGo is pressed.
                                                  GetType(Form).GetMethod("OnActivated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(r, New Object() {EventArgs.Empty})
                                                  r.cmdGo.PerformClick()
                                              End Sub)
            UI.WhenShown(Of deli.frmDMMail)(Sub(m)
                                                m.cmdSMTP.PerformClick()
                                                m.txtKen.Text = "秋の感謝セール"
                                                m.txtHon.Text = "いつもありがとうございます。" & vbCrLf & "全品10%引き"
                                                ' send (OK), then record the mailing in the DM history (Yes)
                                                UI.Answers.Enqueue(DialogResult.OK)
                                                UI.Answers.Enqueue(DialogResult.Yes)
                                                m.cmdGo.PerformClick()
                                            End Sub)
            ' Cleared so the Contains check sees only the messages from this send.
            UI.Messages.Clear()
            UI.Run(Sub() f.cmdMail.PerformClick())
            Assert.Contains(UI.Messages, Function(s) s.StartsWith("3通のメール送信が完了しました。"))
            ' the password is not stored as typed, and the mail screen reads it back
            Assert.DoesNotContain("mailpass", GetSetting("Deli_taro", "SMTP", "PASS", "mailpass"))
            Assert.Equal("mailpass", UI.Run(Function() deli.frmDMSMTP.StoredPass()))
            ' The server writes each message as .tmp and then renames it to .txt, so every .txt
            ' counted here is complete.
            Assert.True(UI.WaitFor(Function() Directory.GetFiles(inbox, "*.txt").Length >= 3, 10))
            ' CRLF is turned into LF before splitting. At most 3 parts are kept: the recipients,
            ' the subject, and the body, which can itself hold line breaks.
            Dim mails = (From p In Directory.GetFiles(inbox, "*.txt") Select File.ReadAllText(p).Replace(vbCrLf, vbLf).Split({vbLf}, 3, StringSplitOptions.None)).ToList()
            ' Sorting makes the check independent of arrival order; each file lists a single
            ' recipient.
            Assert.Equal({"hana@example.jp", "shop@example.jp", "taro@example.jp"}, (From m In mails Order By m(0) Select m(0)).ToArray())
            For Each m In mails
                Assert.Equal("秋の感謝セール", m(1))
                ' TrimEnd drops the trailing line feed that the decoded body ends with.
                Assert.Equal("いつもありがとうございます。" & vbLf & "全品10%引き", m(2).TrimEnd(vbLf.ToCharArray()))
            Next
            ' the mailing is in the history as an e-mail DM to the two customers
            Dim dmid As Integer = CInt(Shop.Scalar("select max(DMID) from DM"))
            Assert.Equal("秋の感謝セール", CStr(Shop.Scalar("select Ken from DM where DMID = " & dmid)))
            Assert.Equal(1, CInt(Shop.Scalar("select Method from DM where DMID = " & dmid)))
            Assert.Equal(2, CInt(Shop.Scalar("select count(*) from DM_Cust where DMID = " & dmid)))
        Finally
            UI.Run(Sub() deli.modDB.ShopData.Mail = shopMail)
            ' Stops the Python server; the inbox directory is left in the temp folder.
            server.Kill()
        End Try
    End Sub

    <Fact>
    Public Sub MailWithoutSubjectIsRefusedAndNothingIsQueued()
        Shop.Start()
        AddCustomers()
        Dim f = Extract(True)
        ' The mail queue path, built from pstrDataPath with backslashes turned into slashes.
        Dim que As String = CStr(deli.modCommon.pstrDataPath).Replace("\", "/") & "/data/mailque"
        UI.WhenShown(Of deli.frmDMMail)(Sub(m)
                                            ' With an empty subject, cmdGo is refused and the
                                            ' screen stays open, so cmdCancel closes it.
                                            m.txtKen.Text = ""
                                            m.txtHon.Text = "本文だけ"
                                            m.cmdGo.PerformClick()
                                            m.cmdCancel.PerformClick()
                                        End Sub)
        UI.Messages.Clear()
        UI.Run(Sub() f.cmdMail.PerformClick())
        ' The subject prompt must be the only message, with no send or failure report.
        Assert.Equal({"件名を入力して下さい。"}, UI.Messages.ToArray())
        ' The check passes whether the queue directory was never created or is empty.
        Assert.True(Not Directory.Exists(que) OrElse Directory.GetFiles(que).Length = 0)
    End Sub

    <Fact>
    Public Sub MailThatCannotReachTheServerIsReportedAndNotLeftQueued()
        Shop.Start()
        AddCustomers()
        Dim f = Extract(True)
        Dim que As String = CStr(deli.modCommon.pstrDataPath).Replace("\", "/") & "/data/mailque"
        Dim shopMail As String = deli.modDB.ShopData.Mail
        ' nothing listens on this port
        SaveSetting("Deli_taro", "SMTP", "SERVER", "127.0.0.1")
        SaveSetting("Deli_taro", "SMTP", "PORT", CStr(SMTP_PORT + 1))
        Try
            UI.Run(Sub() deli.modDB.ShopData.Mail = "shop@example.jp")
            UI.WhenShown(Of deli.frmDMMail)(Sub(m)
                                                m.txtKen.Text = "届かない"
                                                m.txtHon.Text = "本文"
                                                ' The send attempt fails, and cmdCancel then closes
                                                ' the mail screen.
                                                m.cmdGo.PerformClick()
                                                m.cmdCancel.PerformClick()
                                            End Sub)
            UI.Messages.Clear()
            UI.Run(Sub() f.cmdMail.PerformClick())
            ' The failure report is the last message, with -1 after ERROR:.
            Assert.Equal("DMメール送信に失敗しました。" & vbNewLine & "ERROR:-1", UI.Messages.Last())
            ' the queue is emptied, so a later mailing does not send these again
            Assert.Empty(Directory.GetFiles(que))
        Finally
            UI.Run(Sub() deli.modDB.ShopData.Mail = shopMail)
        End Try
    End Sub

    ''' <summary>
    ''' Compares column 0, as text, with the DMID and returns that row's index, or -1 if no row
    ''' matches. The tests use it both to find a mailing and to prove one is gone.
    ''' </summary>
    Private Shared Function RowOf(ByVal dgv As DataGridView, ByVal dmid As Integer) As Integer
        For Each r As DataGridViewRow In dgv.Rows
            If CStr(r.Cells(0).Value) = CStr(dmid) Then Return r.Index
        Next
        Return -1
    End Function

    ''' <summary>Raises CellClick as a mouse click on the cell does.</summary>
    Private Shared Sub CellClick(ByVal dgv As DataGridView, ByVal col As Integer, ByVal row As Integer)
        ' OnCellClick is protected, so reflection raises the grid's CellClick handlers without
        ' mouse input.
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance) _
            .Invoke(dgv, New Object() {New DataGridViewCellEventArgs(col, row)})
    End Sub

    ''' <summary>
    ''' Debian's aiosmtpd on 127.0.0.1, saving each message it receives as a text file: the
    ''' recipients, the decoded subject and the decoded body, one to a line.
    ''' </summary>
    Private Shared Function StartSmtp(ByVal inbox As String) As Process
        ' The Python script saves each message's recipients joined by commas, then the subject,
        ' then the body content. It writes to .tmp and renames to .txt, naming the file by
        ' monotonic nanoseconds.
        Dim script As String = String.Join(vbLf, {
            "import sys, os, time, email, email.policy",
            "from aiosmtpd.controller import Controller",
            "class H:",
            "    async def handle_DATA(self, server, session, envelope):",
            "        m = email.message_from_bytes(envelope.content, policy=email.policy.default)",
            "        t = ','.join(envelope.rcpt_tos) + '\n' + str(m['subject']) + '\n' + m.get_body().get_content()",
            "        p = os.path.join(sys.argv[1], '%d' % time.monotonic_ns())",
            "        open(p + '.tmp', 'w', encoding='utf-8').write(t)",
            "        os.rename(p + '.tmp', p + '.txt')",
            "        return '250 OK'",
            "Controller(H(), hostname='127.0.0.1', port=int(sys.argv[2])).start()",
            "while True: time.sleep(1)"})
        ' The script sits in the inbox too, but the *.txt searches skip it.
        Dim file As String = Path.Combine(inbox, "smtpd.py")
        IO.File.WriteAllText(file, script)
        ' The script receives the inbox and the port as argv[1] and argv[2], each path quoted in
        ' case it contains spaces.
        Dim p = Process.Start(New ProcessStartInfo("/usr/bin/python3", """" & file & """ """ & inbox & """ " & SMTP_PORT) With {.UseShellExecute = False})
        ' Tries to connect up to 100 times, 100 ms apart, until the server accepts. The process is
        ' returned either way.
        For i As Integer = 1 To 100
            Try
                Using c As New TcpClient("127.0.0.1", SMTP_PORT)
                End Using
                Exit For
            Catch ex As SocketException
                Threading.Thread.Sleep(100)
            End Try
        Next
        Return p
    End Function
End Class
