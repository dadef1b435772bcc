' SCAFFOLD: FigSet and CardDrawDC_Nohin_DOT are written by their owners
Partial Module tukPrint
    Sub FigSet(ByVal g As Graphics)
    End Sub
    Function CardDrawDC_Nohin_DOT(ByVal g As Graphics, ByVal page As Short) As Short
    End Function
End Module
