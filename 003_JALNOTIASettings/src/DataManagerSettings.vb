Imports System.Collections.ObjectModel
Imports System.Windows.Forms

''' <summary>
''' The whole object is saved with BinaryFormatter. Fields marked NonSerialized are not written and
''' hold default values after loading.
''' </summary>
<Serializable()> _
Public Class DataManagerSettings
    <NonSerialized()> Public Const SETTINGSFILE As String = "mpm.bin"
    <NonSerialized()> Public Shared DEFAULTDBNAME As String = "fastware.fxa"
    'Physical constants
    <NonSerialized()> Public Const PROGLIMIT_RECORDS As Integer = 500
    'File constants
    <NonSerialized()> Public Shared DEFAULTCHARGERLOGSUFFIX As String = ".CLG"
    ''' <summary>
    ''' Suffixes are upper case because IsChargerFile, IsChargerFileV2 and IsFastLinkFile compare
    ''' them with the upper-cased end of the name.
    ''' </summary>
    <NonSerialized()> Public Shared DEFAULTCHARGERLOGSUFFIX_V2 As String = ".CEX"
    <NonSerialized()> Public Shared OLDDEFAULTCHARGERLOGSUFFIX As String = ".csv"
    <NonSerialized()> Public Const CHARGERLOGRAWSUFFIX As String = ".CRG"
    <NonSerialized()> Public Const CHARGERLOGSAVEFILTER As String = "Charger Log File|*.clg|All Files|*.*"
    <NonSerialized()> Public Const CHARGERLOGRAWSAVEFILTER As String = "Charger Raw Log File|*.crg|All Files|*.*"
    'Bluetooth Settings Ids
    <NonSerialized()> Public Const NOPORTSELECTED As String = "----"
    'Charger data post-processing constants
    <NonSerialized()> Public Const CHARGERLOGMERGEDSUFFIX As String = ".CMG"
    <NonSerialized()> Public Const FASTLINKLOGSUFFIX As String = ".FLG"
    <NonSerialized()> Public Const FASTLINKLOGSAVEFILTER As String = "BDXr Log Files|*.flg|All Files|*.*"
    'Database constants
    <NonSerialized()> Public Const DATABASESAVEFILTER As String = "FASTware Database Files|*.sdf|All Files|*.*"
    'Reports constants
    <NonSerialized()> Public Const REPORTFILTER As String = "FASTware Reports|*.txt|All Files|*.*"
    'SQL compact db extension
    <NonSerialized()> Public Const SQLCOMPACT_DBSUFFIX As String = ".SDF"
    <NonSerialized()> Public Const SQL_DBSUFFIX As String = ".MDF"
    <NonSerialized()> Public Const ZIP_DBSUFFIX As String = ".ZIP"
    'Licensing constants
    <NonSerialized()> Public Const LICFILENAME As String = "mpm.lic"
    <NonSerialized()> Public Const PCKEYFILENAME As String = "fastwarepc.pin"
    ''' <summary>
    ''' This is the same name as LICFILENAME, so TempLicenseFile and LicenseFile return the same
    ''' path.
    ''' </summary>
    <NonSerialized()> Public Const TEMPLICFILENAME As String = "mpm.lic"
    <NonSerialized()> Public Const STARTEREXPFILENAME As String = "mpmsexp.lic"
    'Ethernet constants
    <NonSerialized()> Public Const ETHERNETMAXEVENTS As Integer = 250
    <NonSerialized()> Public Const ETHERNETDEFAULTEVENTS As Integer = 50
    'SQL Server,Compact default settings
    <NonSerialized()> Public Const DEFAULT_SQLSERVER As String = "(local)\SQLEXPRESS"
    <NonSerialized()> Public Const DEFAULT_SQLUSER As String = "akwadmin"
    <NonSerialized()> Public Const DEFAULT_SQLPASSWORD As String = "<DEFAULT_SQL_PASSWORD>"
    <NonSerialized()> Public Const DEFAULT_SQLDBNAME As String = "FastwarePC"

    <NonSerialized()> Private Const FOLDER_SQLFILES As String = "C:\MPM Data"
    <NonSerialized()> Private Const FOLDER_LOGFILES As String = "C:\MPM Data\Log Files"
    <NonSerialized()> Private Const FOLDER_BACKUPFILES As String = "C:\MPM Data\Backup Files"
    'Report default Ids
    <NonSerialized()> Public Const NEW_ITEM As String = "<new>"
    <NonSerialized()> Public Const UNDEFINED_ITEM As String = "<undefined>"
    'Report Group statistics
    <NonSerialized()> Public Const MIN_CHARGE_DURATION_FOR_TRUCKID As Integer = 5
    'Unlicensed report limits
    <NonSerialized()> Public Const UNLICENSED_CHARGER_REPORTLIMIT As Integer = 60
    <NonSerialized()> Public Const UNLICENSED_POWERLOGGER_REPORTLIMIT As Integer = 7
    <NonSerialized()> Public Const PLJAPAN_BETATEXT As String = "PLJ-001"

    'User Interface
    <NonSerialized()> Public CountBatteries As Boolean
    <NonSerialized()> Public CountChargers As Boolean
    'Bluetooth ids and class1 configuration data
    Public FastLinkDevices As System.Collections.ObjectModel.Collection(Of Franson.BlueTools.BluetoothDevice)
    Public BluetoothGateways As System.Collections.ObjectModel.Collection(Of BluetoothGateway)
    'Active gateway name
    Public ActiveGateway As String
    Public EthernetChargerDevices As System.Collections.ObjectModel.Collection(Of EthernetDevice)
    'Local path on PC
    <NonSerialized()> Private LocalPath As String

    'PC Database Access

    '*******
    ' Full path and filenames for local PC database
    '******
    Public DatabasePath As String
    Public DatabaseName As String
    '*******
    'Default path and filenames of the PDA database
    '*******
    Public PDADatabasePath As String
    Public PDADatabaseName As String

    '******
    'The "save to" Path to save Downloaded Log Files
    '******
    ' The PDAPath is the path where files will be uploaded from the mobile device
    ' It is also where downloaded files will be placed
    '   Note : PDAPath is FULLY QUALIFIED on the mobile device i.e.  "\My Documents\logs" or "\Temp"
    Public PDAPath As String
    '*****
    'Full path to file
    'This file contains data selected from the database which consists of charger logs
    Public MergePath As String
    '*****
    'These are the filter settings for each log type
    Public LogFileSuffix As String
    'SQL Compact server data - PC only
    Public SQLDBName As String
    Public SQLDBServer As String 'optional local server address + instance
    Public SQLUserName As String 'SQL user account
    Public SQLUserPassword As String 'SQL user password
    Public SQLFilePath As String
    'End SQL Compact server
    '*******
    'Source of logs for PC
    ' Setting this to DOWNLOAD requires PDA, cable or Ethernet port to function
    '*******
    Public LogSource As SourceOfData
    '*******
    'Prompt for log name after a successful download
    '*******
    Public PromptForNameAfterDownload As Boolean
    '*******
    'Clean up after transfer - removes the data from the mobile device
    '*******
    Public DeleteLogFilesFromPDAAfterTransfer As Boolean
    '*******
    'Local Path on the PDA to save downloaded log files when the user specifies don't save
    '******
    Public HiddenPDASaveFolder As String
    '*******
    'Save Log Files on the PC
    '  Path for NEW logs after transfer.
    '   Note : LogFilePath is FULLY QUALIFIED on the PC i.e. "C:/My Documents/logs"
    'Indicates save of downloaded log files to the PC.
    '*******
    Public LogFilePath As String
    Public SaveLogFilesOnPCAfterTransfer As Boolean
    '*********
    'Archive folder in PDA - archives old downloads
    '*********
    Public PDAArchiveFolder As String
    '*******
    'Create Database after transfer. PC Only
    '  Path to the archive of logs. If enabled, CreateDB generates a new database in this location after log transfer.
    '   Note : CreateDBPath is FULLY QUALIFIED on the PC i.e. "BACKUPS/jp"
    'Indicates auto-save to database PC-file
    '  This option generates a database after a log transfer if enabled
    '*******
    Public CreateDB As Boolean
    Public CreateDBPath As String
    '*****
    'Name a database file when the auto-create database option is enabled
    'Indicates database prompt after a log transfer.
    '*****
    Public NameDB As Boolean
    'Filter data from the database PC only
    'Filter data
    Public FilterData As Boolean
    '*****
    'Save data to a single database file on the PC
    'Allows the user to save ALL data to a single Database file
    Public SaveToSingleDB As Boolean
    '*****
    'Exception timespan for chargers
    '*****
    Public ExceptionSpan As TimeSpan
    'Serial device configurations
    'Ethernet Events Limit
    Public EthernetEventsPerMessage As Integer
    Public CheckExceptions As Boolean
    Public MaxFastLinkRecords As Integer
    Public ReportIncludesAllIDs As Boolean
    Public ReportIncludesAllDates As Boolean  'Maintained here, not in report template
    Public ReportStartDate As Date
    Public ReportEndDate As Date
    Public SaveLogAsRaw As Boolean
    Public PromptForLogName As Boolean
    Public AutoMerge As Boolean
    Public ShowFastLinkFiles As Boolean
    Public ShowChargerFiles As Boolean
    'Default charger configuration
    Public ChargerUseGateway As Boolean
    Public ChargerGatewayName As String
    Public ChargerUsePickList As Boolean
    Public ChargerPickListName As String
    'Default Battery Module configuration
    Public BatteryModuleUseGateway As Boolean
    Public BatteryModuleGatewayName As String
    Public BatteryModuleUsePickList As Boolean
    Public BatteryModulePickListName As String

    Public dbgShowRecords As Boolean
    Public showBluetoothDiagnostics As Boolean
    '5/15/2006
    Public UseBattSnAsKey As Boolean
    '5/15/2006
    'Serial device pick list
    Public EthernetPickLists As System.Collections.Generic.List(Of DevicePickList)
    'Charger Log merge options
    Public MergeStartDate As Date
    Public UseMergeStartDate As Boolean
    'Use smart read with old charger firmware
    Public UseSmartRead As Boolean
    Public UseV1Protocol As Boolean 'not used
    Public UseDateFolders As Boolean
    'BlueTools license
    <NonSerialized()> Public BTLicense As Franson.BlueTools.License
    <NonSerialized()> Public BTManager As Franson.BlueTools.Manager
    'Filters
    <NonSerialized()> Public ReportIDFilter As ReportIDType
    'Current selected ID is kept by the database and report form in a pair of instances of these queues
    <NonSerialized()> Public ReportIDs As Queue
    <NonSerialized()> Public Reports As Queue
    'License info
    <NonSerialized()> Public License As RentaLiaLicensing.MPMLicense

    'MPM Properties
    <NonSerialized()> Public Const CutoffTemperature As Integer = 140
    Public Smode As DMStartupMode
    Public PrintLoColor As Boolean
    Public QuickAccessButtonNames As List(Of String)
    Public JapanCSVEnabled As Boolean


    'Included for compatibility only
    Public ExcShowChargers As Boolean
    Public ExcShowBatteries As Boolean
    Public ExcShowExceptions As Boolean
    Public ExcShowTrucks As Boolean
    'MPM Properties
    Public HideChargers As Boolean
    Public HideBatteries As Boolean
    Public HideExceptions As Boolean
    Public HideTrucks As Boolean
    'Report settings
    Public ExcShowSingleException As Boolean
    Public HideFastChargeReports As Boolean
    Public HideConventionalChargeReports As Boolean
    Public HideFleetReports As Boolean
    Public HidePowerLoggerReports As Boolean
    Public HidePowerLoggerAnalysis As Boolean

    Public ShowRemoteBluetoothGateway As Boolean
    Public ShowPowerLoggersInTransfer As Boolean
    Public ShowChargersInTransfer As Boolean

    'Alarm gateway Settings
    Public Gateway_MailAddress As String
    Public Gateway_SmtpClient As String

    'Load settings from a file
    Public Shared Function LoadSettings(ByVal fn As String) As DataManagerSettings
        If Not System.IO.File.Exists(fn) Then Return Nothing
        ' If deserialization throws, the error is swallowed and this blank instance is returned
        ' instead of Nothing, with LoadDefaultSettings applied to it, and the checks below fill in
        ' the rest.
        Dim MySettings As New DataManagerSettings
        Dim s As System.IO.Stream = Nothing

        Try
            Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            s = System.IO.File.Open(fn, IO.FileMode.Open)
            MySettings = DirectCast(formatter.Deserialize(s), DataManagerSettings)
            s.Close()
        Catch ex As Exception
            If s IsNot Nothing Then
                Try
                    s.Close()
                Catch extwo As Exception

                End Try
            End If
            MySettings.LoadDefaultSettings()
        End Try

        ' Files written before these fields existed deserialize them as Nothing. The collections
        ' are created here so later loops over them do not throw.
        If MySettings.BluetoothGateways Is Nothing Then
            MySettings.BluetoothGateways = New System.Collections.ObjectModel.Collection(Of BluetoothGateway)
            MySettings.BluetoothGateways.Add(New BluetoothGateway(True))
        End If

        If MySettings.FastLinkDevices Is Nothing Then MySettings.FastLinkDevices = New System.Collections.ObjectModel.Collection(Of Franson.BlueTools.BluetoothDevice)
        If MySettings.EthernetChargerDevices Is Nothing Then MySettings.EthernetChargerDevices = New System.Collections.ObjectModel.Collection(Of EthernetDevice)
        If MySettings.SQLDBName Is Nothing Then MySettings.SQLDBName = DEFAULT_SQLDBNAME
        If MySettings.SQLDBServer Is Nothing Then MySettings.SQLDBServer = DEFAULT_SQLSERVER
        If MySettings.SQLUserName Is Nothing Then MySettings.SQLUserName = DEFAULT_SQLUSER
        If MySettings.SQLUserPassword Is Nothing Then MySettings.SQLUserPassword = DEFAULT_SQLPASSWORD
        ' NonSerialized fields are never stored, so these flags come back False from the file and
        ' are forced to True on every load.
        MySettings.CountChargers = True
        MySettings.CountBatteries = True
        ' In VB a Nothing string compares equal to String.Empty, so both a missing and an empty
        ' path get the default folder, which is created on the spot.
        If MySettings.SQLFilePath = String.Empty Then MySettings.SQLFilePath = DataManagerSettings.DefaultSQLFilePath
        If MySettings.QuickAccessButtonNames Is Nothing Then MySettings.QuickAccessButtonNames = New List(Of String)
        Return MySettings
    End Function

    ''' <summary>
    ''' Reading this property, or either default folder property below, creates the folder if it is
    ''' missing. If that fails, the user's Documents folder is returned instead.
    ''' </summary>
    Public Shared ReadOnly Property DefaultSQLFilePath() As String
        Get
            Dim p As String = FOLDER_SQLFILES
            Try

                If IO.Directory.Exists(p) Then
                    Return p
                Else
                    IO.Directory.CreateDirectory(p)
                End If
                Return p
            Catch ex As Exception
                Return Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property DefaultLogFilesPath() As String
        Get
            Dim p As String = FOLDER_LOGFILES
            Try

                If IO.Directory.Exists(p) Then
                    Return p
                Else
                    IO.Directory.CreateDirectory(p)
                End If
                Return p
            Catch ex As Exception
                Return Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End Try
        End Get
    End Property

    Public Shared ReadOnly Property DefaultBackupFilesPath() As String
        Get
            Dim p As String = FOLDER_BACKUPFILES
            Try
                If IO.Directory.Exists(p) Then
                    Return p
                Else
                    IO.Directory.CreateDirectory(p)
                End If
                Return p
            Catch ex As Exception
                Return Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            End Try
        End Get
    End Property

    Public Shared Function FlushSettings() As Boolean
        Try
            ' File.Delete does not throw for an absent file, so True means the file is gone,
            ' whether or not it existed.
            System.IO.File.Delete(GetPath() & "\" & SETTINGSFILE)
            If System.IO.File.Exists(GetPath() & "\" & SETTINGSFILE) Then Return False
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function
    'Static instance
    Public Shared Function LoadSettings() As DataManagerSettings
        ' This is Nothing only when the file does not exist, and defaults are applied here in that
        ' case. A file that cannot be read gets them in LoadSettings(fn).
        Dim NewSettings As DataManagerSettings = LoadSettings(GetPath() & "\" & SETTINGSFILE)
        If NewSettings Is Nothing Then
            'Defaults
            NewSettings = New DataManagerSettings
            NewSettings.LoadDefaultSettings()
        End If
        ' BTLicense and BTManager are NonSerialized and come back Nothing after deserialization,
        ' so they must be rebuilt after every load. Failures are swallowed and leave them Nothing.
        NewSettings.InitBlueTools() 'make sure a member variable is initialized
        Return NewSettings
    End Function
    'Added to support option to turn off bluetooth
    Sub InitBlueTools()
        Try
            BTLicense = New Franson.BlueTools.License
            BTLicense.LicenseKey = My.Settings.BlueToolsLicense
            BTManager = Franson.BlueTools.Manager.GetManager

        Catch ex As Exception

        End Try
    End Sub


    ' Added to resolve bluetooth errors in PC transfer
    Public Sub ResetBTManager()
        Try
            ' If BTManager is Nothing, Dispose throws and GetManager is skipped, leaving it
            ' Nothing.
            BTManager.Dispose()
            BTManager = Franson.BlueTools.Manager.GetManager()
        Catch ex As Exception

        End Try
    End Sub

    Function SaveSettingsToFile(ByVal fn As String) As Boolean
        Try
            ' The old file is deleted before writing, so if SaveSettings then fails no settings
            ' file remains and the next start uses defaults.
            If System.IO.File.Exists(fn) Then System.IO.File.Delete(fn)
            SaveSettings(fn)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    Private Sub SaveSettings(ByVal fn As String)
        Dim s As System.IO.Stream = Nothing

        Try
            Dim formatter As New System.Runtime.Serialization.Formatters.Binary.BinaryFormatter()
            s = System.IO.File.Create(fn)
            formatter.Serialize(s, Me)
            s.Close()
        Catch ex As Exception
            ' The stream is closed before rethrowing so the file handle is released. The caller
            ' receives only a new Exception carrying the original message.
            If s IsNot Nothing Then
                Try
                    s.Close()
                Catch extwo As Exception

                End Try
            End If
            Throw New Exception("Error saving program settings : " & ex.Message)
        End Try

    End Sub

    Private Sub SaveSettings()
        SaveSettings(GetPath() & "\" & SETTINGSFILE)
    End Sub

    'Call when unloading object
    Public Sub SaveSettingsAndReleaseBluetooth()
        ' SaveSettings throws on failure; the manager is still disposed and the error reaches
        ' the caller.
        Try
            SaveSettings()
        Finally
            Try
                BTManager.Dispose()
            Catch ex As Exception
                'Not a concern
            End Try
        End Try
    End Sub

    'Added the ability for NORMAL users to read Ethernet files.
    ' The logic is to get the same version of the CommonDataPath (for licensing files / data) for all
    ' versions of the software.  This is done by stripping the version out of the path.

    Private Shared ReadOnly Property CommonDataPath() As String
        Get
            ' Application.CommonAppDataPath ends in "\" plus ProductVersion. Cutting at that index
            ' gives one folder shared by all versions: "<common>\Company\Product\<version>"
            ' becomes "<common>\Company\Product" with no trailing backslash. If the version text
            ' is not found the versioned path is kept, and on error the result is "".
            Dim _iIndex As Integer
            Dim _dataPath As String = ""
            Dim _subPath As String = ""

            _iIndex = -1

            Try
                ' Get the default path, this has the version in the path
                _dataPath = Application.CommonAppDataPath

                ' Set _subPath to the version in the object path
                _subPath = "\" + Application.ProductVersion

                ' Find the index of the _subPath within the path
                _iIndex = _dataPath.IndexOf(_subPath)

                ' If _subPath found in default path, remove (assumes that _subPath only appears once in the full path).
                If _iIndex <> -1 Then
                    _dataPath = _dataPath.Substring(0, _iIndex)
                End If
            Catch ex As Exception
                ' If error, return an empty path
                _dataPath = ""
            End Try
            Return _dataPath
        End Get
    End Property

    ''' <summary>
    ''' When CommonDataPath returns "", this and the other license paths become a rooted name such
    ''' as "\mpmsexp.lic" rather than an empty string.
    ''' </summary>
    Public Shared ReadOnly Property StarterExpirationFile() As String
        Get
            Dim s As String = ""
            Try
                s = CommonDataPath()
                s &= "\" & STARTEREXPFILENAME
            Catch ex As Exception
                s = ""
            End Try
            Return s
        End Get
    End Property


    Public Shared ReadOnly Property LicenseFile() As String
        Get
            Dim s As String = ""
            Try
                s = CommonDataPath()
                s &= "\" & LICFILENAME
            Catch ex As Exception
                s = ""
            End Try
            Return s
        End Get
    End Property

    Public Shared ReadOnly Property PCKeyFile() As String
        Get
            Dim s As String = ""
            Try
                s = CommonDataPath()
                s &= "\" & PCKEYFILENAME
            Catch ex As Exception
                s = ""
            End Try
            Return s
        End Get
    End Property

    Public Shared ReadOnly Property TempLicenseFile() As String
        Get
            Dim s As String = ""
            Try
                s = CommonDataPath()
                s &= "\" & TEMPLICFILENAME
            Catch ex As Exception
                s = ""
            End Try
            Return s
        End Get
    End Property


    'Shared Methods

    'Report data path
    Public Shared Function ReportPath() As String
        Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim ExePath As String = asm.Location
        ' Keeping Location up to its last backslash and adding "Reports\" gives a subfolder beside
        ' the assembly. The result always ends in a backslash.
        Dim i As Integer = ExePath.LastIndexOf("\")
        ExePath = ExePath.Substring(0, i + 1) & "Reports\"
        Return ExePath
    End Function

    '5/20/2006
    Public Shared Function GetPath() As String
        ' The result is LocalApplicationData\CompanyName\ProductName, with each level created if
        ' missing. Loading, saving and FlushSettings all depend on it, and any failure is rethrown
        ' as a plain Exception with the message text.
        Dim s As String
        Try
            s = System.Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Catch ex As Exception
            Try
                s = Environment.GetFolderPath(Environment.SpecialFolder.Personal)
            Catch eX2 As Exception
                Throw New Exception("Error accessing settings folder : " & eX2.Message)
            End Try
        End Try

        Try
            s &= "\" & Application.CompanyName
            If Not IO.Directory.Exists(s) Then
                Try
                    IO.Directory.CreateDirectory(s)
                Catch eX2 As Exception
                    Throw New Exception("Error creating folder : " & eX2.Message)
                End Try
            End If
        Catch ex As Exception
            Throw New Exception("Error creating folder : " & ex.Message)
        End Try


        Try
            s &= "\" & Application.ProductName
            If Not IO.Directory.Exists(s) Then
                Try
                    IO.Directory.CreateDirectory(s)
                Catch eX2 As Exception
                    Throw New Exception("Error creating folder : " & eX2.Message)
                End Try
            End If
        Catch ex As Exception
            Throw New Exception("Error creating folder : " & ex.Message)
        End Try

        Return s
    End Function

    ''' <summary>
    ''' Sets only the log suffix and folder, plus the Bluetooth objects in the same way as
    ''' InitBlueTools.
    ''' </summary>
    Private Sub LoadDefaultSettings()
        LogFileSuffix = DEFAULTCHARGERLOGSUFFIX
        LogFilePath = DefaultLogFilesPath
        'Bluetooth license
        Try
            BTLicense = New Franson.BlueTools.License
            BTLicense.LicenseKey = My.Settings.BlueToolsLicense
            BTManager = Franson.BlueTools.Manager.GetManager
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Returns the first free name from LOG00000 to LOG99999 plus the suffix, such as
    ''' "LOG00002.CLG" when 00000 and 00001 exist. It checks LogFilePath, not FullLogPath, and
    ''' returns the name without a folder. It returns "" when all 100000 are taken.
    ''' </summary>
    Function GetGenericFileName(ByVal suffix As String) As String
        Dim sFile As String
        Dim sName As String
        Dim i As Integer = 0
        Do
            sFile = "LOG" & i.ToString("00000") & suffix
            sName = "LOG" & i.ToString("00000")
            If Not System.IO.File.Exists(LogFilePath & "\" & sFile) Then
                Return sFile
            End If
            i += 1
        Loop While i <= 99999
        sFile = ""
        sName = ""
        Return sFile
    End Function

    Function MakeRawName(ByVal UploadDate As String, ByVal UploadTime As String, ByVal ChargerID As String) As String

        Dim s As String = MakeName(UploadDate, UploadTime, ChargerID)
        ' Assumes MakeName ends in the four-character ".CLG", which is cut off and replaced, so
        ' "..._A12.CLG" becomes "..._A12.CRG".
        s = s.Substring(0, s.Length - 4) & CHARGERLOGRAWSUFFIX
        Return s
    End Function

    Public ReadOnly Property FullLogPath() As String
        Get
            Dim temps As String = LogFilePath & "\"
            ' With UseDateFolders, a folder named for the current local day as "yyyy-MM-dd" is
            ' created under LogFilePath. If a file already has that name, the plain LogFilePath is
            ' used instead. Reading this property may therefore create a directory.
            If UseDateFolders Then
                Try
                    temps &= DateTime.Now.ToString("yyyy-MM-dd")
                    If Not IO.Directory.Exists(temps) Then
                        If IO.File.Exists(temps) Then
                            temps = LogFilePath
                        Else
                            IO.Directory.CreateDirectory(temps)
                        End If
                    End If
                    temps &= "\"
                Catch ex As Exception
                    temps = LogFilePath & "\"
                End Try
            End If
            Return temps
        End Get
    End Property

    ''' <summary>
    ''' The result is FullLogPath, UploadDate, "_", the first six characters of UploadTime, "_" and
    ''' ChargerID, with no suffix.
    ''' </summary>
    Function MakeNameNoSuffix(ByVal UploadDate As String, ByVal UploadTime As String, ByVal ChargerID As String) As String
        Dim temps As String = FullLogPath

        ' UploadTime must have at least six characters or Substring throws.
        temps &= UploadDate & "_" & UploadTime.Substring(0, 6) & "_"
        'Reformat to remove leading zeros
        For i As Integer = 0 To ChargerID.Length
            If ChargerID.StartsWith("0") Then
                ChargerID = ChargerID.Substring(1, ChargerID.Length - 1)
            Else
                Exit For
            End If
        Next
        temps &= ChargerID
        Return temps
    End Function

    Function MakeName(ByVal UploadDate As String, ByVal UploadTime As String, ByVal ChargerID As String) As String
        Return MakeNameNoSuffix(UploadDate, UploadTime, ChargerID) & DEFAULTCHARGERLOGSUFFIX
    End Function

    Shared Function MakeFastLinkName(ByVal ID As String, ByVal TransferDT As Date) As String
        Dim temps As String = ""

        Try
            ' MMM follows the current culture's month abbreviation, so the same time gives
            ' different names under different locales. Only the file name is returned, with no
            ' folder.
            temps = ID & "_" + TransferDT.ToString("MMM-dd-yyyy-HH-mm-ss")
            temps &= FASTLINKLOGSUFFIX
        Catch ex As Exception
            Return ""
        End Try
        Return temps
    End Function

    'Shared, used by report

    Public Shared Function StripFileName(ByVal fullName As String) As String
        Dim i As Integer
        Dim tempS As String = ""
        i = fullName.LastIndexOf("\")
        If i >= 0 Then
            tempS = fullName.Substring(i + 1, fullName.Length - (i + 1))
        Else
            tempS = fullName
        End If
        'Remove the suffix
        i = tempS.LastIndexOf(".")
        ' Only the last dot is removed, so "C:\logs\a.b.CLG" gives "a.b". A name without a dot is
        ' returned whole.
        If i >= 0 Then tempS = tempS.Substring(0, i)
        Return tempS
    End Function

    Shared Function FileNameOnly(ByVal fullName As String) As String
        Dim i As Integer
        Dim tempS As String = ""
        i = fullName.LastIndexOf("\")
        If i >= 0 Then
            tempS = fullName.Substring(i + 1, fullName.Length - (i + 1))
        Else
            tempS = fullName
        End If
        Return tempS
    End Function

    Shared Function FilePathOnly(ByVal fullName As String) As String
        Dim i As Integer
        Dim tempS As String = ""
        i = fullName.LastIndexOf("\")
        ' The test is i > 0, so a name whose only backslash is its first character gives "". The
        ' result keeps the trailing backslash, so "C:\logs\a.CLG" gives "C:\logs\".
        If i > 0 Then
            tempS = fullName.Substring(0, i + 1)
        Else
            tempS = ""
        End If
        Return tempS
    End Function

    Shared Function IsFastLinkFile(ByVal fname As String) As Boolean
        Try
            ' The last four characters are compared in upper case. A name that is Nothing or
            ' shorter than four characters throws inside the Try and gives False.
            Dim sType As String = fname.Substring(fname.Length - 4, 4)
            If sType.ToUpper = FASTLINKLOGSUFFIX Then
                Return True
            End If
        Catch ex As Exception

        End Try
        Return False
    End Function

    Shared Function IsChargerFile(ByVal fname As String) As Boolean
        Try
            Dim sType As String = fname.Substring(fname.Length - 4, 4)
            If sType.ToUpper = DEFAULTCHARGERLOGSUFFIX Then
                Return True
            End If
        Catch ex As Exception

        End Try
        Return False
    End Function
    Shared Function IsChargerFileV2(ByVal fname As String) As Boolean
        Try
            Dim sType As String = fname.Substring(fname.Length - 4, 4)
            If sType.ToUpper = DEFAULTCHARGERLOGSUFFIX_V2 Then
                Return True
            End If
        Catch ex As Exception

        End Try
        Return False
    End Function

    ''' <summary>
    ''' Return a configured gateway using its name
    ''' </summary>
    ''' <param name="name">Gateway Id, Empty on no name i.e. LocalPc gateway for the current computer</param>
    ''' <param name="UseLocal">If true, gateway used is always set to the local computer</param>
    ''' <returns>The gateway if found, else a new gateway with the given name</returns>
    Public Function GetGateway(ByVal name As String, ByVal UseLocal As Boolean) As BluetoothGateway
        ' Returns Nothing only when the lookup throws, such as when BluetoothGateways is Nothing.
        Try
            For Each gw As BluetoothGateway In BluetoothGateways
                ' With UseLocal or an empty name, the name is ignored and the first local gateway
                ' wins. ActiveGateway changes only on a name match.
                If UseLocal Or name = String.Empty Then   'If the name is empty just return the first gateway, which should be LocalPC
                    If Not gw.IsLocal Then Continue For
                    Return gw
                End If

                If gw.Gateway.Name = name Then
                    ActiveGateway = name 'This sets the current gateway to expected transfer gateway
                    Return gw
                End If
            Next
            ' When nothing matched, a new gateway is returned but not added to BluetoothGateways;
            ' SaveGateway must be called to keep it.
            Dim gateway As New BluetoothGateway
            gateway.Gateway.Name = name
            gateway.IsLocal = UseLocal
            Return gateway
        Catch ex As Exception
        End Try
        Return Nothing
    End Function

    ''' <summary>
    ''' Rebuilds BluetoothGateways from newList, matching entries by Name.
    ''' </summary>
    Public Sub RefreshGatewaysFromList(ByVal newList As Collection(Of EthernetDevice))
        'Preserve only local gateways
        'Start with new gateways
        Dim bt As BluetoothGateway
        Dim newGW As EthernetDevice
        Dim newBList As New Collection(Of BluetoothGateway)

        Dim found As Boolean = False
        'If a new item is not in the table, add it
        Dim newGateway As BluetoothGateway
        'Move local gateways to new list
        For Each bt In BluetoothGateways
            If bt.IsLocal Then
                newBList.Add(bt)
                ' Taking the local gateway out first means it is never matched by name against
                ' newList below, so it is kept once with its device unchanged. Removing inside For
                ' Each works only because Exit For follows at once, and only the first local
                ' gateway is kept.
                BluetoothGateways.Remove(bt)
                Exit For
            End If
        Next
        'Add and update entries from list
        For Each newGW In newList
            ' Existing gateway objects are reused so their other settings survive; only the
            ' Gateway device is swapped for the one from newList. Old entries whose name is not in
            ' newList are never copied and are dropped when the list is replaced.
            For Each bt In BluetoothGateways
                If bt.Gateway.Name = newGW.Name Then
                    'Update
                    bt.Gateway = newGW 'Update address
                    newBList.Add(bt) 'Copy to new list
                    Exit For
                End If
            Next
        Next

        'Add all list entries not found in table
        'Any list entries remaining in BT table will be deleted
        For Each newGW In newList
            ' Names already carried over are skipped, and any other name becomes a new non-local
            ' gateway. The result is ordered as the local gateway, then updated entries, then new
            ' ones.
            For Each bt In newBList 'Check new list for existing entry
                If bt.Gateway.Name = newGW.Name Then GoTo Next_newGW
            Next

            newGateway = New BluetoothGateway(False)
            newGateway.Gateway = newGW
            newBList.Add(newGateway)

Next_newGW:     'Next gateway
        Next

        'Move all gateways to new list - since we are going to check again in other command, add directly to PC array
        BluetoothGateways = newBList

    End Sub

    ''' <summary>
    ''' Adds gw or replaces the matching entry. Returns False only when an exception is thrown.
    ''' </summary>
    Public Function SaveGateway(ByVal gw As BluetoothGateway) As Boolean
        Try
            For Each bt As BluetoothGateway In BluetoothGateways
                'Only one local gateway is kept; multiple devices could otherwise be LocalPC type
                If gw.IsLocal And bt.IsLocal Then
                    BluetoothGateways.Remove(bt)
                    BluetoothGateways.Add(gw)
                    Return True
                ElseIf bt.Gateway.Name = gw.Gateway.Name Then
                    BluetoothGateways.Remove(bt)
                    BluetoothGateways.Add(gw)
                    Return True
                End If
            Next
            BluetoothGateways.Add(gw)
            Return True
        Catch ex As Exception

        End Try
        Return False
    End Function

    Public Sub ClearGateways()
        ' After clearing, GetGateway finds no local gateway and returns new, unsaved gateways.
        BluetoothGateways.Clear()
    End Sub

End Class
