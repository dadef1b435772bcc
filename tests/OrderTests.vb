''' <summary>
''' Orders (注文受付): a phone order confirmed on frmOrder, the caller found through the CTI file,
''' the call history and the kana search, a customer registered or corrected from the order
''' screen, takeout, an order for a past day and a web/mail order file; and the reading
''' (フリガナ) that IMEComp.Furigana gives a typed name.
''' </summary>
Public Class OrderTests

    <Fact>
    Public Sub NameTypedOnCustNewGivesItsKana()
        Shop.Start()
        UI.WhenShown(Of deli.frmCustNew)(Sub(f)
                                             f.txtTel.Text = "0338001000"
                                             f.txtName.Focus()
                                             ' two conversions committed one after the other
                                             f.txtName.SelectedText = "山田"
                                             f.txtName.SelectedText = "太郎"
                                             f.cmdOk.PerformClick()
                                         End Sub)
        UI.Run(Sub() deli.My.MyProject.Forms.frmMDI.btnMenu11.PerformClick())
        Assert.Equal("ﾔﾏﾀﾞﾀﾛｳ", CStr(Shop.Scalar("select NameKana from Cust where Tel1 = '0338001000'")))
    End Sub
End Class
