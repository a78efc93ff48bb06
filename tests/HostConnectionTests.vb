Imports System.IO

''' <summary>Connect, the host's answers, Create DB and the short trial, against the stand-in host.</summary>
<Collection("Program")>
Public Class HostConnectionTests

  <Fact>
  Public Sub ConnectStoresTheHostInfoAndStartsTheShortTrial()
    Using host As New HostStandIn, boxes As New MessageBoxCloser
      Dim main = StartMainWindow()
      Try
        Dim hostPage = ConnectTo(main, host.Port)
        Assert.Equal(WinsockConst.Connected, WinsockStatus)
        Assert.Equal(4711, CustomerInformation.HostSN)
        Assert.Equal("Libra 780", CustomerInformation.HostMachineType)
        Assert.Contains("(Temporary Trial: 5 Minutes and 0 seconds)", main.Text)
        ' Before connecting only the options tab is shown; a successful connect raises the count
        ' to eight pages.
        Assert.Equal(8, main.TabControl.TabPages.Count)
        ' Polling starts on connect; other tests turn this timer off to drive ticks by hand.
        Assert.True(main.tmrGetData.Enabled)
        Assert.StartsWith("Status : Connected", hostPage.txtConnectionStatus.Text)
        Assert.Contains("Connected to 127.0.0.1:" & host.Port, main.txtPythonStdOut.Text)
      Finally
        main.Close()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub AnotherProgramVersionIsRefused()
    Using host As New HostStandIn, boxes As New MessageBoxCloser
      Dim main = StartMainWindow()
      Try
        ' The version string passed differs from the program's own, so the host's answer is
        ' refused; Connect's result is cast to WinsockConst for the comparison.
        Assert.Equal(WinsockConst.VersionMisMatch, CType(Connect("127.0.0.1", host.Port, "Version 0.9.0.0", ""), WinsockConst))
        Assert.Contains("Version mismatch", main.txtPythonStdOut.Text)
      Finally
        main.Close()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub AnUnexpectedMixTokenIsReportedAtItsOffset()
    Using host As New HostStandIn, boxes As New MessageBoxCloser
      Dim main = StartMainWindow()
      Try
        ConnectTo(main, host.Port)
        Dim errorText = ""
        ' MixAndDiskInfo returns True on failure. The offset is zero-based: "MIX " is 4 characters
        ' and "HEADERREC " is 10 more, so "BOGUS" starts at 14.
        Assert.True(MixAndDiskInfo("MIX HEADERREC BOGUS OBSERVATIONCOUNT 5", errorText))
        Assert.EndsWith("MixOptionsError 14", errorText)
      Finally
        main.Close()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub CreateDbMakesTheDatabaseAndRefusesASecondTime()
    Using boxes As New MessageBoxCloser
      Dim main = StartMainWindow()
      Dim dbFile = Path.Combine(Application.StartupPath, "Databases", "Utilization24hrs.rrd")
      ' Deleting first makes the first CreateDB really create the file; the Finally block deletes
      ' it again so later tests start without it.
      File.Delete(dbFile)
      Try
        ' CreateDB returns False on success and True on failure.
        Assert.False(CreateDB())
        Assert.True(File.Exists(dbFile))
        Assert.Contains("New RRDTool DB created", main.txtPythonStdOut.Text)
        Assert.True(CreateDB())
        Assert.Contains("CreateDB: Error in procedure : CreateDB: Timer will be disabled !", boxes.AllText)
        Assert.Contains("already exists", boxes.AllText)
        ' The refused second call must raise exactly one CreateDB box, not one per step.
        Assert.Single(boxes.Seen, Function(box) box.StartsWith("CreateDB:"))
      Finally
        main.Close()
        File.Delete(dbFile)
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub WhenTheShortTrialRunsOutConnectIsRefused()
    Using host As New HostStandIn, boxes As New MessageBoxCloser
      Dim main = StartMainWindow()
      Try
        ConnectTo(main, host.Port)
        Assert.True(main.tmrShortTrialExecution.Enabled)
        ' The trial timer's ticks, 10 seconds apart, for the 300 seconds of the trial.
        Dim tick = GetType(frmMainR1).GetMethod("tmrShortTrialExecution_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        ' At 10 seconds a tick, 29 ticks cover 290 of the 300 seconds, so the connection must
        ' still be up.
        For i = 1 To 29
          tick.Invoke(main, {main.tmrShortTrialExecution, EventArgs.Empty})
        Next
        Assert.Equal(WinsockConst.Connected, WinsockStatus)
        ' The 30th tick reaches 300 seconds and ends the trial: the program disconnects and both
        ' timers stop.
        tick.Invoke(main, {main.tmrShortTrialExecution, EventArgs.Empty})
        Assert.Equal(WinsockConst.Disconnected, WinsockStatus)
        Assert.False(main.tmrGetData.Enabled)
        Assert.False(main.tmrShortTrialExecution.Enabled)
        Assert.StartsWith("The trial period for this codefile has expired", main.tsslLabel1.Text)
        ' The Host page shown anew offers no Connect.
        main.rdoGraphParams.Checked = True
        main.rdoHostInfo.Checked = True
        Assert.False(CType(main.OptionPanel.Controls(0), frmOptionsSubformHost).btnConnect.Enabled)
      Finally
        main.Close()
      End Try
    End Using
  End Sub
End Class
