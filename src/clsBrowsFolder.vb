Imports System.Runtime.InteropServices
''' <summary>
''' Wraps the shell folder dialog. Set the properties, call mShowDialog, then read pPathName and
''' pDisplayName.
''' </summary>
Class clsBrowsFolder
    ' API関数
    Private Declare Function SHBrowseForFolder Lib "Shell32.dll" _
        Alias "SHBrowseForFolder" _
        (ByRef lpBrowseInfo As BrowseInfo) As Integer
    Private Declare Function SHGetPathFromIDList Lib "Shell32.dll" _
        Alias "SHGetPathFromIDList" _
        (ByVal pidl As Integer, _
         ByVal pszPath As String) As Integer
    ''' <summary>
    ''' Imported by ordinal 162 rather than by name. It turns a path into an ID list used as the
    ''' dialog root.
    ''' </summary>
    Private Declare Function SHGetIDListFromPath Lib "Shell32.dll" _
        Alias "#162" _
        (ByVal pszPath As String) As Integer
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
    ''' <summary>
    ''' Field order must follow the shell's BROWSEINFO structure.
    ''' </summary>
    Private Structure BrowseInfo
        Public hwndOwner As Integer
        Public pIDLRoot As Integer
        Public pszDisplayName As String
        Public lpszTitle As String
        Public ulFlags As Integer
        Public lpfn As Integer
        Public lParam As Integer
        Public iImage As Integer
    End Structure
    ' 変数定義
    Private mlngTarget As Integer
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
    ''' <summary>
    ''' Each value equals the matching BIF_ constant, so flags can be combined with Or. For example,
    ''' eBrowsSysFolderOnly Or eBrowsDomainHide gives 3.
    ''' </summary>
    Public Enum GENUMBROWSFOLDERFLAGS
        eBrowsSysFolderOnly = 1
        eBrowsDomainHide = 2
        eBrowsSysFileFolderOnly = 8
        eBrowsForComputer = 4096
        eBrowsForPrinter = 8192
        eBrowsIncludeFiles = 16384
    End Enum
    ''' <summary>
    ''' Each value equals the matching CSIDL_ constant.
    ''' </summary>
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
    Public Property pInitDir() As GENUMBROWSFOLDERCSIDL
        Get
            Return menumRoot
        End Get
        Set(ByVal Value As GENUMBROWSFOLDERCSIDL)
            menumRoot = Value
        End Set
    End Property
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
    ''' Handle of the owner window, passed as hwndOwner.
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
    Public Function mShowDialog() As Boolean
        Dim lngRtn As Integer
        Dim udtBrowseInfo As BrowseInfo
        Dim strInitPath As String

        With udtBrowseInfo
            .hwndOwner = mlngTarget
            .ulFlags = CInt(menumBrowsFlag)
            .lpszTitle = mstrTitle

            ' A MAX_PATH buffer of nulls receives the display name, and is reused as the output
            ' buffer for SHGetPathFromIDList.
            strInitPath = New String(vbNullChar, MAX_PATH)
            .pszDisplayName = strInitPath

            ' 初期フォルダ
            If mbooUseRoot Then
                ' An empty pUseInitDir leaves pIDLRoot at 0, so the dialog opens at the desktop.
                If mstrUseRoot <> "" Then
                    .pIDLRoot = SHGetIDListFromPath(mstrUseRoot)
                End If
            Else
                .pIDLRoot = menumRoot
            End If
        End With

        ' フォルダ選択画面を表示
        lngRtn = SHBrowseForFolder(udtBrowseInfo)

        ' 選択されたパスを取得
        mstrPath = ""
        mstrDisplay = ""
        ' A return of 0 means the dialog was cancelled, and both results stay empty.
        If lngRtn <> 0 Then
            SHGetPathFromIDList(lngRtn, strInitPath)
            ' Text is cut at the first null, so "C:\Data" followed by nulls gives "C:\Data".
            mstrPath = Left(strInitPath, InStr(1, strInitPath, vbNullChar, CompareMethod.Binary) - 1)
            mstrDisplay = Left(udtBrowseInfo.pszDisplayName, InStr(1, udtBrowseInfo.pszDisplayName, vbNullChar, CompareMethod.Binary) - 1)
        End If
        ' True when either value is non-empty, so a folder with only a display name and no
        ' file-system path still counts as chosen.
        Return CBool(IIf(mstrPath = "" And mstrDisplay = "", False, True))
    End Function
End Class
