Imports Westwind.Utilities.Configuration
''' <summary>
''' Config class for this application. Uses Westwind.Utilities AppConfiguration
''' </summary>
Public Class AppConfig
    Inherits AppConfiguration

    Friend Const RootNamespace As String = "DorreLio.ShippingTents"

#Region "private instance variables"
    Private ReadOnly m_DefaultBounds As New Rectangle(0, 0, 0, 0)
    Private Const m_DefaultWindowState As FormWindowState = FormWindowState.Normal

    Private Const m_DefaultVerboseLoggingEnabled As Boolean = False

    Private Const m_DefaultEncryptionKey_DO_NOT_CHANGE As String = "YOUR_ENCRYPTION_KEY"

    Private Const m_DefaultPortalObservationsPurgeDays As Integer = 180
    Private Const m_DefaultObservationLogPurgeDays As Integer = 180

    Private Const m_DefaultCoreEndPointName As String = "netTcp_CoreMain"
    Private Const m_DefaultStationName As String = "Tent 1"

    Private Const m_DefaultG400IPAddress As String = "172.16.0.2"
    Private Const m_DefaultG400IPPort As Integer = 10

    Private Const m_DefaultPrinterIPAddress As String = "172.16.0.2"

    '1. Reader Setup
    Private Const m_DefaultReaderMode As String = "AutoSet"
    Private Const m_DefaultSearchMode As String = "Dual_Target"
    Private Const m_DefaultRFID_Session As String = "Session1"
    Private Const m_DefaultRFID_ROSpecTriggerDuration As Integer = 10

    '2. Assembly Setup
    Private Const m_DefaultTime_Reset_Count As String = "000"
    Private Const m_DefaultResetTime As String = "12:00"
    Private Const m_DefaultTags_Read_Count As Integer = 0
    ''' <summary>
    ''' A VB date literal with only a time gets the date part 1 January of year 1.
    ''' </summary>
    Private Const m_DefaultPrevious_Time_Interval As Date = #12:00:00 PM#
    Private Const m_DefaultMax_Tags_On_Screen As Integer = 10
    Private Const m_DefaultView_Font_Size As String = "Medium"
    Private Const m_DefaultAssembly_Suffixes As String = "C,D"

    '3. Reader Antenna Configuration
    Private Const m_DefaultAntTxPower_dBm As Double = 22
    Private Const m_DefaultAntRxSens_dBm As Integer = -70

    '4. RFID Reader Tag Read List
    Private Const m_DefaultTagRemoveFromList As Integer = 5 * 60
    Private Const m_DefaultDuplicateTagRead As Integer = 5 * 60

    '5. Application Settings
    Private Const m_DefaultRFID_ScanTime_Sec As Integer = 5 * 60
    Private Const m_DefaultRescanResetTmr As Integer = 30
    ''' <summary>
    ''' 1 * 60 = 60 seconds.
    ''' </summary>
    Private Const m_DefaultWriteTimeOut_sec As Integer = 1 * 60
    Private Const m_DefaultMsgTog As Boolean = False
    Private Const m_DefaultOverrideProduct As Boolean = False


#End Region

    ''' <summary>
    ''' Defaults are set before Initialize reads the file, so every property has a value even if the
    ''' file does not mention it.
    ''' </summary>
    Public Sub New()
        SetDefaults()
    End Sub
    ' Provide a default configuration provider
    ' The longer constructor call allows to provide a name for a configuration
    ' section, plus an initialized configuration section to work with.
    Protected Overrides Function OnCreateDefaultProvider(ByVal sectionName As String, ByVal configData As Object) As IConfigurationProvider

        ' Let's create an XML Configuration provider
        Dim provider = New ConfigurationFileConfigurationProvider(Of AppConfig)()

        ' *** Although base path is not required you MUST explicitly specify it
        ' *** Default Environment.CurrentDirectory is meaningless
        If Not IO.Directory.Exists(GlobalFunctions.GetDataFolder) Then _
            IO.Directory.CreateDirectory(GlobalFunctions.GetDataFolder)

        provider.ConfigurationSection = sectionName
        ' The file sits in the machine-wide data folder, so every Windows user on this PC shares
        ' one settings file.
        provider.ConfigurationFile = IO.Path.Combine(GlobalFunctions.GetDataFolder, "appsettings.xml")

        ' Values already encrypted with one key can only be read back with that same key, so
        ' changing it makes them unreadable.
        provider.EncryptionKey = m_DefaultEncryptionKey_DO_NOT_CHANGE
        provider.PropertiesToEncrypt = ""
        Return provider
    End Function

    ''' <summary>
    ''' Shadows hides the base SetDefaults. A call made through a variable typed as AppConfiguration
    ''' runs the base version, not this one.
    ''' </summary>
    Public Shadows Sub SetDefaults()
        Bounds = m_DefaultBounds
        WindowState = m_DefaultWindowState

        InstalledResourceCode = "footest"

        PortalObservationsPurgeDays = m_DefaultPortalObservationsPurgeDays
        ObservationLogPurgeDays = m_DefaultObservationLogPurgeDays
        VerboseLoggingEnabled = m_DefaultVerboseLoggingEnabled

        CoreEndPointName = m_DefaultCoreEndPointName
        StationName = m_DefaultStationName

        G400IPAddress = m_DefaultG400IPAddress
        G400IPPort = m_DefaultG400IPPort

        PrinterIPAddress = m_DefaultPrinterIPAddress

        MessageTimeOut_Seconds = 10

        CurrentDate = New DateTime(2021, 12, 14)
        '1. Reader Setup
        Impinj_Reader_Address = "172.16.0.2"
        RFID_ReaderMode = m_DefaultReaderMode
        RFID_SearchMode = m_DefaultSearchMode
        RFID_Session = m_DefaultRFID_Session
        RFID_ROSpecTriggerDuration = m_DefaultRFID_ROSpecTriggerDuration

        '2. Assembly Setup
        Time_Reset_Count = m_DefaultTime_Reset_Count
        Tags_Read_Count = m_DefaultTags_Read_Count
        Previous_Time_Interval = m_DefaultPrevious_Time_Interval
        Max_Tags_On_Screen = m_DefaultMax_Tags_On_Screen
        View_Font_Size = m_DefaultView_Font_Size
        Assembly_Suffixes = m_DefaultAssembly_Suffixes

        '3. Reader Antenna Configuration
        'Antenna 1
        Ant1TxPower_dBm = m_DefaultAntTxPower_dBm
        Ant1RxSens_dBm = m_DefaultAntRxSens_dBm
        Ant1Enabled = True
        Ant1UserId = "Temp"
        'Antenna  2
        Ant2TxPower_dBm = m_DefaultAntTxPower_dBm
        Ant2RxSens_dBm = m_DefaultAntRxSens_dBm
        Ant2Enabled = True
        Ant2UserId = "Temp"
        'Antenna  3
        Ant3TxPower_dBm = m_DefaultAntTxPower_dBm
        Ant3RxSens_dBm = m_DefaultAntRxSens_dBm
        Ant3Enabled = True
        Ant3UserId = "Temp"
        'Antenna  4
        Ant4TxPower_dBm = m_DefaultAntTxPower_dBm
        Ant4RxSens_dBm = m_DefaultAntRxSens_dBm
        Ant4Enabled = True
        Ant4UserId = "Temp"

        '4. RFID Reader Tag Read List
        TagRemoveFromList = m_DefaultTagRemoveFromList
        DuplicateTagRead = m_DefaultDuplicateTagRead
        OverrideProduct = m_DefaultOverrideProduct

        '5. Application Settings
        RFID_ScanTime_Sec = m_DefaultRFID_ScanTime_Sec
        RescanResetTmr = m_DefaultRescanResetTmr
        WriteTimeOut_sec = m_DefaultWriteTimeOut_sec
        MsgToggle = m_DefaultMsgTog

    End Sub


#Region "Application configuration helper"
    ''' <summary>
    ''' Gets and sets the Window Size
    ''' </summary>
    Public Property Bounds As Rectangle

    Public Property WindowState As FormWindowState

    ''' <summary>
    ''' When set to true, extra logging messages will be posted for diganostic purposes.  Increases
    ''' log size and clutter.
    ''' </summary>
    Public Property VerboseLoggingEnabled As Boolean


    ' Stuff related to this PC's role in the system

    Public Property InstalledResourceCode As String

    ''' <summary>
    ''' When CullPortalObservations is specified for a resource in the portal deployment, any tags read by
    ''' this rfid reader and this resource code which are older than this many days
    ''' will be purged.
    ''' </summary>
    Public Property PortalObservationsPurgeDays As Integer

    ''' <summary>
    ''' When CullObservationLog is specified for a resource in the portal deployment, all tags read in the 
    ''' observation log table that are older than this many days will be purged.
    ''' </summary>
    Public Property ObservationLogPurgeDays As Integer

    ''' <summary>
    ''' The EndPoint Name for the USSTGW
    ''' </summary>
    Public Property CoreEndPointName As String
    ''' <summary>
    ''' The station name, such as "Line 6 Magazine 3". Will be put in every observation record in value_s1.
    ''' </summary>
    Public Property StationName As String

    Public Property G400IPAddress As String
    Public Property G400IPPort As Integer

    Public Property PrinterIPAddress As String

    Public Property MessageTimeOut_Seconds As Integer

    Public Property TagOnBundle As Integer
    Public Property PalletsProducedCnt As Integer
    Public Property TagsOnBundleCnt As Integer
    Public Property CurrentDate As DateTime

    '1. Reader Setup
    Public Property Impinj_Reader_Address As String
    Public Property RFID_ReaderMode As String
    Public Property RFID_SearchMode As String
    Public Property RFID_Session As String
    Public Property RFID_ROSpecTriggerDuration As Integer
    '2. Assembly Setup
    Public Property Time_Reset_Count As String
    Public Property Tags_Read_Count As Integer
    Public Property RescanResetTmr As Integer
    Public Property Previous_Time_Interval As DateTime
    Public Property Max_Tags_On_Screen As Integer
    Public Property View_Font_Size As String
    Public Property Assembly_Suffixes As String
    '3. Reader Antenna Configuration
    'Antenna 1
    Public Property Ant1TxPower_dBm As Double
    Public Property Ant1RxSens_dBm As Integer
    Public Property Ant1Enabled As Boolean
    Public Property Ant1UserId As String
    'Antenna  2
    Public Property Ant2TxPower_dBm As Double
    Public Property Ant2RxSens_dBm As Integer
    Public Property Ant2Enabled As Boolean
    Public Property Ant2UserId As String
    'Antenna  3
    Public Property Ant3TxPower_dBm As Double
    Public Property Ant3RxSens_dBm As Integer
    Public Property Ant3Enabled As Boolean
    Public Property Ant3UserId As String
    'Antenna  4
    Public Property Ant4TxPower_dBm As Double
    Public Property Ant4RxSens_dBm As Integer
    Public Property Ant4Enabled As Boolean
    Public Property Ant4UserId As String
    '4. RFID Reader Tag Read List
    Public Property TagRemoveFromList As Integer
    Public Property DuplicateTagRead As Integer
    '5. Application Settings
    Public Property RFID_ScanTime_Sec As Integer
    Public Property WriteTimeOut_sec As Integer
    Public Property MsgToggle As Boolean
    Public Property OverrideProduct As Boolean

#End Region

End Class

' This class is a small helper class that holds the loaded configuration
' so it can be reached as App.Configuration.
Public Class App
    ''' <summary>
    ''' Holds the configuration object once loaded. It's also the sub-ystem configuration provider
    ''' you can access.
    ''' </summary>
    Public Shared Configuration As AppConfig


    ''' <summary>
    ''' Runs once, on the first use of App, so every caller shares the single loaded configuration.
    ''' </summary>
    Shared Sub New()
        Configuration = New AppConfig
        Try
            Configuration.Initialize()
        Catch ex As Exception
            ' The provider here was created by OnCreateDefaultProvider, so the cast matches and
            ' the path is the same appsettings.xml that failed to load.
            Dim configFile As String = CType(Configuration.Provider, ConfigurationFileConfigurationProvider(Of AppConfig)).ConfigurationFile
            Dim cfgpath As String = System.IO.Path.GetDirectoryName(configFile)
            ' The round-trip "O" format puts colons in the time part, and colons are not allowed
            ' in Windows file names, so they become dots: a time of 10:15:30 is written as
            ' 10.15.30.
            Dim timestamp As String = Now.ToString("O").Replace(":", ".")
            Dim faultyConfig As String = System.IO.Path.Combine(cfgpath, String.Format("{0}.{1}.BAD.xml", My.Application.Info.AssemblyName, timestamp))
            ' The broken file is moved aside rather than deleted so it can still be inspected, and
            ' so the second Initialize below does not read it again. File.Move throws if the
            ' target name already exists; the timestamp makes that unlikely. Any exception thrown
            ' here escapes the shared constructor and leaves App unusable for the rest of the
            ' process.
            System.IO.File.Move(configFile, faultyConfig)

            ' A new instance is used so that no values half-read from the bad file carry over. Its
            ' constructor has already applied the defaults.
            Configuration = New AppConfig
            Configuration.Initialize()
            ' Logging happens after recovery, so the original exception is recorded together with
            ' the fact that defaults were used.
            RenleTro.Logger.AppLogger.LogMsgUncond(RenleTro.Logger.LogLevel.Error, "Configuration file error, recreating with defaults. Exception: {0}", ex)
        End Try
    End Sub

End Class
