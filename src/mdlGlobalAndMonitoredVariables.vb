Option Strict On
Option Explicit On
Imports System.Reflection


Module mdlGlobalAndMonitoredVariables


    ''' <summary>
    ''' Peak figures, each held as a plain Integer. Like every module field they start at 0 and are
    ''' not reset here.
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

    ' Used to stop keys when we are doing a collect data ...
    Public bolDisableTmrGetData As Boolean
    'Used to determine if we do all of this for the first initialization.
    Public bolOneTimeAtStartup As Boolean
    'Used to determine if we want to skip an observation because of the startup transients ...
    Public bolSkipOneObservation As Boolean

    Public g_toolTip As ToolTip
    Public g_ToolTipActiveTasks As ToolTip


    ''' <summary>
    ''' Module and structure fields that skip New(SlotCount) keep all three arrays as Nothing, so
    ''' indexing them fails until New runs.
    ''' </summary>
    Structure DiskThresholdstruct
        Dim GlobalThresholdBool As Boolean
        Dim ThresholdHostDataIndicesArrayCount As Integer
        Dim ThresholdHostDataIndicesArray As Integer()
        Dim ThresholdValuesArray As Integer()
        Dim ThresholdUpperLimitsArray As Integer()

        ''' <summary>
        ''' SlotCount 4 gives indices 0 to 3 in each array. SlotCount 0 gives empty arrays, and
        ''' below 0 ReDim fails.
        ''' </summary>
        Public Sub New(ByVal SlotCount As Integer)
            GlobalThresholdBool = False
            ThresholdHostDataIndicesArrayCount = 0
            ' All three arrays get the same length, so one index addresses a matching entry in
            ' each.
            ReDim ThresholdHostDataIndicesArray(0 To SlotCount - 1)
            ReDim ThresholdValuesArray(0 To SlotCount - 1)
            ReDim ThresholdUpperLimitsArray(0 To SlotCount - 1)
        End Sub
    End Structure


    ''' <summary>
    ''' This is a value type, so assigning CustomerInformation to a local makes a copy, and edits to
    ''' that copy never reach the global.
    ''' </summary>
    Structure CustomerInfo

        Dim CustomerName As String
        Dim HostName As String
        Dim HostIPAddr As String
        Dim HostPort As Integer
        Dim HostSN As Integer
        Dim HostMachineType As String
        Dim HostSSR As String
        Dim HostEmode As String
        Dim ProductTitle As String
        Dim LK_HostSN As Integer
        Dim LK_HostMachineType As String
        Dim LK_HostSSR As String
        Dim LK_HostEmode As String
    End Structure


    ''' <summary>
    ''' Most counters are unsigned. Under VB's checked arithmetic, a subtraction that would go below
    ''' zero throws OverflowException instead of giving a negative delta.
    ''' </summary>
    Structure DiskInfoItem
        Dim UnitNum As UInteger
        Dim Name As String
        Dim BasePackNum As UInteger
        Dim FamilyIndex As UInteger
        Dim PackType As String
        Dim Capacity As ULong
        Dim SegsAvail As ULong
        Dim SegsUsed As ULong
        Dim QueueDepth As UInteger
        Dim TotalIOs As ULong
        Dim TotalReads As ULong
        Dim TotalWrites As ULong
        Dim RecordType As Char
        Dim TotalIOsPerSec As UInteger
        Dim TotalReadsPerSec As UInteger
        Dim TotalWritesPerSec As UInteger
        Dim SegsAvailDelta As ULong
        Dim SegsUsedDelta As ULong
        Dim QueueDepthDelta As UInteger
        Dim AvailDiskPerCent As UInteger
        Dim UsedDiskPerCent As UInteger
        Dim UpdateTime As Date
        Dim updateCount As UInteger
        Dim TimeDelta As UInteger
        Dim UserAcknowledgementStatus As String
    End Structure

    'glbSelectedTab is set in the form level ready UI and captured/compared in the tabSelected procedure for tabpages.
    Public glbSelectedTab As Integer

    Public ctlGlobalOptionsPanelCtl As Panel
    Public ctlSnapShotPanelCtl As Panel
    Public ctlProcUtilPanel As Panel
    Public ctlDiskUnitPanel As Panel
    Public ctlDiskFamilyPanel As Panel
    Public ctlMixPanel As Panel
    Public ctlIORatePanel As Panel
    Public ctlCoreUsePanel As Panel


    Public ctlMainTabCtl As TabControl

    ''' <summary>
    ''' Tab indices run 0 to 7 without gaps, one per tab. Two tabs must never share a value.
    ''' </summary>
    Public Const OptionsTabNdx As Integer = 0
    Public Const SnapShotsTabNdx As Integer = 1
    Public Const ProcUtilTabNdx As Integer = 2
    Public Const IORateTabNdx As Integer = 3
    Public Const MemoryUseTabNdx As Integer = 4
    Public Const DiskUnitTabNdx As Integer = 5
    Public Const DiskFamilyTabNdx As Integer = 6
    Public Const MixTabNdx As Integer = 7


    ''' <summary>
    ''' Only the first three members have explicit values. The rest count on from ProcUtil = 2, so
    ''' ProcUtil_L = 3, Memory = 8 and IO_Interrupts_S = 21. Inserting a member shifts every later
    ''' value.
    ''' </summary>
    Public Enum GraphTypes
        UnInitializedGraphType = 0
        Snapshots = 1
        ProcUtil = 2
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

    ''' <summary>
    ''' Starts as 0, which is UnInitializedGraphType, until something assigns it.
    ''' </summary>
    Public glbGraphToGenerate As GraphTypes

    Public CustomerInformation As CustomerInfo
    Public myAppAndUserInfo As strctAppAndUserInfo
    Public ShowSimplifiedInitScreen As Boolean
    ''' <summary>
    ''' One shape serves thresholds, current stats, maxima, gauge scaling and state limits. Adding a
    ''' field adds it to all of them.
    ''' </summary>
    Public Structure HostDataItems
        Dim UsrUtil As Integer
        Dim MCPUtil As Integer
        Dim TotalUtil As Integer
        Dim UtilMaxSeen As Integer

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

    ''' <summary>
    ''' Uninitizlized is 0, so a fresh field of this type reads as that value.
    ''' </summary>
    Public Enum RecordStatusValues
        Uninitizlized
        NewEntry
        OldOrExpired
    End Enum

    Public Structure strctAppAndUserInfo
        ''' <summary>
        ''' Uninitialized is 0, so ExecutePermission reads Uninitialized until assigned.
        ''' </summary>
        Public Enum LK_State
            Uninitialized
            ExpiredVsn
            TrialVsn
            ProductionVsn
            VersionMismatch
            TrialvsnWithMissingLKFile
        End Enum

        Dim ParamFileName As String
        Dim ParamFileNameOriginal As String

        Dim PythonLibDirName As String
        Dim RRDToolParamFileName As String
        Dim PathEnvVar As String

        Dim ExecutingApp As Assembly
        Dim AppPath As String
        Dim AppRootDir As String
        Dim AppFileVersion As String
        Dim AppBuildDate As Date
        Dim AppRootDirWithEscapedColon As String

        Dim ExpiredTrialVersion As Boolean      ' Indicates that the initial trial expiration version period has expired ...
        Dim TrialVersion As Boolean
        Dim TrialDaysRemaining As Integer       ' What it says.
        Dim ProductionVersion As Boolean        ' There are no LK-imposed restrictions
        '   This is telling me that the LK file version does not match the running VB code version ...
        Dim MissingLKFileVersion As Boolean     '  LKfile Version missing -and/or- Mismatch -and/or- LK stamp in future ...

        Dim MissingLKAllowedExecutionTime As Integer
        Dim ExecutePermission As LK_State       ' 0 = Not valid, 1 = Expired version, 2 = Trial Version, 3 = Production Version,

        Dim IOGaugeIndex As Integer
        Dim ProcGaugeIndex As Integer
        Dim snapProcGaugeIndex As Integer
        Dim snapIOGaugeIndex As Integer

        Dim GraphDir As String

        Dim UtilGraphFile As String
        Dim IOGraphFile As String
        Dim MemoryGraphFile As String
        Dim DiskQGraphFile As String
        Dim UtilGraphUpdate As Boolean
        Dim IOGraphUpdate As Boolean
        Dim SnapGraphUpdate As Boolean

        '   The following two entries are used in restoring graph width after a snapshot ...
        Dim GraphWidthSecsOrig As Integer
        Dim GraphEndTimeOrig As DateTime

        Dim GraphWidthPixelsOrig As Integer
        '       Used to flag changes to the resolution specified by "GraphWidthSecs" ...
        Dim GraphWidthSecsChanged As Boolean

        '   Used to hold the resolution to display the graphs ...
        Public GraphWidthSecs As Integer
        '   This signal is always "FALSE" (not enabled) for a normal graph update cycle ...
        Dim GraphEndTimeEnabled As Boolean
        '   This one is used in the global graph window generator proc and is not used when graphs
        '           are generated within the infamous UI repaint procedure ...
        Dim GraphEndTimeForWindow As Date
        '   The default is "0" or where we set the last graph end time ...
        '           if > 0, we use this as the last entry for a graph ...
        Dim GraphWidthPixels As Integer
        ' End of snapshot related entries ...
        '   Used to update the time of the last entry in the Host Util Data Array ( HostUtilData...)
        Dim HostUtilDataTimeStamp As Date

        Dim UtilGraphEndTimeStamp As Date
        Dim IOGraphEndTimeStamp As Date
        Dim SnapGraphEndTimeStamp As Date
        Dim MemGraphEndTimeStamp As Date

        Dim OrigScreenWidth As Integer
        Dim OrigScreenHeight As Integer
        Dim ScreenWidth As Integer
        Dim ScreenHeight As Integer
        Dim FontName As String
        Dim FontSize As Single
        Dim FontBold As Boolean

        Dim UI_Font As System.Drawing.Font

        Dim RRDToolDir As String
        Dim RRDToolFileName As String
        Dim DatabaseDir As String
        Dim DatabaseDirWithEscapedColon As String
        Dim DatabaseFile As String
        Dim DatabaseCapacityHrs As Integer

        Dim FormWidth As Integer
        Dim FormHeight As Integer

        Dim DefaultBackGndColor As System.Drawing.Color
        Dim DiskAvailColor As System.Drawing.Color
        Dim DiskUsedColor As System.Drawing.Color
        Dim DiskUsedAlertColor As System.Drawing.Color
        Dim DiskOtherAlertColor As System.Drawing.Color
        Dim GaugeDampingFactor As Integer
        Dim UpdateDiskStatistics As Boolean
        Dim CollectMixInfo As Boolean
        Dim MixInfoLogToFile As Boolean
        Dim CollectMixCPUrate As Boolean
        Dim IncludeSuppressedEntries As Boolean
        Dim HeaderInfoKey As String
        Dim HostDataRequestInterval As Integer
        Dim DiskInfoRequestInterval As Integer
        Dim UserInterfaceUpdateInterval As Integer
        Dim MixInfoRequestInterval As Integer
        ''' <summary>
        ''' With a 10 second tick and a 300 second limit, the short trial allows 300 / 10 = 30
        ''' ticks.
        ''' </summary>
        Public Const ShortTrialExpirationTimerInterval As Integer = 10 ' 10 Seconds
        Public Const ShortTrialExpirationSeconds As Integer = 300

        Dim MixToolTipRequestCount As Integer
        Dim MixInfoNumEntriesToGet As Integer


        Dim glbDebugging As Boolean                 ' Flag for uncaught errors
        Dim glbAdjustIOgraphData As Boolean         ' whether SDL is true A Series or not (Library vs Simulated A Series)
        Dim WCstringsMaxCount As Integer            ' Max number of items(strings) in the WorkingCondition (cached) collection.
    End Structure

    ''' <summary>
    ''' Both dictionaries are Nothing until created. A lookup returns a copy of the structure:
    ''' changing the count on it does not update the stored entry, but writes into its arrays do,
    ''' since the arrays are shared references.
    ''' </summary>
    Public DiskFamilyThresholdDict As Dictionary(Of String, DiskThresholdstruct)
    Public DiskUnitThresholdDict As Dictionary(Of Integer, DiskThresholdstruct)
    ''' <summary>
    ''' Needs New(SlotCount) assigned before its arrays are used.
    ''' </summary>
    Public DiskInfoGlobalThreshold As DiskThresholdstruct
    Public IndividualDiskThresholdsSet As Boolean
    Public GlobalDiskThresholdSet As Boolean


    Public KBsDisplayedInCurrentGauge As Integer
    Public IOsDisplayedInCurrentGauge As Integer
    Public KBsInCurrentGaugeScaleScaleFctr As Integer
    Public iosInCurrentGaugeScaleScaleFctr As Integer

    ''' <summary>
    ''' Each of these is a separate value. Copying one into another duplicates the fields, and later
    ''' changes to one leave the other untouched.
    ''' </summary>
    Public UtilizationThresholds As HostDataItems
    Public HostDataStats As HostDataItems
    Public HostDataStatsMax As HostDataItems
    Public GaugeScaleMax As HostDataItems
    Public GaugeScaleFactor As HostDataItems
    Public StateStartValue As HostDataItems
    Public StateEndValue As HostDataItems
    Public StateEndValueFudgeFactor As Integer
    Public StateWarningColor As System.Drawing.Color
    Public StatePeggedColor As System.Drawing.Color


End Module
