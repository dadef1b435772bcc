' Previews and prints one of several slip layouts chosen by strPrint, drawing every page through
' the print document pd. Load restores the window size, chooses paper and orientation from
' strPrint, hooks pd_PrintPage and hands pd to the preview control. The preview then raises
' PrintPage once per page. pd_PrintPage draws page currentPage with the matching CardDrawDC_*
' routine, takes the total page count from its return value and decides whether more pages follow.
' GoPrint uses that total to bound the print dialog, applies printer settings saved under
' "Deli_taro" and prints through PrintDoc.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class frmPreview
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' 1-based number of the page the next PrintPage call draws; it goes back to 1 after the last
    ''' page of a run, so the next preview or print starts over.
    ''' </summary>
    Private currentPage As Short = 1 ' 現在の頁
    ''' <summary>
    ''' Set from the draw routine's return value on every PrintPage call; GoPrint uses it as the
    ''' dialog's maximum page and the page buttons use it as their upper bound.
    ''' </summary>
    Public shtTotalPage As Short ' 全頁数
    ''' <summary>
    ''' 1-based page shown in the preview (StartPage + 1); printing with the CurrentPage range
    ''' prints just this page.
    ''' </summary>
    Private shtViewPage As Short ' 表示中の頁

    Private _cmdPage As New List(Of Button)

    Private printFont As New System.Drawing.Font("Arial", 100, FontStyle.Bold)

    '==================================================================================================================
    Public Sub frmPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' The stored size comes back as a string, with the current size as the default; CInt
        ' throws if the stored value is not numeric.
        Width = CInt(GetSetting("Deli_taro", "WINDOW", "PREV_width", CStr(Width)))
        Height = CInt(GetSetting("Deli_taro", "WINDOW", "PREV_height", CStr(Height)))

        'ヘルプ
        Dim hp As New System.Windows.Forms.HelpProvider
        hp.HelpNamespace = HELP_FILE_NAME
        hp.SetHelpNavigator(Me, HelpNavigator.Topic)
        hp.SetShowHelp(Me, True)
        hp.SetHelpKeyword(Me, "310_40_nohin.htm")

        _cmdPage.Add(_cmdPage_1)
        _cmdPage.Add(_cmdPage_2)
        _cmdPage.Add(_cmdPage_3)
        _cmdPage.Add(_cmdPage_4)

        With cboZoom
            .Items.Clear()
            .Items.Add("200%")
            .Items.Add("150%")
            .Items.Add("100%")
            .Items.Add("75%")
            .Items.Add("50%")
            .Items.Add("25%")
            .Items.Add("適合")
            ' Index 2 is "100%"; the item order must match the cases in
            ' cboZoom_SelectedIndexChanged, which this assignment raises.
            .SelectedIndex = 2
        End With

        ' PaperSize widths and heights are in hundredths of an inch, so A4 827 × 1169 is 8.27 ×
        ' 11.69 in; pg is filled only for "Nohin4".
        Dim pg As New Printing.PaperSize
        Dim pg1 As New Printing.PaperSize
        Dim pg2 As New Printing.PaperSize
        Dim pg3 As New Printing.PaperSize

        With pg1
            .RawKind = Printing.PaperKind.A4
            .PaperName = "A4"
            .Width = 827 '7/100インチ
            .Height = 1169
        End With
        With pg2
            .RawKind = Printing.PaperKind.A5
            .PaperName = "A5"
            .Width = 583 '7/100インチ
            .Height = 827

        End With
        With pg3
            .RawKind = Printing.PaperKind.JapanesePostcard
            .PaperName = "はがき"
            .Width = 394
            .Height = 583
        End With
        ' Any strPrint not listed here, such as "DM", "SK" or "Kake", falls through to A4
        ' portrait; "Nohin3" also writes sales CSV each time Load runs.
        If strPrint = "Nohin" Or strPrint = "SS" Then
            pd.DefaultPageSettings.PaperSize = pg2
            pd.DefaultPageSettings.Landscape = False
            txtPaper.Text = "[用紙サイズ：Ａ５縦]"
        ElseIf strPrint = "Nohin2" Then
            pd.DefaultPageSettings.PaperSize = pg2
            pd.DefaultPageSettings.Landscape = True
            txtPaper.Text = "[用紙サイズ：Ａ５横]"
        ElseIf strPrint = "Nohin3" Then
            pd.DefaultPageSettings.PaperSize = pg1
            pd.DefaultPageSettings.Landscape = True
            txtPaper.Text = "[用紙サイズ：Ａ４横]"
            putSalesCSV(pshtCMZ)
        ElseIf strPrint = "Nohin4" Then
            With pg
                .PaperName = "5インチ連続紙"
                ' 433 × 598 hundredths of an inch is 4.33 × 5.98 in; RawKind is left unset for
                ' this size.
                .Width = 433
                .Height = 598
            End With
            pd.DefaultPageSettings.PaperSize = pg
            pd.DefaultPageSettings.Landscape = False
            txtPaper.Text = "[用紙サイズ：5インチ連続紙]"
        ElseIf strPrint = "Letter" Then
            pd.DefaultPageSettings.PaperSize = pg3
            pd.DefaultPageSettings.Landscape = False
            txtPaper.Text = "[用紙サイズ：はがき縦]"
        Else
            pd.DefaultPageSettings.PaperSize = pg1
            pd.DefaultPageSettings.Landscape = False
            txtPaper.Text = "[用紙サイズ：Ａ４縦]"
        End If


        ' ページ印刷イベントハンドラを追加します。Load is also called explicitly on the same
        ' instance, so the handler is taken off first to stay attached once.
        RemoveHandler pd.PrintPage, AddressOf pd_PrintPage
        AddHandler pd.PrintPage, AddressOf pd_PrintPage

        ' プリント ドキュメントを PrintPreviewControl にセットします。
        PrintPreviewControl1.Document = pd
    End Sub

    ''' <summary>
    ''' Handles one page per call for both the preview and the printer: sets the start page at the
    ''' beginning of a run, draws the page, sets HasMorePages and refreshes the page buttons and
    ''' counter.
    ''' </summary>
    Private Sub pd_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim shtMaxPage As Short
        Dim lonGraphicWidth As Integer
        Dim lonGraphicHeight As Integer

        ' 現在のページ
        If currentPage = 1 Then
            ' This runs only at the start of a run, because currentPage is reset to 1 when a run
            ' ends. For CurrentPage the run starts at the viewed page, for SomePages at the
            ' dialog's FromPage, and for all pages it stays at 1.
            If e.PageSettings.PrinterSettings.PrintRange = Printing.PrintRange.CurrentPage Then
                ' 現在のページのみを印刷
                currentPage = shtViewPage
            ElseIf e.PageSettings.PrinterSettings.PrintRange = Printing.PrintRange.SomePages Then
                currentPage = PrintDialog1.PrinterSettings.FromPage
            End If

        End If

        ' 印刷するためのグラフィックオブジェクトを取得します。
        Dim g As System.Drawing.Graphics = e.Graphics
        ' All drawing below is in millimetres, which is why the margins are converted from
        ' hundredths of an inch.
        g.PageUnit = System.Drawing.GraphicsUnit.Millimeter


        ' Stored offset plus the printer's hard margin converted to millimetres (×0.254); with
        ' Option Strict Off the string setting is added as a number. Example: NOHIN_LEFT "2" and
        ' HardMarginX 25 give 2 + 6.35 = 8.35 mm.
        sngLeftMargin = GetSetting("Deli_taro", "SET", "NOHIN_LEFT", "0") + pd.DefaultPageSettings.HardMarginX * 0.254F '印刷補正
        sngTopMargin = GetSetting("Deli_taro", "SET", "NOHIN_UP", "0") + pd.DefaultPageSettings.HardMarginY * 0.254F   '印刷補正
        lonGraphicWidth = CInt(0.254F * pd.DefaultPageSettings.HardMarginX)
        lonGraphicHeight = CInt(0.254F * pd.DefaultPageSettings.HardMarginY)
        ' Mono's printer page places text in points (tukPrint.DrawStr); the preview's page in pixels.
        If Not pd.PrintController.IsPreview And Type.GetType("Mono.Runtime") IsNot Nothing Then sngTextDpi = 72


        ' Each routine draws page currentPage onto e.Graphics and returns the slip's total page
        ' count; a strPrint with no branch draws nothing and keeps the previous total.
        If strPrint = "Nohin" Then
            shtTotalPage = CardDrawDC_Nohin_A5(e.Graphics, currentPage)
        ElseIf strPrint = "Nohin2" Then
            shtTotalPage = CardDrawDC_Nohin_A5_3(e.Graphics, currentPage)
        ElseIf strPrint = "Nohin3" Then
            shtTotalPage = CardDrawDC_Nohin_A4_3(e.Graphics, currentPage)
        ElseIf strPrint = "Nohin4" Then
            shtTotalPage = CardDrawDC_Nohin_DOT(e.Graphics, currentPage)
        ElseIf strPrint = "DM" Then
            shtTotalPage = CardDrawDC_DM(e.Graphics, currentPage)
        ElseIf strPrint = "SK" Then
            shtTotalPage = CardDrawDC_SK(e.Graphics, currentPage)
        ElseIf strPrint = "SKY" Then
            shtTotalPage = CardDrawDC_SKY(e.Graphics, currentPage)
        ElseIf strPrint = "SS" Then
            shtTotalPage = CardDrawDC_SS(e.Graphics, currentPage)
        ElseIf strPrint = "Letter" Then
            shtTotalPage = CardDrawDC_Letter(e.Graphics, currentPage)
        ElseIf strPrint = "InOut" Then
            shtTotalPage = CardDrawDC_InOut(e.Graphics, currentPage)
        ElseIf strPrint = "Kake" Then
            shtTotalPage = CardDrawDC_Kake(e.Graphics, currentPage)
        ElseIf strPrint = "OKE_LIST" Then
            shtTotalPage = CardDrawDC_OKE_LIST(e.Graphics, currentPage)
        ElseIf strPrint = "KakeTotal" Then
            shtTotalPage = CardDrawDC_KakeTotal(e.Graphics, currentPage)
        End If

        ' Reset after drawing so that the 72 set above for Mono printing affects only this page's
        ' drawing.
        sngTextDpi = 0

        ' Last page of this run. Example: 5 pages with SomePages 2–3 gives a first call that draws
        ' page 2, where 2 < 3 so more pages follow and currentPage becomes 3; the second call
        ' draws 3, where 3 >= 3 ends the run and resets to 1.
        If e.PageSettings.PrinterSettings.PrintRange = Printing.PrintRange.CurrentPage Then
            ' 現在のページのみを印刷
            shtMaxPage = shtViewPage
        ElseIf e.PageSettings.PrinterSettings.PrintRange = Printing.PrintRange.SomePages Then
            shtMaxPage = PrintDialog1.PrinterSettings.ToPage
        Else
            shtMaxPage = shtTotalPage
        End If

        ' Using >= also ends the run when the last page is below the starting page, for instance
        ' when the total is 0.
        If currentPage >= shtMaxPage Then
            ' 最終ページに到達した場合は現在のページ番号を最初に戻し、
            ' PrintPageEventArgsに最終ページであることを設定する
            currentPage = 1
            e.HasMorePages = False
        Else
            '最終ページではない場合
            ' 次ページの印刷に備えて現在のページ番号をインクリメントし、
            ' PrintPageEventArgsに次ページの存在を設定する
            e.HasMorePages = True
            currentPage += 1
        End If

        g = Nothing

        ' Same rules as PrintPreviewControl1_StartPageChanged, so change both together. First/back
        ' are enabled off page 1; forward/last while StartPage + 1 < total. For example, 3 pages
        ' with StartPage 2 disables forward and last.
        If shtTotalPage > 1 And PrintPreviewControl1.StartPage > 0 Then
            _cmdPage_1.Enabled = True
            _cmdPage_2.Enabled = True
        Else
            _cmdPage_1.Enabled = False
            _cmdPage_2.Enabled = False
        End If
        If shtTotalPage > 1 And PrintPreviewControl1.StartPage + 1 < shtTotalPage Then
            _cmdPage_3.Enabled = True
            _cmdPage_4.Enabled = True
        Else
            _cmdPage_3.Enabled = False
            _cmdPage_4.Enabled = False
        End If
        shtViewPage = PrintPreviewControl1.StartPage + 1
        txtPage.Text = shtViewPage & "/" & shtTotalPage
    End Sub

    '===================================================================================================
    Private Sub cboZoom_SelectedIndexChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles cboZoom.SelectedIndexChanged

        ' Cases follow the item order added in Load. Setting Zoom turns AutoZoom off, so only case
        ' 6 ("適合") fits the page to the control.
        Select Case cboZoom.SelectedIndex
            Case 0
                PrintPreviewControl1.Zoom = 2#
            Case 1
                PrintPreviewControl1.Zoom = 1.5
            Case 2
                PrintPreviewControl1.Zoom = 1#
            Case 3
                PrintPreviewControl1.Zoom = 0.75
            Case 4
                PrintPreviewControl1.Zoom = 0.5
            Case 5
                PrintPreviewControl1.Zoom = 0.25
            Case 6
                PrintPreviewControl1.AutoZoom = True
            Case Else
        End Select
    End Sub

    Private Sub _cmdPage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles _cmdPage_3.Click, _cmdPage_4.Click, _cmdPage_2.Click, _cmdPage_1.Click

        ' The button's Tag selects the action: 1 first, 2 back, 3 forward, 4 last. CShort throws
        ' if a Tag is not numeric. Changing StartPage raises StartPageChanged, which refreshes the
        ' buttons and counter.
        Dim Index As Short = CShort(CType(eventSender, Button).Tag)

        Select Case Index
            Case 1
                PrintPreviewControl1.StartPage = 0
            Case 2
                PrintPreviewControl1.StartPage -= 1
            Case 3
                PrintPreviewControl1.StartPage += 1
            Case 4
                ' StartPage is zero-based, so the last page of 5 is index 4.
                PrintPreviewControl1.StartPage = shtTotalPage - 1
            Case Else

        End Select
    End Sub

    Private Sub pd_BeginPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs)
    End Sub

    ''' <summary>
    ''' A left click zooms in one step (a lower index is larger) and stops at 200%. A right click
    ''' zooms out only up to index 4 (50%), so 25% and "適合" can be chosen only in the combo box. A
    ''' left click from "適合" goes to 25%.
    ''' </summary>
    Private Sub PrintPreviewControl1_MouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles PrintPreviewControl1.MouseClick
        If e.Button = Windows.Forms.MouseButtons.Left Then
            If cboZoom.SelectedIndex <> 0 Then
                cboZoom.SelectedIndex = cboZoom.SelectedIndex - 1
            End If
        ElseIf e.Button = Windows.Forms.MouseButtons.Right Then
            If cboZoom.SelectedIndex < 4 Then
                cboZoom.SelectedIndex = cboZoom.SelectedIndex + 1
            End If
        End If
    End Sub

    Private Sub pd_EndPrint(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles pd.EndPrint

    End Sub

    ''' <summary>
    ''' Keeps the counter and the page buttons in step when the preview page changes; the rules
    ''' match the end of pd_PrintPage.
    ''' </summary>
    Private Sub PrintPreviewControl1_StartPageChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrintPreviewControl1.StartPageChanged
        shtViewPage = PrintPreviewControl1.StartPage + 1
        txtPage.Text = shtViewPage & "/" & shtTotalPage
        If shtTotalPage > 1 And PrintPreviewControl1.StartPage > 0 Then
            _cmdPage_1.Enabled = True
            _cmdPage_2.Enabled = True
        Else
            _cmdPage_1.Enabled = False
            _cmdPage_2.Enabled = False
        End If
        If shtTotalPage > 1 And PrintPreviewControl1.StartPage + 1 < shtTotalPage Then
            _cmdPage_3.Enabled = True
            _cmdPage_4.Enabled = True
        Else
            _cmdPage_3.Enabled = False
            _cmdPage_4.Enabled = False
        End If
    End Sub

    Private Sub btnPrint_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) _
        Handles btnPrint.Click

        ' True lets the dialog offer the page range and the current page.
        GoPrint(True)
    End Sub

    Private Sub btnClose_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub


    ''' <summary>
    ''' The page range is bounded by shtTotalPage, the count from the last PrintPage run, so a
    ''' preview must have rendered first for the range to be right. False hides the range choices.
    ''' </summary>
    Public Sub GoPrint(ByVal pblnPreView As Boolean)
        If pblnPreView Then
            PrintDialog1.AllowSomePages = True
            PrintDialog1.AllowCurrentPage = True
            PrintDialog1.PrinterSettings.MinimumPage = 1
            PrintDialog1.PrinterSettings.MaximumPage = shtTotalPage
            PrintDialog1.PrinterSettings.FromPage = PrintDialog1.PrinterSettings.MinimumPage
            PrintDialog1.PrinterSettings.ToPage = PrintDialog1.PrinterSettings.MaximumPage
        Else
            PrintDialog1.AllowSomePages = False
            PrintDialog1.AllowCurrentPage = False
        End If

        Dim intPaperSize As New Printing.PaperSize

        ' The dialog is skipped only when setting PRINT is not "0" and the slip type starts with
        ' "Nohin". Those slips print at once with the stored printer, and with the stored paper
        ' and orientation only when they were chosen for the same slip type.
        If GetSetting("Deli_taro", "SET", "PRINT", "0") = "0" Or VB.Left(strPrint, 5) <> "Nohin" Then

            ' With Option Strict Off, Nothing compares equal to "", so an empty stored value
            ' counts as missing.
            If GetSetting("Deli_taro", "PRINTER", "Name", Nothing) <> Nothing Then
                PrintDialog1.PrinterSettings.PrinterName = (GetSetting("Deli_taro", "PRINTER", "Name", Nothing))
            End If
            If GetSetting("Deli_taro", "PRINTER", "PaperSize", Nothing) <> Nothing Then
                ' The stored value is a PaperKind number: 9 is A4, 11 is A5 and 43 is Japanese
                ' postcard. Any other kind, such as 0 saved for the custom "Nohin4" size, keeps
                ' the paper chosen in Load.
                Select Case GetSetting("Deli_taro", "PRINTER", "PaperSize", Nothing)
                    Case 9
                        With intPaperSize
                            .RawKind = Printing.PaperKind.A4
                            .PaperName = "A4"
                            .Width = 827 '7/100インチ
                            .Height = 1169
                        End With
                        pd.DefaultPageSettings.PaperSize = intPaperSize

                    Case 11
                        With intPaperSize
                            .RawKind = Printing.PaperKind.A5
                            .PaperName = "A5"
                            .Width = 583 '7/100インチ
                            .Height = 827
                        End With
                        pd.DefaultPageSettings.PaperSize = intPaperSize
                    Case 43
                        With intPaperSize
                            .RawKind = Printing.PaperKind.JapanesePostcard
                            .PaperName = "はがき"
                            .Width = 394
                            .Height = 583
                        End With
                        pd.DefaultPageSettings.PaperSize = intPaperSize
                    Case Else
                End Select
            End If
            If GetSetting("Deli_taro", "PRINTER", "Landscape", Nothing) <> Nothing Then
                ' The setting holds "True" or "False" as saved from a Boolean and is converted
                ' back implicitly.
                pd.DefaultPageSettings.Landscape = GetSetting("Deli_taro", "PRINTER", "Landscape", "")
            End If

            ' Settings are saved and the document printed only on OK; cancelling changes nothing.
            ' Each save has its own Try, so one failure does not stop the rest.
            If PrintDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then

                Try
                    SaveSetting("Deli_taro", "PRINTER", "Name", PrintDialog1.PrinterSettings.PrinterName)
                Catch ex As Exception
                End Try
                Try
                    ' Saves the numeric PaperKind, which the Select Case above reads back on the
                    ' next print.
                    SaveSetting("Deli_taro", "PRINTER", "PaperSize", pd.DefaultPageSettings.PaperSize.Kind)
                Catch ex As Exception
                End Try

                Try
                    SaveSetting("Deli_taro", "PRINTER", "Landscape", pd.DefaultPageSettings.Landscape)
                    ' The slip type the paper and orientation were chosen for; a slip printed
                    ' without the dialog takes them only when it is the same type.
                    SaveSetting("Deli_taro", "PRINTER", "Slip", strPrint)
                Catch ex As Exception
                End Try

                PrintDoc()
            End If
        Else
            ' Direct path: the stored printer is used without the dialog, and a failure to set it
            ' is ignored so the current printer stays.
            If GetSetting("Deli_taro", "PRINTER", "Name", Nothing) <> Nothing Then
                Try
                    PrintDialog1.PrinterSettings.PrinterName = (GetSetting("Deli_taro", "PRINTER", "Name", Nothing))
                Catch ex As Exception
                End Try

            End If

            ' Stored paper applies only when it was saved for this same strPrint; otherwise Load's
            ' paper stays.
            If GetSetting("Deli_taro", "PRINTER", "PaperSize", Nothing) <> Nothing And GetSetting("Deli_taro", "PRINTER", "Slip", "") = strPrint Then

                Select Case GetSetting("Deli_taro", "PRINTER", "PaperSize", Nothing)
                    Case 9
                        With intPaperSize
                            .RawKind = Printing.PaperKind.A4
                            .PaperName = "A4"
                            .Width = 827 '7/100インチ
                            .Height = 1169
                        End With
                        pd.DefaultPageSettings.PaperSize = intPaperSize

                    Case 11
                        With intPaperSize
                            .RawKind = Printing.PaperKind.A5
                            .PaperName = "A5"
                            .Width = 583 '7/100インチ
                            .Height = 827
                        End With
                        pd.DefaultPageSettings.PaperSize = intPaperSize
                    Case 43
                        With intPaperSize
                            .RawKind = Printing.PaperKind.JapanesePostcard
                            .PaperName = "はがき"
                            .Width = 394
                            .Height = 583
                        End With
                        pd.DefaultPageSettings.PaperSize = intPaperSize
                    Case Else
                End Select
            End If
            If GetSetting("Deli_taro", "PRINTER", "Landscape", Nothing) <> Nothing And GetSetting("Deli_taro", "PRINTER", "Slip", "") = strPrint Then
                pd.DefaultPageSettings.Landscape = GetSetting("Deli_taro", "PRINTER", "Landscape", "")
            End If
            PrintDoc()
        End If
    End Sub
    ''' <summary>
    ''' pd.Print to the printer. Mono's PrintPreviewControl leaves its preview controller on pd, so
    ''' the standard one is set first. Without a printer the user gets a message instead.
    ''' </summary>
    Private Sub PrintDoc()
        pd.PrintController = New Printing.StandardPrintController
        Try
            pd.Print()
        Catch ex As Printing.InvalidPrinterException
            ' Only InvalidPrinterException is caught here; other exceptions from Print propagate
            ' to the caller.
            MsgBox("プリンタへの出力に失敗しました。" & vbNewLine & ex.Message, MsgBoxStyle.Exclamation + MsgBoxStyle.OKOnly, Nothing)
        End Try
    End Sub
    Private Sub frmPreview_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        ' Saves the size that Load restores the next time the form opens.
        SaveSetting("Deli_taro", "WINDOW", "PREV_width", CStr(Width))
        SaveSetting("Deli_taro", "WINDOW", "PREV_height", CStr(Height))

        Me.Dispose()
    End Sub
    Private Sub frmPreview_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Try
            ' The preview fills the client area above Panel1 with a 3-pixel margin; any exception
            ' is ignored and leaves the previous size.
            PrintPreviewControl1.Width = ClientSize.Width - 3
            PrintPreviewControl1.Height = ClientSize.Height - Panel1.Height - 3
        Catch ex As Exception

        End Try

    End Sub

    
End Class
