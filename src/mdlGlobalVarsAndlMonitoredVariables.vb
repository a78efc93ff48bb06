Module mdlGlobalVarsAndlMonitoredVariables
    ''' <summary>
    ''' These maxima start at 0 until assigned.
    ''' </summary>
    Public UserIOperSecMax As Integer
    Public UserKBperSecMax As Integer
    Public MCPIOperSecMax As Integer
    Public MCPKBperSecMax As Integer
    Public UsrUtilMax As Integer
    Public MCPUtilMax As Integer
    Public TotalUtilMax As Integer
    Public DataCommIOperSecMax As Integer
    Public DataCommKBperSecMax As Integer
    Public IOInterruptsPerSecMax As Integer

    Public bolDisableTmrGetData As Boolean
    Public bolOneTimeAtStartup As Boolean
    Public bolSkipOneObservation As Boolean

    Public g_toolTip As System.Windows.Forms.ToolTip
    Public g_ToolTipActiveTasks As System.Windows.Forms.ToolTip

    ''' <summary>
    ''' Uninitizlized is 0, so a new or default record starts in that state.
    ''' </summary>
    Public Enum RecordStatusValues
        Uninitizlized = 0
        NewEntry = 1
        OldOrExpired = 2
    End Enum

    Public ctlGlobalOptionsPanelCtl As System.Windows.Forms.Panel
    Public ctlSnapShotPanelCtl As System.Windows.Forms.Panel
    Public ctlProcUtilPanel As System.Windows.Forms.Panel
    Public ctlDiskUnitPanel As System.Windows.Forms.Panel
    Public ctlDiskFamilyPanel As System.Windows.Forms.Panel
    Public ctlMixPanel As System.Windows.Forms.Panel
    Public ctlIORatePanel As System.Windows.Forms.Panel
    Public ctlCoreUsePanel As System.Windows.Forms.Panel
    Public ctlMainTabCtl As System.Windows.Forms.TabControl
    ' Defines the form indices used by TabIndex property.
    Public Const OptionsTabNdx As Integer = 0
    Public Const SnapShotsTabNdx As Integer = 1
    Public Const ProcUtilTabNdx As Integer = 2
    Public Const IORateTabNdx As Integer = 3
    ''' <summary>
    ''' These constants have no As clause and take Integer from their literals.
    ''' </summary>
    Public Const MemoryUseTabNdx = 4
    Public Const DiskUnitTabNdx = 5
    Public Const DiskFamilyTabNdx = 6
    Public Const MixTabNdx = 7

    Public glbSelectedTab As Integer   ' Current selcted tab.

    ' Identify the form graph type.
    Public Enum GraphTypes
        ''' <summary>
        ''' Later members take the consecutive values 1, 2, 3 and so on. Inserting a member shifts
        ''' every value after it.
        ''' </summary>
        UnInitializedGraphType = 0
        Snapshots
        ProcUtil
        ProcUtil_L
        ProcUtil_S
        DiskUtil
        DiskUtil_L
        DiskUtil_S
        Memory
        Memory_L
        Memory_S
        IO_All_L
        IO_All_S
        IO_ALL
        IO_User_L
        IO_User_S
        IO_MCP_L
        IO_MCP_S
        IO_DC_L
        IO_DC_S
        IO_Interrupts_L
        IO_Interrupts_S
    End Enum

    Public glbGraphToGenerate As GraphTypes

    ''' <summary>
    ''' Threshold values reuse the HostDataItems field layout.
    ''' </summary>
    Public UtilizationThresholds As HostDataItems

''' <summary>
''' This is a value type. Reading an item into a variable gives a copy, and field changes must be
''' stored back.
''' </summary>
Structure DiskInfoItem
    ' Mapped from the Disk info cagetory
    Dim UnitNum As Single
    Dim Name As String
    Dim BasePackNum As Single
    Dim FamilyIndex As Single
    Dim PackType As String
    Dim Capacity As Single
    Dim SegsAvail As Single
    Dim SegsUsed As Single
    Dim QueueDepth As Integer
    Dim TotalIOs As Single
    Dim TotalReads As Single
    Dim TotalWrites As Single
    Dim RecordType As Char

    ' Added fields.
    Dim TotalIOsPerSec As Single
    Dim TotalReadsPerSec As Single
    Dim TotalWritesPerSec As Single
    Dim SegsAvailDelta As Single
    Dim SegsUsedDelta As Single
    Dim QueueDepthDelta As Integer
    Dim AvailDiskPerCent As Single
    Dim UsedDiskPerCent As Single
    Dim UpdateTime As Date
    Dim updateCount As Single
    Dim TimeDelta As Single
    Dim UserAcknowledgementStatus As String
End Structure

''' <summary>
''' The same layout holds live stats, observed maxima, gauge maxima and scale factors, state start
''' and end values, and thresholds. Each global is a separate value, so assigning one to another
''' copies every field.
''' </summary>
Structure HostDataItems
    ' Utilization data
    Dim UsrUtil As Integer
    Dim MCPUtil As Integer
    Dim TotalUtil As Integer
    ' Max observed value.
    Dim UtilMaxSeen As Integer
    ' Other data.
    Dim ProcessSwitchesPerSec As Integer
    Dim UserIOperSec As Integer
    Dim UserKBperSec As Integer
    Dim MCPIOperSec As Integer
    Dim MCPKBperSec As Integer
    Dim DataCommIOperSec As Integer
    Dim DataCommKBperSec As Integer
    Dim IOInterruptsPerSec As Integer
    Dim NonSaveCoreWDs As Long
    Dim SaveCoreWDs As Long
    Dim AvailCoreWDs As Long
End Structure

Structure strctAppAndUserInfo
    ''' <summary>
    ''' Declaration order gives Uninitialized = 0 through TrialvsnWithMissingLKFile = 5.
    ''' </summary>
    Public Enum LK_State
        Uninitialized      ' At initiialziation state.
        ExpiredVsn         ' If license key is used past expiration date. Use Supplied LK only.
        TrialVsn           ' If trail vsn. Use supplied LK only short trial.
        ProductionVsn      ' If expiration date is greater than today. Use supplied LK only
        VersionMismatch      ' If there is a mixture of LK and non-LK Data. Use supplied LK only
        TrialvsnWithMissingLKFile        ' If the product (trial & production)is in LK mode. Use supplied LK only. No expiration timer
    End Enum

    ' File and Directory locations.
    Dim ParamFileName As String
    Dim ParamFileNameOriginal As String
    Dim PythonLibDirName As String
    Dim RRDToolParamFileName As String
    ' Environmental variable for path.
    Dim PathEnvVar As String
    ' Need to have file information available at all times.
    Dim ExecutingApp As System.Reflection.Assembly
    Dim AppPath As String
    Dim AppRootDir As String
    Dim AppFileVersion As String
    Dim AppBuildDate As Date
    Dim AppRootDirWithEscapedColon As String
    Dim ExpiredTrialVersion As Boolean
    Dim TrialVersion As Boolean
    Dim TrialDaysRemaining As Integer
    Dim ProductionVersion As Boolean
    Dim MissingLKFileVersion As Boolean
    Dim MissingLKAllowedExecutionTime As Integer
    ''' <summary>
    ''' A new structure starts as Uninitialized because that member is 0.
    ''' </summary>
    Dim ExecutePermission As LK_State

    ' Savedvalue from last condifuration changes.
    ' Graph the last view data.
    Public IOGaugeIndex As Integer
    Public ProcGaugeIndex As Integer
    Public snapProcGaugeIndex As Integer
    Public snapIOGaugeIndex As Integer
    Dim GraphDir As String
    Dim UtilGraphFile As String
    Dim IOGraphFile As String
    Dim MemoryGraphFile As String
    Dim DiskQGraphFile As String
    Dim UtilGraphUpdate As Boolean
    Dim IOGraphUpdate As Boolean
    Dim SnapGraphUpdate As Boolean

    Dim GraphWidthSecsOrig As Integer
    Dim GraphEndTimeOrig As DateTime
    Dim GraphWidthPixelsOrig As Integer

    Dim GraphWidthSecsChanged As Boolean

    Dim GraphWidthSecs As Integer
    Dim GraphEndTimeEnabled As Boolean
    Dim GraphEndTimeForWindow As DateTime
    Dim GraphWidthPixels As Integer

    Dim HostUtilDataTimeStamp As DateTime
    Dim UtilGraphEndTimeStamp As DateTime
    Dim IOGraphEndTimeStamp As DateTime
    Dim SnapGraphEndTimeStamp As DateTime
    Dim MemGraphEndTimeStamp As DateTime

    ' Current screen form directions.
    Dim OrigScreenWidth As Integer
    Dim OrigScreenHeight As Integer
    Dim ScreenWidth As Integer
    Dim ScreenHeight As Integer

    ' Font used for locating the form objects.
    Dim FontName As String
    Dim FontSize As Single
    Dim FontBold As Boolean
    Dim UI_Font As Font

    ' RRDTool Info
    Dim RRDToolDir As String
    Dim RRDToolFileName As String

    ' Database file, dir and capacity info.
    Dim DatabaseDir As String
    Dim DatabaseDirWithEscapedColon As String
    Dim DatabaseFile As String
    Dim DatabaseCapacityHrs As Integer

    ' Stores the persistent GUI Main form size settings.
    Dim FormWidth As Integer
    Dim FormHeight As Integer

    ' Gauge Colors scheme.
    Dim DefaultBackGndColor As System.Drawing.Color
    Dim DiskAvailColor As System.Drawing.Color
    Dim DiskUsedColor As System.Drawing.Color
    Dim DiskUsedAlertColor As System.Drawing.Color
    Dim DiskOtherAlertColor As System.Drawing.Color

    ' Scaling factor.
    Dim GaugeDampingFactor As Integer

    ' Enabl/Disable disk family and disk unit updates.
    Dim UpdateDiskStatistics As Boolean

    ' Enable/Disable mix Info collection.
    Dim CollectMixInfo As Boolean
    ' Set mix info log to file option.
    Dim MixInfoLogToFile As Boolean
    ' Enable/Disable mix Info collection at the CPU rate specifed..
    Dim CollectMixCPUrate As Boolean
    ' Enable/Disable snmtget of suppressed elements
    Dim IncludeSuppressedEntries As Boolean
    Dim HeaderInfoKey As String

    ' Sets the polling retrieval rate .
    Dim HostDataRequestInterval As Integer
    ' Sets the disk retreival rate.
    Dim DiskInfoRequestInterval As Integer
    ' Sets the user interface update rate.
    Dim UserInterfaceUpdateInterval As Integer
    ' Rate at which Mix Info items are to be read in.
    Dim MixInfoRequestInterval As Integer


    ' The short trial expires 5 minutes after the tool is started.
    Public Const ShortTrialExpirationTimerInterval As Integer = 10
    ''' <summary>
    ''' 300 seconds is the 5 minutes stated above. Both constants are shared by all instances and
    ''' are reached through the structure name.
    ''' </summary>
    Public Const ShortTrialExpirationSeconds As Integer = 300

    Dim WCstringsMaxCount As Integer


    Dim MixToolTipRequestCount As Integer
    Dim MixInfoNumEntriesToGet As Integer

    Dim glbDebugging As Boolean     ' When TRUE turns on general purpose debugging option.

    Dim glbAdjustIOgraphData As Boolean ' Reports IO packages / sec debugging info as XXX_DT instead of XXX.

End Structure
''' <summary>
''' The three arrays are parallel and are indexed by the same slot.
''' </summary>
Structure DiskThresholdstruct
    Dim GlobalThresholdBool As Boolean
    Dim ThresholdHostDataIndicesArrayCount As Integer
    Dim ThresholdHostDataIndicesArray() As Integer
    Dim ThresholdValuesArray() As Integer
    Dim ThresholdUpperLimitsArray() As Integer

    ''' <summary>
    ''' SlotCount 3 gives indices 0 to 2, and SlotCount 0 gives empty arrays. The count starts at 0
    ''' whatever the array length is.
    ''' </summary>
    Public Sub New(ByVal SlotCount As Integer)
        GlobalThresholdBool = False
        ThresholdHostDataIndicesArrayCount = 0
        ReDim ThresholdHostDataIndicesArray(SlotCount - 1)
        ReDim ThresholdValuesArray(SlotCount - 1)
        ReDim ThresholdUpperLimitsArray(SlotCount - 1)
    End Sub

End Structure

Public Structure CustomerInfo
    ' Defined in Config file.
    Dim CustomerName As String
    Dim HostName As String
    Dim HostIPAddr As String
    Dim HostPort As Integer

    Dim HostSN As Integer
    Dim HostMachineType As String
    Dim HostSSR As String
    Dim HostEmode As String

    Dim ProductTitle As String

    ' Added after valid serial Number is obtained
    Dim LK_HostSN As Integer
    Dim LK_HostMachineType As String
    Dim LK_HostSSR As String
    Dim LK_HostEmode As String
End Structure

Public ShowSimplifiedInitScreen As Boolean

''' <summary>
''' This is a structure. Assigning it to a local copies it, and changes to the copy do not reach
''' this global.
''' </summary>
Public myAppAndUserInfo As strctAppAndUserInfo
Public CustomerInformation As CustomerInfo

Public HostDataStats As HostDataItems
Public HostDataStatsMax As HostDataItems
Public GaugeScaleMax As HostDataItems
Public GaugeScaleFactor As HostDataItems
Public StateStartValue As HostDataItems
Public StateEndValue As HostDataItems
Public StateEndValueFudgeFactor As Integer

' Variables to declare the current Gauge scale factors.
Public KBsDisplayedInCurrentGauge As Integer
Public IOsDisplayedInCurrentGauge As Integer
Public KBsInCurrentGaugeScaleScaleFctr As Integer
Public iosInCurrentGaugeScaleScaleFctr As Integer

Public StateWarningColor As System.Drawing.Color
Public StatePeggedColor As System.Drawing.Color

''' <summary>
''' Both dictionaries are Nothing until created. Their values are structures, so a field change must
''' be stored back into the entry. The arrays inside a copy are still the same arrays as in the
''' stored entry.
''' </summary>
Public DiskFamilyThresholdDict As Dictionary(Of String, DiskThresholdstruct)
Public DiskUnitThresholdDict As Dictionary(Of Integer, DiskThresholdstruct)
''' <summary>
''' Declared without New, its arrays stay Nothing until a constructed value is assigned.
''' </summary>
Public DiskInfoGlobalThreshold As DiskThresholdstruct
Public IndividualDiskThresholdsSet As Boolean
Public GlobalDiskThresholdSet As Boolean

End Module
