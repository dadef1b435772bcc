' Adds place-name rows for a postal code to an Address table. A three-digit prefix and an optional
' four-digit suffix are checked against the codes already in frmShienSet's address tree. Matching
' rows are then read from a ZipDB catalog into three parallel lists, which MakeZipDB inserts one
' by one. The shared connection pConnect is pointed at ZipDB only for the lookup, and DB_Connect
' is called on every exit path after that switch.
#Region "Imports"

Imports System.Runtime.InteropServices
Imports System.Data.SqlClient
Imports System.Math
#End Region

Friend Class frmShienSetAddress
	Inherits System.Windows.Forms.Form

	#Region "定数・変数宣言"
	''' <summary>
	''' lstZip, lstTown and lstTownKana are filled in step, so one index refers to one zipdata row
	''' across all three.
	''' </summary>
	Dim lstZip As New System.Collections.ArrayList
	Dim lstTown As New System.Collections.ArrayList
	Dim lstTownKana As New System.Collections.ArrayList

	#End Region

	#Region "クリックイベント"

    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click

		Me.Close()

	End Sub

    Private Sub cmdGo_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdGo.Click

		Dim strZip As String
        Dim trvMotoArea As System.Windows.Forms.TreeView
        Dim objNode As Object

        If Len(txtZip.Text) <> 3 Then
            MsgBox("郵便番号：先頭３桁を確認して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        If (Len(txtZip_2.Text) <> 4) And (Len(txtZip_2.Text) <> 0) Then
            MsgBox("郵便番号：４桁を確認して下さい。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        trvMotoArea = frmShienSet.tvwAddress

        ' Only the direct children of the tree's first root are compared, as "123-4567", or "123-"
        ' when the suffix is empty.
        For Each objNode In trvMotoArea.Nodes(0).Nodes
            If objNode.Text = txtZip.Text & "-" & txtZip_2.Text Then
                MsgBox("同一の郵便番号が既に登録されています。", 48, "郵便番号の重複")
                Exit Sub
            End If
        Next

        '郵便番号の登録

        strZip = txtZip.Text & txtZip_2.Text

        '登録関連処理
        Try
            ' Errors are ignored because the connection may already be closed. It must be closed
            ' before its ConnectionString can be replaced.
            pConnect.Close()
        Catch ex As Exception
        End Try

        Dim strAuthID As String

        ' The registry flag chooses between a SQL login and Windows integrated security.
        If GetSetting("Deli_taro", "PROKEY", "SQLNIN", "0") = "1" Then
            '.NETMECのみでT-SQLインストールした場合
            strAuthID = " User Id=sa;" & "Password=" & "YOUR_SQL_PASSWORD" & ";"

        Else
            strAuthID = " Integrated Security=True;"

        End If

        pConnect.ConnectionString = "server=" & pConNameSQL & ";" & _
                                    "Initial Catalog= ZipDB;" & _
                                    "User Instance=false;" & _
                                    strAuthID

        Try
            pConnect.Open()
        Catch ex As Exception
            MsgBox("コンピュータ名：" & pConName & "上の" & pConNameSQL & " に接続できません。ShienSet" & vbCrLf & pConName & "の" & My.Application.Info.Title & "を起動させて下さい。" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
            DB_Connect()
            Exit Sub
        End Try

        ' The code is used as a prefix pattern. For example, "123" with an empty suffix becomes
        ' "123%" and matches every code starting with 123.
        strSQL = "select * from zipdata " & _
                 "WHERE zip LIKE @zip"
        sqlCom.Parameters.Clear()
        sqlCom.Parameters.AddWithValue("@zip", strZip & "%")

        strZip = Nothing

        sqlCom.CommandText = strSQL
        Try

            pRS = sqlCom.ExecuteReader

            ' If nothing matches, nothing is inserted and the form stays open.
            If pRS.HasRows Then
                Do While pRS.Read
                    lstZip.Add(pRS("zip"))
                    lstTown.Add(pRS("town"))
                    lstTownKana.Add(pRS("townkana"))
                Loop
            Else
                MsgBox("該当する郵便番号がございません。", MsgBoxStyle.Exclamation)
                pConnect.Close()
                DB_Connect()
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox("郵便番号マスターが登録されていません。", MsgBoxStyle.Exclamation)
            pConnect.Close()
            DB_Connect()
            Exit Sub

        Finally
            pRS.Close()
            sqlCom.Parameters.Clear()

        End Try
        pConnect.Close()
        DB_Connect()

        ' Every collected row is passed for insertion. MakeZipDB closes the form, and Dispose runs
        ' afterwards.
        MakeZipDB(lstZip.Count)

        Me.Dispose()

	End Sub

	#End Region

	#Region "検証イベント"

	Private Sub txtZip_Validating(ByVal eventSender As System.Object, ByVal eventArgs As System.ComponentModel.CancelEventArgs) Handles txtZip.Validating

		' Starting from the incoming value means numeric input leaves Cancel untouched. Empty
		' input always lets focus leave.
		Dim Cancel As Boolean = eventArgs.Cancel

		If Me.txtZip.Text = "" Then
			Cancel = False
		ElseIf Not IsNumeric(Me.txtZip.Text) Then
			Cancel = True
			MsgBox("数字以外は入力できません。", vbExclamation + vbOKOnly, "数字以外が入力されました")
			Me.txtZip.Text = Nothing
		End If
		eventArgs.Cancel = Cancel

	End Sub

	#End Region

	#Region "関数"

	''' <summary>
	''' Runs after DB_Connect has been called, so the inserts use whatever connection that leaves in
	''' pConnect.
	''' </summary>
	Private Sub MakeZipDB(ByRef inCount As Int16)

		Dim strShiku As String
		Dim strShikuKana As String
        Dim strZip As String
        Dim lngCount As Int32
        Dim intAdded As Int32

        pgbZip.Maximum = inCount
        '** 登録関連処理
        For lngCount = 0 To inCount - 1
            ' Hyphens are removed before truncating, so "123-4567" is stored as "1234567". Town
            ' names are cut to 25 characters and kana to 40.
            strZip = Strings.Left(Replace(lstZip(lngCount), "-", ""), 7)
            strShiku = Strings.Left(lstTown(lngCount), 25)
            strShikuKana = Strings.Left(lstTownKana(lngCount), 40)
            strSQL = "insert into Address (ShikuName,Zip,Shiku) " & _
                     "values(@ShikuName,@Zip,@Shiku)"

            sqlCom.CommandText = strSQL
            sqlCom.Parameters.Clear()
            sqlCom.Parameters.AddWithValue("@ShikuName", strShikuKana)
            sqlCom.Parameters.AddWithValue("@Zip", strZip)
            sqlCom.Parameters.AddWithValue("@Shiku", strShiku)
            ' A failed insert is swallowed and simply not counted, so intAdded can be lower than
            ' inCount.
            Try
                If sqlCom.ExecuteNonQuery = 1 Then
                    intAdded += 1
                End If
            Catch ex As Exception
            End Try
            ' The value goes from 0 to inCount - 1, so the bar stops one step short of Maximum.
            pgbZip.Value = lngCount
        Next
        sqlCom.Parameters.Clear()

        Dim strZipAdded As String
        ' When the suffix was left empty, the message shows "-○○○○" in its place.
        If txtZip_2.Text = Nothing Then
            strZipAdded = txtZip.Text & "-○○○○"
        Else
            strZipAdded = txtZip.Text & "-" & txtZip_2.Text
        End If

        MsgBox("郵便番号 " & strZipAdded & " の地名登録が完了しました。（" & inCount & "件中" & intAdded & "件登録処理）", vbOKOnly + MsgBoxStyle.Information)
        Me.Close()

	End Sub

	#End Region

    Private Sub frmShienSetAddress_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed

    End Sub

    ''' <summary>
    ''' Applies the same numeric-only rule to the four-digit suffix box.
    ''' </summary>
    Private Sub txtZip_2_Validating(ByVal sender As System.Object, ByVal EventArgs As System.ComponentModel.CancelEventArgs) Handles txtZip_2.Validating
        Dim Cancel As Boolean = EventArgs.Cancel
        If Me.txtZip_2.Text = "" Then
            Cancel = False
        ElseIf Not IsNumeric(Me.txtZip_2.Text) Then
            Cancel = True
            MsgBox("数字以外は入力できません。", vbExclamation + vbOKOnly, "数字以外が入力されました")
            Me.txtZip_2.Text = Nothing
        End If
        EventArgs.Cancel = Cancel
    End Sub
End Class
