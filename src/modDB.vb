' Holds one shared SQL Server connection, two shared command objects and their readers, and uses
' them to connect to the "deli" database, create it, build and upgrade its tables, and answer
' small queries. DB_Connect points pConnect at deli and binds sqlCom and sqlCom2 to it. Create_DB
' and AddressByZip reuse that same connection object under other connection strings, so deli is
' reachable again only after DB_Connect runs. Every query reads through pRS or pRS2 and closes it
' in Finally, because the next command on pConnect cannot run while a reader is still open.
' RankMake is the heaviest routine: it totals six months of Sales per customer, ranks each month
' against the thresholds in RankData, and writes Rank1 to Rank6 back to Cust.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Module modDB
    'データベースへの接続を管理する


    Public pConnect As New SqlClient.SqlConnection()
    Public DB_PASS As String

    ''' <summary>
    ''' General-purpose command bound to pConnect by DB_Connect. Each routine overwrites its
    ''' CommandText, and some add Parameters, so the caller must set both right before executing
    ''' rather than rely on what a previous call left behind.
    ''' </summary>
    Public sqlCom As New SqlCommand
    Public sqlCom2 As New SqlCommand
    Public strSQL As String

    ''' <summary>
    ''' Reader over the shared connection. The connection strings built here do not enable multiple
    ''' active result sets, so this reader must be closed before any other command executes on
    ''' pConnect.
    ''' </summary>
    Public pRS As SqlDataReader
    Public pRS2 As SqlDataReader

    Public ShopData As clsShop
    Public CustomerData As clsCust
    Public SalesData As clsSales
    Public SalesData_log As clsSales
    Public RankData As clsRank
    Public CurrentID As Long

    Public pControl As Control

    ''' <summary>
    ''' Returns True once pConnect is open on the deli catalog. If the server cannot be reached, the
    ''' message box is shown and End terminates the application, so a caller that gets control back
    ''' always has an open connection.
    ''' </summary>
    Public Function DB_Connect() As Boolean
        'データベースに接続する
        Dim strBuff As String
        Try
            ' ConnectionString can be changed only while the connection is closed. Close on an
            ' already closed connection is harmless, and any error it raises is ignored.
            pConnect.Close()
        Catch ex As Exception

        End Try

        ' If the registry setting PROKEY/SQLNIN is "1", a SQL Server login is used; any other
        ' value, including the default "0", selects Windows integrated security. Create_DB and
        ' AddressByZip apply the same rule.
        If GetSetting("Deli_taro", "PROKEY", "SQLNIN", "0") = "1" Then
            strBuff = " User Id=sa;Password=YOUR_SA_PASSWORD;"
        Else
            strBuff = " Integrated Security=True;"
        End If

        ' データベースに接続するための情報（Server と Database）を設定
        pConnect.ConnectionString = "server=" & pConNameSQL & ";Initial Catalog=deli;User Instance=false;" & strBuff

        ' データベースへの接続を試みる

        Try
            pConnect.Open()
            DB_Connect = True
        Catch ex As Exception
            DB_Connect = False
            MsgBox("コンピュータ名：" & pConName & "上の" & pConNameSQL & " に接続できません。DB_Connect" & vbNewLine & _
                       pConName & "の" & My.Application.Info.Title & "を起動させて下さい。DB_Connect" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation)
            End
        End Try

        ' Both commands are rebound after every connect so they follow pConnect wherever it was
        ' last opened.
        sqlCom.Connection = pConnect
        sqlCom2.Connection = pConnect

    End Function

    ''' <summary>
    ''' Rebuilds the deli database from nothing. It returns True only if the final CREATE DATABASE
    ''' succeeds; a connection failure ends the application instead of returning.
    ''' </summary>
    Public Function Create_DB() As Boolean
        Dim strBuff As String
        Create_DB = False

        If GetSetting("Deli_taro", "PROKEY", "SQLNIN", "0") = "1" Then
            strBuff = " User Id=sa;Password=YOUR_SA_PASSWORD;"
        Else
            strBuff = " Integrated Security=True;"
        End If

        ' データベースに接続するための情報（Server と Database）を設定
        pConnect.ConnectionString = "server=" & pConNameSQL & ";User Instance=false;" & strBuff
        ' データベースへの接続を試みる

        Try
            pConnect.Open()
        Catch ex As Exception
            MsgBox("コンピュータ名：" & pConName & "上の" & pConNameSQL & " に接続できません。Create_DB" & vbNewLine & _
                       pConName & "の" & My.Application.Info.Title & "を起動させて下さい。" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation)
            End
        End Try

        sqlCom.Connection = pConnect

        ' Errors from both DROP statements are swallowed, for example when the database does not
        ' exist, so that the CREATE below still runs.
        strSQL = "DROP DATABASE ZipDB"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        strSQL = "DROP DATABASE deli"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        strSQL = "CREATE DATABASE deli"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
            Create_DB = True
        Catch ex As Exception
            MsgBox("データベースを作成することが出来ませんでした。" & vbNewLine & Err.Description, MsgBoxStyle.Critical)
            Create_DB = False
        End Try

        sqlCom.Dispose()

        ' The connection is left closed and its string names no catalog. DB_Connect has to run
        ' before Create_Table, otherwise the tables would not be created inside deli.
        pConnect.Close()

    End Function

    ''' <summary>
    ''' Creates every table, each inside its own Try with an empty Catch. A table that already
    ''' exists, or fails to create, is skipped and the remaining tables are still attempted, so a
    ''' rerun only fills in what is missing.
    ''' </summary>
    Public Sub Create_Table()

        '電話のCallerIDを登録するテーブル
        Try
            ' Cust.ID is not an identity column; the caller supplies it, and GetMaxID reads the
            ' current maximum. Rank1 to Rank6 default to 7, the same value RankMake writes for a
            ' month with no rank.
            strSQL = "create table Cust(" & _
                "ID int not null PRIMARY KEY," & _
                "Tel1 varchar(14) not null," & _
                "Tel2 varchar(14) default '-1'," & _
                "Name varchar(40) ," & _
                "         NameKana varchar(30) ," & _
                "Zip varchar(7) ," & _
                "           ShiKu varchar(50) ," & _
                "Banchi varchar(50) ," & _
                "       Poi int default 0," & _
                "Building varchar(50) ," & _
                "     FirstDay datetime default 1900/1/1," & _
                "LastDay datetime default 1900/1/1 ," & _
                "    Num int default 0," & _
                "Douki smallint default 0, " & _
                " Kinyu datetime default 1900/1/1 ," & _
                "Etc varchar(50) ," & _
                "          DM smallint default 0," & _
                "Birth datetime  ," & _
                "Sex smallint default 0," & _
                " Mail varchar(50) ," & _
                "Rank1 smallint default 7, " & _
                " Rank2 smallint default 7," & _
                "Rank3 smallint default 7, " & _
                " Rank4 smallint default 7," & _
                "Rank5 smallint default 7, " & _
                " Rank6 smallint default 7," & _
                "FigID char(32)          , " & _
                " Keido int ," & _
                "Ido int," & _
                        "Attr varchar(32)," & _
                "Kake  bit      default 0 ," & _
                "TokuWari  varchar(7)," & _
                "PoiOut  bit default 0" & _
                ")"

            sqlCom.CommandText = strSQL

            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        ' A sale is identified by Day (char(8), matching the yyyyMMdd text GetMaxKey builds)
        ' together with SKey. Goods, Num and Money are text fields holding tab-separated lists;
        ' RankMake splits Num and Money on vbTab.
        Try
            '// Day + SKeyはユニーク

            strSQL = "create table Sales(" & _
                "Day char(8) not null," & _
                        "SKey smallint not null, PRIMARY KEY(Day,SKey)," & _
                "ID int not null,           " & _
                "ComeTime datetime default 1900/1/1," & _
                "StaffOrder varchar(20),    " & _
                "Goods text ,Num text,          " & _
                "Money text,MenuSub text,      " & _
                "Sitei varchar(40)," & _
                "WariPo int default 0,      " & _
                "Wari int default 0, " & _
                "WariPar real default 0," & _
                "YoTime datetime default 1900/1/1,      " & _
                "DeliTime datetime default 1900/1/1," & _
                "StaffDemae varchar(20),    " & _
                "DeliEndTime datetime default 1900/1/1," & _
                "OkeTime datetime default 1900/1/1,     " & _
                "StaffOke varchar(20)," & _
                "Status smallint not null default 1 , " & _
                "Tel varchar(14)," & _
                "Kake  bit      default 0 ," & _
                "Poi  bit      default 0 ," & _
                " sFlag  smallint      default 0 ," & _
                " ItemNo text)"

            sqlCom.CommandText = strSQL

            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
        End Try


        Try
            ' Sales_log has the same columns as Sales plus EditTime. GetMaxKey takes the highest
            ' SKey across both tables, so a key already present in the log is not reused for the
            ' same Day.
            strSQL = "create table Sales_log(Day char(8) not null,SKey smallint not null, PRIMARY KEY(Day,SKey)," & _
                "ID int not null, " & _
                "          ComeTime datetime default 1900/1/1," & _
                "StaffOrder varchar(20),    " & _
                "Goods text ,Num text,          " & _
                "Money text,MenuSub text,      " & _
                "Sitei varchar(40)," & _
                "WariPo int default 0,      " & _
                "Wari int default 0,     " & _
                "WariPar real default 0," & _
                "YoTime datetime default 1900/1/1,      " & _
                "DeliTime datetime default 1900/1/1," & _
                "StaffDemae varchar(20),    " & _
                "DeliEndTime datetime default 1900/1/1," & _
                "OkeTime datetime default 1900/1/1,     " & _
                "StaffOke varchar(20)," & _
                "Status smallint not null default 1 , " & _
                "Tel varchar(14)," & _
                "Kake  bit      default 0 ," & _
                " sFlag smallint default 0," & _
                "EditTime datetime ," & _
                "Poi  bit      default 0 ," & _
                " ItemNo text)"

            sqlCom.CommandText = strSQL

            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            'お店の情報を登録するテーブル
            strSQL = "create table Shop(Name varchar(80) not null PRIMARY KEY," & _
                "Zip varchar(7) ," & _
                " Address varchar(120)," & _
                "Tel1 varchar(6)," & _
                " Tel2 varchar(6)," & _
                "Tel3 varchar(6)," & _
                "Tax smallint default 0, " & _
                "   Renraku varchar(120)," & _
                "Info varchar(120)," & _
                "      Mail varchar(50)," & _
                "     S_P_Use smallint default 0," & _
                "S_per_En smallint default 0, " & _
                "S_Point smallint default 0," & _
                "S_Point_Back smallint default 0, " & _
                "S_En_back smallint default 0," & _
                "S_Kigen smallint default 0, " & _
                "TaxView smallint      default 0, " & _
                "EiTime char(4)" & _
                        ")"


            sqlCom.CommandText = strSQL

            sqlCom.ExecuteNonQuery()


        Catch ex As Exception
        End Try

        ' IDENTITY (0, 1) makes the first row's ID 0, and each later row's ID is one higher. Menu,
        ' Staff, MenuSub, Sitei, Building, DM and Stock all number their rows this way.
        Try
            'メニュー項目
            strSQL = "create table Menu(ID int IDENTITY (0, 1) NOT NULL PRIMARY KEY," & _
        "Big varchar(50),       " & _
        "Small varchar(60)," & _
        "Money money default 0, " & _
         "Kana varchar(60)," & _
            "DelCh bit default 0," & _
            " ItemNo varchar(15))"

            sqlCom.CommandText = strSQL

            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "create table Staff(ID int IDENTITY (0, 1) NOT NULL PRIMARY KEY," & _
            "Name varchar(60)  ," & _
            "DelCh bit default 0)"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "create table MenuSub(ID int IDENTITY (0, 1) NOT NULL PRIMARY KEY," & _
      "Name varchar(60),  " & _
    "DelCh bit default 0)"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "create table Sitei(ID int IDENTITY (0, 1) NOT NULL PRIMARY KEY," & _
     "Name varchar(60),  " & _
     "DelCh bit default 0)"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "create table Building(ID int IDENTITY (0, 1) NOT NULL PRIMARY KEY," & _
        "Banchi varchar(60), " & _
        "Banchi2 varchar(60),    " & _
        "Name varchar(60), " & _
        "DelCh bit default 0)"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' DM.DMID is generated here, and DM_Cust links a DMID to customer IDs. Its composite
            ' key allows each customer to appear only once per DM.
            strSQL = "create table DM(DMID int IDENTITY (0, 1) NOT NULL PRIMARY KEY," & _
            "Moku varchar(80)," & _
            "Date datetime, " & _
                " Method smallint ," & _
                "Num smallint  ,  " & _
            "Jyo varchar(220)," & _
        "Ken varchar(100)  ,  " & _
                "Hon varchar(2000),)"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "create table DM_Cust(DMID int not null,ID int not null, PRIMARY KEY(DMID,ID))"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Unlike Menu, MenuB.ID is a smallint that the caller supplies.
            strSQL = "create table MenuB(ID smallint  NOT NULL PRIMARY KEY," & _
        "Name varchar(60),      " & _
        "Caption varchar(20)," & _
        "Money money default 0, " & _
          "DelCh bit default 0 , " & _
        "Color int default 0," & _
            " ItemNo varchar(15))"

            sqlCom.CommandText = strSQL

            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            '電話番号からデータを探す
            strSQL = "create table Tel(Tel varchar(14)  NOT NULL PRIMARY KEY," & _
            "Name varchar(60)," & _
            "Zip varchar(7) ," & _
             "Address varchar(80))"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try
            ' RankMake reads these thresholds through RankData. Num_Use and Money_Use set to 1
            ' switch on the count test and the money test, and the S to D columns are the minimum
            ' values for ranks 1 to 5.
            strSQL = "create table Rank(YN smallint  NOT NULL PRIMARY KEY," & _
        "Num_Use smallint default 0 ,    " & _
        "Money_Use smallint default 0," & _
        "NumS smallint default 0 ,    " & _
        "NumA smallint default 0," & _
        "NumB smallint default 0 ,  " & _
        "NumC smallint default 0  ,  " & _
        "NumD smallint default 0," & _
        "MoneyS smallmoney default 0, " & _
        "MoneyA smallmoney default 0 ," & _
        "MoneyB smallmoney default 0 ,  " & _
        "MoneyC smallmoney default 0 ,  " & _
        "MoneyD smallmoney default 0)"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "create table CTI(Time datetime  NOT NULL PRIMARY KEY," & _
              "Tel varchar(14) ," & _
              "Name    varchar(50))"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "create table Address(ShikuName varchar(50) NOT NULL," & _
              "Zip varchar(7) NOT NULL," & _
              "PRIMARY KEY(ShikuName,Zip)," & _
              "Shiku varchar(50))"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "create table MenuB_P(ID smallint NOT NULL PRIMARY KEY,Title1 varchar(20),    " & _
                    "Title2 varchar(20),Title3 varchar(20),    " & _
                    "Title4 varchar(20),Title5 varchar(20),    " & _
                    "Title6 varchar(20),Title7 varchar(20),    " & _
                    "Title8 varchar(20),Title9 varchar(20),    " & _
                    "Title10 varchar(20),)"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "create table Stock(ID int IDENTITY (0, 1) not null PRIMARY KEY," & _
                    "Name varchar(40),   " & _
                    "sType smallint default 0," & _
                    "DelCh bit default 0)"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try


        Try
            ' OutMoney and Kake use the same Day plus SKey key as Sales.
            strSQL = "create table OutMoney(Day char(8) not null,SKey smallint not null, PRIMARY KEY(Day,SKey)," & _
                "Name varchar(40) not null,  " & _
                "Stype smallint default 0," & _
                " OutTime datetime default 1900/1/1," & _
                "Money money default 0)"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try


        Try
            strSQL = "create table Kake(Day char(8) not null,SKey smallint not null, PRIMARY KEY(Day,SKey)," & _
                "Money money default 0," & _
                       "        sFlag bit default 0,)"

            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Brings an existing deli database up to the column set built by Create_Table, plus Shop.Tno.
    ''' Each ALTER fails when its column already exists; that failure is caught and ignored, so the
    ''' routine can be run again without harm.
    ''' </summary>
    Public Sub Alter_Table()

        Try
            strSQL = "alter table Cust ADD PoiOut bit default 0"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            strSQL = "alter table Cust ADD TokuWari varchar(7)"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            strSQL = "alter table Cust ADD Attr varchar(32)"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "alter table Sales ADD ItemNo text "
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "alter table Sales ADD Poi bit default 0 "
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "alter table Sales ADD sFlag smallint default 0 "
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "alter table Sales ADD WariPar real default 0"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Creates Sales_log if it is missing. If the table already exists the CREATE fails
            ' silently, and the ALTERs that follow add any columns it lacks.
            strSQL = "create table Sales_log(Day char(8) not null,SKey smallint not null, PRIMARY KEY(Day,SKey)," & _
            "ID int not null, " & _
            "          ComeTime datetime default 1900/1/1," & _
            "StaffOrder varchar(20),    " & _
            "Goods text ,Num text,          " & _
            "Money text,MenuSub text,      " & _
            "Sitei varchar(40)," & _
            "WariPo int default 0,      " & _
            "Wari int default 0,     " & _
            "WariPar real default 0," & _
            "YoTime datetime default 1900/1/1,      " & _
            "DeliTime datetime default 1900/1/1," & _
            "StaffDemae varchar(20),    " & _
            "DeliEndTime datetime default 1900/1/1," & _
            "OkeTime datetime default 1900/1/1,     " & _
            "StaffOke varchar(20)," & _
            "Status smallint not null default 1 , " & _
            "Tel varchar(14)," & _
            "Kake  bit      default 0 ," & _
            " sFlag smallint default 0," & _
            "EditTime datetime ," & _
            "Poi  bit      default 0 ," & _
                " ItemNo text)"

            sqlCom.CommandText = strSQL

            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
        End Try


        Try
            strSQL = "alter table Sales_log ADD ItemNo text "
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "alter table Sales_log ADD Poi bit default 0 "
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "alter table Sales_log ADD sFlag smallint default 0 "
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "alter table Sales_log ADD WariPar real default 0"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "alter table MenuB ADD Color int default 0"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try
        Try
            strSQL = "alter table MenuB ADD ItemNo varchar(15)"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "alter table Building ADD Banchi2 varchar(60)"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' These DROP statements are ignored when the tables are already gone.
            strSQL = "drop table MapBookMark"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "drop table MapMyShop"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            strSQL = "alter table Shop ADD TaxView smallint default 0 ,  EiTime char(4)"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try

        Try
            ' Tno is added only by this statement. A database built by Create_Table alone has no
            ' Tno column until Alter_Table runs.
            strSQL = "alter table Shop ADD Tno varchar(14)"
            sqlCom.CommandText = strSQL
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Closes the connection and asks the user to retry or quit. Cancel ends the application. Retry
    ''' calls DB_Connect, which itself ends the application if the server is still unreachable, so
    ''' no retry loop is needed here.
    ''' </summary>
    Public Sub Connect_Error()


        Cursor.Current = Cursors.Default

        ' Resume Next tolerates a failing Close only; On Error GoTo 0 switches ordinary exception
        ' handling back on immediately afterwards.
        On Error Resume Next
        pConnect.Close()

        On Error GoTo 0

        If MsgBox("データベースに接続できません。SQLサーバーを起動させて下さい。" & vbNewLine & "[ｷｬﾝｾﾙ]ボタンで　" _
                   & My.Application.Info.Title & "　を強制終了します。" & vbNewLine & Err.Description, _
                  MsgBoxStyle.RetryCancel Or MsgBoxStyle.Critical) = MsgBoxResult.Cancel Then
            End
        Else
            DB_Connect()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Callers pass the exception message together with the name of the calling method. DB_Connect
    ''' already handles an open failure itself, so the message box here appears only if DB_Connect
    ''' throws from outside its own handlers.
    ''' </summary>
    Public Sub DB_Error(Optional ByVal strErrMsg As String = Nothing)

        Cursor.Current = Cursors.Default

        Try
            DB_Connect()
        Catch ex As Exception
            ' StackFrame(1) names the method that called DB_Error. Retry simply returns to the
            ' caller; Cancel ends the application.
            If MsgBox("何らかのエラーが発生しました。" & vbNewLine & vbNewLine & strErrMsg & vbNewLine & vbNewLine & New StackFrame(1).GetMethod.Name, _
                      MsgBoxStyle.RetryCancel Or MsgBoxStyle.Critical Or MsgBoxStyle.Question) = MsgBoxResult.Cancel Then
                End
            End If

        End Try

    End Sub

    ''' <summary>
    ''' After an insert of a save failed: removes the rows that the save inserted, which have no
    ''' DelCh = 1, and unmarks the old rows that it had marked for deletion. strWhere picks the
    ''' rows of the table that the save rewrites.
    ''' </summary>
    Public Sub UndoInserts(ByVal strTable As String, Optional ByVal strWhere As String = "1=1")
        Try
            ' Clears any parameters left over from an earlier query, since the two statements
            ' below use none.
            sqlCom.Parameters.Clear()
            ' The delete has to come first. While it runs, the old rows still carry DelCh = 1 and
            ' survive it. If the update ran first, those rows would become DelCh = 0 and be
            ' deleted too.
            sqlCom.CommandText = "delete from " & strTable & " where (" & strWhere & ") and (DelCh is null or DelCh <> 1)"
            sqlCom.ExecuteNonQuery()
            ' strTable and strWhere are placed into the SQL text verbatim, so strWhere must be a
            ' complete SQL condition; the default "1=1" covers the whole table.
            sqlCom.CommandText = "update " & strTable & " set DelCh = 0 where " & strWhere
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        End Try
    End Sub


    ''' <summary>
    ''' For every customer, assigns a rank from 1 to 7 to each of the last six months from delivered
    ''' Sales, and writes them to Cust.Rank1 to Rank6. Ranks 1 to 5 come from the RankData
    ''' thresholds, 6 means no threshold was reached, and 7 means no rank applies.
    ''' </summary>
    Public Sub RankMake()

        Dim strSQL As String
        Dim intCount As Integer
        Dim strWhere As String
        Dim i, j1 As Integer
        Dim intBuff1() As Integer
        Dim dblBuff1() As Decimal
        Dim dblTotal As Decimal
        Dim wMonth As String
        Dim c_Month1 As String
        Dim strRankMonth() As String

        Dim intRk1, intRk2 As Short
        Dim emax As Short

        ' The highest customer ID sizes CustRank, because customer IDs are used directly as its
        ' first index.
        strSQL = "select max(ID) from Cust"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read
                    intCount = IIf(IsDBNull(pRS(0)), 0, pRS(0))
                Loop
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        If intCount > 0 Then
            ' CustRank(ID, n) accumulates the order count and money for customer ID, n months
            ' before the current month. An empty Cust table stops the routine with a message.
            ReDim CustRank(intCount, 6)
        Else
            ' Closed, not disposed: Mono leaves the calling window disabled when a dialog is
            ' disposed inside its ShowDialog. Hidden, so it is not activated again (and rerun)
            ' once the message closes.
            frmCustRankSub.Close()
            frmCustRankSub.Hide()
            MsgBox("顧客が未登録です。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If
        frmCustRankSub.prgRank.Value = 1
        frmCustRankSub.prgRank.Visible = True
        Application.DoEvents()

        ' A RankData.YN of 0 stops the routine before any customer is touched.
        If RankData.YN = 0 Then
            frmCustRankSub.Close()
            frmCustRankSub.Hide()
            MsgBox("ランク分けの条件が設定されていません。", MsgBoxStyle.Exclamation)
            Exit Sub
        End If

        Cursor.Current = Cursors.WaitCursor

        ' The form is disabled while DoEvents keeps the progress bar painting, so the user cannot
        ' act on the form during the run.
        frmCustRankSub.Enabled = False
        ' The window covers six months up to last month. With the current month being March,
        ' c_Month1 is the yyyyMM for last September and wMonth is the one for February.
        c_Month1 = Format(DateAdd(DateInterval.Month, -6, Date.Parse(Now)), "yyyyMM")
        wMonth = Format(DateAdd(DateInterval.Month, -1, Date.Parse(Now)), "yyyyMM")

        ' DeliEndTime is rebuilt as zero-padded yyyyMM text, and its ordering matches the numeric
        ' bounds. That lets the BETWEEN cross a year end.
        strWhere = " where (cast(DATEPART(yy,DeliEndTime) as varchar(4)) + RIGHT('00' + cast(DATEPART(mm,DeliEndTime) as varchar(2)),2)) " _
        & " between " & c_Month1 & " and " & wMonth

        strSQL = "select DATEPART(mm,DeliEndTime),ID,Num,Money from Sales" & strWhere

        ' Each sale can hold up to 50 items, stored at indexes 1 to 50. Both buffers are cleared
        ' for every row so that a shorter sale does not inherit values from the previous one.
        ReDim intBuff1(50)
        ReDim dblBuff1(50)

        sqlCom.CommandText = strSQL
        Dim d_Month As Short
        Dim n_Month As Short


        Dim Num() As String
        Dim moneys() As String


        'CustRankは０からスタートするのでその時は１をスタートに
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read
                    '   デリバリー終了時間が６ヶ月間の総売り上げを計算する

                    dblTotal = 0
                    Array.Clear(intBuff1, 0, intBuff1.Length)
                    Array.Clear(dblBuff1, 0, dblBuff1.Length)
                    '注文数の読み込み

                    Num = Nothing
                    ' Index 0 of each split is skipped, because item values start at index 1.
                    Num = Split(pRS("Num"), vbTab)
                    For i = 1 To UBound(Num)

                        intBuff1(i) = CShort(Num(i))
                    Next

                    moneys = Nothing
                    moneys = Split(pRS("Money"), vbTab)
                    For i = 1 To UBound(moneys)

                        dblBuff1(i) = moneys(i)
                    Next

                    ' Adds price times quantity and stops at the first quantity that is zero or
                    ' less. For example, Num "\t2\t1" and Money "\t500\t300" give 2*500 + 1*300 =
                    ' 1300.
                    For i = 1 To 50
                        '注文メニュウ分ループ
                        If intBuff1(i) > 0 Then
                            dblTotal = dblTotal + dblBuff1(i) * intBuff1(i)
                        Else
                            Exit For
                        End If
                    Next

                    ' Converts the delivery month into months ago, wrapping across the year. With
                    ' the current month 3, a delivery in month 11 gives 3-11 = -8, then 12-8 = 4;
                    ' a delivery in month 2 gives 1.
                    If Month(Date.Parse(Now)) - pRS(0) < 0 Then
                        n_Month = 12 + (Month(Date.Parse(Now)) - pRS(0))
                    Else
                        n_Month = Month(Date.Parse(Now)) - pRS(0)
                    End If

                    ' Rows with ID 0 or below are not counted for any customer.
                    If pRS("ID") > 0 Then

                        CustRank(pRS("ID"), n_Month).Num = CustRank(pRS("ID"), n_Month).Num + 1
                        CustRank(pRS("ID"), n_Month).Money = CustRank(pRS("ID"), n_Month).Money + dblTotal

                    End If
                Loop
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try
        '一ヶ月ずつのデータが出来た

        Dim MonthRank(6) As Short
        ' The progress bar advances once per 100 customers. For 250 customers, Maximum is
        ' Int(2.5)+1 = 3 and Value climbs from 0 to 2.
        frmCustRankSub.prgRank.Maximum = Int(UBound(CustRank) / 100) + 1

        ReDim strRankMonth(6)
        Dim l_MsTime As String
        For i = 0 To 6
            ' strRankMonth(i) holds the year and month i months back, in the same form as
            ' l_MsTime, so the first-visit month can be matched against it below.
            strRankMonth(i) = Format(DateAdd(DateInterval.Month, i * -1, Date.Parse(Now)), "yyyMM")

        Next

        With RankData
            For j1 = 1 To UBound(CustRank)

                ' If customer j1 has no row in Cust, ranking is skipped and execution jumps
                ' straight to the update at MakeSkip.
                strSQL = "select FirstDay from Cust where ID = " & j1
                sqlCom.CommandText = strSQL
                Try
                    pRS = sqlCom.ExecuteReader
                    If pRS.HasRows Then
                        Do While pRS.Read
                            l_MsTime = Format(pRS(0), "yyyyMM")
                        Loop
                    Else
                        GoTo MakeSkip
                    End If
                Catch ex As Exception
                    DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try
                ' A d_Month of 10 means the first visit is not within the current month or the six
                ' months before it.
                d_Month = 10
                For i = 0 To 6

                    If l_MsTime = strRankMonth(i) Then
                        d_Month = i

                        Exit For
                    End If
                Next
                ' A customer whose FirstDay is earlier than 197001, or whose first visit falls in
                ' the current month (d_Month 0), gets 7 for every month.
                If l_MsTime < "197001" Or d_Month = 0 Then
                    For i = 1 To 6
                        MonthRank(i) = 7
                    Next
                Else


                    Array.Clear(MonthRank, 0, MonthRank.Length)
                    For i = 1 To 6

                        ' Each rank starts at 6, which means no threshold was met. It also stays 6
                        ' when that test is turned off, so a disabled test never outranks the
                        ' enabled one.
                        intRk1 = 6
                        intRk2 = 6
                        If .Num_Use = 1 Then

                            With CustRank(j1, i)
                                If .Num >= RankData.NumS Then
                                    intRk1 = 1
                                ElseIf .Num >= RankData.NumA Then
                                    intRk1 = 2
                                ElseIf .Num >= RankData.NumB Then
                                    intRk1 = 3
                                ElseIf .Num >= RankData.NumC Then
                                    intRk1 = 4
                                ElseIf .Num >= RankData.NumD Then
                                    intRk1 = 5
                                End If
                            End With
                        End If

                        If .Money_Use = 1 Then
                            With CustRank(j1, i)
                                If .Money >= RankData.MoneyS Then
                                    intRk2 = 1
                                ElseIf .Money >= RankData.MoneyA Then
                                    intRk2 = 2
                                ElseIf .Money >= RankData.MoneyB Then
                                    intRk2 = 3
                                ElseIf .Money >= RankData.MoneyC Then
                                    intRk2 = 4
                                ElseIf .Money >= RankData.MoneyD Then
                                    intRk2 = 5
                                End If
                            End With
                        End If

                        ' The better (smaller) of the two ranks wins. For example, a count rank of
                        ' 2 and a money rank of 4 give 2.
                        MonthRank(i) = IIf(intRk1 < intRk2, intRk1, intRk2)
                        ' Months older than the first visit are set to 7. With d_Month 2,
                        ' MonthRank(3) through MonthRank(6) become 7. n_Month is reused here as a
                        ' loop variable.
                        For n_Month = 1 To 6
                            If d_Month = n_Month Then
                                For emax = n_Month + 1 To 6
                                    MonthRank(emax) = 7
                                Next
                            End If

                        Next
                    Next


                End If
MakeSkip:
                'エラーを起こしても無事更新する
                strSQL = "update Cust set Rank1 = " & MonthRank(1) & " ,Rank2 = " & MonthRank(2) & " ,Rank3 = " & MonthRank(3) & "  ,Rank4 = " & MonthRank(4) & " ,Rank5 = " & MonthRank(5) & " ,Rank6 = " & MonthRank(6) & " where ID = " & j1
                sqlCom.CommandText = strSQL
                Try
                    sqlCom.ExecuteNonQuery()
                Catch ex As Exception
                    DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
                Finally
                    pRS.Close()
                End Try
                frmCustRankSub.prgRank.Value = Int(j1 / 100)
                Application.DoEvents()
            Next
        End With
        '追加人数の誤算を更新

        strSQL = "update Cust set Rank1 = 7 ,Rank2 = 7 ,Rank3 = 7 ,Rank4 = 7 ,Rank5 = 7 ,Rank6 = 7 where Tel1 = '000'"
        sqlCom.CommandText = strSQL
        Try
            sqlCom.ExecuteNonQuery()
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
        Finally
            pRS.Close()
        End Try

        ' Mono ignores Close on a disabled form. Closed and hidden, not disposed, as above.
        frmCustRankSub.Enabled = True
        frmCustRankSub.Close()
        frmCustRankSub.Hide()
        Cursor.Current = Cursors.Default
        ' The current month number is stored under CUST/MONTH when the ranking finishes.
        SaveSetting("Deli_taro", "CUST", "MONTH", Month(Date.Parse(Now)))
        MsgBox("ランクの更新が完了しました。", MsgBoxStyle.Information)

    End Sub

    ''' <summary>
    ''' Its fields mirror the columns of the Tel table.
    ''' </summary>
    Public Structure TelTable
        Dim Tel As String
        Dim Name As String
        Dim Zip As String
        Dim Address As String
    End Structure
    ''' <summary>
    ''' Doubles each single quote so the text can be placed inside a SQL string literal. For
    ''' example, it's becomes it''s.
    ''' </summary>
    Public Function addSlashes(ByVal pString As String) As String

        Dim pBuff As String

        pBuff = Replace(pString, "'", "''")

        addSlashes = pBuff

    End Function
    ''' <summary>
    ''' Returns the highest Cust.ID. It returns 0 when the table is empty, when MAX yields NULL, or
    ''' when the query fails.
    ''' </summary>
    Public Function GetMaxID() As Integer

        Dim strSQL As String

        strSQL = "select max(ID) from Cust"
        sqlCom.CommandText = strSQL
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                Do While pRS.Read

                    If IsDBNull(pRS(0)) Then
                        GetMaxID = 0
                    Else

                        GetMaxID = pRS(0)
                    End If

                Loop
            Else
                GetMaxID = 0
            End If
        Catch ex As Exception
            DB_Error(ex.Message & New StackFrame(1).GetMethod.Name)
            GetMaxID = 0
        Finally
            pRS.Close()
        End Try

    End Function


    ''' <summary>
    ''' Returns the highest SKey already used for the order day, checked across both Sales and
    ''' Sales_log, or 0 when the day has none.
    ''' </summary>
    Public Function GetMaxKey() As Short

        Dim s As String
        Dim strSQL As String

        Dim MaxKeySS1 As Short
        Dim MaxKeySS2 As Short

        ' When pblnOrderDay is set, pstrOrderDay is used as the day; otherwise today is used as
        ' yyyyMMdd, matching the char(8) Day column.
        If pblnOrderDay Then

            s = pstrOrderDay
        Else
            s = Format(Now(), "yyyyMMdd")

        End If


        strSQL = "select max(SKey) from Sales" & _
                " where Day = @Day"
        sqlCom2.CommandText = strSQL
        sqlCom2.Parameters.Clear()
        sqlCom2.Parameters.AddWithValue("@Day", If(s, ""))
        Try
            pRS2 = sqlCom2.ExecuteReader
            If pRS2.HasRows Then
                Do While pRS2.Read

                    ' For a day with no sales, MAX returns one row whose value is NULL. Assigning
                    ' that DBNull to a Short throws, and the Catch turns it into 0.
                    MaxKeySS1 = pRS2(0)

                Loop
            Else
                MaxKeySS1 = 0

            End If
        Catch ex As Exception
            MaxKeySS1 = 0
        Finally
            pRS2.Close()
        End Try


        strSQL = "select max(SKey) from Sales_log" & _
           " where Day = @Day"
        ' The @Day parameter added for the first query is reused here, which is why Parameters are
        ' cleared only in this second Finally.
        sqlCom2.CommandText = strSQL
        Try
            pRS2 = sqlCom2.ExecuteReader
            If pRS2.HasRows Then
                Do While pRS2.Read

                    MaxKeySS2 = pRS2(0)

                Loop
            Else
                MaxKeySS2 = 0

            End If
        Catch ex As Exception
            MaxKeySS2 = 0
        Finally
            sqlCom2.Parameters.Clear()
            pRS2.Close()
        End Try

        ' With 5 in Sales and 7 in Sales_log for the same day, the function returns 7.
        If MaxKeySS1 > MaxKeySS2 Then
            Return MaxKeySS1
        Else
            Return MaxKeySS2
        End If


    End Function

    ''' <summary>
    ''' Looks up a town name for a postal code in ZipDB's zipdata table. It then reconnects pConnect
    ''' to deli, because the lookup borrows that shared connection.
    ''' </summary>
    Public Function AddressByZip(ByVal strZip As String) As String
        Dim intCount As Short
        Dim strBuff As String

        Try
            pConnect.Close()
        Catch ex As Exception

        End Try


        If GetSetting("Deli_taro", "PROKEY", "SQLNIN", "0") = "1" Then
            strBuff = " User Id=sa;Password=YOUR_SA_PASSWORD;"
        Else
            strBuff = " Integrated Security=True;"
        End If

        ' データベースに接続するための情報（Server と Database）を設定
        pConnect.ConnectionString = "server=" & pConNameSQL & ";Initial Catalog= ZipDB;User Instance=false;" & strBuff

        ' データベースへの接続を試みる
        Try
            pConnect.Open()
        Catch ex As Exception
            MsgBox("コンピュータ名：" & pConName & "上の" & pConNameSQL & " に接続できません。AddressByZip" & vbNewLine & _
                   pConName & "の" & My.Application.Info.Title & "を起動させて下さい。" & vbNewLine & Err.Description, MsgBoxStyle.Exclamation)
            ' Under Option Strict Off, the 0 is converted to the string "0". DB_Connect restores
            ' the deli connection before the function exits.
            AddressByZip = 0
            DB_Connect()
            Exit Function
        End Try

        strSQL = "select * from zipdata WHERE zip = @zip"
        intCount = 0
        strBuff = Nothing
        sqlCom.CommandText = strSQL
        sqlCom.Parameters.Clear()
        sqlCom.Parameters.AddWithValue("@zip", If(strZip, ""))
        Try
            pRS = sqlCom.ExecuteReader
            If pRS.HasRows Then
                ' Only the last matching row is kept, cut to 20 characters. The loop stops after
                ' the 11th row, and "不明" is returned when no row matches or the query fails.
                Do While pRS.Read

                    strBuff = Left(pRS("town"), 20)
                    intCount = intCount + 1
                    If intCount > 10 Then
                        Exit Do
                    End If

                Loop
            Else
                strBuff = "不明"

            End If
        Catch ex As Exception
            strBuff = "不明"
        Finally
            sqlCom.Parameters.Clear()
            pRS.Close()
        End Try
        ' The special code "その他" always returns itself, whatever the lookup found.
        If strZip = "その他" Then strBuff = "その他"
        AddressByZip = strBuff
        ' Closing first lets DB_Connect change the connection string back to deli.
        pConnect.Close()
        DB_Connect()
    End Function

End Module
