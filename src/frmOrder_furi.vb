' Small dialog that shows the customer name from frmOrder and writes the edited reading back to
' its kana box in half-width form.
Imports VB = Microsoft.VisualBasic

Friend Class frmOrder_furi

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Me.Close()
    End Sub

    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        ' Cancel closes without touching frmOrder.
        frmOrder.txtNameKana.Text = StrConv(txtFuri.Text, vbNarrow)
        Me.Close()
    End Sub

    Private Sub frmOrder_furi_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        lblName.Text = frmOrder.txtName.Text
    End Sub

End Class
