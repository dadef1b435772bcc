' Carries two strings to the handlers of a conversion event: the furigana reading and the
' converted result. Each is set once in the constructor and is then read-only.
Namespace IMEComp

    Public Class ConvertedEventArgs
        Inherits EventArgs

        Public Sub New(ByVal f As String, ByVal r As String)
            m_Furigana = f
            m_Result = r
        End Sub

        Public ReadOnly Property FuriganaString() As String
            Get
                Return m_Furigana
            End Get
        End Property

        Public ReadOnly Property ResultString() As String
            Get
                Return m_Result
            End Get
        End Property

        Private m_Furigana As String
        Private m_Result As String
    End Class

End Namespace
