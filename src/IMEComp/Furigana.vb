Imports MSIME

Namespace IMEComp

    ''' <summary>
    ''' Reading (フリガナ) capture for a name box. Each piece of text committed into the control
    ''' raises Converted once with its reading in half-width katakana and the text itself.
    ''' Under Mono there are no IME composition messages, so the control's TextChanged is watched:
    ''' the text newly inserted while the user is in the box is read through the IME
    ''' (IFELanguage.GetPhonetic, as frmOrder.cmdFuri_Click does). Text the program sets while the
    ''' box has no focus is not read, as the IME would not see it.
    ''' </summary>
    Public Class Furigana
        Public Event Converted(ByVal sender As Object, ByVal e As ConvertedEventArgs)

        Private WithEvents mCtl As Control
        '直前のテキスト
        Private mstrText As String

        Public Sub New(ByVal ctl As Control)
            mCtl = ctl
            mstrText = ctl.Text
        End Sub

        Private Sub mCtl_TextChanged(ByVal sender As Object, ByVal e As EventArgs) Handles mCtl.TextChanged
            Dim strOld As String = mstrText
            Dim strNew As String = mCtl.Text
            mstrText = strNew
            If Not mCtl.Focused Then Exit Sub

            '前後の変わらない部分を除いた、新しく入った文字列
            Dim intMae As Integer = 0
            Do While intMae < strOld.Length AndAlso intMae < strNew.Length AndAlso strOld(intMae) = strNew(intMae)
                intMae += 1
            Loop
            Dim intUshiro As Integer = 0
            Do While intUshiro < strOld.Length - intMae AndAlso intUshiro < strNew.Length - intMae _
                AndAlso strOld(strOld.Length - 1 - intUshiro) = strNew(strNew.Length - 1 - intUshiro)
                intUshiro += 1
            Loop
            Dim strResult As String = strNew.Substring(intMae, strNew.Length - intMae - intUshiro)
            If strResult = "" Then Exit Sub

            Dim objIME As New MSIME.MSIMEJPN
            Dim pIME As IFELanguage = objIME
            Dim strKana As String
            Try
                pIME.Open()
                strKana = pIME.GetPhonetic(strResult, 1, -1)
                pIME.Close()
            Catch ex As Exception
                ' IMEが使えない場合は読みを返さない
                Exit Sub
            End Try
            'ひらがなをカタカナに、カタカナを半角に変換する
            strKana = StrConv(strKana, VbStrConv.Katakana, &H411)
            strKana = StrConv(strKana, VbStrConv.Narrow, &H411)
            RaiseEvent Converted(Me, New ConvertedEventArgs(strKana, strResult))
        End Sub
    End Class

End Namespace
