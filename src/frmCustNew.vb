Option Strict Off
Option Explicit On

Imports System.Text
Imports Microsoft.VisualBasic.FileIO

''' <summary>
''' Form for registering one customer by hand, or many customers from a CSV file. Both paths fill
''' the shared CustomerData record and call its RecData. Both refuse a phone number that already
''' appears in the Tel1 or Tel2 column of the Cust table. The shared blnChange flag is set by the
''' edit handlers and read in FormClosing to offer saving.
''' </summary>
Friend Class frmCustNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared WithEvents so clsFurigana_Converted can handle its Converted event; the Load
    ''' handler creates it around txtName.
    ''' </summary>
    Private WithEvents clsTextBox1Furi As IMEComp.Furigana
    ''' <summary>
    ''' cmdNext_Click fills this with one String array per CSV record. Row 0 supplies the column
    ''' captions, and cmdInport_Click walks every row starting at index 0.
    ''' </summary>
    Dim arrCsvData As New ArrayList
    ''' <summary>
    ''' True only while cmdInport_Click runs its record loop; FormClosing reads it to defer closing
    ''' until the loop has ended.
    ''' </summary>
    Dim blnImporting As Boolean
    ''' <summary>
    ''' FormClosing sets this when the user closes the form during an import; the import loop checks
    ''' it before each record.
    ''' </summary>
    Dim blnImportCancel As Boolean

    Private Sub txtTel_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTel.TextChanged
        ' blnChange is shared state that FormClosing reads to decide whether to ask about saving;
        ' every edit handler here sets it.
        blnChange = True
    End Sub

    '数字のテキストボックスのValidatingイベント
    Private Sub txtTel_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTel.Validating
        ' An empty box passes validation so focus can leave it; cmdOk_Click reports a missing
        ' phone number separately.
        If txtTel.Text = "" Then
            e.Cancel = False
        ElseIf Not IsNumeric(txtTel.Text) Or txtTel.Text Like "*-*" Then
            ' IsNumeric accepts a leading minus sign, so the hyphen test is what rejects input
            ' such as "-5"; a value like "03-1234" already fails IsNumeric. Cancelling keeps focus
            ' in the box until the text is fixed.
            e.Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        End If
    End Sub

    Private Sub txtTel2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles txtTel2.Validating
        ' Same rule as txtTel: a blank box passes, otherwise digits without any hyphen are
        ' required.
        If txtTel2.Text = "" Then
            e.Cancel = False
        ElseIf Not IsNumeric(txtTel2.Text) Or txtTel2.Text Like "*-*" Then
            e.Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        End If
    End Sub

    Private Sub clsFurigana_Converted(ByVal sender As Object, ByVal e As IMEComp.ConvertedEventArgs) Handles clsTextBox1Furi.Converted
        ' Only readings that IsNarrow accepts are appended, so txtNameKana collects the furigana
        ' piece by piece as each IME conversion in txtName finishes.
        If IsNarrow(e.FuriganaString) Then
            Me.txtNameKana.Text &= e.FuriganaString
        End If
    End Sub

    Private Sub txtName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtName.TextChanged
        ' Clearing the name also clears the collected reading, since the reading is built by
        ' appending and would otherwise keep old text.
        If Len(txtName.Text) = 0 Then
            txtNameKana.Text = ""
        End If
        blnChange = True
    End Sub

    Private Sub txtNameKana_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNameKana.TextChanged
        blnChange = True
    End Sub

    Private Sub txtZip_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtZip.TextChanged
        ' Concatenating both boxes and comparing with Nothing tests whether both are empty,
        ' because VB treats Nothing as an empty string in a string comparison. cmdZip is enabled
        ' as soon as either box has text.
        If txtZip.Text & txtShiku.Text = Nothing Then
            cmdZip.Enabled = False
        Else
            cmdZip.Enabled = True
        End If
        blnChange = True
    End Sub


    Private Sub txtShiku_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtShiku.TextChanged
        ' Same test as in txtZip_TextChanged, so the button state stays right whichever box
        ' changes.
        If txtZip.Text & txtShiku.Text = Nothing Then
            cmdZip.Enabled = False
        Else
            cmdZip.Enabled = True
        End If
        blnChange = True
    End Sub

    Private Sub txtEtc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtEtc.TextChanged
        blnChange = True
    End Sub

    Private Sub txtBuilding_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBuilding.TextChanged
        blnChange = True
    End Sub

    Private Sub txtBanchi_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtBanchi.TextChanged
        blnChange = True
    End Sub

    Private Sub _optWari_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optWari_0.CheckedChanged, _optWari_1.CheckedChanged
        ' A switch between the two buttons raises CheckedChanged on both, one becoming unchecked;
        ' acting only for the checked sender handles each switch once. The sender is late-bound,
        ' which Option Strict Off permits.
        If sender.Checked Then
            ' Option 0 disables both discount inputs. Option 1 enables only the amount box
            ' _cboCoo_1, and the remaining option enables only the percentage box _cboCoo_2.
            ' cmdOk_Click reads the same options to build TokuWari.
            If Me._optWari_0.Checked Then
                Me._cboCoo_1.Enabled = False
                Me._lblUnit_1.Enabled = False
                Me._cboCoo_2.Enabled = False
                Me._lblUnit_2.Enabled = False
            ElseIf Me._optWari_1.Checked Then
                Me._cboCoo_1.Enabled = True
                Me._lblUnit_1.Enabled = True
                Me._cboCoo_2.Enabled = False
                Me._lblUnit_2.Enabled = False
            Else
                Me._cboCoo_1.Enabled = False
                Me._lblUnit_1.Enabled = False
                Me._cboCoo_2.Enabled = True
                Me._lblUnit_2.Enabled = True
            End If
            blnChange = True
        End If
    End Sub

    Private Sub _optKake_0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _optKake_0.CheckedChanged, _optKake_1.CheckedChanged
        blnChange = True
    End Sub

    '指定の西暦の日付を求める関数
    Public Function GetYearDate(ByVal strYear As String, ByVal dtmDate As Date) As Date
        ' Hen is the year offset from dtmDate's year to strYear; CType throws if strYear is not a
        ' whole number in Short range.
        Dim Hen As Short '変値
        '変位を計算する
        Hen = CType(strYear, Short) - CType(Format(dtmDate, "yyyy"), Short)
        ' DateAdd keeps the month and day. A strYear three below the date's year gives Hen = -3
        ' and moves the date back three years, and a 29 February that lands in a non-leap year
        ' becomes 28 February.
        GetYearDate = DateAdd(DateInterval.Year, Hen, dtmDate)
    End Function

    Private Sub frmCustNew_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Attaches the IME furigana helper to txtName; its Converted event feeds txtNameKana.
        clsTextBox1Furi = New IMEComp.Furigana(txtName)

        ' The help provider opens this form's topic from HELP_FILE_NAME when help is requested.
        Dim HelpProvider1 As New HelpProvider
        With HelpProvider1
            .HelpNamespace = HELP_FILE_NAME
            .SetHelpNavigator(Me, HelpNavigator.Topic)
            .SetShowHelp(Me, True)
            .SetHelpKeyword(Me, "200_60_cust.htm")
        End With


        ' Prefills the shop's first phone number and selects its first 15 characters so that
        ' typing replaces it. Setting Text raises TextChanged, which sets blnChange.
        txtTel.Text = ShopData.Tel(0)
        txtTel.SelectionStart = 0
        txtTel.SelectionLength = 15

        cboDouki.Items.Clear()
        Dim i As Integer
        For i = 0 To UBound(Douki)
            cboDouki.Items.Add(Douki(i))
        Next i
        ' Reset after the prefill above so that a form the user never touched closes without the
        ' save prompt.
        blnChange = False

        ' Amount choices for the fixed discount. The box can still be typed into, and
        ' _cboCoo_1_Validating limits typed values to digits.
        With _cboCoo_1
            .Items.Clear()
            .Items.Add("0")
            .Items.Add("50")
            .Items.Add("60")
            .Items.Add("80")
            .Items.Add("100")
            .Items.Add("150")
            .Items.Add("200")
            .Items.Add("250")
            .Items.Add("300")
            .Items.Add("350")
            .Items.Add("400")
            .Items.Add("450")
            .Items.Add("500")
            .Items.Add("1000")
            .Items.Add("1500")
            .Items.Add("2000")
            .SelectedIndex = 0
        End With

        ' Percentage choices for the rate discount; the "0" at index 0 means no discount in
        ' cmdOk_Click.
        With _cboCoo_2
            .Items.Clear()
            .Items.Add("0")
            .Items.Add("2")
            .Items.Add("3")
            .Items.Add("5")
            .Items.Add("7")
            .Items.Add("10")
            .Items.Add("15")
            .Items.Add("20")
            .Items.Add("25")
            .Items.Add("30")
            .Items.Add("35")
            .Items.Add("40")
            .Items.Add("45")
            .Items.Add("50")
            .Items.Add("55")
            .Items.Add("60")
            .SelectedIndex = 0
        End With

        ' An unchecked picker makes cmdOk_Click store 1900/1/1 as the birth date.
        dtpBirth.Checked = False

        ' The points frame is usable only when the shop setting S_P_Use is "1".
        If ShopData.S_P_Use <> "1" Then
            Me.lblPoi.Enabled = False
            Me.fraPoi.Enabled = False
        Else
            Me.lblPoi.Enabled = True
            Me.fraPoi.Enabled = True
        End If
    End Sub

    Private Sub cboDouki_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboDouki.SelectedIndexChanged
        blnChange = True
    End Sub

    Private Sub cmdZip_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdZip.Click
        ' PostAddress works on the controls held in cntPostNo and cntAddress, so both must point
        ' at this form's boxes before the call.
        cntPostNo = txtZip
        cntAddress = txtShiku
        PostAddress()
    End Sub

    Private Sub cmdAddress_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAddress.Click
        ' formPreAddress tells the address picker which form to write its result into.
        formPreAddress = Me
        frmOrderAddress.ShowDialog()
    End Sub

    Private Sub cmdBuilding_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBuilding.Click
        formPreAddress = Me
        frmOrderBuilding.ShowDialog()
        ' After the modal picker returns, the caret goes to the end of txtBuilding so further
        ' typing is appended.
        Me.Focus()
        txtBuilding.SelectionStart = txtBuilding.Text.Length
        txtBuilding.Focus()
    End Sub

    Private Sub cmdCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdCancel.Click
        ' cmdCancel is re-enabled during an import. Close then goes through FormClosing, which
        ' requests cancellation instead of closing.
        lblSin.Text = Nothing
        Me.Close()
    End Sub

    Private Sub cmdSan_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSan.Click

        Dim myOpenFileDialog As New OpenFileDialog
        With myOpenFileDialog
            .Title = "顧客データのインポート"
            .InitialDirectory = pstrDataPath
            .Filter = "csvﾌｧｲﾙ (*.csv)|*.csv|" & "すべてのﾌｧｲﾙ (*.*)|*.*"
            .FilterIndex = 1
            .RestoreDirectory = True
            .Multiselect = False
            .ShowHelp = False
            .ShowReadOnly = False
            .ReadOnlyChecked = False
            .CheckFileExists = True
            ' Only an OK result changes lblPath; its TextChanged handler then enables cmdNext.
            If .ShowDialog() = System.Windows.Forms.DialogResult.OK Then
                lblPath.Text = .FileName
            End If
            .Dispose()
        End With
    End Sub

    Private Sub cmdNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdNext.Click
        ' Dir returns an empty string when no file matches the path, and that equals Nothing here.
        If Dir(lblPath.Text) = Nothing Then
            MsgBox("指定したファイルは存在しません。", MsgBoxStyle.Exclamation, "ファイルを開けません")
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor
        arrCsvData.Clear()

        Dim CsvLine As String
        CsvLine = lblPath.Text
        ' Code page 932 reads the file as Shift-JIS.
        Dim MyReader As New TextFieldParser(CsvLine, System.Text.Encoding.GetEncoding(932))   '932不正文字対応
        MyReader.TextFieldType = FieldType.Delimited
        MyReader.Delimiters = New String() {","}
        ' Quoted fields may hold commas, and each field is trimmed of surrounding white space.
        MyReader.HasFieldsEnclosedInQuotes = True
        MyReader.TrimWhiteSpace = True
        Try
            Dim sArr As String()
            ' Each ReadFields call returns one record's fields as a String array, so arrCsvData
            ' ends up with one array per record.
            Do Until MyReader.EndOfData
                sArr = MyReader.ReadFields
                arrCsvData.Add(sArr)
            Loop
        Catch ex As Exception
            ' Any read or parse error closes the reader and returns before either list is rebuilt.
            MyReader.Close()
            Cursor.Current = Cursors.Default
            MsgBox("インポートファイル読み込みエラー", MsgBoxStyle.Exclamation)
            Exit Sub
        End Try
        MyReader.Close()
        Cursor.Current = Cursors.Default
        ' A file with no records leaves both lists as they were.
        If arrCsvData.Count = 0 Then
            MsgBox("指定したファイルは中身がありません。", MsgBoxStyle.Exclamation, "読み込めません")
            Exit Sub
        End If
        ' ListViewに追加
        lsvData.Items.Clear()

        Dim intIndex As Short
        intIndex = 0
        ' The first record's fields become captions carrying a two-digit column index. For
        ' example, a row "電話,氏名" gives "[00]電話" and "[01]氏名", with Tags "0" and "1" for
        ' cmdSet_Click to copy.
        For Each ColName As Object In arrCsvData(0)
            ColName = "[" & Format(intIndex, "00") & "]" & ColName
            With lsvData.Items.Add(ColName)
                .Tag = CStr(intIndex)
            End With
            intIndex += 1
        Next

        ' The 17 target rows must stay in this order, because cmdInport_Click reads
        ' lsvList.Items(0) to (16) by position: 0 is the phone number and 16 is the points.
        lsvList.Items.Clear()
        With lsvList.Items.Add("電話番号")
            ' "---未設定---" marks an unmapped target; its Tag stays Nothing until a column is
            ' assigned.
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("電話番号2")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("名前")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("ﾌﾘｶﾞﾅ（半角ｶﾅ）")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("郵便番号")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("市区町村")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("番地")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("マンション名")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("誕生日")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("性別")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("E-Mail")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("備考")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("初回利用日")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("最終利用日")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("利用回数")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("属性")
            .SubItems.Add("---未設定---")
        End With
        With lsvList.Items.Add("ポイント")
            .SubItems.Add("---未設定---")
        End With
    End Sub

    Private Sub lblPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblPath.TextChanged
        ' The Next button is usable only once a path has been chosen.
        If lblPath.Text <> Nothing Then
            cmdNext.Enabled = True
        Else
            cmdNext.Enabled = False
        End If
    End Sub

    Private Sub cmdSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSet.Click

        ' Both a target row and a CSV column must be selected.
        If lsvList.SelectedItems.Count = 0 Or lsvData.SelectedItems.Count = 0 Then
            Exit Sub
        End If

        ' Shows the column caption beside the target and stores the column index in the target's
        ' Tag. A single mapped target is enough to enable import.
        lsvList.SelectedItems(0).SubItems(1).Text = lsvData.SelectedItems(0).Text
        lsvList.SelectedItems(0).Tag = lsvData.SelectedItems(0).Tag
        cmdInport.Enabled = True
    End Sub

    Private Sub cmdClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClear.Click
        If lsvList.Items.Count = 0 Or lsvList.SelectedItems.Count = 0 Then
            Exit Sub
        End If
        Dim i As Short
        Dim strAll As String
        ' Resets the selected target to unmapped.
        lsvList.SelectedItems(0).SubItems(1).Text = "---未設定---"
        lsvList.SelectedItems(0).Tag = Nothing
        strAll = Nothing
        ' Concatenating every Tag gives an empty string only when no target is mapped any more,
        ' and in that case import is disabled.
        For i = 0 To lsvList.Items.Count - 1
            strAll = strAll & lsvList.Items(i).Tag
        Next i
        If strAll = Nothing Then
            cmdInport.Enabled = False
        End If
    End Sub

    Private Sub cmdAllClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAllClear.Click
        If lsvList.Items.Count = 0 Then
            Exit Sub
        End If
        Dim i As Short
        For i = 0 To lsvList.Items.Count - 1
            ' Resets every target to unmapped, so nothing remains to import.
            lsvList.Items.Item(i).SubItems(1).Text = "---未設定---"
            lsvList.Items.Item(i).Tag = Nothing
        Next i
        cmdInport.Enabled = False
    End Sub

    Private Sub lsvData_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lsvData.DoubleClick
        If lsvData.Items.Count <= 0 Then
            Exit Sub
        End If
        ' Double-clicking a column maps it to the selected target, the same as cmdSet.
        Call cmdSet_Click(cmdSet, New System.EventArgs())
    End Sub

    ' Disposed on every close, so the next 新規登録 starts empty.
    Private Sub frmCustNew_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Cursor.Current = Cursors.Default
        Me.Dispose()
    End Sub

    Private Sub frmCustNew_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Dim ret As Short
        ' While an import runs, closing is refused. The loop sees blnImportCancel at its next
        ' record, and after the loop cmdInport_Click calls Close again, when blnImporting is
        ' False.
        If blnImporting Then
            ' The import stops at its next row and closes the form when it has ended.
            blnImportCancel = True
            e.Cancel = True
        ElseIf blnChange Then
            ' Yes saves through cmdOk_Click, No discards the changes, and Cancel keeps the form
            ' open.
            ret = MsgBox("顧客情報が変更されています。保存しますか？", MsgBoxStyle.Exclamation + MsgBoxStyle.YesNoCancel, "保存確認")
            If ret = MsgBoxResult.Yes Then
                Call cmdOk_Click(cmdOk, New System.EventArgs())
                ' cmdOk_Click clears blnChange only when RecData reports a saved record, so a
                ' failed or rejected save keeps the form open.
                If blnChange Then
                    e.Cancel = True
                Else
                    Me.Dispose()
                End If
            ElseIf (ret = MsgBoxResult.No) Then
                Me.Dispose()
            Else
                e.Cancel = True
            End If
        End If
    End Sub

    ' 入力した情報を保存する
    Private Sub cmdOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdOk.Click
        ' 入力のチェック
        If txtTel.Text = Nothing Then
            ' The phone number and the reading are the two required fields.
            MsgBox("電話番号を入力して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If txtNameKana.Text = "" Then
            MsgBox("ﾌﾘｶﾞﾅを入力して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' The mail address is optional. When given, it must contain "@" and "." and must not
        ' contain a comma or any of the characters <, |, / and '.
        If txtMail.Text <> Nothing Then
            If txtMail.Text Like "*,*" Then
                MsgBox("E-Mailにカンマが混ざっています。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If Not txtMail.Text Like "*@*" Then
                MsgBox("E-Mailに[@]が含まれていません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If Not txtMail.Text Like "*.*" Then
                MsgBox("E-Mailにピリオドが含まれていません。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If

            If txtMail.Text Like "*<*" Or txtMail.Text Like "*|*" Or txtMail.Text Like "*/*" Or txtMail.Text Like "*'*" Then
                MsgBox("E-Mailに不正な文字が含まれています。", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
        End If
        Dim strSQL As String
        Dim strFlag As String
        strFlag = Nothing
        Dim flgTelDou As Boolean = False '電話番号の重複  True:重複

        ' Backslashes and single quotes are removed because the number is placed inside a quoted
        ' SQL literal.
        Dim strTelSql As String = Replace(Replace(txtTel.Text, "\", ""), "'", "")
        ' A match in either column counts as a duplicate, since a customer can be found by either
        ' phone number.
        strSQL = "SELECT ID from Cust where (Tel1='" & strTelSql & "')or(Tel2='" & strTelSql & "')"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                flgTelDou = True
                strFlag = "（電話番号）"
            Else

            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
        Finally
            ' The shared reader pRS is closed in every case so that sqlCom can run the next query.
            pRS.Close()
        End Try

        ' The second number is checked only when one was entered; if both numbers match, strFlag
        ' names the second.
        If txtTel2.Text <> "" Then
            strTelSql = Replace(Replace(txtTel2.Text, "\", ""), "'", "")
            strSQL = "SELECT ID from Cust where (Tel1='" & strTelSql & "')or(Tel2='" & strTelSql & "')"
            sqlCom.CommandText = strSQL
            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    flgTelDou = True
                    strFlag = "（電話番号2）"
                Else

                End If
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
            End Try
        End If
        If flgTelDou Then
            MsgBox("電話番号が重複しているため、新規登録できません。" & vbNewLine & strFlag, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Dim strTel1, strTel2, strNameKana As String
        ' Spaces are dropped before storing; for the reading, both half-width and full-width
        ' spaces are dropped.
        strTel1 = Replace(txtTel.Text, " ", "")
        strTel2 = Replace(txtTel2.Text, " ", "")

        strNameKana = Replace(txtNameKana.Text, " ", "")
        strNameKana = Replace(strNameKana, "　", "")

        ' CustomerData is shared, so resetting it first keeps values from an earlier record out of
        ' this one.
        CustomerData.ResetData()
        With CustomerData
            ' The new ID is one above the current maximum returned by GetMaxID.
            .ID = GetMaxID() + 1
            ' Each text field goes through addSlashes and is then cut to its stored length with
            ' Strings.Left, for example 14 characters for phone numbers and 25 for address parts.
            .Tel1 = Strings.Left(addSlashes(strTel1), 14)
            .Tel2 = Strings.Left(addSlashes(strTel2), 14)
            .Name = Strings.Left(addSlashes(txtName.Text), 20)
            .NameKana = Strings.Left(addSlashes(strNameKana), 20)
            ' Hyphens are removed from the postal code before the 7-character cut, so "123-4567"
            ' is stored as "1234567".
            .Zip = Strings.Left(addSlashes(Replace(txtZip.Text, "-", "")), 7)
            .ShiKu = Strings.Left(addSlashes(txtShiku.Text), 25)
            .Banchi = Strings.Left(addSlashes(txtBanchi.Text), 25)
            .Building = Strings.Left(addSlashes(txtBuilding.Text), 25)

            ' 1900/1/1 stands for an unknown birth date, as it does in the import.
            .Birth = IIf(dtpBirth.Checked = True, dtpBirth.Value, Date.Parse("1900/1/1"))

            ' The second and third sex options store 1 and 2; anything else stores 0.
            If _optSex_1.Checked Then
                .Sex = 1
            ElseIf _optSex_2.Checked Then
                .Sex = 2
            Else
                .Sex = 0
            End If
            .Mail = Strings.Left(txtMail.Text, 50)
            .Douki = cboDouki.SelectedIndex()
            ' DM is 0 when the first DM option is chosen and 1 otherwise.
            .DM = IIf(_optDM_0.Checked, 0, 1)
            .Etc = Strings.Left(addSlashes(txtEtc.Text), 25)
            .Kinyu = Date.Parse(Now)
            .Kake = IIf(_optKake_1.Checked, 1, 0)
            ' TokuWari holds the discount as text. The amount option with "500" gives "-500", and
            ' the rate option with "10" gives "-10%". No discount, or a value of "0" or blank,
            ' leaves it Nothing.
            If _optWari_0.Checked Then
                .TokuWari = Nothing
            ElseIf _optWari_1.Checked Then
                If _cboCoo_1.Text = Nothing Or _cboCoo_1.Text = "0" Then
                    .TokuWari = Nothing
                Else
                    .TokuWari = "-" & _cboCoo_1.Text
                End If
            Else
                If _cboCoo_2.Text = Nothing Or _cboCoo_2.Text = "0" Then
                    .TokuWari = Nothing
                Else
                    .TokuWari = "-" & _cboCoo_2.Text & "%"
                End If
            End If
            ' SubstringByte cuts the attribute to 32 by its own count, starting at 0.
            .Attr = SubstringByte(addSlashes(txtAttr.Text), 0, 32)
        End With

        ' Only a positive result from RecData counts as saved and clears blnChange.
        If CustomerData.RecData() > 0 Then
            MsgBox("顧客登録が完了しました。", MsgBoxStyle.Information)
            blnChange = False
        End If
        ' Close runs FormClosing; if the save failed, blnChange is still True and the user is
        ' asked again.
        Me.Close()
    End Sub

    Private Sub cmdInport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInport.Click
        ' Every stored CSV record is counted, including row 0, whose fields also served as the
        ' column captions.
        Dim tMax As Long = arrCsvData.Count
        If MsgBox(tMax & " 件のデータをインポートしてもよろしいですか？", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "インポートの確認") = MsgBoxResult.No Then
            Exit Sub
        End If
        Cursor.Current = Cursors.AppStarting
        Dim tCtrl As Control
        ' Every top-level control is disabled during the import, and cmdCancel is then re-enabled
        ' so the import can be stopped. A control that throws is skipped.
        For Each tCtrl In Me.Controls
            Try
                tCtrl.Enabled = False
            Catch ex As Exception

            End Try
        Next
        cmdCancel.Enabled = True
        blnImportCancel = False
        blnImporting = True

        lblSin.Enabled = True
        ' intTag(n) holds the CSV column mapped to lsvList row n, or -1 when that row is unmapped.
        ' For example, mapping "[03]..." to 名前 puts 3 in intTag(2).
        Dim intTag(16) As Short
        ' Error messages are stored from index 1 up to k, one per rejected record, and are written
        ' to the log after the loop.
        Dim arrImportErr(tMax) As String
        Dim intCsv As Integer
        Dim strDate As String
        Dim intVal As Short
        Dim k As Long
        Dim lok As Long
        Dim blnErr As Boolean

        For intCsv = 0 To 16
            If lsvList.Items(intCsv).Tag <> Nothing Then
                intTag(intCsv) = CType(lsvList.Items(intCsv).Tag, Short)
            Else
                intTag(intCsv) = -1
            End If
        Next

        CustomerData.ResetData()
        With CustomerData
            ' For each record, the shared CustomerData is reset and filled field by field from the
            ' mapped columns. It is saved only if every check passes.
            For intCsv = 0 To tMax - 1
                ' DoEvents lets the cancel button and the close request run between records.
                Application.DoEvents()
                If blnImportCancel Then Exit For
                lblSin.Text = intCsv & "/" & tMax

                blnErr = False

                CustomerData.ResetData()
                ' Phone numbers are narrowed to half-width and stripped of hyphens and spaces
                ' before the 14-character cut, so "０３-１２３４ ５６７８" becomes "0312345678".
                If intTag(0) = -1 Then
                    .Tel1 = Nothing
                Else
                    strDate = StrConv(GetCsvField(intTag(0), arrCsvData(intCsv)), VbStrConv.Narrow)
                    strDate = Replace(strDate, "-", vbNullString)
                    .Tel1 = Strings.Left(addSlashes(Replace(strDate, " ", vbNullString)), 14)
                End If

                ' "-1" marks an absent second number, both when the column is unmapped and when
                ' the cell is empty; the duplicate query below is chosen by it.
                If intTag(1) = -1 Then
                    .Tel2 = "-1"
                Else
                    strDate = StrConv(GetCsvField(intTag(1), arrCsvData(intCsv)), VbStrConv.Narrow)
                    strDate = Replace(strDate, "-", vbNullString)
                    .Tel2 = Strings.Left(addSlashes(Replace(strDate, " ", vbNullString)), 14)
                    If .Tel2 = Nothing Then
                        .Tel2 = "-1"
                    End If
                End If

                'Tel1が空でTel2のみある場合の処理
                If .Tel1 = Nothing And .Tel2 <> "-1" Then
                    ' A lone second number moves to Tel1, so Tel1 is filled whenever any number
                    ' was given.
                    .Tel1 = .Tel2
                    .Tel2 = "-1"
                End If

                If intTag(2) = -1 Then
                    .Name = Nothing
                Else
                    .Name = Strings.Left(addSlashes(GetCsvField(intTag(2), arrCsvData(intCsv))), 20)
                End If

                If intTag(3) = -1 Then
                    .NameKana = Nothing
                Else
                    ' The reading is converted to katakana, then to half-width, then stripped of
                    ' spaces and cut to 15 characters, so "やまだ たろう" becomes "ﾔﾏﾀﾞﾀﾛｳ".
                    .NameKana = StrConv(GetCsvField(intTag(3), arrCsvData(intCsv)), VbStrConv.Katakana)
                    .NameKana = StrConv(.NameKana, VbStrConv.Narrow)
                    .NameKana = Strings.Left(addSlashes(Replace(.NameKana, " ", vbNullString)), 15)
                End If

                If intTag(4) = -1 Then
                    .Zip = Nothing
                Else
                    strDate = StrConv(GetCsvField(intTag(4), arrCsvData(intCsv)), VbStrConv.Narrow)
                    ' Postal codes are narrowed and stripped of hyphens, like the hand entry in
                    ' cmdOk_Click.
                    .Zip = Strings.Left(addSlashes(Replace(strDate, "-", vbNullString)), 7)
                End If

                If intTag(5) = -1 Then
                    .ShiKu = Nothing
                Else
                    .ShiKu = Strings.Left(addSlashes(GetCsvField(intTag(5), arrCsvData(intCsv))), 25)
                End If

                If intTag(6) = -1 Then
                    .Banchi = Nothing
                Else
                    .Banchi = Strings.Left(addSlashes(GetCsvField(intTag(6), arrCsvData(intCsv))), 25)
                End If

                If intTag(7) = -1 Then
                    .Building = Nothing
                Else
                    .Building = Strings.Left(addSlashes(GetCsvField(intTag(7), arrCsvData(intCsv))), 25)
                End If

                If intTag(8) = -1 Then
                    .Birth = Date.Parse("1900/1/1")
                Else
                    ' A birth date that does not parse rejects the record if the cell has any
                    ' text.
                    Try
                        .Birth = Date.Parse(GetCsvField(intTag(8), arrCsvData(intCsv)))
                    Catch ex As Exception
                        If GetCsvField(intTag(8), arrCsvData(intCsv)) <> Nothing Then
                            k = k + 1
                            arrImportErr(k) = "誕生日が不正：" & GetCsvField(intTag(1), arrCsvData(intCsv)) & "," & GetCsvField(intTag(2), arrCsvData(intCsv)) & "," & GetCsvField(intTag(3), arrCsvData(intCsv))
                            blnErr = True
                            ' Continue For moves on to the next record with nothing saved and
                            ' without counting it in lok.
                            Continue For
                        End If
                    End Try
                    ' An age over 150 years, or a birth date in the future, rejects the record.
                    intVal = DateDiff(DateInterval.Year, .Birth, Date.Parse(Now))
                    If intVal > 150 Or intVal < 0 Then
                        k = k + 1
                        arrImportErr(k) = "誕生日が不正2：" & GetCsvField(intTag(1), arrCsvData(intCsv)) & "," & GetCsvField(intTag(2), arrCsvData(intCsv)) & "," & GetCsvField(intTag(3), arrCsvData(intCsv))
                        blnErr = True
                        Continue For
                    End If
                End If

                If intTag(9) = -1 Then
                    .Sex = 0
                Else
                    ' A cell starting with 男 gives 1, one starting with 女 gives 2, and anything
                    ' else gives 0.
                    If GetCsvField(intTag(9), arrCsvData(intCsv)) Like "男*" Then
                        .Sex = 1
                    ElseIf GetCsvField(intTag(9), arrCsvData(intCsv)) Like "女*" Then
                        .Sex = 2
                    Else
                        .Sex = 0
                    End If
                End If

                If intTag(10) = -1 Then
                    .Mail = Nothing
                Else
                    ' The mail address is narrowed and cut to 50 characters; it is checked further
                    ' down.
                    .Mail = Strings.Left(StrConv(GetCsvField(intTag(10), arrCsvData(intCsv)), VbStrConv.Narrow), 50)
                End If

                If intTag(11) = -1 Then
                    .Etc = Nothing
                Else
                    .Etc = Strings.Left(addSlashes(GetCsvField(intTag(11), arrCsvData(intCsv))), 25)
                End If

                If intTag(12) = -1 Then
                    .FirstDay = Date.Parse("1900/1/1")
                Else
                    ' A date cell holding text that does not parse gives 1900/1/1, the same value
                    ' as an unmapped first-use date.
                    Try
                        .FirstDay = Date.Parse(GetCsvField(intTag(12), arrCsvData(intCsv)))
                    Catch ex As Exception
                        If GetCsvField(intTag(12), arrCsvData(intCsv)) <> Nothing Then
                            .FirstDay = Date.Parse("1900/1/1")
                        Else
                            If DateDiff(DateInterval.Day, .FirstDay, Date.Parse(Now)) < 0L Then
                                .FirstDay = Date.Parse("1900/1/1")
                            End If
                        End If
                    End Try
                End If
                Console.Write(.FirstDay)
                If intTag(13) = -1 Then
                    .LastDay = Date.Parse("1900/1/1")
                Else
                    ' LastDay follows the same rules as FirstDay.
                    Try
                        .LastDay = Date.Parse(GetCsvField(intTag(13), arrCsvData(intCsv)))
                    Catch ex As Exception
                        If GetCsvField(intTag(13), arrCsvData(intCsv)) <> Nothing Then
                            .LastDay = Date.Parse("1900/1/1")
                        Else
                            If DateDiff(DateInterval.Day, .LastDay, Date.Parse(Now)) < 0L Then
                                .LastDay = Date.Parse("1900/1/1")
                            End If
                        End If
                    End Try
                End If

                If intTag(14) = -1 Then
                    .Num = 0
                Else
                    Try
                        ' The count is kept only when the cell is numeric and not negative;
                        ' otherwise, or if the conversion throws, it is 0.
                        If IsNumeric(GetCsvField(intTag(14), arrCsvData(intCsv))) And CDbl(GetCsvField(intTag(14), arrCsvData(intCsv))) >= 0 Then
                            .Num = GetCsvField(intTag(14), arrCsvData(intCsv))
                        Else
                            .Num = 0
                        End If
                    Catch ex As Exception
                        .Num = 0
                    End Try
                End If

                If intTag(15) = -1 Then
                    .Attr = Nothing
                Else
                    .Attr = SubstringByte(addSlashes(GetCsvField(intTag(15), arrCsvData(intCsv))), 0, 32)
                End If

                If intTag(16) = -1 Then
                    .Poi = 0
                Else
                    Dim intPoi As Int64
                    ' Points must parse as a 64-bit integer; otherwise they are 0.
                    If Int64.TryParse(GetCsvField(intTag(16), arrCsvData(intCsv)), intPoi) = True Then
                        .Poi = intPoi
                    Else
                        .Poi = 0
                    End If
                End If

                ' Imported records get -1 for Douki and the current time as the entry time.
                .Douki = -1
                .Kinyu = Date.Parse(Now)

                ' Checks run in this order: missing reading, non-numeric Tel1, non-numeric second
                ' number, bad mail address, and finally duplicate phone number. Only a record that
                ' passes all of them is saved.
                If .NameKana = Nothing Then
                    k += 1
                    arrImportErr(k) = "ﾌﾘｶﾞﾅが空白：" & GetCsvField(intTag(0), arrCsvData(intCsv)) & "," & GetCsvField(intTag(1), arrCsvData(intCsv))
                    blnErr = True
                Else
                    ' An empty Tel1 is not numeric, so a record without any phone number fails
                    ' here.
                    If Not IsNumeric(.Tel1) Then
                        k = k + 1
                        arrImportErr(k) = "電話番号が不正：" & GetCsvField(intTag(0), arrCsvData(intCsv)) & "," & GetCsvField(intTag(1), arrCsvData(intCsv))
                        blnErr = True
                    ' The "-1" marker passes IsNumeric, so a record without a second number is not
                    ' rejected here.
                    ElseIf .Tel2 <> Nothing And Not IsNumeric(.Tel2) Then
                        k = k + 1
                        arrImportErr(k) = "電話番号2が不正：" & GetCsvField(intTag(0), arrCsvData(intCsv)) & "," & GetCsvField(intTag(1), arrCsvData(intCsv))
                        blnErr = True
                    Else
                        If .Mail <> Nothing Then
                            ' Same mail rules as cmdOk_Click: "@" and "." are required, and a
                            ' comma, <, |, / or ' is refused.
                            If (Not .Mail Like "*@*") Or (Not .Mail Like "*.*") Or _
                            .Mail Like "*<*" Or .Mail Like "*|*" Or .Mail Like "*/*" Or .Mail Like "*'*" Or .Mail Like "*,*" Then
                                k = k + 1
                                arrImportErr(k) = "メールアドレスが不正：" & GetCsvField(intTag(0), arrCsvData(intCsv)) & "," & GetCsvField(intTag(1), arrCsvData(intCsv))
                                blnErr = True
                                Continue For
                            End If
                        End If

                        ' With one number, only Tel1 is looked up; with two, each number is looked
                        ' up in both columns.
                        If .Tel2 = "-1" Then
                            strSQL = "SELECT ID from Cust where (Tel1='" & .Tel1 & "')or(Tel2='" & .Tel1 & "')"
                        Else
                            strSQL = "SELECT ID from Cust where" & _
                                " (Tel1='" & .Tel1 & "')or(Tel2='" & .Tel1 & "')" & _
                                "or(Tel1='" & .Tel2 & "')or(Tel2='" & .Tel2 & "')"
                        End If

                        sqlCom.CommandText = strSQL
                        Try
                            pRS = sqlCom.ExecuteReader
                            If pRS.HasRows Then
                                k += 1
                                arrImportErr(k) = "電話番号の重複：" & GetCsvField(intTag(0), arrCsvData(intCsv)) & "," & GetCsvField(intTag(1), arrCsvData(intCsv))
                                blnErr = True
                                Continue For
                            Else
                            End If
                        Catch ex As Exception
                            DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
                        Finally
                            pRS.Close()
                        End Try

                        'Max ID no取得
                        .ID = GetMaxID() + 1
                        ' GetMaxID is called again for every record, after the previous record's
                        ' RecData, so each saved record gets a fresh ID.
                        CustomerData.RecData()
                    End If
                End If
                ' lok counts the records whose blnErr stayed False.
                If blnErr = False Then
                    lok = lok + 1
                End If
            Next
        End With
        blnImporting = False

        ' Every control is enabled again once the loop ends, whether it finished or was cancelled.
        For Each tCtrl In Me.Controls
            Try
                tCtrl.Enabled = True
            Catch ex As Exception

            End Try
        Next
        Cursor.Current = Cursors.Default

        ' The summary shows the successful count against the total number of records.
        MsgBox(tMax & " 件中 " & lok & " 件のインポートに成功しました。" & vbNewLine & _
               "失敗したデータはデスクトップの importErr.txt を参照して下さい。", MsgBoxStyle.Information, "インポート結果")

        ' The log is written only when some record was rejected. It overwrites importErr.txt on
        ' the desktop with one "n:message" line per error.
        If k > 0 Then
            Dim iFileClose As Short
            ' FreeFile gives an unused file number for the FileOpen and PrintLine calls.
            iFileClose = FreeFile()
            Try
                FileOpen(iFileClose, System.Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) & "\importErr.txt", OpenMode.Output)
                For intCsv = 1 To k
                    PrintLine(iFileClose, intCsv & ":" & arrImportErr(intCsv))
                Next
            Catch ex As Exception
                MsgBox("インポートログファイル書き込みエラー", MsgBoxStyle.Exclamation)
            End Try
            FileClose(iFileClose)
        End If
        ' A cancelled import now closes the form; blnImporting is False, so FormClosing goes on to
        ' the unsaved-changes check.
        If blnImportCancel Then Me.Close()
    End Sub

    Private Sub _optWari_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _optWari_2.Click, _optWari_1.Click
        ' Handles clicks on options 1 and 2 with the same enabling rules as
        ' _optWari_CheckedChanged.
        If Me._optWari_0.Checked Then
            Me._cboCoo_1.Enabled = False
            Me._lblUnit_1.Enabled = False
            Me._cboCoo_2.Enabled = False
            Me._lblUnit_2.Enabled = False
        ElseIf Me._optWari_1.Checked Then
            Me._cboCoo_1.Enabled = True
            Me._lblUnit_1.Enabled = True
            Me._cboCoo_2.Enabled = False
            Me._lblUnit_2.Enabled = False
        Else
            Me._cboCoo_1.Enabled = False
            Me._lblUnit_1.Enabled = False
            Me._cboCoo_2.Enabled = True
            Me._lblUnit_2.Enabled = True
        End If
    End Sub

    Private Sub _cboCoo_1_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _cboCoo_1.Validating
        ' Same rule as the phone boxes: a blank box passes, otherwise digits without a hyphen are
        ' required.
        If _cboCoo_1.Text = "" Then
            e.Cancel = False
        ElseIf Not IsNumeric(_cboCoo_1.Text) Or _cboCoo_1.Text Like "*-*" Then
            e.Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        End If
    End Sub

    Private Sub _cboCoo_2_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles _cboCoo_2.Validating
        ' Same rule as _cboCoo_1: a blank box passes, otherwise digits without a hyphen are
        ' required.
        If _cboCoo_2.Text = "" Then
            e.Cancel = False
        ElseIf Not IsNumeric(_cboCoo_2.Text) Or _cboCoo_2.Text Like "*-*" Then
            e.Cancel = True
            MsgBox("数字以外は入力できません。", MsgBoxStyle.Exclamation, "数字以外が入力されました")
        End If
    End Sub

    Private Sub _optSex_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles _optSex_0.CheckedChanged, _optSex_1.CheckedChanged, _optSex_2.CheckedChanged
        blnChange = True
    End Sub
End Class
