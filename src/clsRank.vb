''' <summary>
''' Holds the single Rank row: whether ranking is used (YN), which criteria are on (Num_Use,
''' Money_Use) and the minimum visit counts and amounts for ranks S to D. The constructor loads
''' the row, as clsSales does.
''' </summary>
Public Class clsRank
    Public YN As Short
    Public Num_Use As Short
    Public Money_Use As Short
    Public NumS As Short
    Public NumA As Short
    Public NumB As Short
    Public NumC As Short
    Public NumD As Short
    Public MoneyS As Decimal
    Public MoneyA As Decimal
    Public MoneyB As Decimal
    Public MoneyC As Decimal
    Public MoneyD As Decimal

    Public Sub New()
        ' The result of GetData is ignored here, so with no row or a read error the fields keep
        ' whatever GetData set before failing, or 0 for those it never reached.
        GetData()
    End Sub

    '--------------------------------------------------------------------------------
    ' プロシージャ名:GetData
    ' 機能：	データ取得
    '--------------------------------------------------------------------------------
    Public Function GetData() As Boolean
        Dim flage As Boolean = False
        ' sqlCom2 and pRS2 are shared command and reader objects, not owned by this class.
        sqlCom2.CommandText = "select * from Rank"
        Try
            pRS2 = sqlCom2.ExecuteReader
            ' Only the first row is read, and any further rows are ignored.
            If pRS2.Read Then
                With Me
                    ' YN has no null check, so a null here ends the read through the Catch with
                    ' flage still False.
                    .YN = pRS2("YN")
                    ' A null column becomes 0, and the value read is converted to the field type
                    ' when assigned.
                    .Num_Use = IIf(IsDBNull(pRS2("Num_Use")), 0, pRS2("Num_Use"))
                    .Money_Use = IIf(IsDBNull(pRS2("Money_Use")), 0, pRS2("Money_Use"))
                    .NumS = IIf(IsDBNull(pRS2("NumS")), 0, pRS2("NumS"))
                    .NumA = IIf(IsDBNull(pRS2("NumA")), 0, pRS2("NumA"))
                    .NumB = IIf(IsDBNull(pRS2("NumB")), 0, pRS2("NumB"))
                    .NumC = IIf(IsDBNull(pRS2("NumC")), 0, pRS2("NumC"))
                    .NumD = IIf(IsDBNull(pRS2("NumD")), 0, pRS2("NumD"))
                    .MoneyS = IIf(IsDBNull(pRS2("MoneyS")), 0, pRS2("MoneyS"))
                    .MoneyA = IIf(IsDBNull(pRS2("MoneyA")), 0, pRS2("MoneyA"))
                    .MoneyB = IIf(IsDBNull(pRS2("MoneyB")), 0, pRS2("MoneyB"))
                    .MoneyC = IIf(IsDBNull(pRS2("MoneyC")), 0, pRS2("MoneyC"))
                    .MoneyD = IIf(IsDBNull(pRS2("MoneyD")), 0, pRS2("MoneyD"))
                End With
                flage = True
            End If
        Catch ex As Exception
            ' StackFrame(1) names the method that called GetData, such as the constructor, not
            ' GetData itself.
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            ' Closed on every path, so the next query on sqlCom2 can open a new reader.
            If Not pRS2 Is Nothing Then pRS2.Close()
        End Try
        Return flage
    End Function

    '--------------------------------------------------------------------------------
    ' プロシージャ名:UpdateData
    ' 機能：	データ更新（行が無ければ追加）
    '--------------------------------------------------------------------------------
    Public Function UpdateData() As Boolean
        ' Stays 0 when an exception is caught, so the method then returns False.
        Dim ret As Integer
        Dim strSQL As String = "update Rank set YN = @YN, Num_Use = @Num_Use, Money_Use = @Money_Use," & _
            " NumS = @NumS, NumA = @NumA, NumB = @NumB, NumC = @NumC, NumD = @NumD," & _
            " MoneyS = @MoneyS, MoneyA = @MoneyA, MoneyB = @MoneyB, MoneyC = @MoneyC, MoneyD = @MoneyD"
        Try
            ' An empty table gets an insert. Otherwise the update, which has no where clause,
            ' writes to every row.
            sqlCom.CommandText = "select count(*) from Rank"
            If sqlCom.ExecuteScalar() = 0 Then
                strSQL = "insert into Rank (YN,Num_Use,Money_Use,NumS,NumA,NumB,NumC,NumD,MoneyS,MoneyA,MoneyB,MoneyC,MoneyD)" & _
                    " values(@YN,@Num_Use,@Money_Use,@NumS,@NumA,@NumB,@NumC,@NumD,@MoneyS,@MoneyA,@MoneyB,@MoneyC,@MoneyD)"
            End If
            sqlCom.CommandText = strSQL
            ' Parameters left on the shared sqlCom by earlier commands are removed first.
            sqlCom.Parameters.Clear()
            With sqlCom.Parameters
                .AddWithValue("@YN", YN)
                .AddWithValue("@Num_Use", Num_Use)
                .AddWithValue("@Money_Use", Money_Use)
                .AddWithValue("@NumS", NumS)
                .AddWithValue("@NumA", NumA)
                .AddWithValue("@NumB", NumB)
                .AddWithValue("@NumC", NumC)
                .AddWithValue("@NumD", NumD)
                .AddWithValue("@MoneyS", MoneyS)
                .AddWithValue("@MoneyA", MoneyA)
                .AddWithValue("@MoneyB", MoneyB)
                .AddWithValue("@MoneyC", MoneyC)
                .AddWithValue("@MoneyD", MoneyD)
            End With
            ret = sqlCom.ExecuteNonQuery()
        Catch e As Exception
            Call DB_Error(e.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
        Finally
            ' Cleared again so later commands on sqlCom start without these thirteen parameters.
            sqlCom.Parameters.Clear()
        End Try
        ' True only when exactly one row was affected: with two rows in Rank, both are updated and
        ' the result is False.
        Return ret = 1
    End Function
End Class
