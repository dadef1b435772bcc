' Adds a menu item to a group, or edits one, in the tree on frmMenuSet, with the mode taken from
' this form's Tag ("Add" or "Change"). In Change mode, activation fills the fields once from the
' selected node's tab-separated Tag. The text-change handlers enable OK only while name, price and
' reading are all filled in. OK rejects a name that a sibling already uses, writes the node's text
' and Tag, enables the save buttons and closes the form. Readings produced by the IME furigana
' helper on the name box are appended to the reading box.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Friend Class frmMenuName
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Created in Load over txtName; its Converted event feeds txtNameKana.
    ''' </summary>
    Private WithEvents clsTextBox1Furi As IMEComp.Furigana

    ''' <summary>
    ''' Activated fires every time the form regains focus, so this flag makes the Change-mode fields
    ''' load only once and keeps later edits from being overwritten.
    ''' </summary>
    Private bFieldsLoaded As Boolean

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        Dim Node As TreeNode

        With frmMenuSet.tvwMenu

            ' Items are searched and inserted under a level-1 node: the selected node itself when
            ' it is at level 1, otherwise its parent.
            If .SelectedNode.Level = 1 Then
                Node = .SelectedNode
            Else
                Node = .SelectedNode.Parent
            End If

            Dim sTokens() As String

            For Each objChildNode In Node.Nodes
                ' A node's Tag holds name, price, reading and item number, in that order and
                ' separated by tabs; field 0 is compared with the entered name.
                sTokens = Split(objChildNode.Tag, vbTab)

                If sTokens(0) = txtName.Text Then
                    ' In Change mode, a match on the node being edited is not a duplicate, so an
                    ' item can keep its own name.
                    If Me.Tag = "Change" And objChildNode.index = .SelectedNode.Index Then

                    Else
                        MsgBox("同一名のメニューが既に存在します。", MsgBoxStyle.Exclamation, "メニューの重複")
                        Exit Sub
                    End If
                    Exit For
                End If
            Next

            If Me.Tag = "Add" Then
                'メニューの追加
                ' Mono's Insert refuses an index past the end (a group selected whose index is
                ' beyond its item count), where .NET adds at the end, so the index is capped.
                Node = Node.Nodes.Insert(Math.Min(.SelectedNode.Index + 1, Node.Nodes.Count), "", txtName.Text & " (\" & txtMoney.Text & ")", 4, 0)
                ' Uses the same four-field order that Activated splits back apart.
                Node.Tag = txtName.Text & vbTab & txtMoney.Text & vbTab & txtNameKana.Text & vbTab & txtItemNo.Text
                Node.Expand()
                .SelectedNode = Node
            ElseIf Me.Tag = "Change" Then
                'メニュー名の変更
                .SelectedNode.ImageIndex = 1
                ' The display text is the name followed by the price in parentheses after a
                ' backslash, e.g. "Tea (\300)".
                .SelectedNode.Text = txtName.Text & " (\" & txtMoney.Text & ")"
                .SelectedNode.Tag = txtName.Text & vbTab & txtMoney.Text & vbTab & txtNameKana.Text & vbTab & txtItemNo.Text
            End If
        End With

        ' Both save buttons on frmMenuSet are enabled so the tree change can be stored.
        frmMenuSet._cmdSave_0.Enabled = True
        frmMenuSet._cmdSave_1.Enabled = True
        Me.Close()
    End Sub

    Private Sub frmMenuName_Activated(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Me.Activated
        Dim str() As String
        Dim Title As String

        With frmMenuSet.tvwMenu.SelectedNode
            ' The title shows the group's name: the selected node's own text when its parent is at
            ' level 0, otherwise the parent's text.
            If .Parent.Level = 0 Then
                Title = " [" & .Text & "]"
            Else
                Title = " [" & .Parent.Text & "]"
            End If

            If Me.Tag = "Add" Then
                'メニューの追加
                Me.Text = "メニューの追加" & Title
            Else
                'メニュー名の変更
                Me.Text = "メニュー名の変更" & Title

                If Not bFieldsLoaded Then
                    str = Split(frmMenuSet.tvwMenu.SelectedNode.Tag, vbTab)
                    txtName.Text = str(0)
                    txtName.SelectionStart = 0
                    ' A length of 50 selects the whole name, up to 50 characters, so typing
                    ' replaces it.
                    txtName.SelectionLength = 50
                    txtMoney.Text = str(1)
                    txtNameKana.Text = str(2)
                    txtItemNo.Text = str(3)

                    ' The assignments above raise TextChanged, which can enable OK, so OK is
                    ' disabled afterwards and the user must edit something before confirming.
                    cmdOK.Enabled = False
                    bFieldsLoaded = True
                End If
            End If
        End With

    End Sub

    Private Sub txtItemNo_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtItemNo.TextChanged
		' Reuses the name handler to recheck the required fields; the item number is not one of
		' them.
		txtName_TextChanged(txtName, New System.EventArgs())
	End Sub

    Private Sub txtMoney_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMoney.TextChanged
        txtName_TextChanged(txtName, New System.EventArgs())
    End Sub

    Private Sub txtMoney_Enter(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtMoney.Enter
        txtMoney.SelectionStart = 0
        txtMoney.SelectionLength = 50
    End Sub

    Private Sub txtMoney_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtMoney.Validating
        Dim Cancel As Boolean = eventArgs.Cancel
        ' An empty price passes validation, although OK stays disabled; a non-numeric price
        ' cancels validation and keeps the focus in the box.
        If txtMoney.Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(txtMoney.Text) Then
            Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        End If
        eventArgs.Cancel = Cancel
    End Sub

    Private Sub txtName_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtName.TextChanged
        ' Readings are appended by furigana events, so clearing the name also clears the reading.
        If VB.Len(txtName.Text) = 0 Then
            txtNameKana.Text = ""
        End If

        If txtName.Text = "" Or txtMoney.Text = "" Or txtNameKana.Text = "" Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True
        End If

    End Sub

    Private Sub txtNameKana_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtNameKana.TextChanged
        If txtName.Text = "" Or txtMoney.Text = "" Or txtNameKana.Text = "" Then
            cmdOK.Enabled = False
        Else
            cmdOK.Enabled = True
        End If
    End Sub

    Private Sub frmMenuName_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim hp As New HelpProvider
        With hp
            .HelpNamespace = HELP_FILE_NAME
            .SetHelpNavigator(Me, HelpNavigator.Topic)
            .SetShowHelp(Me, True)
            .SetHelpKeyword(Me, "200_30_menu.htm")
        End With

        clsTextBox1Furi = New IMEComp.Furigana(txtName)
    End Sub

    Private Sub clsFurigana_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles clsTextBox1Furi.Converted
        ' A reading is added only when IsNarrow accepts it, and it is appended, so successive
        ' conversions build up the full reading.
        If IsNarrow(e.FuriganaString) Then
            txtNameKana.Text &= e.FuriganaString
        End If
    End Sub

    ' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
    ' the dialog is closed first and disposed here; the next opening starts empty.
    Private Sub frmMenuName_FormClosed(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Dispose()
    End Sub
End Class
