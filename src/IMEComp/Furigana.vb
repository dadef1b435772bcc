' SCAFFOLD: replaced by the real class
Namespace IMEComp
    Public Class Furigana
        Public Event Converted(ByVal sender As Object, ByVal e As ConvertedEventArgs)
        Public Sub New(ByVal ctl As Control)
        End Sub
    End Class
End Namespace
