Option Strict On
Option Explicit On

Module mdlOptionHandler
    ''' <summary>
    ''' Registers one threshold set under every disk unit number and family name in the list.
    ''' Returns False on success, and True after showing an error box.
    ''' </summary>
    Public Function AddToThresholdDict(ByVal ThresholdStruct As DiskThresholdstruct, ByVal DiskUnitAndFamilyList As List(Of String)) As Boolean
        Dim strErrText As String = ""
        Dim thisException As Exception

        Try
            For Each strDiskUnitOrFamily As String In DiskUnitAndFamilyList
                Dim DiskUnitNumber As Integer
                strDiskUnitOrFamily = strDiskUnitOrFamily.Trim
                If Integer.TryParse(strDiskUnitOrFamily, DiskUnitNumber) Then
                    ' A repeated unit or family is rejected, but entries already added from this
                    ' same list stay in the dictionaries.
                    If DiskUnitThresholdDict.ContainsKey(DiskUnitNumber) Then
                        strErrText = "You have already entered a Threshold for Disk Unit """ & DiskUnitNumber.ToString & """"
                        Throw New ApplicationException(strErrText)
                    End If
                    DiskUnitThresholdDict.Add(DiskUnitNumber, ThresholdStruct)
                    IndividualDiskThresholdsSet = True  ' note that A thzreshold has been specified for at least one DiskUnit/DiskFamily
                Else
                    ' This tests the whole list, not just this item. With "GLOBALTHRESHOLDS"
                    ' anywhere in it, the first entry that is not a unit number sets the global
                    ' threshold and the routine returns at once, so any entries after it are
                    ' skipped.
                    If DiskUnitAndFamilyList.Contains("GLOBALTHRESHOLDS") Then
                        DiskInfoGlobalThreshold = ThresholdStruct
                        DiskInfoGlobalThreshold.GlobalThresholdBool = True
                        GlobalDiskThresholdSet = True
                        Return False
                    End If
                    If DiskFamilyThresholdDict.ContainsKey(strDiskUnitOrFamily) Then
                        strErrText = "You have already entered a Threshold for Disk Family """ & strDiskUnitOrFamily & """"
                        Throw New ApplicationException(strErrText)
                    End If
                    DiskFamilyThresholdDict.Add(strDiskUnitOrFamily, ThresholdStruct)
                    IndividualDiskThresholdsSet = True  ' note that A thzreshold has been specified for at least one DiskUnit/DiskFamily
                End If
            Next strDiskUnitOrFamily
        Catch Except As Exception
            thisException = Except
            strErrText = thisException.Message
            GoTo errhand
        End Try
        Return False

errhand:
        If strErrText <> "" Then
            MsgBox("Error in procedure : AddToThresholdDict" & vbCrLf & strErrText, MsgBoxStyle.Exclamation, "AddToThresholdDict")

        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : AddToThresholdDict" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "AddToThresholdDict")

            Else
                If thisException.Message <> "" Then
                    MsgBox("Error in procedure : AddToThresholdDict" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & thisException.Message, MsgBoxStyle.Exclamation, "AddToThresholdDict")

                Else
                    MsgBox("Error in procedure : AddToThresholdDict" & vbCrLf, MsgBoxStyle.Exclamation, "AddToThresholdDict")
                End If
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Checks that every attribute used in a family, unit or global threshold is also a column in
    ''' the disk matrix, and gathers all misses into one message. Returns False when none are
    ''' missing.
    ''' </summary>
    Public Function DiskAttributeThresholdChecker() As Boolean
        Dim strErrText As String = ""
        Dim TooBoolean As Boolean = False
        Dim PrintedColTitleHeader As Boolean = False
        Dim thisException As Exception
        Try
            ' Build the Columns for the Disk ListView - in the reverse order - so the 1st one built ends up on the left - 
            ' that makes thhe headers line up with the data - which is set back in the BuildColumns proc
            Dim Success As Boolean = BuildListViewColHeaders(HostDataDiskAttrFormats, HostDataDiskAttrFomatsCount, frmDiskUnit.lvDiskUnits) ' This sets the Headers and some other stuff in the DiskAttrib ListView
            ' As elsewhere in this module, a True result is treated as failure.
            If Success Then
                Throw New ApplicationException(" ""BuildListViewColHeaders""  returned an error.")
            End If

            PrintedColTitleHeader = False
            TooBoolean = False
            ' This preamble is shown only if a missing attribute is found, through the exception
            ' at the end of the Try.
            strErrText = "	Attributes that you use as thresholds also must be listed in your " & vbCrLf &
                "DISKATTRIBUTE parameter. That assures that they appear in the matrix on the Disk Tab " & vbCrLf &
                "and can be hilighted if necessary." & vbCrLf & vbCrLf &
                "	The following attributes you used as thresholds should be added to your " & vbCrLf &
                "DISKATTRIBUTE parameter" & " :" & vbCrLf & vbCrLf
            ' Check The DiskFamilyThresholds by FamilyDict entry by FamilyDict entry
            Dim DiskFamilyIndex As Integer
            For Each DiskFamDictEntry As KeyValuePair(Of String, DiskThresholdstruct) In DiskFamilyThresholdDict
                ' The threshold arrays have spare slots past the count, so only the first
                ' ThresholdHostDataIndicesArrayCount entries are checked. The count test runs
                ' after the check, so the first slot is always examined. Sets built by
                ' OptionProcessDiskThresholds always hold at least one entry.
                DiskFamilyIndex = 0
                With DiskFamDictEntry.Value
                    For Each ThresholdAttributeIndex As Integer In .ThresholdHostDataIndicesArray
                        ' DiskAttrsHostDataIndices holds -1 for each DISKATTRIBUTE entry added by
                        ' OptionHandler. Stored threshold indices are never negative, so a -1
                        ' never counts as a match.
                        If DiskAttrsHostDataIndices.Contains(ThresholdAttributeIndex) Then ' Okay - the DiskAttribute used as a threshold is also in the Attribute indices to print.
                        Else ' This Disk Threshold Family Attribute was not in the DiskAttrib parameter line
                            If Not TooBoolean Then
                                TooBoolean = True
                                strErrText &= "Threshold Family" & vbTab & vbTab & " DiskAttribute " & vbCrLf
                            End If
                            strErrText &= vbTab & DiskFamDictEntry.Key & vbTab & vbTab & HostDataDiskAttrFormats(ThresholdAttributeIndex).Name & vbCrLf
                            PrintedColTitleHeader = True
                        End If

                        DiskFamilyIndex += 1
                        If DiskFamilyIndex >= .ThresholdHostDataIndicesArrayCount Then
                            Exit For ' break if all used up
                        End If
                    Next ThresholdAttributeIndex
                End With
            Next


            ' The heading flag is reset for each section, so the family, unit and global lists
            ' each get one heading. PrintedColTitleHeader records a miss in any of them.
            TooBoolean = False
            ' Check The DiskUnitThresholds by UnitDict entry by UnitDict entry
            Dim DiskUnitIndex As Integer
            For Each DiskUnitEntry As KeyValuePair(Of Integer, DiskThresholdstruct) In DiskUnitThresholdDict
                DiskUnitIndex = 0
                With DiskUnitEntry.Value
                    For Each ThresholdHostDataIndexInterLoop As Integer In .ThresholdHostDataIndicesArray
                        If DiskAttrsHostDataIndices.Contains(ThresholdHostDataIndexInterLoop) Then ' Okay - the DiskAttribute used as a threshold is also in the Attribute indices to print.
                        Else ' This Disk Threshold Unit Attribute was not in the DiskAttrib parameter line
                            If Not TooBoolean Then
                                TooBoolean = True
                                strErrText &= vbCrLf & "Threshold Unit" & vbTab & vbTab & " DiskAttribute " & vbCrLf
                            End If
                            strErrText &= vbTab & DiskUnitEntry.Key & vbTab & vbTab & HostDataDiskAttrFormats(ThresholdHostDataIndexInterLoop).Name & vbCrLf
                            PrintedColTitleHeader = True
                        End If

                        DiskUnitIndex += 1
                        If DiskUnitIndex >= .ThresholdHostDataIndicesArrayCount Then
                            Exit For ' break if all used up
                        End If
                    Next ThresholdHostDataIndexInterLoop
                End With
            Next

            DiskUnitIndex = 0
            TooBoolean = False
            ' Check The DiskUnitThresholds by Global entry 
            For Each ThresholdHostDataIndexInterLoop As Integer In DiskInfoGlobalThreshold.ThresholdHostDataIndicesArray
                If DiskAttrsHostDataIndices.Contains(ThresholdHostDataIndexInterLoop) Then ' Okay - the DiskAttribute used as a threshold is also in the Attribute indices to print.
                Else ' This Global Threshold Attribute was not in the DiskAttrib parameter line
                    If Not TooBoolean Then
                        TooBoolean = True
                        strErrText &= vbCrLf & " Global Thresholds" & vbTab & vbTab & "DiskAttribute " & vbCrLf
                    End If
                    strErrText &= vbTab & vbTab & vbTab & HostDataDiskAttrFormats(ThresholdHostDataIndexInterLoop).Name & vbCrLf
                    PrintedColTitleHeader = True
                End If

                DiskUnitIndex += 1
                If DiskUnitIndex >= DiskInfoGlobalThreshold.ThresholdHostDataIndicesArrayCount Then
                    Exit For ' break if all used up
                End If
            Next ThresholdHostDataIndexInterLoop

            ' Did we find any missing DiskAttributes - used as Thresholds, but not listed for display in the matrix ?
            If PrintedColTitleHeader Then
                ' The whole report is thrown as one message, so errhand shows it in a single box
                ' and the function returns True.
                Throw New ApplicationException(strErrText)
            End If
        Catch Except As Exception
            thisException = Except
            strErrText = thisException.Message
            GoTo errhand
        End Try
        Return False

errhand:
        If strErrText <> "" Then
            MsgBox("Error in procedure : DiskAttributeThresholdChecker" & vbCrLf & strErrText, MsgBoxStyle.Exclamation, "DiskAttributeThresholdChecker")
            Return True

        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : DiskAttributeThresholdChecker" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "DiskAttributeThresholdChecker")
                Return True

            Else
                If thisException.Message <> "" Then
                    MsgBox("Error in procedure : DiskAttributeThresholdChecker" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & thisException.Message, MsgBoxStyle.Exclamation, "DiskAttributeThresholdChecker")
                    Return True

                Else
                    MsgBox("Error in procedure : DiskAttributeThresholdChecker" & vbCrLf, MsgBoxStyle.Exclamation, "DiskAttributeThresholdChecker")
                    Return True
                End If
            End If
        End If
    End Function

    ''' <summary>
    ''' Splits each comma-separated item into a disk name and an optional bracketed threshold set,
    ''' and adds unit numbers and family names to the monitor lists. Returns False on success, and
    ''' True after an error box.
    ''' </summary>
    Public Function OptionDisksToMonitorHandler(ByVal OptionData() As String) As Boolean
        ' The next 2 lines save Family Names in 1 structure, and DiskUnits (same as Dart# in another structure
        ' We want Dart numbers for reporting, and Family Names for finiding It by Dart# - this should drop into the list
        ' based on the family, whereever the unit is in N-Host - and it should work after a hot Move, too.

        Dim strErrText As String = ""
        ' Created up front so that thisException is never Nothing when errhand reads its Message,
        ' including after the GoTo from inside the loop.
        Dim thisException As New Exception
        Try
            Dim DiskParamsList As New List(Of String)
            ' We should get verything that might be part of a Disk-line option(delimited by ",") 
            ' We should search each one for "["
            ' If Indexof returns > 0 the rest of the string contains Threshold info
            ' If the threshold info starts with a [, but doesn't terminate with a ], flag an error
            Dim ThresholdInfo As String = ""
            Dim ThresholdHasBeenSet As Boolean = False
            For DiskParamsIndex As Integer = 0 To OptionData.Length - 1
                Dim thresholdstart As Integer = OptionData(DiskParamsIndex).IndexOf("[")
                ' An item that starts with "[" has no disk name in front of it. It is not split
                ' here and is taken whole as a family name.
                If thresholdstart > 0 Then
                    ThresholdInfo = OptionData(DiskParamsIndex).Substring(thresholdstart).Trim
                    ' This writes back into the caller's array elements, so afterwards they hold
                    ' only the disk names. For example, "PACKS [ATTR:10:90]" leaves "PACKS" here
                    ' and puts "[ATTR:10:90]" in ThresholdInfo.
                    OptionData(DiskParamsIndex) = OptionData(DiskParamsIndex).Remove(thresholdstart).Trim
                    If Not ThresholdInfo.EndsWith("]") Then
                        strErrText = " A Disk Attribute Threshold specification must be delimited by [ and ]. You entered this in the .INI file" & vbCrLf & vbTab & ThresholdInfo
                        GoTo errhand
                    End If
                    ' Get rid of the ending "]", the "[" and any leading or trailing spaces
                    ThresholdInfo = ThresholdInfo.Remove(ThresholdInfo.Length - 1)
                    ' Drops the leading "[", so the example above becomes "ATTR:10:90".
                    ThresholdInfo = ThresholdInfo.Substring(1, ThresholdInfo.Length - 1).Trim
                    ThresholdHasBeenSet = True
                End If

                ' Diskstomonitor can be a list of one or more (sure would be nice !!!) DiskUnits, or DiskFamilies 
                ' In Diskstomontor, "DiskUnit or DiskFamily may be followed by 1 or more ThresholdInfo sets of the form:
                ' DiskAttribute:LowerThreshold:UpperThreshold
                ' In the given DiskStrings array, ThresholdInfo (if present, should be preceded by "[" and postceded by "]"

                Dim DiskUnitNumber As Integer
                If Integer.TryParse(OptionData(DiskParamsIndex), DiskUnitNumber) Then  ' Is the Disk (Unit or Family name in the option string) a DiskUnit ?
                    If Not DiskUnitsToMonitor_INI.Contains(DiskUnitNumber) Then
                        DiskUnitsToMonitor_INI.Add(DiskUnitNumber)
                    End If
                Else ' Disk Family Name - make sure its in the list
                    ' Family names are upper-cased before the duplicate test, so "packs" and
                    ' "PACKS" count as one family.
                    If Not DiskFamiliesToMonitor_INI.Contains(OptionData(DiskParamsIndex).ToUpper) Then
                        DiskFamiliesToMonitor_INI.Add(OptionData(DiskParamsIndex).ToUpper)
                    End If
                End If
                ' This is upper-cased too, so family keys that reach DiskFamilyThresholdDict
                ' through this routine are always upper case.
                DiskParamsList.Add(OptionData(DiskParamsIndex).ToUpper) ' Add Disk Family Name to our List of Disk parameters

                ' Disks pile up in DiskParamsList until an item that carries thresholds, and those
                ' thresholds then apply to every disk gathered since the last such item. For "5,
                ' 7, PACKS [ATTR:10:90], 9", units 5 and 7 and family PACKS share ATTR with limits
                ' 10 and 90. Unit 9 is monitored but gets no thresholds of its own.
                If ThresholdHasBeenSet Then ' We're done with the last set of Disks and Thresholds, except the last one - so do it.
                    If OptionProcessDiskThresholds(ThresholdInfo, DiskParamsList) Then
                        strErrText = """OptionProcessDiskThresholds"" returned an error"
                        Throw New ApplicationException(" ""OptionDisksToMonitorHandler"" error." & strErrText)
                    End If
                    DiskParamsList.Clear()
                    ThresholdHasBeenSet = False ' So they are clear for the next pass.
                End If
            Next DiskParamsIndex
        Catch Except As Exception
            thisException = Except
            strErrText = thisException.Message
            GoTo errhand
        End Try
        Return False

errhand:
        If strErrText <> "" Then
            MsgBox("Error in procedure : OptionDisksToMonitorHandler" & vbCrLf & strErrText, MsgBoxStyle.Exclamation, "OptionDisksToMonitorHandler")
            Return True

        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : OptionDisksToMonitorHandler" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "OptionDisksToMonitorHandler")
                Return True

            Else
                If thisException.Message <> "" Then
                    MsgBox("Error in procedure : OptionDisksToMonitorHandler" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & thisException.Message, MsgBoxStyle.Exclamation, "OptionDisksToMonitorHandler")
                    Return True

                Else
                    MsgBox("Error in procedure : OptionDisksToMonitorHandler" & vbCrLf, MsgBoxStyle.Exclamation, "OptionDisksToMonitorHandler")
                    Return True
                End If
            End If
        End If
    End Function

    '_____________________________
    ' ROUTINE :    OptionHandlerUpdateINIFile
    ' PARAMETERS :   Options name and value
    ' RETURNS :      false if all is well
    ' LAST MODIFY :  4 Apr 2003

    Public Function OptionHandlerUpdateINIFile(ByVal Opt As String, ByVal OptVal As String) As Boolean
        On Error GoTo errhand
        MsgBox("OptionHandlerUpdateINIFile NYI", MsgBoxStyle.Information, "Not Yet Implemented")
        Exit Function

errhand:

        Dim strErrText As String

        If strErrText <> "" Then
            MsgBox("Error in procedure : OptionHandlerUpdateINIFile" & vbCrLf & strErrText & vbCrLf & vbCrLf & "Parameter File = " & myAppAndUserInfo.ParamFileName, MsgBoxStyle.Exclamation, "OptionHandlerUpdateINIFile")

        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : OptionHandlerUpdateINIFile" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "OptionHandlerUpdateINIFile")

            Else
                MsgBox("Error in procedure : OptionHandlerUpdateINIFile" & vbCrLf, MsgBoxStyle.Exclamation, "OptionHandlerUpdateINIFile")
            End If
        End If
    End Function

    '_______________________________
    ' ROUTINE :     OptionHandler
    ' 1. Parse parameter file entry
    ' 2. Display (to screen or report) or log depending upon End-user tolerances and preferences
    ' RETURNS :      Returns Parameters parsed and tolerance variables set
    ' LAST MODIFY :  Jul 2005

    'The INI File is parsed elsewhere in frmConfigDlg and put into Structures. This module handles those results

    'Encapsulation vs Efficiency: We decided not to create two procedures for each parameter:
    '1)OptionHandlerUpdateINIFile: parses the parameter file line being read and puts it in a structure
    '2)OptionHandler: does the reverse: takes the structure set up by frmConfigDlg when the user 
    '   presses an "OK" button; and puts them back into an INI file. This is bad for two reasons:
    '   a) It violates encapsulation, because both the file and the structure must
    '   coordinate what the various options mean 
    '   b) It is less efficient to display the array of structures coming in from frmConfigDlg to the
    '   INI file and then parse the INI file after OK was pressed. (i.,e. packing and unpacking the INI files
    '       structure multiple times. if the user fiddles with options in the Configuration dialog before 
    '   closing the dialog.)
    ' But This function handles displaying data from the structures NOT changing the structures themselves

    Public Function OptionHandler(ByVal OptData() As String, ByVal inBuff As String) As Boolean
        ' Applies one record from the parameter file, with OptData(0) as the keyword and inBuff as
        ' the whole record. Returns False when the record is applied, and True after an error box.
        On Error GoTo errhand
        '===============================
        ' NOTE:  New parameters must be added to:
        '    mnif Option Parameter List
        '    mnif SetOffLine()
        '    mnif Display Current Parameters - frmInitPrompts
        '    DefaultParameterFile
        '    CopyOfDefaultParameterFile
        '===============================

        Dim strErrText As String = ""
        ' The keyword is lower-cased here, so every Case below matches regardless of how the file
        ' writes it. An empty OptData fails on this line and is reported through Err.Description.
        Dim OptKeyword As String = OptData(0).ToLower

        Dim I As Integer, DA As Integer

        ' This runs before the Select, so every keyword needs at least one value token, including
        ' the "%" comment marker.
        If OptData.Length <= 1 Then
            ' If we got here, check the options below that require a value after the keyword.
            strErrText = "You did not specify a value after this Option in the .INI file. Option Record : " & vbCrLf & vbCrLf & inBuff
            GoTo errhand
        End If
        Select Case OptKeyword


            Case "%"
                ' Ignore Comment lines in the .INI file.
                Return False

                '//////////////////////////
            Case "customername"    ' Collect all the following options, until we hit a blank option value (or end of the string array)
                ' Tokens are joined with single spaces up to the first empty token, and any tokens
                ' after it are ignored.
                CustomerInformation.CustomerName = OptData(1)
                For DA = 2 To OptData.Length - 1
                    If OptData(DA) = "" Then
                        Exit For ' Break, if we hit a blank Option value.
                    End If
                    CustomerInformation.CustomerName &= " " & OptData(DA)
                Next DA


                '//////////////////////////
            Case "dashboardtitle"
                CustomerInformation.ProductTitle = OptData(1)

            Case "utilizationupdateinterval", "hostdatarequestinterval"
                ' CInt rounds a fractional value and raises an error for text. On Error sends that
                ' error to errhand.
                myAppAndUserInfo.HostDataRequestInterval = CInt(OptData(1))

            Case "graphupdateinterval", "userinterfaceupdateinterval"
                myAppAndUserInfo.UserInterfaceUpdateInterval = CInt(OptData(1))

            Case "diskinfoupdateinterval", "diskinforequestinterval"
                myAppAndUserInfo.DiskInfoRequestInterval = CInt(OptData(1))

                '//////////////////////////
            Case "fontname"
                myAppAndUserInfo.FontName = ""
                For I = 1 To OptData.Length - 1
                    myAppAndUserInfo.FontName &= OptData(I) & " "
                Next I
                ' Every token was added with a space after it, so the name keeps one trailing
                ' space. StrConv with vbProperCase then capitalises each word, so "courier new"
                ' becomes "Courier New ".
                myAppAndUserInfo.FontName = StrConv(myAppAndUserInfo.FontName, vbProperCase)
            Case "fontsize"
                myAppAndUserInfo.FontSize = CInt(OptData(1))
            Case "fontbold"
                ' Unlike the other TRUE/FALSE options, any value other than TRUE, in any case,
                ' means False and raises no error.
                myAppAndUserInfo.FontBold = OptData(1).ToUpper = "TRUE"

            Case "uiwidth"
                myAppAndUserInfo.FormWidth = CInt(OptData(1))
            Case "uiheight"
                myAppAndUserInfo.FormHeight = CInt(OptData(1))


            Case "disk", "disks", "diskstomonitor"
                Dim DiskUnitStrings() As String, DiskStringDelimiter() As Char = {","c}  'strings separated by comma separators (to support weird DiskNames, by slash etc. don't work
                inBuff = DropString(inBuff, OptData(0))
                ' Bracketed thresholds can use only ";" and ":" as separators, because the whole
                ' disk list is split on commas before the brackets are looked at.
                DiskUnitStrings = EnhancedSplit(inBuff, DiskStringDelimiter)

                If DiskUnitStrings.Length >= 1 Then
                    If OptionDisksToMonitorHandler(DiskUnitStrings) Then
                        strErrText = """OptionProcessDiskThresholds"" returned an error"
                        GoTo errhand
                    End If

                Else
                    strErrText = "A Family name is expected after the option ""DISK"" in the .INI file." & vbCrLf & "Instead nothing was found."
                    GoTo errhand
                End If

            ' Abbreviated keywords are accepted here. OptKeyword is compared with the prefix of
            ' "collectdiskinfo" of its own length, at least 5 and at most 15 characters, so
            ' "colle" through "collectdiskinfo" all match. "coll" is compared with "colle" and
            ' fails. A keyword longer than 15 characters must equal the full word. Math.Min also
            ' keeps Substring in range.
            Case "collectdiskinfo".Substring(0, Math.Max(5, Math.Min(15, OptKeyword.Length)))
                If UCase(OptData(1)) = "TRUE" Then
                    myAppAndUserInfo.UpdateDiskStatistics = True
                Else
                    If UCase(OptData(1)) = "FALSE" Then
                        myAppAndUserInfo.UpdateDiskStatistics = False
                    Else
                        strErrText = "TRUE or FALSE expected for option ""CollectDiskInfo"" in the .INI file." & vbCrLf & "Instead found :" & OptData(1)
                        GoTo errhand
                    End If
                End If

            ' "diska" is the shortest accepted form of "diskattribute", while "diskcolumns" is
            ' taken only in full. Case "disk" above is an exact match, so it never takes these.
            Case "diskattribute", "diskattribute".Substring(0, Math.Max(5, Math.Min(13, OptKeyword.Length))), "diskcolumns"
                ' If we get this, we have already gotten the firts 4 chars. "DISK" of the keyword. - we now need to find out if "COLUMNS" or "ATTRIBUTE" follows
                Dim strAttributeKeyword As String = "diskattribute".Substring(0, OptKeyword.Length)
                Dim strDiskAttribs As String
                If inBuff.StartsWith("diskcolumns", StringComparison.OrdinalIgnoreCase) Then
                    strDiskAttribs = DropString(inBuff, "diskcolumns")
                Else
                    If inBuff.StartsWith(strAttributeKeyword, StringComparison.OrdinalIgnoreCase) Then
                        strDiskAttribs = DropString(inBuff, strAttributeKeyword)
                    Else
                        strErrText = "Internal error. ""diskattribute"" or ""diskcolumns"" expected at the start of a DISKATTRIBUTE option, but not found in : " & vbCrLf & vbTab & inBuff
                        GoTo errhand
                    End If
                End If
                Dim DiskAttribs() As String, DiskStringDelimiter() As Char = {","c}  'strings separated by comma separators (to support weird DiskNames, by slash etc. don't work
                DiskAttribs = EnhancedSplit(strDiskAttribs, DiskStringDelimiter)


                For J As Integer = 0 To DiskAttribs.Length - 1
                    ' An empty item between two commas is an error, not something to skip.
                    If DiskAttribs(J).Length = 0 Then
                        strErrText = "Missing Disk Attribute. You entered two consecutive commas."
                        GoTo errhand
                    End If
                    ' Save the case-sensitive strings as read here. only before printing at the start of a run  or displaying it on a List box do we UCase it.
                    ' We may add to this list, when defining a disk threshold and Disk Attribute that is not included in the DiskAttrib list.

                    DiskAttrsFromIniFile.Add(DiskAttribs(J))
                    ' The -1 keeps this list the same length and order as DiskAttrsFromIniFile.
                    ' Real host data indices are never negative.
                    DiskAttrsHostDataIndices.Add(-1)
                Next J

            ' Accepts "diskt" up to "diskthreshold". These thresholds belong to no single disk.
            ' The "GLOBALTHRESHOLDS" marker sends them to the global threshold, and a later record
            ' of this kind replaces an earlier one.
            Case "diskthreshold".Substring(0, Math.Max(5, Math.Min(13, OptKeyword.Length))) ' This Routine processes the INI file record and takes care of Errors etc

                Dim ThresholdInfo As String = DropString(inBuff, OptData(0)).Trim
                If ThresholdInfo.EndsWith("]") Then ThresholdInfo = ThresholdInfo.Remove(ThresholdInfo.Length - 1)
                If ThresholdInfo.StartsWith("[") Then ThresholdInfo = ThresholdInfo.Substring(1, ThresholdInfo.Length - 1).Trim
                Dim DiskUnitAndFamilyList As New List(Of String)
                ' Normally This will process the Thresholds specified in a DiskUnits or DiskFamilies option, for a *SINGLE DiskUnit or DiskFamily pecified row in the INI file
                ' becaus of the possibility of a hot move, we can not implement a limit to the number of pre-specified thresholds for the structure. 
                ' Such a limitation can be implemented in the future via a numeric INI file parameter, if a perfomrmance problem arises.
                DiskUnitAndFamilyList.Add("GLOBALTHRESHOLDS")
                If OptionProcessDiskThresholds(ThresholdInfo, DiskUnitAndFamilyList) Then
                    strErrText = """OptionProcessDiskThresholds"" returned an error"
                    Throw New ApplicationException(" ""OptionDisksToMonitorHandler"" error." & strErrText)
                End If

            Case "mixinfoupdateinterval", "mixinforequestinterval"
                myAppAndUserInfo.MixInfoRequestInterval = CInt(OptData(1))

            Case "mixsamplercount", "mixinforequestcount"
                myAppAndUserInfo.MixToolTipRequestCount = CInt(OptData(1))
            ' The shortest accepted form is "mixinfon".
            Case "mixinfonumentriestoget".Substring(0, Math.Max(8, Math.Min(22, OptKeyword.Length)))
                myAppAndUserInfo.MixInfoNumEntriesToGet = CInt(OptData(1))
            Case "collectmixinfo"
                If UCase(OptData(1)) = "TRUE" Then
                    myAppAndUserInfo.CollectMixInfo = True
                Else
                    If UCase(OptData(1)) = "FALSE" Then
                        myAppAndUserInfo.CollectMixInfo = False
                    Else
                        strErrText = "TRUE or FALSE expected for option ""CollectMixInfo"" in the .INI file." & vbCrLf & "Instead found :" & OptData(1)
                        GoTo errhand
                    End If
                End If


            ' Accepts "maxioi" up to the full word. Each minimum below keeps sibling keywords
            ' apart, as with "maxdci" and "maxdck". A shorter form such as "maxdc" matches nothing
            ' and is reported as unrecognized.
            Case "maxiointgauge", "maxiointgauge".Substring(0, Math.Max(6, Math.Min(13, OptKeyword.Length)))
                IOInterruptsPerSecMax = CInt(OptData(1))

            Case "maxdciosgauge", "maxdciosgauge".Substring(0, Math.Max(6, Math.Min(13, OptKeyword.Length)))
                DataCommIOperSecMax = CInt(OptData(1))

            Case "maxdckbsgauge", "maxdckbsgauge".Substring(0, Math.Max(6, Math.Min(13, OptKeyword.Length)))
                DataCommKBperSecMax = CInt(OptData(1))

            ' The shortest accepted forms are "maxmcpi" and "maxmcpk".
            Case "maxmcpiosgauge", "maxmcpiosgauge".Substring(0, Math.Max(7, Math.Min(14, OptKeyword.Length)))
                MCPIOperSecMax = CInt(OptData(1))

            Case "maxmcpkbsgauge", "maxmcpkbsgauge".Substring(0, Math.Max(7, Math.Min(14, OptKeyword.Length)))
                MCPKBperSecMax = CInt(OptData(1))

            ' The shortest accepted forms are "maxuseri" and "maxuserk".
            Case "maxuseriosgauge", "maxuseriosgauge".Substring(0, Math.Max(8, Math.Min(15, OptKeyword.Length)))
                UserIOperSecMax = CInt(OptData(1))

            Case "maxuserkbsgauge", "maxuserkbsgauge".Substring(0, Math.Max(8, Math.Min(15, OptKeyword.Length)))
                UserKBperSecMax = CInt(OptData(1))

            ' The shortest accepted form is "gaugedam".
            Case "gaugedampingfactor".Substring(0, Math.Max(8, Math.Min(18, OptKeyword.Length)))
                myAppAndUserInfo.GaugeDampingFactor = CInt(OptData(1))

            ' The shortest accepted form is "snapp", which stays distinct from "snapi" below.
            Case "snapprocgaugeindex".Substring(0, Math.Max(5, Math.Min(18, OptKeyword.Length)))
                myAppAndUserInfo.snapProcGaugeIndex = CInt(OptData(1))

            Case "snapiogaugeindex".Substring(0, Math.Max(5, Math.Min(16, OptKeyword.Length)))
                myAppAndUserInfo.snapIOGaugeIndex = CInt(OptData(1))

            ' The shortest accepted form is "iog".
            Case "iogaugeindex".Substring(0, Math.Max(3, Math.Min(12, OptKeyword.Length)))
                myAppAndUserInfo.IOGaugeIndex = CInt(OptData(1))

            ' The shortest accepted form is "procg".
            Case "procgaugeindex".Substring(0, Math.Max(5, Math.Min(14, OptKeyword.Length)))
                myAppAndUserInfo.ProcGaugeIndex = CInt(OptData(1))


            Case "collectmixcpurate", "collectmixutilization"
                If UCase(OptData(1)) = "TRUE" Then
                    myAppAndUserInfo.CollectMixCPUrate = True
                Else
                    If UCase(OptData(1)) = "FALSE" Then
                        myAppAndUserInfo.CollectMixCPUrate = False
                    Else
                        strErrText = "TRUE or FALSE expected for option ""CollectMixCPUrate""/""CollectMixUtilization"" in the .INI file." & vbCrLf & "Instead found :" & OptData(1)
                        GoTo errhand
                    End If
                End If

            Case "includesuppressedentries"
                If UCase(OptData(1)) = "TRUE" Then
                    myAppAndUserInfo.IncludeSuppressedEntries = True
                Else
                    If UCase(OptData(1)) = "FALSE" Then
                        myAppAndUserInfo.IncludeSuppressedEntries = False
                    Else
                        strErrText = "TRUE or FALSE expected for option ""IncludeSuppressedEntries"" in the .INI file." & vbCrLf & "Instead found :" & OptData(1)
                        GoTo errhand
                    End If
                End If

            Case "logmixinfo"
                If UCase(OptData(1)) = "TRUE" Then
                    myAppAndUserInfo.MixInfoLogToFile = True
                Else
                    If UCase(OptData(1)) = "FALSE" Then
                        myAppAndUserInfo.MixInfoLogToFile = False
                    Else
                        strErrText = "TRUE or FALSE expected for option ""LogMixInfo"" in the .INI file." & vbCrLf & "Instead found :" & OptData(1)
                        GoTo errhand
                    End If
                End If

            Case "hostipaddr"
                CustomerInformation.HostIPAddr = OptData(1)

            Case "hostname"
                CustomerInformation.HostName = OptData(1)

            Case "hostport"
                CustomerInformation.HostPort = CInt(OptData(1))

            Case "pythonlibdir"
                myAppAndUserInfo.PythonLibDirName = OptData(1)

            Case "showsimplifiedinitscreen"
                If UCase(OptData(1)) = "TRUE" Then
                    ShowSimplifiedInitScreen = True
                Else
                    If UCase(OptData(1)) = "FALSE" Then
                        ShowSimplifiedInitScreen = False
                    Else
                        strErrText = "TRUE or FALSE expected for option ""ShowSimplifiedInitScreen"" in the .INI file." & vbCrLf & "Instead found :" & OptData(1)
                        GoTo errhand
                    End If
                End If

            Case "totalprocessorutilthreshold"
                UtilizationThresholds.TotalUtil = CInt(OptData(1))

            Case Else
                ' If we get here, we got an unrecognized Option
                strErrText = "Unrecognized Option specified in the .INI file." & vbCrLf & "Unrecognized option :" & OptData(0) & vbCrLf & "Option Record : " & inBuff
                GoTo errhand
        End Select
        Return False

errhand:

        If strErrText <> "" Then
            MsgBox("Error in procedure : OptionHandler" & vbCrLf & strErrText, MsgBoxStyle.Exclamation, "OptionHandler")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : OptionHandler" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "OptionHandler")
            Else
                MsgBox("Error in procedure : OptionHandler" & vbCrLf, MsgBoxStyle.Exclamation, "OptionHandler")
            End If
        End If
        Return True
    End Function
    ''' <summary>
    ''' Parses "attr:lower[:upper]" specs separated by ";", such as "ATTR:10:90;ATTR2:5", into one
    ''' threshold set and registers it for every disk in DisksForThisThresholdList. Returns False on
    ''' success, and True after an error box.
    ''' </summary>
    Public Function OptionProcessDiskThresholds(ByVal strDiskAttrThreshold As String, ByVal DisksForThisThresholdList As List(Of String)) As Boolean

        Dim ThresholdDelimiter() As Char, DiskStringDelimiter() As Char, AttributeDelimiter() As Char
        Dim ThresholdUpperlimit As Integer

        Dim strErrText As String = ""
        ' Created up front so that thisException is never Nothing when errhand reads its Message.
        Dim thisException As New Exception
        Try
            DiskStringDelimiter = New Char() {","c}  'strings separated by comma separators (to support weird DiskNames, by slash etc. don't work - delimiters need to be  single characters
            ThresholdDelimiter = New Char() {";"c}
            AttributeDelimiter = New Char() {":"c}
            Dim DiskAttributeThreshold As New DiskThresholdstruct(10)

            ' OptData(0) is Disk Attibute. If OptData() length between 1 and 3:
            ' If only 1, then we can have extra blanks etc,  and nothing but blanks must follow.
            ' If 2, then -1 (to exclude Global offset) times (2 or 3) = TotalOptionOffsetCount
            '  We will ignore junk, if any on the other side of a "=" sign to the right of the option keyword.
            ' 1. We check for wrong number of arguments
            ' 2. check for extraneous crud on the other side of the equals sign to the right of the option keyworde
            ' 3. since multiple options of the same type can be in the .ini file, we will check for multiple entries of the same 
            ' 4. called "AddToAttributeThresholdDict(strAttribute, strLowerThreshold, strUpperThreshold)
            Dim DiskAttributeThresholds() As String = EnhancedSplit(strDiskAttrThreshold, ThresholdDelimiter)
            If DiskAttributeThresholds.Length < 1 Then
                strErrText = "A Disk Threshold value is expected after the ""["" in the .INI file." & vbCrLf & "Instead nothing was found."
                GoTo errhand

            End If

            Dim AttributeIndex As Integer = 0
            For Each strDiskAttribute As String In DiskAttributeThresholds
                Dim DiskAttributeArray() As String
                DiskAttributeArray = EnhancedSplit(strDiskAttribute, AttributeDelimiter)
                If DiskAttributeArray.Length <= 0 Then
                    strErrText = " Missing Disk Attribute Threshold specification between "","""
                    Throw New ApplicationException(strErrText)
                End If
                If DiskAttributeArray.Length = 1 Then
                    strErrText = " Missing threshold value after attribute :" & DiskAttributeArray(0)
                    Throw New ApplicationException(strErrText)
                End If
                Dim AttributeString As String = DiskAttributeArray(0)
                ' A negative index means the name is not a known disk attribute. Only indices of 0
                ' or more are ever stored.
                Dim DiskAttributeHostDataIndex As Integer = GetHostDataIndex(AttributeString)
                If DiskAttributeHostDataIndex < 0 Then
                    strErrText = " ""GetHostDataIndex"" returned an error. The Threshold attribute you entered, """ & AttributeString & """ is not a valid Disk attribute."
                    Throw New ApplicationException(strErrText)
                End If
                Dim DiskAttributeName As String = HostDataDiskAttrFormats(DiskAttributeHostDataIndex).Name
                Dim ThresholdLowerLimit As Integer
                If Not Integer.TryParse(DiskAttributeArray(1), ThresholdLowerLimit) Then
                    strErrText = " Could not convert the Threshold value for attribute " & """" & AttributeString & "(" & DiskAttributeName & ")" & """ to an integer: The parameter was """ & DiskAttributeArray(1) & """. An integer was expected."
                    Throw New ApplicationException(strErrText)
                End If
                ' An explicit upper limit of 0 therefore reads the same as no upper limit.
                If DiskAttributeArray.Length < 3 Then  ' no upper threshold specified. Zeor will indidicate this
                    ThresholdUpperlimit = 0
                ElseIf DiskAttributeArray.Length = 3 Then ' Upper threshold specified - make sure it is an integer as expected
                    If Not Integer.TryParse(DiskAttributeArray(2), ThresholdUpperlimit) Then
                        strErrText = " Could not convert ThresholdUpperLimit for attribute """ & AttributeString & "(" & DiskAttributeName & ") : " & ThresholdLowerLimit & " :"" to an integer." _
                        & "The parameter was """ & DiskAttributeArray(2) & """. An integer was expected."
                        Throw New ApplicationException(strErrText)
                    End If
                Else ' Number of threshold values after attrib and lower and upper threasholds was not 0 or 2 - a number different from 2 was specified flag it as an error
                    ' Reached when a spec has more than three ":" fields.
                    strErrText = " Extraneous Threshold info after attribute """ & AttributeString & "(" & DiskAttributeName & ") :" & ThresholdLowerLimit.ToString & ":" & ThresholdUpperlimit.ToString & """ " & vbCrLf _
                    & "The extra information was """ & DiskAttributeArray(3) & """."
                    Throw New ApplicationException(strErrText)
                End If
                ' We have an Attribute name and threshold values that we need to save. See if we have room in the structur
                ' to save this attribute name and the thresholds we want, associated with it
                If DiskAttributeThreshold.ThresholdHostDataIndicesArrayCount = DiskAttributeThreshold.ThresholdHostDataIndicesArray.Length Then
                    ' We have filled all the Attribute Thresholds we can save for this Disk- We need to expand the structure
                    ReDim Preserve DiskAttributeThreshold.ThresholdHostDataIndicesArray(DiskAttributeThreshold.ThresholdHostDataIndicesArrayCount + 10)
                    ReDim Preserve DiskAttributeThreshold.ThresholdValuesArray(DiskAttributeThreshold.ThresholdHostDataIndicesArrayCount + 10)
                    ReDim Preserve DiskAttributeThreshold.ThresholdUpperLimitsArray(DiskAttributeThreshold.ThresholdHostDataIndicesArrayCount + 10)
                End If
                ' The three arrays were grown together above, so one index addresses an
                ' attribute's host data index and both of its limits. ReDim Preserve takes an
                ' upper bound, so a count of 10 grows each array to 21 slots.
                DiskAttributeThreshold.ThresholdHostDataIndicesArray(AttributeIndex) = DiskAttributeHostDataIndex
                DiskAttributeThreshold.ThresholdValuesArray(AttributeIndex) = ThresholdLowerLimit
                DiskAttributeThreshold.ThresholdUpperLimitsArray(AttributeIndex) = ThresholdUpperlimit
                ' Only the first ThresholdHostDataIndicesArrayCount slots hold real entries, and
                ' DiskAttributeThresholdChecker stops at this count.
                DiskAttributeThreshold.ThresholdHostDataIndicesArrayCount += 1
                AttributeIndex += 1
            Next strDiskAttribute
            ' The same threshold set is registered for every disk in the list.
            If AddToThresholdDict(DiskAttributeThreshold, DisksForThisThresholdList) Then
                strErrText = """AddToThresholdDict"" returned an error"
                Throw New ApplicationException(strErrText)
            End If
        Catch Except As Exception
            thisException = Except
            strErrText = thisException.Message
            GoTo errhand
        End Try
        Return False

errhand:

        If strErrText <> "" Then
            MsgBox("Error in procedure : OptionProcessDiskThresholds" & vbCrLf & strErrText, MsgBoxStyle.Exclamation, "OptionProcessDiskThresholds")
            Return True
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : OptionProcessDiskThresholds" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "OptionProcessDiskThresholds")
                Return True
            Else
                If thisException.Message <> "" Then
                    MsgBox("Error in procedure : OptionProcessDiskThresholds" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & thisException.Message, MsgBoxStyle.Exclamation, "OptionProcessDiskThresholds")
                    Return True
                Else
                    MsgBox("Error in procedure : OptionProcessDiskThresholds" & vbCrLf, MsgBoxStyle.Exclamation, "OptionProcessDiskThresholds")
                    Return True
                End If
            End If
        End If
    End Function

End Module
