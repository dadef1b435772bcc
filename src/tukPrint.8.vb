' SCAFFOLD: CardDrawDC_Nohin_DOT is written by its owner
Partial Module tukPrint
    ''' <summary>
    ''' 図形描画準備：詳細設定の「納品書に挿入するイラスト」が「挿入する」なら、そのファイルを
    ''' 用紙の左・上から FIG_X・FIG_Y (mm) の位置に描く。g は mm 単位 (frmPreview)。
    ''' 位置には各レイアウトの文字と同じく印刷補正 (sngLeftMargin・sngTopMargin) を足す。
    ''' </summary>
    Sub FigSet(ByVal g As Graphics)
        Dim strPath As String

        If GetSetting("Deli_taro", "SET", "FIG", "0") <> "1" Then Exit Sub
        strPath = GetSetting("Deli_taro", "SET", "FIG_PATH", "")
        If strPath = vbNullString OrElse Not System.IO.File.Exists(strPath) Then Exit Sub

        Using img As Image = Image.FromFile(strPath)
            g.DrawImage(img, sngLeftMargin + CSng(GetSetting("Deli_taro", "SET", "FIG_X", "0")), _
                        sngTopMargin + CSng(GetSetting("Deli_taro", "SET", "FIG_Y", "0")))
        End Using
    End Sub
    Function CardDrawDC_Nohin_DOT(ByVal g As Graphics, ByVal page As Short) As Short
    End Function
End Module
