' Keeps the snapshot form's gauges, graphs and charts in step with the current observation.
' GetSetLabelAttributes copies gauge label settings between a label and a property structure or
' resets them to defaults. IOGaugeFaceChange moves to the next IO gauge face in the IO group box
' and then calls UpdateGaugesOnSnapshotForm, which finds the processor and IO gauges by the shared
' SNAP_Proc_CurrIndex and SNAP_IO_CurrIndex and writes the values into them.
' LoadNewGraphAndChartsForSnapShotForm redraws the three graph pictures and the disk pie charts,
' and PositionChartControlsOnSnapshotForm makes the charts in tlpDiskUse stretch with their cells.
Partial Public Class frmSnapshots
    Inherits System.Windows.Forms.Form

  '-----------
  'Disk IO
  '-----------

#Region "Routines that relate to the \GUI\frmSnapshots.vb"

  ''' <summary>
  ''' The GetSet value picks the direction of the copy: SetLabelProperties copies the structure onto
  ''' the label, SetStructProperties copies the label into the ByRef structure so the caller sees
  ''' the result, and InitLabelProperties applies fixed defaults. strLabelTxt is read only in the
  ''' InitLabelProperties case. Every error is caught here and shown in a message box, so no error
  ''' reaches the caller.
  ''' </summary>
  Public Sub GetSetLabelAttributes(ByVal ctlLabel As Dundas.Gauges.WinControl.GaugeLabel, ByRef LabelProperties As structLabelProperties, strLabelTxt As String, ByVal GetSet As GetSetValues)
    Dim e As Exception
    Dim ErrorMsg As String = ""
    Try
      If GetSet = GetSetValues.SetLabelProperties Then
        'Gauge must be set to visible = true in designer or this code will stop the program.   
        With ctlLabel
          '05/02/2006 patch
          .BackColor = LabelProperties.BackColor
          ' The assignments run in the same order as the reads in the SetStructProperties branch,
          ' so a structure filled by that branch and passed back here gives the same label
          ' settings.
          .BackGradientEndColor = LabelProperties.BackGradientEndColor
          .Location.X = LabelProperties.LocationX
          .Location.Y = LabelProperties.LocationY
          .Parent = LabelProperties.Parent
          .Size.Height = LabelProperties.SizeHeight
          .Size.Width = LabelProperties.SizeWidth
          .Text = LabelProperties.Text
          .TextAlignment = LabelProperties.TextAlignment
        End With
      ElseIf GetSet = GetSetValues.SetStructProperties Then
        'get the properties of a gauge
        '---------------------------------------
        'Gauge must be set to visible = true in designer or this code will stop the program
        With ctlLabel
          LabelProperties.BackColor = .BackColor
          LabelProperties.BackGradientEndColor = .BackGradientEndColor
          LabelProperties.LocationX = .Location.X
          LabelProperties.LocationY = .Location.Y
          LabelProperties.Parent = .Parent
          LabelProperties.SizeWidth = .Size.Width
          LabelProperties.SizeHeight = .Size.Height
          LabelProperties.Text = .Text
          LabelProperties.TextAlignment = .TextAlignment
        End With


      ElseIf GetSet = GetSetValues.InitLabelProperties Then
        'Set the gauge properties to the default values
        '---------------------------------------
        With ctlLabel
          .BackColor = System.Drawing.Color.Empty
          .BackGradientEndColor = System.Drawing.Color.Empty
          .Location.X = 20
          .Location.Y = 5
          ' Parent is given as a path string, which places the label on the "Default" circular
          ' gauge.
          .Parent = "CircularGauges.Default"
          .Size.Height = 10
          .Size.Width = 60
          ' Example: with strLabelTxt "Disk", the label shows "Disk", centred in a 60 by 10 box at
          ' 20, 5.
          .Text = strLabelTxt
          .TextAlignment = ContentAlignment.MiddleCenter
        End With
      Else
        ' Any other GetSet value is turned into an exception so that the shared error handler
        ' below reports it.
        ErrorMsg = "Unexpected ""GetSet"" parameter: Value = " & GetSet.ToString
        Throw New ApplicationException(ErrorMsg)
      End If
    Catch ex As Exception
      e = ex
      ErrorMsg = e.Message
      GoTo ErrorHandler
    End Try

    Exit Sub

ErrorHandler:
    ' The message comes from the first source that has text: the local message, then
    ' Err.Description, then the caught exception.
    If ErrorMsg <> "" Then
      MsgBox("Error in procedure : GetSetLabelAttributes" & vbCrLf & ErrorMsg, MsgBoxStyle.Exclamation, "GetSetLabelAttributes")
    ElseIf Err.Description <> "" Then
      MsgBox("Error in procedure : GetSetLabelAttributes" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GetSetLabelAttributes")
    ElseIf e.Message <> "" Then
      MsgBox("Error in procedure : GetSetLabelAttributes" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & e.Message, MsgBoxStyle.Exclamation, "GetSetLabelAttributes")
    Else
      MsgBox("Error in procedure : GetSetLabelAttributes" & vbCrLf, MsgBoxStyle.Exclamation, "GetSetLabelAttributes")
    End If
    Exit Sub


  End Sub

  ''' <summary>
  ''' Rotates the IO gauge faces. It looks for the control whose name carries the next index, wraps
  ''' back to SNAP_IO_FirstIndex when there is none, shows that face and then fills it with the
  ''' current host figures.
  ''' </summary>
  Public Sub IOGaugeFaceChange()
    Dim bolFoundNewIOGauge As Boolean
    Dim e As Exception
    Dim ErrorMsg As String = ""
    Try
      Dim PanelCtl As System.Windows.Forms.TableLayoutPanel
      Dim ctlIObox As System.Windows.Forms.Control

      PanelCtl = CType(Me.Controls("tlpDiskUse"), TableLayoutPanel)
      ctlIObox = PanelCtl.Controls("grpIORate") '--> this is the groupbox object

      ' Example: if SNAP_IO_CurrIndex is 3, the loop looks for a name containing
      ' "GaugeContainer4". If no such name is found, the index wraps to SNAP_IO_FirstIndex.
      Dim intTempCurrIndex As Integer = SNAP_IO_CurrIndex + 1
      Dim ctlObj As Control
      Dim ObjName As String

      For Each ctlObj In ctlIObox.Controls
        ObjName = ctlObj.Name
        If ObjName.Contains("GaugeContainer" & intTempCurrIndex) = True Then
          bolFoundNewIOGauge = True
          Exit For
        End If
      Next

      If bolFoundNewIOGauge = True Then
        SNAP_IO_CurrIndex = intTempCurrIndex
      Else
        'Reset index to "first" (lowest) index 
        SNAP_IO_CurrIndex = SNAP_IO_FirstIndex
      End If

      ' This lookup uses the exact control name. The index it uses must therefore name an existing
      ' gauge in grpIORate, or the next line fails and the error handler reports it.
      Dim gaugeNew As Dundas.Gauges.WinControl.GaugeContainer = CType(ctlIObox.Controls("GaugeContainer" & SNAP_IO_CurrIndex), Dundas.Gauges.WinControl.GaugeContainer)
      ' Moving the gauge to the front of the group box's z-order makes it the face drawn over the
      ' others. The glass effect is then set from the global SNAP_GlassEffect flag.
      gaugeNew.BringToFront()
      If SNAP_GlassEffect = True Then
        gaugeNew.CircularGauges("Default").BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.Simple
      Else
        gaugeNew.CircularGauges("Default").BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.None
      End If

      ' The face is filled at once from HostDataStats. The processor gauge gets TotalUtil, and the
      ' IO gauge gets the sum of the user and MCP IO rates.
      UpdateGaugesOnSnapshotForm(mdlGlobalVarsAndlMonitoredVariables.HostDataStats.TotalUtil, mdlGlobalVarsAndlMonitoredVariables.HostDataStats.UserIOperSec + mdlGlobalVarsAndlMonitoredVariables.HostDataStats.MCPIOperSec)
      UpdateGaugesOnSnapshotForm(mdlGlobalVarsAndlMonitoredVariables.HostDataStats.TotalUtil, mdlGlobalVarsAndlMonitoredVariables.HostDataStats.MCPIOperSec + mdlGlobalVarsAndlMonitoredVariables.HostDataStats.UserIOperSec)

      ' The status strip text and the "select as default" menu check show whether the face now on
      ' top is the one saved as the default.
      If SNAP_IO_CurrIndex = SNAP_IO_MySettingsIndex Then
        My.Forms.frmMainR1.tsslIOUtil.Text = "This IO Gauge Face is the default: " & SNAP_IO_MySettingsIndex.ToString
        mnuSelectAsDefault.Checked = True
      Else
        My.Forms.frmMainR1.tsslIOUtil.Text = ""
        mnuSelectAsDefault.Checked = False
      End If

    Catch ex As Exception
      e = ex
      GoTo ErrorHandler
    End Try

    Exit Sub

ErrorHandler:
    ' The catch here does not set ErrorMsg, so the text shown comes from Err.Description or from
    ' the caught exception.
    If ErrorMsg <> "" Then
      MsgBox("Error in procedure : HandleIOInterruptGaugeDblClick" & vbCrLf & ErrorMsg, MsgBoxStyle.Exclamation, "HandleIOInterruptGaugeDblClick")
    ElseIf Err.Description <> "" Then
      MsgBox("Error in procedure : HandleIOInterruptGaugeDblClick" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "HandleIOInterruptGaugeDblClick")
    ElseIf e.Message <> "" Then
      MsgBox("Error in procedure : HandleIOInterruptGaugeDblClick" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & e.Message, MsgBoxStyle.Exclamation, "tmrGetData_Tick")
    Else
      MsgBox("Error in procedure : HandleIOInterruptGaugeDblClick" & vbCrLf, MsgBoxStyle.Exclamation, "HandleIOInterruptGaugeDblClick")
    End If
    Exit Sub
  End Sub

  ''' <summary>
  ''' Returns False when it finishes. An error is rethrown as an ApplicationException carrying
  ''' Err.Description, so callers must handle it.
  ''' </summary>
  Public Function LoadNewGraphAndChartsForSnapShotForm() As Boolean
    On Error GoTo ErrorHandler

    ' Clearing the flag before returning means only one call is skipped for each time the flag is
    ' set.
    If bolSkipOneObservation = True Then
      bolSkipOneObservation = False 'reset so we do not skip forever
      Exit Function
    End If
    ' All three graphs use the same SnapGraphEndTimeStamp, so they cover the same period. The
    ' pictures are loaded only after all three GenerateGraph calls have run.
    GenerateGraph(GraphTypes.ProcUtil_S, myAppAndUserInfo.SnapGraphEndTimeStamp, 0, 0)
    GenerateGraph(GraphTypes.IO_All_S, myAppAndUserInfo.SnapGraphEndTimeStamp, 0, 0)
    GenerateGraph(GraphTypes.Memory_S, myAppAndUserInfo.SnapGraphEndTimeStamp, 0, 0)
    ' The files read are each graph file name with "_S.png" added to it.
    pctUtilizationGraph.Load(myAppAndUserInfo.UtilGraphFile & "_S.png")
    pctIOGraph.Load(myAppAndUserInfo.IOGraphFile & "_S.png")
    pctCoreUse.Load(myAppAndUserInfo.MemoryGraphFile & "_S.png")

    'we also need to set up the new data available in 3 charts (Mem, Proc, Disk)
    'which are actually part of snapshot control arrays (ctlMemChartEmbedLS.ctlChartEmbedSnap, etc).
    Dim strlblSnapshotText As String = ""
    FillDiskPieChartControls(strlblSnapshotText) '<--- this routine does the pie charts on the snapshot form
    ' The scroll button is shown, with the returned text as its caption, only when
    ' FillDiskPieChartControls leaves non-empty text.
    If strlblSnapshotText = "" Then
      btnScrollThruCharts.Visible = False
    Else
      btnScrollThruCharts.Visible = True
      btnScrollThruCharts.Text = strlblSnapshotText
    End If
    Exit Function

ErrorHandler:
    LoadNewGraphAndChartsForSnapShotForm = True
    Dim MyErrorMsg = "Exception Occured in ""UpdateSnapShotFormUI"": " & Err.Description

    Throw New ApplicationException(MyErrorMsg) 'and re-throw it to the outside handler

  End Function

  ''' <summary>
  ''' Returns False on success and True after an error has been shown. The processor gauge is
  ''' handled first, so if it is not found the IO gauge is not updated either.
  ''' </summary>
  Public Function UpdateGaugesOnSnapshotForm(ByVal ProcUtilValueToDisplay As Integer, ByVal IORateValueToDisplay As Integer) As Boolean
    'This routine is called when we load a new snapshot. It sets the gauge on the snapshot form to the value
    'that the user had for that observation
    Dim e As Exception
    Dim ErrorMsg As String = ""
    Try
      Dim bolFoundGauge As Boolean = False
      'get the gauge attribute changes loaded for Proc util
      Dim PanelCtl As System.Windows.Forms.TableLayoutPanel
      Dim ctlGaugeGroupbox As System.Windows.Forms.Control
      'First: Get the new PROC gauge and update it
      PanelCtl = CType(Me.Controls("tlpDiskUse"), TableLayoutPanel)
      ctlGaugeGroupbox = PanelCtl.Controls("grpProcUtil") '--> this is the groupbox object
      Dim ObjName As String
      Dim GStruct As Dundas.Gauges.WinControl.GaugeContainer
      ' Only gauge containers whose name contains "GaugeContainer" followed by SNAP_Proc_CurrIndex
      ' are updated. The loop stops at the first match.
      For Each GStruct In ctlGaugeGroupbox.Controls
        If TypeOf GStruct Is Dundas.Gauges.WinControl.GaugeContainer Then
          ObjName = GStruct.Name
          If ObjName.Contains("GaugeContainer" & SNAP_Proc_CurrIndex) Then '<-- is Proc idex
            bolFoundGauge = True
            With GStruct
              ' The pointer, the state indicator and the first label all get the same value.
              ' Example: 42 gives the label "Total CPU=  42 %".
              .CircularGauges("Default").Pointers("Default").Value = ProcUtilValueToDisplay
              .StateIndicators("StateIndicator1").Value = ProcUtilValueToDisplay
              .Labels(0).Text = "Total CPU=  " & ProcUtilValueToDisplay.ToString & " %"
            End With
            Exit For
          End If
        End If
      Next
      ' If no matching gauge is found, an ApplicationException naming the group box and the gauge
      ' is thrown. The local catch turns it into a message box.
      If bolFoundGauge = False Then
        Throw New ApplicationException("Error in ""UpdateGaugesOnSnapshotForm"" ." & vbCrLf & "The Gauge we need to update in Group box """ & ctlGaugeGroupbox.Name & """ could not be found. Guage name = GaugeContainer" & SNAP_Proc_CurrIndex)
      End If


      'Second: Get the new IO gauge and update it
      bolFoundGauge = False
      PanelCtl = CType(Me.Controls("tlpDiskUse"), TableLayoutPanel)
      ctlGaugeGroupbox = PanelCtl.Controls("grpIORate") '--> this is the groupbox object
      For Each GStruct In ctlGaugeGroupbox.Controls
        If TypeOf GStruct Is Dundas.Gauges.WinControl.GaugeContainer Then
          ObjName = GStruct.Name
          If ObjName.Contains("GaugeContainer" & SNAP_IO_CurrIndex) Then '<-- is IO index
            bolFoundGauge = True
            With GStruct
              .CircularGauges("Default").Pointers("Default").Value = IORateValueToDisplay
              .StateIndicators("StateIndicator1").Value = IORateValueToDisplay
              ' Example: an IO rate of 1500 gives the label "Total IOs =  1500".
              .Labels(0).Text = "Total IOs =  " & IORateValueToDisplay.ToString
            End With
            Exit For
          End If
        End If
      Next
      If bolFoundGauge = False Then
        Throw New ApplicationException("Error in ""UpdateGaugesOnSnapshotForm"" ." & vbCrLf & "The Gauge we need to update in Group box """ & ctlGaugeGroupbox.Name & """ could not be found. Guage name = GaugeContainer" & SNAP_IO_CurrIndex)
      End If

    Catch ex As Exception
      e = ex
      ErrorMsg = e.Message
      GoTo ErrorHandler
    End Try

    Exit Function

ErrorHandler:
    UpdateGaugesOnSnapshotForm = True
    If ErrorMsg <> "" Then
      MsgBox("Error in procedure : UpdateGaugesOnSnapshotForm" & vbCrLf & ErrorMsg, MsgBoxStyle.Exclamation, "UpdateGaugesOnSnapshotForm")
    ElseIf Err.Description <> "" Then
      MsgBox("Error in procedure : UpdateGaugesOnSnapshotForm" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "UpdateGaugesOnSnapshotForm")
    ElseIf e.Message <> "" Then
      MsgBox("Error in procedure : UpdateGaugesOnSnapshotForm" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & e.Message, MsgBoxStyle.Exclamation, "UpdateGaugesOnSnapshotForm")
    Else
      MsgBox("Error in procedure : UpdateGaugesOnSnapshotForm" & vbCrLf, MsgBoxStyle.Exclamation, "UpdateGaugesOnSnapshotForm")
    End If
  End Function

  ''' <summary>
  ''' Returns False on success and True after an error has been shown.
  ''' </summary>
  Public Function PositionChartControlsOnSnapshotForm() As Boolean
    Dim e As Exception
    Dim ErrorMsg As String = ""
    Try
      'let's set all charts to the same anchor points
      Dim padding As New Padding(0)
      ' Only Chart controls held directly by tlpDiskUse are changed.
      For Each ctlObj In tlpDiskUse.Controls
        If TypeOf ctlObj Is DataVisualization.Charting.Chart Then
          Dim chtTemp As DataVisualization.Charting.Chart = CType(ctlObj, DataVisualization.Charting.Chart)
          ' Anchoring on all four sides makes each chart stretch with its cell. Zero margin and
          ' padding let the chart fill the whole cell.
          chtTemp.Anchor = CType(AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right Or AnchorStyles.Top, AnchorStyles)
          chtTemp.Margin = padding
          chtTemp.Padding = padding
        End If
      Next

    Catch ex As Exception
      e = ex
      ErrorMsg = e.Message
      GoTo ErrorHandler
    End Try

    Exit Function

ErrorHandler:
    PositionChartControlsOnSnapshotForm = True
    If ErrorMsg <> "" Then
      MsgBox("Error in procedure : PositionChartControlsOnSnapshotForm" & vbCrLf & ErrorMsg, MsgBoxStyle.Exclamation, "PositionChartControlsOnSnapshotForm")
    ElseIf Err.Description <> "" Then
      MsgBox("Error in procedure : PositionChartControlsOnSnapshotForm" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "PositionChartControlsOnSnapshotForm")
    ElseIf e.Message <> "" Then
      MsgBox("Error in procedure : PositionChartControlsOnSnapshotForm" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & e.Message, MsgBoxStyle.Exclamation, "PositionChartControlsOnSnapshotForm")
    Else
      MsgBox("Error in procedure : PositionChartControlsOnSnapshotForm" & vbCrLf, MsgBoxStyle.Exclamation, "PositionChartControlsOnSnapshotForm")
    End If
  End Function

#End Region


End Class
