''' <summary>
''' Words printed on the delivery note. pshtLANG picks the language: 0 Japanese, 1 English
''' (SET/ETC = "customer_a").
''' </summary>
Module modLang
    ''' <summary>
    ''' pshtLANG indexes every v_ array below, and each array holds two entries, so only 0 and 1 are
    ''' valid.
    ''' </summary>
    Public pshtLANG As Short

    Public v_na() As String
    Public v_nouhin() As String
    Public v_haitatsu() As String
    Public v_uriage() As String
    Public v_sama() As String
    Public v_tuuka() As String
    Public v_waribiki() As String
    Public v_pwaribiki() As String
    Public v_suuryo() As String
    Public v_syousai() As String
    Public v_kingaku() As String
    Public v_ruisekip() As String
    Public v_kakutokup() As String
    Public v_shiteinitiji() As String
    Public v_shokei() As String
    Public v_tax() As String
    Public v_seikyu() As String

    ''' <summary>
    ''' The arrays stay Nothing until this runs, so it must be called before any slip is drawn.
    ''' </summary>
    Public Sub initLang()
        ' The slip code matches Sitei and MenuSub against both entries with Array.IndexOf, so
        ' either language's value counts as no entry.
        v_na = New String() {"（なし）", "(None)"}
        v_nouhin = New String() {"納品書", "Delivery Note"}
        v_haitatsu = New String() {"配達伝票", "Delivery Slip"}
        v_uriage = New String() {"売上伝票", "Sales Slip"}
        v_sama = New String() {" 様", ""}
        ' Both languages share this prefix, which the slip prepends to a "#,0" Format pattern.
        v_tuuka = New String() {"\\", "\\"}
        v_waribiki = New String() {"サービス割引", "Discount"}
        v_pwaribiki = New String() {"ポイント割引", "Point Discount"}
        v_suuryo = New String() {"数量", "Qty"}
        v_syousai = New String() {"商品名", "Item"}
        v_kingaku = New String() {"金額", "Amount"}
        v_ruisekip = New String() {"累積P", "Total P"}
        v_kakutokup = New String() {"獲得P", "Earned P"}
        v_shiteinitiji = New String() {"指定日時", "Delivery Time"}
        v_shokei = New String() {"小計", "Subtotal"}
        v_tax = New String() {"消費税", "Tax"}
        v_seikyu = New String() {"ご請求額", "Amount Due"}
    End Sub
End Module
