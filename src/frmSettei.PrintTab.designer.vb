Partial Class frmSettei
    Inherits System.Windows.Forms.Form
#Region "Windows フォーム デザイナで生成されたコード "

	Public WithEvents _optShinko_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optShinko_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optShinko_0 As System.Windows.Forms.RadioButton
    Public WithEvents Frame3 As System.Windows.Forms.GroupBox
    Public WithEvents _sstSettei_TabPage1 As System.Windows.Forms.TabPage
    Public WithEvents _optReceipt_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optReceipt_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame15 As System.Windows.Forms.GroupBox
    Public WithEvents _optMemo_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optMemo_0 As System.Windows.Forms.RadioButton
	Public WithEvents lblMemo As System.Windows.Forms.Label
	Public WithEvents Frame17 As System.Windows.Forms.GroupBox
    Public WithEvents cmdRop As System.Windows.Forms.Button
	Public WithEvents _optFigR_2 As System.Windows.Forms.RadioButton
	Public WithEvents cmdSanR As System.Windows.Forms.Button
	Public WithEvents _optFigR_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optFigR_1 As System.Windows.Forms.RadioButton
	Public WithEvents lblPathR As System.Windows.Forms.Label
	Public WithEvents _lblFig_5 As System.Windows.Forms.Label
	Public WithEvents Frame10 As System.Windows.Forms.GroupBox
	Public WithEvents _chkEtc_1 As System.Windows.Forms.CheckBox
	Public WithEvents _chkEtc_0 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSyu_0 As System.Windows.Forms.CheckBox
	Public WithEvents _chkSyu_1 As System.Windows.Forms.CheckBox
	Public WithEvents _lblBu_1 As System.Windows.Forms.Label
	Public WithEvents _lblBu_0 As System.Windows.Forms.Label
	Public WithEvents Frame9 As System.Windows.Forms.GroupBox
	Public WithEvents _fraPrinter_1 As System.Windows.Forms.GroupBox
	Public WithEvents _optPrinter_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optPrinter_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame8 As System.Windows.Forms.GroupBox
	Public WithEvents _optShopPri_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optShopPri_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame14 As System.Windows.Forms.GroupBox
    Public WithEvents cmdSan As System.Windows.Forms.Button
    Public WithEvents _optFig_0 As System.Windows.Forms.RadioButton
	Public WithEvents _optFig_1 As System.Windows.Forms.RadioButton
	Public WithEvents _lblFig_4 As System.Windows.Forms.Label
	Public WithEvents _lblFig_3 As System.Windows.Forms.Label
	Public WithEvents _lblFig_1 As System.Windows.Forms.Label
	Public WithEvents _lblFig_2 As System.Windows.Forms.Label
	Public WithEvents lblPath As System.Windows.Forms.Label
	Public WithEvents _lblFig_0 As System.Windows.Forms.Label
	Public WithEvents Frame7 As System.Windows.Forms.GroupBox
	Public WithEvents cmdOption As System.Windows.Forms.Button
	Public WithEvents _optNohin_3 As System.Windows.Forms.RadioButton
	Public WithEvents _optNohin_2 As System.Windows.Forms.RadioButton
	Public WithEvents _optNohin_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optNohin_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame4 As System.Windows.Forms.GroupBox
	Public WithEvents _fraPrinter_0 As System.Windows.Forms.GroupBox
	Public WithEvents _optPrint_1 As System.Windows.Forms.RadioButton
	Public WithEvents _optPrint_0 As System.Windows.Forms.RadioButton
	Public WithEvents Frame1 As System.Windows.Forms.GroupBox
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _sstSettei_TabPage2 As System.Windows.Forms.TabPage
    Public WithEvents _optRegiSet_0 As System.Windows.Forms.RadioButton

#End Region
End Class
