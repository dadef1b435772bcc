' Stand-in for Microsoft.PointOfService.dll (POS for .NET): PosExplorer, DeviceInfo, PosCommon,
' PosControlException, LineDisplay and PosPrinter, with only the members the program calls
' (frmMDI*.vb: line display "DeliLD"; frmPrinterR.vb: receipt printer "DeliPR").
' No device is driven. Instead:
'   * the receipt printer appends what PrintNormal prints (UPOS escape sequences removed; a
'     feed "|nlF" becomes n blank lines) to <dir>/<logical name>.txt, plus a bracketed line for
'     each CutPaper, DirectIO, SetBitmap and printed bitmap ("|1B"). Inside a transaction
'     (TransactionPrint Transaction ... Normal) the text is held and written at Normal.
'   * the line display writes the text it shows to <dir>/<logical name>.txt (replaced on each
'     DisplayText; emptied by ClearText).
' Configuration (environment variables):
'   POS_STANDIN_DEVICES  logical names that exist, comma separated (e.g. "DeliPR,DeliLD"),
'                        or "*" for any name. Unset or empty: no device exists, and
'                        PosExplorer.GetDevice throws PosControlException as for an
'                        unconfigured logical name.
'   POS_STANDIN_DIR      output folder; default ~/pos-standin. Created when needed.
Imports System.IO
Imports System.Text
Imports System.Text.RegularExpressions

Namespace Microsoft.PointOfService

    Public NotInheritable Class DeviceType
        Private Sub New()
        End Sub
        Public Const LineDisplay As String = "LineDisplay"
        Public Const PosPrinter As String = "PosPrinter"
    End Class

    Public Enum ControlState
        Closed = 1
        Idle = 2
        Busy = 3
        [Error] = 4
    End Enum

    Public Enum PowerReporting
        None = 0
        Standard = 1
        Advanced = 2
    End Enum

    Public Enum PowerNotification
        Disabled = 0
        Enabled = 1
    End Enum

    Public Enum PrinterStation
        None = 0
        Journal = 1
        Receipt = 2
        Slip = 4
    End Enum

    Public Enum PrinterTransactionControl
        Transaction = 11
        Normal = 12
    End Enum

    Public Enum MapMode
        Dots = 1
        Twips = 2
        English = 3
        Metric = 4
    End Enum

    Public Enum DisplayMarqueeFormat
        Walk = 0
        Place = 1
    End Enum

    Public Enum DisplayMarqueeType
        None = 0
        Up = 1
        Down = 2
        Left = 3
        Right = 4
        Init = 5
    End Enum

    Public Enum DisplayTextMode
        Normal = 0
        Blink = 1
        Reverse = 2
        BlinkReverse = 3
    End Enum

    Public Class PosControlException
        Inherits Exception
        Public Sub New(message As String)
            MyBase.New(message)
        End Sub
    End Class

    Public Class DeviceInfo
        Friend Sub New(type As String, logicalName As String)
            Me.Type = type
            Me.LogicalName = logicalName
        End Sub
        Public ReadOnly Property Type As String
        Public ReadOnly Property LogicalName As String
    End Class

    Public Class PosExplorer
        ''' <summary>Gives the device named by POS_STANDIN_DEVICES; throws PosControlException for any other name.</summary>
        Public Function GetDevice(type As String, logicalName As String) As DeviceInfo
            Dim names As String = If(Environment.GetEnvironmentVariable("POS_STANDIN_DEVICES"), "")
            For Each n As String In names.Split(","c)
                n = n.Trim()
                If n = "*" OrElse (n <> "" AndAlso String.Equals(n, logicalName, StringComparison.OrdinalIgnoreCase)) Then
                    Return New DeviceInfo(type, logicalName)
                End If
            Next
            Throw New PosControlException("No " & type & " device has the logical name '" & logicalName & "' (set POS_STANDIN_DEVICES).")
        End Function

        Public Function CreateInstance(device As DeviceInfo) As PosCommon
            If device Is Nothing Then Throw New ArgumentNullException(NameOf(device))
            Select Case device.Type
                Case DeviceType.PosPrinter : Return New PosPrinter(device.LogicalName)
                Case DeviceType.LineDisplay : Return New LineDisplay(device.LogicalName)
            End Select
            Throw New PosControlException("Device type '" & device.Type & "' is not supported.")
        End Function
    End Class

    ''' <summary>Open, Claim and DeviceEnabled in the order UPOS asks for; each wrong step throws PosControlException.</summary>
    Public MustInherit Class PosCommon
        Private _opened, _claimed, _enabled As Boolean
        Protected ReadOnly OutputFile As String

        Protected Sub New(logicalName As String)
            Dim dir As String = Environment.GetEnvironmentVariable("POS_STANDIN_DIR")
            If String.IsNullOrEmpty(dir) Then dir = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "pos-standin")
            OutputFile = Path.Combine(dir, logicalName & ".txt")
        End Sub

        Public Sub Open()
            If _opened Then Throw New PosControlException("Already open.")
            Directory.CreateDirectory(Path.GetDirectoryName(OutputFile))
            _opened = True
        End Sub

        ''' <summary>
        ''' The timeout is ignored and the claim always succeeds once the device is open; with POS
        ''' for .NET a claim can fail while another application holds the device.
        ''' </summary>
        Public Sub Claim(timeout As Integer)
            If Not _opened Then Throw New PosControlException("Not open.")
            _claimed = True
        End Sub

        Public Sub Release()
            If Not _claimed Then Throw New PosControlException("Not claimed.")
            _enabled = False
            _claimed = False
        End Sub

        Public Sub Close()
            _enabled = False
            _claimed = False
            _opened = False
        End Sub

        Public Property DeviceEnabled As Boolean
            Get
                Return _enabled
            End Get
            Set(value As Boolean)
                If value AndAlso Not _claimed Then Throw New PosControlException("Not claimed.")
                _enabled = value
            End Set
        End Property

        ''' <summary>
        ''' Only Closed or Idle is reported here; a real device can also report Busy or Error.
        ''' </summary>
        Public ReadOnly Property State As ControlState
            Get
                Return If(_opened, ControlState.Idle, ControlState.Closed)
            End Get
        End Property

        ''' <summary>
        ''' Fixed at None here; a real device reports the power capability it has.
        ''' </summary>
        Public ReadOnly Property CapPowerReporting As PowerReporting
            Get
                Return PowerReporting.None
            End Get
        End Property

        Public Property PowerNotify As PowerNotification = PowerNotification.Disabled

        Protected Sub CheckEnabled()
            If Not _enabled Then Throw New PosControlException("Device is not enabled.")
        End Sub
    End Class

    Public Class LineDisplay
        Inherits PosCommon

        Friend Sub New(logicalName As String)
            MyBase.New(logicalName)
        End Sub

        Public Property CharacterSet As Integer = 932
        ''' <summary>
        ''' Fixed at 2 rows by 20 columns here; a real line display reports its own size.
        ''' </summary>
        Public ReadOnly Property DeviceRows As Integer = 2
        Public ReadOnly Property DeviceColumns As Integer = 20
        Public Property MarqueeFormat As DisplayMarqueeFormat
        Public Property MarqueeType As DisplayMarqueeType
        Public Property MarqueeUnitWait As Integer

        Public Sub ClearText()
            CheckEnabled()
            File.WriteAllText(OutputFile, "", New UTF8Encoding(False))
        End Sub

        ''' <summary>The window is accepted and not simulated; the text goes to the file as shown.</summary>
        Public Sub CreateWindow(viewportRow As Integer, viewportColumn As Integer, viewportHeight As Integer, viewportWidth As Integer, windowHeight As Integer, windowWidth As Integer)
            CheckEnabled()
        End Sub

        ''' <summary>
        ''' The attribute is ignored here, so blinking or reverse text is written as plain text.
        ''' </summary>
        Public Sub DisplayText(data As String, attribute As DisplayTextMode)
            CheckEnabled()
            File.WriteAllText(OutputFile, data & Environment.NewLine, New UTF8Encoding(False))
        End Sub
    End Class

    Public Class PosPrinter
        Inherits PosCommon
        Private ReadOnly _held As New StringBuilder()
        Private _inTransaction As Boolean
        Private Shared ReadOnly EscapeSeq As New Regex(ChrW(27) & "\|([0-9]*)([a-z]*)([A-Z])")

        Friend Sub New(logicalName As String)
            MyBase.New(logicalName)
        End Sub

        Public ReadOnly Property CapRecPresent As Boolean = True
        Public ReadOnly Property CapRecPaperCut As Boolean = True
        Public ReadOnly Property CapRecBitmap As Boolean = True
        Public Property RecLineChars As Integer = 42
        Public ReadOnly Property RecLinesToPaperCut As Integer = 4
        Public Property RecLetterQuality As Boolean
        Public Property MapMode As MapMode = MapMode.Dots
        ''' <summary>
        ''' Kept but ignored: output here is always written at once, while a real printer queues it
        ''' when AsyncMode is True.
        ''' </summary>
        Public Property AsyncMode As Boolean
        ''' <summary>Empty: the stand-in never fails to print.</summary>
        Public ReadOnly Property ErrorString As String = ""

        ''' <summary>
        ''' The station is ignored; every station's output goes to the same file.
        ''' </summary>
        Public Sub PrintNormal(station As PrinterStation, data As String)
            CheckEnabled()
            Emit(EscapeSeq.Replace(data, AddressOf Translate))
        End Sub

        Private Shared Function Translate(m As Match) As String
            Dim n As Integer = If(m.Groups(1).Value = "", 1, CInt(m.Groups(1).Value))
            Select Case m.Groups(2).Value & m.Groups(3).Value
                Case "lF" : Return New String(ControlChars.Lf, n)
                Case "B" : Return "[BITMAP " & n & "]" & ControlChars.Lf
                Case "P", "fP", "sP" : Return "[CUT]" & ControlChars.Lf
            End Select
            Return ""
        End Function

        Public Sub CutPaper(percentage As Integer)
            CheckEnabled()
            Emit("[CUT " & percentage & "%]" & ControlChars.Lf)
        End Sub

        ''' <summary>
        ''' Returns obj unchanged; with a real device the command goes to the vendor's service
        ''' object, which decides the result.
        ''' </summary>
        Public Function DirectIO(command As Integer, data As Integer, obj As Object) As Object
            CheckEnabled()
            Emit("[DirectIO " & command & " " & data & " " & Convert.ToString(obj) & "]" & ControlChars.Lf)
            Return obj
        End Function

        ''' <summary>
        ''' Only the file's existence is checked; the station, width and alignment are ignored here.
        ''' </summary>
        Public Sub SetBitmap(bitmapNumber As Integer, station As PrinterStation, fileName As String, width As Integer, alignment As Integer)
            CheckEnabled()
            If Not File.Exists(fileName) Then Throw New PosControlException("Bitmap file not found: " & fileName)
            Emit("[SetBitmap " & bitmapNumber & " " & fileName & "]" & ControlChars.Lf)
        End Sub

        Public Sub TransactionPrint(station As PrinterStation, control As PrinterTransactionControl)
            CheckEnabled()
            If control = PrinterTransactionControl.Transaction Then
                _inTransaction = True
            Else
                _inTransaction = False
                Flush()
            End If
        End Sub

        ''' <summary>Drops text held in an unfinished transaction.</summary>
        Public Sub ClearOutput()
            _held.Clear()
        End Sub

        Private Sub Emit(text As String)
            _held.Append(text.Replace(vbCrLf, vbLf).Replace(vbCr, vbLf))
            If Not _inTransaction Then Flush()
        End Sub

        Private Sub Flush()
            If _held.Length = 0 Then Return
            File.AppendAllText(OutputFile, _held.ToString(), New UTF8Encoding(False))
            _held.Clear()
        End Sub
    End Class

End Namespace
