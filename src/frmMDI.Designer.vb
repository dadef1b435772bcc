Partial Class frmMDI
    Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード"

    '''<summary>
    '''デザイナ サポートに必要なメソッドです。
    '''このメソッドの内容をコード エディタで変更しないでください。
    '''</summary>
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMDI))
        Me.StatusBar1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._StatusBar1_Panel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me._StatusBar1_Panel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.imlTopMenu = New System.Windows.Forms.ImageList(Me.components)
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.mnuFile = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuExit = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMainMain = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMainOrder = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCust = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCustNew = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCustSCD = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCustChart = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCustDM = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCustRank = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuCustTel = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSales = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesSearch = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesChart = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesRank = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSalesKake = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegi = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegiInOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegiTotal = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegiInSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuRegiOutSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSet = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetMenu = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetShien = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetShop = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetStaff = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSetCTI = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMent = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMentBP = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuBPR = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuTool = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuSettei = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuWindow = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuHelp = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuMokuji = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuWeb = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuDataOut = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuZipDB = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.mnuVer = New System.Windows.Forms.ToolStripMenuItem()
        Me.mnuLogin = New System.Windows.Forms.ToolStripMenuItem()
        Me.picTitle = New System.Windows.Forms.Panel()
        Me._picPanel_5 = New System.Windows.Forms.Panel()
        Me._lblMenu_46 = New System.Windows.Forms.Label()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me._cmdPanel_5 = New System.Windows.Forms.Button()
        Me._lblMenu_10 = New System.Windows.Forms.Label()
        Me._lblMenu_45 = New System.Windows.Forms.Label()
        Me._picPanel_4 = New System.Windows.Forms.Panel()
        Me._cmdPanel_4 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me._lblMenu_22 = New System.Windows.Forms.Label()
        Me._lblMenu_33 = New System.Windows.Forms.Label()
        Me._lblMenu_7 = New System.Windows.Forms.Label()
        Me._lblMenu_8 = New System.Windows.Forms.Label()
        Me._lblMenu_9 = New System.Windows.Forms.Label()
        Me._picPanel_3 = New System.Windows.Forms.Panel()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me._cmdPanel_3 = New System.Windows.Forms.Button()
        Me._lblMenu_18 = New System.Windows.Forms.Label()
        Me._lblMenu_17 = New System.Windows.Forms.Label()
        Me._lblMenu_4 = New System.Windows.Forms.Label()
        Me._lblMenu_3 = New System.Windows.Forms.Label()
        Me._picPanel_2 = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me._cmdPanel_2 = New System.Windows.Forms.Button()
        Me._lblMenu_19 = New System.Windows.Forms.Label()
        Me._lblMenu_2 = New System.Windows.Forms.Label()
        Me._lblMenu_5 = New System.Windows.Forms.Label()
        Me._lblMenu_6 = New System.Windows.Forms.Label()
        Me._picPanel_1 = New System.Windows.Forms.Panel()
        Me.cmdUP = New System.Windows.Forms.Button()
        Me._cmdPanel_1 = New System.Windows.Forms.Button()
        Me.btnMenu16 = New System.Windows.Forms.Button()
        Me.btnMenu15 = New System.Windows.Forms.Button()
        Me.btnMenu14 = New System.Windows.Forms.Button()
        Me.btnMenu13 = New System.Windows.Forms.Button()
        Me.btnMenu12 = New System.Windows.Forms.Button()
        Me.btnMenu11 = New System.Windows.Forms.Button()
        Me.cmdDown = New System.Windows.Forms.Button()
        Me._lblMenu_16 = New System.Windows.Forms.Label()
        Me._lblMenu_15 = New System.Windows.Forms.Label()
        Me._lblMenu_14 = New System.Windows.Forms.Label()
        Me._lblMenu_11 = New System.Windows.Forms.Label()
        Me._lblMenu_12 = New System.Windows.Forms.Label()
        Me._lblMenu_13 = New System.Windows.Forms.Label()
        Me._picPanel_0 = New System.Windows.Forms.Panel()
        Me.btnMenu01 = New System.Windows.Forms.Button()
        Me.btnMenu02 = New System.Windows.Forms.Button()
        Me._cmdPanel_0 = New System.Windows.Forms.Button()
        Me._lblMenu_0 = New System.Windows.Forms.Label()
        Me._lblMenu_1 = New System.Windows.Forms.Label()
        Me.picHeader = New System.Windows.Forms.Panel()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblRenraku = New System.Windows.Forms.Label()
        Me.btnTopIcon3 = New System.Windows.Forms.Button()
        Me.btnTopIcon1 = New System.Windows.Forms.Button()
        Me.btnTopIcon0 = New System.Windows.Forms.Button()
        Me.imgTitle = New System.Windows.Forms.PictureBox()
        Me.SerialPort1 = New System.IO.Ports.SerialPort(Me.components)
        Me.StatusBar1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.picTitle.SuspendLayout()
        Me._picPanel_5.SuspendLayout()
        Me._picPanel_4.SuspendLayout()
        Me._picPanel_3.SuspendLayout()
        Me._picPanel_2.SuspendLayout()
        Me._picPanel_1.SuspendLayout()
        Me._picPanel_0.SuspendLayout()
        Me.picHeader.SuspendLayout()
        CType(Me.imgTitle, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'StatusBar1
        '
        Me.StatusBar1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel2, Me.ToolStripStatusLabel3})
        Me.StatusBar1.Location = New System.Drawing.Point(0, 551)
        Me.StatusBar1.Name = "StatusBar1"
        Me.StatusBar1.Size = New System.Drawing.Size(792, 22)
        Me.StatusBar1.TabIndex = 8
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(117, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(117, 17)
        Me.ToolStripStatusLabel2.Text = "ToolStripStatusLabel2"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(117, 17)
        Me.ToolStripStatusLabel3.Text = "ToolStripStatusLabel3"
        '
        '_StatusBar1_Panel4
        '
        Me._StatusBar1_Panel4.AutoSize = False
        Me._StatusBar1_Panel4.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._StatusBar1_Panel4.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._StatusBar1_Panel4.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel4.Name = "_StatusBar1_Panel4"
        Me._StatusBar1_Panel4.Size = New System.Drawing.Size(91, 22)
        Me._StatusBar1_Panel4.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me._StatusBar1_Panel4.TextImageRelation = System.Windows.Forms.TextImageRelation.TextBeforeImage
        '
        '_StatusBar1_Panel5
        '
        Me._StatusBar1_Panel5.AutoSize = False
        Me._StatusBar1_Panel5.BorderSides = CType((((System.Windows.Forms.ToolStripStatusLabelBorderSides.Left Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Top) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Right) _
            Or System.Windows.Forms.ToolStripStatusLabelBorderSides.Bottom), System.Windows.Forms.ToolStripStatusLabelBorderSides)
        Me._StatusBar1_Panel5.BorderStyle = System.Windows.Forms.Border3DStyle.Adjust
        Me._StatusBar1_Panel5.Margin = New System.Windows.Forms.Padding(0)
        Me._StatusBar1_Panel5.Name = "_StatusBar1_Panel5"
        Me._StatusBar1_Panel5.Size = New System.Drawing.Size(67, 22)
        Me._StatusBar1_Panel5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'imlTopMenu
        '
        Me.imlTopMenu.ImageStream = CType(resources.GetObject("imlTopMenu.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.imlTopMenu.TransparentColor = System.Drawing.Color.Transparent
        Me.imlTopMenu.Images.SetKeyName(0, "TUNEUP.ICO")
        Me.imlTopMenu.Images.SetKeyName(1, "yoyaku.ico")
        Me.imlTopMenu.Images.SetKeyName(2, "regi.GIF")
        Me.imlTopMenu.Images.SetKeyName(3, "INETCPLC_07.ICO")
        Me.imlTopMenu.Images.SetKeyName(4, "CRDFLE04.ICO")
        Me.imlTopMenu.Images.SetKeyName(5, "GRAPH07.ICO")
        Me.imlTopMenu.Images.SetKeyName(6, "MAIL12.ICO")
        Me.imlTopMenu.Images.SetKeyName(7, "gr.ico")
        Me.imlTopMenu.Images.SetKeyName(8, "MSGR2EN_0.ICO")
        Me.imlTopMenu.Images.SetKeyName(9, "news.ico")
        Me.imlTopMenu.Images.SetKeyName(10, "regi_s.ico")
        Me.imlTopMenu.Images.SetKeyName(11, "ACTIVITL.ICO")
        Me.imlTopMenu.Images.SetKeyName(12, "regiset_in.ico")
        Me.imlTopMenu.Images.SetKeyName(13, "regiset_out.ico")
        Me.imlTopMenu.Images.SetKeyName(14, "top.ico")
        Me.imlTopMenu.Images.SetKeyName(15, "2.ico")
        Me.imlTopMenu.Images.SetKeyName(16, "MSO9_01.ICO")
        Me.imlTopMenu.Images.SetKeyName(17, "OLKFSTUB_08.ICO")
        Me.imlTopMenu.Images.SetKeyName(18, "cti.ico")
        Me.imlTopMenu.Images.SetKeyName(19, "MSCONFIG.ICO")
        Me.imlTopMenu.Images.SetKeyName(20, "Srw.ico")
        '
        'MenuStrip1
        '
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuFile, Me.mnuMenu, Me.mnuTool, Me.mnuWindow, Me.mnuHelp, Me.mnuLogin})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.MenuStrip1.Size = New System.Drawing.Size(792, 24)
        Me.MenuStrip1.TabIndex = 23
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'mnuFile
        '
        Me.mnuFile.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuExit})
        Me.mnuFile.Name = "mnuFile"
        Me.mnuFile.Size = New System.Drawing.Size(60, 20)
        Me.mnuFile.Text = "ﾌｧｲﾙ(&F)"
        '
        'mnuExit
        '
        Me.mnuExit.Name = "mnuExit"
        Me.mnuExit.Size = New System.Drawing.Size(109, 22)
        Me.mnuExit.Text = "終了(&X)"
        '
        'mnuMenu
        '
        Me.mnuMenu.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMain, Me.mnuCust, Me.mnuSales, Me.mnuRegi, Me.mnuSet, Me.mnuMent})
        Me.mnuMenu.Name = "mnuMenu"
        Me.mnuMenu.Size = New System.Drawing.Size(61, 20)
        Me.mnuMenu.Text = "ﾒﾆｭｰ(&M)"
        '
        'mnuMain
        '
        Me.mnuMain.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMainMain, Me.mnuMainOrder})
        Me.mnuMain.Name = "mnuMain"
        Me.mnuMain.Size = New System.Drawing.Size(146, 22)
        Me.mnuMain.Text = "ﾒｲﾝﾒﾆｭｰ(&M)"
        '
        'mnuMainMain
        '
        Me.mnuMainMain.Name = "mnuMainMain"
        Me.mnuMainMain.Size = New System.Drawing.Size(134, 22)
        Me.mnuMainMain.Text = "注文状況(&J)"
        '
        'mnuMainOrder
        '
        Me.mnuMainOrder.Name = "mnuMainOrder"
        Me.mnuMainOrder.Size = New System.Drawing.Size(134, 22)
        Me.mnuMainOrder.Text = "注文受付(&U)"
        '
        'mnuCust
        '
        Me.mnuCust.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuCustNew, Me.mnuCustSCD, Me.mnuCustChart, Me.mnuCustDM, Me.mnuCustRank, Me.mnuCustTel})
        Me.mnuCust.Name = "mnuCust"
        Me.mnuCust.Size = New System.Drawing.Size(146, 22)
        Me.mnuCust.Text = "顧客管理(&C)"
        '
        'mnuCustNew
        '
        Me.mnuCustNew.Name = "mnuCustNew"
        Me.mnuCustNew.Size = New System.Drawing.Size(169, 22)
        Me.mnuCustNew.Text = "新規登録(&N)"
        '
        'mnuCustSCD
        '
        Me.mnuCustSCD.Name = "mnuCustSCD"
        Me.mnuCustSCD.Size = New System.Drawing.Size(169, 22)
        Me.mnuCustSCD.Text = "検索・変更・削除(&S)"
        '
        'mnuCustChart
        '
        Me.mnuCustChart.Name = "mnuCustChart"
        Me.mnuCustChart.Size = New System.Drawing.Size(169, 22)
        Me.mnuCustChart.Text = "顧客分析(&B)"
        '
        'mnuCustDM
        '
        Me.mnuCustDM.Name = "mnuCustDM"
        Me.mnuCustDM.Size = New System.Drawing.Size(169, 22)
        Me.mnuCustDM.Text = "DM発行(&D)"
        '
        'mnuCustRank
        '
        Me.mnuCustRank.Name = "mnuCustRank"
        Me.mnuCustRank.Size = New System.Drawing.Size(169, 22)
        Me.mnuCustRank.Text = "顧客ランク設定(&R)"
        '
        'mnuCustTel
        '
        Me.mnuCustTel.Name = "mnuCustTel"
        Me.mnuCustTel.Size = New System.Drawing.Size(169, 22)
        Me.mnuCustTel.Text = "電話帳データ(&T)"
        '
        'mnuSales
        '
        Me.mnuSales.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSalesSearch, Me.mnuSalesChart, Me.mnuSalesRank, Me.mnuSalesKake})
        Me.mnuSales.Name = "mnuSales"
        Me.mnuSales.Size = New System.Drawing.Size(146, 22)
        Me.mnuSales.Text = "売上管理(&U)"
        '
        'mnuSalesSearch
        '
        Me.mnuSalesSearch.Name = "mnuSalesSearch"
        Me.mnuSalesSearch.Size = New System.Drawing.Size(141, 22)
        Me.mnuSalesSearch.Text = "売上検索(&S)"
        '
        'mnuSalesChart
        '
        Me.mnuSalesChart.Name = "mnuSalesChart"
        Me.mnuSalesChart.Size = New System.Drawing.Size(141, 22)
        Me.mnuSalesChart.Text = "売上分析(&B)"
        '
        'mnuSalesRank
        '
        Me.mnuSalesRank.Name = "mnuSalesRank"
        Me.mnuSalesRank.Size = New System.Drawing.Size(141, 22)
        Me.mnuSalesRank.Text = "ランク分析(&R)"
        '
        'mnuSalesKake
        '
        Me.mnuSalesKake.Name = "mnuSalesKake"
        Me.mnuSalesKake.Size = New System.Drawing.Size(141, 22)
        Me.mnuSalesKake.Text = "掛売り集計(&K)"
        '
        'mnuRegi
        '
        Me.mnuRegi.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuRegiInOut, Me.mnuRegiTotal, Me.mnuRegiInSet, Me.mnuRegiOutSet})
        Me.mnuRegi.Name = "mnuRegi"
        Me.mnuRegi.Size = New System.Drawing.Size(146, 22)
        Me.mnuRegi.Text = "入出金管理(&R)"
        '
        'mnuRegiInOut
        '
        Me.mnuRegiInOut.Name = "mnuRegiInOut"
        Me.mnuRegiInOut.Size = New System.Drawing.Size(158, 22)
        Me.mnuRegiInOut.Text = "レジ入出金(&M)"
        '
        'mnuRegiTotal
        '
        Me.mnuRegiTotal.Name = "mnuRegiTotal"
        Me.mnuRegiTotal.Size = New System.Drawing.Size(158, 22)
        Me.mnuRegiTotal.Text = "入出金集計(&T)"
        '
        'mnuRegiInSet
        '
        Me.mnuRegiInSet.Name = "mnuRegiInSet"
        Me.mnuRegiInSet.Size = New System.Drawing.Size(158, 22)
        Me.mnuRegiInSet.Text = "入金項目設定(&I)"
        '
        'mnuRegiOutSet
        '
        Me.mnuRegiOutSet.Name = "mnuRegiOutSet"
        Me.mnuRegiOutSet.Size = New System.Drawing.Size(158, 22)
        Me.mnuRegiOutSet.Text = "出金項目設定(&O)"
        '
        'mnuSet
        '
        Me.mnuSet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSetMenu, Me.mnuSetShien, Me.mnuSetShop, Me.mnuSetStaff, Me.mnuSetCTI})
        Me.mnuSet.Name = "mnuSet"
        Me.mnuSet.Size = New System.Drawing.Size(146, 22)
        Me.mnuSet.Text = "設定(&S)"
        '
        'mnuSetMenu
        '
        Me.mnuSetMenu.Name = "mnuSetMenu"
        Me.mnuSetMenu.Size = New System.Drawing.Size(162, 22)
        Me.mnuSetMenu.Text = "出前ﾒﾆｭｰ設定(&M)"
        '
        'mnuSetShien
        '
        Me.mnuSetShien.Name = "mnuSetShien"
        Me.mnuSetShien.Size = New System.Drawing.Size(162, 22)
        Me.mnuSetShien.Text = "入力支援(&H)"
        '
        'mnuSetShop
        '
        Me.mnuSetShop.Name = "mnuSetShop"
        Me.mnuSetShop.Size = New System.Drawing.Size(162, 22)
        Me.mnuSetShop.Text = "店舗設定(&S)"
        '
        'mnuSetStaff
        '
        Me.mnuSetStaff.Name = "mnuSetStaff"
        Me.mnuSetStaff.Size = New System.Drawing.Size(162, 22)
        Me.mnuSetStaff.Text = "ｽﾀｯﾌ設定(&F)"
        '
        'mnuSetCTI
        '
        Me.mnuSetCTI.Name = "mnuSetCTI"
        Me.mnuSetCTI.Size = New System.Drawing.Size(162, 22)
        Me.mnuSetCTI.Text = "CTI設定(&C)"
        '
        'mnuMent
        '
        Me.mnuMent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMentBP, Me.mnuBPR})
        Me.mnuMent.Name = "mnuMent"
        Me.mnuMent.Size = New System.Drawing.Size(146, 22)
        Me.mnuMent.Text = "ﾒﾝﾃﾅﾝｽ(&T)"
        '
        'mnuMentBP
        '
        Me.mnuMentBP.Name = "mnuMentBP"
        Me.mnuMentBP.Size = New System.Drawing.Size(194, 22)
        Me.mnuMentBP.Text = "ﾊﾞｯｸｱｯﾌﾟ(&B)"
        '
        'mnuBPR
        '
        Me.mnuBPR.Name = "mnuBPR"
        Me.mnuBPR.Size = New System.Drawing.Size(194, 22)
        Me.mnuBPR.Text = "ﾊﾞｯｸｱｯﾌﾟﾌｧｲﾙの復元(&R)"
        '
        'mnuTool
        '
        Me.mnuTool.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuSettei})
        Me.mnuTool.Name = "mnuTool"
        Me.mnuTool.Size = New System.Drawing.Size(55, 20)
        Me.mnuTool.Text = "ﾂｰﾙ(&T)"
        '
        'mnuSettei
        '
        Me.mnuSettei.Name = "mnuSettei"
        Me.mnuSettei.Size = New System.Drawing.Size(139, 22)
        Me.mnuSettei.Text = "詳細設定(&S)..."
        '
        'mnuWindow
        '
        Me.mnuWindow.Name = "mnuWindow"
        Me.mnuWindow.Size = New System.Drawing.Size(71, 20)
        Me.mnuWindow.Text = "ｳｨﾝﾄﾞｳ(&W)"
        '
        'mnuHelp
        '
        Me.mnuHelp.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnuMokuji, Me.ToolStripMenuItem1, Me.mnuWeb, Me.ToolStripMenuItem2, Me.mnuDataOut, Me.mnuZipDB, Me.ToolStripMenuItem3, Me.mnuVer})
        Me.mnuHelp.Name = "mnuHelp"
        Me.mnuHelp.Size = New System.Drawing.Size(58, 20)
        Me.mnuHelp.Text = "ﾍﾙﾌﾟ(&H)"
        '
        'mnuMokuji
        '
        Me.mnuMokuji.Name = "mnuMokuji"
        Me.mnuMokuji.Size = New System.Drawing.Size(157, 22)
        Me.mnuMokuji.Text = "目次(&C)"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(154, 6)
        '
        'mnuWeb
        '
        Me.mnuWeb.Name = "mnuWeb"
        Me.mnuWeb.Size = New System.Drawing.Size(157, 22)
        Me.mnuWeb.Text = "WEB ﾍﾟｰｼﾞ(&W)"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(154, 6)
        '
        'mnuDataOut
        '
        Me.mnuDataOut.Name = "mnuDataOut"
        Me.mnuDataOut.Size = New System.Drawing.Size(157, 22)
        Me.mnuDataOut.Text = "ﾃﾞｰﾀ送信(&D)"
        '
        'mnuZipDB
        '
        Me.mnuZipDB.Name = "mnuZipDB"
        Me.mnuZipDB.Size = New System.Drawing.Size(157, 22)
        Me.mnuZipDB.Text = "〒マスター登録(&Z)"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(154, 6)
        '
        'mnuVer
        '
        Me.mnuVer.Name = "mnuVer"
        Me.mnuVer.Size = New System.Drawing.Size(157, 22)
        Me.mnuVer.Text = "ﾗｲｾﾝｽ情報(&A)..."
        '
        'mnuLogin
        '
        Me.mnuLogin.Name = "mnuLogin"
        Me.mnuLogin.Size = New System.Drawing.Size(97, 20)
        Me.mnuLogin.Text = "管理者ﾛｸﾞｲﾝ(&L)"
        '
        'picTitle
        '
        Me.picTitle.BackColor = System.Drawing.SystemColors.Control
        Me.picTitle.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picTitle.Controls.Add(Me._picPanel_5)
        Me.picTitle.Controls.Add(Me._picPanel_4)
        Me.picTitle.Controls.Add(Me._picPanel_3)
        Me.picTitle.Controls.Add(Me._picPanel_2)
        Me.picTitle.Controls.Add(Me._picPanel_1)
        Me.picTitle.Controls.Add(Me._picPanel_0)
        Me.picTitle.Cursor = System.Windows.Forms.Cursors.Default
        Me.picTitle.Dock = System.Windows.Forms.DockStyle.Left
        Me.picTitle.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picTitle.Location = New System.Drawing.Point(0, 66)
        Me.picTitle.Name = "picTitle"
        Me.picTitle.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picTitle.Size = New System.Drawing.Size(100, 485)
        Me.picTitle.TabIndex = 25
        '
        '_picPanel_5
        '
        Me._picPanel_5.BackColor = System.Drawing.SystemColors.Window
        Me._picPanel_5.BackgroundImage = CType(resources.GetObject("_picPanel_5.BackgroundImage"), System.Drawing.Image)
        Me._picPanel_5.Controls.Add(Me._lblMenu_46)
        Me._picPanel_5.Controls.Add(Me.Button16)
        Me._picPanel_5.Controls.Add(Me.Button15)
        Me._picPanel_5.Controls.Add(Me._cmdPanel_5)
        Me._picPanel_5.Controls.Add(Me._lblMenu_10)
        Me._picPanel_5.Controls.Add(Me._lblMenu_45)
        Me._picPanel_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPanel_5.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picPanel_5.Location = New System.Drawing.Point(0, 115)
        Me._picPanel_5.Name = "_picPanel_5"
        Me._picPanel_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPanel_5.Size = New System.Drawing.Size(97, 297)
        Me._picPanel_5.TabIndex = 23
        '
        '_lblMenu_46
        '
        Me._lblMenu_46.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_46.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_46.ForeColor = System.Drawing.SystemColors.MenuText
        Me._lblMenu_46.Location = New System.Drawing.Point(0, 159)
        Me._lblMenu_46.Name = "_lblMenu_46"
        Me._lblMenu_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_46.Size = New System.Drawing.Size(101, 16)
        Me._lblMenu_46.TabIndex = 24
        Me._lblMenu_46.Text = "復元"
        Me._lblMenu_46.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.Transparent
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button16.FlatAppearance.BorderSize = 0
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.ForeColor = System.Drawing.SystemColors.Control
        Me.Button16.ImageIndex = 19
        Me.Button16.ImageList = Me.imlTopMenu
        Me.Button16.Location = New System.Drawing.Point(32, 105)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(36, 36)
        Me.Button16.TabIndex = 59
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.Transparent
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button15.FlatAppearance.BorderSize = 0
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.ForeColor = System.Drawing.SystemColors.Control
        Me.Button15.ImageIndex = 20
        Me.Button15.ImageList = Me.imlTopMenu
        Me.Button15.Location = New System.Drawing.Point(32, 40)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(36, 36)
        Me.Button15.TabIndex = 58
        Me.Button15.UseVisualStyleBackColor = False
        '
        '_cmdPanel_5
        '
        Me._cmdPanel_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPanel_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPanel_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdPanel_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPanel_5.Location = New System.Drawing.Point(0, 0)
        Me._cmdPanel_5.Name = "_cmdPanel_5"
        Me._cmdPanel_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPanel_5.Size = New System.Drawing.Size(97, 23)
        Me._cmdPanel_5.TabIndex = 33
        Me._cmdPanel_5.Tag = "5"
        Me._cmdPanel_5.Text = "メンテナンス"
        Me._cmdPanel_5.UseVisualStyleBackColor = False
        '
        '_lblMenu_10
        '
        Me._lblMenu_10.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_10.ForeColor = System.Drawing.SystemColors.MenuText
        Me._lblMenu_10.Location = New System.Drawing.Point(0, 80)
        Me._lblMenu_10.Name = "_lblMenu_10"
        Me._lblMenu_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_10.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_10.TabIndex = 26
        Me._lblMenu_10.Text = "ﾊﾞｯｸｱｯﾌﾟ"
        Me._lblMenu_10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_45
        '
        Me._lblMenu_45.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_45.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_45.ForeColor = System.Drawing.SystemColors.MenuText
        Me._lblMenu_45.Location = New System.Drawing.Point(0, 143)
        Me._lblMenu_45.Name = "_lblMenu_45"
        Me._lblMenu_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_45.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_45.TabIndex = 25
        Me._lblMenu_45.Text = "ﾊﾞｯｸｱｯﾌﾟﾌｧｲﾙの"
        Me._lblMenu_45.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_picPanel_4
        '
        Me._picPanel_4.BackColor = System.Drawing.SystemColors.Window
        Me._picPanel_4.BackgroundImage = CType(resources.GetObject("_picPanel_4.BackgroundImage"), System.Drawing.Image)
        Me._picPanel_4.Controls.Add(Me._cmdPanel_4)
        Me._picPanel_4.Controls.Add(Me.Button14)
        Me._picPanel_4.Controls.Add(Me.Button13)
        Me._picPanel_4.Controls.Add(Me.Button12)
        Me._picPanel_4.Controls.Add(Me.Button11)
        Me._picPanel_4.Controls.Add(Me.Button10)
        Me._picPanel_4.Controls.Add(Me._lblMenu_22)
        Me._picPanel_4.Controls.Add(Me._lblMenu_33)
        Me._picPanel_4.Controls.Add(Me._lblMenu_7)
        Me._picPanel_4.Controls.Add(Me._lblMenu_8)
        Me._picPanel_4.Controls.Add(Me._lblMenu_9)
        Me._picPanel_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPanel_4.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picPanel_4.Location = New System.Drawing.Point(0, 92)
        Me._picPanel_4.Name = "_picPanel_4"
        Me._picPanel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPanel_4.Size = New System.Drawing.Size(97, 361)
        Me._picPanel_4.TabIndex = 19
        '
        '_cmdPanel_4
        '
        Me._cmdPanel_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPanel_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPanel_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdPanel_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPanel_4.Location = New System.Drawing.Point(0, 0)
        Me._cmdPanel_4.Name = "_cmdPanel_4"
        Me._cmdPanel_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPanel_4.Size = New System.Drawing.Size(97, 23)
        Me._cmdPanel_4.TabIndex = 43
        Me._cmdPanel_4.Tag = "4"
        Me._cmdPanel_4.Text = "設定"
        Me._cmdPanel_4.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Transparent
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button14.FlatAppearance.BorderSize = 0
        Me.Button14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.ForeColor = System.Drawing.SystemColors.Control
        Me.Button14.ImageIndex = 18
        Me.Button14.ImageList = Me.imlTopMenu
        Me.Button14.Location = New System.Drawing.Point(32, 300)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(36, 36)
        Me.Button14.TabIndex = 61
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Transparent
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button13.FlatAppearance.BorderSize = 0
        Me.Button13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.ForeColor = System.Drawing.SystemColors.Control
        Me.Button13.ImageIndex = 17
        Me.Button13.ImageList = Me.imlTopMenu
        Me.Button13.Location = New System.Drawing.Point(32, 235)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(36, 36)
        Me.Button13.TabIndex = 60
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Transparent
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button12.FlatAppearance.BorderSize = 0
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.ForeColor = System.Drawing.SystemColors.Control
        Me.Button12.ImageIndex = 16
        Me.Button12.ImageList = Me.imlTopMenu
        Me.Button12.Location = New System.Drawing.Point(32, 170)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(36, 36)
        Me.Button12.TabIndex = 59
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Transparent
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button11.FlatAppearance.BorderSize = 0
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.ForeColor = System.Drawing.SystemColors.Control
        Me.Button11.ImageIndex = 15
        Me.Button11.ImageList = Me.imlTopMenu
        Me.Button11.Location = New System.Drawing.Point(32, 105)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(36, 36)
        Me.Button11.TabIndex = 58
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.ForeColor = System.Drawing.SystemColors.Control
        Me.Button10.ImageIndex = 14
        Me.Button10.ImageList = Me.imlTopMenu
        Me.Button10.Location = New System.Drawing.Point(32, 40)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(36, 36)
        Me.Button10.TabIndex = 57
        Me.Button10.UseVisualStyleBackColor = False
        '
        '_lblMenu_22
        '
        Me._lblMenu_22.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_22.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMenu_22.Location = New System.Drawing.Point(0, 143)
        Me._lblMenu_22.Name = "_lblMenu_22"
        Me._lblMenu_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_22.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_22.TabIndex = 30
        Me._lblMenu_22.Text = "入力支援設定"
        Me._lblMenu_22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_33
        '
        Me._lblMenu_33.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_33.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._lblMenu_33.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMenu_33.Location = New System.Drawing.Point(0, 338)
        Me._lblMenu_33.Name = "_lblMenu_33"
        Me._lblMenu_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_33.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_33.TabIndex = 29
        Me._lblMenu_33.Text = "CTI設定"
        Me._lblMenu_33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_7
        '
        Me._lblMenu_7.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_7.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMenu_7.Location = New System.Drawing.Point(0, 78)
        Me._lblMenu_7.Name = "_lblMenu_7"
        Me._lblMenu_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_7.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_7.TabIndex = 22
        Me._lblMenu_7.Text = "メニュー設定"
        Me._lblMenu_7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_8
        '
        Me._lblMenu_8.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_8.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMenu_8.Location = New System.Drawing.Point(0, 208)
        Me._lblMenu_8.Name = "_lblMenu_8"
        Me._lblMenu_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_8.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_8.TabIndex = 21
        Me._lblMenu_8.Text = "店舗設定"
        Me._lblMenu_8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_9
        '
        Me._lblMenu_9.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_9.ForeColor = System.Drawing.SystemColors.WindowText
        Me._lblMenu_9.Location = New System.Drawing.Point(0, 273)
        Me._lblMenu_9.Name = "_lblMenu_9"
        Me._lblMenu_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_9.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_9.TabIndex = 20
        Me._lblMenu_9.Text = "スタッフ設定"
        Me._lblMenu_9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_picPanel_3
        '
        Me._picPanel_3.BackColor = System.Drawing.SystemColors.Window
        Me._picPanel_3.BackgroundImage = CType(resources.GetObject("_picPanel_3.BackgroundImage"), System.Drawing.Image)
        Me._picPanel_3.Controls.Add(Me.Button9)
        Me._picPanel_3.Controls.Add(Me.Button8)
        Me._picPanel_3.Controls.Add(Me.Button7)
        Me._picPanel_3.Controls.Add(Me.Button6)
        Me._picPanel_3.Controls.Add(Me._cmdPanel_3)
        Me._picPanel_3.Controls.Add(Me._lblMenu_18)
        Me._picPanel_3.Controls.Add(Me._lblMenu_17)
        Me._picPanel_3.Controls.Add(Me._lblMenu_4)
        Me._picPanel_3.Controls.Add(Me._lblMenu_3)
        Me._picPanel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPanel_3.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picPanel_3.Location = New System.Drawing.Point(0, 69)
        Me._picPanel_3.Name = "_picPanel_3"
        Me._picPanel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPanel_3.Size = New System.Drawing.Size(97, 321)
        Me._picPanel_3.TabIndex = 36
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Transparent
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.ForeColor = System.Drawing.SystemColors.Control
        Me.Button9.ImageIndex = 13
        Me.Button9.ImageList = Me.imlTopMenu
        Me.Button9.Location = New System.Drawing.Point(32, 235)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(36, 36)
        Me.Button9.TabIndex = 59
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Transparent
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.ForeColor = System.Drawing.SystemColors.Control
        Me.Button8.ImageIndex = 12
        Me.Button8.ImageList = Me.imlTopMenu
        Me.Button8.Location = New System.Drawing.Point(32, 170)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(36, 36)
        Me.Button8.TabIndex = 58
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Transparent
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.ForeColor = System.Drawing.SystemColors.Control
        Me.Button7.ImageIndex = 11
        Me.Button7.ImageList = Me.imlTopMenu
        Me.Button7.Location = New System.Drawing.Point(32, 105)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(36, 36)
        Me.Button7.TabIndex = 57
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Transparent
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.SystemColors.Control
        Me.Button6.ImageIndex = 10
        Me.Button6.ImageList = Me.imlTopMenu
        Me.Button6.Location = New System.Drawing.Point(32, 40)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(36, 36)
        Me.Button6.TabIndex = 56
        Me.Button6.UseVisualStyleBackColor = False
        '
        '_cmdPanel_3
        '
        Me._cmdPanel_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPanel_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPanel_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdPanel_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPanel_3.Location = New System.Drawing.Point(0, 0)
        Me._cmdPanel_3.Name = "_cmdPanel_3"
        Me._cmdPanel_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPanel_3.Size = New System.Drawing.Size(97, 23)
        Me._cmdPanel_3.TabIndex = 50
        Me._cmdPanel_3.Tag = "3"
        Me._cmdPanel_3.Text = "入出金管理"
        Me._cmdPanel_3.UseVisualStyleBackColor = False
        '
        '_lblMenu_18
        '
        Me._lblMenu_18.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_18.ForeColor = System.Drawing.SystemColors.MenuText
        Me._lblMenu_18.Location = New System.Drawing.Point(0, 273)
        Me._lblMenu_18.Name = "_lblMenu_18"
        Me._lblMenu_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_18.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_18.TabIndex = 41
        Me._lblMenu_18.Text = "出金項目設定"
        Me._lblMenu_18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_17
        '
        Me._lblMenu_17.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_17.ForeColor = System.Drawing.SystemColors.MenuText
        Me._lblMenu_17.Location = New System.Drawing.Point(0, 208)
        Me._lblMenu_17.Name = "_lblMenu_17"
        Me._lblMenu_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_17.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_17.TabIndex = 40
        Me._lblMenu_17.Text = "入金項目設定"
        Me._lblMenu_17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_4
        '
        Me._lblMenu_4.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_4.ForeColor = System.Drawing.SystemColors.MenuText
        Me._lblMenu_4.Location = New System.Drawing.Point(0, 143)
        Me._lblMenu_4.Name = "_lblMenu_4"
        Me._lblMenu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_4.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_4.TabIndex = 39
        Me._lblMenu_4.Text = "入出金集計"
        Me._lblMenu_4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_3
        '
        Me._lblMenu_3.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_3.ForeColor = System.Drawing.SystemColors.MenuText
        Me._lblMenu_3.Location = New System.Drawing.Point(0, 78)
        Me._lblMenu_3.Name = "_lblMenu_3"
        Me._lblMenu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_3.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_3.TabIndex = 38
        Me._lblMenu_3.Text = "レジ入出金"
        Me._lblMenu_3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_picPanel_2
        '
        Me._picPanel_2.BackColor = System.Drawing.SystemColors.Window
        Me._picPanel_2.BackgroundImage = CType(resources.GetObject("_picPanel_2.BackgroundImage"), System.Drawing.Image)
        Me._picPanel_2.Controls.Add(Me.Button5)
        Me._picPanel_2.Controls.Add(Me.Button4)
        Me._picPanel_2.Controls.Add(Me.Button3)
        Me._picPanel_2.Controls.Add(Me.Button2)
        Me._picPanel_2.Controls.Add(Me._cmdPanel_2)
        Me._picPanel_2.Controls.Add(Me._lblMenu_19)
        Me._picPanel_2.Controls.Add(Me._lblMenu_2)
        Me._picPanel_2.Controls.Add(Me._lblMenu_5)
        Me._picPanel_2.Controls.Add(Me._lblMenu_6)
        Me._picPanel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPanel_2.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picPanel_2.Location = New System.Drawing.Point(0, 46)
        Me._picPanel_2.Name = "_picPanel_2"
        Me._picPanel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPanel_2.Size = New System.Drawing.Size(97, 331)
        Me._picPanel_2.TabIndex = 37
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Transparent
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.ForeColor = System.Drawing.SystemColors.Control
        Me.Button5.ImageIndex = 9
        Me.Button5.ImageList = Me.imlTopMenu
        Me.Button5.Location = New System.Drawing.Point(32, 235)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(36, 36)
        Me.Button5.TabIndex = 59
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.SystemColors.Control
        Me.Button4.ImageIndex = 7
        Me.Button4.ImageList = Me.imlTopMenu
        Me.Button4.Location = New System.Drawing.Point(32, 170)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(36, 36)
        Me.Button4.TabIndex = 58
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Transparent
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.SystemColors.Control
        Me.Button3.ImageIndex = 5
        Me.Button3.ImageList = Me.imlTopMenu
        Me.Button3.Location = New System.Drawing.Point(32, 105)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(36, 36)
        Me.Button3.TabIndex = 56
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Transparent
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.ForeColor = System.Drawing.SystemColors.Control
        Me.Button2.ImageIndex = 4
        Me.Button2.ImageList = Me.imlTopMenu
        Me.Button2.Location = New System.Drawing.Point(32, 40)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(36, 36)
        Me.Button2.TabIndex = 55
        Me.Button2.UseVisualStyleBackColor = False
        '
        '_cmdPanel_2
        '
        Me._cmdPanel_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPanel_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPanel_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdPanel_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPanel_2.Location = New System.Drawing.Point(0, 0)
        Me._cmdPanel_2.Name = "_cmdPanel_2"
        Me._cmdPanel_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPanel_2.Size = New System.Drawing.Size(97, 23)
        Me._cmdPanel_2.TabIndex = 52
        Me._cmdPanel_2.Tag = "2"
        Me._cmdPanel_2.Text = "売上管理"
        Me._cmdPanel_2.UseVisualStyleBackColor = False
        '
        '_lblMenu_19
        '
        Me._lblMenu_19.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_19.Location = New System.Drawing.Point(0, 273)
        Me._lblMenu_19.Name = "_lblMenu_19"
        Me._lblMenu_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_19.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_19.TabIndex = 42
        Me._lblMenu_19.Text = "掛売り管理"
        Me._lblMenu_19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_2
        '
        Me._lblMenu_2.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_2.Location = New System.Drawing.Point(0, 208)
        Me._lblMenu_2.Name = "_lblMenu_2"
        Me._lblMenu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_2.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_2.TabIndex = 35
        Me._lblMenu_2.Text = "ランク分析"
        Me._lblMenu_2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_5
        '
        Me._lblMenu_5.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_5.Location = New System.Drawing.Point(0, 78)
        Me._lblMenu_5.Name = "_lblMenu_5"
        Me._lblMenu_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_5.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_5.TabIndex = 18
        Me._lblMenu_5.Text = "売上検索"
        Me._lblMenu_5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_6
        '
        Me._lblMenu_6.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_6.Location = New System.Drawing.Point(0, 143)
        Me._lblMenu_6.Name = "_lblMenu_6"
        Me._lblMenu_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_6.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_6.TabIndex = 17
        Me._lblMenu_6.Text = "売上分析"
        Me._lblMenu_6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_picPanel_1
        '
        Me._picPanel_1.BackColor = System.Drawing.SystemColors.Window
        Me._picPanel_1.BackgroundImage = CType(resources.GetObject("_picPanel_1.BackgroundImage"), System.Drawing.Image)
        Me._picPanel_1.Controls.Add(Me.cmdUP)
        Me._picPanel_1.Controls.Add(Me._cmdPanel_1)
        Me._picPanel_1.Controls.Add(Me.btnMenu16)
        Me._picPanel_1.Controls.Add(Me.btnMenu15)
        Me._picPanel_1.Controls.Add(Me.btnMenu14)
        Me._picPanel_1.Controls.Add(Me.btnMenu13)
        Me._picPanel_1.Controls.Add(Me.btnMenu12)
        Me._picPanel_1.Controls.Add(Me.btnMenu11)
        Me._picPanel_1.Controls.Add(Me.cmdDown)
        Me._picPanel_1.Controls.Add(Me._lblMenu_16)
        Me._picPanel_1.Controls.Add(Me._lblMenu_15)
        Me._picPanel_1.Controls.Add(Me._lblMenu_14)
        Me._picPanel_1.Controls.Add(Me._lblMenu_11)
        Me._picPanel_1.Controls.Add(Me._lblMenu_12)
        Me._picPanel_1.Controls.Add(Me._lblMenu_13)
        Me._picPanel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPanel_1.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picPanel_1.Location = New System.Drawing.Point(0, 23)
        Me._picPanel_1.Name = "_picPanel_1"
        Me._picPanel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPanel_1.Size = New System.Drawing.Size(96, 440)
        Me._picPanel_1.TabIndex = 13
        '
        'cmdUP
        '
        Me.cmdUP.BackColor = System.Drawing.SystemColors.Control
        Me.cmdUP.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdUP.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdUP.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdUP.Image = CType(resources.GetObject("cmdUP.Image"), System.Drawing.Image)
        Me.cmdUP.Location = New System.Drawing.Point(80, 24)
        Me.cmdUP.Name = "cmdUP"
        Me.cmdUP.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdUP.Size = New System.Drawing.Size(17, 17)
        Me.cmdUP.TabIndex = 33
        Me.cmdUP.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdUP.UseVisualStyleBackColor = False
        Me.cmdUP.Visible = False
        '
        '_cmdPanel_1
        '
        Me._cmdPanel_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPanel_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPanel_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdPanel_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPanel_1.Location = New System.Drawing.Point(0, 0)
        Me._cmdPanel_1.Name = "_cmdPanel_1"
        Me._cmdPanel_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPanel_1.Size = New System.Drawing.Size(97, 23)
        Me._cmdPanel_1.TabIndex = 52
        Me._cmdPanel_1.Tag = "1"
        Me._cmdPanel_1.Text = "顧客管理"
        Me._cmdPanel_1.UseVisualStyleBackColor = False
        '
        'btnMenu16
        '
        Me.btnMenu16.BackColor = System.Drawing.Color.Transparent
        Me.btnMenu16.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMenu16.FlatAppearance.BorderSize = 0
        Me.btnMenu16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnMenu16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMenu16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenu16.ForeColor = System.Drawing.SystemColors.Control
        Me.btnMenu16.ImageIndex = 8
        Me.btnMenu16.ImageList = Me.imlTopMenu
        Me.btnMenu16.Location = New System.Drawing.Point(32, 365)
        Me.btnMenu16.Name = "btnMenu16"
        Me.btnMenu16.Size = New System.Drawing.Size(36, 36)
        Me.btnMenu16.TabIndex = 58
        Me.btnMenu16.UseVisualStyleBackColor = False
        '
        'btnMenu15
        '
        Me.btnMenu15.BackColor = System.Drawing.Color.Transparent
        Me.btnMenu15.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMenu15.FlatAppearance.BorderSize = 0
        Me.btnMenu15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnMenu15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMenu15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenu15.ForeColor = System.Drawing.SystemColors.Control
        Me.btnMenu15.ImageIndex = 7
        Me.btnMenu15.ImageList = Me.imlTopMenu
        Me.btnMenu15.Location = New System.Drawing.Point(32, 300)
        Me.btnMenu15.Name = "btnMenu15"
        Me.btnMenu15.Size = New System.Drawing.Size(36, 36)
        Me.btnMenu15.TabIndex = 57
        Me.btnMenu15.UseVisualStyleBackColor = False
        '
        'btnMenu14
        '
        Me.btnMenu14.BackColor = System.Drawing.Color.Transparent
        Me.btnMenu14.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMenu14.FlatAppearance.BorderSize = 0
        Me.btnMenu14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnMenu14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMenu14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenu14.ForeColor = System.Drawing.SystemColors.Control
        Me.btnMenu14.ImageIndex = 6
        Me.btnMenu14.ImageList = Me.imlTopMenu
        Me.btnMenu14.Location = New System.Drawing.Point(32, 235)
        Me.btnMenu14.Name = "btnMenu14"
        Me.btnMenu14.Size = New System.Drawing.Size(36, 36)
        Me.btnMenu14.TabIndex = 56
        Me.btnMenu14.UseVisualStyleBackColor = False
        '
        'btnMenu13
        '
        Me.btnMenu13.BackColor = System.Drawing.Color.Transparent
        Me.btnMenu13.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMenu13.FlatAppearance.BorderSize = 0
        Me.btnMenu13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnMenu13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMenu13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenu13.ForeColor = System.Drawing.SystemColors.Control
        Me.btnMenu13.ImageIndex = 5
        Me.btnMenu13.ImageList = Me.imlTopMenu
        Me.btnMenu13.Location = New System.Drawing.Point(32, 170)
        Me.btnMenu13.Name = "btnMenu13"
        Me.btnMenu13.Size = New System.Drawing.Size(36, 36)
        Me.btnMenu13.TabIndex = 55
        Me.btnMenu13.UseVisualStyleBackColor = False
        '
        'btnMenu12
        '
        Me.btnMenu12.BackColor = System.Drawing.Color.Transparent
        Me.btnMenu12.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMenu12.FlatAppearance.BorderSize = 0
        Me.btnMenu12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnMenu12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMenu12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenu12.ForeColor = System.Drawing.SystemColors.Control
        Me.btnMenu12.ImageIndex = 4
        Me.btnMenu12.ImageList = Me.imlTopMenu
        Me.btnMenu12.Location = New System.Drawing.Point(32, 105)
        Me.btnMenu12.Name = "btnMenu12"
        Me.btnMenu12.Size = New System.Drawing.Size(36, 36)
        Me.btnMenu12.TabIndex = 54
        Me.btnMenu12.UseVisualStyleBackColor = False
        '
        'btnMenu11
        '
        Me.btnMenu11.BackColor = System.Drawing.Color.Transparent
        Me.btnMenu11.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMenu11.FlatAppearance.BorderSize = 0
        Me.btnMenu11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnMenu11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMenu11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenu11.ForeColor = System.Drawing.SystemColors.Control
        Me.btnMenu11.ImageIndex = 3
        Me.btnMenu11.ImageList = Me.imlTopMenu
        Me.btnMenu11.Location = New System.Drawing.Point(32, 40)
        Me.btnMenu11.Name = "btnMenu11"
        Me.btnMenu11.Size = New System.Drawing.Size(36, 36)
        Me.btnMenu11.TabIndex = 53
        Me.btnMenu11.UseVisualStyleBackColor = False
        '
        'cmdDown
        '
        Me.cmdDown.BackColor = System.Drawing.SystemColors.Control
        Me.cmdDown.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdDown.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.cmdDown.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdDown.Image = CType(resources.GetObject("cmdDown.Image"), System.Drawing.Image)
        Me.cmdDown.Location = New System.Drawing.Point(80, 296)
        Me.cmdDown.Name = "cmdDown"
        Me.cmdDown.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdDown.Size = New System.Drawing.Size(17, 17)
        Me.cmdDown.TabIndex = 32
        Me.cmdDown.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.cmdDown.UseVisualStyleBackColor = False
        '
        '_lblMenu_16
        '
        Me._lblMenu_16.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_16.Location = New System.Drawing.Point(0, 403)
        Me._lblMenu_16.Name = "_lblMenu_16"
        Me._lblMenu_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_16.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_16.TabIndex = 34
        Me._lblMenu_16.Text = "電話帳データ"
        Me._lblMenu_16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_15
        '
        Me._lblMenu_15.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_15.Location = New System.Drawing.Point(0, 338)
        Me._lblMenu_15.Name = "_lblMenu_15"
        Me._lblMenu_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_15.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_15.TabIndex = 31
        Me._lblMenu_15.Text = "顧客ランク設定"
        Me._lblMenu_15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_14
        '
        Me._lblMenu_14.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_14.Location = New System.Drawing.Point(0, 273)
        Me._lblMenu_14.Name = "_lblMenu_14"
        Me._lblMenu_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_14.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_14.TabIndex = 28
        Me._lblMenu_14.Text = "DM発行"
        Me._lblMenu_14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_11
        '
        Me._lblMenu_11.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_11.Location = New System.Drawing.Point(0, 78)
        Me._lblMenu_11.Name = "_lblMenu_11"
        Me._lblMenu_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_11.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_11.TabIndex = 10
        Me._lblMenu_11.Text = "新規登録"
        Me._lblMenu_11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_12
        '
        Me._lblMenu_12.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_12.Location = New System.Drawing.Point(0, 143)
        Me._lblMenu_12.Name = "_lblMenu_12"
        Me._lblMenu_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_12.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_12.TabIndex = 15
        Me._lblMenu_12.Text = "検索・変更・削除"
        Me._lblMenu_12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_13
        '
        Me._lblMenu_13.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_13.Location = New System.Drawing.Point(0, 208)
        Me._lblMenu_13.Name = "_lblMenu_13"
        Me._lblMenu_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_13.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_13.TabIndex = 14
        Me._lblMenu_13.Text = "顧客分析"
        Me._lblMenu_13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_picPanel_0
        '
        Me._picPanel_0.BackColor = System.Drawing.SystemColors.Window
        Me._picPanel_0.BackgroundImage = CType(resources.GetObject("_picPanel_0.BackgroundImage"), System.Drawing.Image)
        Me._picPanel_0.Controls.Add(Me.btnMenu01)
        Me._picPanel_0.Controls.Add(Me.btnMenu02)
        Me._picPanel_0.Controls.Add(Me._cmdPanel_0)
        Me._picPanel_0.Controls.Add(Me._lblMenu_0)
        Me._picPanel_0.Controls.Add(Me._lblMenu_1)
        Me._picPanel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._picPanel_0.ForeColor = System.Drawing.SystemColors.WindowText
        Me._picPanel_0.Location = New System.Drawing.Point(0, 0)
        Me._picPanel_0.Name = "_picPanel_0"
        Me._picPanel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._picPanel_0.Size = New System.Drawing.Size(97, 481)
        Me._picPanel_0.TabIndex = 9
        '
        'btnMenu01
        '
        Me.btnMenu01.BackColor = System.Drawing.Color.Transparent
        Me.btnMenu01.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMenu01.FlatAppearance.BorderSize = 0
        Me.btnMenu01.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnMenu01.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMenu01.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenu01.ForeColor = System.Drawing.SystemColors.Control
        Me.btnMenu01.ImageIndex = 0
        Me.btnMenu01.ImageList = Me.imlTopMenu
        Me.btnMenu01.Location = New System.Drawing.Point(32, 40)
        Me.btnMenu01.Name = "btnMenu01"
        Me.btnMenu01.Size = New System.Drawing.Size(36, 36)
        Me.btnMenu01.TabIndex = 20
        Me.btnMenu01.UseVisualStyleBackColor = False
        '
        'btnMenu02
        '
        Me.btnMenu02.BackColor = System.Drawing.Color.Transparent
        Me.btnMenu02.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnMenu02.FlatAppearance.BorderSize = 0
        Me.btnMenu02.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnMenu02.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnMenu02.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMenu02.ForeColor = System.Drawing.SystemColors.Control
        Me.btnMenu02.ImageIndex = 1
        Me.btnMenu02.ImageList = Me.imlTopMenu
        Me.btnMenu02.Location = New System.Drawing.Point(32, 112)
        Me.btnMenu02.Name = "btnMenu02"
        Me.btnMenu02.Size = New System.Drawing.Size(36, 36)
        Me.btnMenu02.TabIndex = 19
        Me.btnMenu02.UseVisualStyleBackColor = False
        '
        '_cmdPanel_0
        '
        Me._cmdPanel_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdPanel_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdPanel_0.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdPanel_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdPanel_0.Location = New System.Drawing.Point(0, 0)
        Me._cmdPanel_0.Name = "_cmdPanel_0"
        Me._cmdPanel_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdPanel_0.Size = New System.Drawing.Size(97, 23)
        Me._cmdPanel_0.TabIndex = 17
        Me._cmdPanel_0.Tag = "0"
        Me._cmdPanel_0.Text = "メインメニュー"
        Me._cmdPanel_0.UseVisualStyleBackColor = False
        '
        '_lblMenu_0
        '
        Me._lblMenu_0.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_0.Location = New System.Drawing.Point(0, 78)
        Me._lblMenu_0.Name = "_lblMenu_0"
        Me._lblMenu_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_0.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_0.TabIndex = 12
        Me._lblMenu_0.Text = "注文状況"
        Me._lblMenu_0.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        '_lblMenu_1
        '
        Me._lblMenu_1.BackColor = System.Drawing.Color.Transparent
        Me._lblMenu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._lblMenu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._lblMenu_1.Location = New System.Drawing.Point(0, 150)
        Me._lblMenu_1.Name = "_lblMenu_1"
        Me._lblMenu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._lblMenu_1.Size = New System.Drawing.Size(101, 17)
        Me._lblMenu_1.TabIndex = 11
        Me._lblMenu_1.Text = "注文受付"
        Me._lblMenu_1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'picHeader
        '
        Me.picHeader.BackColor = System.Drawing.SystemColors.Control
        Me.picHeader.BackgroundImage = CType(resources.GetObject("picHeader.BackgroundImage"), System.Drawing.Image)
        Me.picHeader.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picHeader.Controls.Add(Me.btnClose)
        Me.picHeader.Controls.Add(Me.lblRenraku)
        Me.picHeader.Controls.Add(Me.btnTopIcon3)
        Me.picHeader.Controls.Add(Me.btnTopIcon1)
        Me.picHeader.Controls.Add(Me.btnTopIcon0)
        Me.picHeader.Controls.Add(Me.imgTitle)
        Me.picHeader.Cursor = System.Windows.Forms.Cursors.Default
        Me.picHeader.Dock = System.Windows.Forms.DockStyle.Top
        Me.picHeader.ForeColor = System.Drawing.SystemColors.ControlText
        Me.picHeader.Location = New System.Drawing.Point(0, 24)
        Me.picHeader.Name = "picHeader"
        Me.picHeader.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.picHeader.Size = New System.Drawing.Size(792, 42)
        Me.picHeader.TabIndex = 0
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BackColor = System.Drawing.SystemColors.Control
        Me.btnClose.BackgroundImage = CType(resources.GetObject("btnClose.BackgroundImage"), System.Drawing.Image)
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.btnClose.Enabled = False
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnClose.Location = New System.Drawing.Point(713, -2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(77, 46)
        Me.btnClose.TabIndex = 0
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageBeforeText
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'lblRenraku
        '
        Me.lblRenraku.BackColor = System.Drawing.Color.Transparent
        Me.lblRenraku.ForeColor = System.Drawing.Color.DimGray
        Me.lblRenraku.Location = New System.Drawing.Point(346, 5)
        Me.lblRenraku.Name = "lblRenraku"
        Me.lblRenraku.Size = New System.Drawing.Size(338, 30)
        Me.lblRenraku.TabIndex = 5
        Me.lblRenraku.Text = "連絡事項：今日も1日がんばりましょう！"
        '
        'btnTopIcon3
        '
        Me.btnTopIcon3.BackColor = System.Drawing.Color.Transparent
        Me.btnTopIcon3.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnTopIcon3.FlatAppearance.BorderSize = 0
        Me.btnTopIcon3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnTopIcon3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnTopIcon3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTopIcon3.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTopIcon3.ImageIndex = 2
        Me.btnTopIcon3.ImageList = Me.imlTopMenu
        Me.btnTopIcon3.Location = New System.Drawing.Point(293, 1)
        Me.btnTopIcon3.Name = "btnTopIcon3"
        Me.btnTopIcon3.Size = New System.Drawing.Size(36, 36)
        Me.btnTopIcon3.TabIndex = 4
        Me.btnTopIcon3.UseVisualStyleBackColor = False
        '
        'btnTopIcon1
        '
        Me.btnTopIcon1.BackColor = System.Drawing.Color.Transparent
        Me.btnTopIcon1.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnTopIcon1.FlatAppearance.BorderSize = 0
        Me.btnTopIcon1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnTopIcon1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnTopIcon1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTopIcon1.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTopIcon1.ImageIndex = 1
        Me.btnTopIcon1.ImageList = Me.imlTopMenu
        Me.btnTopIcon1.Location = New System.Drawing.Point(222, 1)
        Me.btnTopIcon1.Name = "btnTopIcon1"
        Me.btnTopIcon1.Size = New System.Drawing.Size(36, 36)
        Me.btnTopIcon1.TabIndex = 3
        Me.btnTopIcon1.UseVisualStyleBackColor = False
        '
        'btnTopIcon0
        '
        Me.btnTopIcon0.BackColor = System.Drawing.Color.Transparent
        Me.btnTopIcon0.FlatAppearance.BorderColor = System.Drawing.SystemColors.Control
        Me.btnTopIcon0.FlatAppearance.BorderSize = 0
        Me.btnTopIcon0.FlatAppearance.MouseDownBackColor = System.Drawing.Color.LightSlateGray
        Me.btnTopIcon0.FlatAppearance.MouseOverBackColor = System.Drawing.Color.LightSteelBlue
        Me.btnTopIcon0.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTopIcon0.ForeColor = System.Drawing.SystemColors.Control
        Me.btnTopIcon0.ImageIndex = 0
        Me.btnTopIcon0.ImageList = Me.imlTopMenu
        Me.btnTopIcon0.Location = New System.Drawing.Point(164, 1)
        Me.btnTopIcon0.Name = "btnTopIcon0"
        Me.btnTopIcon0.Size = New System.Drawing.Size(36, 36)
        Me.btnTopIcon0.TabIndex = 2
        Me.btnTopIcon0.UseVisualStyleBackColor = False
        '
        'imgTitle
        '
        Me.imgTitle.BackColor = System.Drawing.Color.Transparent
        Me.imgTitle.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.imgTitle.Image = CType(resources.GetObject("imgTitle.Image"), System.Drawing.Image)
        Me.imgTitle.Location = New System.Drawing.Point(3, 0)
        Me.imgTitle.Name = "imgTitle"
        Me.imgTitle.Size = New System.Drawing.Size(134, 39)
        Me.imgTitle.TabIndex = 1
        Me.imgTitle.TabStop = False
        '
        'frmMDI
        '
        Me.BackColor = System.Drawing.SystemColors.AppWorkspace
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ClientSize = New System.Drawing.Size(792, 573)
        Me.Controls.Add(Me.picTitle)
        Me.Controls.Add(Me.picHeader)
        Me.Controls.Add(Me.StatusBar1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.IsMdiContainer = True
        Me.Location = New System.Drawing.Point(4, 42)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "frmMDI"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "でり太郎"
        Me.StatusBar1.ResumeLayout(False)
        Me.StatusBar1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.picTitle.ResumeLayout(False)
        Me._picPanel_5.ResumeLayout(False)
        Me._picPanel_4.ResumeLayout(False)
        Me._picPanel_3.ResumeLayout(False)
        Me._picPanel_2.ResumeLayout(False)
        Me._picPanel_1.ResumeLayout(False)
        Me._picPanel_0.ResumeLayout(False)
        Me.picHeader.ResumeLayout(False)
        CType(Me.imgTitle, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

#End Region

End Class
