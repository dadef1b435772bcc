' Shows one customer record on the form and saves it back. On load, the form fills its controls
' from CustomerData through RecToDisp, draws a six-month rank chart and sets up the picture area.
' The OK buttons stay disabled until later edits enable them. The click handler rejects missing or
' duplicate phone numbers, writes the record through DispToRec and saves a changed picture to
' disk. blnPicChange, blnPicDraw, CurrentID and the shared sqlCom/pRS objects link these steps.
Option Strict Off
Option Explicit On

Imports System.IO
Imports System.Security.Cryptography
Imports ICSharpCode.SharpZipLib.Zip
Imports Deli.IMEComp

Partial Friend Class frmCust
	Inherits System.Windows.Forms.Form

#Region "Windows フォーム デザイナで生成されたコード "
    Public WithEvents Frame2 As System.Windows.Forms.Panel
    Public WithEvents _optSex_2 As System.Windows.Forms.RadioButton
    Public WithEvents _optSex_1 As System.Windows.Forms.RadioButton
    Public WithEvents _optSex_0 As System.Windows.Forms.RadioButton
    Public WithEvents txtAttr As System.Windows.Forms.TextBox
    Public WithEvents lblAttr As System.Windows.Forms.Label
#End Region

    Private WithEvents clsTextBox1Furi As IMEComp.Furigana

    Private Sub frmCust_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The furigana helper is attached to txtName and kept in a WithEvents field, so its events
        ' can be handled for as long as the form is open.
        clsTextBox1Furi = New Furigana(CType(txtName, System.Windows.Forms.Control))

        sstMain.SelectedIndex() = 0 '「詳細情報」を表示

        Dim hp As New HelpProvider
        hp.HelpNamespace = modCommon.HELP_FILE_NAME

        ' Pressing help on this form opens the fixed topic page inside modCommon.HELP_FILE_NAME.
        hp.SetHelpNavigator(Me, HelpNavigator.Topic)
        hp.SetShowHelp(Me, True)
        hp.SetHelpKeyword(Me, "330_20_khs.htm")

        '(2009.10.20)_cmdOK の配列設定を追加
        '  ※ _cmd_Teg の値を設定しなくてよくなりました
        _cmdOk.Add(_cmdOk_0)
        ' Buttons are registered in order, so _cmdOk(0) is _cmdOk_0 and _cmdOk(1) is _cmdOk_1. The
        ' disabling code later in this method and in the click handler relies on that order.
        _cmdOk.Add(_cmdOk_1)

        ' Both picture flags and the image are cleared before the record is shown. A picture
        ' therefore counts as changed only after this point.
        blnPicChange = False
        blnPicDraw = False
        picDraw.Image = Nothing

        Dim i As Short = 0
        With cboDouki
            .Items.Clear()

            ' UBound makes the loop include the last element of modCommon.Douki. Item positions
            ' match array indexes, which RecToDisp needs when it sets SelectedIndex from
            ' cls.Douki.
            For i = 0 To UBound(modCommon.Douki) Step 1
                .Items.Add(modCommon.Douki(i))
            Next i
        End With

        ' Fixed list of amount discounts. It starts at "0" so nothing is preselected. RecToDisp
        ' may later overwrite Text with the stored value.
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
        ' Fixed list of percentage discounts, starting at "0". RecToDisp writes a stored percent
        ' value into Text.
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


        ' The record is loaded into the controls first, so the button disabling below undoes any
        ' enabling caused by control change events while fields were being filled.
        RecToDisp(CurrentID)

        _cmdOk(0).Enabled = False
        _cmdOk(1).Enabled = False

        '履歴dgv初期化
        init_dgv(dgvSales)
        init_dgv(dgvDM)

        '商品一覧
        With lsvGoods.Columns
            .Clear()
            .Add("注文メニュー", 206, HorizontalAlignment.Left)
            .Add("数量", 46, HorizontalAlignment.Center)
            .Add("単価", 60, HorizontalAlignment.Right)
        End With
        lsvGoods.View = View.Details

        '年齢
        lblAge.Text = GetAge(dtpBirth.Value) & "歳"

        'グラフ用データの取得
        Dim group(6) As Short   '月の値を保持
        ' Slot 0 of each array is unused; only indexes 1 to 6 are charted.
        Dim y(6) As Short
        Dim months(6) As String
        For i = 6 To 1 Step -1
            ' Ranks are flipped so rank 1 plots at 6 (the axis top) and rank 6 plots at 1. For
            ' loop value i, y(i) takes Rank(7-i), so x=1 shows Rank(6) and x=6 shows Rank(1).
            y(i) = 7 - CustomerData.Rank(7 - i)
            group(i) = i
            ' The month label wraps across the year boundary. Example for March: i=6 gives 3-6=-3,
            ' which is ≤0, so months(1)="9月". i=1 gives 2, so months(6)="2月".
            If CInt((DateAndTime.Month(DateTime.Parse(DateAndTime.Now))) - i) <= 0 Then
                months(7 - i) = CInt(Month(DateTime.Parse(DateAndTime.Now))) - i + 12 & "月"
            Else
                months(7 - i) = CInt(Month(DateTime.Parse(DateAndTime.Now))) - i & "月"
            End If
        Next i
        
        'シリーズを作成して、データを追加
        Dim sr As System.Windows.Forms.DataVisualization.Charting.Series = New System.Windows.Forms.DataVisualization.Charting.Series
        For i = 1 To 6 Step 1
            sr.Points.AddXY(group(i), y(i))
        Next i


        ' Any failure while building the chart is swallowed, so the rest of Load still runs
        ' without a chart.
        Try
            With Chart1
                .Series.Clear()
                Chart1.Series.Add(sr)

                .Series(0).ChartType = DataVisualization.Charting.SeriesChartType.Line
                .Series(0).Color = Color.Red
                .Series(0).BorderWidth = 3

                .ChartAreas(0).AxisY.MajorGrid.LineDashStyle = DataVisualization.Charting.ChartDashStyle.Dot
                .ChartAreas(0).AxisX.MajorGrid.Enabled = False
                .ChartAreas(0).AxisY.LabelStyle.Enabled = False
                .ChartAreas(0).AxisY.MajorGrid.Interval = 1
                ' The Y range 0 to 6 matches the flipped rank values 1 to 6. The X range starts at
                ' 0.5 so the first point at x=1 is not drawn on the axis edge.
                .ChartAreas(0).AxisY.Maximum = 6
                .ChartAreas(0).AxisY.Minimum = 0
                .ChartAreas(0).AxisX.Maximum = 6
                .ChartAreas(0).AxisX.Minimum = 0.5
                .Legends.Clear()

                '' X軸に任意の目盛を設定する
                .ChartAreas(0).AxisX.Title = "過去6ヶ月のランク推移"
                .ChartAreas(0).AxisX.LabelAutoFitMaxFontSize = 8

                For i = 1 To 6 Step 1
                    ' Each label spans i-1 to i+1, which centers it on point i. months(1) sits
                    ' under x=1, matching the oldest rank.
                    .ChartAreas(0).AxisX.CustomLabels.Add(i + 1, i - 1, months(i))
                Next i

            End With
        Catch ex As Exception

        End Try

        '画像描画領域設定
        picDraw.SizeMode = PictureBoxSizeMode.AutoSize
        ' With AutoSize, the PictureBox grows to the image size. The two scroll bars then pan over
        ' it in steps of 200.
        picDraw.Top = 2
        picDraw.Left = 2

        hsbMain.SmallChange = 200
        vsbMain.SmallChange = 200

        Call Pic_Refresh()


        'ポイント操作(ポイント使用フラグで月別or直損)
        If ShopData.S_P_Use <> "1" Then
            'ポイント使用なし（月別加算）
            lblPoi.Enabled = False
            ' The point frame can be used only when the shop flag S_P_Use is exactly "1". Any
            ' other value, including empty, disables it.
            fraPoi.Enabled = False
        Else
            'ポイント使用あり（直営加算）
            lblPoi.Enabled = True
            fraPoi.Enabled = True
        End If

    End Sub

    '新規登録「OK」
    '更新「OK」
    Private Sub _cmdOk_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles _cmdOk_0.Click, _cmdOk_1.Click
        ' The button's Tag chooses the behaviour. Index 0 closes the form after saving, and any
        ' other value keeps it open.
        Dim Index As Short = CShort(CType(eventSender, System.Windows.Forms.Button).Tag)

        '必須入力　対応20060107
        '入力チェック
        If txtTel.Text = vbNullString Then
            MsgBox("電話番号を入力して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        If txtNameKana.Text = vbNullString Then
            MsgBox("ﾌﾘｶﾞﾅを入力して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        ' A record whose stored Tel1 is "000" must keep that number. The text is put back and
        ' selected so the user sees the change before the message appears.
        If CustomerData.Tel1 = "000" And txtTel.Text <> "000" Then
            txtTel.Text = "000"
            txtTel.Focus()
            txtTel.SelectionStart = 0
            txtTel.SelectionLength = 3
            MsgBox("お持ち帰りの電話番号は変更できません。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        '排他チェック
        Dim strTmp As String = Nothing
        Dim strSQL As String
        Dim blnReserve As Boolean = False

        '電話番号１
        strSQL = "SELECT ID from Cust where ((Tel1=@Tel)or(Tel2=@Tel))and(ID != " & CurrentID & ")"
        sqlCom.CommandText = strSQL
        sqlCom.Parameters.Clear()
        sqlCom.Parameters.AddWithValue("@Tel", txtTel.Text)
        Try
            pRS = sqlCom.ExecuteReader

            If pRS.HasRows Then
                blnReserve = True
                strTmp = "（電話番号）"

                txtTel.Focus()
                txtTel.SelectionStart = 0
                ' Selecting 14 characters highlights the whole number, up to that length, for
                ' correction.
                txtTel.SelectionLength = 14
            Else
                ' 存在しない場合は次へ
            End If
        Catch ex As Exception
            Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
        Finally
            sqlCom.Parameters.Clear()
            pRS.Close()
        End Try


        '電話番号２
        If txtTel2.Text <> vbNullString Then
            ' Tel2 is checked only when filled in. If both numbers clash, strTmp keeps the second
            ' label and focus ends on txtTel2.
            strSQL = "SELECT ID from Cust where ((Tel1=@Tel)or(Tel2=@Tel))and(ID != " & CurrentID & ")"
            sqlCom.CommandText = strSQL
            sqlCom.Parameters.Clear()
            sqlCom.Parameters.AddWithValue("@Tel", txtTel2.Text)
            Try
                pRS = sqlCom.ExecuteReader
                If pRS.HasRows Then
                    blnReserve = True
                    strTmp = "（電話番号2）"

                    txtTel2.Focus()
                    txtTel2.SelectionStart = 0
                    txtTel2.SelectionLength = 14
                Else
                    ' 存在しない場合は次へ
                End If
            Catch ex As Exception
                Call DB_Error(ex.Message & New System.Diagnostics.StackFrame(1).GetMethod.Name)
            Finally
                sqlCom.Parameters.Clear()
                pRS.Close()
            End Try
        End If

        ' Nothing is saved unless both checks pass. A database error only calls DB_Error, so
        ' blnReserve stays False and saving continues.
        If blnReserve = True Then
            MsgBox("電話番号が重複しているため、新規登録できません。" & vbCrLf & strTmp, MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        'DB更新
        Call DispToRec()

        ' After saving, both buttons are disabled again until the next edit.
        _cmdOk(0).Enabled = False
        _cmdOk(1).Enabled = False

        '//画像保存////////////////////////////////////////////////////
        If blnPicChange = True Then

            Dim strPath As String
            ' The picture folder comes from a stored setting, with a default below pstrDataPath,
            ' and must already exist.
            strPath = GetSetting("Deli_taro", "SET", "PICPATH", pstrDataPath & "\data\pic")

            If Not System.IO.Directory.Exists(strPath) Then
                MsgBox("指定した画像保存フォルダが存在しないので、画像を保存できませんでした。", MsgBoxStyle.Exclamation)
            Else
                '既存ファイルを削除
                Try
                    ' The file name is the ID padded to eight digits, so ID 42 gives 00000042.bmp.
                    ' The old file is removed first, and a failed delete is ignored.
                    System.IO.File.Delete(strPath & "\" & Format(CurrentID, "00000000") & ".bmp")
                Catch ex As Exception
                End Try

                '保存
                Try
                    ' When the image has been cleared, the old file has already been deleted and
                    ' nothing new is written, which removes the customer picture.
                    If Not picDraw.Image Is Nothing Then picDraw.Image.Save(strPath & "\" & Format(CurrentID, "00000000") & ".bmp")
                Catch ex As Exception
                    MsgBox("画像の保存に失敗しました。フォルダへのパスを確認して下さい。", MsgBoxStyle.Exclamation)
                End Try
            End If
        End If
        ' The flag is reset even if the folder was missing or saving failed, so the same picture
        ' is not saved again on the next OK.
        blnPicChange = False
        '//////////////////////////////////////////////////////////////

        If Index = 0 Then
            Me.Close()
        End If
    End Sub

    Private Sub RecToDisp(ByVal pintID As Integer)

        Dim cls As clsCust

        ' When the record cannot be loaded, both OK buttons are disabled before the form closes,
        ' so no empty record can be saved.
        If CustomerData.GetData(pintID) = False Then
            Call MsgBox("該当する顧客データが存在しません。削除された可能性があります。", MsgBoxStyle.Exclamation)

            _cmdOk_0.Enabled = False
            _cmdOk_1.Enabled = False
            Close()
        Else
            cls = CustomerData
            '// 顧客一覧のデータをテキストボックスに表示
            lblID.Text = Format(cls.ID, "00000")
            txtName.Text = cls.Name
            txtNameKana.Text = cls.NameKana
            txtTel.Text = cls.Tel1
            ' A Tel2 value of "-1" means the record has no second number, so the box is left
            ' empty.
            If cls.Tel2 = "-1" Then
                txtTel2.Text = vbNullString
            Else
                txtTel2.Text = cls.Tel2
            End If
            txtZip.Text = cls.Zip
            txtShiku.Text = cls.ShiKu
            txtBanchi.Text = cls.Banchi
            txtBuilding.Text = cls.Building

            '//////////////////////////////////////////////////////////////////////////////////////////////////////////
            '//生年月日// 2003.04.18　変更 4/23  未設定の場合は.checkedをFalseにする
            '//          .valueにNullStringを入れていたのが原因でDBの"1753/1/1"がエラーになる
            '//////////////////////////////////////////////////////////////////////////////////////////////////////////
            If cls.Birth < DateTime.Parse("1910/1/1") Then
                ' Birth dates before 1910 are treated as unset. The picker shows today unchecked
                ' and the age label is hidden.
                dtpBirth.Value = DateTime.Parse(DateAndTime.Now)
                dtpBirth.Checked = False '生年月日未設定
                lblAge.Visible = False   '年齢を消して誤解を防ぐ
            Else
                dtpBirth.Value = cls.Birth
                dtpBirth.Checked = True   '生年月日設定済
                lblAge.Visible = True   '年齢くっきり表示
            End If

            '//////////////////////////////////////////////////////////////////////////////////////////////////////////
            '//男女比率// 2003.04.25 改修：新規登録時に3レコード目のデフォルトが選択されていないのが原因
            '//////////////////////////////////////////////////////////////////////////////////////////////////////////
            If cls.Sex = 1 Then '男性
                _optSex_1.Checked = True
            ElseIf cls.Sex = 2 Then  '女性
                _optSex_2.Checked = True
            Else
                ' Any Sex value other than 1 or 2 selects the "not set" option.
                _optSex_0.Checked = True   'デフォルトは未設定
            End If

            txtMail.Text = cls.Mail
            ' cls.Douki is used directly as a list position, so it must fall within the items
            ' loaded from modCommon.Douki.
            cboDouki.SelectedIndex = cls.Douki
            If cls.DM = 1 Then
                _optDM_1.Checked = True
            Else
                _optDM_0.Checked = True
            End If
            txtEtc.Text = cls.Etc
            If cls.Kake = 1 Then
                _optKake_1.Checked = True
            Else
                _optKake_0.Checked = True
            End If

            If cls.PoiOut = 1 Then
                _optPoi_1.Checked = True
            Else
                _optPoi_0.Checked = True
            End If
            '//////////////////////////////////////////////////////////////////////////////////////////////////////////
            '//ポイント// 2003.04.23  ポイントの設定を介して発生していたクラッシュを防ぐ処理
            '//////////////////////////////////////////////////////////////////////////////////////////////////////
            If cls.Poi >= 0 Then
                ' Point_Check runs before txtPoint is filled, and only for non-negative point
                ' balances.
                Call Point_Check()
            End If
            txtPoint.Text = cls.Poi
            lblKinyu.Text = Format(cls.Kinyu, "yyyy/MM/dd HH:mm ")
            lblCount.Text = cls.Num

            '//////////////////////////////////////////////////////////////////////////////////////////////////////////
            '//最初、最後に利用した日 2003.04.15 変更
            '//////////////////////////////////////////////////////////////////////////////////////////////////////////
            If CInt(Format(cls.FirstDay, "yyyy")) < 1950 Then
                lblFirstDay.Text = "------------"
            Else
                lblFirstDay.Text = Format(cls.FirstDay, "yyyy/MM/dd")
            End If
            If CInt(Format(cls.LastDay, "yyyy")) < 1950 Then
                lblLastDay.Text = "------------"
            Else
                lblLastDay.Text = Format(cls.LastDay, "yyyy/MM/dd")
            End If

            ' TokuWari holds the discount. Empty means none. If it ends in "%", the first and last
            ' characters are dropped, so a value such as "x10%" shows "10". Otherwise everything
            ' after the first character, such as "500" from "x500", goes into the amount box.
            If cls.TokuWari = vbNullString Then
                _optWari_0.Checked = True
            ElseIf Strings.Right(cls.TokuWari, 1) = "%" Then  '%の場合
                _optWari_2.Checked = True
                _cboCoo_2.Text = Mid(cls.TokuWari, 2, Len(cls.TokuWari) - 2)
            Else
                _optWari_1.Checked = True
                _cboCoo_1.Text = Mid(cls.TokuWari, 2)
            End If

            txtAttr.Text = cls.Attr

            cls = Nothing
            ' The title uses the displayed kana name, so it reflects what was just loaded.
            Me.Text = "顧客情報 - [ " & txtNameKana.Text & " 様]"
        End If
    End Sub

End Class
