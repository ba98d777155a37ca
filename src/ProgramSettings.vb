Imports System.ComponentModel

''' <summary>
''' All members are Shared, so every form reads and writes one process-wide copy of these settings,
''' and no instance is ever needed.
''' </summary>
Public Class ProgramSettings

    Private Shared _EnableTone As Boolean = True
    Private Shared _ClearClipboard As Boolean = True
    ''' <summary>
    ''' No default: this stays Nothing until widths are assigned, so readers must handle Nothing.
    ''' </summary>
    Private Shared _ListColumnsWidth As Integer()
    ''' <summary>
    ''' Starts as an empty dictionary rather than Nothing, so a lookup or add works before anything
    ''' has been stored.
    ''' </summary>
    Private Shared _FormProperties As Dictionary(Of String, StoreFormProperties) = New Dictionary(Of String, StoreFormProperties)
    ''' <summary>
    ''' Starts empty rather than Nothing, so callers can enumerate or add without a null check.
    ''' </summary>
    Private Shared _DatabasePathList As List(Of String) = New List(Of String)
    Private Shared _DatabasePath As String = String.Empty
    ''' <summary>
    ''' Unlike _DatabasePath, this starts as Nothing, not an empty string.
    ''' </summary>
    Private Shared _DatabaseBackupPath As String
    Private Shared _HideTrayIcon As Boolean = False
    Private Shared _OpenLoginHotKey As String = ""
    Private Shared _SkinName As String
    ''' <summary>
    ''' Now.Date drops the time of day, so the default is midnight three days ago. For example, on
    ''' the 10th it becomes the 7th at 00:00. It is evaluated once, when the class is first used,
    ''' not on each read.
    ''' </summary>
    Private Shared _LastCheck4Update As Date = DateAdd(DateInterval.Day, -3, Now.Date)
    Private Shared _ReleaseDate As Date
    ''' <summary>
    ''' Six slots, one per character group, all empty by default. Code indexing this array assumes
    ''' exactly six entries.
    ''' </summary>
    Private Shared _RandomPassCharGroup As String() = New String() {"", "", "", "", "", ""}
    ''' <summary>
    ''' Default passphrase length is 8 characters, with one passphrase generated per request.
    ''' </summary>
    Private Shared _RandomPassLenght As Integer = 8
    Private Shared _RandomPassCount As Integer = 1
    Private Shared _RandomPassPattern As String = ""
    Private Shared _ZeroAtFirst As Boolean = False
    Private Shared _DashAtFirstAndLast As Boolean = False
    Private Shared _UnderscoreAtFirstAndLast As Boolean = False

    Public Shared Sub Save()

    End Sub

    Public Shared Sub Load()

    End Sub

    <Category("Database")>
    <Description("Gets or Sets database path.")>
    Public Shared Property DatabasePath As String
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Database")>
    <Description("Gets or Sets a list of all user's database paths that previously selected.")>
    Public Shared Property DatabasePathList As List(Of String)
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Database")>
    <Description("Gets or Sets database path.")>
    Public Shared Property DatabaseBackupPath As String
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Settings")>
    <Description("Gets or Sets Listview.Columns().Width in an array.")>
    Public Shared Property ListColumnsWidth As Integer()
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Settings")>
    <Description("Determines the Num Pad key tone is enabled.")>
    Public Shared Property EnableTone As Boolean
        Get
            Return True
        End Get
        Set

        End Set
    End Property

    <Category("Settings")>
    <Description("Determines whether Clipboard clear on frmMain close event.")>
    Public Shared Property ClearClipboard As Boolean
        Get
            Return True
        End Get
        Set

        End Set
    End Property

    <Category("Settings")>
    <Description("Stores a dictionary of the latest Location (Left, Top), Size of rectangle (Width, Height), WindowState of all opened forms.")>
    Public Shared Property FormProperties As Dictionary(Of String, StoreFormProperties)
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Settings")>
    <Description("Determines whether program tray icon hide for more security.")>
    Public Shared Property HideTrayIcon As Boolean
        Get
            Return True
        End Get
        Set

        End Set
    End Property

    <Category("Settings")>
    <Description("Gets or Sets hot key for opening database login form.")>
    Public Shared Property OpenLoginHotKey As String
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Settings")>
    <Description("Gets or Sets the skin name and path. After setting skin, It automatically apply to program.")>
    Public Shared Property SkinName As String
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Update")>
    <Description("Gets or Sets the last date that program checks for new version.")>
    Public Shared Property LastCheck4Update As Date
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Update")>
    <Description("Determines the release date of the program. It compares with Pastebin. Smaller than Pastebin date means new update is available.")>
    Public Shared ReadOnly Property ReleaseDate As Date
        Get

        End Get
    End Property

    <Category("Random Passphrase")>
    <Description("Gets or Sets string array that contains random characters group. [Checked, ] for checked items and nothing for unchecked items example: ""ABCDEFGHIJKLMNOPQRSTUVWXYZ"" means UnChecked.")>
    Public Shared Property RandomPassCharGroup As String()
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Gets or Sets the length of random passphrase.")>
    Public Shared Property RandomPassLenght As Integer
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Gets or Sets the count of random passphrase.")>
    Public Shared Property RandomPassCount As Integer
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Gets or Sets string contains passphrase pattern for random passphrase.")>
    Public Shared Property RandomPassPattern As String
        Get

        End Get
        Set

        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Determines zero can be generate at first character place.")>
    Public Shared Property ZeroAtFirst As Boolean
        Get
            Return True
        End Get
        Set

        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Determines dash character can be generate at first and last place.")>
    Public Shared Property DashAtFirstAndLast As Boolean
        Get
            Return True
        End Get
        Set

        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Determines underscore character can be generate at first and last place.")>
    Public Shared Property UnderscoreAtFirstAndLast As Boolean
        Get
            Return True
        End Get
        Set

        End Set
    End Property

    ''' <summary>
    ''' This is a value type, so an entry read from FormProperties is a copy. After changing RECT or
    ''' WindowsState, store it back under the same key, or the dictionary keeps the old values.
    ''' </summary>
    Public Structure StoreFormProperties
        ''' <summary>
        ''' Holds the form's Left/Top as Location and Width/Height as Size in one value.
        ''' </summary>
        Public RECT As Rectangle
        Public WindowsState As FormWindowState
    End Structure

End Class
