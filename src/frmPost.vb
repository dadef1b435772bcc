' Postal-code lookup dialog that searches the zipdata table in ZipDB, either by town text or by
' the start of a postal code. The mode comes from intP_A, which frmPostPA sets before opening the
' dialog: 1 looks up an address from a code, 0 looks up a code from an address. Both loading the
' form and the re-search button run PostSerch, which reconnects the shared pConnect and fills
' lstPostView with "NNN-NNNN town" lines. OK or a double-click runs Dataput, which splits the
' chosen line back into cntAddress and cntPostNo and then closes the form.
Option Strict Off
Option Explicit On
Friend Class frmPost
	Inherits System.Windows.Forms.Form
	'**********************************************************************************
	'* 　郵便番号辞書
	'* '04/03/15 変更　
	'**********************************************************************************
	
	
	Private Sub PostSerch()
        ' intCNT counts listed rows, and the list stops once it passes 100.
        Dim intCNT As Short
        Dim strPas As String

        Try
            ' The shared connection is closed first so it can take the new connection string; any
            ' error from closing is ignored.
            pConnect.Close()
        Catch ex As Exception
        End Try

        ' A stored value of "1" selects a SQL Server login; any other value, including the default
        ' "0", uses Windows integrated security.
        If (GetSetting("Deli_taro", "PROKEY", "SQLNIN", "0") = "1") Then
            strPas = " User Id=sa;Password=<password>;"
        Else
            strPas = " Integrated Security=True;"
        End If
        pConnect.ConnectionString = "server=" & pConNameSQL & _
           ";Initial Catalog= ZipDB;User Instance=false;" & strPas

        Try
            pConnect.Open()
        Catch ex As Exception
            MsgBox("コンピュータ名：" & pConName & "上の" & _
              pConNameSQL & " に接続できません。PostSerch" & vbCrLf & _
              pConName & "の" & My.Application.Info.Title & "を起動させて下さい。" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation)
            ' If the connection fails, no query runs and the list stays empty.
            Exit Sub
        End Try


        ' Mode 0 matches the text anywhere in town, while the other mode matches codes that begin
        ' with the digits, so "100" finds every code starting 100; doubling quotes keeps the input
        ' inside the SQL literal.
        If intP_A = 0 Then
            txtKey.Text = NullCutter(cntAddress.Text)
            strSQL = "select * from zipdata WHERE town LIKE '%" & Replace(txtKey.Text, "'", "''") & "%' ORDER BY zip"
        Else
            txtKey.Text = NullCutter(Replace(cntPostNo.Text, "-", ""))
            strSQL = "select * from zipdata WHERE zip LIKE '" & Replace(txtKey.Text, "'", "''") & "%' ORDER BY zip"
        End If

        intCNT = 0
        sqlCom.CommandText = strSQL

        Try
            pRS = sqlCom.ExecuteReader()
            If pRS.HasRows() Then
                While pRS.Read
                    ' Taking the left 3 and right 4 characters of a seven-digit zip gives
                    ' "100-0001" from 1000001, and Dataput depends on this fixed layout.
                    lstPostView.Items.Add(Microsoft.VisualBasic.Left(pRS("zip"), 3) & "-" & Microsoft.VisualBasic.Right(pRS("zip"), 4) & " " & pRS("town"))
                    intCNT = intCNT + 1
                    ' The check comes after the add, so the 101st row is still listed before the
                    ' loop stops.
                    If intCNT > 100 Then
                        MsgBox("検索結果が100件を超えたのですべて表示できませんでした。", 64, "検索数超過")
                        Exit While
                    End If
                End While
                ' The first line is preselected so OK works without the user picking an entry.
                lstPostView.SetSelected(0, True)
            Else
                MsgBox("該当する郵便番号・住所がございません。" & vbCrLf & "郵便番号を検索する時は、都道府県名・番地を省いて下さい。", MsgBoxStyle.Exclamation, "検索エラー")
            End If

        Catch ex As Exception

            ' Any failure while querying or reading shows this single message.
            MsgBox("郵便番号マスターが登録されていません。", MsgBoxStyle.Exclamation)

        Finally
            pRS.Close()
        End Try

    End Sub

    Private Sub Dataput()

        Dim strPno As String
        ' With no entry found there is nothing to hand back, and the caller's boxes are kept.
        If lstPostView.SelectedItem Is Nothing Then Exit Sub
        ' For "100-0001 town", characters 1-3 and 5-8 give "1000001", and everything from
        ' character 10 onward is the town.
        strPno = Microsoft.VisualBasic.Left(lstPostView.SelectedItem, 3) & Mid$(lstPostView.SelectedItem, 5, 4)
        cntAddress.Text = Mid$(lstPostView.SelectedItem, 10)
        cntPostNo.Text = strPno
        ' Closing raises FormClosed, which reconnects and disposes the form.
        Close()

    End Sub
	
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        Call Close()
    End Sub
	
	
	
    Private Sub cmdOK_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdOK.Click
        'データー取得　

        Call Dataput()

    End Sub
	
	
    Private Sub cmdRe_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdRe.Click
        lstPostView.Items.Clear()
        ' The edited key is written back to the caller's box for the current mode, because
        ' PostSerch reads its search text from there rather than from txtKey.
        If intP_A = 0 Then
            cntAddress.Text = txtKey.Text
        Else
            cntPostNo.Text = txtKey.Text
        End If
        Call PostSerch()

    End Sub
	
	
    Private Sub frmPost_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        ' The search starts as soon as the dialog opens, using the caller's current text.
        Call PostSerch()
    End Sub
	
	
    Private Sub lstPostView_DoubleClick(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles lstPostView.DoubleClick
        'データを渡す
        Call Dataput()
    End Sub

    ''' <summary>
    ''' PostSerch leaves pConnect on ZipDB, so DB_Connect runs on close.
    ''' Mono leaves the calling window disabled when a dialog disposes itself inside ShowDialog, so
    ''' the dialog is closed first and disposed here; the next opening starts empty.
    ''' </summary>
    Private Sub frmPost_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        DB_Connect()
        Me.Dispose()
    End Sub
End Class
