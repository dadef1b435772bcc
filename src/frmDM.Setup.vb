' Sets up the DM extraction form and resets its search criteria. On load it links the form to its
' help topic, gathers the numbered check boxes and buttons into indexed lists, fills the combo
' boxes with fixed choices, restores the DM interval option and range from saved settings, and
' initializes the three grids. The reset handler puts the criteria controls back to their
' defaults, clears the result grid and count, and disables the output buttons. Reset indexes the
' lists built at load, so Load must run first.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Imports a_sys_com.modFile
Imports a_sys_com.modExcel
Imports a_sys_com.mod_custom
Imports a_sys_com.modStartup
Imports a_sys_com.mod_DM
Partial Friend Class frmDM
    Inherits System.Windows.Forms.Form

    Public WithEvents Label3 As System.Windows.Forms.Label
    Public WithEvents _Label5_1 As System.Windows.Forms.Label
    Public WithEvents cmdEx As System.Windows.Forms.Button
    Public WithEvents cmdPaper As System.Windows.Forms.Button
    Public WithEvents _cmdGo_1 As System.Windows.Forms.Button
    Public WithEvents _cmdGo_0 As System.Windows.Forms.Button
    Public WithEvents cmdMail As System.Windows.Forms.Button
    Public WithEvents _cmdGoH_0 As System.Windows.Forms.Button
    Public WithEvents _cmdGoH_1 As System.Windows.Forms.Button
    Public WithEvents _Label5_0 As System.Windows.Forms.Label
    Public WithEvents Label4 As System.Windows.Forms.Label
    Public WithEvents txtAttr As System.Windows.Forms.TextBox
    Public WithEvents chkDM2 As System.Windows.Forms.CheckBox
    Public WithEvents chkDM As System.Windows.Forms.CheckBox

#Region "'Load'時に初期化処理を行う"

    Private Sub frmDM_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        'ヘルプファイル関連付け
        Dim hp As New HelpProvider
        ' Pressing F1 on the form opens the given topic page inside the application's help file.
        hp.HelpNamespace = HELP_FILE_NAME
        hp.SetHelpNavigator(Me, HelpNavigator.Topic)
        hp.SetShowHelp(Me, True)
        hp.SetHelpKeyword(Me, "330_40_dm.htm")

        ' Each list gets its controls in suffix order, so list index n is the control ending in
        ' _n; the reset loops rely on this order, e.g. _chkRank(6) is _chkRank_6.
        _chkRank.Add(_chkRank_0)
        _chkRank.Add(_chkRank_1)
        _chkRank.Add(_chkRank_2)
        _chkRank.Add(_chkRank_3)
        _chkRank.Add(_chkRank_4)
        _chkRank.Add(_chkRank_5)
        _chkRank.Add(_chkRank_6)
        _chkIdo.Add(_chkIDO_0)
        _chkIdo.Add(_chkIDO_1)
        _chkIdo.Add(_chkIDO_2)
        _chkIdo.Add(_chkIDO_3)
        _chkIdo.Add(_chkIDO_4)
        _chkIdo.Add(_chkIDO_5)
        _chkIdo.Add(_chkIDO_6)
        _chkIdo.Add(_chkIDO_7)
        _chkIdo.Add(_chkIDO_8)
        _chkIdo.Add(_chkIDO_9)
        _chkIdo.Add(_chkIDO_10)
        _chkIdo.Add(_chkIDO_11)
        _chkCon.Add(_chkCon_0)
        _chkCon.Add(_chkCon_1)
        _chkCon.Add(_chkCon_2)
        _chkEtc.Add(_chkEtc_0)
        _chkEtc.Add(_chkEtc_1)
        _chkEtc.Add(_chkEtc_2)
        _cmdDel.Add(_cmdDel_0)
        _cmdDel.Add(_cmdDel_1)
        _cmdGo.Add(_cmdGo_0)
        _cmdGo.Add(_cmdGo_1)
        _cmdGoH.Add(_cmdGoH_0)
        _cmdGoH.Add(_cmdGoH_1)

        'データの抽出処理回数のセット
        With cboKaisu
            ' Counts run from largest to smallest, so index 0 makes 50 the default.
            .Items.Clear()
            .Items.Add("50")
            .Items.Add("30")
            .Items.Add("20")
            .Items.Add("15")
            .Items.Add("10")
            .Items.Add("5")
            .Items.Add("3")
            .Items.Add("2")
            .Items.Add("1")
            .SelectedIndex = 0
        End With

        cboFirst.SelectedIndex = 0		   'デフォルトは「初めから」
        cboLast.SelectedIndex = 0			    'デフォルトは「終わりまで」

        cboNum.SelectedIndex = 0

        ' Converting Now to a string and parsing it back gives today's date and time, with any
        ' fraction of a second dropped.
        dtpFirst.Value = DateTime.Parse(CStr(Now))
        dtpLast.Value = DateTime.Parse(CStr(Now))

        lblNum.Text = "0"

        'コンボボックスの初期選択値セット
        Dim idx As Integer
        ' Items "1" to "12" sit at indexes 0 to 11, one below the month number they show.
        cboBirth.Items.Clear()
        For idx = 1 To 12
            cboBirth.Items.Add(CStr(idx))
        Next
        ' Using the current month number as a zero-based index selects the following month, e.g.
        ' in April, index 4 is "5". December would give index 12, which is past the last item, so
        ' it wraps to index 0, "1".
        If Month(DateTime.Parse(CStr(Now))) = 12 Then
            cboBirth.SelectedIndex = 0
        Else
            cboBirth.SelectedIndex = Month(DateTime.Parse(CStr(Now)))
        End If
        Dim re_str As String
        With cboRe		'DM発送回数
            .Items.Clear()
            .Items.Add("1")
            .Items.Add("3")
            .Items.Add("5")
            .Items.Add("7")
            .Items.Add("10")
            .Items.Add("20")
            .Items.Add("30")
            .Items.Add("30")
            .Items.Add("40")
            .Items.Add("50")
            .Items.Add("60")
            .Items.Add("60")
            .Items.Add("90")
            .Items.Add("120")
            .SelectedIndex = 0
        End With
        'DM間隔のチェックは初期状態は外しておく
        chkKikan.Checked = False
        '初期選択項目の取得
        re_str = GetSetting("Deli_taro", "DM", "KIKAN", CStr(2))
        ' The saved value defaults to "2" when absent; a value outside 0 to 5 leaves all six
        ' options as they were.
        Select Case re_str
            Case CStr(0)  'DM発送回数　0か月
                _optKikan_0.Checked = True
            Case CStr(1)  'DM発送回数　1か月
                _optKikan_1.Checked = True
            Case CStr(2)  'DM発送回数　2か月
                _optKikan_2.Checked = True
            Case CStr(3)  'DM発送回数　3か月
                _optKikan_3.Checked = True
            Case CStr(4)  'DM発送回数　4か月
                _optKikan_4.Checked = True
            Case CStr(5)  'DM発送回数　5か月
                _optKikan_5.Checked = True
        End Select
        '検索間隔回数（初期値1から100までの回数）
        _nudKikan_0.Value = CDec(GetSetting("Deli_taro", "DM", "KIKAN_S", CStr(1)))
        ' Both range bounds are read from saved settings, defaulting to 1 and 100. A stored value
        ' that is not numeric makes CDec throw, and one outside the control's Minimum and Maximum
        ' makes setting Value throw.
        _nudKikan_1.Value = CDec(GetSetting("Deli_taro", "DM", "KIKAN_E", CStr(100)))

        ' Only the grids are prepared here; the result count label was already set to "0" above.
        init_dgv(dgvList)
        init_dgv(dgvRireki)
        init_dgv(dgvID)

    End Sub

#End Region

    ''' <summary>
    ''' Puts every search criterion back to its default and clears the last result, so the output
    ''' buttons stay disabled until a new extraction fills the list.
    ''' </summary>
    Private Sub cmdReset_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdReset.Click

        Dim idx As Short
        _chkSyu_0.CheckState = System.Windows.Forms.CheckState.Unchecked
        _chkSyu_1.CheckState = System.Windows.Forms.CheckState.Unchecked
        _optRank_0.Checked = True
        _optRank_1.Checked = False
        ' The rank and change check boxes are unchecked and also disabled, while the condition
        ' boxes below are only unchecked.
        For idx = 0 To 6
            _chkRank(idx).CheckState = System.Windows.Forms.CheckState.Unchecked
            _chkRank(idx).Enabled = False
        Next idx

        For idx = 0 To 11
            _chkIdo(idx).CheckState = System.Windows.Forms.CheckState.Unchecked
            _chkIdo(idx).Enabled = False
        Next idx
        For idx = 0 To 2
            _chkCon(idx).CheckState = System.Windows.Forms.CheckState.Unchecked
        Next idx

        _optEtc_0.Checked = False
        _optEtc_1.Checked = False
        _chkEtc_0.CheckState = System.Windows.Forms.CheckState.Unchecked
        _chkEtc_1.CheckState = System.Windows.Forms.CheckState.Unchecked
        _chkEtc_2.CheckState = System.Windows.Forms.CheckState.Unchecked
        _optSex_0.Checked = False
        _optSex_1.Checked = False
        _lblEtc_0.Enabled = False
        txtID.Enabled = False
        _chkEtc_0.Enabled = False
        _chkEtc_1.Enabled = False
        _chkEtc_2.Enabled = False
        txtAddress.Enabled = False
        txtID.Text = Nothing
        txtAddress.Text = Nothing
        ' Only the result grid is cleared; the history and ID grids keep their contents.
        init_dgv(dgvList)
        cmdCustView.Enabled = False
        lblNum.Text = "0"
        ' With the list emptied, export, send and mail buttons are disabled so they cannot act on
        ' the cleared result.
        cmdEx.Enabled = False
        cmdExFull.Enabled = False
        _cmdGo_0.Enabled = False
        _cmdGo_1.Enabled = False
        _cmdGoH_0.Enabled = False
        _cmdGoH_1.Enabled = False
        cmdMail.Enabled = False
        'DM発送にチェック
        chkDM.CheckState = System.Windows.Forms.CheckState.Checked
        ' The default criteria mark only the first DM option; the second DM, mail and repeat
        ' options start unchecked, with the repeat count back at its first item, "1".
        chkDM2.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkMail.CheckState = System.Windows.Forms.CheckState.Unchecked
        chkRe.CheckState = System.Windows.Forms.CheckState.Unchecked
        cboRe.SelectedIndex = 0

        _optRe_0.Checked = True

        chkKikan.Checked = False

        chkAttr.Checked = False
        chkAttr_not.Checked = False
        txtAttr.Text = Nothing

    End Sub
End Class
