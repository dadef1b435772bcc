Imports System.IO
Imports System.Reflection
Imports System.Text

''' <summary>
''' CSV import and export through the screens that offer them: the menu (出前ﾒﾆｭｰ設定 › メニューデータ
''' のインポート/エクスポート).
''' </summary>
Public Class ImportExportTests
    Private Shared Function Mdi() As deli.frmMDI
        Return deli.My.MyProject.Forms.frmMDI
    End Function

    Private Shared Function Said(ByVal text As String) As Boolean
        Return UI.Messages.Exists(Function(m) m IsNot Nothing AndAlso m.Contains(text))
    End Function

    ''' <summary>
    ''' Answers the next file dialog (Mono's own dialog form) with the given file name, as a user
    ''' types it and presses 保存/開く.
    ''' </summary>
    Private Shared Sub AnswerFileDialog(ByVal file As String)
        UI.Run(Sub()
                   Dim t As New Timer With {.Interval = 100}
                   AddHandler t.Tick, Sub()
                                          For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                              If f.Visible AndAlso f.GetType().Name = "DialogForm" Then
                                                  t.Stop()
                                                  Dim owner = f.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
                                                  Dim combo = CType(GetType(FileDialog).GetField("fileNameComboBox", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner), ComboBox)
                                                  combo.Text = file
                                                  GetType(FileDialog).GetMethod("OnClickOpenSaveButton", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(owner, New Object() {Nothing, EventArgs.Empty})
                                                  Return
                                              End If
                                          Next
                                      End Sub
                   t.Start()
               End Sub)
    End Sub

    Private Shared Function Scalars(ByVal sql As String) As String
        Return UI.Run(Function()
                          Dim r As New List(Of String)
                          deli.modDB.sqlCom.CommandText = sql
                          Using rd = deli.modDB.sqlCom.ExecuteReader()
                              Do While rd.Read()
                                  r.Add(String.Join(":", Enumerable.Range(0, rd.FieldCount).Select(Function(i) CStr(rd(i)))))
                              Loop
                          End Using
                          Return String.Join(" ", r)
                      End Function)
    End Function

    <Fact>
    Public Sub MenuCsvIsImportedInPlaceOfTheMenuAndExportedAgain()
        Shop.Start()
        Dim dir = Path.Combine(Path.GetTempPath(), "deli-menu-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim csv = Path.Combine(dir, "menu_in.csv")
        File.WriteAllText(csv, "丼,カツ丼,８００,ｶﾂﾄﾞﾝ,A01" & vbCrLf &
                               "麺,うどん,500,ｳﾄﾞﾝ,B01" & vbCrLf &
                               "麺,,600,ｿﾊﾞ,B02" & vbCrLf, Encoding.GetEncoding(932))
        Dim outFile = Path.Combine(dir, "menu_out.csv")
        Shop.Exec("insert into Menu (Big,Small,Money,Kana,ItemNo) values ('旧','旧メニュー',100,'ｷｭｳ','Z99')")
        UI.Messages.Clear()
        UI.WhenShown(Of deli.frmMenuImport)(Sub(f)
                                                f.lblPath.Text = csv
                                                f.cmdNext.PerformClick()
                                                f._optMenu_1.Checked = True
                                                ' グループ名, メニュー名, 値段, ﾌﾘｶﾞﾅ, 商品番号 from columns 0 to 4
                                                For i As Integer = 0 To 4
                                                    f.lsvList.Items(i).Selected = True
                                                    f.lsvData.Items(i).Selected = True
                                                    f.cmdSet.PerformClick()
                                                Next
                                                UI.Answers.Enqueue(DialogResult.Yes)
                                                f.cmdImport.PerformClick()
                                                f.cmdCancel.PerformClick()
                                            End Sub)
        UI.WhenShown(Of deli.frmMenuSet)(Sub(s)
                                             s.mnuImport.PerformClick()
                                             AnswerFileDialog(outFile)
                                             s.mnuExport.PerformClick()
                                             UI.Answers.Enqueue(DialogResult.No)
                                             s.cmdCancel.PerformClick()
                                         End Sub)
        UI.Run(Sub() Mdi().mnuSetMenu.PerformClick())
        ' the row without a dish name is refused and reported; the old menu is replaced
        Assert.True(Said("3 件中 2 件のインポートに成功しました。"))
        Assert.Equal("麺:うどん:500.0000:ｳﾄﾞﾝ:B01 丼:カツ丼:800.0000:ｶﾂﾄﾞﾝ:A01", Scalars("select Big,Small,Money,Kana,ItemNo from Menu order by ID"))
        Assert.True(Said("エクスポートが完了しました。"))
        ' FileOpen writes in the system code page: Shift_JIS on Japanese Windows, UTF-8 under Mono here
        Assert.Equal(New String() {"""麺"",""うどん"",500,""ｳﾄﾞﾝ"",""B01""", """丼"",""カツ丼"",800,""ｶﾂﾄﾞﾝ"",""A01"""},
                     File.ReadAllLines(outFile, Encoding.Default))
    End Sub
End Class
