''' <summary>
''' Holds the shop's settings, such as name, address, phone numbers, tax, point rules, business time
''' and Tno, as one record in the single-row Shop table. The constructor copies a business time from
''' StockTime into new Eitime and TaxView columns of Shop and then loads the first Shop row into the
''' public fields, using defaults when a value is null. RecShopData makes sure the table holds
''' exactly one row and writes every field back to it with a single update statement. Both methods
''' work through the shared command object and reader.
''' </summary>
Public Class clsShop
	Public Name As String
	Public Zip As String
	Public Address As String
    Public Tel(2) As String
    Public Tax As String
	Public Renraku As String
	Public Info As String
    Public Mail As String
    Public S_P_Use As String
    Public S_per_En As String
    Public S_Point As String
    Public S_Point_Back As String
    Public S_En_back As String
	Public S_Kigen As String
	Public TaxView As Short

    Public EiTime As String

    Public Tno As String

	Public Sub New()
        '営業時間取込
        Dim strTime As String = Nothing
        Dim strSQL As String
        strSQL = "select EiTime from StockTime"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read
                    strTime = pRS(0)
                Loop
            End If
            pRS.Close()
        Catch ex As Exception
        End Try
        ' In VB, comparing a string with Nothing also treats an empty string as Nothing, so the
        ' schema changes run only when a non-empty time was found.
        If strTime <> Nothing Then
            strSQL = "alter table Shop ADD Eitime char(4) default '" & SqlText(strTime) & "'"
            sqlCom.CommandText = strSQL
            Try
                ' Errors are ignored here, so the alter fails without effect when the column
                ' already exists.
                sqlCom.ExecuteNonQuery()
            Catch ex As Exception
            Finally
                pRS.Close()
            End Try
            strSQL = "alter table Shop ADD  TaxView smallint default 0"
            sqlCom.CommandText = strSQL
            Try
                sqlCom.ExecuteNonQuery()
            Catch ex As Exception
            Finally
                pRS.Close()
            End Try
        End If
        strSQL = "select * from Shop"
        sqlCom.CommandText = strSQL
		Try
			pRS = sqlCom.ExecuteReader
            If pRS.HasRows = True Then
                ' Only the first row is loaded, even if the table holds more.
                pRS.Read()
                Name = IIf(IsDBNull(pRS("Name")), Nothing, pRS("Name"))
                Zip = IIf(IsDBNull(pRS("Zip")), Nothing, pRS("Zip"))
                Address = IIf(IsDBNull(pRS("Address")), Nothing, pRS("Address"))
                Tel(0) = IIf(IsDBNull(pRS("Tel1")), Nothing, pRS("Tel1"))
                Tel(1) = IIf(IsDBNull(pRS("Tel2")), Nothing, pRS("Tel2"))
                Tel(2) = IIf(IsDBNull(pRS("Tel3")), Nothing, pRS("Tel3"))
                ' Numeric settings default to "0" and text fields default to Nothing, so later
                ' numeric use of the numeric fields has a value to work with.
                Tax = IIf(IsDBNull(pRS("Tax")), "0", pRS("Tax"))
                Renraku = IIf(IsDBNull(pRS("Renraku")), Nothing, pRS("Renraku"))
                Info = IIf(IsDBNull(pRS("Info")), Nothing, pRS("Info"))
                Mail = IIf(IsDBNull(pRS("Mail")), Nothing, pRS("Mail"))
                S_P_Use = IIf(IsDBNull(pRS("S_P_Use")), "0", pRS("S_P_Use"))
                S_per_En = IIf(IsDBNull(pRS("S_per_En")), "0", pRS("S_per_En"))
                S_Point = IIf(IsDBNull(pRS("S_Point")), "0", pRS("S_Point"))
                S_Point_Back = IIf(IsDBNull(pRS("S_Point_Back")), "0", pRS("S_Point_Back"))
                S_En_back = IIf(IsDBNull(pRS("S_En_back")), "0", pRS("S_En_back"))
                S_Kigen = IIf(IsDBNull(pRS("S_Kigen")), "0", pRS("S_Kigen"))
                TaxView = IIf(IsDBNull(pRS("TaxView")), 0, pRS("TaxView"))
                EiTime = IIf(IsDBNull(pRS("EiTime")), "0000", pRS("EiTime"))
                ' An empty stored EiTime is also replaced with "0000", because the string
                ' comparison with Nothing matches "" as well.
                If EiTime = Nothing Then EiTime = "0000"
                Tno = IIf(IsDBNull(pRS("Tno")), Nothing, pRS("Tno"))
			Else
                ' When the table has no rows, the user is warned and the same defaults as for
                ' nulls are applied.
                MsgBox("店舗情報が設定されていません。", MsgBoxStyle.Exclamation)
				Name = Nothing
				Zip = Nothing
				Address = Nothing
                Tel(0) = Nothing
                Tel(1) = Nothing
                Tel(2) = Nothing
                Tax = "0"
				Renraku = Nothing
				Info = Nothing
                Mail = Nothing
                S_P_Use = "0"
                S_per_En = "0"
                S_Point = "0"
                S_Point_Back = "0"
                S_En_back = "0"
				S_Kigen = "0"
                TaxView = 0
                EiTime = "0000"
                Tno = Nothing
			End If
		Catch oExcept As Exception
			' StackFrame(1) names the method that called this constructor, which is added to the
			' error message.
			DB_Error(oExcept.Message & New StackFrame(1).GetMethod.Name)
		Finally
			pRS.Close()
		End Try
	End Sub

	''' <summary>
	''' Returns True only when the update changes exactly one row. Failures in counting and
	''' resetting are ignored, and only a failure of the update is reported.
	''' </summary>
	Public Function RecShopData() As Boolean
		RecShopData = False

		Dim cnt As Integer = 0
		strSQL = "select Name from Shop"
		sqlCom.CommandText = strSQL
		Try
			pRS = sqlCom.ExecuteReader
			If pRS.HasRows = True Then
				' Counts rows by reading them one by one.
				Do While pRS.Read
					cnt = cnt + 1
				Loop
			End If
			pRS.Close()
		Catch oExcept As Exception
		End Try
		' The update below has no WHERE clause. Several rows (or none, as a new install has) are
		' replaced by one placeholder row so that it hits exactly one row.
		If cnt <> 1 Then
			Try
				strSQL = "delete from Shop"
				sqlCom.CommandText = strSQL
				sqlCom.ExecuteNonQuery()
                strSQL = "insert into Shop (Name) values('店舗名を入力して下さい')"
                sqlCom.CommandText = strSQL
                sqlCom.ExecuteNonQuery()
			Catch oExcept As Exception
			End Try
		End If

        ' A field that is Nothing concatenates as an empty string, so it is stored as ''. TaxView
        ' is numeric but is written inside quotes like the other values.
        strSQL = "update Shop set " & _
                "Name ='" & SqlText(Name) & "'," & _
                "Zip ='" & SqlText(Zip) & "'," & _
                "Address ='" & SqlText(Address) & "'," & _
                "Tel1 ='" & SqlText(Tel(0)) & "'," & _
                "Tel2 ='" & SqlText(Tel(1)) & "'," & _
                "Tel3 ='" & SqlText(Tel(2)) & "'," & _
                "Tax ='" & SqlText(Tax) & "'," & _
                "Renraku ='" & SqlText(Renraku) & "'," & _
                "Info ='" & SqlText(Info) & "'," & _
                "Mail ='" & SqlText(Mail) & "'," & _
                "S_P_Use ='" & SqlText(S_P_Use) & "'," & _
                "S_per_En ='" & SqlText(S_per_En) & "'," & _
                "S_Point ='" & SqlText(S_Point) & "'," & _
                "S_Point_Back ='" & SqlText(S_Point_Back) & "'," & _
                "S_En_back ='" & SqlText(S_En_back) & "'," & _
                "S_Kigen ='" & SqlText(S_Kigen) & "'," & _
                "TaxView ='" & TaxView & "'," & _
                "EiTime ='" & SqlText(EiTime) & "'," & _
                "Tno ='" & SqlText(Tno) & "'"
		sqlCom.CommandText = strSQL
		Try
			Dim rno As Short = sqlCom.ExecuteNonQuery
			' Succeeds only when exactly one row changed.
			If rno = 1 Then RecShopData = True
		Catch oExcept As Exception
			DB_Error(oExcept.Message & New StackFrame(1).GetMethod.Name)
		End Try
	End Function

    Private Shared Function SqlText(ByVal value As String) As String
        ' Doubles each single quote so the value stays inside its SQL literal, so "O'Hara" becomes
        ' "O''Hara".
        Return Replace(value, "'", "''")
    End Function
End Class
