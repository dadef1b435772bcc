' Shows recent incoming calls from the CTI table, newest first, and finds a customer name for each
' number in the Cust table. Load fills lsvTel with time, number and name columns. cmdGo, or a
' double-click on a row, copies the focused row's number into frmOrder and closes this form. A
' numeric number runs frmOrder's check. Any other value resets frmOrder's fields. Column clicks
' re-sort the list, and losing focus closes the form and re-enables frmOrder.cmdRireki.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Friend Class frmTelIn
	Inherits System.Windows.Forms.Form
'ListView アイテムソーターオブジェクト
    Private listViewItemSorter As ListViewItemComparer
	Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
		Me.Close()
	End Sub
	'着信履歴から注文フォームへ
	Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click
		Dim TelNoA As String = Nothing
        Dim frmOrder As New frmOrder
        frmOrder = My.Forms.frmOrder
        Try
            ' If no row has focus, FocusedItem is Nothing and the exception is swallowed. TelNoA
            ' then stays Nothing and the reset branch below runs.
            TelNoA = lsvTel.FocusedItem.SubItems(1).Text '選択された番号
        Catch ex As Exception
            '問題なし
        End Try
        frmOrder.txtTel.Text = TelNoA
		' Only numeric text is checked. "番号非通知" or an empty value falls through to clear the order
		' form for manual entry.
		If IsNumeric(TelNoA) Then
			Call frmOrder.cmdCheck_Click(frmOrder.cmdCheck, New System.EventArgs())
		Else
            frmOrder.txtTel.Focus()
            frmOrder.txtTel.SelectionStart = 0
            ' Selects up to 20 characters, so typing replaces whatever number was placed in the
            ' box.
            frmOrder.txtTel.SelectionLength = 20
            frmOrder.txtNameKana.Text = "ｳｴ"
            frmOrder.txtZip.Text = Nothing
            frmOrder.txtShiku.Text = Nothing
            frmOrder.txtBanchi.Text = Nothing
            frmOrder.txtBuilding.Text = Nothing
            frmOrder.txtEtc.Text = Nothing
            frmOrder.cboDouki.SelectedIndex = -1
            Call frmOrder.Menu_enabled(False)
            Call frmOrder.Menu_enabled2(False)
            frmOrder.cmdZip.Enabled = False
            frmOrder.lblMsg.Text = Nothing
            frmOrder.cmdNew.Enabled = False
            frmOrder.cmdChange.Enabled = False
            frmOrder.cmdCust.Enabled = False
            frmOrder.lblMsg.BackColor = System.Drawing.ColorTranslator.FromOle(&H8000000F)
        End If
        Me.Close()
	End Sub
	'履歴から移動してきた場合、フォーカスをはずれた＝移動したときは履歴を閉じる
    Private Sub frmTelIn_Deactivate(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Deactivate
        frmOrder.cmdRireki.Enabled = True
		Me.Close()
	End Sub
	'フォームろーど
    Private Sub frmTelIn_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' This handler has no Handles clause, so it is attached here.
        AddHandler Me.lsvTel.ColumnClick, AddressOf lsvTel_ColumnClick

        'ListViewItem の並び替えを行うアイテムソーターオブジェクトを初期化する
        '最初にクリックされたとき降順ソート（大きい順）とする
        Me.listViewItemSorter = New ListViewItemComparer(0, System.Windows.Forms.SortOrder.Descending, ListViewItemComparer.ComparerMode.DateTime)

        ' Every column uses String mode. The dates added at 134 as "yyyy/MM/dd HH:mm" text sort in
        ' time order anyway, e.g. "2019/01/02 09:00" sorts before "2019/01/10 08:00".
        Me.listViewItemSorter.ColumnModes = New ListViewItemComparer.ComparerMode() {ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String, ListViewItemComparer.ComparerMode.String}

        lsvTel.ListViewItemSorter = Me.listViewItemSorter

        Dim PosA As Point = Nothing
        ' Placed at a fixed offset from the MDI parent, e.g. a parent at (100,50) puts this form
        ' at (329,197).
        PosA.X = frmMDI.Location.X + 229
        PosA.Y = frmMDI.Location.Y + 147

        Me.Location = PosA
        ' Rows fill indexes 1 to 31, because TelCnt is incremented before storing. A 32nd call row
        ' throws, DB_Error reports it, and the rows already read are still listed.
        Dim TelNoA(31) As String
        Dim TimeA(31) As Date
        Dim NameA As String = Nothing
        Dim TelCnt As Short = 0
        Dim RecCntB As Integer
        lsvTel.Items.Clear()

        'リストビュ−表示
        Dim msg As String = "select Time,Tel from CTI  ORDER BY Time DESC"
        sqlCom.CommandText = msg
        Try
            ' sqlCom and pRS are shared and reused by the name loop. The Finally block closes the
            ' reader so the next ExecuteReader can run.
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows Then
                Do While pRS.Read()
                    TelCnt = TelCnt + 1
                    TelNoA(TelCnt) = pRS.Item("Tel")
                    TimeA(TelCnt) = pRS.Item("Time")
                Loop
            End If
        Catch ex As Exception
            ' StackFrame(1) adds the caller's method name to the error text.
            Call DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
        Finally
            pRS.Close()
        End Try

        For RecCntB = 1 To TelCnt
            NameA = Nothing
            '着信電話番号のお客様を検索 電話番号があったら
            msg = "select Name,NameKana from Cust WHERE (Tel1 =@Tel)or(Tel2 =@Tel)"
            sqlCom.CommandText = msg
            sqlCom.Parameters.Clear()
            ' A Nothing number is sent as an empty string.
            sqlCom.Parameters.AddWithValue("@Tel", If(TelNoA(RecCntB), ""))
            Try
                pRS = sqlCom.ExecuteReader()
                If pRS.HasRows Then
                    ' If several customers share the number, the last row read sets the name. A
                    ' DBNull or empty Name falls back to NameKana.
                    Do While pRS.Read()
                        If IsDBNull(pRS.Item("Name")) Then
                            NameA = pRS.Item("NameKana")
                        ElseIf pRS.Item("Name") = Nothing Then
                            NameA = pRS.Item("NameKana")
                        Else
                            NameA = pRS.Item("Name")
                        End If
                    Loop

                    '電話番号がないとき
                    If TelNoA(RecCntB) = Nothing Then
                        NameA = Nothing
                    End If
                Else
                    ' When no customer matches, a withheld number shows "-----" and any other
                    ' number shows "新規".
                    If TelNoA(RecCntB) = "番号非通知" Then
                        NameA = "-----"
                    Else
                        NameA = "新規"
                    End If
                End If
            Catch ex As Exception
                Call DB_Error(ex.Message & New StackFrame(1).GetMethod().Name)
            Finally
                pRS.Close()
                sqlCom.Parameters.Clear()
            End Try


            Dim lvItem As ListViewItem
            lvItem = lsvTel.Items.Add(Format(TimeA(RecCntB), "yyyy/MM/dd HH:mm"))
            lvItem.SubItems.Insert(1, New ListViewItem.ListViewSubItem(Nothing, TelNoA(RecCntB)))
            lvItem.SubItems.Insert(2, New ListViewItem.ListViewSubItem(Nothing, NameA))
        Next

        ' cmdGo is enabled only when rows exist. The double-click handler relies on this before
        ' calling cmdGo_Click.
        If lsvTel.Items.Count > 0 Then
            cmdGo.Enabled = True
            lsvTel.Items(0).Selected = True
        Else
            cmdGo.Enabled = False
        End If
    End Sub
    Private Sub lsvTel_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lsvTel.DoubleClick
        If cmdGo.Enabled = True Then
            Call cmdGo_Click(cmdGo, New System.EventArgs())
        End If
    End Sub
    'リストビューをクリックしたときに呼び出される

    Private Sub lsvTel_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs)
        'クリックされた列をColumnプロパティに設定して並び替えることを知らせる
        Me.listViewItemSorter.Column = e.Column
        '並び替えを行う
        Me.lsvTel.Sort()
    End Sub
End Class
