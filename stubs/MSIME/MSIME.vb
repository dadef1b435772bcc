' Stand-in for the MSIME COM type library (Microsoft IME's reading service: coclass MSIMEJPN,
' interface IFELanguage) as used by frmOrder.Customer.vb (cmdFuri_Click) and IMEComp.Furigana.
' GetPhonetic hands the text to Debian's kakasi (kakasi -JK -HK -iutf8 -outf8: kanji and
' hiragana to katakana) and returns the full-width katakana reading. Half-width katakana in
' the input is widened first (NFKC), as kakasi garbles it. Letters, digits and symbols pass
' through. The kakasi program is looked up on PATH; the environment variable KAKASI may name
' another path. If kakasi cannot run, Open/GetPhonetic throw, as the IME does when absent.
Imports System.Diagnostics
Imports System.IO
Imports System.Text

Namespace MSIME

    Public Interface IFELanguage
        Sub Open()
        ''' <summary>The reading of text, from character start (1-based) for length characters (-1: to the end). request 1 asks for the reading.</summary>
        Function GetPhonetic(text As String, start As Integer, length As Integer) As String
        Sub Close()
    End Interface

    Public Class MSIMEJPN
        Implements IFELanguage

        Private Shared ReadOnly Property KakasiPath As String
            Get
                Dim p As String = Environment.GetEnvironmentVariable("KAKASI")
                Return If(String.IsNullOrEmpty(p), "kakasi", p)
            End Get
        End Property

        ''' <summary>Checks that kakasi runs.</summary>
        Public Sub Open() Implements IFELanguage.Open
            Run("")
        End Sub

        Public Function GetPhonetic(text As String, start As Integer, length As Integer) As String Implements IFELanguage.GetPhonetic
            If text Is Nothing Then Return ""
            Dim from As Integer = Math.Max(0, start - 1)
            If from >= text.Length Then Return ""
            text = If(length < 0, text.Substring(from), text.Substring(from, Math.Min(length, text.Length - from)))
            Return Run(text.Normalize(NormalizationForm.FormKC))
        End Function

        Public Sub Close() Implements IFELanguage.Close
        End Sub

        Private Shared Function Run(text As String) As String
            Dim psi As New ProcessStartInfo(KakasiPath, "-JK -HK -iutf8 -outf8") With {
                .UseShellExecute = False, .RedirectStandardInput = True, .RedirectStandardOutput = True,
                .RedirectStandardError = True, .CreateNoWindow = True, .StandardOutputEncoding = New UTF8Encoding(False)}
            Using p As Process = Process.Start(psi)
                Dim bytes As Byte() = New UTF8Encoding(False).GetBytes(text.Replace(vbCr, " ").Replace(vbLf, " ") & vbLf)
                p.StandardInput.BaseStream.Write(bytes, 0, bytes.Length)
                p.StandardInput.Close()
                Dim result As String = p.StandardOutput.ReadToEnd()
                p.StandardError.ReadToEnd()
                p.WaitForExit()
                If p.ExitCode <> 0 Then Throw New InvalidOperationException("kakasi exited with code " & p.ExitCode)
                Return result.TrimEnd(ControlChars.Cr, ControlChars.Lf)
            End Using
        End Function
    End Class

End Namespace
