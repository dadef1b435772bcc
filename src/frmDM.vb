' Declares the controls of a customer-list form and, in code, attaches the form as a child of
' frmMDI and prepares its three grids. init_dgv unbinds a grid and picks that grid's column set
' from its Name. AddColumn builds and appends each text column, so column indexes follow the order
' of the calls. Dispose releases the designer's component container, and the checkbox and button
' lists give grouped access to controls declared one by one.
Imports deli.deliFunction
Imports ICSharpCode.SharpZipLib.Zip
Imports deli.My
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Friend Class frmDM
    Inherits System.Windows.Forms.Form

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal Disposing As Boolean)
        ' The container is disposed only when Disposing is True, meaning an explicit Dispose call
        ' rather than finalization. MyBase.Dispose runs in both cases.
        If Disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' ToolTip1 has no WithEvents, so no Handles clause can attach to its events, unlike the
    ''' controls below.
    ''' </summary>
    Public ToolTip1 As System.Windows.Forms.ToolTip
    Public WithEvents lblNum As System.Windows.Forms.Label
    Public WithEvents Label2 As System.Windows.Forms.Label
    Public WithEvents Label7 As System.Windows.Forms.Label
    Public WithEvents lblSql As System.Windows.Forms.Label
    Public WithEvents cmdCustView As System.Windows.Forms.Button
    Public WithEvents _optRe_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optRe_0 As System.Windows.Forms.RadioButton
    Public WithEvents chkRe As System.Windows.Forms.CheckBox
    Public WithEvents cboRe As System.Windows.Forms.ComboBox
    Public WithEvents cmdReset As System.Windows.Forms.Button
    Public WithEvents chkMail As System.Windows.Forms.CheckBox
    Public WithEvents cmdPic As System.Windows.Forms.Button
    Public WithEvents Label6 As System.Windows.Forms.Label
    Public WithEvents Label1 As System.Windows.Forms.Label
    Public WithEvents _chkSyu_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkSyu_0 As System.Windows.Forms.CheckBox
    Public WithEvents _sstJyo_TabPage0 As System.Windows.Forms.TabPage
    Public WithEvents Line1 As Microsoft.VisualBasic.PowerPacks.LineShape
    Public WithEvents _chkIDO_1 As System.Windows.Forms.CheckBox
    Public WithEvents _chkIDO_0 As System.Windows.Forms.CheckBox
    Public WithEvents _chkRank_6 As System.Windows.Forms.CheckBox
    Public WithEvents _chkIDO_11 As System.Windows.Forms.CheckBox
    Friend WithEvents dtpLast As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFirst As System.Windows.Forms.DateTimePicker
    Friend WithEvents dgvList As System.Windows.Forms.DataGridView
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents dgvID As System.Windows.Forms.DataGridView
    Friend WithEvents dgvRireki As System.Windows.Forms.DataGridView
    Friend WithEvents _sstJyo_TabPage4 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The six _optKikan radio buttons are separate fields with no array behind them, so any code
    ''' that picks one by its suffix must address each field by name.
    ''' </summary>
    Friend WithEvents _optKikan_0 As System.Windows.Forms.RadioButton
    Friend WithEvents _optKikan_1 As System.Windows.Forms.RadioButton
    Friend WithEvents _optKikan_5 As System.Windows.Forms.RadioButton
    Friend WithEvents _optKikan_4 As System.Windows.Forms.RadioButton
    Friend WithEvents _optKikan_3 As System.Windows.Forms.RadioButton
    Friend WithEvents _optKikan_2 As System.Windows.Forms.RadioButton
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents _nudKikan_1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents _nudKikan_0 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents chkKikan As System.Windows.Forms.CheckBox
    Friend WithEvents picKikan As System.Windows.Forms.Panel
    Friend WithEvents _sstJyo_TabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents chkAttr As System.Windows.Forms.CheckBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents chkAttr_not As System.Windows.Forms.CheckBox
    Friend WithEvents cmdExFull As System.Windows.Forms.Button

    ''' <summary>
    ''' This holds Nothing until code assigns it, so readers must allow for an unset value.
    ''' </summary>
    Dim strMyFormSQL As String

    ''' <summary>
    ''' These lists are created as part of constructing the instance, before the constructor body
    ''' and InitializeComponent run, so they are never Nothing but start empty.
    ''' </summary>
    Dim _chkRank As New List(Of CheckBox)
    Dim _chkIdo As New List(Of CheckBox)
    Dim _chkCon As New List(Of CheckBox)
    Dim _chkEtc As New List(Of CheckBox)
    Dim _cmdDel As New List(Of Button)
    Dim _cmdGo As New List(Of Button)
    Dim _cmdGoH As New List(Of Button)

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        Me.MdiParent = frmMDI
        ' Setting MdiParent throws an ArgumentException unless frmMDI is an MDI container. Showing
        ' frmMDI ensures the parent window is displayed to host this child.
        frmMDI.Show()

    End Sub

    ''' <summary>
    ''' Unbinds the grid and puts back its fixed columns, so it can be called again before every
    ''' new list. dgvList's column 1 and dgvID's column 0 hold the customer ID, which the buttons
    ''' and the label layouts read by index; dgvRireki's hidden column 0 holds the DMID.
    ''' </summary>
    Sub init_dgv(ByVal pControl As DataGridView)
        With pControl
            ' Unbinding comes before Columns.Clear so the old data source no longer drives the
            ' grid while its columns are rebuilt, which lets init_dgv run again before every new
            ' list.
            .DataSource = Nothing
            .Columns.Clear()
            .AllowUserToAddRows = False
            .AllowUserToDeleteRows = False
            .AllowUserToResizeRows = False
            ' With single selection and FullRowSelect together, a click selects exactly one whole
            ' row, so the current row identifies a single record.
            .MultiSelect = False
            .ReadOnly = True
            .RowHeadersVisible = False
            .SelectionMode = DataGridViewSelectionMode.FullRowSelect
        End With

        ' The column set is chosen by the control's Name string. A renamed grid, or any other
        ' grid, still gets the read-only settings above but no columns.
        Select Case pControl.Name
            Case "dgvList"
                '抽出顧客リスト（cmdPic_Click の CustData の列名に合わせる）
                AddColumn(pControl, "Ranking", "順位", 46, DataGridViewContentAlignment.MiddleRight)
                AddColumn(pControl, "ID", "ID", 46, DataGridViewContentAlignment.MiddleCenter)
                AddColumn(pControl, "NameKana", "氏名", 120, DataGridViewContentAlignment.MiddleLeft)
                AddColumn(pControl, "FirstDay", "初回利用日", 80, DataGridViewContentAlignment.MiddleCenter)
                AddColumn(pControl, "LastDay", "最終利用日", 80, DataGridViewContentAlignment.MiddleCenter)
                AddColumn(pControl, "Num", "利用回数", 64, DataGridViewContentAlignment.MiddleRight)
                AddColumn(pControl, "Rank1", "ランク", 46, DataGridViewContentAlignment.MiddleCenter)
                AddColumn(pControl, "Uri", "利用総額", 80, DataGridViewContentAlignment.MiddleRight)

            Case "dgvRireki"
                'DM発行履歴（KEYカラムはDMID:見えなくする）
                AddColumn(pControl, "COL0", "KEY", 5, DataGridViewContentAlignment.MiddleCenter)
                AddColumn(pControl, "COL1", "DM発行日", 150, DataGridViewContentAlignment.MiddleLeft)
                AddColumn(pControl, "COL2", "目的", 100, DataGridViewContentAlignment.MiddleLeft)
                AddColumn(pControl, "COL3", "手段", 70, DataGridViewContentAlignment.MiddleLeft)
                AddColumn(pControl, "COL4", "件数", 50, DataGridViewContentAlignment.MiddleRight)
                AddColumn(pControl, "COL5", "条件", 240, DataGridViewContentAlignment.MiddleLeft)
                pControl.Columns(0).Visible = False

            Case "dgvID"
                '対象顧客ID
                AddColumn(pControl, "ID", "ID", 58, DataGridViewContentAlignment.MiddleCenter)
        End Select
    End Sub

    Private Sub AddColumn(ByVal pControl As DataGridView, ByVal pProperty As String, ByVal pHeader As String, ByVal pWidth As Integer, ByVal pAlign As DataGridViewContentAlignment)
        Dim MyColumn As New DataGridViewTextBoxColumn
        MyColumn.DataPropertyName = pProperty
        ' The caption becomes the column Name, so lookups such as Columns("順位") use the Japanese
        ' caption rather than pProperty.
        MyColumn.Name = pHeader
        MyColumn.Width = pWidth
        ' The header and the cells get the same alignment, so right-aligned amounts sit under
        ' right-aligned captions.
        MyColumn.HeaderCell.Style.Alignment = pAlign
        MyColumn.DefaultCellStyle.Alignment = pAlign
        ' Columns are appended, so each index equals the call order. For example, ID is the second
        ' call for dgvList and therefore column 1.
        pControl.Columns.Add(MyColumn)
    End Sub

End Class
