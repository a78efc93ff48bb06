Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Threading
Imports Dundas.Gauges.WinControl

Partial Public Class frmIORate
    Inherits System.Windows.Forms.Form

    Public Sub DisplayMixToolTip(ByVal currentX As Integer,
                                 ByVal currentY As Integer)
        ' Declared outside the Try so "Catch ex" stores into it and the handler after the label
        ' can still read ex.Message.
        Dim ex As Exception
        Dim errString As String = ""
        Try
            '************* This routine gets the Mix Info to the ToolTip ***************************************

            'For this 'big' graph, we measure the total duration of the graph and calculate secs/pixel. Also the
            '   right side (most recent) of the graph is 'pegged' to a specific time=IOGraphEndTimeStamp.                 
            '   We just subtract the length of time per pixel from the right side going back to the left part of the graph, 
            '   to calulate the time where the user is pointing. 
            'We now figure out which one of the Mix/Task entries that were recorded would be the one to display 
            '   (we know the time where the user is pointing, after the previous step).
            '   This is done in this routine "MixInfoCalcEntryNdx". We get an array index for "MixInfoStack", stored 1/second.
            '   We do some checks that the index is valid.
            '   When we get a valid Mix/Tasks entry, we populate the "MixInfoStrucEntry" variables at top of this module, 
            '   that will be used to populate the various tooltip/label/etc on the frmIORate form when user does a mouse-move.
            'Note: Our graph is divided into: left-most margin, and evenly space KBsX and IOsX -- all full-height.

            '************* End of Routine description - possible debugging code below only ***************************************

            Dim todaysMixInfoNdx As Integer
            Dim hoverTime As DateTime
            Dim myMixInfo As MixInfoEntryStruct = Nothing
            ' Offset back from the right (most recent) edge. With X_Right_GraphPixel_IOfrm = 600,
            ' currentX = 500 and SecsPerPixel = 2, this is 200 seconds before IOGraphEndTimeStamp.
            ' It is computed before the bounds test, but hoverTime is only used inside the graph
            ' area.
            Dim durationToPixelPoint As TimeSpan = TimeSpan.FromSeconds((X_Right_GraphPixel_IOfrm - currentX) * SecsPerPixel)
            hoverTime = myAppAndUserInfo.IOGraphEndTimeStamp.Subtract(durationToPixelPoint)

            ' All four bounds are inclusive, so pixels on the border count as inside the graph.
            If currentX >= X_Left_GraphPixel_IOfrm And currentX <= X_Right_GraphPixel_IOfrm And
               currentY >= Y_Top_GraphPixel_IOfrm And currentY <= Y_Bot_GraphPixel_IOfrm Then

                ' A negative index means no MixInfoStack entry matches hoverTime.
                todaysMixInfoNdx = MixInfoCalcEntryNdx(currentX, X_Right_GraphPixel_IOfrm,
                                                   SecsPerPixel, myAppAndUserInfo.IOGraphEndTimeStamp, hoverTime)
                strSavedToolTipTask = ""
                If todaysMixInfoNdx >= 0 Then
                    'Get the MixInfo Array content into a struct, for easy access
                    myMixInfo = MixInfoStack(todaysMixInfoNdx)
                    ' A zero first MixNum marks a slot where nothing was recorded, even though the
                    ' index is valid.
                    If myMixInfo.MixNum(0) <> 0 Then
                        strSavedToolTipTask = myMixInfo.ToolTip
                        If myAppAndUserInfo.glbDebugging Then strSavedToolTipTask = strSavedToolTipTask _
                        & vbCrLf + "X:" + currentX.ToString + ", Mouse Calculated Time:" + hoverTime.ToString("HH:mm:ss")
                    Else
                        If myAppAndUserInfo.glbDebugging Then
                            strSavedToolTipTask = "Program Calculated Time=" + hoverTime.ToString("T") & ", SecsPerPixel = " & SecsPerPixel & vbCrLf
                            strSavedToolTipTask = strSavedToolTipTask & "Mouse X:" & currentX & ", Y:" & currentY & ";MixInfo Index= " & todaysMixInfoNdx & ": "
                        End If
                        strSavedToolTipTask = strSavedToolTipTask & "No Mix Info was recorded at " + hoverTime.ToString("HH:mm:ss")
                    End If
                Else
                    If myAppAndUserInfo.GraphEndTimeEnabled Then
                        strSavedToolTipTask = strSavedToolTipTask & "No Mix Info was recorded at " + hoverTime.ToString("HH:mm:ss")
                    Else
                        strSavedToolTipTask = "Time=" + hoverTime.ToString("T") & vbCrLf
                        strSavedToolTipTask = strSavedToolTipTask & "Mouse X:" & currentX & ", Y:" & currentY
                        strSavedToolTipTask = strSavedToolTipTask & "; No Valid Mix entry, MixInfoNdx < 0"
                        ' Reached only when GraphEndTimeEnabled is off. The throw jumps to the
                        ' handler before SetToolTip, so the text built just above is not shown.
                        Throw New ApplicationException(" ""DisplayMixToolTip"" error.; No Valid Mix entry, MixInfoNdx < 0")
                    End If
                End If

                ' The tooltip is attached only to pctIORate. It reuses the shared
                ' g_ToolTipActiveTasks instance rather than ToolTip1.
                g_ToolTipActiveTasks.SetToolTip(pctIORate, strSavedToolTipTask)
            Else
                If myAppAndUserInfo.glbDebugging Then
                    ' Uses the full graph width, so mouseTime is the time at the left border
                    ' rather than under the mouse.
                    durationToPixelPoint = TimeSpan.FromSeconds((X_Right_GraphPixel_IOfrm - X_Left_GraphPixel_IOfrm) * SecsPerPixel)

                    Dim mouseTime As DateTime = myAppAndUserInfo.IOGraphEndTimeStamp.Subtract(durationToPixelPoint)
                    strSavedToolTipTask = "Outside Graph area" & vbCrLf
                    strSavedToolTipTask = strSavedToolTipTask & "Mouse X:" & currentX & ", Y:" & currentY
                    strSavedToolTipTask = strSavedToolTipTask & ", Form Size=" & frmMainR1.Width & "," & frmMainR1.Height
                    strSavedToolTipTask = strSavedToolTipTask & ", pct Size=" & pctIORate.Height & "," & pctIORate.Width & vbCrLf
                    strSavedToolTipTask = strSavedToolTipTask & " Calculated Time at Graph Borders: Left=" & mouseTime.ToString("HH:mm:ss") & ", Right=" & myAppAndUserInfo.IOGraphEndTimeStamp.ToString("T")
                    g_ToolTipActiveTasks.SetToolTip(pctIORate, strSavedToolTipTask)
                End If
                strSavedToolTipTask = "" '    'Cleared so "DoMouseClick" won't find valid data.
            End If

            'The Next two lines were added so can quickly test the miccellaneous exception code.
            Dim boolAddTestCode As Boolean = False
            If boolAddTestCode Then Throw New ApplicationException(" ""DisplayMixToolTip"" error.")

        Catch ex
            ' Leaves the Catch for the shared handler. Exit Sub below keeps the normal path from
            ' falling into it.
            GoTo ErrorHandler
        End Try
        Exit Sub

ErrorHandler:
        If errString <> "" Then
            ' 0 + 48 is an OK-only box with the exclamation icon. The handler tries errString,
            ' then Err.Description, then ex.Message.
            MsgBox("Error in procedure : DisplayMixToolTip" & vbCrLf & errString, 0 + 48, "DisplayMixToolTip")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : DisplayMixToolTip" & vbCrLf & Err.Description, 0 + 48, "DisplayMixToolTip")
            Else
                If (ex.Message <> "") Then
                    MsgBox("Error in procedure : DisplayMixToolTip" & vbCrLf &
                           "This routine got an error. The message returned is:" & vbCrLf &
                           ex.Message, 0 + 48, "DisplayMixToolTip")
                Else
                    MsgBox("Error in procedure : DisplayMixToolTip" & vbCrLf,
                           0 + 48, "DisplayMixToolTip")
                End If
            End If
        End If
    End Sub

    Private Sub UpdateGaugeFromGlobaldata()
        ' Any failure skips the remaining gauge updates and only shows a message box.
        On Error GoTo ErrorHandler
        Dim errString As String = ""
        Dim myGraph As GaugeContainer
        Dim mygroupBox As Control
        Dim mytab As Control = Me.Controls("tlpIOGauge")
        mygroupBox = mytab.Controls("grpIO")

        ' Controls are found by designer name, so renaming tlpIOGauge, grpIO or any
        ' GaugeContainerN breaks this lookup. An index of 7 selects "GaugeContainer7". A missing
        ' name gives Nothing and raises an error into the handler.
        myGraph = CType(mygroupBox.Controls("GaugeContainer" & IO_IOgauge_CurrIndex), GaugeContainer)
        With myGraph.CircularGauges("Default") 'update the circular gauge

            ' Readings are divided by the scale factors to fit the dial. For example, 25000 with a
            ' factor of 1000 shows 25.
            .Pointers("KBs").Value = KBsDisplayedInCurrentGauge / KBsInCurrentGaugeScaleScaleFctr
            .Pointers("IOs").Value = IOsDisplayedInCurrentGauge / iosInCurrentGaugeScaleScaleFctr
            ' The state indicators take the pointer values before the minimum clamp below, so they
            ' show the unscaled-but-unclamped reading while the pointers may be lifted.
            myGraph.StateIndicators("KBs").Value = .Pointers("KBs").Value
            myGraph.StateIndicators("IOs").Value = .Pointers("IOs").Value
            ' A value below the scale minimum is lifted to just above it, so the pointer stays on
            ' the dial.
            If .Pointers("KBs").Value < .Scales("KBs").Minimum Then .Pointers("KBs").Value = .Scales("KBs").Minimum + 1.0#
            If .Pointers("IOs").Value < .Scales("IOs").Minimum Then .Pointers("IOs").Value = .Scales("IOs").Minimum + 1.0#

        End With
        Exit Sub

ErrorHandler:
        If errString <> "" Then
            MsgBox("Error in procedure : UpdateGaugeFromGlobaldata" & vbCrLf & errString, 0 + 48, "UpdateGaugeFromGlobaldata")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : UpdateGaugeFromGlobaldata" & vbCrLf & Err.Description, 0 + 48, "UpdateGaugeFromGlobaldata")
            Else
                MsgBox("Error in procedure : UpdateGaugeFromGlobaldata" & vbCrLf, 0 + 48, "UpdateGaugeFromGlobaldata")
            End If
        End If

    End Sub

End Class
