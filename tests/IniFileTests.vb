Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>The settings file job: InitializeParametersFromIniFile reads the ini into the globals.</summary>
Public Class IniFileTests
  Implements IDisposable

  ''' <summary>
  ''' xUnit makes a new instance for each test and disposes it afterwards, so each test gets its own
  ''' temporary settings file.
  ''' </summary>
  Private ReadOnly iniFile As String = Path.GetTempFileName()

  ''' <summary>Writes the lines as the settings file and reads it the way Init does.</summary>
  Private Function ReadIni(ParamArray lines As String()) As Boolean
    File.WriteAllLines(iniFile, lines)
    myAppAndUserInfo.ParamFileName = iniFile
    ' Resetting the intervals to 2, 2 and 10 before each read keeps one test's values from leaking
    ' into the interval checks of the next.
    myAppAndUserInfo.HostDataRequestInterval = 2
    myAppAndUserInfo.MixInfoRequestInterval = 2
    myAppAndUserInfo.UserInterfaceUpdateInterval = 10
    ' InitializeParametersFromIniFile returns True when reading failed.
    Return InitializeParametersFromIniFile(Nothing, New List(Of String))
  End Function

  <Fact>
  Public Sub ASettingsFileSetsTheGlobals()
    ' The keys are written with a space and with "=", and in mixed and lower case ("maxuseri");
    ' all are accepted. The intervals 12 and 6 are both multiples of 3 and at least 3.
    Dim failed = ReadIni("% a comment", "UtilizationUpdateInterval 3", "GraphUpdateInterval=12",
                         "MixInfoUpdateInterval 6", "maxuseri 80", "HostIPAddr 127.0.0.1", "HostPort 13013",
                         "CollectMixCPUrate FALSE", "IncludeSuppressedEntries TRUE", "MixSamplerCount 5")
    Assert.False(failed)
    Assert.Equal(3, myAppAndUserInfo.HostDataRequestInterval)
    Assert.Equal(12, myAppAndUserInfo.UserInterfaceUpdateInterval)
    Assert.Equal(6, myAppAndUserInfo.MixInfoRequestInterval)
    Assert.Equal(80, UserIOperSecMax)
    Assert.Equal("127.0.0.1", CustomerInformation.HostIPAddr)
    Assert.Equal(13013, CustomerInformation.HostPort)
    Assert.False(myAppAndUserInfo.CollectMixCPUrate)
    Assert.True(myAppAndUserInfo.IncludeSuppressedEntries)
    Assert.Equal(5, myAppAndUserInfo.MixToolTipRequestCount)
  End Sub

  <Fact>
  Public Sub IntervalsThatBreakTheRulesAreRefused()
    Using boxes As New MessageBoxCloser
      ' A graph interval of 2 is below the host data interval of 4, so it is refused.
      Assert.True(ReadIni("HostDataRequestInterval 4", "GraphUpdateInterval 2"))
      Assert.Contains("must be greater than or equal to ""HOSTDATAREQUESTINTERVAL""", boxes.AllText)
    End Using
    Using boxes As New MessageBoxCloser
      ' 8 is a multiple of 4, but 10 is not, so the file is refused.
      Assert.True(ReadIni("HostDataRequestInterval 4", "MixInfoUpdateInterval 8", "GraphUpdateInterval 10"))
      Assert.Contains("must be multiples of or equal to ""HOSTDATAREQUESTINTERVAL""", boxes.AllText)
    End Using
  End Sub

  <Fact>
  Public Sub AnUnknownKeywordIsRefused()
    Using boxes As New MessageBoxCloser
      Assert.True(ReadIni("HostPort 13013", "NoSuchOption 1"))
      ' The unknown keyword is reported twice: first by OptionHandler, then by the ini reader that
      ' called it.
      Assert.Contains("OptionHandler: Error in procedure : OptionHandler", boxes.AllText)
      Assert.Contains("Unrecognized option :NoSuchOption", boxes.AllText)
      Assert.Contains("InitializeParametersFromIniFile: Error in procedure : InitializeParametersFromIniFile", boxes.AllText)
    End Using
  End Sub

  <Fact>
  Public Sub ASettingsFileWithOnlyPerDiskThresholdsIsRead()
    ' StartNewRun empties the disk lists and SetThresholdDefaults resets the thresholds, so only
    ' this file's disks are present.
    StartNewRun()
    SetThresholdDefaults()
    Assert.False(ReadIni("DiskAttribute Disk, Used Disk", "Disk DMSFAM [Used Disk:80], PACKA"))
    Assert.Equal(80, DiskFamilyThresholdDict("DMSFAM").ThresholdValuesArray(0))
    ' A family listed without a bracketed threshold gets no entry in the threshold dictionary.
    Assert.False(DiskFamilyThresholdDict.ContainsKey("PACKA"))
  End Sub

  <Fact>
  Public Sub TheSettingsFileBesideTheProgramIsFoundFromAnyFolder()
    Dim startFolder = Environment.CurrentDirectory
    ' The current directory is process-wide; moving it to the temp folder proves the bare file
    ' name is found beside the program, not in the working folder.
    Environment.CurrentDirectory = Path.GetTempPath()
    Try
      Using boxes As New MessageBoxCloser
        StartNewRun()
        SetThresholdDefaults()
        myAppAndUserInfo.ParamFileName = "PerformanceDoctor.ini"
        ' The collected box text is the failure message, so an unexpected notice shows why the
        ' read failed.
        Assert.False(InitializeParametersFromIniFile(Nothing, New List(Of String)), boxes.AllText)
      End Using
    Finally
      ' Restored in Finally because the other tests rely on the output folder set by
      ' ProgramFolders.
      Environment.CurrentDirectory = startFolder
    End Try
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    File.Delete(iniFile)
  End Sub
End Class
