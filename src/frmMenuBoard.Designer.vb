<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMenuBoard
#Region "Windows フォーム デザイナで生成されたコード "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'この呼び出しは Windows フォーム デザイナで必要です。
        InitializeComponent()
    End Sub
    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents tvwMenu As System.Windows.Forms.TreeView
    Public WithEvents tabM As System.Windows.Forms.TabControl
    Public WithEvents TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents TabPage3 As System.Windows.Forms.TabPage
    Public WithEvents TabPage4 As System.Windows.Forms.TabPage
    Public WithEvents TabPage5 As System.Windows.Forms.TabPage
    Public WithEvents TabPage6 As System.Windows.Forms.TabPage
    Public WithEvents TabPage7 As System.Windows.Forms.TabPage
    Public WithEvents TabPage8 As System.Windows.Forms.TabPage
    Public WithEvents TabPage9 As System.Windows.Forms.TabPage
    Public WithEvents TabPage10 As System.Windows.Forms.TabPage
    Public WithEvents picFrame As System.Windows.Forms.Panel
    Public WithEvents picDraw As System.Windows.Forms.Panel
    Public WithEvents _cmdMenu_1 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_2 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_3 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_4 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_5 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_6 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_7 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_8 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_9 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_10 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_11 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_12 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_13 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_14 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_15 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_16 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_17 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_18 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_19 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_20 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_21 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_22 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_23 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_24 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_25 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_26 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_27 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_28 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_29 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_30 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_31 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_32 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_33 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_34 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_35 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_36 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_37 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_38 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_39 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_40 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_41 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_42 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_43 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_44 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_45 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_46 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_47 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_48 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_49 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_50 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_51 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_52 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_53 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_54 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_55 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_56 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_57 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_58 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_59 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_60 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_61 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_62 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_63 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_64 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_65 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_66 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_67 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_68 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_69 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_70 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_71 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_72 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_73 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_74 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_75 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_76 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_77 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_78 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_79 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_80 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_81 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_82 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_83 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_84 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_85 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_86 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_87 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_88 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_89 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_90 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_91 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_92 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_93 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_94 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_95 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_96 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_97 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_98 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_99 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_100 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_101 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_102 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_103 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_104 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_105 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_106 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_107 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_108 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_109 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_110 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_111 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_112 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_113 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_114 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_115 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_116 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_117 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_118 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_119 As System.Windows.Forms.Button
    Public WithEvents _cmdMenu_120 As System.Windows.Forms.Button
    Public WithEvents fraPanel As System.Windows.Forms.GroupBox
    Public WithEvents cboPanel As System.Windows.Forms.ComboBox
    Public WithEvents cmdPanel As System.Windows.Forms.Button
    Public WithEvents fraChange As System.Windows.Forms.GroupBox
    Public WithEvents cboPanel_mae As System.Windows.Forms.ComboBox
    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents cboPanel_ato As System.Windows.Forms.ComboBox
    Public WithEvents cmdPanelChange As System.Windows.Forms.Button
    Public WithEvents fraBoard As System.Windows.Forms.GroupBox
    Public WithEvents _optBoard_0 As System.Windows.Forms.RadioButton
    Public WithEvents _optBoard_1 As System.Windows.Forms.RadioButton
    Public WithEvents chkPanelGyo As System.Windows.Forms.CheckBox
    Public WithEvents _cmdOK_0 As System.Windows.Forms.Button
    Public WithEvents _cmdOK_1 As System.Windows.Forms.Button
    Public WithEvents cmdCancel As System.Windows.Forms.Button
    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.tvwMenu = New System.Windows.Forms.TreeView
        Me.tabM = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.TabPage3 = New System.Windows.Forms.TabPage
        Me.TabPage4 = New System.Windows.Forms.TabPage
        Me.TabPage5 = New System.Windows.Forms.TabPage
        Me.TabPage6 = New System.Windows.Forms.TabPage
        Me.TabPage7 = New System.Windows.Forms.TabPage
        Me.TabPage8 = New System.Windows.Forms.TabPage
        Me.TabPage9 = New System.Windows.Forms.TabPage
        Me.TabPage10 = New System.Windows.Forms.TabPage
        Me.picFrame = New System.Windows.Forms.Panel
        Me.picDraw = New System.Windows.Forms.Panel
        Me._cmdMenu_1 = New System.Windows.Forms.Button
        Me._cmdMenu_2 = New System.Windows.Forms.Button
        Me._cmdMenu_3 = New System.Windows.Forms.Button
        Me._cmdMenu_4 = New System.Windows.Forms.Button
        Me._cmdMenu_5 = New System.Windows.Forms.Button
        Me._cmdMenu_6 = New System.Windows.Forms.Button
        Me._cmdMenu_7 = New System.Windows.Forms.Button
        Me._cmdMenu_8 = New System.Windows.Forms.Button
        Me._cmdMenu_9 = New System.Windows.Forms.Button
        Me._cmdMenu_10 = New System.Windows.Forms.Button
        Me._cmdMenu_11 = New System.Windows.Forms.Button
        Me._cmdMenu_12 = New System.Windows.Forms.Button
        Me._cmdMenu_13 = New System.Windows.Forms.Button
        Me._cmdMenu_14 = New System.Windows.Forms.Button
        Me._cmdMenu_15 = New System.Windows.Forms.Button
        Me._cmdMenu_16 = New System.Windows.Forms.Button
        Me._cmdMenu_17 = New System.Windows.Forms.Button
        Me._cmdMenu_18 = New System.Windows.Forms.Button
        Me._cmdMenu_19 = New System.Windows.Forms.Button
        Me._cmdMenu_20 = New System.Windows.Forms.Button
        Me._cmdMenu_21 = New System.Windows.Forms.Button
        Me._cmdMenu_22 = New System.Windows.Forms.Button
        Me._cmdMenu_23 = New System.Windows.Forms.Button
        Me._cmdMenu_24 = New System.Windows.Forms.Button
        Me._cmdMenu_25 = New System.Windows.Forms.Button
        Me._cmdMenu_26 = New System.Windows.Forms.Button
        Me._cmdMenu_27 = New System.Windows.Forms.Button
        Me._cmdMenu_28 = New System.Windows.Forms.Button
        Me._cmdMenu_29 = New System.Windows.Forms.Button
        Me._cmdMenu_30 = New System.Windows.Forms.Button
        Me._cmdMenu_31 = New System.Windows.Forms.Button
        Me._cmdMenu_32 = New System.Windows.Forms.Button
        Me._cmdMenu_33 = New System.Windows.Forms.Button
        Me._cmdMenu_34 = New System.Windows.Forms.Button
        Me._cmdMenu_35 = New System.Windows.Forms.Button
        Me._cmdMenu_36 = New System.Windows.Forms.Button
        Me._cmdMenu_37 = New System.Windows.Forms.Button
        Me._cmdMenu_38 = New System.Windows.Forms.Button
        Me._cmdMenu_39 = New System.Windows.Forms.Button
        Me._cmdMenu_40 = New System.Windows.Forms.Button
        Me._cmdMenu_41 = New System.Windows.Forms.Button
        Me._cmdMenu_42 = New System.Windows.Forms.Button
        Me._cmdMenu_43 = New System.Windows.Forms.Button
        Me._cmdMenu_44 = New System.Windows.Forms.Button
        Me._cmdMenu_45 = New System.Windows.Forms.Button
        Me._cmdMenu_46 = New System.Windows.Forms.Button
        Me._cmdMenu_47 = New System.Windows.Forms.Button
        Me._cmdMenu_48 = New System.Windows.Forms.Button
        Me._cmdMenu_49 = New System.Windows.Forms.Button
        Me._cmdMenu_50 = New System.Windows.Forms.Button
        Me._cmdMenu_51 = New System.Windows.Forms.Button
        Me._cmdMenu_52 = New System.Windows.Forms.Button
        Me._cmdMenu_53 = New System.Windows.Forms.Button
        Me._cmdMenu_54 = New System.Windows.Forms.Button
        Me._cmdMenu_55 = New System.Windows.Forms.Button
        Me._cmdMenu_56 = New System.Windows.Forms.Button
        Me._cmdMenu_57 = New System.Windows.Forms.Button
        Me._cmdMenu_58 = New System.Windows.Forms.Button
        Me._cmdMenu_59 = New System.Windows.Forms.Button
        Me._cmdMenu_60 = New System.Windows.Forms.Button
        Me._cmdMenu_61 = New System.Windows.Forms.Button
        Me._cmdMenu_62 = New System.Windows.Forms.Button
        Me._cmdMenu_63 = New System.Windows.Forms.Button
        Me._cmdMenu_64 = New System.Windows.Forms.Button
        Me._cmdMenu_65 = New System.Windows.Forms.Button
        Me._cmdMenu_66 = New System.Windows.Forms.Button
        Me._cmdMenu_67 = New System.Windows.Forms.Button
        Me._cmdMenu_68 = New System.Windows.Forms.Button
        Me._cmdMenu_69 = New System.Windows.Forms.Button
        Me._cmdMenu_70 = New System.Windows.Forms.Button
        Me._cmdMenu_71 = New System.Windows.Forms.Button
        Me._cmdMenu_72 = New System.Windows.Forms.Button
        Me._cmdMenu_73 = New System.Windows.Forms.Button
        Me._cmdMenu_74 = New System.Windows.Forms.Button
        Me._cmdMenu_75 = New System.Windows.Forms.Button
        Me._cmdMenu_76 = New System.Windows.Forms.Button
        Me._cmdMenu_77 = New System.Windows.Forms.Button
        Me._cmdMenu_78 = New System.Windows.Forms.Button
        Me._cmdMenu_79 = New System.Windows.Forms.Button
        Me._cmdMenu_80 = New System.Windows.Forms.Button
        Me._cmdMenu_81 = New System.Windows.Forms.Button
        Me._cmdMenu_82 = New System.Windows.Forms.Button
        Me._cmdMenu_83 = New System.Windows.Forms.Button
        Me._cmdMenu_84 = New System.Windows.Forms.Button
        Me._cmdMenu_85 = New System.Windows.Forms.Button
        Me._cmdMenu_86 = New System.Windows.Forms.Button
        Me._cmdMenu_87 = New System.Windows.Forms.Button
        Me._cmdMenu_88 = New System.Windows.Forms.Button
        Me._cmdMenu_89 = New System.Windows.Forms.Button
        Me._cmdMenu_90 = New System.Windows.Forms.Button
        Me._cmdMenu_91 = New System.Windows.Forms.Button
        Me._cmdMenu_92 = New System.Windows.Forms.Button
        Me._cmdMenu_93 = New System.Windows.Forms.Button
        Me._cmdMenu_94 = New System.Windows.Forms.Button
        Me._cmdMenu_95 = New System.Windows.Forms.Button
        Me._cmdMenu_96 = New System.Windows.Forms.Button
        Me._cmdMenu_97 = New System.Windows.Forms.Button
        Me._cmdMenu_98 = New System.Windows.Forms.Button
        Me._cmdMenu_99 = New System.Windows.Forms.Button
        Me._cmdMenu_100 = New System.Windows.Forms.Button
        Me._cmdMenu_101 = New System.Windows.Forms.Button
        Me._cmdMenu_102 = New System.Windows.Forms.Button
        Me._cmdMenu_103 = New System.Windows.Forms.Button
        Me._cmdMenu_104 = New System.Windows.Forms.Button
        Me._cmdMenu_105 = New System.Windows.Forms.Button
        Me._cmdMenu_106 = New System.Windows.Forms.Button
        Me._cmdMenu_107 = New System.Windows.Forms.Button
        Me._cmdMenu_108 = New System.Windows.Forms.Button
        Me._cmdMenu_109 = New System.Windows.Forms.Button
        Me._cmdMenu_110 = New System.Windows.Forms.Button
        Me._cmdMenu_111 = New System.Windows.Forms.Button
        Me._cmdMenu_112 = New System.Windows.Forms.Button
        Me._cmdMenu_113 = New System.Windows.Forms.Button
        Me._cmdMenu_114 = New System.Windows.Forms.Button
        Me._cmdMenu_115 = New System.Windows.Forms.Button
        Me._cmdMenu_116 = New System.Windows.Forms.Button
        Me._cmdMenu_117 = New System.Windows.Forms.Button
        Me._cmdMenu_118 = New System.Windows.Forms.Button
        Me._cmdMenu_119 = New System.Windows.Forms.Button
        Me._cmdMenu_120 = New System.Windows.Forms.Button
        Me.fraPanel = New System.Windows.Forms.GroupBox
        Me.cboPanel = New System.Windows.Forms.ComboBox
        Me.cmdPanel = New System.Windows.Forms.Button
        Me.fraChange = New System.Windows.Forms.GroupBox
        Me.cboPanel_mae = New System.Windows.Forms.ComboBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.cboPanel_ato = New System.Windows.Forms.ComboBox
        Me.cmdPanelChange = New System.Windows.Forms.Button
        Me.fraBoard = New System.Windows.Forms.GroupBox
        Me._optBoard_0 = New System.Windows.Forms.RadioButton
        Me._optBoard_1 = New System.Windows.Forms.RadioButton
        Me.chkPanelGyo = New System.Windows.Forms.CheckBox
        Me._cmdOK_0 = New System.Windows.Forms.Button
        Me._cmdOK_1 = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.tabM.SuspendLayout()
        Me.picFrame.SuspendLayout()
        Me.picDraw.SuspendLayout()
        Me.fraPanel.SuspendLayout()
        Me.fraChange.SuspendLayout()
        Me.fraBoard.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.SystemColors.Control
        Me.Label1.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label1.Size = New System.Drawing.Size(720, 29)
        Me.Label1.TabIndex = 20
        Me.Label1.Text = "左の一覧でメニューを選んでからボードのボタンをクリックすると、そのボタンに登録されます。" & vbCrLf & "登録済みのボタンをクリックすると、ボタンに表示する名前と色の変更、削除、行の入れ替えができます。"
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.SystemColors.Control
        Me.Label2.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label2.Location = New System.Drawing.Point(8, 44)
        Me.Label2.Name = "Label2"
        Me.Label2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label2.Size = New System.Drawing.Size(225, 17)
        Me.Label2.TabIndex = 21
        Me.Label2.Text = "出前メニュー"
        '
        'tvwMenu
        '
        Me.tvwMenu.HideSelection = False
        Me.tvwMenu.Location = New System.Drawing.Point(8, 60)
        Me.tvwMenu.Name = "tvwMenu"
        Me.tvwMenu.Size = New System.Drawing.Size(225, 490)
        Me.tvwMenu.TabIndex = 0
        '
        'tabM
        '
        Me.tabM.Controls.Add(Me.TabPage1)
        Me.tabM.Controls.Add(Me.TabPage2)
        Me.tabM.Controls.Add(Me.TabPage3)
        Me.tabM.Controls.Add(Me.TabPage4)
        Me.tabM.Controls.Add(Me.TabPage5)
        Me.tabM.Controls.Add(Me.TabPage6)
        Me.tabM.Controls.Add(Me.TabPage7)
        Me.tabM.Controls.Add(Me.TabPage8)
        Me.tabM.Controls.Add(Me.TabPage9)
        Me.tabM.Controls.Add(Me.TabPage10)
        Me.tabM.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.tabM.Location = New System.Drawing.Point(244, 44)
        Me.tabM.Name = "tabM"
        Me.tabM.SelectedIndex = 0
        Me.tabM.Size = New System.Drawing.Size(290, 27)
        Me.tabM.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tabM.TabIndex = 1
        '
        'TabPage1
        '
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(282, 1)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "ﾊﾟﾈﾙ1"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'TabPage2
        '
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(282, 1)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "ﾊﾟﾈﾙ2"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'TabPage3
        '
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage3.Size = New System.Drawing.Size(282, 1)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "ﾊﾟﾈﾙ3"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'TabPage4
        '
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage4.Size = New System.Drawing.Size(282, 1)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "ﾊﾟﾈﾙ4"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'TabPage5
        '
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage5.Size = New System.Drawing.Size(282, 1)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "ﾊﾟﾈﾙ5"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(282, 1)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "ﾊﾟﾈﾙ6"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'TabPage7
        '
        Me.TabPage7.Location = New System.Drawing.Point(4, 22)
        Me.TabPage7.Name = "TabPage7"
        Me.TabPage7.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage7.Size = New System.Drawing.Size(282, 1)
        Me.TabPage7.TabIndex = 6
        Me.TabPage7.Text = "ﾊﾟﾈﾙ7"
        Me.TabPage7.UseVisualStyleBackColor = True
        '
        'TabPage8
        '
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage8.Size = New System.Drawing.Size(282, 1)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "ﾊﾟﾈﾙ8"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'TabPage9
        '
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage9.Size = New System.Drawing.Size(282, 1)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "ﾊﾟﾈﾙ9"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'TabPage10
        '
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage10.Size = New System.Drawing.Size(282, 1)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "ﾊﾟﾈﾙ10"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'picFrame
        '
        Me.picFrame.AutoScroll = True
        Me.picFrame.BackColor = System.Drawing.SystemColors.ControlDark
        Me.picFrame.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.picFrame.Controls.Add(Me.picDraw)
        Me.picFrame.Location = New System.Drawing.Point(244, 72)
        Me.picFrame.Name = "picFrame"
        Me.picFrame.Size = New System.Drawing.Size(290, 478)
        Me.picFrame.TabIndex = 2
        '
        'picDraw
        '
        Me.picDraw.BackColor = System.Drawing.SystemColors.ControlDark
        Me.picDraw.Controls.Add(Me._cmdMenu_1)
        Me.picDraw.Controls.Add(Me._cmdMenu_2)
        Me.picDraw.Controls.Add(Me._cmdMenu_3)
        Me.picDraw.Controls.Add(Me._cmdMenu_4)
        Me.picDraw.Controls.Add(Me._cmdMenu_5)
        Me.picDraw.Controls.Add(Me._cmdMenu_6)
        Me.picDraw.Controls.Add(Me._cmdMenu_7)
        Me.picDraw.Controls.Add(Me._cmdMenu_8)
        Me.picDraw.Controls.Add(Me._cmdMenu_9)
        Me.picDraw.Controls.Add(Me._cmdMenu_10)
        Me.picDraw.Controls.Add(Me._cmdMenu_11)
        Me.picDraw.Controls.Add(Me._cmdMenu_12)
        Me.picDraw.Controls.Add(Me._cmdMenu_13)
        Me.picDraw.Controls.Add(Me._cmdMenu_14)
        Me.picDraw.Controls.Add(Me._cmdMenu_15)
        Me.picDraw.Controls.Add(Me._cmdMenu_16)
        Me.picDraw.Controls.Add(Me._cmdMenu_17)
        Me.picDraw.Controls.Add(Me._cmdMenu_18)
        Me.picDraw.Controls.Add(Me._cmdMenu_19)
        Me.picDraw.Controls.Add(Me._cmdMenu_20)
        Me.picDraw.Controls.Add(Me._cmdMenu_21)
        Me.picDraw.Controls.Add(Me._cmdMenu_22)
        Me.picDraw.Controls.Add(Me._cmdMenu_23)
        Me.picDraw.Controls.Add(Me._cmdMenu_24)
        Me.picDraw.Controls.Add(Me._cmdMenu_25)
        Me.picDraw.Controls.Add(Me._cmdMenu_26)
        Me.picDraw.Controls.Add(Me._cmdMenu_27)
        Me.picDraw.Controls.Add(Me._cmdMenu_28)
        Me.picDraw.Controls.Add(Me._cmdMenu_29)
        Me.picDraw.Controls.Add(Me._cmdMenu_30)
        Me.picDraw.Controls.Add(Me._cmdMenu_31)
        Me.picDraw.Controls.Add(Me._cmdMenu_32)
        Me.picDraw.Controls.Add(Me._cmdMenu_33)
        Me.picDraw.Controls.Add(Me._cmdMenu_34)
        Me.picDraw.Controls.Add(Me._cmdMenu_35)
        Me.picDraw.Controls.Add(Me._cmdMenu_36)
        Me.picDraw.Controls.Add(Me._cmdMenu_37)
        Me.picDraw.Controls.Add(Me._cmdMenu_38)
        Me.picDraw.Controls.Add(Me._cmdMenu_39)
        Me.picDraw.Controls.Add(Me._cmdMenu_40)
        Me.picDraw.Controls.Add(Me._cmdMenu_41)
        Me.picDraw.Controls.Add(Me._cmdMenu_42)
        Me.picDraw.Controls.Add(Me._cmdMenu_43)
        Me.picDraw.Controls.Add(Me._cmdMenu_44)
        Me.picDraw.Controls.Add(Me._cmdMenu_45)
        Me.picDraw.Controls.Add(Me._cmdMenu_46)
        Me.picDraw.Controls.Add(Me._cmdMenu_47)
        Me.picDraw.Controls.Add(Me._cmdMenu_48)
        Me.picDraw.Controls.Add(Me._cmdMenu_49)
        Me.picDraw.Controls.Add(Me._cmdMenu_50)
        Me.picDraw.Controls.Add(Me._cmdMenu_51)
        Me.picDraw.Controls.Add(Me._cmdMenu_52)
        Me.picDraw.Controls.Add(Me._cmdMenu_53)
        Me.picDraw.Controls.Add(Me._cmdMenu_54)
        Me.picDraw.Controls.Add(Me._cmdMenu_55)
        Me.picDraw.Controls.Add(Me._cmdMenu_56)
        Me.picDraw.Controls.Add(Me._cmdMenu_57)
        Me.picDraw.Controls.Add(Me._cmdMenu_58)
        Me.picDraw.Controls.Add(Me._cmdMenu_59)
        Me.picDraw.Controls.Add(Me._cmdMenu_60)
        Me.picDraw.Controls.Add(Me._cmdMenu_61)
        Me.picDraw.Controls.Add(Me._cmdMenu_62)
        Me.picDraw.Controls.Add(Me._cmdMenu_63)
        Me.picDraw.Controls.Add(Me._cmdMenu_64)
        Me.picDraw.Controls.Add(Me._cmdMenu_65)
        Me.picDraw.Controls.Add(Me._cmdMenu_66)
        Me.picDraw.Controls.Add(Me._cmdMenu_67)
        Me.picDraw.Controls.Add(Me._cmdMenu_68)
        Me.picDraw.Controls.Add(Me._cmdMenu_69)
        Me.picDraw.Controls.Add(Me._cmdMenu_70)
        Me.picDraw.Controls.Add(Me._cmdMenu_71)
        Me.picDraw.Controls.Add(Me._cmdMenu_72)
        Me.picDraw.Controls.Add(Me._cmdMenu_73)
        Me.picDraw.Controls.Add(Me._cmdMenu_74)
        Me.picDraw.Controls.Add(Me._cmdMenu_75)
        Me.picDraw.Controls.Add(Me._cmdMenu_76)
        Me.picDraw.Controls.Add(Me._cmdMenu_77)
        Me.picDraw.Controls.Add(Me._cmdMenu_78)
        Me.picDraw.Controls.Add(Me._cmdMenu_79)
        Me.picDraw.Controls.Add(Me._cmdMenu_80)
        Me.picDraw.Controls.Add(Me._cmdMenu_81)
        Me.picDraw.Controls.Add(Me._cmdMenu_82)
        Me.picDraw.Controls.Add(Me._cmdMenu_83)
        Me.picDraw.Controls.Add(Me._cmdMenu_84)
        Me.picDraw.Controls.Add(Me._cmdMenu_85)
        Me.picDraw.Controls.Add(Me._cmdMenu_86)
        Me.picDraw.Controls.Add(Me._cmdMenu_87)
        Me.picDraw.Controls.Add(Me._cmdMenu_88)
        Me.picDraw.Controls.Add(Me._cmdMenu_89)
        Me.picDraw.Controls.Add(Me._cmdMenu_90)
        Me.picDraw.Controls.Add(Me._cmdMenu_91)
        Me.picDraw.Controls.Add(Me._cmdMenu_92)
        Me.picDraw.Controls.Add(Me._cmdMenu_93)
        Me.picDraw.Controls.Add(Me._cmdMenu_94)
        Me.picDraw.Controls.Add(Me._cmdMenu_95)
        Me.picDraw.Controls.Add(Me._cmdMenu_96)
        Me.picDraw.Controls.Add(Me._cmdMenu_97)
        Me.picDraw.Controls.Add(Me._cmdMenu_98)
        Me.picDraw.Controls.Add(Me._cmdMenu_99)
        Me.picDraw.Controls.Add(Me._cmdMenu_100)
        Me.picDraw.Controls.Add(Me._cmdMenu_101)
        Me.picDraw.Controls.Add(Me._cmdMenu_102)
        Me.picDraw.Controls.Add(Me._cmdMenu_103)
        Me.picDraw.Controls.Add(Me._cmdMenu_104)
        Me.picDraw.Controls.Add(Me._cmdMenu_105)
        Me.picDraw.Controls.Add(Me._cmdMenu_106)
        Me.picDraw.Controls.Add(Me._cmdMenu_107)
        Me.picDraw.Controls.Add(Me._cmdMenu_108)
        Me.picDraw.Controls.Add(Me._cmdMenu_109)
        Me.picDraw.Controls.Add(Me._cmdMenu_110)
        Me.picDraw.Controls.Add(Me._cmdMenu_111)
        Me.picDraw.Controls.Add(Me._cmdMenu_112)
        Me.picDraw.Controls.Add(Me._cmdMenu_113)
        Me.picDraw.Controls.Add(Me._cmdMenu_114)
        Me.picDraw.Controls.Add(Me._cmdMenu_115)
        Me.picDraw.Controls.Add(Me._cmdMenu_116)
        Me.picDraw.Controls.Add(Me._cmdMenu_117)
        Me.picDraw.Controls.Add(Me._cmdMenu_118)
        Me.picDraw.Controls.Add(Me._cmdMenu_119)
        Me.picDraw.Controls.Add(Me._cmdMenu_120)
        Me.picDraw.Location = New System.Drawing.Point(0, 0)
        Me.picDraw.Name = "picDraw"
        Me.picDraw.Size = New System.Drawing.Size(268, 531)
        Me.picDraw.TabIndex = 0
        '
        '_cmdMenu_1
        '
        Me._cmdMenu_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_1.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_1.Location = New System.Drawing.Point(3, 3)
        Me._cmdMenu_1.Name = "_cmdMenu_1"
        Me._cmdMenu_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_1.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_1.TabIndex = 0
        Me._cmdMenu_1.Tag = "1"
        Me._cmdMenu_1.UseVisualStyleBackColor = False
        '
        '_cmdMenu_2
        '
        Me._cmdMenu_2.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_2.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_2.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_2.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_2.Location = New System.Drawing.Point(87, 3)
        Me._cmdMenu_2.Name = "_cmdMenu_2"
        Me._cmdMenu_2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_2.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_2.TabIndex = 1
        Me._cmdMenu_2.Tag = "2"
        Me._cmdMenu_2.UseVisualStyleBackColor = False
        '
        '_cmdMenu_3
        '
        Me._cmdMenu_3.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_3.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_3.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_3.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_3.Location = New System.Drawing.Point(132, 3)
        Me._cmdMenu_3.Name = "_cmdMenu_3"
        Me._cmdMenu_3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_3.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_3.TabIndex = 2
        Me._cmdMenu_3.Tag = "3"
        Me._cmdMenu_3.UseVisualStyleBackColor = False
        '
        '_cmdMenu_4
        '
        Me._cmdMenu_4.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_4.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_4.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_4.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_4.Location = New System.Drawing.Point(177, 3)
        Me._cmdMenu_4.Name = "_cmdMenu_4"
        Me._cmdMenu_4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_4.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_4.TabIndex = 3
        Me._cmdMenu_4.Tag = "4"
        Me._cmdMenu_4.UseVisualStyleBackColor = False
        '
        '_cmdMenu_5
        '
        Me._cmdMenu_5.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_5.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_5.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_5.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_5.Location = New System.Drawing.Point(222, 3)
        Me._cmdMenu_5.Name = "_cmdMenu_5"
        Me._cmdMenu_5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_5.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_5.TabIndex = 4
        Me._cmdMenu_5.Tag = "5"
        Me._cmdMenu_5.UseVisualStyleBackColor = False
        '
        '_cmdMenu_6
        '
        Me._cmdMenu_6.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_6.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_6.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_6.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_6.Location = New System.Drawing.Point(3, 25)
        Me._cmdMenu_6.Name = "_cmdMenu_6"
        Me._cmdMenu_6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_6.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_6.TabIndex = 5
        Me._cmdMenu_6.Tag = "6"
        Me._cmdMenu_6.UseVisualStyleBackColor = False
        '
        '_cmdMenu_7
        '
        Me._cmdMenu_7.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_7.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_7.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_7.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_7.Location = New System.Drawing.Point(87, 25)
        Me._cmdMenu_7.Name = "_cmdMenu_7"
        Me._cmdMenu_7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_7.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_7.TabIndex = 6
        Me._cmdMenu_7.Tag = "7"
        Me._cmdMenu_7.UseVisualStyleBackColor = False
        '
        '_cmdMenu_8
        '
        Me._cmdMenu_8.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_8.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_8.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_8.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_8.Location = New System.Drawing.Point(132, 25)
        Me._cmdMenu_8.Name = "_cmdMenu_8"
        Me._cmdMenu_8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_8.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_8.TabIndex = 7
        Me._cmdMenu_8.Tag = "8"
        Me._cmdMenu_8.UseVisualStyleBackColor = False
        '
        '_cmdMenu_9
        '
        Me._cmdMenu_9.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_9.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_9.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_9.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_9.Location = New System.Drawing.Point(177, 25)
        Me._cmdMenu_9.Name = "_cmdMenu_9"
        Me._cmdMenu_9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_9.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_9.TabIndex = 8
        Me._cmdMenu_9.Tag = "9"
        Me._cmdMenu_9.UseVisualStyleBackColor = False
        '
        '_cmdMenu_10
        '
        Me._cmdMenu_10.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_10.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_10.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_10.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_10.Location = New System.Drawing.Point(222, 25)
        Me._cmdMenu_10.Name = "_cmdMenu_10"
        Me._cmdMenu_10.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_10.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_10.TabIndex = 9
        Me._cmdMenu_10.Tag = "10"
        Me._cmdMenu_10.UseVisualStyleBackColor = False
        '
        '_cmdMenu_11
        '
        Me._cmdMenu_11.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_11.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_11.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_11.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_11.Location = New System.Drawing.Point(3, 47)
        Me._cmdMenu_11.Name = "_cmdMenu_11"
        Me._cmdMenu_11.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_11.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_11.TabIndex = 10
        Me._cmdMenu_11.Tag = "11"
        Me._cmdMenu_11.UseVisualStyleBackColor = False
        '
        '_cmdMenu_12
        '
        Me._cmdMenu_12.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_12.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_12.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_12.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_12.Location = New System.Drawing.Point(87, 47)
        Me._cmdMenu_12.Name = "_cmdMenu_12"
        Me._cmdMenu_12.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_12.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_12.TabIndex = 11
        Me._cmdMenu_12.Tag = "12"
        Me._cmdMenu_12.UseVisualStyleBackColor = False
        '
        '_cmdMenu_13
        '
        Me._cmdMenu_13.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_13.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_13.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_13.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_13.Location = New System.Drawing.Point(132, 47)
        Me._cmdMenu_13.Name = "_cmdMenu_13"
        Me._cmdMenu_13.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_13.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_13.TabIndex = 12
        Me._cmdMenu_13.Tag = "13"
        Me._cmdMenu_13.UseVisualStyleBackColor = False
        '
        '_cmdMenu_14
        '
        Me._cmdMenu_14.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_14.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_14.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_14.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_14.Location = New System.Drawing.Point(177, 47)
        Me._cmdMenu_14.Name = "_cmdMenu_14"
        Me._cmdMenu_14.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_14.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_14.TabIndex = 13
        Me._cmdMenu_14.Tag = "14"
        Me._cmdMenu_14.UseVisualStyleBackColor = False
        '
        '_cmdMenu_15
        '
        Me._cmdMenu_15.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_15.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_15.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_15.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_15.Location = New System.Drawing.Point(222, 47)
        Me._cmdMenu_15.Name = "_cmdMenu_15"
        Me._cmdMenu_15.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_15.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_15.TabIndex = 14
        Me._cmdMenu_15.Tag = "15"
        Me._cmdMenu_15.UseVisualStyleBackColor = False
        '
        '_cmdMenu_16
        '
        Me._cmdMenu_16.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_16.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_16.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_16.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_16.Location = New System.Drawing.Point(3, 69)
        Me._cmdMenu_16.Name = "_cmdMenu_16"
        Me._cmdMenu_16.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_16.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_16.TabIndex = 15
        Me._cmdMenu_16.Tag = "16"
        Me._cmdMenu_16.UseVisualStyleBackColor = False
        '
        '_cmdMenu_17
        '
        Me._cmdMenu_17.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_17.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_17.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_17.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_17.Location = New System.Drawing.Point(87, 69)
        Me._cmdMenu_17.Name = "_cmdMenu_17"
        Me._cmdMenu_17.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_17.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_17.TabIndex = 16
        Me._cmdMenu_17.Tag = "17"
        Me._cmdMenu_17.UseVisualStyleBackColor = False
        '
        '_cmdMenu_18
        '
        Me._cmdMenu_18.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_18.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_18.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_18.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_18.Location = New System.Drawing.Point(132, 69)
        Me._cmdMenu_18.Name = "_cmdMenu_18"
        Me._cmdMenu_18.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_18.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_18.TabIndex = 17
        Me._cmdMenu_18.Tag = "18"
        Me._cmdMenu_18.UseVisualStyleBackColor = False
        '
        '_cmdMenu_19
        '
        Me._cmdMenu_19.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_19.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_19.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_19.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_19.Location = New System.Drawing.Point(177, 69)
        Me._cmdMenu_19.Name = "_cmdMenu_19"
        Me._cmdMenu_19.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_19.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_19.TabIndex = 18
        Me._cmdMenu_19.Tag = "19"
        Me._cmdMenu_19.UseVisualStyleBackColor = False
        '
        '_cmdMenu_20
        '
        Me._cmdMenu_20.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_20.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_20.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_20.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_20.Location = New System.Drawing.Point(222, 69)
        Me._cmdMenu_20.Name = "_cmdMenu_20"
        Me._cmdMenu_20.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_20.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_20.TabIndex = 19
        Me._cmdMenu_20.Tag = "20"
        Me._cmdMenu_20.UseVisualStyleBackColor = False
        '
        '_cmdMenu_21
        '
        Me._cmdMenu_21.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_21.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_21.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_21.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_21.Location = New System.Drawing.Point(3, 91)
        Me._cmdMenu_21.Name = "_cmdMenu_21"
        Me._cmdMenu_21.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_21.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_21.TabIndex = 20
        Me._cmdMenu_21.Tag = "21"
        Me._cmdMenu_21.UseVisualStyleBackColor = False
        '
        '_cmdMenu_22
        '
        Me._cmdMenu_22.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_22.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_22.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_22.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_22.Location = New System.Drawing.Point(87, 91)
        Me._cmdMenu_22.Name = "_cmdMenu_22"
        Me._cmdMenu_22.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_22.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_22.TabIndex = 21
        Me._cmdMenu_22.Tag = "22"
        Me._cmdMenu_22.UseVisualStyleBackColor = False
        '
        '_cmdMenu_23
        '
        Me._cmdMenu_23.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_23.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_23.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_23.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_23.Location = New System.Drawing.Point(132, 91)
        Me._cmdMenu_23.Name = "_cmdMenu_23"
        Me._cmdMenu_23.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_23.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_23.TabIndex = 22
        Me._cmdMenu_23.Tag = "23"
        Me._cmdMenu_23.UseVisualStyleBackColor = False
        '
        '_cmdMenu_24
        '
        Me._cmdMenu_24.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_24.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_24.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_24.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_24.Location = New System.Drawing.Point(177, 91)
        Me._cmdMenu_24.Name = "_cmdMenu_24"
        Me._cmdMenu_24.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_24.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_24.TabIndex = 23
        Me._cmdMenu_24.Tag = "24"
        Me._cmdMenu_24.UseVisualStyleBackColor = False
        '
        '_cmdMenu_25
        '
        Me._cmdMenu_25.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_25.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_25.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_25.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_25.Location = New System.Drawing.Point(222, 91)
        Me._cmdMenu_25.Name = "_cmdMenu_25"
        Me._cmdMenu_25.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_25.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_25.TabIndex = 24
        Me._cmdMenu_25.Tag = "25"
        Me._cmdMenu_25.UseVisualStyleBackColor = False
        '
        '_cmdMenu_26
        '
        Me._cmdMenu_26.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_26.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_26.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_26.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_26.Location = New System.Drawing.Point(3, 113)
        Me._cmdMenu_26.Name = "_cmdMenu_26"
        Me._cmdMenu_26.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_26.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_26.TabIndex = 25
        Me._cmdMenu_26.Tag = "26"
        Me._cmdMenu_26.UseVisualStyleBackColor = False
        '
        '_cmdMenu_27
        '
        Me._cmdMenu_27.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_27.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_27.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_27.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_27.Location = New System.Drawing.Point(87, 113)
        Me._cmdMenu_27.Name = "_cmdMenu_27"
        Me._cmdMenu_27.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_27.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_27.TabIndex = 26
        Me._cmdMenu_27.Tag = "27"
        Me._cmdMenu_27.UseVisualStyleBackColor = False
        '
        '_cmdMenu_28
        '
        Me._cmdMenu_28.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_28.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_28.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_28.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_28.Location = New System.Drawing.Point(132, 113)
        Me._cmdMenu_28.Name = "_cmdMenu_28"
        Me._cmdMenu_28.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_28.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_28.TabIndex = 27
        Me._cmdMenu_28.Tag = "28"
        Me._cmdMenu_28.UseVisualStyleBackColor = False
        '
        '_cmdMenu_29
        '
        Me._cmdMenu_29.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_29.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_29.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_29.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_29.Location = New System.Drawing.Point(177, 113)
        Me._cmdMenu_29.Name = "_cmdMenu_29"
        Me._cmdMenu_29.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_29.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_29.TabIndex = 28
        Me._cmdMenu_29.Tag = "29"
        Me._cmdMenu_29.UseVisualStyleBackColor = False
        '
        '_cmdMenu_30
        '
        Me._cmdMenu_30.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_30.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_30.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_30.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_30.Location = New System.Drawing.Point(222, 113)
        Me._cmdMenu_30.Name = "_cmdMenu_30"
        Me._cmdMenu_30.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_30.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_30.TabIndex = 29
        Me._cmdMenu_30.Tag = "30"
        Me._cmdMenu_30.UseVisualStyleBackColor = False
        '
        '_cmdMenu_31
        '
        Me._cmdMenu_31.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_31.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_31.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_31.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_31.Location = New System.Drawing.Point(3, 135)
        Me._cmdMenu_31.Name = "_cmdMenu_31"
        Me._cmdMenu_31.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_31.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_31.TabIndex = 30
        Me._cmdMenu_31.Tag = "31"
        Me._cmdMenu_31.UseVisualStyleBackColor = False
        '
        '_cmdMenu_32
        '
        Me._cmdMenu_32.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_32.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_32.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_32.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_32.Location = New System.Drawing.Point(87, 135)
        Me._cmdMenu_32.Name = "_cmdMenu_32"
        Me._cmdMenu_32.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_32.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_32.TabIndex = 31
        Me._cmdMenu_32.Tag = "32"
        Me._cmdMenu_32.UseVisualStyleBackColor = False
        '
        '_cmdMenu_33
        '
        Me._cmdMenu_33.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_33.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_33.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_33.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_33.Location = New System.Drawing.Point(132, 135)
        Me._cmdMenu_33.Name = "_cmdMenu_33"
        Me._cmdMenu_33.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_33.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_33.TabIndex = 32
        Me._cmdMenu_33.Tag = "33"
        Me._cmdMenu_33.UseVisualStyleBackColor = False
        '
        '_cmdMenu_34
        '
        Me._cmdMenu_34.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_34.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_34.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_34.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_34.Location = New System.Drawing.Point(177, 135)
        Me._cmdMenu_34.Name = "_cmdMenu_34"
        Me._cmdMenu_34.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_34.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_34.TabIndex = 33
        Me._cmdMenu_34.Tag = "34"
        Me._cmdMenu_34.UseVisualStyleBackColor = False
        '
        '_cmdMenu_35
        '
        Me._cmdMenu_35.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_35.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_35.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_35.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_35.Location = New System.Drawing.Point(222, 135)
        Me._cmdMenu_35.Name = "_cmdMenu_35"
        Me._cmdMenu_35.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_35.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_35.TabIndex = 34
        Me._cmdMenu_35.Tag = "35"
        Me._cmdMenu_35.UseVisualStyleBackColor = False
        '
        '_cmdMenu_36
        '
        Me._cmdMenu_36.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_36.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_36.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_36.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_36.Location = New System.Drawing.Point(3, 157)
        Me._cmdMenu_36.Name = "_cmdMenu_36"
        Me._cmdMenu_36.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_36.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_36.TabIndex = 35
        Me._cmdMenu_36.Tag = "36"
        Me._cmdMenu_36.UseVisualStyleBackColor = False
        '
        '_cmdMenu_37
        '
        Me._cmdMenu_37.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_37.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_37.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_37.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_37.Location = New System.Drawing.Point(87, 157)
        Me._cmdMenu_37.Name = "_cmdMenu_37"
        Me._cmdMenu_37.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_37.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_37.TabIndex = 36
        Me._cmdMenu_37.Tag = "37"
        Me._cmdMenu_37.UseVisualStyleBackColor = False
        '
        '_cmdMenu_38
        '
        Me._cmdMenu_38.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_38.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_38.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_38.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_38.Location = New System.Drawing.Point(132, 157)
        Me._cmdMenu_38.Name = "_cmdMenu_38"
        Me._cmdMenu_38.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_38.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_38.TabIndex = 37
        Me._cmdMenu_38.Tag = "38"
        Me._cmdMenu_38.UseVisualStyleBackColor = False
        '
        '_cmdMenu_39
        '
        Me._cmdMenu_39.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_39.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_39.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_39.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_39.Location = New System.Drawing.Point(177, 157)
        Me._cmdMenu_39.Name = "_cmdMenu_39"
        Me._cmdMenu_39.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_39.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_39.TabIndex = 38
        Me._cmdMenu_39.Tag = "39"
        Me._cmdMenu_39.UseVisualStyleBackColor = False
        '
        '_cmdMenu_40
        '
        Me._cmdMenu_40.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_40.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_40.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_40.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_40.Location = New System.Drawing.Point(222, 157)
        Me._cmdMenu_40.Name = "_cmdMenu_40"
        Me._cmdMenu_40.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_40.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_40.TabIndex = 39
        Me._cmdMenu_40.Tag = "40"
        Me._cmdMenu_40.UseVisualStyleBackColor = False
        '
        '_cmdMenu_41
        '
        Me._cmdMenu_41.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_41.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_41.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_41.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_41.Location = New System.Drawing.Point(3, 179)
        Me._cmdMenu_41.Name = "_cmdMenu_41"
        Me._cmdMenu_41.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_41.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_41.TabIndex = 40
        Me._cmdMenu_41.Tag = "41"
        Me._cmdMenu_41.UseVisualStyleBackColor = False
        '
        '_cmdMenu_42
        '
        Me._cmdMenu_42.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_42.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_42.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_42.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_42.Location = New System.Drawing.Point(87, 179)
        Me._cmdMenu_42.Name = "_cmdMenu_42"
        Me._cmdMenu_42.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_42.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_42.TabIndex = 41
        Me._cmdMenu_42.Tag = "42"
        Me._cmdMenu_42.UseVisualStyleBackColor = False
        '
        '_cmdMenu_43
        '
        Me._cmdMenu_43.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_43.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_43.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_43.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_43.Location = New System.Drawing.Point(132, 179)
        Me._cmdMenu_43.Name = "_cmdMenu_43"
        Me._cmdMenu_43.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_43.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_43.TabIndex = 42
        Me._cmdMenu_43.Tag = "43"
        Me._cmdMenu_43.UseVisualStyleBackColor = False
        '
        '_cmdMenu_44
        '
        Me._cmdMenu_44.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_44.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_44.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_44.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_44.Location = New System.Drawing.Point(177, 179)
        Me._cmdMenu_44.Name = "_cmdMenu_44"
        Me._cmdMenu_44.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_44.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_44.TabIndex = 43
        Me._cmdMenu_44.Tag = "44"
        Me._cmdMenu_44.UseVisualStyleBackColor = False
        '
        '_cmdMenu_45
        '
        Me._cmdMenu_45.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_45.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_45.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_45.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_45.Location = New System.Drawing.Point(222, 179)
        Me._cmdMenu_45.Name = "_cmdMenu_45"
        Me._cmdMenu_45.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_45.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_45.TabIndex = 44
        Me._cmdMenu_45.Tag = "45"
        Me._cmdMenu_45.UseVisualStyleBackColor = False
        '
        '_cmdMenu_46
        '
        Me._cmdMenu_46.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_46.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_46.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_46.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_46.Location = New System.Drawing.Point(3, 201)
        Me._cmdMenu_46.Name = "_cmdMenu_46"
        Me._cmdMenu_46.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_46.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_46.TabIndex = 45
        Me._cmdMenu_46.Tag = "46"
        Me._cmdMenu_46.UseVisualStyleBackColor = False
        '
        '_cmdMenu_47
        '
        Me._cmdMenu_47.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_47.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_47.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_47.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_47.Location = New System.Drawing.Point(87, 201)
        Me._cmdMenu_47.Name = "_cmdMenu_47"
        Me._cmdMenu_47.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_47.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_47.TabIndex = 46
        Me._cmdMenu_47.Tag = "47"
        Me._cmdMenu_47.UseVisualStyleBackColor = False
        '
        '_cmdMenu_48
        '
        Me._cmdMenu_48.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_48.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_48.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_48.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_48.Location = New System.Drawing.Point(132, 201)
        Me._cmdMenu_48.Name = "_cmdMenu_48"
        Me._cmdMenu_48.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_48.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_48.TabIndex = 47
        Me._cmdMenu_48.Tag = "48"
        Me._cmdMenu_48.UseVisualStyleBackColor = False
        '
        '_cmdMenu_49
        '
        Me._cmdMenu_49.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_49.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_49.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_49.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_49.Location = New System.Drawing.Point(177, 201)
        Me._cmdMenu_49.Name = "_cmdMenu_49"
        Me._cmdMenu_49.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_49.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_49.TabIndex = 48
        Me._cmdMenu_49.Tag = "49"
        Me._cmdMenu_49.UseVisualStyleBackColor = False
        '
        '_cmdMenu_50
        '
        Me._cmdMenu_50.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_50.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_50.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_50.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_50.Location = New System.Drawing.Point(222, 201)
        Me._cmdMenu_50.Name = "_cmdMenu_50"
        Me._cmdMenu_50.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_50.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_50.TabIndex = 49
        Me._cmdMenu_50.Tag = "50"
        Me._cmdMenu_50.UseVisualStyleBackColor = False
        '
        '_cmdMenu_51
        '
        Me._cmdMenu_51.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_51.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_51.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_51.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_51.Location = New System.Drawing.Point(3, 223)
        Me._cmdMenu_51.Name = "_cmdMenu_51"
        Me._cmdMenu_51.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_51.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_51.TabIndex = 50
        Me._cmdMenu_51.Tag = "51"
        Me._cmdMenu_51.UseVisualStyleBackColor = False
        '
        '_cmdMenu_52
        '
        Me._cmdMenu_52.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_52.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_52.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_52.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_52.Location = New System.Drawing.Point(87, 223)
        Me._cmdMenu_52.Name = "_cmdMenu_52"
        Me._cmdMenu_52.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_52.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_52.TabIndex = 51
        Me._cmdMenu_52.Tag = "52"
        Me._cmdMenu_52.UseVisualStyleBackColor = False
        '
        '_cmdMenu_53
        '
        Me._cmdMenu_53.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_53.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_53.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_53.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_53.Location = New System.Drawing.Point(132, 223)
        Me._cmdMenu_53.Name = "_cmdMenu_53"
        Me._cmdMenu_53.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_53.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_53.TabIndex = 52
        Me._cmdMenu_53.Tag = "53"
        Me._cmdMenu_53.UseVisualStyleBackColor = False
        '
        '_cmdMenu_54
        '
        Me._cmdMenu_54.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_54.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_54.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_54.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_54.Location = New System.Drawing.Point(177, 223)
        Me._cmdMenu_54.Name = "_cmdMenu_54"
        Me._cmdMenu_54.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_54.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_54.TabIndex = 53
        Me._cmdMenu_54.Tag = "54"
        Me._cmdMenu_54.UseVisualStyleBackColor = False
        '
        '_cmdMenu_55
        '
        Me._cmdMenu_55.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_55.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_55.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_55.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_55.Location = New System.Drawing.Point(222, 223)
        Me._cmdMenu_55.Name = "_cmdMenu_55"
        Me._cmdMenu_55.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_55.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_55.TabIndex = 54
        Me._cmdMenu_55.Tag = "55"
        Me._cmdMenu_55.UseVisualStyleBackColor = False
        '
        '_cmdMenu_56
        '
        Me._cmdMenu_56.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_56.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_56.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_56.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_56.Location = New System.Drawing.Point(3, 245)
        Me._cmdMenu_56.Name = "_cmdMenu_56"
        Me._cmdMenu_56.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_56.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_56.TabIndex = 55
        Me._cmdMenu_56.Tag = "56"
        Me._cmdMenu_56.UseVisualStyleBackColor = False
        '
        '_cmdMenu_57
        '
        Me._cmdMenu_57.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_57.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_57.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_57.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_57.Location = New System.Drawing.Point(87, 245)
        Me._cmdMenu_57.Name = "_cmdMenu_57"
        Me._cmdMenu_57.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_57.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_57.TabIndex = 56
        Me._cmdMenu_57.Tag = "57"
        Me._cmdMenu_57.UseVisualStyleBackColor = False
        '
        '_cmdMenu_58
        '
        Me._cmdMenu_58.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_58.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_58.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_58.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_58.Location = New System.Drawing.Point(132, 245)
        Me._cmdMenu_58.Name = "_cmdMenu_58"
        Me._cmdMenu_58.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_58.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_58.TabIndex = 57
        Me._cmdMenu_58.Tag = "58"
        Me._cmdMenu_58.UseVisualStyleBackColor = False
        '
        '_cmdMenu_59
        '
        Me._cmdMenu_59.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_59.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_59.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_59.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_59.Location = New System.Drawing.Point(177, 245)
        Me._cmdMenu_59.Name = "_cmdMenu_59"
        Me._cmdMenu_59.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_59.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_59.TabIndex = 58
        Me._cmdMenu_59.Tag = "59"
        Me._cmdMenu_59.UseVisualStyleBackColor = False
        '
        '_cmdMenu_60
        '
        Me._cmdMenu_60.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_60.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_60.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_60.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_60.Location = New System.Drawing.Point(222, 245)
        Me._cmdMenu_60.Name = "_cmdMenu_60"
        Me._cmdMenu_60.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_60.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_60.TabIndex = 59
        Me._cmdMenu_60.Tag = "60"
        Me._cmdMenu_60.UseVisualStyleBackColor = False
        '
        '_cmdMenu_61
        '
        Me._cmdMenu_61.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_61.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_61.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_61.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_61.Location = New System.Drawing.Point(3, 267)
        Me._cmdMenu_61.Name = "_cmdMenu_61"
        Me._cmdMenu_61.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_61.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_61.TabIndex = 60
        Me._cmdMenu_61.Tag = "61"
        Me._cmdMenu_61.UseVisualStyleBackColor = False
        '
        '_cmdMenu_62
        '
        Me._cmdMenu_62.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_62.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_62.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_62.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_62.Location = New System.Drawing.Point(87, 267)
        Me._cmdMenu_62.Name = "_cmdMenu_62"
        Me._cmdMenu_62.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_62.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_62.TabIndex = 61
        Me._cmdMenu_62.Tag = "62"
        Me._cmdMenu_62.UseVisualStyleBackColor = False
        '
        '_cmdMenu_63
        '
        Me._cmdMenu_63.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_63.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_63.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_63.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_63.Location = New System.Drawing.Point(132, 267)
        Me._cmdMenu_63.Name = "_cmdMenu_63"
        Me._cmdMenu_63.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_63.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_63.TabIndex = 62
        Me._cmdMenu_63.Tag = "63"
        Me._cmdMenu_63.UseVisualStyleBackColor = False
        '
        '_cmdMenu_64
        '
        Me._cmdMenu_64.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_64.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_64.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_64.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_64.Location = New System.Drawing.Point(177, 267)
        Me._cmdMenu_64.Name = "_cmdMenu_64"
        Me._cmdMenu_64.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_64.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_64.TabIndex = 63
        Me._cmdMenu_64.Tag = "64"
        Me._cmdMenu_64.UseVisualStyleBackColor = False
        '
        '_cmdMenu_65
        '
        Me._cmdMenu_65.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_65.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_65.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_65.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_65.Location = New System.Drawing.Point(222, 267)
        Me._cmdMenu_65.Name = "_cmdMenu_65"
        Me._cmdMenu_65.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_65.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_65.TabIndex = 64
        Me._cmdMenu_65.Tag = "65"
        Me._cmdMenu_65.UseVisualStyleBackColor = False
        '
        '_cmdMenu_66
        '
        Me._cmdMenu_66.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_66.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_66.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_66.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_66.Location = New System.Drawing.Point(3, 289)
        Me._cmdMenu_66.Name = "_cmdMenu_66"
        Me._cmdMenu_66.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_66.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_66.TabIndex = 65
        Me._cmdMenu_66.Tag = "66"
        Me._cmdMenu_66.UseVisualStyleBackColor = False
        '
        '_cmdMenu_67
        '
        Me._cmdMenu_67.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_67.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_67.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_67.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_67.Location = New System.Drawing.Point(87, 289)
        Me._cmdMenu_67.Name = "_cmdMenu_67"
        Me._cmdMenu_67.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_67.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_67.TabIndex = 66
        Me._cmdMenu_67.Tag = "67"
        Me._cmdMenu_67.UseVisualStyleBackColor = False
        '
        '_cmdMenu_68
        '
        Me._cmdMenu_68.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_68.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_68.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_68.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_68.Location = New System.Drawing.Point(132, 289)
        Me._cmdMenu_68.Name = "_cmdMenu_68"
        Me._cmdMenu_68.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_68.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_68.TabIndex = 67
        Me._cmdMenu_68.Tag = "68"
        Me._cmdMenu_68.UseVisualStyleBackColor = False
        '
        '_cmdMenu_69
        '
        Me._cmdMenu_69.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_69.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_69.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_69.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_69.Location = New System.Drawing.Point(177, 289)
        Me._cmdMenu_69.Name = "_cmdMenu_69"
        Me._cmdMenu_69.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_69.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_69.TabIndex = 68
        Me._cmdMenu_69.Tag = "69"
        Me._cmdMenu_69.UseVisualStyleBackColor = False
        '
        '_cmdMenu_70
        '
        Me._cmdMenu_70.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_70.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_70.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_70.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_70.Location = New System.Drawing.Point(222, 289)
        Me._cmdMenu_70.Name = "_cmdMenu_70"
        Me._cmdMenu_70.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_70.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_70.TabIndex = 69
        Me._cmdMenu_70.Tag = "70"
        Me._cmdMenu_70.UseVisualStyleBackColor = False
        '
        '_cmdMenu_71
        '
        Me._cmdMenu_71.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_71.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_71.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_71.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_71.Location = New System.Drawing.Point(3, 311)
        Me._cmdMenu_71.Name = "_cmdMenu_71"
        Me._cmdMenu_71.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_71.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_71.TabIndex = 70
        Me._cmdMenu_71.Tag = "71"
        Me._cmdMenu_71.UseVisualStyleBackColor = False
        '
        '_cmdMenu_72
        '
        Me._cmdMenu_72.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_72.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_72.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_72.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_72.Location = New System.Drawing.Point(87, 311)
        Me._cmdMenu_72.Name = "_cmdMenu_72"
        Me._cmdMenu_72.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_72.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_72.TabIndex = 71
        Me._cmdMenu_72.Tag = "72"
        Me._cmdMenu_72.UseVisualStyleBackColor = False
        '
        '_cmdMenu_73
        '
        Me._cmdMenu_73.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_73.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_73.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_73.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_73.Location = New System.Drawing.Point(132, 311)
        Me._cmdMenu_73.Name = "_cmdMenu_73"
        Me._cmdMenu_73.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_73.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_73.TabIndex = 72
        Me._cmdMenu_73.Tag = "73"
        Me._cmdMenu_73.UseVisualStyleBackColor = False
        '
        '_cmdMenu_74
        '
        Me._cmdMenu_74.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_74.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_74.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_74.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_74.Location = New System.Drawing.Point(177, 311)
        Me._cmdMenu_74.Name = "_cmdMenu_74"
        Me._cmdMenu_74.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_74.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_74.TabIndex = 73
        Me._cmdMenu_74.Tag = "74"
        Me._cmdMenu_74.UseVisualStyleBackColor = False
        '
        '_cmdMenu_75
        '
        Me._cmdMenu_75.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_75.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_75.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_75.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_75.Location = New System.Drawing.Point(222, 311)
        Me._cmdMenu_75.Name = "_cmdMenu_75"
        Me._cmdMenu_75.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_75.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_75.TabIndex = 74
        Me._cmdMenu_75.Tag = "75"
        Me._cmdMenu_75.UseVisualStyleBackColor = False
        '
        '_cmdMenu_76
        '
        Me._cmdMenu_76.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_76.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_76.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_76.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_76.Location = New System.Drawing.Point(3, 333)
        Me._cmdMenu_76.Name = "_cmdMenu_76"
        Me._cmdMenu_76.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_76.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_76.TabIndex = 75
        Me._cmdMenu_76.Tag = "76"
        Me._cmdMenu_76.UseVisualStyleBackColor = False
        '
        '_cmdMenu_77
        '
        Me._cmdMenu_77.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_77.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_77.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_77.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_77.Location = New System.Drawing.Point(87, 333)
        Me._cmdMenu_77.Name = "_cmdMenu_77"
        Me._cmdMenu_77.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_77.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_77.TabIndex = 76
        Me._cmdMenu_77.Tag = "77"
        Me._cmdMenu_77.UseVisualStyleBackColor = False
        '
        '_cmdMenu_78
        '
        Me._cmdMenu_78.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_78.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_78.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_78.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_78.Location = New System.Drawing.Point(132, 333)
        Me._cmdMenu_78.Name = "_cmdMenu_78"
        Me._cmdMenu_78.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_78.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_78.TabIndex = 77
        Me._cmdMenu_78.Tag = "78"
        Me._cmdMenu_78.UseVisualStyleBackColor = False
        '
        '_cmdMenu_79
        '
        Me._cmdMenu_79.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_79.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_79.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_79.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_79.Location = New System.Drawing.Point(177, 333)
        Me._cmdMenu_79.Name = "_cmdMenu_79"
        Me._cmdMenu_79.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_79.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_79.TabIndex = 78
        Me._cmdMenu_79.Tag = "79"
        Me._cmdMenu_79.UseVisualStyleBackColor = False
        '
        '_cmdMenu_80
        '
        Me._cmdMenu_80.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_80.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_80.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_80.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_80.Location = New System.Drawing.Point(222, 333)
        Me._cmdMenu_80.Name = "_cmdMenu_80"
        Me._cmdMenu_80.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_80.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_80.TabIndex = 79
        Me._cmdMenu_80.Tag = "80"
        Me._cmdMenu_80.UseVisualStyleBackColor = False
        '
        '_cmdMenu_81
        '
        Me._cmdMenu_81.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_81.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_81.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_81.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_81.Location = New System.Drawing.Point(3, 355)
        Me._cmdMenu_81.Name = "_cmdMenu_81"
        Me._cmdMenu_81.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_81.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_81.TabIndex = 80
        Me._cmdMenu_81.Tag = "81"
        Me._cmdMenu_81.UseVisualStyleBackColor = False
        '
        '_cmdMenu_82
        '
        Me._cmdMenu_82.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_82.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_82.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_82.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_82.Location = New System.Drawing.Point(87, 355)
        Me._cmdMenu_82.Name = "_cmdMenu_82"
        Me._cmdMenu_82.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_82.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_82.TabIndex = 81
        Me._cmdMenu_82.Tag = "82"
        Me._cmdMenu_82.UseVisualStyleBackColor = False
        '
        '_cmdMenu_83
        '
        Me._cmdMenu_83.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_83.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_83.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_83.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_83.Location = New System.Drawing.Point(132, 355)
        Me._cmdMenu_83.Name = "_cmdMenu_83"
        Me._cmdMenu_83.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_83.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_83.TabIndex = 82
        Me._cmdMenu_83.Tag = "83"
        Me._cmdMenu_83.UseVisualStyleBackColor = False
        '
        '_cmdMenu_84
        '
        Me._cmdMenu_84.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_84.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_84.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_84.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_84.Location = New System.Drawing.Point(177, 355)
        Me._cmdMenu_84.Name = "_cmdMenu_84"
        Me._cmdMenu_84.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_84.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_84.TabIndex = 83
        Me._cmdMenu_84.Tag = "84"
        Me._cmdMenu_84.UseVisualStyleBackColor = False
        '
        '_cmdMenu_85
        '
        Me._cmdMenu_85.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_85.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_85.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_85.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_85.Location = New System.Drawing.Point(222, 355)
        Me._cmdMenu_85.Name = "_cmdMenu_85"
        Me._cmdMenu_85.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_85.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_85.TabIndex = 84
        Me._cmdMenu_85.Tag = "85"
        Me._cmdMenu_85.UseVisualStyleBackColor = False
        '
        '_cmdMenu_86
        '
        Me._cmdMenu_86.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_86.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_86.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_86.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_86.Location = New System.Drawing.Point(3, 377)
        Me._cmdMenu_86.Name = "_cmdMenu_86"
        Me._cmdMenu_86.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_86.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_86.TabIndex = 85
        Me._cmdMenu_86.Tag = "86"
        Me._cmdMenu_86.UseVisualStyleBackColor = False
        '
        '_cmdMenu_87
        '
        Me._cmdMenu_87.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_87.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_87.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_87.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_87.Location = New System.Drawing.Point(87, 377)
        Me._cmdMenu_87.Name = "_cmdMenu_87"
        Me._cmdMenu_87.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_87.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_87.TabIndex = 86
        Me._cmdMenu_87.Tag = "87"
        Me._cmdMenu_87.UseVisualStyleBackColor = False
        '
        '_cmdMenu_88
        '
        Me._cmdMenu_88.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_88.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_88.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_88.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_88.Location = New System.Drawing.Point(132, 377)
        Me._cmdMenu_88.Name = "_cmdMenu_88"
        Me._cmdMenu_88.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_88.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_88.TabIndex = 87
        Me._cmdMenu_88.Tag = "88"
        Me._cmdMenu_88.UseVisualStyleBackColor = False
        '
        '_cmdMenu_89
        '
        Me._cmdMenu_89.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_89.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_89.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_89.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_89.Location = New System.Drawing.Point(177, 377)
        Me._cmdMenu_89.Name = "_cmdMenu_89"
        Me._cmdMenu_89.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_89.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_89.TabIndex = 88
        Me._cmdMenu_89.Tag = "89"
        Me._cmdMenu_89.UseVisualStyleBackColor = False
        '
        '_cmdMenu_90
        '
        Me._cmdMenu_90.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_90.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_90.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_90.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_90.Location = New System.Drawing.Point(222, 377)
        Me._cmdMenu_90.Name = "_cmdMenu_90"
        Me._cmdMenu_90.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_90.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_90.TabIndex = 89
        Me._cmdMenu_90.Tag = "90"
        Me._cmdMenu_90.UseVisualStyleBackColor = False
        '
        '_cmdMenu_91
        '
        Me._cmdMenu_91.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_91.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_91.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_91.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_91.Location = New System.Drawing.Point(3, 399)
        Me._cmdMenu_91.Name = "_cmdMenu_91"
        Me._cmdMenu_91.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_91.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_91.TabIndex = 90
        Me._cmdMenu_91.Tag = "91"
        Me._cmdMenu_91.UseVisualStyleBackColor = False
        '
        '_cmdMenu_92
        '
        Me._cmdMenu_92.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_92.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_92.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_92.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_92.Location = New System.Drawing.Point(87, 399)
        Me._cmdMenu_92.Name = "_cmdMenu_92"
        Me._cmdMenu_92.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_92.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_92.TabIndex = 91
        Me._cmdMenu_92.Tag = "92"
        Me._cmdMenu_92.UseVisualStyleBackColor = False
        '
        '_cmdMenu_93
        '
        Me._cmdMenu_93.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_93.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_93.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_93.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_93.Location = New System.Drawing.Point(132, 399)
        Me._cmdMenu_93.Name = "_cmdMenu_93"
        Me._cmdMenu_93.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_93.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_93.TabIndex = 92
        Me._cmdMenu_93.Tag = "93"
        Me._cmdMenu_93.UseVisualStyleBackColor = False
        '
        '_cmdMenu_94
        '
        Me._cmdMenu_94.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_94.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_94.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_94.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_94.Location = New System.Drawing.Point(177, 399)
        Me._cmdMenu_94.Name = "_cmdMenu_94"
        Me._cmdMenu_94.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_94.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_94.TabIndex = 93
        Me._cmdMenu_94.Tag = "94"
        Me._cmdMenu_94.UseVisualStyleBackColor = False
        '
        '_cmdMenu_95
        '
        Me._cmdMenu_95.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_95.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_95.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_95.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_95.Location = New System.Drawing.Point(222, 399)
        Me._cmdMenu_95.Name = "_cmdMenu_95"
        Me._cmdMenu_95.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_95.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_95.TabIndex = 94
        Me._cmdMenu_95.Tag = "95"
        Me._cmdMenu_95.UseVisualStyleBackColor = False
        '
        '_cmdMenu_96
        '
        Me._cmdMenu_96.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_96.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_96.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_96.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_96.Location = New System.Drawing.Point(3, 421)
        Me._cmdMenu_96.Name = "_cmdMenu_96"
        Me._cmdMenu_96.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_96.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_96.TabIndex = 95
        Me._cmdMenu_96.Tag = "96"
        Me._cmdMenu_96.UseVisualStyleBackColor = False
        '
        '_cmdMenu_97
        '
        Me._cmdMenu_97.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_97.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_97.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_97.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_97.Location = New System.Drawing.Point(87, 421)
        Me._cmdMenu_97.Name = "_cmdMenu_97"
        Me._cmdMenu_97.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_97.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_97.TabIndex = 96
        Me._cmdMenu_97.Tag = "97"
        Me._cmdMenu_97.UseVisualStyleBackColor = False
        '
        '_cmdMenu_98
        '
        Me._cmdMenu_98.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_98.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_98.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_98.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_98.Location = New System.Drawing.Point(132, 421)
        Me._cmdMenu_98.Name = "_cmdMenu_98"
        Me._cmdMenu_98.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_98.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_98.TabIndex = 97
        Me._cmdMenu_98.Tag = "98"
        Me._cmdMenu_98.UseVisualStyleBackColor = False
        '
        '_cmdMenu_99
        '
        Me._cmdMenu_99.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_99.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_99.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_99.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_99.Location = New System.Drawing.Point(177, 421)
        Me._cmdMenu_99.Name = "_cmdMenu_99"
        Me._cmdMenu_99.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_99.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_99.TabIndex = 98
        Me._cmdMenu_99.Tag = "99"
        Me._cmdMenu_99.UseVisualStyleBackColor = False
        '
        '_cmdMenu_100
        '
        Me._cmdMenu_100.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_100.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_100.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_100.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_100.Location = New System.Drawing.Point(222, 421)
        Me._cmdMenu_100.Name = "_cmdMenu_100"
        Me._cmdMenu_100.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_100.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_100.TabIndex = 99
        Me._cmdMenu_100.Tag = "100"
        Me._cmdMenu_100.UseVisualStyleBackColor = False
        '
        '_cmdMenu_101
        '
        Me._cmdMenu_101.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_101.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_101.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_101.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_101.Location = New System.Drawing.Point(3, 443)
        Me._cmdMenu_101.Name = "_cmdMenu_101"
        Me._cmdMenu_101.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_101.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_101.TabIndex = 100
        Me._cmdMenu_101.Tag = "101"
        Me._cmdMenu_101.UseVisualStyleBackColor = False
        '
        '_cmdMenu_102
        '
        Me._cmdMenu_102.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_102.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_102.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_102.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_102.Location = New System.Drawing.Point(87, 443)
        Me._cmdMenu_102.Name = "_cmdMenu_102"
        Me._cmdMenu_102.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_102.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_102.TabIndex = 101
        Me._cmdMenu_102.Tag = "102"
        Me._cmdMenu_102.UseVisualStyleBackColor = False
        '
        '_cmdMenu_103
        '
        Me._cmdMenu_103.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_103.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_103.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_103.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_103.Location = New System.Drawing.Point(132, 443)
        Me._cmdMenu_103.Name = "_cmdMenu_103"
        Me._cmdMenu_103.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_103.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_103.TabIndex = 102
        Me._cmdMenu_103.Tag = "103"
        Me._cmdMenu_103.UseVisualStyleBackColor = False
        '
        '_cmdMenu_104
        '
        Me._cmdMenu_104.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_104.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_104.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_104.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_104.Location = New System.Drawing.Point(177, 443)
        Me._cmdMenu_104.Name = "_cmdMenu_104"
        Me._cmdMenu_104.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_104.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_104.TabIndex = 103
        Me._cmdMenu_104.Tag = "104"
        Me._cmdMenu_104.UseVisualStyleBackColor = False
        '
        '_cmdMenu_105
        '
        Me._cmdMenu_105.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_105.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_105.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_105.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_105.Location = New System.Drawing.Point(222, 443)
        Me._cmdMenu_105.Name = "_cmdMenu_105"
        Me._cmdMenu_105.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_105.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_105.TabIndex = 104
        Me._cmdMenu_105.Tag = "105"
        Me._cmdMenu_105.UseVisualStyleBackColor = False
        '
        '_cmdMenu_106
        '
        Me._cmdMenu_106.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_106.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_106.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_106.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_106.Location = New System.Drawing.Point(3, 465)
        Me._cmdMenu_106.Name = "_cmdMenu_106"
        Me._cmdMenu_106.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_106.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_106.TabIndex = 105
        Me._cmdMenu_106.Tag = "106"
        Me._cmdMenu_106.UseVisualStyleBackColor = False
        '
        '_cmdMenu_107
        '
        Me._cmdMenu_107.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_107.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_107.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_107.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_107.Location = New System.Drawing.Point(87, 465)
        Me._cmdMenu_107.Name = "_cmdMenu_107"
        Me._cmdMenu_107.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_107.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_107.TabIndex = 106
        Me._cmdMenu_107.Tag = "107"
        Me._cmdMenu_107.UseVisualStyleBackColor = False
        '
        '_cmdMenu_108
        '
        Me._cmdMenu_108.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_108.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_108.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_108.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_108.Location = New System.Drawing.Point(132, 465)
        Me._cmdMenu_108.Name = "_cmdMenu_108"
        Me._cmdMenu_108.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_108.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_108.TabIndex = 107
        Me._cmdMenu_108.Tag = "108"
        Me._cmdMenu_108.UseVisualStyleBackColor = False
        '
        '_cmdMenu_109
        '
        Me._cmdMenu_109.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_109.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_109.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_109.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_109.Location = New System.Drawing.Point(177, 465)
        Me._cmdMenu_109.Name = "_cmdMenu_109"
        Me._cmdMenu_109.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_109.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_109.TabIndex = 108
        Me._cmdMenu_109.Tag = "109"
        Me._cmdMenu_109.UseVisualStyleBackColor = False
        '
        '_cmdMenu_110
        '
        Me._cmdMenu_110.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_110.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_110.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_110.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_110.Location = New System.Drawing.Point(222, 465)
        Me._cmdMenu_110.Name = "_cmdMenu_110"
        Me._cmdMenu_110.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_110.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_110.TabIndex = 109
        Me._cmdMenu_110.Tag = "110"
        Me._cmdMenu_110.UseVisualStyleBackColor = False
        '
        '_cmdMenu_111
        '
        Me._cmdMenu_111.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_111.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_111.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_111.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_111.Location = New System.Drawing.Point(3, 487)
        Me._cmdMenu_111.Name = "_cmdMenu_111"
        Me._cmdMenu_111.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_111.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_111.TabIndex = 110
        Me._cmdMenu_111.Tag = "111"
        Me._cmdMenu_111.UseVisualStyleBackColor = False
        '
        '_cmdMenu_112
        '
        Me._cmdMenu_112.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_112.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_112.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_112.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_112.Location = New System.Drawing.Point(87, 487)
        Me._cmdMenu_112.Name = "_cmdMenu_112"
        Me._cmdMenu_112.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_112.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_112.TabIndex = 111
        Me._cmdMenu_112.Tag = "112"
        Me._cmdMenu_112.UseVisualStyleBackColor = False
        '
        '_cmdMenu_113
        '
        Me._cmdMenu_113.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_113.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_113.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_113.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_113.Location = New System.Drawing.Point(132, 487)
        Me._cmdMenu_113.Name = "_cmdMenu_113"
        Me._cmdMenu_113.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_113.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_113.TabIndex = 112
        Me._cmdMenu_113.Tag = "113"
        Me._cmdMenu_113.UseVisualStyleBackColor = False
        '
        '_cmdMenu_114
        '
        Me._cmdMenu_114.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_114.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_114.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_114.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_114.Location = New System.Drawing.Point(177, 487)
        Me._cmdMenu_114.Name = "_cmdMenu_114"
        Me._cmdMenu_114.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_114.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_114.TabIndex = 113
        Me._cmdMenu_114.Tag = "114"
        Me._cmdMenu_114.UseVisualStyleBackColor = False
        '
        '_cmdMenu_115
        '
        Me._cmdMenu_115.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_115.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_115.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_115.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_115.Location = New System.Drawing.Point(222, 487)
        Me._cmdMenu_115.Name = "_cmdMenu_115"
        Me._cmdMenu_115.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_115.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_115.TabIndex = 114
        Me._cmdMenu_115.Tag = "115"
        Me._cmdMenu_115.UseVisualStyleBackColor = False
        '
        '_cmdMenu_116
        '
        Me._cmdMenu_116.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_116.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_116.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_116.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_116.Location = New System.Drawing.Point(3, 509)
        Me._cmdMenu_116.Name = "_cmdMenu_116"
        Me._cmdMenu_116.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_116.Size = New System.Drawing.Size(82, 21)
        Me._cmdMenu_116.TabIndex = 115
        Me._cmdMenu_116.Tag = "116"
        Me._cmdMenu_116.UseVisualStyleBackColor = False
        '
        '_cmdMenu_117
        '
        Me._cmdMenu_117.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_117.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_117.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_117.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_117.Location = New System.Drawing.Point(87, 509)
        Me._cmdMenu_117.Name = "_cmdMenu_117"
        Me._cmdMenu_117.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_117.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_117.TabIndex = 116
        Me._cmdMenu_117.Tag = "117"
        Me._cmdMenu_117.UseVisualStyleBackColor = False
        '
        '_cmdMenu_118
        '
        Me._cmdMenu_118.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_118.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_118.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_118.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_118.Location = New System.Drawing.Point(132, 509)
        Me._cmdMenu_118.Name = "_cmdMenu_118"
        Me._cmdMenu_118.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_118.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_118.TabIndex = 117
        Me._cmdMenu_118.Tag = "118"
        Me._cmdMenu_118.UseVisualStyleBackColor = False
        '
        '_cmdMenu_119
        '
        Me._cmdMenu_119.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_119.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_119.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_119.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_119.Location = New System.Drawing.Point(177, 509)
        Me._cmdMenu_119.Name = "_cmdMenu_119"
        Me._cmdMenu_119.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_119.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_119.TabIndex = 118
        Me._cmdMenu_119.Tag = "119"
        Me._cmdMenu_119.UseVisualStyleBackColor = False
        '
        '_cmdMenu_120
        '
        Me._cmdMenu_120.BackColor = System.Drawing.SystemColors.Control
        Me._cmdMenu_120.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdMenu_120.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdMenu_120.Font = New System.Drawing.Font("ＭＳ Ｐゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me._cmdMenu_120.Location = New System.Drawing.Point(222, 509)
        Me._cmdMenu_120.Name = "_cmdMenu_120"
        Me._cmdMenu_120.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdMenu_120.Size = New System.Drawing.Size(44, 21)
        Me._cmdMenu_120.TabIndex = 119
        Me._cmdMenu_120.Tag = "120"
        Me._cmdMenu_120.UseVisualStyleBackColor = False
        '
        'fraPanel
        '
        Me.fraPanel.BackColor = System.Drawing.SystemColors.Control
        Me.fraPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraPanel.Location = New System.Drawing.Point(546, 44)
        Me.fraPanel.Name = "fraPanel"
        Me.fraPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraPanel.Size = New System.Drawing.Size(182, 80)
        Me.fraPanel.TabIndex = 3
        Me.fraPanel.Controls.Add(Me.cboPanel)
        Me.fraPanel.Controls.Add(Me.cmdPanel)
        Me.fraPanel.TabStop = False
        Me.fraPanel.Text = "パネル見出しの変更"
        '
        'cboPanel
        '
        Me.cboPanel.BackColor = System.Drawing.SystemColors.Control
        Me.cboPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPanel.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPanel.Location = New System.Drawing.Point(12, 20)
        Me.cboPanel.Name = "cboPanel"
        Me.cboPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPanel.Size = New System.Drawing.Size(158, 20)
        Me.cboPanel.TabIndex = 0
        Me.cboPanel.BackColor = System.Drawing.SystemColors.Window
        '
        'cmdPanel
        '
        Me.cmdPanel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPanel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPanel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPanel.Location = New System.Drawing.Point(92, 48)
        Me.cmdPanel.Name = "cmdPanel"
        Me.cmdPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPanel.Size = New System.Drawing.Size(78, 25)
        Me.cmdPanel.TabIndex = 1
        Me.cmdPanel.Text = "変更(&P)..."
        Me.cmdPanel.UseVisualStyleBackColor = False
        '
        'fraChange
        '
        Me.fraChange.BackColor = System.Drawing.SystemColors.Control
        Me.fraChange.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraChange.Location = New System.Drawing.Point(546, 132)
        Me.fraChange.Name = "fraChange"
        Me.fraChange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraChange.Size = New System.Drawing.Size(182, 118)
        Me.fraChange.TabIndex = 4
        Me.fraChange.Controls.Add(Me.cboPanel_mae)
        Me.fraChange.Controls.Add(Me.Label3)
        Me.fraChange.Controls.Add(Me.cboPanel_ato)
        Me.fraChange.Controls.Add(Me.cmdPanelChange)
        Me.fraChange.TabStop = False
        Me.fraChange.Text = "パネルの入れ替え"
        '
        'cboPanel_mae
        '
        Me.cboPanel_mae.BackColor = System.Drawing.SystemColors.Control
        Me.cboPanel_mae.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPanel_mae.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPanel_mae.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPanel_mae.Location = New System.Drawing.Point(12, 20)
        Me.cboPanel_mae.Name = "cboPanel_mae"
        Me.cboPanel_mae.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPanel_mae.Size = New System.Drawing.Size(158, 20)
        Me.cboPanel_mae.TabIndex = 0
        Me.cboPanel_mae.BackColor = System.Drawing.SystemColors.Window
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.SystemColors.Control
        Me.Label3.Cursor = System.Windows.Forms.Cursors.Default
        Me.Label3.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label3.Location = New System.Drawing.Point(12, 44)
        Me.Label3.Name = "Label3"
        Me.Label3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Label3.Size = New System.Drawing.Size(158, 14)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "と"
        '
        'cboPanel_ato
        '
        Me.cboPanel_ato.BackColor = System.Drawing.SystemColors.Control
        Me.cboPanel_ato.Cursor = System.Windows.Forms.Cursors.Default
        Me.cboPanel_ato.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cboPanel_ato.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPanel_ato.Location = New System.Drawing.Point(12, 60)
        Me.cboPanel_ato.Name = "cboPanel_ato"
        Me.cboPanel_ato.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cboPanel_ato.Size = New System.Drawing.Size(158, 20)
        Me.cboPanel_ato.TabIndex = 1
        Me.cboPanel_ato.BackColor = System.Drawing.SystemColors.Window
        '
        'cmdPanelChange
        '
        Me.cmdPanelChange.BackColor = System.Drawing.SystemColors.Control
        Me.cmdPanelChange.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdPanelChange.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdPanelChange.Location = New System.Drawing.Point(92, 86)
        Me.cmdPanelChange.Name = "cmdPanelChange"
        Me.cmdPanelChange.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdPanelChange.Size = New System.Drawing.Size(78, 25)
        Me.cmdPanelChange.TabIndex = 2
        Me.cmdPanelChange.Text = "入れ替え(&C)"
        Me.cmdPanelChange.UseVisualStyleBackColor = False
        '
        'fraBoard
        '
        Me.fraBoard.BackColor = System.Drawing.SystemColors.Control
        Me.fraBoard.Cursor = System.Windows.Forms.Cursors.Default
        Me.fraBoard.ForeColor = System.Drawing.SystemColors.ControlText
        Me.fraBoard.Location = New System.Drawing.Point(546, 258)
        Me.fraBoard.Name = "fraBoard"
        Me.fraBoard.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.fraBoard.Size = New System.Drawing.Size(182, 96)
        Me.fraBoard.TabIndex = 5
        Me.fraBoard.Controls.Add(Me._optBoard_0)
        Me.fraBoard.Controls.Add(Me._optBoard_1)
        Me.fraBoard.Controls.Add(Me.chkPanelGyo)
        Me.fraBoard.TabStop = False
        Me.fraBoard.Text = "ボードの表示"
        '
        '_optBoard_0
        '
        Me._optBoard_0.BackColor = System.Drawing.SystemColors.Control
        Me._optBoard_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._optBoard_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optBoard_0.Location = New System.Drawing.Point(12, 20)
        Me._optBoard_0.Name = "_optBoard_0"
        Me._optBoard_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optBoard_0.Size = New System.Drawing.Size(160, 17)
        Me._optBoard_0.TabIndex = 0
        Me._optBoard_0.TabStop = True
        Me._optBoard_0.Tag = "0"
        Me._optBoard_0.Text = "1行にボタン5個"
        Me._optBoard_0.UseVisualStyleBackColor = False
        '
        '_optBoard_1
        '
        Me._optBoard_1.BackColor = System.Drawing.SystemColors.Control
        Me._optBoard_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._optBoard_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._optBoard_1.Location = New System.Drawing.Point(12, 42)
        Me._optBoard_1.Name = "_optBoard_1"
        Me._optBoard_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._optBoard_1.Size = New System.Drawing.Size(160, 17)
        Me._optBoard_1.TabIndex = 1
        Me._optBoard_1.TabStop = True
        Me._optBoard_1.Tag = "1"
        Me._optBoard_1.Text = "1行にボタン3個（幅広）"
        Me._optBoard_1.UseVisualStyleBackColor = False
        '
        'chkPanelGyo
        '
        Me.chkPanelGyo.BackColor = System.Drawing.SystemColors.Control
        Me.chkPanelGyo.Cursor = System.Windows.Forms.Cursors.Default
        Me.chkPanelGyo.ForeColor = System.Drawing.SystemColors.ControlText
        Me.chkPanelGyo.Location = New System.Drawing.Point(12, 68)
        Me.chkPanelGyo.Name = "chkPanelGyo"
        Me.chkPanelGyo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.chkPanelGyo.Size = New System.Drawing.Size(160, 17)
        Me.chkPanelGyo.TabIndex = 2
        Me.chkPanelGyo.Text = "パネル見出しを2段で表示"
        Me.chkPanelGyo.UseVisualStyleBackColor = False
        '
        '_cmdOK_0
        '
        Me._cmdOK_0.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOK_0.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOK_0.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOK_0.Location = New System.Drawing.Point(472, 562)
        Me._cmdOK_0.Name = "_cmdOK_0"
        Me._cmdOK_0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOK_0.Size = New System.Drawing.Size(81, 25)
        Me._cmdOK_0.TabIndex = 6
        Me._cmdOK_0.Tag = "0"
        Me._cmdOK_0.Text = "OK"
        Me._cmdOK_0.UseVisualStyleBackColor = False
        '
        '_cmdOK_1
        '
        Me._cmdOK_1.BackColor = System.Drawing.SystemColors.Control
        Me._cmdOK_1.Cursor = System.Windows.Forms.Cursors.Default
        Me._cmdOK_1.ForeColor = System.Drawing.SystemColors.ControlText
        Me._cmdOK_1.Location = New System.Drawing.Point(560, 562)
        Me._cmdOK_1.Name = "_cmdOK_1"
        Me._cmdOK_1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me._cmdOK_1.Size = New System.Drawing.Size(81, 25)
        Me._cmdOK_1.TabIndex = 7
        Me._cmdOK_1.Tag = "1"
        Me._cmdOK_1.Text = "適用(&A)"
        Me._cmdOK_1.UseVisualStyleBackColor = False
        '
        'cmdCancel
        '
        Me.cmdCancel.BackColor = System.Drawing.SystemColors.Control
        Me.cmdCancel.Cursor = System.Windows.Forms.Cursors.Default
        Me.cmdCancel.ForeColor = System.Drawing.SystemColors.ControlText
        Me.cmdCancel.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.cmdCancel.Location = New System.Drawing.Point(647, 562)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.cmdCancel.Size = New System.Drawing.Size(81, 25)
        Me.cmdCancel.TabIndex = 8
        Me.cmdCancel.Text = "ｷｬﾝｾﾙ"
        Me.cmdCancel.UseVisualStyleBackColor = False
        '
        'frmMenuBoard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 12.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.CancelButton = Me.cmdCancel
        Me.ClientSize = New System.Drawing.Size(736, 596)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.tvwMenu)
        Me.Controls.Add(Me.tabM)
        Me.Controls.Add(Me.picFrame)
        Me.Controls.Add(Me.fraPanel)
        Me.Controls.Add(Me.fraChange)
        Me.Controls.Add(Me.fraBoard)
        Me.Controls.Add(Me._cmdOK_0)
        Me.Controls.Add(Me._cmdOK_1)
        Me.Controls.Add(Me.cmdCancel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmMenuBoard"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "よく使うメニューのボード設定"
        Me.tabM.ResumeLayout(False)
        Me.picFrame.ResumeLayout(False)
        Me.picDraw.ResumeLayout(False)
        Me.fraPanel.ResumeLayout(False)
        Me.fraChange.ResumeLayout(False)
        Me.fraBoard.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
#End Region
End Class
