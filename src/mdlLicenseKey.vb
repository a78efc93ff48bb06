Module mdlLicenseKey
#Region "Version 2011-04-28"
    Public Function FindLicenseKeyFile(ByVal strLKname As String) As String
        Dim strFil As String = ""
        ' Only the application folder itself is searched. The first entry ending in lower-case
        ' ".enc" whose name contains LICENSEKEY in any case is returned.
        Dim arrFiles() As String = System.IO.Directory.GetFileSystemEntries(My.Application.Info.DirectoryPath)

        For Each strFil In arrFiles
            If strFil.EndsWith(".enc") Then
                If strFil.ToUpper.Contains("LICENSEKEY") Then Return strFil
            End If
        Next strFil

        ' An empty result fails File.Exists in LicenseKeyCheck, which then selects the
        ' missing-file trial state.
        Return ""
    End Function

    Public Function LicenseKeyCheck() As Boolean
        'This function will read the license key and set the "ExecutePermission" appropriately

        Dim intIdx As Int16
        Dim x As Int16
        Dim ex As Exception
        Dim strErrMsg As String = ""
        Dim strResult As String = ""
        Dim arrKeys() As String
        Dim vLine As String
        Dim strName As String
        Dim strData As String
        Dim dtLicenseExpirationDateTime As Date
        Dim arrData() As String
        Dim LKfileName As String

        Try

            ' Reset first so that a file with no EXPIREDATE or HOSTINFO line leaves the state
            ' Uninitialized rather than whatever an earlier call set.
            myAppAndUserInfo.ExecutePermission = strctAppAndUserInfo.LK_State.Uninitialized

            LKfileName = FindLicenseKeyFile("LicenseKey")

            If Not System.IO.File.Exists(LKfileName) Then
                myAppAndUserInfo.ExecutePermission = strctAppAndUserInfo.LK_State.TrialvsnWithMissingLKFile
                ' Leaves without any message box; a missing file is a normal trial condition, not
                ' an error.
                Exit Try
            End If

            strResult = DecryptFile(LKfileName, "DummyPathNotUsed")

            If Len(strResult) < 1 Then
                Err.Description = " ""DecryptMessage"" returned NULL string." & vbCrLf & vbCrLf & "File used: " & LKfileName
                Err.Raise(vbObjectError + 516)
            End If

            'This section takes the received license key text and places it in an array, one line at a time
            arrKeys = EnhancedSplit(strResult, CType("#", Char()))

            ' Lines are applied in file order and later ones overwrite ExecutePermission, so a
            ' HOSTINFO line after EXPIREDATE turns TrialVsn into ProductionVsn or VersionMismatch.
            For Each vLine In arrKeys

                strName = "" : strData = ""

                intIdx = InStr(vLine, ":")
                If intIdx = 0 Then Throw New ApplicationException("Programming error: Missing "":"" at the end of """ & vLine & """ in the LK file")
                ' InStr is 1-based, so intIdx is also the 0-based index just past the colon. For
                ' "SN:63" intIdx is 3, giving strName "SN:" (colon kept, which is why every Case
                ' label ends in ":") and strData "63".
                strName = Trim(vLine.Substring(0, intIdx))
                strData = Trim(vLine.Substring(intIdx, Len(vLine) - intIdx))

                Select Case UCase(strName)

                    Case "CUSTOMER:"
                        CustomerInformation.CustomerName = strData
                    Case "OPTIONS:"

                        ' An empty value skips the line and leaves the permission state unchanged.
                        If Len(strData) = 0 Then GoTo cntLoop

                        'This section takes the options line in the license key text
                        'and places those being granted in an array, one option at a time
                        arrData = EnhancedSplit(strData, CType(",", Char()))

                        If OptionProcessor(arrData) Then
                            'Do nything
                        Else
                            'Error in the routine
                        End If

                    Case "EXPIREDATE:"

                        If Len(strData) = 0 Then GoTo cntLoop

                        ' A value that is not a date sets no state, so an earlier or later line
                        ' decides it.
                        If IsDate(strData) Then
                            'Convert the field to a DateTime value with the time being near midnight (not the start)
                            dtLicenseExpirationDateTime = CType(strData & " 23:59:59 PM", Date)
                            ' ToOADate values are in days, so this is whole days left, rounded,
                            ' with one added. With expiry at the end of tomorrow and now 18:00
                            ' today, 1.25 + 1 rounds to 2.
                            x = CShort(dtLicenseExpirationDateTime.ToOADate - Now.ToOADate + 1)
                            If x > 0 Then
                                myAppAndUserInfo.ExecutePermission = strctAppAndUserInfo.LK_State.TrialVsn
                                myAppAndUserInfo.TrialDaysRemaining = x
                            Else
                                myAppAndUserInfo.ExecutePermission = strctAppAndUserInfo.LK_State.ExpiredVsn
                                ' Throwing stops processing of all remaining lines. The state
                                ' stays ExpiredVsn and the message is shown by ErrorHandler.
                                Throw New ApplicationException("Your version of Performance Doctor has expired. " & vbCrLf & _
                                                               "Please contact Fabrikam Support for a new version.")
                            End If
                        Else
                            'Do Nothing - a none-date expiration date in the LK means "no expiration date"
                        End If

                    Case "HOSTINFO:"
                        If Len(strData) = 0 Then GoTo cntLoop

                        arrData = EnhancedSplit(strData, CType(",", Char()))

                        ' HostAttrProcessor returns True only after showing its own message, so a
                        ' bad attribute produces two message boxes.
                        If HostAttrProcessor(arrData) Then
                            Throw New ApplicationException("""HostAttrProcessor"" returned and error")

                        Else

                            With CustomerInformation

                                ' Only serial number and machine type decide production use;
                                ' E-MODE and SSR are stored but not compared here.
                                If .HostSN = CustomerInformation.LK_HostSN And .HostMachineType = CustomerInformation.LK_HostMachineType Then
                                    myAppAndUserInfo.ExecutePermission = strctAppAndUserInfo.LK_State.ProductionVsn

                                Else
                                    myAppAndUserInfo.ExecutePermission = strctAppAndUserInfo.LK_State.VersionMismatch
                                End If

                            End With

                        End If

                    Case Else
                        ' Any unrecognised key aborts the remaining lines.
                        Throw New ApplicationException("Programming error: Unexpected LK CASE value in """ & vLine & """ in the LK file")

                End Select

cntLoop:
            Next vLine


        Catch ex
            strErrMsg = ex.Message
            GoTo ErrorHandler
        End Try

        ' Normal completion leaves through here with the default return value False.
        Exit Function

ErrorHandler:
        ' strErrMsg is checked first because every caught exception sets it.
        If strErrMsg <> "" Then
            MsgBox("Error in procedure : LicenseKeyCheck" & vbCrLf & strErrMsg, MsgBoxStyle.Exclamation, "LicenseKeyCheck")

        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : LicenseKeyCheck" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "LicenseKeyCheck")

        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : LicenseKeyCheck" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "LicenseKeyCheck")

        Else
            MsgBox("Error in procedure : LicenseKeyCheck" & vbCrLf, MsgBoxStyle.Exclamation, "LicenseKeyCheck")
        End If

        ' True means an error was reported to the user.
        Return True

    End Function

    ''' <summary>
    ''' Fills the LK_Host fields of CustomerInformation from "NAME:value" pairs. Returns False on
    ''' success and True after an error message has been shown.
    ''' </summary>
    Public Function HostAttrProcessor(ByVal HostAttrs() As String) As Boolean
        'This function allows for more than one Host Attribute under the HostInfo "Option"

        'Parameters passed in:
        '   HostAttrs String
        '       Examples:
        '           "SN:63"
        '           "TYPE:AMP/SCNTR/SLDM/240V"
        '           "E-MODE:SCSI"
        '           "SSR:Super SSR"

        'Parameters returned -none-

        'Returns:  the function will return true if an error occurred or false if not

        Dim ex As Exception
        Dim intIdx As Integer
        Dim strErrMsg As String = ""
        Dim strAttrName As String
        Dim strAttrValue As String
        Dim uHostAttr As String

        Try

            ' Attributes may appear in any order; a repeated name overwrites the earlier value.
            For Each uHostAttr In HostAttrs

                strAttrName = "" : strAttrValue = ""

                intIdx = InStr(CStr(uHostAttr), ":")

                If intIdx = 0 Then Throw New ApplicationException("Programming error: Missing "":"" at the end of """ & CStr(uHostAttr) & """ in the LK file")

                ' Same split as in LicenseKeyCheck: the name keeps its colon and the value is
                ' everything after the first colon, so "TYPE:AMP/SCNTR" keeps its slashes.
                strAttrName = Trim(CStr(uHostAttr).Substring(0, intIdx))
                strAttrValue = Trim(CStr(uHostAttr).Substring(intIdx, Len(CStr(uHostAttr)) - intIdx))

                Select Case UCase(strAttrName)

                    Case "SN:"

                        ' A non-numeric serial number aborts the rest of the attributes.
                        If Integer.TryParse(strAttrValue, CustomerInformation.LK_HostSN) Then
                            'It worked - Do nothing
                        Else
                            Throw New ApplicationException(" LK System SN could not be converted to an integer for comparison. LK entry =" & strAttrValue)
                        End If

                    Case "TYPE:"
                        CustomerInformation.LK_HostMachineType = strAttrValue

                    Case "E-MODE:"
                        CustomerInformation.LK_HostEmode = strAttrValue

                    Case "SSR:"
                        CustomerInformation.LK_HostSSR = strAttrValue

                    Case Else
                        Throw New ApplicationException("Programming error: Unexpected Host Attr CASE value in """ & CStr(uHostAttr) & """ in the LK file")

                End Select

            Next uHostAttr

        Catch ex
            strErrMsg = ex.Message
            GoTo ErrorHandler
        End Try

        Exit Function

ErrorHandler:
        If strErrMsg <> "" Then
            MsgBox("Error in procedure : HostAttrProcessor" & vbCrLf & strErrMsg, MsgBoxStyle.Exclamation, "HostAttrProcessor")

        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : HostAttrProcessor" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "HostAttrProcessor")

        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : HostAttrProcessor" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "HostAttrProcessor")

        Else
            MsgBox("Error in procedure : HostAttrProcessor" & vbCrLf, MsgBoxStyle.Exclamation, "HostAttrProcessor")
        End If

        Return True
    End Function

    Public Function OptionProcessor(ByVal ProgramOptions() As String) As Boolean
        'This function allows for the initialization of one or more specififc data items depending on program option code found in the permissions fields
        'Program options include such things as:
        '   "Network capability," "Email capability""A Serial port data gathering capability, "An MS Access database logging capability",
        '   "Enable writeable IO with password" 

        'Parameters passed in:
        '   ProgramOptions () string
        '       Examples:
        '           "CAL" & "VIB" & "ABU" & "CDIR" & "RPs" & "RSC10"

        'Parameters returned -none-

        'Returns:  the function will return true if an error occurred or false if not

        Dim ex As Exception
        Dim strErrMsg As String = ""

        Try

            MsgBox("""OptionProcessor"" NYI", MsgBoxStyle.Information)

        Catch ex
            strErrMsg = ex.Message
            GoTo ErrorHandler
        End Try

        Exit Function

ErrorHandler:
        If strErrMsg <> "" Then
            MsgBox("Error in procedure : OptionProcessor" & vbCrLf & strErrMsg, MsgBoxStyle.Exclamation, "OptionProcessor")

        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : OptionProcessor" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "OptionProcessor")

        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : OptionProcessor" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "OptionProcessor")

        Else
            MsgBox("Error in procedure : OptionProcessor" & vbCrLf, MsgBoxStyle.Exclamation, "OptionProcessor")
        End If

        Return True
    End Function

#End Region

End Module
