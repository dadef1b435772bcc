Imports System.IO
Imports System.Drawing

''' <summary>
''' Printing: the slips and reports drawn by the tukPrint layout routines through frmPreview (its
''' preview and the system printer, here CUPS with the cups-pdf queue made default, so a printed
''' job leaves a PDF), and the receipt printer (frmPrinterR into the POS stand-in's file).
''' </summary>
Public Class PrintTests

    ''' <summary>A two-item order of 2024/05/01 (唐揚げ弁当 2 x 500, 幕の内弁当（大盛） 1 x 800), loaded as the program loads one.</summary>
    Private Shared Sub Order(ByVal key As Integer, Optional ByVal wari As Integer = 0, Optional ByVal wariPo As Integer = 0)
        Shop.Exec("delete from Sales where Day = '20240501' and SKey = " & key)
        Shop.Exec("insert into Sales (Day,SKey,ID,ComeTime,Goods,Num,Money,MenuSub,Sitei,Wari,WariPo,YoTime,DeliEndTime,Tel,Kake) values ('20240501'," & key &
                  ",0,'2024/05/01 11:30:00','" & vbTab & "唐揚げ弁当" & vbTab & "幕の内弁当','" & vbTab & "2" & vbTab & "1','" & vbTab & "500" & vbTab & "800','" &
                  vbTab & "（なし）" & vbTab & "大盛','（なし）'," & wari & "," & wariPo & ",'2024/05/01 12:00:00','2024/05/01 12:10:00','03-1234-5678',0)")
        UI.Run(Sub()
                   deli.modDB.SalesData.GetData("20240501", key)
                   deli.modDB.CustomerData.GetData(0)
               End Sub)
    End Sub

    ''' <summary>Where cups-pdf leaves this user's jobs (its Out ${HOME}/PDF: the home in passwd).</summary>
    Private Shared Function PdfDir() As String
        Dim p = Process.Start(New ProcessStartInfo("sh", "-c ""getent passwd $(id -un) | cut -d: -f6""") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim home = p.StandardOutput.ReadToEnd().Trim()
        p.WaitForExit()
        Return Path.Combine(home, "PDF")
    End Function

    Private Shared Function Pdfs() As String()
        Return If(Directory.Exists(PdfDir()), Directory.GetFiles(PdfDir(), "*.pdf"), New String() {})
    End Function

    ''' <summary>The text of the PDF that the next print job leaves (pdftotext).</summary>
    Private Shared Function NextPdfText(ByVal before As String()) As String
        Dim file As String = Nothing
        Assert.True(SpinWait(Function()
                                 file = Pdfs().Except(before).FirstOrDefault()
                                 Return file IsNot Nothing AndAlso New FileInfo(file).Length > 0
                             End Function), "no PDF in " & PdfDir())
        Threading.Thread.Sleep(500)
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & file & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return text
    End Function

    ''' <summary>pdfinfo of the PDF that the last print job left.</summary>
    Private Shared Function PdfInfo(ByVal before As String()) As String
        Dim p = Process.Start(New ProcessStartInfo("pdfinfo", """" & Pdfs().Except(before).First() & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim text = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return text
    End Function

    Private Shared Function SpinWait(ByVal cond As Func(Of Boolean)) As Boolean
        For i = 1 To 300
            If cond() Then Return True
            Threading.Thread.Sleep(100)
        Next
        Return False
    End Function

    Private Shared Sub WithSetting(ByVal section As String, ByVal key As String, ByVal value As String, ByVal action As Action)
        Dim old = GetSetting("Deli_taro", section, key, vbNullChar)
        SaveSetting("Deli_taro", section, key, value)
        Try
            action()
        Finally
            If old = vbNullChar Then DeleteSetting("Deli_taro", section, key) Else SaveSetting("Deli_taro", section, key, old)
        End Try
    End Sub

    <Fact>
    Public Sub DeliveryNotePrintsBothItemsTheTotalAndTheChange()
        Shop.Start()
        Order(901)
        Dim before = Pdfs()
        ' the automatic print after an order (SET/PRINT 1: no print dialog), as frmOrder runs it,
        ' after A4 landscape was chosen in the print dialog for another list
        WithSetting("PRINTER", "Landscape", "True",
                    Sub() WithSetting("SET", "PRINT", "1",
                                      Sub() UI.Run(Sub()
                                                       deli.modCommon.strPrint = "Nohin"
                                                       deli.My.MyProject.Forms.frmPreview.frmPreview_Load(Nothing, EventArgs.Empty)
                                                       deli.My.MyProject.Forms.frmPreview.GoPrint(False)
                                                       deli.My.MyProject.Forms.frmPreview.Close()
                                                   End Sub)))
        Dim text = NextPdfText(before)
        Assert.Contains("Page size:       419 x 595 pts", PdfInfo(before))   ' A5 portrait, as the slip is laid out
        Assert.Contains("納品書", text)
        Assert.Contains("唐揚げ弁当", text)
        Assert.Contains("幕の内弁当（大盛）", text)
        Assert.Matches("1,800-", text)               ' 領収証 amount: 2 x 500 + 800
        Assert.Matches("1万\s*[:：]\s*.8,200", text)   ' change from a 10,000 note
    End Sub
    <Fact>
    Public Sub FiveInchNotePreviewsOneSlipPerSetNumberOfRows()
        Shop.Start()
        ' two items and two discounts are four rows: two slips of three rows
        Order(902, -100, -50)
        WithSetting("SET", "NOHIN_DOT_GYO", "3",
                    Sub()
                        UI.Run(Sub() deli.modCommon.strPrint = "Nohin4")
                        Dim preview = UI.Run(Function() deli.My.MyProject.Forms.frmPreview)
                        UI.Run(Sub() deli.My.MyProject.Forms.frmMDI.BeginInvoke(New MethodInvoker(Sub() preview.ShowDialog())))
                        Assert.True(UI.WaitFor(Function() preview.Visible AndAlso preview.txtPage.Text.Length > 1))
                        Assert.Equal("1/2", UI.Run(Function() preview.txtPage.Text))
                        Assert.Equal("[用紙サイズ：5インチ連続紙]", UI.Run(Function() preview.txtPaper.Text))
                        UI.Run(Sub() preview._cmdPage_3.PerformClick())
                        Assert.Equal("2/2", UI.Run(Function() preview.txtPage.Text))
                        Assert.False(UI.Run(Function() preview._cmdPage_3.Enabled))
                        UI.Run(Sub() preview.btnClose.PerformClick())
                    End Sub)
    End Sub

    <Fact>
    Public Sub ReceiptPrinterPrintsTheOrderIntoTheStandInsFile()
        Shop.Start()
        Order(903)
        Dim file = Path.Combine(Environment.GetEnvironmentVariable("POS_STANDIN_DIR"), "DeliPR.txt")
        Dim before = If(IO.File.Exists(file), IO.File.ReadAllText(file).Length, 0)
        Environment.SetEnvironmentVariable("POS_STANDIN_DEVICES", "DeliPR")
        Try
            WithSetting("RP", "NOHIN", "1",
                        Sub()
                            UI.WhenShown(Of deli.frmPrinterR)(Sub(f) f.cmdPrint.PerformClick())
                            UI.Run(Sub() deli.My.MyProject.Forms.frmPrinterR.ShowDialog())
                        End Sub)
        Finally
            Environment.SetEnvironmentVariable("POS_STANDIN_DEVICES", Nothing)
        End Try
        Dim text = IO.File.ReadAllText(file).Substring(before)
        Assert.Contains("唐揚げ弁当", text)
        Assert.Contains("幕の内弁当", text)
        Assert.Contains("1,800", text)
    End Sub
    <Fact>
    Public Sub ReceiptCopiesSetInSetteiHoldForEachReceipt()
        Shop.Start()
        Order(906)
        ' 詳細設定: the order slip (ご注文書) on the receipt printer, two copies
        UI.WhenShown(Of deli.frmSettei)(Sub(f)
                                            f._chkSyu_0.Checked = True
                                            f.udnCopy0.Value = 2
                                            f._cmdOk_0.PerformClick()
                                        End Sub)
        UI.Run(Sub() deli.My.MyProject.Forms.frmMDI.mnuSettei.PerformClick())
        Dim file = Path.Combine(Environment.GetEnvironmentVariable("POS_STANDIN_DIR"), "DeliPR.txt")
        Dim before = If(IO.File.Exists(file), IO.File.ReadAllText(file).Length, 0)
        Environment.SetEnvironmentVariable("POS_STANDIN_DEVICES", "DeliPR")
        Try
            ' the receipt window made anew, as the first receipt of a run makes it
            UI.Run(Sub() deli.My.MyProject.Forms.frmPrinterR = Nothing)
            For i = 1 To 2
                UI.WhenShown(Of deli.frmPrinterR)(Sub(f) f.cmdPrint.PerformClick())
                UI.Run(Sub() deli.My.MyProject.Forms.frmPrinterR.ShowDialog())
            Next
        Finally
            Environment.SetEnvironmentVariable("POS_STANDIN_DEVICES", Nothing)
        End Try
        Assert.Equal("2", GetSetting("Deli_taro", "RP", "COPY0", ""))
        ' two receipts of two copies each
        Assert.Equal(4, System.Text.RegularExpressions.Regex.Matches(IO.File.ReadAllText(file).Substring(before), "唐揚げ弁当").Count)
    End Sub

    <Fact>
    Public Sub SalesTotalsPagePrintsTheDaysSum()
        Shop.Start()
        Shop.Exec("delete from Sales where Day = '20240501'")
        Order(904)
        Order(905)
        UI.Run(Sub()
                   Dim v = deli.My.MyProject.Forms.frmSalesView
                   v.lblStart.Text = "2024/05/01" : v.lblEnd.Text = "2024/05/01"
                   v.lblStartT.Text = "000000" : v.lblEndT.Text = "235959"
               End Sub)
        Dim m = UI.Run(Function() deli.My.MyProject.Forms.frmSalesM)
        UI.Run(Sub() deli.My.MyProject.Forms.frmMDI.BeginInvoke(New MethodInvoker(Sub() m.ShowDialog())))
        Assert.True(UI.WaitFor(Function() m.Visible))
        Dim before = Pdfs()
        ' 印刷 opens the print dialog (strPrint "SK" always asks); its OK prints to the default printer
        UI.Run(Sub() m.BeginInvoke(New MethodInvoker(AddressOf m.btnPrint.PerformClick)))
        Dim dlg As Form = Nothing
        Assert.True(UI.WaitFor(Function()
                                   dlg = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.AcceptButton IsNot Nothing AndAlso f.GetType().Assembly Is GetType(Form).Assembly)
                                   Return dlg IsNot Nothing
                               End Function))
        UI.Run(Sub() dlg.AcceptButton.PerformClick())
        Dim text = NextPdfText(before)
        UI.Run(Sub() m.btnClose.PerformClick())
        Assert.Contains("売上集計 [ 2024/05/01 00:00 ～ 2024/05/01 23:59 ]", text)
        ' two orders of 1,800: 唐揚げ弁当 4 x 500 and 幕の内弁当 2 x 800
        Assert.Matches("合計\s+2件\s+6\s+\\3,600", text)
    End Sub
End Class
