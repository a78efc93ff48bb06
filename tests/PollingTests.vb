Imports System.Drawing
Imports System.IO

''' <summary>Polling, gauges, graphs and the hover tooltip, against the stand-in host.</summary>
<Collection("Program")>
Public Class PollingTests

  <Fact>
  Public Sub ATickFillsTheStatisticsAndTheProcessorGauge()
    Using host As New HostStandIn, boxes As New MessageBoxCloser
      ' ConnectedOnPage leaves tmrGetData disabled, so each tick below happens only when the test
      ' calls for it.
      Dim main = ConnectedOnPage(host, ProcUtilTabNdx)
      Try
        TickGetData(main)
        ' The data file's first sample.
        Assert.Equal({34, 11, 45}, {HostDataStats.UsrUtil, HostDataStats.MCPUtil, HostDataStats.TotalUtil})
        Assert.Equal({5412300L, 3150400L, 6437300L}, {HostDataStats.AvailCoreWDs, HostDataStats.SaveCoreWDs, HostDataStats.NonSaveCoreWDs})
        ' After a single sample, the highest utilization seen equals that sample's total of 45.
        Assert.Equal(45, HostDataStats.UtilMaxSeen)
        Assert.Equal("Total IOs = 31", main.tsslIOUtil.Text)
        Dim procUtil = PerformanceDoctor.My.MyProject.Forms.frmProcUtil
        ' Each gauge container is named "GaugeContainer" plus its index, so the current index
        ' selects the processor gauge.
        Dim gauge = CType(procUtil.grpGauges.Controls("GaugeContainer" & procUtil.PROC_ProcUtil_CurrIndex), Dundas.Gauges.WinControl.GaugeContainer)
        Assert.Equal(45.0, gauge.CircularGauges("Default").Pointers("Default").Value)
        ' The tick turns the polling timer back on, even though ConnectedOnPage had disabled it.
        Assert.True(main.tmrGetData.Enabled)
      Finally
        main.Close()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub GenerateGraphWritesEachGraphTypesPicture()
    Using boxes As New MessageBoxCloser
      Dim main = StartMainWindow()
      Try
        EnsureDatabase()
        Dim pictures = New Dictionary(Of GraphTypes, String) From {
          {GraphTypes.ProcUtil_L, myAppAndUserInfo.UtilGraphFile}, {GraphTypes.ProcUtil_S, myAppAndUserInfo.UtilGraphFile & "_S.png"},
          {GraphTypes.IO_User_L, myAppAndUserInfo.IOGraphFile & "_L_USER.png"}, {GraphTypes.IO_MCP_L, myAppAndUserInfo.IOGraphFile & "_L_MCP.png"},
          {GraphTypes.IO_DC_L, myAppAndUserInfo.IOGraphFile & "_L_DC.png"}, {GraphTypes.IO_Interrupts_L, myAppAndUserInfo.IOGraphFile & "_L_Interrupts.png"},
          {GraphTypes.IO_All_L, myAppAndUserInfo.IOGraphFile & "_L_All.png"}, {GraphTypes.IO_All_S, myAppAndUserInfo.IOGraphFile & "_S.png"},
          {GraphTypes.Memory_L, myAppAndUserInfo.MemoryGraphFile}, {GraphTypes.Memory_S, myAppAndUserInfo.MemoryGraphFile & "_S.png"}}
        For Each graph In pictures
          ' Deleting first means the size check below reads a picture written by this call, not
          ' one left over from an earlier run.
          File.Delete(graph.Value)
          GenerateGraph(graph.Key, Now, 0, 0)
          Using picture = Image.FromFile(graph.Value)
            ' Every "_S" type must be 181 by 74; Memory_L must be 785 by 357; all other types must
            ' be 715 by 415.
            Dim expected = If(graph.Key.ToString.EndsWith("_S"), New Size(181, 74), If(graph.Key = GraphTypes.Memory_L, New Size(785, 357), New Size(715, 415)))
            Assert.Equal(expected, picture.Size)
          End Using
        Next
      Finally
        main.Close()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub HoveringOverTheGraphListsTheTasksSampledThen()
    Using host As New HostStandIn, boxes As New MessageBoxCloser
      Dim main = ConnectedOnPage(host, ProcUtilTabNdx)
      Try
        Dim procUtil = PerformanceDoctor.My.MyProject.Forms.frmProcUtil
        TickGetData(main)
        ' Loading the graph sets X_Right_GraphPixel_UtilFrm, the pixel used below as the mouse
        ' position.
        procUtil.LoadNewGraphForProcUtilForm()
        ' The mouse at the graph's right edge, the time of the newest sample; a click keeps the tooltip.
        Dim raise = Sub(name As String) GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                                          Invoke(procUtil.pctUtilizationGraph, {New MouseEventArgs(MouseButtons.Left, 1, CInt(procUtil.X_Right_GraphPixel_UtilFrm), 200, 0)})
        ' OnMouseMove and OnMouseDown are protected members of Control, so they are reached
        ' through reflection on the picture box.
        raise("OnMouseMove")
        raise("OnMouseDown")
        Dim lines = procUtil.txtSelectedMixInfo.Lines
        Assert.Contains(vbTab & "2310" & vbTab & "14.73%" & vbTab & "(PROD)OBJECT/BANKING/ONLINE", lines(0))
        Assert.Contains(vbTab & "2321" & vbTab & "11.08%", lines(1))
        ' The fourth line repeats the sampled user and MCP utilization, 34% and 11%, the same
        ' first sample checked in the gauge test.
        Assert.Contains("User/MCP = 34%/11%", lines(3))
      Finally
        main.Close()
      End Try
    End Using
  End Sub

  <Fact>
  Public Sub WhenTheHostStopsAnsweringPollingStops()
    ' No Using blocks are used, because the host is disposed partway through the test and the box
    ' closer must outlive main.Close.
    Dim boxes As New MessageBoxCloser
    Dim host As New HostStandIn
    Dim main = ConnectedOnPage(host, ProcUtilTabNdx)
    Try
      TickGetData(main)
      host.Dispose()
      ' The one-shot comes while the box is still up, as it does while a user reads it.
      main.tmrOneTime.Interval = 1
      TickGetData(main)
      Assert.False(main.tmrGetData.Enabled)
      Assert.True(main.tmrOneTime.Enabled)
      ' The failure is reported once and leaves polling off with the one-shot still armed.
      Assert.Single(boxes.Seen, Function(box) box.StartsWith("getHostData: Error in procedure : getHostData: Timer will be disabled !"))
    Finally
      main.Close()
      boxes.Dispose()
    End Try
  End Sub
End Class
