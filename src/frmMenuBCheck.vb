' Edits one menu-board button slot in MenuBKariData. The slot is picked by frmMenuBoard's selected
' tab and by this form's Tag. On Shown it loads the slot's name, price, item number, display text
' and color into the controls. OK writes them back and relabels the matching frmMenuBoard button.
' It can then clear the slot, clear its five-slot row, or swap that row with the row chosen in
' cboRetsu, and can also paint the whole row's color.
Option Strict Off
Option Explicit On
Imports System.Drawing.Color
Friend Class frmMenuBCheck
	Inherits System.Windows.Forms.Form
	
	Dim _optDel As New List(Of System.Windows.Forms.RadioButton)
	
	
	Private Sub cmdColor_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdColor.Click
		ColorDialog1.ShowDialog()
		' The label's BackColor holds the chosen color; OK reads it back through ToOle.
		lblColor.BackColor = ColorDialog1.Color
	End Sub
	
	Private Sub frmMenuBCheck_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim i As Short 'カウンタ

        ' This list lets handlers index the options: 0 clears the slot, 1 clears its row, 2 swaps
        ' rows.
        _optDel.Add(_optDel_0)
        _optDel.Add(_optDel_1)
        _optDel.Add(_optDel_2)
        
		cboRetsu.Items.Clear()
		' Index 0 is a placeholder and index n means row n, so OK treats index 0 as no row chosen.
		cboRetsu.Items.Add("交換する行を選択")
		For i = 1 To 24
			cboRetsu.Items.Add(i & " 行目と入れ替え")
		Next i
		cboRetsu.SelectedIndex = 0
		lblColor.BackColor = System.Drawing.Color.FromKnownColor(KnownColor.Control)
		
	End Sub
	
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Close()
	End Sub
	
	Private Sub frmMenuBCheck_Activated(ByVal eventSender As Object, ByVal eventArgs As EventArgs) Handles MyBase.Shown
        Dim TabNo As Short

        TabNo = frmMenuBoard.tabM.SelectedIndex
		
		lblName.Text = MenuBKariData(TabNo, CInt(Tag)).Name
        lblMoney.Text = Format(MenuBKariData(TabNo, CInt(Tag)).Money, "###,##0")

        lblItemNo.Text = MenuBKariData(TabNo, CInt(Tag)).ItemNo
		
		txtView.Text = MenuBKariData(TabNo, CInt(Tag)).View
		
		' A stored color of 0 means none, so the label keeps the Control color set in Load.
		If Not MenuBKariData(TabNo, CInt(Tag)).Color = 0 Then
            lblColor.BackColor = System.Drawing.ColorTranslator.FromOle(CInt(MenuBKariData(TabNo, CInt(Tag)).Color))
		End If
		
	End Sub
	
	Private Sub _optDel_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _optDel_2.CheckedChanged, _optDel_1.CheckedChanged, _optDel_0.CheckedChanged
		Dim Index As Short = CShort(CType(eventSender, System.Windows.Forms.RadioButton).Tag)
		' The row combo is only enabled while the swap option is checked.
		cboRetsu.Enabled = _optDel(2).Checked
		
	End Sub
	
	Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
		Dim TabIndex As Short
		Dim TabNo As Short
		Dim No As Short
		Dim s2 As String
		Dim MayBeTag As Short
		Dim ANAGO As MenuBTable
		
		TabNo = frmMenuBoard.tabM.SelectedIndex
		
		If _optDel(2).Checked And cboRetsu.SelectedIndex = 0 Then
			Call cboRetsu.Focus()
            MsgBox("入れ替えする行を選択して下さい。", MsgBoxStyle.Exclamation, "入れ替え対象の行が選択されていません")
			Exit Sub
		End If
		
		If CShort(Tag) Mod 5 = 1 Then
			s2 = Microsoft.VisualBasic.Left(txtView.Text, 6)
		Else
			s2 = Microsoft.VisualBasic.Left(txtView.Text, 6)
		End If
		
		' The button caption and the stored View both get the text cut to six characters.
		frmMenuBoard._cmdMenu(CInt(Tag)).Text = s2 'ボタンを書き換える
		With MenuBKariData(TabNo, CInt(Tag))
			.Money = CDec(lblMoney.Text)
			.Name = lblName.Text
			.View = s2
			.Color = System.Drawing.ColorTranslator.ToOle(lblColor.BackColor)
            .ItemNo = lblItemNo.Text
        End With
		
		' Deletion runs after the write-back, so it overrides any edit; "00000" marks an empty
		' slot.
		If _optDel(0).Checked Then
			MenuBKariData(TabNo, CInt(Tag)).Name = "00000"
			MenuBKariData(TabNo, CInt(Tag)).View = "00000"
			MenuBKariData(TabNo, CInt(Tag)).Money = 0
			MenuBKariData(TabNo, CInt(Tag)).Color = 0
            MenuBKariData(TabNo, CInt(Tag)).ItemNo = Nothing
        ElseIf _optDel(1).Checked Then 
			' Slots form rows of five numbered from 1. For example, Tag 7 gives (7-1)\5 = 1, so
			' slots 6 to 10 are cleared.
			MayBeTag = (CDbl(Tag) - 1) \ 5
			For No = (MayBeTag * 5) + 1 To (MayBeTag * 5) + 1 + 4
				MenuBKariData(TabNo, No).Name = "00000"
				MenuBKariData(TabNo, No).View = "00000"
				MenuBKariData(TabNo, No).Money = 0
				MenuBKariData(TabNo, No).Color = 0
                MenuBKariData(TabNo, No).ItemNo = Nothing
            Next No
		ElseIf _optDel(2).Checked Then 
			MayBeTag = (CDbl(Tag) - 1) \ 5
			TabIndex = 1
			' Swaps pairwise with the chosen row k, whose slots are (k-1)*5+1 to +5, using ANAGO
			' as a temporary. For example, Tag 7 with row 3 swaps slots 6–10 with 11–15.
			For No = (MayBeTag * 5) + 1 To (MayBeTag * 5) + 1 + 4
				
				'行の入れ替えの場合
				ANAGO = MenuBKariData(TabNo, ((cboRetsu.SelectedIndex - 1) * 5) + TabIndex)
				MenuBKariData(TabNo, ((cboRetsu.SelectedIndex - 1) * 5) + TabIndex) = MenuBKariData(TabNo, No)
				MenuBKariData(TabNo, No) = ANAGO
				TabIndex = TabIndex + 1
			Next No
		End If
		
		' This runs after delete or swap, so it paints the row now at the Tag's position,
		' including cleared slots.
		If chkColor.CheckState = System.Windows.Forms.CheckState.Checked Then
			MayBeTag = (CDbl(Tag) - 1) \ 5
			For No = (MayBeTag * 5) + 1 To (MayBeTag * 5) + 1 + 4
				MenuBKariData(TabNo, No).Color = System.Drawing.ColorTranslator.ToOle(lblColor.BackColor)
			Next No
		End If
		
		Close()
		
	End Sub
	
	Private Sub frmMenuBCheck_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
		
		Dispose()
		
	End Sub
End Class
