Imports System.Net
Imports System.Net.Sockets

''' <summary>Starts the program's main window the way the program does, as a new process would.</summary>
Public Module TestProgram

  ''' <summary>
  ''' Puts back the process-wide state a new process starts with: connection, trial, polling, the
  ''' lists the ini file fills and the Static locals of the program's routines.
  ''' </summary>
  Public Sub StartNewRun()
    WinsockStatus = WinsockConst.Unknown
    WinsockRslt = WinsockConst.Unknown
    myAppAndUserInfo.ExpiredTrialVersion = False
    myAppAndUserInfo.MissingLKAllowedExecutionTime = 0
    bolDisableTmrGetData = False
    DiskAttrsFromIniFile.Clear()
    DiskAttrsHostDataIndices.Clear()
    DiskFamiliesToMonitor_INI.Clear()
    DiskUnitsToMonitor_INI.Clear()
    DiskUnitInfoDict.Clear()
    For Each staticLocal In GetType(frmMainR1).Assembly.GetTypes().
        SelectMany(Function(t) t.GetFields(Reflection.BindingFlags.Static Or Reflection.BindingFlags.NonPublic)).
        Where(Function(f) f.Name.StartsWith("$STATIC$"))
      staticLocal.SetValue(Nothing, Nothing)
    Next
  End Sub

  ''' <summary>
  ''' Shows the main window in a new run; its Load runs the whole start-up. Start-up notices go to
  ''' the caller's MessageBoxCloser.
  ''' </summary>
  Public Function StartMainWindow() As frmMainR1
    StartNewRun()
    Dim main = PerformanceDoctor.My.MyProject.Forms.frmMainR1
    main.Show()
    Return main
  End Function

  ''' <summary>Runs one tick of the main timer loop, as the timer does.</summary>
  Public Sub TickGetData(main As frmMainR1)
    GetType(frmMainR1).GetMethod("tmrGetData_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
      Invoke(main, {main.tmrGetData, EventArgs.Empty})
  End Sub

  ''' <summary>
  ''' Started and connected, with a database to poll into, the given page shown and the main timer
  ''' left to the test.
  ''' </summary>
  Public Function ConnectedOnPage(host As HostStandIn, page As Integer) As frmMainR1
    Dim main = StartMainWindow()
    EnsureDatabase()
    ConnectTo(main, host.Port)
    main.tmrGetData.Enabled = False
    main.TabControl.SelectedIndex = page
    Return main
  End Function

  ''' <summary>Creates the RRDTool database, as Create DB does, unless it is there.</summary>
  Public Sub EnsureDatabase()
    If Not IO.File.Exists(IO.Path.Combine(Application.StartupPath, "Databases", "Utilization24hrs.rrd")) Then CreateDB()
  End Sub

  ''' <summary>Connects on the Host options page as the user does.</summary>
  Public Function ConnectTo(main As frmMainR1, port As Integer) As frmOptionsSubformHost
    Dim hostPage = CType(main.OptionPanel.Controls(0), frmOptionsSubformHost)
    hostPage.txtPort.Text = port.ToString
    hostPage.btnConnect.PerformClick()
    Return hostPage
  End Function
End Module

''' <summary>The stand-in ClearPath host (stubs/ClearPathHost) with its sample data, on a free loopback port.</summary>
Public Class HostStandIn
  Implements IDisposable

  Public ReadOnly Port As Integer
  Private ReadOnly host As Process

  Public Sub New()
    Dim probe As New TcpListener(IPAddress.Loopback, 0)
    probe.Start()
    Port = CType(probe.LocalEndpoint, IPEndPoint).Port
    probe.Stop()
    Dim folder = AppDomain.CurrentDomain.BaseDirectory
    host = Process.Start(New ProcessStartInfo("mono", String.Format("""{0}"" {1} ""{2}""", IO.Path.Combine(folder, "ClearPathHost.exe"), Port, IO.Path.Combine(folder, "SampleHostData.txt"))) With {
      .UseShellExecute = False, .RedirectStandardOutput = True})
    Assert.Contains("listening", host.StandardOutput.ReadLine())
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    host.Kill()
    host.Dispose()
  End Sub
End Class
