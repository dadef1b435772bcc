''' <summary>
''' The program's first start, once per test run, as a new install makes it: frmMDI's Load runs
''' StartUp, UserCheck opens frmOhatsu (a new database on this PC) and frmZipDB, and the main
''' window opens on the order status board. The tests then use the program's own globals.
''' </summary>
Public Module Shop
    Public Started As Boolean
    Public OhatsuShown As Boolean
    Public ZipDBShown As Boolean
    Public FirstScreen As String

    Public Sub Start()
        If Started Then Return
        Started = True
        UI.WhenShown(Of deli.frmOhatsu)(Sub(f)
                                            OhatsuShown = True
                                            f.txtKey.Text = "TEST-KEY-0001"
                                            f.txtUser.Text = "shop01"
                                            f.txtPass.Text = "secret"
                                            f.txtConName.Text = "(local)"
                                            f.chkSQLNIN.Checked = True
                                            f.chkNewDB.Checked = True
                                            f.cmdOK.PerformClick()
                                        End Sub)
        UI.WhenShown(Of deli.frmZipDB)(Sub(f)
                                           ZipDBShown = True
                                           f.btnGo.PerformClick()
                                       End Sub)
        UI.Run(Sub()
                   deli.My.MyProject.Forms.frmMDI.Show()
                   FirstScreen = TypeName(deli.My.MyProject.Forms.frmMDI.ActiveMdiChild)
               End Sub)
    End Sub

    ''' <summary>Runs SQL on the program's own connection and returns the first value.</summary>
    Public Function Scalar(ByVal sql As String) As Object
        Return UI.Run(Function()
                          deli.modDB.sqlCom.CommandText = sql
                          Return deli.modDB.sqlCom.ExecuteScalar()
                      End Function)
    End Function

    Public Sub Exec(ByVal sql As String)
        UI.Run(Sub()
                   deli.modDB.sqlCom.CommandText = sql
                   deli.modDB.sqlCom.ExecuteNonQuery()
               End Sub)
    End Sub
End Module
