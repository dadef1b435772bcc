' Draws one of four customer breakdowns into the chart chCust, picked in cboSyu: share by
' postal-code area, by usage motive, by order count, or a column chart of rank counts across six
' monthly columns. The Go click runs a grouped query over Cust through the shared sqlCom and pRS,
' folds the counts into 1-based arrays, and rebuilds the chart's series. Go also enables the Clip
' and Print buttons. Clip copies the chart image. Print captures the form's client area into
' bmpScreen, which pd_PrintPage then draws. Resize keeps the panel and chart filling the form.
Option Strict Off
Option Explicit On
Friend Class frmChCust
    Inherits System.Windows.Forms.Form
    ''' <summary>
    ''' Cap on area slices. Entries past this count are added onto the last slot, so that slot holds
    ''' the 30th entry plus all later ones and is relabelled その他. For example, with 35 postal codes,
    ''' slot 30 sums entries 30 to 35.
    ''' </summary>
    Dim shtKen As Short = 30
    ''' <summary>
    ''' Set in cmdPrint_Click before any dialog opens, and read on every PrintPage raised by the
    ''' preview or the print it starts.
    ''' </summary>
    Private bmpScreen As Bitmap
    Private Sub frmChCust_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Pressing F1 on the form opens the topic 330_30_bun.htm in HELP_FILE_NAME.
        Dim hp As New HelpProvider
        hp.HelpNamespace = HELP_FILE_NAME
        hp.SetHelpNavigator(CType(Me, Control), HelpNavigator.Topic)
        hp.SetShowHelp(CType(Me, Control), True)
        hp.SetHelpKeyword(CType(Me, Control), "330_30_bun.htm")

        Cursor.Current = Cursors.WaitCursor

        ' The item order must match the Select Case indices in cmdGo_Click. Selecting item 0 means
        ' Go always has a valid choice.
        With cboSyu
            .Items.Clear()
            .Items.Add("地域")
            .Items.Add("利用動機")
            .Items.Add("注文回数")
            .Items.Add("ランク分布")
            .SelectedIndex = 0
        End With

        Cursor.Current = Cursors.Default
    End Sub
    Private Sub cmdGo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdGo.Click
        Dim i As Integer, maxI As Integer

        Cursor.Current = Cursors.WaitCursor
        cmdClip.Enabled = True
        cmdPrint.Enabled = True

        Dim intTotal As Integer = 0
        Dim intTotal2 As Integer = 0
        Dim A() As String = New String(8) {}
        Dim B() As Integer = New Integer(8) {}
        ' Used only by the rank chart: the row is the rank value read from the database and the
        ' column is 1 to 6 for Rank1 to Rank6, so each cell is a customer count.
        Dim W(7, 6) As Integer  '2次元配列変数
        ' Every case draws with the chColor custom palette.
        chCust.PaletteCustomColors = chColor

        Select Case cboSyu.SelectedIndex
            Case 0
                Dim Area As New Dictionary(Of String, Integer)
                Dim Ken() As Long, KenursMei() As Long, strKen() As String
                Dim chartArea As New DataVisualization.Charting.Series
                Dim pList As List(Of KeyValuePair(Of String, Integer))
                Dim kv As KeyValuePair(Of String, Integer)
                Dim strSQL As String

                ' Returns one row per distinct Zip with its customer count.
                strSQL = "select Zip ,COUNT(*) from Cust GROUP BY Zip"
                sqlCom.CommandText = strSQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows = True Then
                        Do While pRS.Read = True
                            ' NULL and empty postal codes are both summed under the key 9999999,
                            ' so they become one 未記入 slice.
                            If IsDBNull(pRS(0)) Then
                                If Area.ContainsKey("9999999") Then
                                    Area("9999999") += CInt(pRS(1))
                                Else
                                    Area.Add("9999999", CInt(pRS(1)))  'NULL
                                End If
                            ElseIf pRS(0) = vbNullString Then
                                If Area.ContainsKey("9999999") Then
                                    Area("9999999") += CInt(pRS(1))
                                Else
                                    Area.Add("9999999", CInt(pRS(1)))  '空白
                                End If
                            Else
                                Area.Add(pRS(0), CInt(pRS(1)))  '空白以外
                            End If
                        Loop
                    End If
                Catch ex As Exception
                    ' The message is passed with the name of the method one frame up the stack.
                    DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
                Finally
                    ' The reader is closed whether or not the read failed, which frees sqlCom for
                    ' the next query.
                    pRS.Close()
                End Try
                pList = New List(Of KeyValuePair(Of String, Integer))(Area)
                ' The order hikaku gives decides which entries get their own slice and which fall
                ' into その他.
                pList.Sort(AddressOf hikaku)

                '図表用
                ReDim Ken(shtKen)
                ReDim KenursMei(shtKen)
                ReDim strKen(shtKen)


                ' maxI is the number of slices drawn; 12 postal codes give 12, and 40 give shtKen.
                If pList.Count <= shtKen Then
                    maxI = pList.Count
                Else
                    maxI = shtKen
                End If
                i = 1
                For Each kv In pList
                    ' The total includes the counts folded into その他, so each percentage is taken
                    ' over all customers.
                    intTotal += kv.Value
                    If i <= shtKen Then
                        KenursMei(i) = kv.Value
                        If kv.Key = "9999999" Then
                            strKen(i) = "未記入"
                        Else
                            strKen(i) = AddressByZip(kv.Key)
                        End If
                    Else
                        KenursMei(shtKen) += kv.Value
                        strKen(shtKen) = "その他"
                    End If
                    i += 1
                Next
                ' Array slot i becomes chart point i-1, because slot 0 is never filled.
                For i = 1 To maxI
                    chartArea.Points.AddXY(i, KenursMei(i))
                Next
                With chCust
                    .Series.Clear()
                    .Series.Add(chartArea)
                    .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Doughnut
                    .ChartAreas(0).AxisX.Title = "地域別顧客割合"
                    .ChartAreas(0).Area3DStyle.Enable3D = True
                    For i = 1 To maxI
                        ' Example: 45 of 300 customers gives 15, shown as 15.0%; a share of 0.5
                        ' shows as .5% because # prints no leading zero.
                        .Series(0).Points(i - 1).LegendText = strKen(i) & " (" & Format(KenursMei(i) / intTotal * 100, "#.0\%") & ")"
                        .Series(0).Points(i - 1).Label = KenursMei(i)
                    Next

                End With
                picCh.Visible = True

            Case 1 ''利用動機
                Dim dicDouki As New Dictionary(Of String, Integer)
                Dim strSQL As String
                Dim kv As KeyValuePair(Of String, Integer)
                Dim pList As List(Of KeyValuePair(Of String, Integer))
                Dim chartArea As New DataVisualization.Charting.Series

                strSQL = "select Douki ,COUNT(*) from Cust GROUP BY Douki"
                sqlCom.CommandText = strSQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows = True Then
                        Do While pRS.Read = True
                            ' Each row is a motive code and its count. GROUP BY gives each code
                            ' once, so Add does not meet a duplicate key.
                            dicDouki.Add(pRS(0), pRS(1))
                        Loop
                    End If
                Catch ex As Exception
                    DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
                Finally
                    pRS.Close()
                End Try
                pList = New List(Of KeyValuePair(Of String, Integer))(dicDouki)
                pList.Sort(AddressOf hikaku)

                ' Slots 1 to 8 are used. Slot 8 takes the eighth entry plus every later one, and
                ' is then labelled その他.
                Dim chkData(8) As Short
                Dim intDouki(8) As Short
                Dim strDouki(8) As String

                If pList.Count <= 8 Then
                    maxI = pList.Count
                Else
                    maxI = 8
                End If
                i = 1
                For Each kv In pList
                    intTotal += kv.Value
                    If i <= 8 Then
                        intDouki(i) = kv.Value
                        ' The code -1 is shown as 未記入. Any other code is converted to an integer
                        ' and looked up in Douki to get its label.
                        If kv.Key = "-1" Then
                            strDouki(i) = "未記入"
                        Else
                            strDouki(i) = Douki(CInt(kv.Key))
                        End If
                    Else
                        intDouki(8) += kv.Value
                        strDouki(8) = "その他"
                    End If
                    i += 1
                Next

                For i = 1 To maxI
                    chartArea.Points.AddXY(i, intDouki(i))
                Next
                With chCust
                    .Series.Clear()
                    .Series.Add(chartArea)
                    .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Doughnut
                    .ChartAreas(0).AxisX.Title = "利用動機別顧客割合"
                    .ChartAreas(0).Area3DStyle.Enable3D = True
                    For i = 1 To maxI
                        .Series(0).Points(i - 1).LegendText = strDouki(i) & " (" & Format(intDouki(i) / intTotal * 100, "#.0\%") & ")"
                        .Series(0).Points(i - 1).Label = CInt(intDouki(i))
                    Next
                End With
                picCh.Visible = True
            Case 2 '利用回数別
                Dim kaisu As New Dictionary(Of String, Integer)
                Dim strSQL As String
                Dim kv As KeyValuePair(Of String, Integer)
                Dim pList As List(Of KeyValuePair(Of String, Integer))
                Dim chartArea As New DataVisualization.Charting.Series

                ' One row per distinct order count with the number of customers having it.
                strSQL = "select Num ,COUNT(*) from Cust GROUP BY Num"
                sqlCom.CommandText = strSQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows = True Then
                        Do While pRS.Read = True
                            kaisu.Add(pRS(0), pRS(1))
                        Loop
                    End If
                Catch ex As Exception
                    DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
                Finally
                    pRS.Close()
                End Try
                pList = New List(Of KeyValuePair(Of String, Integer))(kaisu)
                pList.Sort(AddressOf hikaku)

                Dim chkData(8) As Short
                Dim intKaisu(8) As Short
                Dim strKaisu(8) As String

                If pList.Count <= 8 Then
                    maxI = pList.Count
                Else
                    maxI = 8
                End If
                i = 1
                For Each kv In pList
                    intTotal += kv.Value
                    If i <= 8 Then
                        intKaisu(i) = kv.Value
                        ' The legend text is the count itself followed by 回, for example 3回.
                        strKaisu(i) = kv.Key & "回"
                    Else
                        intKaisu(8) += kv.Value
                        strKaisu(8) = "その他"
                    End If
                    i += 1
                Next

                For i = 1 To maxI
                    chartArea.Points.AddXY(i, intKaisu(i))
                Next
                With chCust
                    .Series.Clear()
                    .Series.Add(chartArea)
                    .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Doughnut
                    .ChartAreas(0).AxisX.Title = "利用回数別顧客割合"
                    .ChartAreas(0).Area3DStyle.Enable3D = True
                    For i = 1 To maxI
                        .Series(0).Points(i - 1).LegendText = strKaisu(i) & " (" & Format(intKaisu(i) / intTotal * 100, "#.0\%") & ")"
                        .Series(0).Points(i - 1).Label = CInt(intKaisu(i))
                    Next
                End With
                picCh.Visible = True

            Case 3
                Dim strRank As String, strSQL As String
                Dim sumRank() As Short = New Short(6) {}
                Dim MaxRank() As Short = New Short(6) {}
                Dim ctrlName() As String = New String(6) {}
                Dim caption() As String = New String(5) {}

                ' With no rank settings, the handler returns before any query and leaves the
                ' previous chart on screen.
                If RankData.YN = 0 Then
                    MsgBox("顧客ランクが未設定のため、表示できません。", MsgBoxStyle.Exclamation)
                    Cursor.Current = Cursors.Default
                    Exit Sub
                End If

                strSQL = "select Rank1,Rank2,Rank3,Rank4,Rank5,Rank6 from Cust"
                sqlCom.CommandText = strSQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows = True Then
                        Do While pRS.Read = True
                            intTotal2 += 1
                            ' Each row adds one to six cells of W, one per rank column. A NULL or
                            ' a rank value outside 0 to 7 raises an error, which ends the read in
                            ' the Catch.
                            For i = 1 To 6
                                strRank = "Rank" & CStr(i)
                                W(pRS(strRank), i) = W(pRS(strRank), i) + 1
                            Next
                        Loop
                    End If
                Catch ex As Exception
                    DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
                Finally
                    pRS.Close()
                End Try

                caption(0) = "ランクS"
                caption(1) = "ランクA"
                caption(2) = "ランクB"
                caption(3) = "ランクC"
                caption(4) = "ランクD"
                caption(5) = "ランクZ"

                For i = 0 To 5
                Next

                With chCust
                    .Series.Clear()
                    .ChartAreas(0).AxisX.Title = "ランク推移"
                    .ChartAreas(0).AxisY.Title = "人"
                    .ChartAreas(0).Area3DStyle.Enable3D = False
                    .ChartAreas(0).AxisX.MajorGrid.Enabled = False
                    .ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
                    ' Only rows 1 to 5 of W are drawn, as series 0 to 4 with the legends ランクS to
                    ' ランクD.
                    For i = 0 To 4
                        .Series.Add(CStr(i))
                        .Series(i).ChartType = DataVisualization.Charting.SeriesChartType.Column
                        .Series(i).LegendText = caption(i)
                        For j As Integer = 1 To 6
                            ' X position j reads column 7-j, so the leftmost column shows Rank6
                            ' and the rightmost shows Rank1, matching the labels from 6ヶ月前 down to
                            ' 1ヶ月前.
                            .Series(i).Points.AddXY(j, W(i + 1, 7 - j))
                            .Series(i).Points(j - 1).Label = CStr(W(i + 1, 7 - j))
                        Next
                        ' Custom chart attribute that draws each column as a cylinder.
                        .Series(i)("DrawingStyle") = "Cylinder"
                    Next
                    .ChartAreas(0).AxisX.CustomLabels.Clear()
                    For i = 1 To 6
                        ' Each label spans i-1 to i+1, so it is centred on point i; i=1 places
                        ' 6ヶ月前 under the first column.
                        .ChartAreas(0).AxisX.CustomLabels.Add(i + 1, i - 1, CStr(7 - i) & "ヶ月前")
                    Next
                    ' Colours are set after all five series exist, overriding the palette for the
                    ' rank chart.
                    .Series(0).Color = COLOR_S
                    .Series(1).Color = COLOR_A
                    .Series(2).Color = COLOR_B
                    .Series(3).Color = COLOR_C
                    .Series(4).Color = COLOR_D
                End With

                picCh.Visible = True
        End Select

        Cursor.Current = Cursors.Default


    End Sub
    Private Sub cmdClip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClip.Click
        Try
            My.Computer.Clipboard.Clear()

            ' The chart is written to a file in the current directory, named after this window's
            ' handle, and then loaded back. Image.FromFile keeps the file locked until the image
            ' is disposed, which is why the load is wrapped in Using; the clipboard gets a copy it
            ' keeps (Mono hands it out only when a paste asks), and the file is deleted.
            chCust.SaveImage(CStr(CInt(Handle)), DataVisualization.Charting.ChartImageFormat.Bmp)
            Using img As Image = Image.FromFile(CStr(CInt(Handle)))
                My.Computer.Clipboard.SetImage(New Bitmap(img))
            End Using
            Kill(CStr(CInt(Handle)))
        Catch ex As Exception
            MsgBox("クリップボードへのコピーに失敗しました。", MsgBoxStyle.Exclamation, "コピー失敗")
            ' Returning here keeps the success message from showing after a failure.
            Return
        End Try

        MsgBox("クリップボードへのコピーが完了しました。", MsgBoxStyle.Information, "コピー完了")
    End Sub
    Private Sub cmdPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Dim pd As New System.Drawing.Printing.PrintDocument
        Dim pgsd As New PageSetupDialog()
        Dim ppvd As PrintPreviewDialog

        ' The screen is taken before the dialogs cover it.
        bmpScreen = CaptureClient(Me)
        ' The handler is attached before the dialogs, so both the preview and any printing started
        ' from it raise pd_PrintPage.
        AddHandler pd.PrintPage, AddressOf pd_PrintPage 'イベントに処理対象を追加
        pgsd.Document = pd  'ページ設定
        ' Cancelling page setup skips the preview entirely; both dialogs and the document are
        ' disposed either way.
        If pgsd.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ppvd = New PrintPreviewDialog   'プレビュー
            ppvd.Document = pd
            ppvd.ShowDialog()
            ppvd.Dispose()
        End If
        pgsd.Dispose()
        pd.Dispose()

    End Sub
    Private Sub pd_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' Draws the screen taken at the click unscaled from the page origin.
        ' Anything larger than the page is cut off, and only one page is ever produced.
        Dim bmp As New Bitmap(bmpScreen) 'ビットマップを作成

        ' The drawing works on a copy of bmpScreen, so disposing it leaves the capture intact for
        ' the next PrintPage, such as a print started after the preview.
        Dim img As Image = CType(bmp, Bitmap)
        e.Graphics.DrawImage(img, 0, 0, img.Width, img.Height)
        ' A single call ends the job, so the capture always fits on one page.
        e.HasMorePages = False 'もう一ページ印刷するか指示
        img.Dispose()
        bmp.Dispose()   'ビットマップリソースを開放
    End Sub
    Private Sub frmChCust_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        'Panelサイズ変更
        picCh.Width = Me.Width - 20
        chCust.Width = picCh.Width

        picCh.Height = Me.Height - picCh.Top - 36
        chCust.Height = picCh.Height

    End Sub
End Class
