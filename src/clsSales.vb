''' <summary>
''' Holds one order row of the Sales table in public fields and moves it between that table, its
''' Sales_log history table and a Kake table using SQL text built by string concatenation. Five
''' parallel arrays hold the order's line items, and each array is stored as one tab-joined column
''' that GetData and GetData_log split back into slots 1 to 50. RecData inserts the Sales row and
''' UpdateData rewrites it, keyed by Day and Skey. UpdateData_log and DelData first copy the current
''' fields into Sales_log with sFlag 1 or 2, and DelData then deletes the matching Sales and Kake
''' rows. The database methods use commands and readers (sqlCom, sqlCom2, pRS, pRS2) that are not
''' declared in this class, and they report exceptions through DB_Error, returning False rather than
''' throwing.
''' </summary>
Public Class clsSales
    ''' <summary>
    ''' Together with Skey this is the key of every WHERE clause in the class, and it is always
    ''' compared as a quoted string. ResetData sets it to "00000000".
    ''' </summary>
    Public Day As String
    ''' <summary>
    ''' Held as Integer, but New, GetData, GetData_log and DelData take the key as Short, so a value
    ''' above 32767 held here cannot be passed back to them.
    ''' </summary>
    Public Skey As Integer
    Public ID As Long
    Public ComeTime As Date
    Public StaffOrder As String
    ''' <summary>
    ''' Each item array has indices 0 to 50, but every loop here touches only 1 to 50, so slot 0 is
    ''' never read or written. Slot i of Goods, Num, Money, MenuSub and ItemNo is always loaded and
    ''' saved together at the same index.
    ''' </summary>
    Public Goods(50) As String
    Public Num(50) As Integer
    Public Money(50) As Decimal
    Public MenuSub(50) As String
    Public Sitei As String
    ''' <summary>
    ''' WariPo, Wari and WariPar become 0 when their columns are NULL in GetData.
    ''' </summary>
    Public WariPo As Long
    Public Wari As Integer
    Public WariPar As Single
    ''' <summary>
    ''' The time fields are read without a DBNull check. ResetData gives all five the same
    ''' Date.FromOADate(1) value.
    ''' </summary>
    Public YoTime As Date
    Public DeliTime As Date
    Public StaffDemae As String
    Public DeliEndTime As Date
    Public OkeTime As Date
    Public StaffOke As String
    Public Status As Integer
    Public Tel As String
    ''' <summary>
    ''' Kept as 1 or 0. The read compares the column to True, and the writes send the number
    ''' unquoted in RecData and quoted in the UPDATE statements.
    ''' </summary>
    Public Kake As Integer
    ''' <summary>
    ''' This is never loaded from the database, and only ResetData assigns it. The log writers put a
    ''' literal 1 or 2 into the sFlag column instead of this field.
    ''' </summary>
    Public sFlag As Integer
    ''' <summary>
    ''' Written to every table as 1 for True and 0 for False.
    ''' </summary>
    Public Poi As Boolean
    ''' <summary>
    ''' Only GetData_log assigns this, from the Sales_log row. ResetData leaves it unchanged.
    ''' </summary>
    Public EditTime As Date
    Public ItemNo(50) As String


    '--------------------------------------------------------------------------------
    ' プロシージャ名:New
    ' 機能：	データ取得
    '--------------------------------------------------------------------------------
    Public Sub New(ByVal Day As String, ByVal Skey As Short)
        ' The Boolean result is discarded, so afterwards the fields hold the found row, reset
        ' values (no row) or whatever was filled before an exception.
        GetData(Day, Skey)

    End Sub

    '--------------------------------------------------------------------------------
    ' プロシージャ名:
    ' 機能：	データ取得
    '--------------------------------------------------------------------------------
    Public Function GetData(ByVal pDay As String, ByVal pSkey As Short) As Boolean
        ' Stays False unless a row is found and fully read, so both a missing row and an exception
        ' return False.
        Dim flage As Boolean = False

        ' pDay goes through SqlText and is quoted. pSkey is concatenated as a bare number.
        Dim sql As String
        sql = "select * from Sales" & _
        " where (Day = '" & SqlText(pDay) & "')" & _
        "and(SKey = " & pSkey & ")"

        ' sqlCom2 and pRS2 live outside this class, so any reader left open on them must be closed
        ' before this executes.
        sqlCom2.CommandText = sql
        Try
            pRS2 = sqlCom2.ExecuteReader
            ' Only the first matching row is read. A second row with the same Day and SKey would
            ' be ignored.
            If pRS2.HasRows Then

                Dim aryStr() As String
                pRS2.Read()
                With Me
                    .Day = pRS2("Day")
                    .Skey = pRS2("Skey")
                    .ID = pRS2("ID")
                    .ComeTime = pRS2("ComeTime")
                    ' IIf evaluates both branches, but pRS2("StaffOrder") only returns DBNull and
                    ' does not throw, so the guard maps NULL to Nothing.
                    .StaffOrder = IIf(IsDBNull(pRS2("StaffOrder")), Nothing, pRS2("StaffOrder"))
                    ' Any exception while splitting the five item columns is swallowed here. The
                    ' remaining arrays keep their earlier contents, and reading continues with
                    ' Sitei below.
                    Try
                        ' The saved string starts with a tab, so Split puts an empty element at
                        ' index 0 and item i at index i. For example, "\tA\tB" gives {"", "A",
                        ' "B"}, so Goods(1)="A" and Goods(2)="B". A string with 50 tabs gives
                        ' UBound 50.
                        aryStr = Split(pRS2("Goods"), vbTab)
                        ' If the column held more than 50 tabs, UBound would exceed 50, and
                        ' writing slot 51 throws inside the inner Try. That leaves this array
                        ' filled up to 50 and skips the later arrays.
                        For i = 1 To UBound(aryStr)
                            .Goods(i) = IIf(IsDBNull(aryStr(i)), Nothing, aryStr(i))
                        Next
                        aryStr = Nothing
                        aryStr = Split(pRS2("Num"), vbTab)
                        For i = 1 To UBound(aryStr)
                            ' Num is Integer, so the split text is converted implicitly. Text that
                            ' is not numeric throws and is swallowed by the inner Try.
                            .Num(i) = IIf(IsDBNull(aryStr(i)), Nothing, aryStr(i))
                        Next
                        aryStr = Nothing
                        aryStr = Split(pRS2("Money"), vbTab)
                        For i = 1 To UBound(aryStr)
                            .Money(i) = IIf(IsDBNull(aryStr(i)), Nothing, aryStr(i))
                        Next
                        aryStr = Nothing
                        aryStr = Split(pRS2("MenuSub"), vbTab)
                        For i = 1 To UBound(aryStr)
                            .MenuSub(i) = IIf(IsDBNull(aryStr(i)), Nothing, aryStr(i))
                        Next

                        aryStr = Nothing
                        aryStr = Split(pRS2("ItemNo"), vbTab)
                        For i = 1 To UBound(aryStr)
                            .ItemNo(i) = IIf(IsDBNull(aryStr(i)), Nothing, aryStr(i))
                        Next


                    Catch ex As Exception
                    End Try

                    ' NULL Sitei, StaffDemae, StaffOke and Tel become Nothing. SqlText later
                    ' passes Nothing on, and the concatenation writes it back as an empty string
                    ' rather than NULL.
                    .Sitei = IIf(IsDBNull(pRS2("Sitei")), Nothing, pRS2("Sitei"))
                    .WariPo = IIf(IsDBNull(pRS2("WariPo")), 0, pRS2("WariPo"))
                    .Wari = IIf(IsDBNull(pRS2("Wari")), 0, pRS2("Wari"))
                    .WariPar = IIf(IsDBNull(pRS2("WariPar")), 0, pRS2("WariPar"))
                    .YoTime = pRS2("YoTime")
                    .DeliTime = pRS2("DeliTime")
                    .StaffDemae = IIf(IsDBNull(pRS2("StaffDemae")), Nothing, pRS2("StaffDemae"))
                    .DeliEndTime = pRS2("DeliEndTime")
                    .OkeTime = pRS2("OkeTime")
                    .StaffOke = IIf(IsDBNull(pRS2("StaffOke")), Nothing, pRS2("StaffOke"))
                    .Status = pRS2("Status")
                    .Tel = IIf(IsDBNull(pRS2("Tel")), Nothing, pRS2("Tel"))
                    ' A NULL Kake compares as neither True nor False here. Any value that is not
                    ' equal to True yields 0.
                    .Kake = IIf(pRS2("Kake") = True, 1, 0)
                    .Poi = IIf(IsDBNull(pRS2("Poi")), 0, pRS2("Poi"))
                End With
                ' Set only after every field assignment succeeded. An exception in the outer Try
                ' leaves it False, even though some fields are already overwritten.
                flage = True
            Else
                ' With no matching row the object is cleared, so a failed lookup does not leave
                ' the previous record's values behind.
                ResetData()

            End If

        Catch ex As Exception
            ' StackFrame(1) is the frame one level up, so the method that called GetData is
            ' appended to the message.
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            ' The reader is closed on every path, so the shared command and connection can run the
            ' next statement.
            If pRS2 IsNot Nothing Then pRS2.Close()
        End Try
        Return flage
    End Function

    '--------------------------------------------------------------------------------
    ' プロシージャ名:
    ' 機能：	データリセット
    '--------------------------------------------------------------------------------
    Public Sub ResetData()
        ' Clears every field the database methods save, using zero, Nothing or one fixed date.
        With Me
            .Day = "00000000"
            .Skey = 0
            .ID = 0
            ' All five time fields get the same Date.FromOADate(1) value, so a reset record has
            ' identical times.
            .ComeTime = Date.FromOADate(1)
            .StaffOrder = Nothing
            ' Only slots 1 to 50 are cleared, matching the range the save and load loops use.
            For i = 1 To 50
                .Goods(i) = Nothing
                .Num(i) = 0
                .Money(i) = 0
                .MenuSub(i) = Nothing
                .ItemNo(i) = Nothing
            Next

            .Sitei = Nothing
            .WariPo = 0
            .Wari = 0
            .WariPar = 0.0
            .YoTime = Date.FromOADate(1)
            .DeliTime = Date.FromOADate(1)
            .StaffDemae = Nothing
            .DeliEndTime = Date.FromOADate(1)
            .OkeTime = Date.FromOADate(1)
            .StaffOke = Nothing
            .Status = 0
            .Tel = Nothing
            .Kake = 0
            .sFlag = 0
            .Poi = False
        End With
    End Sub

    '--------------------------------------------------------------------------------
    ' プロシージャ名:
    ' 機能：	Salesテーブルへデータの追加
    '--------------------------------------------------------------------------------
    Public Function RecData() As Boolean
        ' True only when the INSERT reports exactly one affected row.
        Dim flage As Boolean = False

        ' Short is enough because a single-row INSERT affects 0 or 1 rows.
        Dim iRet As Short
        Dim lngGoods As String = Nothing
        Dim lngNum As String = Nothing
        Dim lngMoney As String = Nothing
        Dim lngMenuSub As String = Nothing
        Dim lngItemNo As String = Nothing
        Dim sql As String


        With Me
            ' Each slot is prefixed with a tab, so 50 slots give a string that starts with a tab
            ' and has 50 tabs. This is the layout GetData expects when it splits at index 1. Empty
            ' slots still add their tab, so the positions are kept.
            For i = 1 To 50
                lngGoods += vbTab & .Goods(i)
                lngNum += vbTab & .Num(i)
                lngMoney += vbTab & .Money(i)
                lngMenuSub += vbTab & .MenuSub(i)
                lngItemNo += vbTab & .ItemNo(i)
            Next

            ' Only the three text arrays go through addSlashes. Num and Money are built from
            ' numbers and are inserted unchanged.
            lngGoods = addSlashes(lngGoods)
            lngMenuSub = addSlashes(lngMenuSub)
            lngItemNo = addSlashes(lngItemNo)
            ' The column list and the value list must stay in the same order. Kake and Poi are the
            ' two values written unquoted, and all other values are quoted, including numbers and
            ' dates formatted with the current culture's default ToString.
            sql = "insert into Sales (" & _
                                    "Day,SKey,ID,ComeTime,StaffOrder,Goods,Num,Money,MenuSub,ItemNo,Sitei,WariPo,Wari,WariPar,YoTime,DeliTime,StaffDemae,DeliEndTime,OkeTime,StaffOke,Status,Tel,Kake,Poi" & _
                                ") values('" & _
                                    SqlText(.Day) & "','" & _
                                    .Skey & "','" & _
                                    .ID & "','" & _
                                    .ComeTime & "','" & _
                                    SqlText(.StaffOrder) & "','" & _
                                    lngGoods & "','" & _
                                    lngNum & "','" & _
                                    lngMoney & "','" & _
                                    lngMenuSub & "','" & _
                                    lngItemNo & "','" & _
                                    SqlText(.Sitei) & "','" & _
                                    .WariPo & "','" & _
                                    .Wari & "','" & _
                                    .WariPar & "','" & _
                                    .YoTime & "','" & _
                                    .DeliTime & "','" & _
                                    SqlText(.StaffDemae) & "','" & _
                                    .DeliEndTime & "','" & _
                                    .OkeTime & "','" & _
                                    SqlText(.StaffOke) & "','" & _
                                    .Status & "','" & _
                                    SqlText(.Tel) & "'," & _
                                    .Kake & "," & _
                                    IIf(.Poi = True, 1, 0) & _
                                    ")"
        End With
        ' This uses sqlCom2, the same command GetData uses. UpdateData, DelData and UpdateData_log
        ' use sqlCom.
        sqlCom2.CommandText = sql
        Try
            iRet = sqlCom2.ExecuteNonQuery
            ' A duplicate key or any other failure throws. The error is reported in the Catch, and
            ' the method returns False.
            If iRet = 1 Then flage = True

        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        End Try
        Return flage
    End Function

    '--------------------------------------------------------------------------------
    ' プロシージャ名:
    ' 機能：	Salesテーブルの更新
    '--------------------------------------------------------------------------------
    Public Function UpdateData() As Boolean
        ' True only when exactly one row was updated. No matching row returns False without
        ' reporting an error.
        Dim flage As Boolean = False

        ' iRet starts at 0, so an exception before ExecuteNonQuery assigns it leads to False at
        ' the end.
        Dim iRet As Integer
        Dim i As Int16
        Dim lngGoods As String = Nothing
        Dim lngNum As String = Nothing
        Dim lngMoney As String = Nothing
        Dim lngMenuSub As String = Nothing
        Dim lngItemNo As String = Nothing
        Dim sql As String

        With Me
            ' Builds the same tab-prefixed 50-slot strings as RecData, so a row written by either
            ' method loads the same way.
            For i = 1 To 50
                lngGoods += vbTab & .Goods(i)
                lngNum += vbTab & .Num(i)
                lngMoney += vbTab & .Money(i)
                lngMenuSub += vbTab & .MenuSub(i)
                lngItemNo += vbTab & .ItemNo(i)
            Next

            lngGoods = addSlashes(lngGoods)
            lngMenuSub = addSlashes(lngMenuSub)
            lngItemNo = addSlashes(lngItemNo)
            ' The WHERE clause uses the object's current Day and Skey. Changing either field and
            ' calling this therefore targets the row with the new key, not the row that was
            ' loaded. Day and SKey are set to the values they are matched on. sFlag and EditTime
            ' are not written.
            sql = "update Sales set " & _
                                 "Day ='" & SqlText(.Day) & "'," & _
                                 "SKey = '" & .Skey & "'," & _
                                 "ID = '" & .ID & "'," & _
                                 "ComeTime = '" & .ComeTime & "'," & _
                                 "StaffOrder = '" & SqlText(.StaffOrder) & "'," & _
                                 "Goods = '" & lngGoods & "'," & _
                                 "Num = '" & lngNum & "'," & _
                                 "Money = '" & lngMoney & "'," & _
                                 "MenuSub = '" & lngMenuSub & "'," & _
                                 "ItemNo = '" & lngItemNo & "'," & _
                                 "Sitei = '" & SqlText(.Sitei) & "'," & _
                                 "WariPo = '" & .WariPo & "'," & _
                                 "Wari = '" & .Wari & "'," & _
                                 "WariPar = '" & .WariPar & "'," & _
                                 "YoTime = '" & .YoTime & "'," & _
                                 "DeliTime = '" & .DeliTime & "'," & _
                                 "StaffDemae = '" & SqlText(.StaffDemae) & "'," & _
                                 "DeliEndTime ='" & .DeliEndTime & "'," & _
                                 "OkeTime ='" & .OkeTime & "'," & _
                                 "StaffOke = '" & SqlText(.StaffOke) & "'," & _
                                 "Status = '" & .Status & "'," & _
                                 "Tel = '" & SqlText(.Tel) & "'," & _
                                 "Kake = '" & .Kake & "'," & _
                                 "Poi = " & IIf(.Poi = True, 1, 0) & _
                                 " where (Day = '" & SqlText(.Day) & "')" & _
                                 "and(SKey = '" & .Skey & "')" & _
                                 ""
        End With
        ' Unlike RecData, this runs on sqlCom.
        sqlCom.CommandText = sql
        Try
            iRet = sqlCom.ExecuteNonQuery
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        End Try
        If iRet = 1 Then flage = True

        Return flage
    End Function

    '--------------------------------------------------------------------------------
    ' プロシージャ名:
    ' 機能：	Salesテーブルの削除
    '--------------------------------------------------------------------------------
    Public Function DelData(ByVal pDay As String, ByVal pSkey As Short) As Boolean

        ' This method copies the object's current fields into Sales_log with sFlag 2 and the
        ' current time, then deletes from Sales and Kake using pDay and pSkey. The log entry
        ' therefore describes the deleted row only if the object was loaded with the same key, for
        ' example with GetData(pDay, pSkey).
        Dim sql As String = Nothing
        Dim lngGoods As String = Nothing
        Dim lngNum As String = Nothing
        Dim lngMoney As String = Nothing
        Dim lngMenuSub As String = Nothing
        Dim lngItemNo As String = Nothing
        ' Starts True. Each failing step sets it False, and the return value is whatever remains
        ' at the end.
        DelData = True

        With Me
            ' Builds the same tab-joined item strings as RecData so that the log row has the same
            ' layout as Sales.
            For i = 1 To 50
                lngGoods += vbTab & .Goods(i)
                lngNum += vbTab & .Num(i)
                lngMoney += vbTab & .Money(i)
                lngMenuSub += vbTab & .MenuSub(i)
                lngItemNo += vbTab & .ItemNo(i)
            Next

            lngGoods = addSlashes(lngGoods)
            lngMenuSub = addSlashes(lngMenuSub)
            lngItemNo = addSlashes(lngItemNo)

            ' Checks whether a log row already exists for the object's key. If one does, it is
            ' overwritten; if not, a new one is inserted. Only one log row per key is kept this
            ' way.
            sql = "SELECT Day from Sales_log" & _
                         " where (Day = '" & SqlText(.Day) & "')" & _
                         "and(SKey = '" & .Skey & "')"
            ' The existence check runs on sqlCom and pRS, which are separate from the sqlCom2 and
            ' pRS2 pair used by GetData.
            sqlCom.CommandText = sql
            Try
                pRS = sqlCom.ExecuteReader()
                If pRS.HasRows Then
                    ' Each pass builds the same UPDATE text, so with several matching log rows the
                    ' last pass wins. Every matching row is still updated, because the WHERE
                    ' clause names the key.
                    While pRS.Read
                        ' sFlag 2 marks this log entry as written by DelData. UpdateData_log
                        ' writes 1. EditTime is the current local time.
                        sql = "update Sales_log set " & _
                                             "Day ='" & SqlText(.Day) & "'," & _
                                             "SKey = '" & .Skey & "'," & _
                                             "ID = '" & .ID & "'," & _
                                             "ComeTime = '" & .ComeTime & "'," & _
                                             "StaffOrder = '" & SqlText(.StaffOrder) & "'," & _
                                             "Goods = '" & lngGoods & "'," & _
                                             "Num = '" & lngNum & "'," & _
                                             "Money = '" & lngMoney & "'," & _
                                             "MenuSub = '" & lngMenuSub & "'," & _
                                             "ItemNo = '" & lngItemNo & "'," & _
                                             "Sitei = '" & SqlText(.Sitei) & "'," & _
                                             "WariPo = '" & .WariPo & "'," & _
                                             "Wari = '" & .Wari & "'," & _
                                             "WariPar = '" & .WariPar & "'," & _
                                             "YoTime = '" & .YoTime & "'," & _
                                             "DeliTime = '" & .DeliTime & "'," & _
                                             "StaffDemae = '" & SqlText(.StaffDemae) & "'," & _
                                             "DeliEndTime ='" & .DeliEndTime & "'," & _
                                             "OkeTime ='" & .OkeTime & "'," & _
                                             "StaffOke = '" & SqlText(.StaffOke) & "'," & _
                                             "Status = '" & .Status & "'," & _
                                             "Tel = '" & SqlText(.Tel) & "'," & _
                                             "Kake = '" & .Kake & "'," & _
                                             "sFlag = '2'," & _
                                             "EditTime = '" & Date.Parse(Now()) & "', " & _
                                             "Poi = " & IIf(.Poi = True, 1, 0) & _
                                             " where (Day = '" & SqlText(.Day) & "')" & _
                                             "and(SKey = '" & .Skey & "')" & _
                                             ""
                    End While
                Else
                    ' The column list has sFlag and EditTime in addition to the RecData columns.
                    ' The literal ",2" fills sFlag, the quoted time fills EditTime and Poi comes
                    ' last.
                    sql = "insert into Sales_log (" & _
                                                        "Day,SKey,ID,ComeTime,StaffOrder,Goods,Num,Money,MenuSub,ItemNo,Sitei,WariPo,Wari,WariPar,YoTime,DeliTime,StaffDemae,DeliEndTime,OkeTime,StaffOke,Status,Tel,Kake,sFlag,EditTime,Poi" & _
                                                    ") values('" & _
                                                        SqlText(.Day) & "','" & _
                                                        .Skey & "','" & _
                                                        .ID & "','" & _
                                                        .ComeTime & "','" & _
                                                        SqlText(.StaffOrder) & "','" & _
                                                        lngGoods & "','" & _
                                                        lngNum & "','" & _
                                                        lngMoney & "','" & _
                                                        lngMenuSub & "','" & _
                                                        lngItemNo & "','" & _
                                                        SqlText(.Sitei) & "','" & _
                                                        .WariPo & "','" & _
                                                        .Wari & "','" & _
                                                        .WariPar & "','" & _
                                                        .YoTime & "','" & _
                                                        .DeliTime & "','" & _
                                                        SqlText(.StaffDemae) & "','" & _
                                                        .DeliEndTime & "','" & _
                                                        .OkeTime & "','" & _
                                                        SqlText(.StaffOke) & "','" & _
                                                        .Status & "','" & _
                                                        SqlText(.Tel) & "'," & _
                                                        .Kake & _
                                                        ",2" & _
                                                        ",'" & _
                                                        Date.Parse(Now()) & _
                                                        "'," & _
                                                        IIf(.Poi = True, 1, 0) & _
                                                        ")"
                End If
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                DelData = False
            Finally
                ' The reader must be closed before the UPDATE or INSERT runs on the same command
                ' below.
                pRS.Close()
            End Try
        End With
        ' The statement chosen above is executed only after the reader is closed.
        sqlCom.CommandText = sql
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            DelData = False
        Finally
            pRS.Close()
        End Try

        ' Any failure in the log lookup or the log write stops here, before anything is deleted.
        If Not DelData Then Exit Function
        ' The deletes use the pDay and pSkey parameters, not the object's Day and Skey.
        sql = "delete from Sales where (Day = '" & SqlText(pDay) & "')and(SKey = '" & pSkey & "') "
        sqlCom.CommandText = sql
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            DelData = False
        Finally
            pRS.Close()
        End Try
        ' The Kake delete is attempted even if the Sales delete failed. Each failure only sets the
        ' result to False.
        sql = "delete from Kake where (Day = '" & SqlText(pDay) & "')and(SKey = '" & pSkey & "') "
        sqlCom.CommandText = sql
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            DelData = False
        Finally
            pRS.Close()
        End Try

    End Function
    '--------------------------------------------------------------------------------
    ' プロシージャ名:Sales_logテーブルの更新
    ' 機能：	Sales_logテーブルの更新
    '--------------------------------------------------------------------------------
    Public Function UpdateData_log() As Boolean
        ' Writes the object's current fields into Sales_log with sFlag 1: it updates the log row
        ' for the key if one exists and inserts one otherwise. It returns False if the lookup or
        ' the write raised an exception.
        Dim sql As String = Nothing
        Dim lngGoods As String = Nothing
        Dim lngNum As String = Nothing
        Dim lngMoney As String = Nothing
        Dim lngMenuSub As String = Nothing
        Dim lngItemNo As String = Nothing
        ' Starts True. Only the two Catch blocks set it False.
        UpdateData_log = True

        With Me
            ' Builds the same tab-joined item strings as RecData, so GetData_log can split them
            ' back into slots 1 to 50.
            For i = 1 To 50
                lngGoods += vbTab & .Goods(i)
                lngNum += vbTab & .Num(i)
                lngMoney += vbTab & .Money(i)
                lngMenuSub += vbTab & .MenuSub(i)
                lngItemNo += vbTab & .ItemNo(i)
            Next

            lngGoods = addSlashes(lngGoods)
            lngMenuSub = addSlashes(lngMenuSub)
            lngItemNo = addSlashes(lngItemNo)

            ' Decides between UPDATE and INSERT by checking for an existing log row under the
            ' object's Day and Skey.
            sql = "SELECT Day from Sales_log" & _
                         " where (Day = '" & SqlText(.Day) & "')" & _
                         "and(SKey = '" & .Skey & "')"
            sqlCom.CommandText = sql
            Try
                pRS = sqlCom.ExecuteReader()
                If pRS.HasRows Then
                    While pRS.Read
                        ' Same statement as the DelData log update except for sFlag = '1'. This
                        ' value is what distinguishes an edit entry from a deletion entry in
                        ' Sales_log.
                        sql = "update Sales_log set " & _
                                             "Day ='" & SqlText(.Day) & "'," & _
                                             "SKey = '" & .Skey & "'," & _
                                             "ID = '" & .ID & "'," & _
                                             "ComeTime = '" & .ComeTime & "'," & _
                                             "StaffOrder = '" & SqlText(.StaffOrder) & "'," & _
                                             "Goods = '" & lngGoods & "'," & _
                                             "Num = '" & lngNum & "'," & _
                                             "Money = '" & lngMoney & "'," & _
                                             "MenuSub = '" & lngMenuSub & "'," & _
                                             "ItemNo = '" & lngItemNo & "'," & _
                                             "Sitei = '" & SqlText(.Sitei) & "'," & _
                                             "WariPo = '" & .WariPo & "'," & _
                                             "Wari = '" & .Wari & "'," & _
                                             "WariPar = '" & .WariPar & "'," & _
                                             "YoTime = '" & .YoTime & "'," & _
                                             "DeliTime = '" & .DeliTime & "'," & _
                                             "StaffDemae = '" & SqlText(.StaffDemae) & "'," & _
                                             "DeliEndTime ='" & .DeliEndTime & "'," & _
                                             "OkeTime ='" & .OkeTime & "'," & _
                                             "StaffOke = '" & SqlText(.StaffOke) & "'," & _
                                             "Status = '" & .Status & "'," & _
                                             "Tel = '" & SqlText(.Tel) & "'," & _
                                             "Kake = '" & .Kake & "'," & _
                                             "sFlag = '1'," & _
                                             "EditTime = '" & Date.Parse(Now()) & "', " & _
                                             "Poi = " & IIf(.Poi = True, 1, 0) & _
                                             " where (Day = '" & SqlText(.Day) & "')" & _
                                             "and(SKey = '" & .Skey & "')" & _
                                             ""
                    End While
                Else
                    ' The literal ",1" fills sFlag in the same column position where DelData
                    ' writes 2.
                    sql = "insert into Sales_log (" & _
                                                        "Day,SKey,ID,ComeTime,StaffOrder,Goods,Num,Money,MenuSub,ItemNo,Sitei,WariPo,Wari,WariPar,YoTime,DeliTime,StaffDemae,DeliEndTime,OkeTime,StaffOke,Status,Tel,Kake,sFlag,EditTime,Poi" & _
                                                    ") values('" & _
                                                        SqlText(.Day) & "','" & _
                                                        .Skey & "','" & _
                                                        .ID & "','" & _
                                                        .ComeTime & "','" & _
                                                        SqlText(.StaffOrder) & "','" & _
                                                        lngGoods & "','" & _
                                                        lngNum & "','" & _
                                                        lngMoney & "','" & _
                                                        lngMenuSub & "','" & _
                                                        lngItemNo & "','" & _
                                                        SqlText(.Sitei) & "','" & _
                                                        .WariPo & "','" & _
                                                        .Wari & "','" & _
                                                        .WariPar & "','" & _
                                                        .YoTime & "','" & _
                                                        .DeliTime & "','" & _
                                                        SqlText(.StaffDemae) & "','" & _
                                                        .DeliEndTime & "','" & _
                                                        .OkeTime & "','" & _
                                                        SqlText(.StaffOke) & "','" & _
                                                        .Status & "','" & _
                                                        SqlText(.Tel) & "'," & _
                                                        .Kake & _
                                                        ",1" & _
                                                        ",'" & _
                                                        Date.Parse(Now()) & _
                                                        "'," & _
                                                        IIf(.Poi = True, 1, 0) & _
                                                        ")"
                End If
            Catch ex As Exception
                DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                UpdateData_log = False
            Finally
                ' The lookup reader is closed here so that sqlCom is free for the write below.
                pRS.Close()
            End Try
        End With
        ' The UPDATE or INSERT built above runs after the reader is closed.
        sqlCom.CommandText = sql
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            UpdateData_log = False
        Finally
            pRS.Close()
        End Try
    End Function

    '--------------------------------------------------------------------------------
    ' プロシージャ名:GetData_log
    ' 機能：	データ取得
    '--------------------------------------------------------------------------------
    Public Function GetData_log(ByVal pDay As String, ByVal pSkey As Short) As Boolean
        ' Loads one Sales_log row into this object in the same way GetData loads Sales, and also
        ' reads EditTime. It returns True only when a row is found and every field is read.
        Dim flage As Boolean = False

        Dim sql As String
        sql = "select * from Sales_log" & _
        " where (Day = '" & SqlText(pDay) & "')" & _
        "and(SKey = " & pSkey & ")"

        sqlCom2.CommandText = sql
        Try
            pRS2 = sqlCom2.ExecuteReader
            ' Only the first row is read. This matches the one-row-per-key layout that the log
            ' writers keep.
            If pRS2.HasRows Then

                Dim aryStr() As String
                pRS2.Read()
                With Me
                    .Day = pRS2("Day")
                    .Skey = pRS2("Skey")
                    .ID = pRS2("ID")
                    .ComeTime = pRS2("ComeTime")
                    .StaffOrder = IIf(IsDBNull(pRS2("StaffOrder")), Nothing, pRS2("StaffOrder"))
                    Try
                        ' The same tab split as GetData applies: index 0 is the empty text before
                        ' the first tab, and item i lands in slot i.
                        aryStr = Split(pRS2("Goods"), vbTab)
                        For i = 1 To UBound(aryStr)
                            .Goods(i) = IIf(IsDBNull(aryStr(i)), Nothing, aryStr(i))
                        Next
                        aryStr = Nothing
                        aryStr = Split(pRS2("Num"), vbTab)
                        For i = 1 To UBound(aryStr)
                            .Num(i) = IIf(IsDBNull(aryStr(i)), Nothing, aryStr(i))
                        Next
                        aryStr = Nothing
                        aryStr = Split(pRS2("Money"), vbTab)
                        For i = 1 To UBound(aryStr)
                            .Money(i) = IIf(IsDBNull(aryStr(i)), Nothing, aryStr(i))
                        Next
                        aryStr = Nothing
                        aryStr = Split(pRS2("MenuSub"), vbTab)
                        For i = 1 To UBound(aryStr)
                            .MenuSub(i) = IIf(IsDBNull(aryStr(i)), Nothing, aryStr(i))
                        Next
                        aryStr = Split(pRS2("ItemNo"), vbTab)
                        For i = 1 To UBound(aryStr)
                            .ItemNo(i) = IIf(IsDBNull(aryStr(i)), Nothing, aryStr(i))
                        Next
                    Catch ex As Exception

                    End Try

                    .Sitei = IIf(IsDBNull(pRS2("Sitei")), Nothing, pRS2("Sitei"))
                    .WariPo = IIf(IsDBNull(pRS2("WariPo")), 0, pRS2("WariPo"))
                    .Wari = IIf(IsDBNull(pRS2("Wari")), 0, pRS2("Wari"))
                    ' Unlike GetData, WariPar has no DBNull default here. A NULL value raises an
                    ' exception that the outer Catch reports, which leaves flage False with the
                    ' earlier fields already loaded.
                    .WariPar = pRS2("WariPar")
                    .YoTime = pRS2("YoTime")
                    .DeliTime = pRS2("DeliTime")
                    .StaffDemae = IIf(IsDBNull(pRS2("StaffDemae")), Nothing, pRS2("StaffDemae"))
                    .DeliEndTime = pRS2("DeliEndTime")
                    .OkeTime = pRS2("OkeTime")
                    .StaffOke = IIf(IsDBNull(pRS2("StaffOke")), Nothing, pRS2("StaffOke"))
                    .Status = pRS2("Status")
                    .Tel = IIf(IsDBNull(pRS2("Tel")), Nothing, pRS2("Tel"))
                    .Kake = IIf(pRS2("Kake") = True, 1, 0)
                    .Poi = IIf(IsDBNull(pRS2("Poi")), 0, pRS2("Poi"))
                    ' This is the only method that fills EditTime. It also has no NULL guard, so a
                    ' NULL value ends the read through the outer Catch.
                    .EditTime = pRS2("EditTime")


                End With
                flage = True
            Else
                ' With no log row the object is cleared through ResetData, just as GetData does
                ' for a missing Sales row.
                ResetData()

            End If

        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            ' Closing pRS2 here frees sqlCom2 for the next GetData or RecData call.
            If pRS2 IsNot Nothing Then pRS2.Close()
        End Try
        Return flage
    End Function

    ''' <summary>
    ''' Nothing is returned unchanged instead of being passed to addSlashes. When the result is
    ''' concatenated into SQL, Nothing becomes an empty string, so an unset text field is stored as
    ''' '' rather than NULL.
    ''' </summary>
    Private Function SqlText(ByVal value As String) As String
        If value Is Nothing Then Return Nothing
        Return addSlashes(value)
    End Function
End Class
