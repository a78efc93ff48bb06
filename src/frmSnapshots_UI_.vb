' Adds the glass-effect toggle for the snapshot form's circular gauges and the disk-info refresh
' button to that form. The menu handler flips the stored preference, copies it into the shared
' SNAP_GlassEffect flag and saves settings. It then calls GaugeContainerChangeGlassEffects once
' for the grpProcUtil gauge group and once for the grpIORate gauge group, and that routine reads
' the flag to pick the frame style. Each working routine catches exceptions, jumps to a label
' placed after its Exit Sub, and reports the failure in a message box there.
Partial Public Class frmSnapshots
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Members take the values 0, 1 and 2 in declaration order, since VB numbers enum members from
    ''' zero by default.
    ''' </summary>
    Enum GetSetValues
        SetLabelProperties
        SetStructProperties
        InitLabelProperties
    End Enum
    ''' <summary>
    ''' Holds a label's colours, position, size, text and alignment as plain values; Parent is a
    ''' string, so it names the parent rather than holding the control itself.
    ''' </summary>
    Structure structLabelProperties
        Dim BackColor As Color
        Dim BackGradientEndColor As Color
        Dim LocationX As Integer
        Dim LocationY As Integer
        Dim Parent As String
        Dim SizeWidth As Integer
        Dim SizeHeight As Integer
        Dim Text As String
        Dim TextAlignment As System.Drawing.ContentAlignment
    End Structure


    ''' <summary>
    ''' Looks up the control named "GaugeContainer" plus the index inside grpCtl (index 2 finds
    ''' "GaugeContainer2") and sets the frame of its circular gauge named "Default". If no such
    ''' control exists, the lookup yields Nothing, the property access throws, and the error display
    ''' below runs.
    ''' </summary>
    Public Sub GaugeContainerChangeGlassEffects(ByVal grpCtl As Control, ByVal Gauge_Index As Integer)
        Dim strErr As String = ""
        Dim ex As Exception
        Try
            Dim GaugeContainer As New Dundas.Gauges.WinControl.GaugeContainer
            GaugeContainer = grpCtl.Controls("GaugeContainer" & CStr(Gauge_Index))
            If SNAP_GlassEffect Then
                GaugeContainer.CircularGauges("Default").BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.Simple
            Else
                GaugeContainer.CircularGauges("Default").BackFrame.GlassEffect = Dundas.Gauges.WinControl.GlassEffect.None
            End If
        Catch ex
            ' The message is kept so the labelled block can show it, and GoTo leaves the Catch to
            ' reach that block.
            strErr = ex.Message
            GoTo End_GaugeContainerChangeGlassEffects
        End Try
        ' A normal run returns here, so the error display is reached only through the GoTo.
        Exit Sub
End_GaugeContainerChangeGlassEffects:
        ' The first non-empty text wins: the caught message, then the Err object's description,
        ' then the exception's message again, and otherwise a bare heading.
        If strErr <> "" Then
            MsgBox("Error in procedure : GaugeContainerChangeGlassEffects" & vbCrLf & strErr, MsgBoxStyle.Exclamation, "GaugeContainerChangeGlassEffects")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : GaugeContainerChangeGlassEffects" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GaugeContainerChangeGlassEffects")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : GaugeContainerChangeGlassEffects" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "GaugeContainerChangeGlassEffects")
        Else
            MsgBox("Error in procedure : GaugeContainerChangeGlassEffects" & vbCrLf, MsgBoxStyle.Exclamation, "GaugeContainerChangeGlassEffects")
        End If
    End Sub
    ''' <summary>
    ''' When the item is already checked this stores False; otherwise it checks the item and stores
    ''' True.
    ''' </summary>
    Private Sub mnuGlassEffect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles mnuGlassEffect.Click
        Dim strErr As String = ""
        Dim ex As Exception
        Try
            Dim CntContainer As Control
            If mnuGlassEffect.Checked Then
                My.Settings.Snapshot_GlassEffectGauge = False
                frmMainR1.tsslProcUtil.Text = " ""Glass Effects"" will be reset"
            Else
                mnuGlassEffect.Checked = True
                My.Settings.Snapshot_GlassEffectGauge = True
                frmMainR1.tsslProcUtil.Text = " ""Glass Effects"" will be set"
            End If
            ' The shared flag must be refreshed before the gauges are updated, because
            ' GaugeContainerChangeGlassEffects reads SNAP_GlassEffect rather than taking the value
            ' as an argument.
            SNAP_GlassEffect = My.Settings.Snapshot_GlassEffectGauge
            My.Settings.Save()

            ' Both gauge groups sit inside the tlpDiskUse panel, so each lookup starts from the
            ' form and goes down one level to the group box. The current index for that group then
            ' selects which container is changed.
            CntContainer = CType(Me.Controls("tlpDiskUse"), TableLayoutPanel)
            CntContainer = CntContainer.Controls("grpProcUtil")
            GaugeContainerChangeGlassEffects(CntContainer, SNAP_Proc_CurrIndex)

            CntContainer = CType(Me.Controls("tlpDiskUse"), TableLayoutPanel)
            CntContainer = CntContainer.Controls("grpIORate")
            GaugeContainerChangeGlassEffects(CntContainer, SNAP_IO_CurrIndex)


        Catch ex
            ' Same reporting path as in GaugeContainerChangeGlassEffects: the message is kept and
            ' control jumps past Exit Sub.
            strErr = ex.Message
            GoTo End_mnuGlassEffect_Click
        End Try
        Exit Sub
End_mnuGlassEffect_Click:
        If strErr <> "" Then
            MsgBox("Error in procedure :  mnuGlassEffect" & vbCrLf & strErr, MsgBoxStyle.Exclamation, " mnuGlassEffect")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure :  mnuGlassEffect" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, " mnuGlassEffect")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure :  mnuGlassEffect" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, " mnuGlassEffect")
        Else
            MsgBox("Error in procedure :  mnuGlassEffect" & vbCrLf, MsgBoxStyle.Exclamation, " mnuGlassEffect")
        End If
    End Sub


    Private Sub GaugeContainer1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GaugeContainer1.Click

    End Sub

    Private Sub lstMixToolTip_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstMixToolTip.SelectedIndexChanged


    End Sub

    Private Sub tlpSnapShot_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)

    End Sub

    Private Sub grpTotalMem_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub pctCoreUse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub GaugeContainer1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GaugeContainer1.DoubleClick

    End Sub

    Private Sub Chart29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart29.Click

    End Sub

    Private Sub Chart30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Chart30.Click

    End Sub

    ''' <summary>
    ''' Bound to txtOtherAttrAlert despite its name, and ignores the change.
    ''' </summary>
    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOtherAttrAlert.TextChanged

    End Sub

    ''' <summary>
    ''' Refreshes disk data, then refills the disk pie charts.
    ''' </summary>
    Private Sub btnRefreshDiskInfo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshDiskInfo.Click
        frmDiskUnit.UpdateDiskInfo(False)
        Dim strPieChartTitle As String = ""

        mdlPieChartHandler.FillDiskPieChartControls(strPieChartTitle)

        ' strPieChartTitle starts empty before the fill call. If it is still empty afterwards, the
        ' scroll button is hidden; otherwise the button is shown with that text as its caption.
        If strPieChartTitle = "" Then
            btnScrollThruCharts.Visible = False
        Else
            btnScrollThruCharts.Visible = True
            btnScrollThruCharts.Text = strPieChartTitle
        End If
    End Sub

    Private Sub Label20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label20.Click

    End Sub

    Private Sub Label10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label10.Click

    End Sub
End Class
