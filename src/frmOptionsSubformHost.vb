''' <summary>
''' Options subform for the host connection: it shows the stored host address and port, connects and
''' disconnects through the shared Winsock routines, and records the host's identity. A connect runs
''' in a fixed order: check WinsockStatus, call Connect, parse the returned system string with
''' HostInfoStore into CustomerInformation, run LicenseKeyCheck, then act on
''' myAppAndUserInfo.ExecutePermission to set the main form's title, status label and timers. State
''' is shared through module-level objects (CustomerInformation, myAppAndUserInfo, WinsockStatus,
''' frmMainR1) rather than fields of this class. HostInfoStore returns True on failure, and the True
''' result of CreateDB is treated the same way.
''' </summary>
Public Class frmOptionsSubformHost

    ''' <summary>
    ''' Parses comma-separated "name: value" pairs from the host into CustomerInformation. A clean
    ''' run leaves through Exit Function with the Boolean default False, while any failure is shown
    ''' in a message box and returns True. Pairs before a bad one are already stored when the
    ''' failure happens.
    ''' </summary>
    Public Function HostInfoStore(ByVal strHostInfo As String) As Boolean

        Dim ex As Exception
        Dim IntLocation As Integer
        Dim Temp As String = ""
        Dim arry As String()
        Dim Attr As String
        Dim Value As String

        Try
            arry = EnhancedSplit(strHostInfo, ",")
            For Each entry As String In arry
                Attr = ""
                Value = ""
                ' InStr is 1-based, so its result equals the count of characters up to and
                ' including the first colon; 0 means no colon, and the entry is rejected.
                IntLocation = InStr(entry, ":")
                If IntLocation = 0 Then Throw New ApplicationException("Programming error: Missing "":"" at the end of """ & entry & """ in the LK file")
                ' Worked example: for "SN: 123", InStr gives 3, so Attr is "SN:" with the colon
                ' kept, and Value is the remaining 4 characters trimmed to "123". Because the
                ' colon is kept, every case below ends in ":".
                Attr = Trim(entry.Substring(0, IntLocation))
                Value = Trim(entry.Substring(IntLocation, Len(entry) - IntLocation))
                ' Matching ignores case on the name only; an unknown name aborts the whole parse
                ' rather than being skipped.
                Select Case UCase(Attr)
                    Case "SN:"
                        Dim EnteredValue As Integer
                        ' The serial number must be a whole number in Integer range; anything
                        ' else, including an empty value, raises an error.
                        If Integer.TryParse(Value, EnteredValue) Then
                            CustomerInformation.HostSN = EnteredValue
                        Else
                            Throw New ApplicationException(" ClearPath System SN could not be converted to an integer for storing. Value =" & Value)
                        End If
                    Case "TYPE:"
                        CustomerInformation.HostMachineType = Value
                    Case "E-MODE:"
                        CustomerInformation.HostEmode = Value
                    Case "SSR:"
                        CustomerInformation.HostSSR = Value

                    Case Else
                        Throw New ApplicationException("Programming error: Unexpected Host Attr CASE value = " & Chr(34) & Attr & Chr(34) _
                         & " in the value retruned from the host. Value = " & Value)
                End Select
            Next entry
        Catch ex
            ' The exception text is carried to the shared report, and jumping out of the Catch
            ' passes Exit Function, so only failures reach ExitTag.
            Temp = ex.Message
            GoTo ExitTag
        End Try

        Exit Function

ExitTag:

        ' Temp holds the exception text on this path, so the first branch normally runs.
        If Temp <> "" Then
            MsgBox("Error in procedure : HostInfoStore" & vbCrLf & Temp, MsgBoxStyle.Exclamation, "HostInfoStore")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : HostInfoStore" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "HostInfoStore")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : HostInfoStore" & vbCrLf & "This routine got an error. The message returned is:" _
             & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "HostInfoStore")
        Else
            MsgBox("Error in procedure : HostInfoStore" & vbCrLf, MsgBoxStyle.Exclamation, "HostInfoStore")
        End If

        ' True here means failure, as the check in btnConnect_Click expects.
        Return True
    End Function

    Private Sub lblIPaddr_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblIPaddr.Click

    End Sub

    ''' <summary>
    ''' Fills the address and port boxes from CustomerInformation and sets the buttons and status
    ''' text to match the current Winsock state. An expired trial only disables Connect and leaves
    ''' the status text and Disconnect button as they are.
    ''' </summary>
    Private Sub frmOptionsHostSubform_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        On Error GoTo ExitTag
        Dim temp As String = ""

        Me.BackColor = myAppAndUserInfo.DefaultBackGndColor

        ' VB compares a String with Nothing as if it were empty, so a blank address is skipped as
        ' well as a missing one.
        If CustomerInformation.HostIPAddr <> Nothing Then
            txtIPaddr.Text = CustomerInformation.HostIPAddr
        End If

        If CustomerInformation.HostPort <> 0 Then
            txtPort.Text = CustomerInformation.HostPort
        End If

        ' Connect is enabled here from HostName and a positive port; the branches below can still
        ' turn it off.
        If CustomerInformation.HostName <> Nothing And CustomerInformation.HostPort > 0 Then btnConnect.Enabled = True

        If myAppAndUserInfo.ExpiredTrialVersion = True Then

            btnConnect.Enabled = False

        Else

            ' Both branches print the same request intervals; only the heading and the button
            ' states differ.
            If WinsockStatus = WinsockConst.Connected Then

                txtConnectionStatus.Text = "Status : Connected : " & vbCrLf & _
                  "  UtilizationUpdateInterval = " & myAppAndUserInfo.HostDataRequestInterval & " secs" & vbCrLf & _
                  "  GraphUpdateInterval  = " & myAppAndUserInfo.UserInterfaceUpdateInterval & " secs" & vbCrLf & _
                  "  DiskInfoUpdateInterval = " & myAppAndUserInfo.DiskInfoRequestInterval.ToString & " secs" & vbCrLf & _
                  "  MixInfoUpdateInterval = " & myAppAndUserInfo.MixInfoRequestInterval.ToString & " secs" & vbCrLf & _
                  "  MixSamplerCount = " & myAppAndUserInfo.MixToolTipRequestCount.ToString

                btnConnect.Enabled = False
                btnDisconnect.Enabled = True
            Else
                txtConnectionStatus.Text = "Status : DisConnected : " & vbCrLf & _
                  "  UtilizationUpdateInterval = " & myAppAndUserInfo.HostDataRequestInterval & " secs" & vbCrLf & _
                  "  GraphUpdateInterval  = " & myAppAndUserInfo.UserInterfaceUpdateInterval & " secs" & vbCrLf & _
                  "  DiskInfoUpdateInterval = " & myAppAndUserInfo.DiskInfoRequestInterval.ToString & " secs" & vbCrLf & _
                  "  MixInfoUpdateInterval = " & myAppAndUserInfo.MixInfoRequestInterval.ToString & " secs" & vbCrLf & _
                  "  MixSamplerCount = " & myAppAndUserInfo.MixToolTipRequestCount.ToString

                btnConnect.Enabled = True
                btnDisconnect.Enabled = False
            End If

        End If

        Exit Sub

ExitTag:
        If temp <> "" Then
            MsgBox("Error in procedure : frmOptionsHostSubform_Load" & vbCrLf & temp, MsgBoxStyle.Exclamation, _
             "frmOptionsHostSubform_Load")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : frmOptionsHostSubform_Load" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, _
             "frmOptionsHostSubform_Load")
        Else
            MsgBox("Error in procedure : frmOptionsHostSubform_Load" & vbCrLf, MsgBoxStyle.Exclamation, _
             "frmOptionsHostSubform_Load")
        End If

        Exit Sub
    End Sub

    Private Sub txtIPaddr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtIPaddr.TextChanged
        On Error GoTo ExitTag

        Exit Sub

ExitTag:
        Dim temp As String
        If temp <> "" Then
            MsgBox("Error in procedure : txtIPaddr_TextChanged" & vbCrLf & temp, MsgBoxStyle.Exclamation, "txtIPaddr_TextChanged")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : txtIPaddr_TextChanged" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "txtIPaddr_TextChanged")
        Else
            MsgBox("Error in procedure : txtIPaddr_TextChanged" & vbCrLf, MsgBoxStyle.Exclamation, "txtIPaddr_TextChanged")
        End If

        Exit Sub
    End Sub

    ''' <summary>
    ''' Connects to the host named in the text boxes and, on success, applies the license state to
    ''' the main form. Every Throw below lands in ExitTag through On Error, which skips the button
    ''' and timer updates after the Select.
    ''' </summary>
    Private Sub btnConnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnConnect.Click
        On Error GoTo ExitTag
        Dim temp As String
        Dim SysInfoString As String = ""

        ' An expired trial stops here before any network call.
        If myAppAndUserInfo.ExpiredTrialVersion = True Then
            btnConnect.Enabled = False
            frmMainR1.tsslLabel1.Text = "The trial period for this codefile has expired. Please contact Example Software @ 555.010.0100"
            Exit Sub
        End If

        ' Connecting is allowed only from these four idle states; the empty Then branch just falls
        ' through. Any other state, such as already Connected, is reported by its name from
        ' WinsockConstNames.
        If WinsockStatus = WinsockConst.Disconnected Or _
          WinsockStatus = WinsockConst.Uninitialized Or _
          WinsockStatus = WinsockConst.FailedConnection Or _
          WinsockStatus = WinsockConst.Unknown Then
        Else
            MsgBox("Winsock Status <> DisConnected, Status = " & WinsockConstNames(WinsockStatus))
            Exit Sub
        End If

        ' CInt raises an error on a non-numeric port, which is reported through ExitTag.
        ' SysInfoString is handed to Connect and afterwards parsed by HostInfoStore as the host's
        ' "name: value" list.
        Call Connect(txtIPaddr.Text, CInt(txtPort.Text), "Version " & myAppAndUserInfo.AppFileVersion, SysInfoString)

        If WinsockStatus = WinsockConst.Connected Then

            ' On a True (failure) result the app is flagged as expired, which blocks later
            ' connects both in the Load handler and at the top of this handler.
            If HostInfoStore(SysInfoString) Then
                myAppAndUserInfo.ExpiredTrialVersion = True

                Throw New ApplicationException("""HostInfoStore"" returned an error")
            End If

            ' After the message, End terminates the whole application.
            If LicenseKeyCheck() Then
                MsgBox("LK Check returned TRUE, please fix any errors and rerun", MsgBoxStyle.Information)
                End
            End If

            Dim LabelText As String, Temptext As String

            ' Of the listed states, only ProductionVsn, TrialVsn and the missing-file trial go on
            ' to the connected setup below; the others throw.
            Select Case myAppAndUserInfo.ExecutePermission
                Case strctAppAndUserInfo.LK_State.ExpiredVsn
                    btnConnect.Enabled = False
                    frmMainR1.tsslLabel1.Text = "The trial period for this codefile has expired. Please contact Example Software @ 555.010.0100"
                    Throw New ApplicationException("The trial period for this codefile has expired. Please contact Example Software @ 555.010.0100")


                Case strctAppAndUserInfo.LK_State.TrialvsnWithMissingLKFile
                    With frmMainR1
                        .tsProgressBar.Visible = False
                        .tsTrialvsnShortTimeProgressBar.Visible = True
                        ' The short-trial bar takes the regular bar's size so it fills the same
                        ' space once swapped in.
                        .tsTrialvsnShortTimeProgressBar.Size = .tsProgressBar.Size

                        Temptext = ""
                        ' Whatever Temptext holds after this call is appended to the status label
                        ' and the window title.
                        Call mdlStatusBar.ShortTestStatusBarInit(Temptext)
                        LabelText = "Temporary Trial: " & Temptext
                        .tsslLabel1.Text = LabelText
                        frmMainR1.Text &= "(" & LabelText & ")"

                        .tmrShortTrialExecution.Interval = 10000 ' Timer set for 10 second delay (time is in milliseconds).
                        .tmrShortTrialExecution.Enabled = True
                    End With

                Case strctAppAndUserInfo.LK_State.ProductionVsn
                    frmMainR1.Text &= "(Production version)"

                Case strctAppAndUserInfo.LK_State.TrialVsn
                    frmMainR1.Text &= " (TrialVersion expires "
                    ' Worked example: 1 day gives "tomorrow.)", 0 gives "today.)", and 5 gives "in
                    ' 5 days.)"; the title receives the full text.
                    If myAppAndUserInfo.TrialDaysRemaining = 1 Then
                        LabelText = "tomorrow.)"
                    ElseIf myAppAndUserInfo.TrialDaysRemaining = 0 Then
                        LabelText = "today.)"
                    Else
                        LabelText = "in " & myAppAndUserInfo.TrialDaysRemaining.ToString & " days.)"
                    End If

                    frmMainR1.Text &= LabelText
                    ' Dropping the last character removes the ")", so 5 days shows "This codefile
                    ' expires in 5 days." in the status label.
                    frmMainR1.tsslLabel1.Text = "This codefile expires " & LabelText.Substring(0, LabelText.Length - 1)

                Case strctAppAndUserInfo.LK_State.Uninitialized
                    Throw New ApplicationException("Programming error. ""strctAppAndUserInfo.LK_State"" is ""Uninitialized""")

                Case strctAppAndUserInfo.LK_State.VersionMismatch
                    Throw New ApplicationException("Host infomation does not agree with License key entries." & vbCrLf & _
                        "Host SN and type = " & CustomerInformation.HostSN.ToString & ", " & CustomerInformation.HostMachineType _
                     & vbCrLf & "LK SN and type = " & CustomerInformation.LK_HostSN.ToString & ", " & CustomerInformation.LK_HostMachineType)

            End Select

            ' From here the connection is live: Disconnect is offered, and Connect and database
            ' creation stay blocked until btnDisconnect_Click re-enables them.
            btnDisconnect.Enabled = True
            btnConnect.Enabled = False
            btnCreateDB.Enabled = False

            txtConnectionStatus.Text = "Status : Connected : " & vbCrLf & _
                  "  UtilizationUpdateInterval = " & myAppAndUserInfo.HostDataRequestInterval & " secs" & vbCrLf & _
                  "  GraphUpdateInterval  = " & myAppAndUserInfo.UserInterfaceUpdateInterval & " secs" & vbCrLf & _
                  "  DiskInfoUpdateInterval = " & myAppAndUserInfo.DiskInfoRequestInterval.ToString & " secs" & vbCrLf & _
                  "  MixInfoUpdateInterval = " & myAppAndUserInfo.MixInfoRequestInterval.ToString & " secs" & vbCrLf & _
                  "  MixSamplerCount = " & myAppAndUserInfo.MixToolTipRequestCount.ToString & vbCrLf & vbCrLf & _
                  "  Clearpath host SN = " & CustomerInformation.HostSN.ToString & ", Machine type = " _
                  & CustomerInformation.HostMachineType
            ' The status, including the host serial and type just parsed, goes to the log before
            ' polling starts.
            LogfileWriter.WriteLine(txtConnectionStatus.Text)
            ' btnDisconnect_Click turns tmrGetData off again after a successful disconnect.
            frmMainR1.tmrGetData.Enabled = True

            Call UnhideTabs()
        Else

            ' Reached when Connect returns without reaching Connected.
            MsgBox("Connect Failed. Opening the port did not succeed. Winsock Connection Status = " _
             & WinsockConstNames(WinsockStatus) & vbCrLf & "Check that the ClearPath Host Program that gathers data is running." & vbCrLf _
             & "Check the hidden Debug Panel for more info by double clicking on the vertical bar to the left of the Options tab.", MsgBoxStyle.Exclamation)
        End If

        Exit Sub

ExitTag:
        ' temp is never assigned in this handler, so the text comes from Err.Description, which
        ' carries the message of any ApplicationException thrown above.
        If temp <> "" Then
            MsgBox("Error in procedure : btnConnect_Click" & vbCrLf & temp, MsgBoxStyle.Exclamation, "btnConnect_Click")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : btnConnect_Click" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "btnConnect_Click")
        Else
            MsgBox("Error in procedure : btnConnect_Click" & vbCrLf, MsgBoxStyle.Exclamation, "btnConnect_Click")
        End If

        Exit Sub
    End Sub

    ''' <summary>
    ''' Puts the default address and port back into the boxes; they take effect only when
    ''' btnConnect_Click reads them.
    ''' </summary>
    Private Sub btnRestoreDefaults_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRestoreDefaults.Click
        txtIPaddr.Text = "192.168.16.1"
        txtPort.Text = "13013"

    End Sub

    ''' <summary>
    ''' Disconnects only from the Connected state and judges the result by re-reading WinsockStatus
    ''' rather than by anything DisConnect returns.
    ''' </summary>
    Private Sub btnDisconnect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDisconnect.Click
        On Error GoTo ExitTag
        Dim temp As String = ""

        If (WinsockStatus = WinsockConst.Connected) Then
            Call DisConnect()

            If WinsockStatus = WinsockConst.Disconnected Then
                ' Stopping tmrGetData ends the polling started by btnConnect_Click; the buttons
                ' return to their disconnected states.
                frmMainR1.tmrGetData.Enabled = False
                btnConnect.Enabled = True
                btnCreateDB.Enabled = True
                btnDisconnect.Enabled = False
                txtConnectionStatus.Text = "Status : Disconnected"
            Else
                MsgBox("DisConnect Failed")
            End If
        Else
            ' Here the status appears as its raw value instead of the name from WinsockConstNames.
            MsgBox("Winsock Status <> Connected, it = " & WinsockStatus)
        End If

        Exit Sub

ExitTag:
        If temp <> "" Then
            MsgBox("Error in procedure : btnDisconnect_Click" & vbCrLf & temp, MsgBoxStyle.Exclamation, "btnDisconnect_Click")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : btnDisconnect_Click" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "btnDisconnect_Click")
        Else
            MsgBox("Error in procedure : btnDisconnect_Click" & vbCrLf, MsgBoxStyle.Exclamation, "btnDisconnect_Click")
        End If

        Exit Sub

    End Sub

    Private Sub txtPort_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtPort.TextChanged

    End Sub

    ''' <summary>
    ''' Creates a new database after the user confirms; per the prompt, an existing database must
    ''' first be removed or renamed.
    ''' </summary>
    Private Sub btnCreateDB_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCreateDB.Click
        On Error GoTo ExitTag
        Dim temp As String = ""

        If MsgBox("Make sure to remove or rename the current dB first. Otherwise the new dB will not get created." & vbCrLf & _
         "Click OK to continue and try to create a new dB. Click Cancel to skip it", MsgBoxStyle.OkCancel) = MsgBoxResult.Cancel Then
            MsgBox("dB creation was skipped")
            Exit Sub
        End If
        ' A True result is treated as failure, and its message is routed through temp to the
        ' shared report.
        If CreateDB() Then
            temp = "Error returned from " & Chr(34) & "DynamicObjects.CreateDB()" & Chr(34)
            GoTo ExitTag
        Else
            MsgBox("New Database Created successfully")
        End If

        Exit Sub

ExitTag:
        If temp <> "" Then
            MsgBox("Error in procedure : btnCreateDB_Click" & vbCrLf & temp, MsgBoxStyle.Exclamation, "btnCreateDB_Click")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : btnCreateDB_Click" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "btnCreateDB_Click")
        Else
            MsgBox("Error in procedure : btnCreateDB_Click" & vbCrLf, MsgBoxStyle.Exclamation, "btnCreateDB_Click")
        End If

        Exit Sub
    End Sub
End Class
