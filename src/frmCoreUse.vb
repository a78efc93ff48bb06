' Shows a memory-usage graph image with word counts for available, save and nonsave memory.
' Callers refresh it through LoadNewGraphForCoreUseForm, which draws the graph from shared app
' settings and host statistics. Double-clicking the picture switches the main tab control back.
Imports System.Data.OleDb

Public Class frmCoreUse

    Public Sub LoadNewGraphForCoreUseForm()

        On Error GoTo Err_Handler

        Dim strProcName As String

        strProcName = ""

        ' The graph ends at the configured window end time when that option is enabled, otherwise
        ' at the current time. The stamp is stored before GenerateGraph reads it.
        If myAppAndUserInfo.GraphEndTimeEnabled Then
            myAppAndUserInfo.MemGraphEndTimeStamp = myAppAndUserInfo.GraphEndTimeForWindow
        Else
            myAppAndUserInfo.MemGraphEndTimeStamp = Now()
        End If


        ' The picture and labels are updated only when GenerateGraph returns False. On True they
        ' keep their previous contents.
        If DynamicObjects.GenerateGraph(GraphTypes.Memory_L, myAppAndUserInfo.MemGraphEndTimeStamp, 0, 0) = False Then


            Me.pctCoreUse.Load(myAppAndUserInfo.MemoryGraphFile)

            Me.lblAvailMem.Text = "Available Mem (WDs) : " & HostDataStats.AvailCoreWDs.ToString("n0")
            Me.lblSaveMem.Text = "Save Mem (WDs) : " & HostDataStats.SaveCoreWDs.ToString("n0")
            Me.lblNonSaveMem.Text = "NonSave Mem (WDs) : " & HostDataStats.NonSaveCoreWDs.ToString("n0")
        End If

        Exit Sub

Err_Handler:
        ' Errors are rethrown with Err.Description, so the caller must handle them.
        Throw New System.ApplicationException("Exception Occured in ""LoadNewGraphForCoreUselForm"": " & Err.Description)

    End Sub

    Private Sub pctCoreUse_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles pctCoreUse.DoubleClick
        ' Selects tab index 1, which the tooltip set on load describes as the Snapshots view.
        ctlMainTabCtl.SelectedIndex = 1
    End Sub

    Private Sub frmCoreUse_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        On Error GoTo Err_Handler


        Dim strProcName As String

        strProcName = ""

        g_toolTip.SetToolTip(pctCoreUse, "Double Click to return to Snapshots")

        Me.BackColor = myAppAndUserInfo.DefaultBackGndColor

        Exit Sub

Err_Handler:

        ' Load errors are shown in a message box instead of being rethrown, so the form still
        ' opens.
        If strProcName <> "" Then
            MsgBox("Error in procedure : btnConnect_Click" & vbCrLf & strProcName, MsgBoxStyle.Exclamation, "btnConnect_Click")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : btnConnect_Click" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "btnConnect_Click")
        Else
            MsgBox("Error in procedure : btnConnect_Click" & vbCrLf & "", MsgBoxStyle.Exclamation, "btnConnect_Click")
        End If

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub
End Class
