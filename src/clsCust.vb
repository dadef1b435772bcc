''' <summary>
''' Holds one row of the Cust table in public fields and moves it to and from the database through
''' the shared command sqlCom, building each SQL statement as text. The constructor calls GetData,
''' so a new instance is either filled from the row with that ID or cleared by ResetData when none
''' matches. RecData inserts the fields as a new row, UpdateData rewrites the row whose ID equals
''' the ID field, and DelData removes a row by the ID passed in. Exceptions go to DB_Error with the
''' caller's method name, and insert, update and delete count as done only when exactly one row is
''' affected.
''' </summary>
Public Class clsCust

    'ID
    Public ID As Long
    '電話１
    Public Tel1 As String
    '電話２
    Public Tel2 As String
    '氏名
    Public Name As String
    '氏名ｶﾅ
    Public NameKana As String
    '郵便番号
    Public Zip As String
    '市区町村
    Public ShiKu As String
    '番地
    Public Banchi As String
    'ポイント
    Public Poi As Long
    'ビル名
    Public Building As String
    '初回注文日
    Public FirstDay As Date
    '最終注文日
    Public LastDay As Date
    '注文数
    Public Num As Long
    '同期済みフラグ
    Public Douki As Short
    '登録日
    Public Kinyu As Date
    'その他
    Public Etc As String
    'DMフラグ
    Public DM As Short
    '誕生日
    Public Birth As Date
    '性別
    Public Sex As Short
    'メールアドレス
    Public Mail As String
    'ランク
    Public Rank(6) As Short
    '地図画像のID
    Public FigID As String
    '経度
    Public Keido As Long
    '緯度
    Public Ido As Long
    '掛け売りフラグ
    Public Kake As Short
    '得割区分
    Public TokuWari As String
    'ポイント外フラグ
    Public PoiOut As Short
    'プロパティ
    Public Attr As String

    'コンストラクタ
    Public Sub New(ByVal intID As Long)

        'データを取得
        Call GetData(intID)

    End Sub

    'SQL文字列内のシングルクォートをエスケープ
    Private Shared Function Esc(ByVal s As String) As String
        ' Doubles each single quote so text stays inside its SQL literal, e.g. it's becomes it''s;
        ' each string column written by RecData and UpdateData passes through here.
        Return Replace(s, "'", "''")
    End Function

    'データ登録
    Public Function RecData() As Long

        '返り値の定義
        RecData = 0

        ' Returns the ID when the insert reports one affected row, otherwise 0. The Tel2 step
        ' below changes the field itself, and because VB compares Nothing as an empty string, both
        ' Nothing and "" become "-1".
        Dim word As String

        '電話２が空なら
        If Tel2 = Nothing Then Tel2 = "-1"

        '追加SQL文の生成
        word = "insert into Cust" _
             & " (ID,Tel1,Tel2,Name,NameKana,Zip,ShiKu,Banchi,Poi,Building,FirstDay,LastDay,Num,Douki,Etc,DM,Kinyu,Birth,Sex,Mail,Rank1,Rank2,Rank3,Rank4,Rank5,Rank6,Kake,TokuWari,PoiOut,Attr)" _
             & " values(" _
             & ID & ",'" _
             & Esc(Tel1) & "','" _
             & Esc(Tel2) & "','" _
             & Esc(Name) & "','" _
             & Esc(NameKana) & "','" _
             & Esc(Zip) & "','" _
             & Esc(ShiKu) & "','" _
             & Esc(Banchi) & "'," _
             & Poi & ",'" _
             & Esc(Building) & "','" _
             & FirstDay & "','" _
             & LastDay & "'," _
             & Num & "," _
             & Douki & ",'" _
             & Esc(Etc) & "','" _
             & DM & "','" _
             & Date.Parse(Kinyu) & "','" _
             & Date.Parse(Birth) & "','" _
             & Sex & "','" _
             & Esc(Mail) & "', '7' ,'7' ,'7' ,'7' ,'7' ,'7' ," _
             & Kake & ",'" _
             & Esc(TokuWari) & "'," _
             & PoiOut & ",'" _
             & Esc(Attr) & "')"

        'SQL文設定
        sqlCom.CommandText = word

        ' Rank1 to Rank6 are always written as 7 whatever Rank holds, and FigID, Keido and Ido are
        ' left out of the insert. Dates and numbers enter the statement through their default
        ' string conversion, so the text follows the current culture.
        Try
            '実行
            Dim ret As Short
            ' ExecuteNonQuery returns the affected-row count; anything but 1, or an exception,
            ' leaves the result at 0.
            ret = sqlCom.ExecuteNonQuery
            '登録成功なら
            If ret = 1 Then RecData = ID
            '例外が発生した時
        Catch e As Exception
            'エラーメッセージ表示
            Call DB_Error(e.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
        End Try

    End Function

    'リセット
    Public Sub ResetData()

        ' Strings go to Nothing, numbers and flags to 0, and dates to Nothing, which is
        ' Date.MinValue. Birth gets 1901/1/1, the value GetData uses for a null birthday. Rank(0)
        ' is left alone, since only indexes 1 to 6 map to columns.
        With Me

            .ID = 0
            .Tel1 = Nothing
            .Tel2 = Nothing
            .Name = Nothing
            .NameKana = Nothing
            .Zip = Nothing
            .ShiKu = Nothing
            .Banchi = Nothing
            .Poi = 0
            .Building = Nothing
            .FirstDay = Nothing
            .LastDay = Nothing
            .Num = 0
            .Douki = 0
            .Kinyu = Nothing
            .Etc = Nothing
            .DM = 0
            .Birth = Date.Parse("1901/1/1")
            .Sex = 0
            .Mail = Nothing
            .Rank(1) = 0
            .Rank(2) = 0
            .Rank(3) = 0
            .Rank(4) = 0
            .Rank(5) = 0
            .Rank(6) = 0
            .FigID = Nothing
            .Keido = 0
            .Ido = 0
            .Kake = 0
            .TokuWari = Nothing
            .PoiOut = 0
            .Attr = Nothing

        End With

    End Sub

    'データ取得
    Public Function GetData(ByVal intID As Long) As Boolean

        '返り値の定義
        GetData = False

        'SQL文の生成
        Dim Word As String
        ' The ID is quoted, e.g. intID 42 gives where ID = '42'. Returns True only when a row is
        ' found and copied; with no row the fields are cleared and False is returned.
        Word = "select * from Cust where ID = '" & intID & "'"

        'SQL文の設定
        sqlCom.CommandText = Word

        '登録
        Try
            'データリーダを取得
            pRS = sqlCom.ExecuteReader

            'データの行を探すぞ！
            If pRS.HasRows = True Then

                '直ちにデータを読む
                pRS.Read()

                ' Only the first matching row is read. Most columns map DBNull to Nothing or 0,
                ' but ID, Douki, DM, Sex and Rank1 to Rank6 are assigned directly, so a null there
                ' throws into the Catch, leaving GetData False with some fields already
                ' overwritten.
                With Me

                    'データを設定
                    .ID = pRS("ID")
                    .Tel1 = IIf(IsDBNull(pRS("Tel1")), Nothing, pRS("Tel1"))
                    .Tel2 = IIf(IsDBNull(pRS("Tel2")), Nothing, pRS("Tel2"))
                    .Name = IIf(IsDBNull(pRS("Name")), Nothing, pRS("Name"))
                    .NameKana = IIf(IsDBNull(pRS("NameKana")), Nothing, pRS("NameKana"))
                    .Zip = IIf(IsDBNull(pRS("Zip")), Nothing, pRS("Zip"))
                    .ShiKu = IIf(IsDBNull(pRS("ShiKu")), Nothing, pRS("ShiKu"))
                    .Banchi = IIf(IsDBNull(pRS("Banchi")), Nothing, pRS("Banchi"))
                    .Poi = IIf(IsDBNull(pRS("Poi")), 0, pRS("Poi"))
                    .Building = IIf(IsDBNull(pRS("Building")), Nothing, pRS("Building"))
                    .FirstDay = IIf(IsDBNull(pRS("FirstDay")), Nothing, pRS("FirstDay"))
                    .LastDay = IIf(IsDBNull(pRS("LastDay")), Nothing, pRS("LastDay"))
                    .Num = IIf(IsDBNull(pRS("Num")), 0, pRS("Num"))
                    .Douki = pRS("Douki")
                    .Kinyu = IIf(IsDBNull(pRS("Kinyu")), Nothing, pRS("Kinyu"))
                    .Etc = IIf(IsDBNull(pRS("Etc")), Nothing, pRS("Etc"))
                    .DM = pRS("DM")
                    ' A null birthday gets the same 1901/1/1 placeholder that ResetData sets.
                    .Birth = IIf(IsDBNull(pRS("Birth")), Date.Parse("1901/1/1"), pRS("Birth"))
                    .Sex = pRS("Sex")
                    .Mail = IIf(IsDBNull(pRS("Mail")), Nothing, pRS("Mail"))
                    .Rank(1) = pRS("Rank1")
                    .Rank(2) = pRS("Rank2")
                    .Rank(3) = pRS("Rank3")
                    .Rank(4) = pRS("Rank4")
                    .Rank(5) = pRS("Rank5")
                    .Rank(6) = pRS("Rank6")
                    .FigID = IIf(IsDBNull(pRS("FigID")), Nothing, pRS("FigID"))
                    .Keido = IIf(IsDBNull(pRS("Keido")), 0, pRS("Keido"))
                    .Ido = IIf(IsDBNull(pRS("Ido")), 0, pRS("Ido"))
                    ' The boolean column is stored as 1 or 0 in the Short field.
                    .Kake = IIf(pRS("Kake") = True, 1, 0)
                    .TokuWari = IIf(IsDBNull(pRS("TokuWari")), Nothing, pRS("TokuWari"))
                    ' PoiOut is converted the same way, with a null column also giving 0.
                    If IsDBNull(pRS("PoiOut")) = True Then
                        .PoiOut = 0
                    Else
                        If pRS("PoiOut") = False Then
                            .PoiOut = 0
                        Else
                            .PoiOut = 1
                        End If
                    End If
                    .Attr = IIf(IsDBNull(pRS("Attr")), Nothing, pRS("Attr"))

                End With

                GetData = True

            Else

                'リセット
                Call ResetData()

                'データの行が無いぞ！
            End If

            '例外が発生した時
        Catch e As Exception
            'エラーメッセージ表示
            Call DB_Error(e.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
        Finally
            'データリーダを閉じる
            If pRS IsNot Nothing Then pRS.Close()
        End Try

    End Function

    '削除
    Public Function DelData(ByVal intID As Long) As Boolean

        '返り値の定義
        DelData = False

        'SQL文の生成
        Dim Word As String
        ' Returns True only when exactly one row is deleted; an unknown ID or an exception gives
        ' False. Works from intID alone and leaves the fields unchanged.
        Word = "delete from Cust where ID = '" & intID & "'"

        'SQL文の設定
        sqlCom.CommandText = Word

        Try
            '実行
            If sqlCom.ExecuteNonQuery() = 1 Then DelData = True

            '例外発生
        Catch e As Exception
            'エラーメッセージ表示
            Call DB_Error(e.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
        End Try

    End Function

    'データ変更
    Public Function UpdateData() As Boolean

        '返り値の定義
        UpdateData = False

        '追加SQL文の生成
        Dim word As String
        With Me
            ' Every column, ID included, is set from the fields and the row is chosen by the same
            ' ID. Unlike RecData, Rank1 to Rank6 come from the Rank array and Tel2 is written
            ' without the "-1" substitution; FigID, Keido and Ido are not written.
            word = "update Cust set ID ='" & .ID & "'" _
                 & ",Tel1 = '" & Esc(.Tel1) _
                 & "',Tel2 = '" & Esc(.Tel2) _
                 & "',Name = '" & Esc(.Name) _
                 & "',NameKana = '" & Esc(.NameKana) _
                 & "',Zip = '" & Esc(.Zip) _
                 & "',ShiKu = '" & Esc(.ShiKu) _
                 & "',Banchi = '" & Esc(.Banchi) _
                 & "',Poi = '" & .Poi _
                 & "',Building = '" & Esc(.Building) _
                 & "',FirstDay = '" & .FirstDay _
                 & "',LastDay = '" & .LastDay _
                 & "',Num = '" & .Num _
                 & "',Douki = '" & .Douki _
                 & "',Kinyu = '" & .Kinyu _
                 & "',Etc ='" & Esc(.Etc) _
                 & "',DM ='" & .DM _
                 & "',Birth = '" & .Birth _
                 & "',Sex = " & .Sex _
                 & ",Mail = '" & Esc(.Mail) _
                 & "',Rank1 = '" & .Rank(1) _
                 & "',Rank2 = '" & .Rank(2) _
                 & "',Rank3 = '" & .Rank(3) _
                 & "',Rank4 = '" & .Rank(4) _
                 & "',Rank5 = '" & .Rank(5) _
                 & "',Rank6 = '" & .Rank(6) _
                 & "',Kake = '" & .Kake _
                 & "',Tokuwari = '" & Esc(.TokuWari) _
                 & "',PoiOut = " & .PoiOut _
                 & ",Attr = '" & Esc(.Attr) _
                 & "' where ID = " & .ID
        End With

        'SQL文設定
        sqlCom.CommandText = word

        ' ret starts at 0, so an exception in the Try leaves UpdateData False.
        Dim ret As Integer

        Try
            '実行
            ret = sqlCom.ExecuteNonQuery()
            '例外発生時
        Catch e As Exception
            'エラーメッセージ表示
            Call DB_Error(e.Message & New System.Diagnostics.StackFrame(1).GetMethod().Name)
        End Try

        '変更成功なら
        If ret = 1 Then UpdateData = True

    End Function

End Class
