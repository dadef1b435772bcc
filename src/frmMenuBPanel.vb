''' <summary>
''' Renames the panel selected in frmMenuBoard's cboPanel. On load the form shows the current name.
''' Go writes the edited text to the same index in cboPanel, the tabM page, cboPanel_mae and
''' cboPanel_ato, enables both OK buttons, then closes.
''' </summary>
Friend Class frmMenuBPanel
	Inherits System.Windows.Forms.Form
	
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()

    End Sub
	
	Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click
        Dim i As Short
        ' All four updates use this one index, so the combos and tab pages must list panels in the
        ' same order.
        i = frmMenuBoard.cboPanel.SelectedIndex

        'combo
        frmMenuBoard.cboPanel.Items.Item(frmMenuBoard.cboPanel.SelectedIndex) = txtPanel.Text

        'tab
        frmMenuBoard.tabM.TabPages.Item(i).Text = txtPanel.Text

        '真上の表示
        frmMenuBoard.cboPanel_mae.Items.Item(frmMenuBoard.cboPanel.SelectedIndex) = txtPanel.Text

        '真下の表示
        frmMenuBoard.cboPanel_ato.Items.Item(frmMenuBoard.cboPanel.SelectedIndex) = txtPanel.Text

        '---------------------------------------------------------------

        'Flag ON
        frmMenuBoard._cmdOK_0.Enabled = True
        frmMenuBoard._cmdOK_1.Enabled = True

        Me.Close()

    End Sub
	
    Private Sub frmMenuBPanel_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The old name stays in lblMae while txtPanel starts as a copy to edit.
        lblMae.Text = frmMenuBoard.cboPanel.SelectedItem
        txtPanel.Text = lblMae.Text

    End Sub
End Class
