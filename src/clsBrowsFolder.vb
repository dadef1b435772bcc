''' <summary>
''' Wraps a FolderBrowserDialog behind a property-driven interface. Callers set the title, the owner
''' handle and the starting folder through properties, then call mShowDialog. After it returns they
''' read pPathName and pDisplayName. The CSIDL and BIF values appear both as constants and as the
''' public enums GENUMBROWSFOLDERCSIDL and GENUMBROWSFOLDERFLAGS. An enum value reaches the dialog
''' only through pInitDir, and only when it matches an Environment.SpecialFolder member.
''' </summary>
Class clsBrowsFolder
    ' 定数とユーザー定義型
    Private Const MAX_PATH As Integer = 260
    Private Const BIF_RETURNONLYFSDIRS As Integer = &H1
    Private Const BIF_DONTGOBELOWDOMAIN As Integer = &H2
    Private Const BIF_STATUSTEXT As Integer = &H4
    Private Const BIF_RETURNFSANCESTORS As Integer = &H8
    Private Const BIF_EDITBOX As Integer = &H10
    Private Const BIF_VALIDATE As Integer = &H20
    Private Const BIF_BROWSEFORCOMPUTER As Integer = &H1000
    Private Const BIF_BROWSEFORPRINTER As Integer = &H2000
    Private Const BIF_BROWSEINCLUDEFILES As Integer = &H4000
    Private Const CSIDL_DESKTOP As Integer = &H0
    Private Const CSIDL_PROGRAMS As Integer = &H2
    Private Const CSIDL_CONTROLS As Integer = &H3
    Private Const CSIDL_PRINTERS As Integer = &H4
    Private Const CSIDL_PERSONAL As Integer = &H5
    Private Const CSIDL_FAVORITES As Integer = &H6
    Private Const CSIDL_STARTUP As Integer = &H7
    Private Const CSIDL_RECENT As Integer = &H8
    Private Const CSIDL_SENDTO As Integer = &H9
    Private Const CSIDL_BITBUCKET As Integer = &HA
    Private Const CSIDL_STARTMENU As Integer = &HB
    Private Const CSIDL_DESKTOPDIRECTORY As Integer = &H10
    Private Const CSIDL_DRIVES As Integer = &H11
    Private Const CSIDL_NETWORK As Integer = &H12
    Private Const CSIDL_NETHOOD As Integer = &H13
    Private Const CSIDL_FONTS As Integer = &H14
    Private Const CSIDL_TEMPLATES As Integer = &H15
    ' 変数定義
    Private mlngTarget As Integer
    ''' <summary>
    ''' Stored and returned by pFlags. mShowDialog does not read it.
    ''' </summary>
    Private menumBrowsFlag As GENUMBROWSFOLDERFLAGS
    Private mstrTitle As String
    Private mstrUseRoot As String
    Private menumRoot As GENUMBROWSFOLDERCSIDL
    Private mbooUseRoot As Boolean
    Private mstrPath As String
    Private mstrDisplay As String
    Public ReadOnly Property pPathName() As String
        Get
            Return mstrPath
        End Get
    End Property
    Public ReadOnly Property pDisplayName() As String
        Get
            Return mstrDisplay
        End Get
    End Property
    Public Enum GENUMBROWSFOLDERFLAGS
        eBrowsSysFolderOnly = 1
        eBrowsDomainHide = 2
        eBrowsSysFileFolderOnly = 8
        eBrowsForComputer = 4096
        eBrowsForPrinter = 8192
        eBrowsIncludeFiles = 16384
    End Enum
    Public Enum GENUMBROWSFOLDERCSIDL
        eBrowsDesktop = 0
        eBrowsPrograms = 2
        eBrowsControls = 3
        eBrowsPrinters = 4
        eBrowsPersonal = 5
        eBrowsfavorites = 6
        eBrowsStartUp = 7
        eBrowsRecent = 8
        eBrowsSendTo = 9
        eBrowsBucket = 10
        eBrowsStartMenu = 11
        eBrowsDesktopDir = 16
        eBrowsDrives = 17
        eBrowsNetWork = 18
        eBrowsNetHoood = 19
        eBrowsFonts = 20
        eBrowsTemplates = 21
    End Enum
    Public Property pFlags() As GENUMBROWSFOLDERFLAGS
        Get
            Return menumBrowsFlag
        End Get
        Set(ByVal Value As GENUMBROWSFOLDERFLAGS)
            menumBrowsFlag = Value
        End Set
    End Property
    Public Property pDialogTitle() As String
        Get
            Return mstrTitle
        End Get
        Set(ByVal Value As String)
            mstrTitle = Value
        End Set
    End Property
    ''' <summary>
    ''' Takes effect only while pUseDir is False.
    ''' </summary>
    Public Property pInitDir() As GENUMBROWSFOLDERCSIDL
        Get
            Return menumRoot
        End Get
        Set(ByVal Value As GENUMBROWSFOLDERCSIDL)
            menumRoot = Value
        End Set
    End Property
    ''' <summary>
    ''' When True, the pUseInitDir path takes precedence over pInitDir.
    ''' </summary>
    Public Property pUseDir() As Boolean
        Get
            Return mbooUseRoot
        End Get
        Set(ByVal Value As Boolean)
            mbooUseRoot = Value
        End Set
    End Property
    Public Property pUseInitDir() As String
        Get
            Return mstrUseRoot
        End Get
        Set(ByVal Value As String)
            mstrUseRoot = Value
        End Set
    End Property
    ''' <summary>
    ''' A window handle, given as an Integer, that becomes the dialog's owner through
    ''' Control.FromHandle. A handle that belongs to no WinForms control yields Nothing, so the
    ''' dialog opens without an owner.
    ''' </summary>
    Public Property pTarget() As Integer
        Get
            Return mlngTarget
        End Get
        Set(ByVal Value As Integer)
            mlngTarget = Value
        End Set
    End Property


    'OKがクリックされた場合にTrueを返します。
    ' The Shell32 folder browser is replaced by a FolderBrowserDialog (Shell32 is absent under Mono). The root
    ' is the CSIDL's matching Environment.SpecialFolder, or with pUseDir the dialog starts at pUseInitDir.
    ' pPathName is the chosen folder, pDisplayName its name; both stay empty on Cancel.
    Public Function mShowDialog() As Boolean
        ' pDialogTitle becomes the dialog's description text, and the new-folder button is hidden.
        Using dlg As New FolderBrowserDialog With {.Description = mstrTitle, .ShowNewFolderButton = False}
            If mbooUseRoot Then
                dlg.SelectedPath = mstrUseRoot
            ElseIf [Enum].IsDefined(GetType(Environment.SpecialFolder), CInt(menumRoot)) Then
                dlg.RootFolder = CType(menumRoot, Environment.SpecialFolder)
            End If
            ' Reset before showing, so a Cancel after an earlier OK does not return the old
            ' choice.
            mstrPath = ""
            mstrDisplay = ""
            If dlg.ShowDialog(Control.FromHandle(New IntPtr(mlngTarget))) = DialogResult.OK Then
                mstrPath = dlg.SelectedPath
                ' The trailing separator is trimmed first so that C:\Data\ gives Data. A drive
                ' root such as C:\ yields an empty name, and the full path is used instead.
                mstrDisplay = IO.Path.GetFileName(mstrPath.TrimEnd(IO.Path.DirectorySeparatorChar))
                If mstrDisplay = "" Then mstrDisplay = mstrPath
            End If
        End Using
        ' The dialog only returns a non-empty path on OK, so this is True exactly when a folder
        ' was chosen.
        Return mstrPath <> "" Or mstrDisplay <> ""
    End Function
End Class
