Option Strict Off
Option Explicit On

Module modCustomize

	'POSプリンタ　マジックナンバー
	Public pshtCMZ As Short		'初期化にデバイス設定で値を使用
	Public Const CMZ_NONE As Short = 0
	Public Const CMZ_ishida As Short = 1

    ''' <summary>
    ''' Writes the current sale in modDB.SalesData to a CSV file on the desktop, and does nothing
    ''' when the code passed is CMZ_NONE.
    ''' </summary>
    Public Sub putSalesCSV(ByVal pshtCMZ As Short)
        Dim dbTGKTTL As Decimal
        Dim dbCYGTO As Decimal
        Dim dbTGKTTL2 As Decimal
        Dim i As Short
        Dim j As Short
        Dim Sky As String
        Dim dbWaris As Decimal

        If pshtCMZ = CMZ_NONE Then Exit Sub

        dbTGKTTL = 0
        dbTGKTTL2 = 0
        'マスタの割引設定は税抜に
        '商品登録時に料金チェックしてるので、特にif文では判定しない
        '割引行にて入力されるので、ここでは足さないよう戻しました。
        For i = 1 To 50

            If modDB.SalesData.Goods(i) = vbNullString Then Exit For

            dbTGKTTL = dbTGKTTL + modDB.SalesData.Money(i) * modDB.SalesData.Num(i)

        Next

        ' The loop stops at the first empty Goods entry, so j is the number of filled lines: an
        ' empty fourth entry gives j = 3, and 50 filled entries give i = 51 and j = 50.
        j = i - 1
        '/*
        '*レシート番号　日付（西暦無し４桁）変換
        '*
        '*/
        Sky = modDB.SalesData.Day.Substring(4, 4) + modDB.SalesData.Skey.ToString("000")

        '/*付加金設定
        dbWaris = 0
        dbCYGTO = 0
        Dim d As Single
        d = CSng(modDB.ShopData.Tax / 100) '消費税率
        dbWaris = modDB.SalesData.Wari + modDB.SalesData.WariPo

        dbTGKTTL = dbTGKTTL + dbWaris

        '外税
        If modDB.ShopData.TaxView = 0 Then
            ' Outside tax is added on top: a total of 1000 at 10% gives tax 100 and a grand total
            ' of 1100.
            dbCYGTO = dbTGKTTL * d
            dbTGKTTL2 = dbTGKTTL + dbCYGTO
        Else '内税
            ' Inside tax is extracted from the total: 1000 at 10% gives 1000 × 0.1 / 1.1 ≈ 90.91,
            ' and the total stays 1000.
            dbCYGTO = (dbTGKTTL * d) / (1 + d)
            dbTGKTTL2 = dbTGKTTL
        End If

        Dim filenum As Short
        filenum = FreeFile()
        Try
            ' OpenMode.Output replaces any file already there with the same slip number.
            FileOpen(filenum, Environment.GetFolderPath(System.Environment.SpecialFolder.Desktop) + "\" + Sky + ".csv", OpenMode.Output)
            'タイトル
            WriteLine(filenum, "SLIP No.", "DESCRIPTION", "QUANTITY", "PRICE", "DISCOUNT", "SUBTOTAL", "TAX", "TOTAL")
            For i = 1 To j
                ' Only the first row carries the discount and the totals; later rows leave those
                ' columns out.
                If i = 1 Then
                    WriteLine(filenum, Sky, modDB.SalesData.Goods(i), modDB.SalesData.Num(i).ToString(), modDB.SalesData.Money(i).ToString("0.##"), dbWaris.ToString("0.##"), dbTGKTTL.ToString("0.##"), dbCYGTO.ToString("0.##"), dbTGKTTL2.ToString("0.##"))
                Else
                    WriteLine(filenum, Sky, modDB.SalesData.Goods(i), modDB.SalesData.Num(i).ToString(), modDB.SalesData.Money(i).ToString("0.##"))

                End If
            Next

        Catch ex As Exception
            MsgBox("売上CSVファイル書き込みエラー", MsgBoxStyle.Exclamation)
        End Try
        FileClose(filenum)

    End Sub

End Module
