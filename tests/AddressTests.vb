''' <summary>
''' The zip master (郵便番号データ) loaded from the menu, the zip ↔ address look-up on the new
''' customer screen, and the reading (フリガナ) the IME gives a typed name.
''' </summary>
Public Class AddressTests
    Private Shared Function Mdi() As deli.frmMDI
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    ''' <summary>Runs SQL on a connection of the test's own to the ZipDB database.</summary>
    Private Shared Function ZipScalar(ByVal sql As String) As Object
        Using c As New System.Data.SqlClient.SqlConnection("server=" & deli.modCommon.pConNameSQL & ";Initial Catalog=ZipDB;User Id=sa;Password=x;")
            c.Open()
            Return New System.Data.SqlClient.SqlCommand(sql, c).ExecuteScalar()
        End Using
    End Function

    <Fact>
    Public Sub ZipMasterLoadedFromTheMenuFillsAddressFromZipAndZipFromAddress()
        Shop.Start()
        ZipScalar("insert into zipdata (zip,townkana,town) values ('9999999','ｷｭｳ','旧データ')")
        UI.Messages.Clear()
        UI.WhenShown(Of deli.frmZipDB)(Sub(f) f.btnGo.PerformClick())
        UI.Run(Sub() Mdi().mnuZipDB.PerformClick())
        Assert.Contains("郵便番号のマスター登録が完了しました。", UI.Messages)
        Dim rows = IO.File.ReadAllLines(IO.Path.Combine(Application.StartupPath, "zipdata.csv")).Count(Function(l) l <> "")
        Assert.Equal(rows, CInt(ZipScalar("select count(*) from zipdata")))
        Assert.Equal(0, CInt(ZipScalar("select count(*) from zipdata where zip = '9999999'")))

        ' zip → address, then address → zip
        Dim found As New List(Of String)
        UI.WhenShown(Of deli.frmCustNew)(Sub(f)
                                             f.txtTel.Text = "0351110005"
                                             f.txtName.Text = "郵便太郎"
                                             f.txtNameKana.Text = "ﾕｳﾋﾞﾝﾀﾛｳ"
                                             f.txtZip.Text = "1000005"
                                             f.cmdZip.PerformClick()
                                             found.Add(f.txtZip.Text & " " & f.txtShiku.Text)
                                             f.txtZip.Text = ""
                                             f.txtShiku.Text = "有楽町"
                                             f.cmdZip.PerformClick()
                                             found.Add(f.txtZip.Text & " " & f.txtShiku.Text)
                                             f.txtZip.Text = "1000005"
                                             f.cmdZip.PerformClick()
                                             found.Add(f.txtZip.Text & " " & f.txtShiku.Text)
                                             f.txtZip.Text = "1000006"
                                             f.cmdOk.PerformClick()
                                         End Sub)
        UI.WhenShown(Of deli.frmPostPA)(Sub(f) f._cmdPA_0.PerformClick())
        UI.WhenShown(Of deli.frmPost)(Sub(f) f.cmdOK.PerformClick())
        UI.WhenShown(Of deli.frmPostPA)(Sub(f) f._cmdPA_1.PerformClick())
        UI.WhenShown(Of deli.frmPost)(Sub(f) f.cmdOK.PerformClick())
        UI.WhenShown(Of deli.frmPostPA)(Sub(f) f._cmdPA_0.PerformClick())
        ' searched again for a zip with no entry: OK leaves the boxes as the search set them
        UI.WhenShown(Of deli.frmPost)(Sub(f)
                                          f.txtKey.Text = "0000000"
                                          f.cmdRe.PerformClick()
                                          f.cmdOK.PerformClick()
                                          f.cmdCancel.PerformClick()
                                      End Sub)
        UI.Run(Sub() Mdi().mnuCustNew.PerformClick())
        Assert.Equal({"1000005 千代田区丸の内", "1000006 千代田区有楽町", "0000000 千代田区有楽町"}, found)
        Assert.Contains("該当する郵便番号・住所がございません。" & vbCrLf & "郵便番号を検索する時は、都道府県名・番地を省いて下さい。", UI.Messages)
        ' the customer is saved on the shop's database again
        Assert.Equal("1000006 千代田区有楽町", CStr(Shop.Scalar("select Zip + ' ' + ShiKu from Cust where Tel1 = '0351110005'")))
    End Sub

    <Fact>
    Public Sub ReadingIsAddedOnlyWhenItIsAllHalfWidth()
        Shop.Start()
        UI.WhenShown(Of deli.frmCustNew)(Sub(f)
                                             f.txtTel.Text = "0351110006"
                                             ' the screen keeps the last customer typed; emptying the name empties its reading
                                             f.txtName.Text = ""
                                             f.txtName.Focus()
                                             f.txtName.SelectedText = "山田"
                                             ' ゑ reads ヱ, which has no half-width form
                                             f.txtName.SelectedText = "ゑみ"
                                             f.cmdOk.PerformClick()
                                         End Sub)
        UI.Run(Sub() Mdi().mnuCustNew.PerformClick())
        Assert.Equal("山田ゑみ,ﾔﾏﾀﾞ", CStr(Shop.Scalar("select Name + ',' + NameKana from Cust where Tel1 = '0351110006'")))
    End Sub
End Class
