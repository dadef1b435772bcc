Option Strict Off
Option Explicit On

Imports Microsoft.PointOfService
Imports System.IO
Imports System.Security.AccessControl
Imports System.Runtime.InteropServices

Partial Friend Class frmMDI
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    ''' <summary>
    ''' _cmdPanel_0 is one of the six panel buttons wired to cmdPanel_Click, which reads its Tag as
    ''' the index of the panel to open.
    ''' </summary>
    Public WithEvents _cmdPanel_0 As System.Windows.Forms.Button
    Public WithEvents _lblMenu_0 As System.Windows.Forms.Label
    Public WithEvents _lblMenu_1 As System.Windows.Forms.Label
#End Region

    ''' <summary>
    ''' The shared database connection pConnect is closed only when this main window is disposed, so
    ''' every child form can keep using it until then.
    ''' </summary>
    Private Sub frmMDI_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        pConnect.Close()
    End Sub

    ''' <summary>
    ''' The window state is saved before anything else, so frmMDI_Load restores it on the next start
    ''' even when the close is cancelled below.
    ''' </summary>
    Private Sub frmMDI_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        'フォームをアイコン化する
        SaveSetting("Deli_taro", "WINDOW", "WindowState", CStr(CInt(Me.WindowState)))

        ' The test asks whether the database server is this machine: pConName equals the machine
        ' name or "(local)". It is the same test that mnuMentBP_Click and mnuBPR_Click use.
        If pConName = NullCutter(Environment.MachineName) Or pConName = "(local)" Then
            frmBackAuto.ShowDialog()
            ' After frmBackAuto returns, this close request is cancelled and the main window stays
            ' open.
            e.Cancel = True
        Else
            ' End stops the program at once. The connection is therefore disposed here first,
            ' rather than being left to frmMDI_Disposed.
            pConnect.Dispose()
            End
        End If

    End Sub

    Private Sub frmMDI_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        'ウィンドウメニュー
        Me.MenuStrip1.MdiWindowListItem = Me.mnuWindow

        '滞留時間
        Me.ToolStripStatusLabel1.Text = Nothing
        Me.ToolStripStatusLabel2.Text = Nothing
        Me.ToolStripStatusLabel3.Text = Nothing

        ' Refresh paints the splash right away, because StartUp runs on this same UI thread before
        ' any message loop could draw it.
        frmSplash.Show()
        frmSplash.Refresh()

        ' StartUp sets the culture, the data folder, the settings and the shared data objects that
        ' the rest of Load needs. It ends the process when another copy is already running.
        StartUp()

        frmSplash.Close()
        frmSplash.Dispose()

        'デザイナーで設定された起動しているフォームを保存
        mfrmCustView = New frmCustView
        mfrmCustView = New frmCustView
        mfrmDM = New frmDM
        mfrmKake = New frmKake
        mfrmOrder = New frmOrder
        mfrmOut = New frmOut
        mfrmSalesView = New frmSalesView
        mfrmTop = New frmTop

        'フォームをアイコン化する
        Me.WindowState = CShort(GetSetting("Deli_taro", "WINDOW", "WindowState", CStr(0)))

        'メインのタイトルをクエリー
        Me.Text = My.Application.Info.Title

        ' frmMDI_Resize calls panelChange(shtPosition), so the layout starts with panel 0 open.
        shtPosition = 0
        ' ShopData is created in StartUp, so it exists here. An empty contact note compares equal
        ' to Nothing, and the fixed greeting is shown instead.
        If ShopData.Renraku <> Nothing Then
            lblRenraku.Text = "連絡事項：" & ShopData.Renraku
        Else
            lblRenraku.Text = "連絡事項：今日も1日がんばりましょう！"
        End If
        btnClose.Enabled = True

        ' frmTop is the start page and opens maximized inside this window.
        frmTop.MdiParent = Me
        frmTop.WindowState = FormWindowState.Maximized
        frmTop.Show()
        frmTop.Activate()

    End Sub

#Region "LD"
    ''' <summary>
    ''' ラインディスプレイの設定を行います
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LD_Init()
        ' StartUp calls this. The line display is used only when the LD/USE setting is not "0",
        ' and nothing is touched otherwise.
        If GetSetting("Deli_taro", "LD", "USE", "0") = "0" Then Exit Sub

        Dim errStr As String                    'エラーメッセージを返す変数
        Dim unitName As String = "DeliLD"       'ユニット名称（ラインディスプレイの物理デバイス名のこと）
        Dim posEx As New PosExplorer            'PosExplorerオブジェクト
        Dim devInfo As DeviceInfo               'DeviceInfoオブジェクト
        Dim e As Exception
        Dim pce_o As PosControlException
        Dim pce_w As PosControlException
        Dim pce_d As PosControlException

        'インスタンスの生成
        Try
            ' GetDevice looks up the line display by its configured name. CreateInstance gives the
            ' service object kept in m_Display, which LD_View and frmMDI_FormClosed use later.
            devInfo = posEx.GetDevice(DeviceType.LineDisplay, unitName)
            m_Display = posEx.CreateInstance(devInfo)
        Catch ex As Exception
            e = ex
            errStr = "ラインディスプレイとの接続に失敗しました。" & vbNewLine _
                   & "物理デバイス名が[DeliLD]に設定されているか確認して下さい。"
            ' Each step that fails jumps to BufferErr and skips the steps after it. A failed
            ' Claim, for example, leaves m_Display opened but not claimed, and LD_View is not
            ' called.
            GoTo BufferErr
        End Try

        '開設
        Try
            m_Display.Open()
        Catch ex As PosControlException
            pce_o = ex
            errStr = "ラインディスプレイとの接続に失敗しました。" & vbNewLine _
                   & "物理デバイス名が[DeliLD]に設定されているか確認して下さい。"
            GoTo BufferErr
        End Try

        '要求
        Try
            ' Claim waits up to 1000 milliseconds to get exclusive use of the device.
            m_Display.Claim(1000)
        Catch ex As PosControlException
            pce_w = ex
            errStr = "このデバイスへの排他権を得ることが出来ませんでした。"
            GoTo BufferErr
        End Try

        ' PowerNotify is set before DeviceEnabled, because UPOS only accepts it while the device
        ' is disabled. It is set only when the device reports any power capability.
        If m_Display.CapPowerReporting <> PowerReporting.None Then
            '使用可能
            m_Display.PowerNotify = PowerNotification.Enabled
        End If

        '使用可能にする
        Try
            m_Display.DeviceEnabled = True
        Catch ex As PosControlException
            pce_d = ex
            errStr = "このデバイスは現在使用できません。"
            GoTo BufferErr
        End Try
        ' Once the device is enabled, the stored text is shown at once.
        LD_View()
        Exit Sub

' Only the message for the step that failed is shown, followed by the common line. m_Display keeps
' whatever instance was created before the failure.
BufferErr:
        MsgBox(errStr & vbNewLine _
                       & "ラインディスプレイ接続で何らかのエラーが発生しました。", _
                       MsgBoxStyle.Exclamation)
    End Sub

    ''' <summary>
    ''' ラインディスプレイを表示します
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LD_View()
        ' The early exit also keeps this method from touching m_Display when LD_Init never created
        ' it.
        If GetSetting("Deli_taro", "LD", "USE", "0") = "0" Then Exit Sub
        Dim Chenge_Str As String = GetSetting("Deli_taro", "LD", "TEXT", Nothing)
        ' Len of Nothing is 0, so a missing TEXT setting shows nothing and leaves the display as
        ' it is.
        Dim Chenge_Int As Short = Len(Chenge_Str)

        If Chenge_Int > 0 Then
            Try
                With m_Display
                    .CharacterSet = 932
                    .ClearText()
                    ' The viewport is one row high on the bottom row and spans the full width. The
                    ' window behind it is as wide as the text plus one screen, so the text can
                    ' scroll fully out of view. For example, a 20-column display with 30
                    ' characters of text gives a window 50 wide.
                    .CreateWindow(.DeviceRows - 1, 0, 1, .DeviceColumns, 1, _
                                  Chenge_Int + .DeviceColumns)
                    .MarqueeFormat = DisplayMarqueeFormat.Walk
                    ' With the marquee type Init, DisplayText fills the window without scrolling.
                    ' Switching to Left afterwards starts the text moving left, one step every 150
                    ' milliseconds.
                    .MarqueeType = DisplayMarqueeType.Init
                    .MarqueeUnitWait = 150
                    .DisplayText(Chenge_Str, DisplayTextMode.Normal)
                    .MarqueeType = DisplayMarqueeType.Left
                End With
            Catch ex As System.Exception
                ' Every error ends here, including the case where m_Display is Nothing because
                ' LD_Init failed before creating it.
                MsgBox("ラインディスプレイ接続で何らかのエラーが発生しました。", _
                       MsgBoxStyle.Exclamation)
            End Try
        End If
    End Sub
#End Region

    'サブパネルを起動する
    Private Sub cmdPanel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdPanel_5.Click, _cmdPanel_4.Click, _cmdPanel_3.Click, _cmdPanel_2.Click, _cmdPanel_1.Click, _cmdPanel_0.Click
        ' The Tag of each panel button holds its panel index, from 0 to 5.
        Dim btnPanel As System.Windows.Forms.Button = CType(eventSender, System.Windows.Forms.Button)
        panelChange(CShort(btnPanel.Tag))
    End Sub

    ''' <summary>
    ''' The panels are laid out like an accordion. Panels up to Index stack 23 pixels apart from
    ''' shtUpper, panels after it stack upward from shtLower, and each one reaches down to shtLower.
    ''' For example, with Index 2 and shtLower 400, the tops are 0, 23, 46, 331, 354 and 377. Panel
    ''' 2 is then open between 69 and 331.
    ''' </summary>
    Private Sub panelChange(ByVal Index As Short)
        Dim i As Short

        ' _Panel is rebuilt on every call, so list index i is always _picPanel_i.
        _Panel.Clear()
        _Panel.Add(_picPanel_0)
        _Panel.Add(_picPanel_1)
        _Panel.Add(_picPanel_2)
        _Panel.Add(_picPanel_3)
        _Panel.Add(_picPanel_4)
        _Panel.Add(_picPanel_5)

        'パネル全てを非表示
        For i = 0 To 5
            _Panel.Item(CInt(i)).Visible = False
        Next

        '上段を設定
        For i = 0 To Index
            _Panel.Item(CInt(i)).Top = shtUpper + (23 * i)
        Next

        '下段を設定
        For i = Index + 1 To 5
            _Panel.Item(CInt(i)).Top = shtLower - (23 * (5 - i + 1))
        Next

        '高さを設定
        For i = 0 To 5
            ' Errors while setting a height are skipped, so a very small window does not stop the
            ' layout halfway.
            On Error Resume Next
            _Panel.Item(CInt(i)).Height = shtLower - _Panel.Item(CInt(i)).Top
        Next

        ' shtPosition remembers the open panel, so frmMDI_Resize can lay out the same panel again.
        shtPosition = Index

        'パネル全てを表示
        For i = 0 To 5
            _Panel.Item(CInt(i)).Visible = True
        Next
        On Error Resume Next
        ' A failed Focus is ignored. On Error GoTo 0 then turns normal error raising back on.
        _Panel.Item(CInt(Index)).Focus()
        On Error GoTo 0
    End Sub

    Private Sub frmMDI_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        shtUpper = 0
        shtLower = Me.Height - 65 - 23 - 32

        ' shtLower is the client height left under the menu, the header and the status bar, with a
        ' 5 pixel margin. For example, 700 - 24 - 60 - 22 - 5 gives 589.
        shtLower = ClientSize.Height - MenuStrip1.Height - picHeader.Height - StatusBar1.Height - 5

        panelChange(shtPosition)

        ' cmdDown, which moves the panel 1 menu buttons up, is offered only when panel 1 is 525
        ' pixels high or less.
        If _picPanel_1.Height > 525 Then
            cmdDown.Visible = False
        Else
            cmdDown.Visible = True
        End If
    End Sub

    ''' <summary>
    ''' cmdUP moves btnMenu11 down by 80 and btnMenu12 to btnMenu16 down by 65, together with their
    ''' labels. This exactly undoes cmdDown. The two buttons swap visibility, so each shift is
    ''' applied at most once in each direction.
    ''' </summary>
    Private Sub cmdUP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdUP.Click
        btnMenu11.Top = btnMenu11.Top + 80
        _lblMenu_11.Top = _lblMenu_11.Top + 80

        'Deli_NET
        btnMenu12.Top = btnMenu12.Top + 65
        _lblMenu_12.Top = _lblMenu_12.Top + 65

        btnMenu13.Top = btnMenu13.Top + 65
        _lblMenu_13.Top = _lblMenu_13.Top + 65

        btnMenu14.Top = btnMenu14.Top + 65
        _lblMenu_14.Top = _lblMenu_14.Top + 65

        btnMenu15.Top = btnMenu15.Top + 65
        _lblMenu_15.Top = _lblMenu_15.Top + 65

        btnMenu16.Top = btnMenu16.Top + 65
        _lblMenu_16.Top = _lblMenu_16.Top + 65

        cmdUP.Visible = False
        cmdDown.Visible = True

        ' The height check is repeated, so cmdDown stays hidden while panel 1 is tall enough.
        If _picPanel_1.Height > 525 Then
            cmdDown.Visible = False
        Else
            cmdDown.Visible = True
        End If

        _picPanel_1.Focus()
    End Sub

    Private Sub cmdDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDown.Click
        btnMenu11.Top = btnMenu11.Top - 80
        _lblMenu_11.Top = _lblMenu_11.Top - 80

        'Deli_NET
        btnMenu12.Top = btnMenu12.Top - 65
        _lblMenu_12.Top = _lblMenu_12.Top - 65

        btnMenu13.Top = btnMenu13.Top - 65
        _lblMenu_13.Top = _lblMenu_13.Top - 65

        btnMenu14.Top = btnMenu14.Top - 65
        _lblMenu_14.Top = _lblMenu_14.Top - 65

        btnMenu15.Top = btnMenu15.Top - 65
        _lblMenu_15.Top = _lblMenu_15.Top - 65

        btnMenu16.Top = btnMenu16.Top - 65
        _lblMenu_16.Top = _lblMenu_16.Top - 65

        cmdUP.Visible = True
        cmdDown.Visible = False

        _picPanel_1.Focus()
    End Sub

    ''' <summary>
    ''' Me.Close goes through frmMDI_FormClosing, which decides between the backup dialog and ending
    ''' the program.
    ''' </summary>
    Private Sub mnuExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuExit.Click
        Me.Close()
    End Sub

    Private Sub mnuCut_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        Dim objTarget As New TextBox


        ' Only a focused TextBox is handled; any other active control is left alone. Clipboard
        ' errors, such as SetText with an empty selection, are skipped by On Error Resume Next.
        If TypeOf Me.ActiveControl Is TextBox Then
            objTarget = Me.ActiveControl
            My.Computer.Clipboard.SetText(objTarget.SelectedText)
            objTarget.SelectedText = Nothing
        End If
    End Sub

    Private Sub mnuCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        Dim objTarget As New TextBox


        If TypeOf Me.ActiveControl Is TextBox Then
            objTarget = Me.ActiveControl
            My.Computer.Clipboard.SetText(objTarget.SelectedText)
        End If

    End Sub

    Private Sub mnuPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        On Error Resume Next

        Dim objTarget As New TextBox


        If TypeOf Me.ActiveControl Is TextBox Then
            objTarget = Me.ActiveControl
            ' The pasted text replaces the current selection of the focused TextBox.
            objTarget.SelectedText = My.Computer.Clipboard.GetText
        End If
    End Sub

    Private Sub mnuEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Clicking the title image opens panel 0.
    ''' </summary>
    Private Sub imgTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgTitle.Click
        panelChange(CShort(0))
    End Sub
    ''' <summary>
    ''' frmMDI_Activated enables this button only when REGITYPE is not "0". Regi_Open then chooses
    ''' between the serial path and the other register path.
    ''' </summary>
    Private Sub btnTopIcon3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopIcon3.Click
        Regi_Open()
    End Sub

#Region "起動設定"
    ''' <summary>
    ''' The steps run in this order: culture, data folder, single-copy check, working folder,
    ''' language, user and sync settings, CTI settings, line display, shared data objects, the first
    ''' sales key, the rank dialog, the discount reset, the picture folder and the screen DPI.
    ''' </summary>
    Private Sub StartUp()
        ' Amounts are shown as "\#,0" and read back with CDec/CInt: Windows reads "\" as the ja-JP
        ' currency symbol (its ANSI form), Mono only "￥", so the culture here takes "\" for it
        Dim ci As System.Globalization.CultureInfo = CType(System.Globalization.CultureInfo.CurrentCulture.Clone(), System.Globalization.CultureInfo)
        ' A clone is changed because the current culture object can be read-only. Setting
        ' DefaultThreadCurrentCulture as well makes threads started later use the same currency
        ' symbol.
        If ci.NumberFormat.CurrencySymbol = "￥" Then ci.NumberFormat.CurrencySymbol = "\"
        System.Threading.Thread.CurrentThread.CurrentCulture = ci
        System.Globalization.CultureInfo.DefaultThreadCurrentCulture = ci
        ' pstrDataPath is the program folder under the user's application data. Later steps add
        ' data and data\pic under it.
        pstrDataPath = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\でり太郎"
        Dim Dir As New DirectoryInfo(pstrDataPath)

        Dim objFileRule As FileSystemAccessRule '/* 追加するセキュリティを設定 */
        Dim objDirSec As DirectorySecurity '/* ディレクトリのセキュリティ */

        ' An allow rule for Everyone with FullControl, inherited by subfolders, is added to the
        ' folder's access list. Any failure, such as a missing folder, is ignored.
        Try
            '/* ===ディレクトリのアクセス許可に書き込み権限を追加=== */

            '/* 現在のアクセス許可を取得 */
            objDirSec = Dir.GetAccessControl()

            '/* アクセス規則を作成する */
            objFileRule = New FileSystemAccessRule( _
                                                                "Everyone", _
                                                                FileSystemRights.FullControl, _
                                                InheritanceFlags.ContainerInherit, _
                                                                PropagationFlags.None, _
                                                    AccessControlType.Allow)
            '/* アクセス規則を追加 */
            objDirSec.AddAccessRule(objFileRule)

            '/* ディレクトリのアクセス許可を更新 */
            Dir.SetAccessControl(objDirSec)
        Catch ex As Exception

        End Try

        Me.Activate()

        'このアプリケーションのすでに起動しているプロセスを配列で取得する
        Dim ps As System.Diagnostics.Process() = _
            System.Diagnostics.Process.GetProcessesByName( _
            System.Diagnostics.Process.GetCurrentProcess().ProcessName)

        'すでに起動していると判断
        Dim blnRun As Boolean = UBound(ps) > 0
        ' Under Mono another copy is listed as mono-sgen, with this exe among its modules.
        For Each p As Process In Process.GetProcessesByName("mono-sgen")
            ' GetProcessesByName includes this process, so UBound(ps) > 0 means at least one other
            ' copy exists. Under Mono, each mono-sgen process other than this one counts when it
            ' has loaded a module named like this exe.
            For Each m As ProcessModule In p.Modules
                If p.Id <> Process.GetCurrentProcess().Id And m.ModuleName = Process.GetCurrentProcess().MainModule.ModuleName Then blnRun = True
            Next
        Next
        ' End stops the second copy before it uses the database.
        If blnRun Then
            MsgBox("すでに「" & System.Windows.Forms.Application.ProductName & _
                        "」は起動されています。" & vbNewLine & vbNewLine & "ニ重起動はできません。", _
                        MsgBoxStyle.Exclamation, "起動できません")
            End
        End If

        ' The working folder becomes the data folder. A failure, for example when data does not
        ' exist yet, is ignored.
        Try
            ChDrive(System.Windows.Forms.Application.StartupPath)
            ChDir(pstrDataPath & "\data")
        Catch

        End Try
        initLang()
        ' Only the ETC value "customer_a" sets both pshtLANG and pshtCMZ to 1. Any other value,
        ' including the default, sets both to 0.
        If GetSetting("Deli_taro", "SET", "ETC", "") = "customer_a" Then
            pshtLANG = 1
            pshtCMZ = 1
        Else
            pshtLANG = 0
            pshtCMZ = 0
        End If
        UserCheck()
        Call DoukiSettei()

        ' The CTI settings are read into CtiData with their defaults: device "0", not in use, port
        ' "1", and an empty AT command and path.
        CtiData.KIKI = GetSetting("Deli_taro", "CTI", "KIKI", "0")
        CtiData.Use = GetSetting("Deli_taro", "CTI", "USE", "0")
        CtiData.Port = GetSetting("Deli_taro", "CTI", "PORT", "1")
        CtiData.AT = GetSetting("Deli_taro", "CTI", "AT", "")
        CtiData.Path = GetSetting("Deli_taro", "CTI", "PATH", "")

        'ラインディスプレイの設定を行う
        LD_Init()

        ' These shared objects must exist before frmMDI_Load reads ShopData.Renraku and before any
        ' menu uses RankData.YN.
        ShopData = New clsShop 'インスタンス作成
        CustomerData = New clsCust(0)
        SalesData = New clsSales("00000000", 0)
        SalesData_log = New clsSales("00000000", 0)
        RankData = New clsRank

        strSQL = "select min(Day) from Sales"
        sqlCom.CommandText = strSQL
        ' min(Day) is NULL when Sales has no rows, and the fixed key is used instead.
        If IsDBNull(sqlCom.ExecuteScalar) = True Then
            pstrFirstKey = "20010619"
        Else
            pstrFirstKey = sqlCom.ExecuteScalar
        End If
        sqlCom.Dispose()

        'RankDataの設定を行う
        Dim strMonth As String = GetSetting("Deli_taro", "CUST", "MONTH", "0")
        ' The rank dialog is considered only when the stored CUST/MONTH differs from the current
        ' month number. For example, a stored "5" in June (6) qualifies, and the default "0" never
        ' matches any month.
        If strMonth <> Nothing And strMonth <> DateAndTime.Month(Date.Parse(Now)) Then

            strSQL = "select * from Rank"
            sqlCom.CommandText = strSQL
            Try
                pRS = sqlCom.ExecuteReader()
                If pRS.HasRows = True Then
                    pRS.Read()
                    If pRS("YN") = 1 Then
                        ' The reader is closed before the dialog opens, because sqlCom and pRS are
                        ' shared. Finally closes it again, which does no harm.
                        pRS.Close()
                        frmCustRankSub.ShowDialog() 'RankDataの設定を行う
                    End If
                End If
            Catch ex As Exception
                DB_Error(ex.Message)
            Finally
                pRS.Close()
            End Try
        End If

        Try
            ' Wari and WariPo are reset to 0 at every start, in separate Try blocks, so a failure
            ' in one does not skip the other.
            strSQL = "update Sales SET Wari = 0 where Wari > 0"
            sqlCom.CommandText = strSQL
            pRS = sqlCom.ExecuteReader()
        Catch ex As Exception
            DB_Error(ex.Message)
        Finally
            pRS.Close()
        End Try

        Try
            strSQL = "update Sales SET WariPo = 0 where WariPo > 0"
            sqlCom.CommandText = strSQL
            pRS = sqlCom.ExecuteReader()
        Catch ex As Exception
            DB_Error(ex.Message)
        Finally
            pRS.Close()
        End Try

        Try
            ' MkDir raises an error when the folder already exists, and that error is ignored.
            MkDir(pstrDataPath & "\data\pic")
        Catch ex As System.Exception

        End Try
        Dim tempDc As Integer
        ' GetDC(0) gives the screen's device context. LOGPIXELSX gives its horizontal DPI, stored
        ' in pshtScreenDPI, and the context is released right after.
        tempDc = tukPrint.GetDC(0) ' ディスプレイのアドレスをゲット
        pshtScreenDPI = tukPrint.GetDeviceCaps(tempDc, tukPrint.LOGPIXELSX) ' DPIをゲットする
        tukPrint.ReleaseDC(0, tempDc) ' ゲットしたアドレスを解放
    End Sub

#End Region

    Private Sub frmMDI_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
        ' TypeName returns the class name of the active child, so the matching form refreshes
        ' through its Re_View. frmOrder gets no refresh, and with no active child no case matches.
        Select Case TypeName(ActiveMdiChild)
            Case "frmCustView"
                frmCustView.Re_View()
            Case "frmDM"
                frmDM.Re_View()
            Case "frmKake"
                frmKake.Re_View()
            Case "frmOrder"
            Case "frmOut"
                frmOut.Re_View()
            Case "frmSalesView"
                frmSalesView.Re_View()
            Case "frmTop"
                frmTop.Re_View()
        End Select

        ' The register button follows the setting each time the window is activated, so a change
        ' made in a settings dialog shows without a restart.
        Dim intRegiYN As String = GetSetting("Deli_taro", "RP", "REGITYPE", "0")
        If intRegiYN = "0" Then
            btnTopIcon3.Enabled = False
        Else
            btnTopIcon3.Enabled = True
        End If

        mnuLogin.Text = RootLogin()
    End Sub

    ''' <summary>
    ''' 管理者のアカウント状態を元に、管理者ログイン・ログアウトの判別を行う
    ''' </summary>
    ''' <returns>管理者ログイン時の場合→「管理者ﾛｸﾞｱｳﾄ(&L)」，
    ''' 管理者ログアウト中の場合→「管理者ﾛｸﾞｲﾝ(&L)」を返します</returns>
    ''' <remarks></remarks>
    Public Function RootLogin() As String
        If blnRootLogin = True Then
            RootLogin = "管理者ﾛｸﾞｱｳﾄ(&L)"
        Else
            RootLogin = "管理者ﾛｸﾞｲﾝ(&L)"
        End If
    End Function

    Private Sub mnuMentBP_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMentBP.Click, Button15.Click
        ' Backup is allowed only on the machine that holds the database, by the same server-name
        ' test as in frmMDI_FormClosing.
        If pConName = NullCutter(Environment.MachineName) Or pConName = "(local)" Then
            frmBackUp.ShowDialog()
        Else
            MsgBox("データが他のコンピュータ上に置かれている為、バックアップできません" & vbCrLf & _
            "データを置いているコンピュータでバックアップを行って下さい。", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub mnuBPR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuBPR.Click, Button16.Click
        ' Restore uses the same local-server test as backup.
        If pConName = NullCutter(Environment.MachineName) Or pConName = "(local)" Then
            frmBackUpR.ShowDialog()
        Else
            MsgBox("データが他のコンピュータ上に置かれている為、復元できません" & vbCrLf & _
            "データを置いているコンピュータで復元を行って下さい。", MsgBoxStyle.Exclamation)
        End If
    End Sub

    Private Sub mnuSetShop_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetShop.Click, Button12.Click
        frmShop.ShowDialog()
    End Sub

    Private Sub mnuSetCTI_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetCTI.Click, Button14.Click
        frmDispSet.ShowDialog()
    End Sub

    Private Sub mnuSetStaff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetStaff.Click, Button13.Click
        frmStaffSet.ShowDialog()
    End Sub

    Private Sub mnuSetShien_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetShien.Click, Button11.Click
        frmShienSet.ShowDialog()
    End Sub

    Private Sub mnuSetMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSetMenu.Click, Button10.Click
        frmMenuSet.ShowDialog()
    End Sub

    Private Sub mnuCustNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustNew.Click, btnMenu11.Click
        frmCustNew.ShowDialog()
    End Sub

    Private Sub mnuCustSCD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustSCD.Click, btnMenu12.Click
        btnClose.Enabled = True
        frmCustView.MdiParent = Me
        frmCustView.WindowState = FormWindowState.Maximized
        frmCustView.Show()
        frmCustView.Activate()
    End Sub

    ''' <summary>
    ''' The active child is closed, and then the button disables itself once no child remains. Every
    ''' handler that opens a child enables it again.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Dim MDIChild As Form
        MDIChild = Me.ActiveMdiChild
        If MDIChild IsNot Nothing Then
            MDIChild.Close()
        End If
        MDIChild = Me.ActiveMdiChild
        If MDIChild Is Nothing Then
            btnClose.Enabled = False
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim MDIChild As Form
        MDIChild = Me.ActiveMdiChild
        MDIChild.WindowState = FormWindowState.Maximized
    End Sub
    Private Sub mnuVer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuVer.Click
        frmRegist.ShowDialog()
    End Sub

    Private Sub mnuSettei_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuSettei.Click
        frmSettei.ShowDialog()
    End Sub

    Private Sub mnuMokuji_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuMokuji.Click
        ' Help.ShowHelp opens the help file named by HELP_FILE_NAME in its topic view.
        Dim helpPro As New HelpProvider
        helpPro.HelpNamespace = HELP_FILE_NAME
        helpPro.SetHelpNavigator(Me, HelpNavigator.Topic)
        helpPro.SetShowHelp(Me, True)
        Help.ShowHelp(Me, helpPro.HelpNamespace, HelpNavigator.Topic)
    End Sub

    'ホームページ
    Private Sub mnuWeb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuWeb.Click
        ' Process.Start with a web address opens it in the default browser.
        Process.Start("http://www.product-site.example/")
    End Sub

    Private Sub mnuMainOrder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTopIcon1.Click, mnuMainOrder.Click, btnMenu02.Click
        ' frmTop is closed before the order form opens. mnuMainMain_Click shows it again later.
        frmTop.Close()
        btnClose.Enabled = True
        frmOrder.MdiParent = Me
        frmOrder.WindowState = FormWindowState.Maximized
        frmOrder.Show()
        frmOrder.Activate()
    End Sub

    Private Sub mnuCustTel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuCustTel.Click, btnMenu16.Click
        frmTelDataIn.ShowDialog()
    End Sub
End Class
