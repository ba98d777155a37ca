' Holds the program's settings as shared fields behind shared properties and persists them to a
' JSON file beside the program. Save gathers every writable public property by reflection into a
' name-to-value map and writes it as indented JSON. Load reads that file back and assigns each
' value that is present through the same property setters, so any setter side effect, such as
' applying the skin, also runs during loading. Window and control state for each form lives in the
' FormProperties dictionary, and the nested FormRecords object is the entry point for reading and
' updating it. Because FormProperties is itself a writable property, these records are written to
' and read from the same file.
Imports System.ComponentModel

Public Class ProgramSettings

    Private Shared _EnableTone As Boolean = True
    Private Shared _ClearClipboard As Boolean = True
    ''' <summary>
    ''' Has no initializer, so it stays Nothing until it is set or loaded, and Save then writes it
    ''' as null.
    ''' </summary>
    Private Shared _ListColumnsWidth As Integer()
    Private Shared _FormProperties As Dictionary(Of String, StoreFormProperties) = New Dictionary(Of String, StoreFormProperties)
    Private Shared _DatabasePathList As List(Of String) = New List(Of String)
    Private Shared _DatabasePath As String = String.Empty
    Private Shared _DatabaseBackupPath As String
    Private Shared _HideTrayIcon As Boolean = False
    Private Shared _OpenLoginHotKey As String = ""
    Private Shared _SkinName As String
    ''' <summary>
    ''' Defaults to today's date minus three days, so on a fresh install the stored date is three
    ''' days before the day the program started.
    ''' </summary>
    Private Shared _LastCheck4Update As Date = DateAdd(DateInterval.Day, -3, Now.Date)
    ''' <summary>
    ''' Taken from the date part of the program assembly's last write time. It has no setter, so
    ''' Save skips it and it is worked out again on each start.
    ''' </summary>
    Private Shared _ReleaseDate As Date = IO.File.GetLastWriteTime(GetType(ProgramSettings).Assembly.Location).Date
    ''' <summary>
    ''' Starts as six empty strings, one slot per character group.
    ''' </summary>
    Private Shared _RandomPassCharGroup As String() = New String() {"", "", "", "", "", ""}
    Private Shared _RandomPassLenght As Integer = 8
    Private Shared _RandomPassCount As Integer = 1
    Private Shared _RandomPassPattern As String = ""
    Private Shared _ZeroAtFirst As Boolean = False
    Private Shared _DashAtFirstAndLast As Boolean = False
    Private Shared _UnderscoreAtFirstAndLast As Boolean = False

    ''' <summary>
    ''' The settings file beside the program.
    ''' </summary>
    Private Shared ReadOnly SettingsPath As String = IO.Path.Combine(My.Application.Info.DirectoryPath, "Settings.json")

    ''' <summary>
    ''' The settings that Save writes: every property with a setter.
    ''' </summary>
    Private Shared Function StoredProperties() As IEnumerable(Of Reflection.PropertyInfo)
        ' Read-only properties such as ReleaseDate are filtered out, which keeps Load from calling
        ' SetValue on a property that has no setter. GetProperties without arguments returns only
        ' public properties.
        Return GetType(ProgramSettings).GetProperties().Where(Function(p) p.CanWrite)
    End Function

    Public Shared Sub Save()
        Dim values As New Dictionary(Of String, Object)
        For Each setting In StoredProperties()
            ' Nothing works as the target here because every stored property is Shared.
            values(setting.Name) = setting.GetValue(Nothing)
        Next
        ' The whole file is rewritten on each call, so any key that matches no current property is
        ' dropped.
        IO.File.WriteAllText(SettingsPath, Newtonsoft.Json.JsonConvert.SerializeObject(values, Newtonsoft.Json.Formatting.Indented))
    End Sub

    ''' <summary>
    ''' Reads the settings file back; with no file the defaults stay.
    ''' </summary>
    Public Shared Sub Load()
        If Not IO.File.Exists(SettingsPath) Then Return
        ' With DateParseHandling.None, date text stays a plain string token, and it becomes a Date
        ' only in ToObject below, where the property type is known.
        Dim values = Newtonsoft.Json.JsonConvert.DeserializeObject(Of JObject)(IO.File.ReadAllText(SettingsPath),
            New Newtonsoft.Json.JsonSerializerSettings With {.DateParseHandling = Newtonsoft.Json.DateParseHandling.None})
        ' A key missing from the file gives Nothing, so that property keeps its field default.
        ' Keys in the file that match no writable property are ignored.
        For Each setting In StoredProperties().Where(Function(p) values(p.Name) IsNot Nothing)
            ' Assigning through SetValue calls the real setter, so setting SkinName here also
            ' calls SkinManager.Apply.
            setting.SetValue(Nothing, values(setting.Name).ToObject(setting.PropertyType))
        Next
    End Sub

    ''' <summary>
    ''' The form records of FormProperties, kept by form name.
    ''' </summary>
    Public Shared ReadOnly Settings As New FormRecords

    ''' <summary>
    ''' Every member reads or writes the shared FormProperties dictionary, so all instances see the
    ''' same data.
    ''' </summary>
    Public Class FormRecords
        Public Function HasKey(key As String) As Boolean
            Return FormProperties.ContainsKey(key)
        End Function

        ''' <summary>
        ''' Stores a form's place: its size and top-left corner, and whether it is maximized. The
        ''' last three numbers are not kept.
        ''' </summary>
        Public Sub Store(key As String, isDefault As Boolean, size As Size, left As Integer, top As Integer, maximized As Boolean, ParamArray unused As Integer())
            ' StoreFormProperties is a structure, so for a new key TryGetValue leaves this as a
            ' default value: an empty rectangle, FormWindowState.Normal and Nothing arrays.
            Dim record As StoreFormProperties = Nothing
            FormProperties.TryGetValue(key, record)
            record.IsDefault = isDefault
            ' For example, a size of 800 by 600 with left 10 and top 20 gives a rectangle at (10,
            ' 20) that is 800 wide and 600 high.
            record.RECT = New Rectangle(New Point(left, top), size)
            record.WindowsState = If(maximized, FormWindowState.Maximized, FormWindowState.Normal)
            ' The record is a copy of the stored structure, so the changes take effect only when
            ' it is written back here. The check box and text box arrays from any earlier record
            ' are carried over unchanged.
            FormProperties(key) = record
        End Sub

        ''' <summary>
        ''' Stores a form's check box states and text box values.
        ''' </summary>
        Public Sub Store(key As String, isDefault As Boolean, checkBoxes As Boolean(), textBoxes As String())
            Dim record As StoreFormProperties = Nothing
            FormProperties.TryGetValue(key, record)
            record.IsDefault = isDefault
            record.MysArr_CB = checkBoxes
            record.MysArr_TB = textBoxes
            ' The rectangle and window state from any earlier record are kept. The arrays are
            ' stored as references, so later changes to the caller's arrays show up in the record.
            FormProperties(key) = record
        End Sub

        Public Sub Save()
            ' This writes all settings, not just the form records.
            ProgramSettings.Save()
        End Sub

        Public Function GetAllRecords(Of T)() As IEnumerable(Of T)
            ' Cast yields the dictionary's KeyValuePair(Of String, StoreFormProperties) entries,
            ' so T must be that type or Object. Any other T throws InvalidCastException, and it
            ' does so only when the result is enumerated.
            Return FormProperties.Cast(Of T)()
        End Function
    End Class

    <Category("Database")>
    <Description("Gets or Sets database path.")>
    Public Shared Property DatabasePath As String
        Get
            Return _DatabasePath
        End Get
        Set
            _DatabasePath = Value
        End Set
    End Property

    <Category("Database")>
    <Description("Gets or Sets a list of all user's database paths that previously selected.")>
    Public Shared Property DatabasePathList As List(Of String)
        Get
            Return _DatabasePathList
        End Get
        Set
            ' Replaces the list object itself, so anyone holding the old list will not see later
            ' additions.
            _DatabasePathList = Value
        End Set
    End Property

    <Category("Database")>
    <Description("Gets or Sets database path.")>
    Public Shared Property DatabaseBackupPath As String
        Get
            Return _DatabaseBackupPath
        End Get
        Set
            _DatabaseBackupPath = Value
        End Set
    End Property

    <Category("Settings")>
    <Description("Gets or Sets Listview.Columns().Width in an array.")>
    Public Shared Property ListColumnsWidth As Integer()
        Get
            Return _ListColumnsWidth
        End Get
        Set
            _ListColumnsWidth = Value
        End Set
    End Property

    <Category("Settings")>
    <Description("Determines the Num Pad key tone is enabled.")>
    Public Shared Property EnableTone As Boolean
        Get
            Return _EnableTone
        End Get
        Set
            _EnableTone = Value
        End Set
    End Property

    <Category("Settings")>
    <Description("Determines whether Clipboard clear on frmMain close event.")>
    Public Shared Property ClearClipboard As Boolean
        Get
            Return _ClearClipboard
        End Get
        Set
            _ClearClipboard = Value
        End Set
    End Property

    <Category("Settings")>
    <Description("Stores a dictionary of the latest Location (Left, Top), Size of rectangle (Width, Height), WindowState of all opened forms.")>
    Public Shared Property FormProperties As Dictionary(Of String, StoreFormProperties)
        Get
            Return _FormProperties
        End Get
        Set
            ' Load replaces the whole dictionary with the one read from the file, and FormRecords
            ' then works on that new dictionary.
            _FormProperties = Value
        End Set
    End Property

    <Category("Settings")>
    <Description("Determines whether program tray icon hide for more security.")>
    Public Shared Property HideTrayIcon As Boolean
        Get
            Return _HideTrayIcon
        End Get
        Set
            _HideTrayIcon = Value
        End Set
    End Property

    <Category("Settings")>
    <Description("Gets or Sets hot key for opening database login form.")>
    Public Shared Property OpenLoginHotKey As String
        Get
            Return _OpenLoginHotKey
        End Get
        Set
            _OpenLoginHotKey = Value
        End Set
    End Property

    <Category("Settings")>
    <Description("Gets or Sets the skin name and path. After setting skin, It automatically apply to program.")>
    Public Shared Property SkinName As String
        Get
            Return _SkinName
        End Get
        Set
            _SkinName = Value
            ' Runs after the field is updated, on every assignment, even when the value does not
            ' change.
            SkinManager.Apply()
        End Set
    End Property

    <Category("Update")>
    <Description("Gets or Sets the last date that program checks for new version.")>
    Public Shared Property LastCheck4Update As Date
        Get
            Return _LastCheck4Update
        End Get
        Set
            _LastCheck4Update = Value
        End Set
    End Property

    <Category("Update")>
    <Description("Determines the release date of the program. It compares with Pastebin. Smaller than Pastebin date means new update is available.")>
    Public Shared ReadOnly Property ReleaseDate As Date
        Get
            ' Has no setter, so it is never stored or loaded.
            Return _ReleaseDate
        End Get
    End Property

    <Category("Random Passphrase")>
    <Description("Gets or Sets string array that contains random characters group. [Checked, ] for checked items and nothing for unchecked items example: ""ABCDEFGHIJKLMNOPQRSTUVWXYZ"" means UnChecked.")>
    Public Shared Property RandomPassCharGroup As String()
        Get
            Return _RandomPassCharGroup
        End Get
        Set
            ' Keeps the caller's array rather than a copy, and Save writes it however many slots
            ' it has.
            _RandomPassCharGroup = Value
        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Gets or Sets the length of random passphrase.")>
    Public Shared Property RandomPassLenght As Integer
        Get
            Return _RandomPassLenght
        End Get
        Set
            _RandomPassLenght = Value
        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Gets or Sets the count of random passphrase.")>
    Public Shared Property RandomPassCount As Integer
        Get
            Return _RandomPassCount
        End Get
        Set
            _RandomPassCount = Value
        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Gets or Sets string contains passphrase pattern for random passphrase.")>
    Public Shared Property RandomPassPattern As String
        Get
            Return _RandomPassPattern
        End Get
        Set
            _RandomPassPattern = Value
        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Determines zero can be generate at first character place.")>
    Public Shared Property ZeroAtFirst As Boolean
        Get
            Return _ZeroAtFirst
        End Get
        Set
            _ZeroAtFirst = Value
        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Determines dash character can be generate at first and last place.")>
    Public Shared Property DashAtFirstAndLast As Boolean
        Get
            Return _DashAtFirstAndLast
        End Get
        Set
            _DashAtFirstAndLast = Value
        End Set
    End Property

    <Category("Random Passphrase")>
    <Description("Determines underscore character can be generate at first and last place.")>
    Public Shared Property UnderscoreAtFirstAndLast As Boolean
        Get
            Return _UnderscoreAtFirstAndLast
        End Get
        Set
            _UnderscoreAtFirstAndLast = Value
        End Set
    End Property

    ''' <summary>
    ''' Public fields let Json.NET save and restore each record with FormProperties. The Store
    ''' methods never set FolderName or LastUpdateUTCstr, so they keep whatever values were loaded
    ''' or assigned elsewhere.
    ''' </summary>
    Public Structure StoreFormProperties
        Public RECT As Rectangle
        Public WindowsState As FormWindowState
        Public IsDefault As Boolean
        Public MysArr_CB As Boolean()
        Public MysArr_TB As String()
        Public FolderName As String
        Public LastUpdateUTCstr As String
    End Structure

End Class
