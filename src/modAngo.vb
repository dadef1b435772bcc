''' <summary>
''' Licence-key decoder. The key format is not part of this code: FKaidoku refuses every key
''' (returns vbNullString), so UserCheck shows its protect-key error on every start that has a
''' stored key.
''' </summary>
Module modAngo
    Public Function FKaidoku(ByVal strKey As String) As String
        Return vbNullString
    End Function
End Module
