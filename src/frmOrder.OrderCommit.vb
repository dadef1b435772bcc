' Commits the order being edited on the form. Order_go copies staff, discount, scheduled time and
' up to 50 menu lines from the controls into the shared SalesData record. It then decides whether
' the sale is already finished: a back-dated order, the SHINKO setting, or a customer phone of
' "000". It updates CustomerData dates, visit count and points to match. Afterwards it stores a
' new Sitei name if the combo text is new, may open the register, and adds a Kake row for credit
' sales. The other handlers load a phone number from a dropped file, toggle buttons by list
' selection and append narrow readings to the kana box.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports System.IO

Partial Friend Class frmOrder
    Inherits System.Windows.Forms.Form

    Private Structure ctiIntel
        Dim Tel As String
        Dim Time As Date
        Dim Name As String
    End Structure
    Private Sub Order_go()
        Dim b_Sitei As Boolean
        Dim i As Short
        Dim Data() As String
        Dim point As Single
        Dim SQL As String
        Dim StaffOrder As String
        Dim Kaeshi As String
        Dim Kaeshi_l As String

        If cboStaff.SelectedIndex >= 0 Then
            ' The escaped staff name is cut to 10 characters and reused later as StaffDemae and
            ' StaffOke when the order completes at once.
            StaffOrder = VB.Left(addSlashes(CStr(cboStaff.Items(cboStaff.SelectedIndex))), 10)
        Else
            StaffOrder = vbNullString
        End If

        Kaeshi = _lblKei_10.Text
        ' The first character and the trailing percent sign are stripped, so a four-character
        ' label such as "x10%" gives point 10; any label without % means no percentage discount.
        If VB.Right(Kaeshi, 1) = "%" Then
            point = VB.Mid(Kaeshi, 2, Len(Kaeshi) - 2)
        Else
            point = 0
        End If

        With SalesData
            ' OLE date 1 marks a time that is not yet set; the completion branches below overwrite
            ' these fields.
            .DeliEndTime = Date.FromOADate(1)
            .DeliTime = Date.FromOADate(1)
            .ID = CustomerData.ID
            ' The sale key is one past the current maximum key.
            .Skey = GetMaxKey() + 1
            .OkeTime = Date.FromOADate(1)
            .Sitei = VB.Left(addSlashes(cboSitei.Text), 20)
            .StaffDemae = Nothing
            .StaffOke = Nothing
            .StaffOrder = StaffOrder
            .Tel = VB.Left(txtTel.Text, 14)
            .Wari = CShort(lblWariKin.Text)
            .WariPar = point
            ' Kake is 1 for a credit sale; it decides the Kake insert at the end of the method.
            If chkKake.CheckState = System.Windows.Forms.CheckState.Checked Then
                .Kake = 1
            Else
                .Kake = 0
            End If
            If _lblPoi_0.Text <> vbNullString Then
                .WariPo = CInt(_lblPoi_0.Text)
            Else
                .WariPo = 0
            End If
            If chkTime.CheckState = System.Windows.Forms.CheckState.Checked Then
                .YoTime = dtpTime.Value
            Else
                .YoTime = Date.FromOADate(1)
            End If

            ' SalesData holds exactly 50 item slots (index 1 to 50); list rows past 50 are not
            ' copied and unused slots are blanked. Each row Tag must hold at least five
            ' tab-separated fields: goods, sub menu, money, count and item number.
            For i = 1 To 50
                If i <= lsvMenu.Items.Count Then
                    Data = Split(lsvMenu.Items(i - 1).Tag, vbTab)
                    .Goods(i) = Data(0)
                    .MenuSub(i) = Data(1)
                    .Money(i) = CInt(Data(2))
                    .Num(i) = Data(3)
                    .ItemNo(i) = Data(4)
                Else
                    .Goods(i) = vbNullString
                    .MenuSub(i) = vbNullString
                    .Money(i) = 0
                    .Num(i) = 0
                    .ItemNo(i) = vbNullString
                End If
            Next i

            ' Back-dated order: pstrOrderDay is read as yyyyMMdd and the arrival time is set to
            ' noon that day. All delivery times equal it and status 0 marks the sale as finished.
            If pblnOrderDay = True Then
                .Day = pstrOrderDay
                .ComeTime = Date.Parse(DateSerial(CInt(VB.Left(pstrOrderDay, 4)), CInt(Mid(pstrOrderDay, 5, 2)), CInt(Microsoft.VisualBasic.Right(pstrOrderDay, 2))) & " " & TimeSerial(12, 0, 0))

                .DeliTime = .ComeTime
                .DeliEndTime = .ComeTime
                .OkeTime = .ComeTime
                .StaffDemae = StaffOrder
                .StaffOke = StaffOrder
                .Status = 0

                ' Points are handled only when the shop uses points ("1") and the customer balance
                ' is not negative; Point_Add runs only if the point box is ticked.
                If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 Then
                    Point_Check()

                    If chkPoi.CheckState = System.Windows.Forms.CheckState.Checked Then
                        Point_Add()
                    End If

                End If

                ' A zero visit count means this is the customer's first order, so FirstDay is set
                ' once.
                If CustomerData.Num = 0 Then
                    CustomerData.FirstDay = .ComeTime
                End If
                CustomerData.LastDay = .ComeTime
                CustomerData.Num = CustomerData.Num + 1
                CustomerData.UpdateData()
            Else
                .Day = VB.Format(Now(), "yyyyMMdd")
                .ComeTime = Date.Parse(Now())
                ' Status 1 leaves the order open for delivery unless the branch below completes it
                ' at once.
                .Status = 1
                ' With SHINKO "2", or for customer phone "000", the order is closed immediately
                ' with the current time for every stage.
                If GetSetting("Deli_taro", "SET", "SHINKO", "") = "2" Or CustomerData.Tel1 = "000" Then
                    .DeliTime = Date.Parse(Now())
                    .DeliEndTime = Date.Parse(Now())
                    .OkeTime = Date.Parse(Now())
                    .StaffDemae = StaffOrder
                    .StaffOke = StaffOrder
                    .Status = 0
                    If CustomerData.Num = 0 Then
                        CustomerData.FirstDay = Date.Parse(Now())
                    End If
                    CustomerData.LastDay = Date.Parse(Now())
                    CustomerData.Num = CustomerData.Num + 1
                    If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 Then
                        Point_Check()

                        If chkPoi.CheckState = System.Windows.Forms.CheckState.Checked Then
                            Point_Add()
                        End If

                    End If
                    CustomerData.UpdateData()
                Else
                    ' Open orders update first and last day but do not raise the visit count; only
                    ' the completed branches increment Num.
                    If CustomerData.Num = 0 Then
                        CustomerData.FirstDay = Date.Parse(Now())
                    End If
                    CustomerData.LastDay = Date.Parse(Now())

                    If ShopData.S_P_Use = "1" And CustomerData.Poi >= 0 Then
                        Point_Check()

                        If chkPoi.CheckState = System.Windows.Forms.CheckState.Checked Then
                            Point_Add()
                        End If
                    End If
                    CustomerData.UpdateData()
                End If
            End If

        End With

        b_Sitei = False
        ' Looks for an exact match of the typed destination among the combo items; a new name is
        ' inserted into Sitei, cut to 30 characters.
        For i = 0 To cboSitei.Items.Count - 1
            If cboSitei.Items(i) = cboSitei.Text Then
                b_Sitei = True
                Exit For
            End If
        Next i

        If b_Sitei = False Then
            SQL = "insert into Sitei (Name) values('" & addSlashes(VB.Left(CStr(cboSitei.Text), 30)) & "')"
            sqlCom.CommandText = SQL
            Try
                sqlCom.ExecuteNonQuery()
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try
        End If

        ' The register opens only if REGITYPE is not "0". The last character of REGI selects the
        ' rule: "2" opens only for phone "000" customers, "3" opens for every order.
        If GetSetting("Deli_taro", "RP", "REGITYPE", "0") <> "0" Then
            Kaeshi_l = GetSetting("Deli_taro", "SET", "REGI", "")
            Kaeshi_l = VB.Right(Kaeshi_l, 1)
            If Kaeshi_l = "2" Then
                If CustomerData.Tel1 = "000" Then
                    frmMDI.Regi_Open()
                End If
            ElseIf Kaeshi_l = "3" Then
                frmMDI.Regi_Open()
            End If
        End If

        With SalesData
            If .Kake = 1 Then
                ' The credit row stores the sale day, the new key and the displayed total as a
                ' decimal.
                SQL = "insert into Kake (Day,SKey,Money) values('" & .Day & "','" & .Skey & "'," & CDec(lblTotal.Text) & ")"
                sqlCom.CommandText = SQL
                Try
                    sqlCom.ExecuteNonQuery()
                Catch ex As Exception
                    DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
                Finally
                    pRS.Close()
                End Try
            End If
        End With

    End Sub

    Private Sub txtTel_DragDrop(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtTel.DragDrop
        Dim FileList() As String
        ' Only the first dropped file is used; its content is read through MailOrderFile.
        FileList = CType(e.Data.GetData(DataFormats.FileDrop, False), String())

        If System.IO.File.Exists(FileList(0).ToString) Then
            ' The result is converted to half-width before the phone lookup runs as if Check had
            ' been clicked.
            txtTel.Text = StrConv(MailOrderFile(FileList(0).ToString), vbNarrow)
            cmdCheck_Click(cmdCheck, New System.EventArgs())
        End If
    End Sub

    Private Sub txtTel_DragEnter(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles txtTel.DragEnter
        'ドラッグ中のデータ形式と通ドロップされる場所の確認
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy    'ドラッグされたデータ形式を調べ、ファイルならコピーをする
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub tabM_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tabM.SelectedIndexChanged
        Panel_View()
    End Sub

    Private Sub lsvMenu_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvMenu.SelectedIndexChanged

        ' Delete, quantity change and both _cmdMai buttons need a selected order line, so they
        ' follow the selection.
        If lsvMenu.SelectedItems.Count > 0 Then
            cmdDel.Enabled = True
            cmdNumChange.Enabled = True
            _cmdMai_0.Enabled = True
            _cmdMai_1.Enabled = True
        Else
            cmdDel.Enabled = False
            cmdNumChange.Enabled = False
            _cmdMai_0.Enabled = False
            _cmdMai_1.Enabled = False
        End If
    End Sub

    Private Sub lsvPick_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lsvPick.SelectedIndexChanged

        If lsvPick.SelectedItems.Count > 0 Then
            cmdAdd.Enabled = True
        Else
            cmdAdd.Enabled = False
        End If
    End Sub

    Private Sub clsFurigana_Converted(ByVal sender As Object, ByVal e As deli.IMEComp.ConvertedEventArgs) Handles clsTextBox1Furi.Converted

        ' Only readings that pass IsNarrow are appended, so the kana box keeps its half-width
        ' form.
        If IsNarrow(e.FuriganaString) Then
            txtNameKana.Text &= e.FuriganaString
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(SalesData.WariPar)
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(Me.ClientRectangle.Height)
    End Sub

    Private Sub Button1_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs)
        MsgBox(CustomerData.DM)
    End Sub
End Class
