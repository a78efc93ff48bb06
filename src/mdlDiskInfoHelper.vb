Imports IronPython.Runtime

Module mdlDiskInfoHelper

    ''' <summary>
    ''' When assigned to a ListView column width, -1 sizes the column to its widest item and -2
    ''' sizes it to its heading.
    ''' </summary>
    Public Const ColWidthSizeToData As Integer = -1
    Public Const ColWidthSizeToHeading As Integer = -2
    ''' <summary>
    ''' Attribute indices. Each one equals the last field of its DISKHEADERINFO record and the Case
    ''' labels in GetDataItem, AddDictItemToListView and BuildUnitInfoFromPythonDict. Renumbering
    ''' one means changing all of them.
    ''' </summary>
    Public Const UnitNumVal As Integer = 0
    Public Const NameVal As Integer = 1
    Public Const BasePackNumVal As Integer = 2
    Public Const FamilyIndexVal As Integer = 3
    Public Const PackTypeVal As Integer = 4
    Public Const CapacityVal As Integer = 5
    Public Const SegsAvailVal As Integer = 6
    Public Const SegsUsedVal As Integer = 7
    Public Const QueueDepthVal As Integer = 8
    Public Const TotalIOsVal As Integer = 9
    Public Const TotalReadsVal As Integer = 10
    Public Const TotalWritesVal As Integer = 11
    Public Const TotalIOsPerSecVal As Integer = 12
    Public Const TotalReadsPerSecValVal As Integer = 13
    Public Const TotalWritesPerSecVal As Integer = 14
    Public Const SegsAvailDeltaVal As Integer = 15
    Public Const SegsUsedDeltaVal As Integer = 16
    Public Const QueueDepthDeltaVal As Integer = 17
    Public Const PlaceHolderVar As Integer = 18
    Public Const SegsAvailPerCentAvailThreshold As Integer = 19
    Public Const AvailDiskPercentVal As Integer = 20
    Public Const UsedDiskPerCentVal As Integer = 21

    Public HostDataDiskAttrFomatsCount As Integer
#Region "Declarations (in no sepcific Event procedure)"
    ''' <summary>
    ''' One font instance is shared by every highlighted cell.
    ''' </summary>
    Dim HiLiteFont As New Font("MS Sans Serif", 9.75, FontStyle.Bold)
    Dim OverThresholdForeColor As Color = Color.Red
    Dim IndividualThresholdsOKcolor As Color = Color.Green
    Dim OverGlobalThresholdForeColor As Color = Color.Purple
    Dim HiLiteBackColor As Color = Color.White
#End Region
#Region "Globals"

#End Region
#Region "FRAME HOST GLOBALS"
    ''' <summary>
    ''' Records are ";"-separated and fields are "#"-separated: name, format letter, width,
    ''' alignment (L, C or R) and attribute index. Format "X" hides the column. Leading spaces are
    ''' part of the name and affect prefix matching.
    ''' </summary>
    Public DISKHEADERINFO As Object = "Unit Num#i#0#R#0#;Disk Name#a#0#L#1#;Base Unit#I#0#C#2#;Fam Ndx#I#0#C#3#;Pack Type#A#0#C#4#; Capacity (Segs)#C#0#C#5#; Avail (Segs)#C#0#C#6#;Used (Segs)#C#0#C#7#;QueuedIOs#C#0#C#8#;IOs#C#0#C#9#;Reads#C#0#C#10#;Writes#C#0#C#11#;IO/sec #C#0#C#12#;Reads/sec#C#0#C#13#;Writes/sec#C#0#C#14#;Avail Chg#C#0#C#15#;Used Chg#C#0#C#16#;Queued Chg#I#0#C#17#;PlaceHolder_18#X#0#C#18#;PlaceHolder_19#X#0#C#19#;Avail Disk %#I#0#C#20#;Used Disk %#I#0#C#21#;"
    '                                 ^^^^^^^^^^---------------------------------------Field 1:  Attr Name
    Public diskInfoCurrEntry As DiskInfoItem = Nothing
    '
    '
    Public PythonDict As New Dictionary(Of String, String)
    ''' <summary>
    ''' Upper bound 100 gives 101 slots, so a header with more records fails in BuildColFormats.
    ''' </summary>
    Public HostDataDiskAttrFormats(100) As DiskAttrFormatStruct

    Public DiskUnitInfoDict As New Dictionary(Of Integer, DiskInfoItem)
    Public DiskFamilyInfoDict As New Dictionary(Of String, DiskInfoItem)(StringComparer.OrdinalIgnoreCase)

    Public DiskFamiliesToMonitor_INI As New List(Of String)
    Public DiskUnitsToMonitor_INI As New List(Of Integer)

    '
    Public DiskAttrsFromIniFile As New List(Of String)
    Public DiskAttrsHostDataIndices As New List(Of Integer)
#End Region
    'This struct defines the status of 1 attribute.  Why are we using a 1, not 2 dimensional array here?
    'Because the enhanced abilities we are providing to the user to define how a Disk's Name is displayed 
    'in the listview ColHeading for that column
    'and the 2 dimensional array forces all elements of both dimensions to be dimensioned to the 
    'max size needed for all elements of both dimensions BUT because the number of Columns in a string 
    'will vary from 1 to any number, it is dimensioned for the max count when maybe only 1 or 2 Columns
    'in the listview is actually needed most of the time.  Each String takes 2 bytes per char in a String 
    'so dimensioning it for the max size when most of the time only 1 or 2 Columns are used is a 
    'big waste of space.  The new struct variable will be a custom data type and 
    'become an element of a 1 dimensional array.  The, now, variable String for each Column element will
    'take up as much space they need to, no more and no less.

    Public Structure DiskAttrFormatStruct
        ''' <summary>
        ''' One parsed header record, in the form Name#Format#Width#Alignment#AttribID. Its position
        ''' in HostDataDiskAttrFormats must equal AttribID.
        ''' </summary>
        Dim ID As Integer   'An integer value to uniquely identify each record in the array.
        Dim Name As String  'This is how the attribute is spelled or abbreviated by the user in the NAMELIST. (The ;-separated field of the NAMELIST
        Dim AlternateName As String 'This is how the attribute is spelled or abbreviated in the ;-separated list of attribute names in the ;-separated list of HEADERINFO. It is the name needed in the FKEY response data to assign the CellValue and CellFormat.
        Dim Format As String
        Dim Alignment As String
        Dim Width As Integer
        Dim AttribID As Integer   'THIS IS THE INDEX THAT THIS TOOL CAN USE TO FIND THE CellValue FOR ITS DATA ARRAY
        Dim InitialVal As Single    'This one may not be needed or used.
    End Structure
    'The below functions are used to build and use the above struct and array
    Public Function BuildColFormats(ByVal strHeaderInfo As String, ByVal ColumnFormats() As DiskAttrFormatStruct, ByRef ColFormatsCount As Integer) As Boolean
        ' Parses a HEADERINFO string into HostDataDiskAttrFormats. Returns False on success and
        ' True on error.
        Dim ermsg As String = ""
        Try
            Dim HostDataOneRecordSplit() As String
            Dim HostDataSplit(100) As String
            Dim i As Integer = 0
            ' Example record: "Unit Num#i#0#R#0#" gives Name "Unit Num", Format "I", Width 0,
            ' Alignment "R" and AttribID 0.
            HostDataSplit = EnhancedSplit(strHeaderInfo, ";") '"aaaa#bbb#1#C#12;bbb#ccc#1#L#11;cccc#ddd#" & vbCrLf)
            Dim DiskAttrFormatRecord As New DiskAttrFormatStruct
            While i < HostDataSplit.Length
                HostDataOneRecordSplit = EnhancedSplit(HostDataSplit(i), "#")
                If HostDataOneRecordSplit(0).Contains(" ") Then
                    DiskAttrFormatRecord.Name = (HostDataOneRecordSplit(0))
                    ' Example: " Capacity (Segs)" gets the AlternateName "_Capacity_(Segs)", so an
                    ' INI entry without spaces can still match.
                    DiskAttrFormatRecord.AlternateName = HostDataOneRecordSplit(0).Replace(" ", "_")
                Else
                    DiskAttrFormatRecord.Name = (HostDataOneRecordSplit(0))
                    DiskAttrFormatRecord.AlternateName = HostDataOneRecordSplit(0)
                End If
                DiskAttrFormatRecord.Format = (HostDataOneRecordSplit(1).ToUpper)
                ' A width or index that is not an integer makes CInt throw, and the whole parse
                ' ends in the error path.
                DiskAttrFormatRecord.Width = CInt(HostDataOneRecordSplit(2))
                DiskAttrFormatRecord.Alignment = (HostDataOneRecordSplit(3).ToUpper)
                DiskAttrFormatRecord.AttribID = CInt(HostDataOneRecordSplit(4))
                ' DiskAttrFormatRecord is a structure, so this assignment copies it. Reusing it on
                ' the next pass does not change records already stored.
                HostDataDiskAttrFormats(i) = DiskAttrFormatRecord
                i = i + 1
            End While
            ' The count is set only when every record parsed, and an error leaves it unchanged.
            ColFormatsCount = i
        Catch ex As Exception
            ermsg = ex.Message
            GoTo ErrorExit
        End Try
        GoTo NormalExit


ErrorExit:  '  Problems!!!!
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "BuildColumnFormats" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "BuildColumnFormats")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : BuildColumnFormats" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "BuildColumnFormats")
            Else
                MsgBox("Error in procedure : " & "BuildColumnFormats" & vbCrLf, MsgBoxStyle.Exclamation, "BuildColumnFormats")
            End If
        End If
        Return True
NormalExit:
        Return False
    End Function
    ''' <summary>
    ''' Builds the list view columns from the parsed header, limited to the INI attributes when any
    ''' are given. Returns True on error.
    ''' </summary>
    Public Function BuildListViewColHeaders(ByVal HostDataAttrInfo() As DiskAttrFormatStruct, ByVal HostDataAttrInfoCount As Integer, ByVal ListViewCtrl As ListView) As Boolean
        Dim ermsg As String = ""
        Dim j As Integer       'local used by for-next loop to search users input (what is desired so far for user in the order on the screen with the left most Column to the far left and Columns continuing across the screen to the Right.)
        Dim ColNdx As Integer = -1   'This will be the current Column Index to be processd the next time thru the loop
        ' This static is shared by every call, and DiskUtilizationInitialization calls it for two
        ' list views. The index list is therefore built only during the first call, and the second
        ' view gets the same columns.
        Static boolFirstTime As Boolean = True
        Dim boolIniFileDiskAttributesEntered As Boolean
        Dim boolColumnExists As Boolean

        Try
            j = 0
            boolIniFileDiskAttributesEntered = (DiskAttrsFromIniFile.Count > 0)
            For j = 0 To HostDataAttrInfoCount - 1
                Dim boolColHeadingAlreadyExists As Boolean = False
                Dim ColAlreadyExists As Integer
                If HostDataDiskAttrFormats(j).Format = "X" Then
                    'We don't want to display this col.  Just skip to next HostdataAttrInfo and check if its Format = "X".
                Else
                    If boolIniFileDiskAttributesEntered Then
                        ' The Name is tried first and then the AlternateName with underscores. An
                        ' INI entry written either way still matches.
                        boolColHeadingAlreadyExists = mdlDiskInfoHelper.CheckAttrInfo((HostDataAttrInfo(j).Name).Trim, ColAlreadyExists)
                        If boolColHeadingAlreadyExists = False Then
                            'See if there is an Alternate name (some names contain a space and they won't match if...
                            '   ...the space is not there or replace with "_".
                            boolColHeadingAlreadyExists = mdlDiskInfoHelper.CheckAttrInfo((HostDataAttrInfo(j).AlternateName).Trim, ColAlreadyExists)
                        End If
                    Else
                        If boolFirstTime Then
                            ' With no INI attributes, every attribute whose format is not "X"
                            ' becomes a column, in host order.
                            DiskAttrsHostDataIndices.Add(HostDataAttrInfo(j).AttribID)
                        End If
                        boolColHeadingAlreadyExists = True
                    End If

                    If boolColHeadingAlreadyExists = False Then
                    Else
                        If HostDataAttrInfo(j).Format = "X" Then
                            GoTo SkipThisHostDataAttrItem
                        Else
                            ColNdx = ColNdx + 1
                            'THIS IF-END IF BLOCK IS NOT USED IF NO ATTRIB HAVE BEEN ENTERED IN THE INI FILE.
                            If boolFirstTime And boolIniFileDiskAttributesEntered Then
                                ' With INI attributes, DiskAttrsHostDataIndices must already hold
                                ' one slot per DiskAttrsFromIniFile entry, each -1 until it is
                                ' matched. The slot is the INI position, so columns appear in INI
                                ' order, not host order. A slot that is no longer -1 means one INI
                                ' entry has matched a second heading.
                                If DiskAttrsHostDataIndices(ColAlreadyExists) <> -1 Then
                                    'This Column = ColAlreadyExists) is the index of the Attribute that HAS ALREADY BEEN PLACED in this Column.
                                    ermsg = "You entered  a DISKATTRIBUTE parameter in the INI file that matches two or more Disk Attributes. " &
                                        "Please specify a unique attribute : " & vbCrLf &
                                        "The string you entered in the INI file : " &
                                        DiskAttrsFromIniFile(ColAlreadyExists) & vbCrLf &
                                        "The second column title that matched : "
                                    If Not (HostDataAttrInfo(j).Name).Trim = "" Then
                                        ermsg = ermsg & (HostDataAttrInfo(j).Name).Trim
                                    Else
                                        ermsg = ermsg & (HostDataAttrInfo(j).AlternateName).Trim
                                    End If
                                    Throw New ApplicationException(" ""BuildListViewColHeaders"" error." & ermsg)
                                End If
                                DiskAttrsHostDataIndices(ColAlreadyExists) = HostDataAttrInfo(j).AttribID
                            End If
                            ' A column past the current count is added by cloning column 0, so the
                            ' list view must already have at least one column.
                            If ColNdx < ListViewCtrl.Columns.Count Then
                                boolColumnExists = True
                            Else
                                boolColumnExists = True
                                ListViewCtrl.Columns.Add(ListViewCtrl.Columns(0).Clone())
                            End If
                        End If
                    End If
                End If
SkipThisHostDataAttrItem:
            Next

            With DiskAttrsHostDataIndices
                ' A slot still at -1 is an INI entry that matched no heading.
                If .Contains(-1) Then
                    Dim WordNotFoundindex As Integer = .IndexOf(-1)
                    Throw New ApplicationException("At least one of the Attribute names you entered as a ""DiskAttribute"" parameter in the INI file is misspelled or you entered it twice." & vbCrLf &
                                                   "The first error found had the following, misspelled name: " & vbCrLf & vbTab & DiskAttrsFromIniFile(WordNotFoundindex))
                End If
            End With

            For ColNdx = 0 To DiskAttrsHostDataIndices.Count - 1
                Dim ColumnHeaderLabelInfo As DiskAttrFormatStruct
                Dim ColumnHeaderLabeltext As String
                'Get the name, if it is specified in a Column heading, from the attribute
                ColumnHeaderLabelInfo = HostDataAttrInfo(DiskAttrsHostDataIndices(ColNdx))
                If Not (ColumnHeaderLabelInfo.Name = "") Then
                    ColumnHeaderLabeltext = ColumnHeaderLabelInfo.Name
                Else
                    ColumnHeaderLabeltext = ColumnHeaderLabelInfo.AlternateName
                End If
                ListViewCtrl.Columns(ColNdx).Text = ColumnHeaderLabelInfo.Name

                ' Alignment was uppercased in BuildColFormats, so "c", "l" and "r" are accepted
                ' too. Any other letter ends the build with an error.
                Select Case ColumnHeaderLabelInfo.Alignment
                    Case "C"
                        ListViewCtrl.Columns(ColNdx).TextAlign = HorizontalAlignment.Center
                    Case "L"
                        ListViewCtrl.Columns(ColNdx).TextAlign = HorizontalAlignment.Left
                    Case "R"
                        ListViewCtrl.Columns(ColNdx).TextAlign = HorizontalAlignment.Right
                    Case Else
                        ermsg = """" & ColumnHeaderLabelInfo.Alignment & """ is an unrecognized Format for Column " & ColNdx + 1 &
                            ". HEADERINFO record :" & vbCrLf & vbTab & PythonDict(myAppAndUserInfo.HeaderInfoKey)
                        GoTo ErrorExit
                End Select
            Next
        Catch ex As Exception
            ermsg = ex.Message
            GoTo ErrorExit
        End Try

        ' boolFirstTime is cleared on both exits, so a failed first build is not repeated on the
        ' next call.
        boolFirstTime = False
        GoTo NormalExit
ErrorExit:  '  Problems!!!!
        boolFirstTime = False
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "BuildListViewColHeaders" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "BuildListViewColHeaders")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : BuildListViewColHeaders" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "BuildListViewColHeaders")
            Else
                MsgBox("Error in procedure : " & "BuildListViewColHeaders" & vbCrLf, MsgBoxStyle.Exclamation, "BuildListViewColHeaders")
            End If
        End If

        Return True
NormalExit:
        Return False
    End Function

#Region "DataItem"
    Public Function GetDataItem(ByVal HostDataNdx As Integer, ByVal DiskDataStruct As DiskInfoItem) As Single
        Dim ermsg As String = ""
        Dim DataItemString As String = ""
        Dim DataItemValue As Single = Single.NaN
        Dim ex As Exception
        Try
            Select Case HostDataNdx
                Case 0 : DataItemValue = DiskDataStruct.UnitNum
                Case 1 : DataItemString = DiskDataStruct.Name
                Case 2 : DataItemValue = DiskDataStruct.BasePackNum
                Case 3 : DataItemValue = DiskDataStruct.FamilyIndex
                Case 4 : DataItemString = DiskDataStruct.PackType
                Case 5 : DataItemValue = DiskDataStruct.Capacity
                Case 6 : DataItemValue = DiskDataStruct.SegsAvail
                Case 7 : DataItemValue = DiskDataStruct.SegsUsed
                Case 8 : DataItemValue = DiskDataStruct.QueueDepth
                Case 9 : DataItemValue = DiskDataStruct.TotalIOs
                Case 10 : DataItemValue = DiskDataStruct.TotalReads
                Case 11 : DataItemValue = DiskDataStruct.TotalWrites


                Case 12 : DataItemValue = DiskDataStruct.TotalIOsPerSec
                Case 13 : DataItemValue = DiskDataStruct.TotalReadsPerSec
                Case 14 : DataItemValue = DiskDataStruct.TotalWritesPerSec

                Case 15 : DataItemValue = DiskDataStruct.SegsAvailDelta
                Case 16 : DataItemValue = DiskDataStruct.SegsUsedDelta
                Case 17 : DataItemValue = DiskDataStruct.QueueDepthDelta
                Case 19 : DataItemValue = 0.0                                       'PlaceHolder_19
                Case 18 : DataItemValue = 0.0                                       'PlaceHolder_18
                Case 20 : DataItemValue = DiskDataStruct.AvailDiskPerCent
                Case 21 : DataItemValue = DiskDataStruct.UsedDiskPerCent
                Case Else : ermsg = "Unexpected ""HostDataNdx"" = " & CStr(HostDataNdx) & " while trying to extract data from  Disk Info Structure for " & DiskDataStruct.Name : Throw New ApplicationException(ermsg)
            End Select
            ' NaN is the "not set" marker, as a change can be -1. The text fields 1 and 4 never
            ' set DataItemValue, so asking for them always ends here.
            If Single.IsNaN(DataItemValue) Then ermsg = " A data item returned no value -> ERROR. HostDataNdx = " & CStr(HostDataNdx) : Throw New ApplicationException(ermsg)

            Return DataItemValue
        Catch ex
            ermsg = ex.Message
            GoTo ErrorExit
        End Try

' After the message the function ends without a Return, so the caller gets 0.
ErrorExit:  '  Problems!!!!
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "GetDataItem" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "GetDataItem")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : GetDataItem" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GetDataItem")
            Else
                If Not ex.Message = "" Then
                    MsgBox("Error in procedure : GetDataItem" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "GetDataItem")
                Else
                    MsgBox("Error in procedure : " & "GetDataItem" & vbCrLf, MsgBoxStyle.Exclamation, "GetDataItem")
                End If
            End If
        End If

    End Function
#End Region
#Region "DataItemName"
    Public Function GetDataItemName(ByVal HostDataNdx As Integer) As String
        Dim ermsg As String = ""
        Static DiskDataItems() As String
        Dim DataItemName As String
        Static boolDataItemsState As Boolean = False
        Dim DataItemValue As Single = -1
        Dim DataItemNameString As String = ""
        Dim ex As Exception

        Try
            ' The names are split out of DISKHEADERINFO once and cached, so later changes to that
            ' string are not seen. Each name is the text before the first "#", and any leading
            ' space is kept.
            If boolDataItemsState = False Then
                Dim charSeparator(0) As Char
                charSeparator(0) = CChar(";")
                DiskDataItems = EnhancedSplit(CStr(DISKHEADERINFO), charSeparator)
                For I As Integer = 0 To DiskDataItems.Count - 1
                    DiskDataItems(I) = DiskDataItems(I).Substring(0, DiskDataItems(I).IndexOf("#"))
                Next
                boolDataItemsState = True
            End If

            ' An index outside the cached list is caught, and the method returns "Error".
            DataItemName = DiskDataItems(HostDataNdx)

        Catch ex
            ermsg = ex.Message
            GoTo ErrorExit
        End Try

        GoTo NormalExit
ErrorExit:  '  Problems!!!!

        DataItemName = "Error"
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "GetDataItemName" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "GetDataItemName")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : GetDataItemName" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GetDataItemName")
            Else
                If Not ex.Message = "" Then
                    MsgBox("Error in procedure : GetDataItemName" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "GetDataItemName")
                Else
                    MsgBox("Error in procedure : " & "GetDataItemName" & vbCrLf, MsgBoxStyle.Exclamation, "GetDataItemName")
                End If
            End If
        End If

NormalExit:

        Return DataItemName

    End Function
#End Region
#Region "GetHostDataIndex"
    ''' <summary>
    ''' This returns the first attribute whose Name or AlternateName starts with AttrName, ignoring
    ''' case. With the DISKHEADERINFO names, "Used" gives 7 ("Used (Segs)") ahead of "Used Chg" and
    ''' "Used Disk %".
    ''' </summary>
    Public Function GetHostDataIndex(ByVal AttrName As String) As Integer
        Dim ermsg As String = ""
        Dim x As Boolean
        Dim ex As Exception

        Try
            For I As Integer = 0 To mdlDiskInfoHelper.HostDataDiskAttrFomatsCount - 1
                x = (mdlDiskInfoHelper.HostDataDiskAttrFormats(I).Name.StartsWith(AttrName, StringComparison.OrdinalIgnoreCase) Or
                     mdlDiskInfoHelper.HostDataDiskAttrFormats(I).AlternateName.StartsWith(AttrName, StringComparison.OrdinalIgnoreCase))
                If x Then
                    Return I
                End If
            Next
            ' -1 means no attribute matched. The error path also returns -1.
            Return -1

        Catch ex
            ermsg = ex.Message
            GoTo ErrorExit
        End Try


ErrorExit:  '  Problems!!!!
        GetHostDataIndex = -1

        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "GetHostDataIndex" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "GetHostDataIndex")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : GetHostDataIndex" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "GetHostDataIndex")
            Else
                If Not ex.Message = "" Then
                    MsgBox("Error in procedure : GetHostDataIndex" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "GetHostDataIndex")
                Else
                    MsgBox("Error in procedure : " & "GetHostDataIndex" & vbCrLf, MsgBoxStyle.Exclamation, "GetHostDataIndex")
                End If
            End If
        End If


NormalExit:
    End Function
#End Region

    ''' <summary>
    ''' This procedure is to be invoked once.
    ''' </summary>
#Region "Disk Utilization Initialization"
    Public Function DiskUtilizationInitialization() As Boolean
        Dim ermsg As String = ""
        ' The guard is set before the work starts, so a failed first run is not retried. Later
        ' calls return False and do nothing.
        Static diskinitializationdone As Boolean

        If Not diskinitializationdone Then
            diskinitializationdone = True
            Try
                ' The unit view must go first, because the static first-time pass in
                ' BuildListViewColHeaders fills DiskAttrsHostDataIndices then. The family view
                ' reuses that list.
                If BuildListViewColHeaders(HostDataDiskAttrFormats, mdlDiskInfoHelper.HostDataDiskAttrFomatsCount, frmDiskUnit.lvDiskUnits) Then Throw New ApplicationException(" ""BuildListViewColHeaders""  returned an error.")
                If BuildListViewColHeaders(HostDataDiskAttrFormats, mdlDiskInfoHelper.HostDataDiskAttrFomatsCount, frmDiskFamily.lvDiskFamilies) Then Throw New ApplicationException(" ""BuildListViewColHeaders""  returned an error.")
            Catch ex As Exception
                ermsg = ex.Message
                GoTo ErrorExit

            End Try

        End If

        GoTo NormalExit
ErrorExit:  '  Problems!!!!

        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "DiskUtilizationInitialization" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "DiskUtilizationInitialization")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : DiskUtilizationInitialization" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "DiskUtilizationInitialization")
            Else
                MsgBox("Error in procedure : " & "DiskUtilizationInitialization" & vbCrLf, MsgBoxStyle.Exclamation, "DiskUtilizationInitialization")
            End If
        End If
        Return True

NormalExit:
        Return False

    End Function
#End Region


#Region "AddItemsToListView"
    ''' <summary>
    ''' Builds one row from a unit or family entry, colours cells that exceed their thresholds, and
    ''' adds the row unless it is filtered out.
    ''' </summary>
    Public Sub AddDictItemToListView(ByVal ListViewCtrl As ListView, ByVal ColumnFormats() As DiskAttrFormatStruct, ByVal ColumnFormatsCount As Integer, ByVal DiskInfoEntry As DiskInfoItem, ByVal DiskThresholdRecord As DiskThresholdstruct, ByVal bolIncludeOnlyThresholdViolations As Boolean)
        Dim ermsg As String
GetCommand:
        Dim DataDate As Date
        Dim DataTime As Date
        On Error GoTo ErrorExit

        Dim OneLine As String = ""
        Dim DataVal As Single
        Dim CellDataStr As String
        Dim ThresholdsAreDefined As Boolean = DiskThresholdRecord.ThresholdHostDataIndicesArrayCount > 0
        Dim ColValue As Integer
        Dim GlobalThresholdExceededBool As Boolean = DiskThresholdRecord.GlobalThresholdBool
        Dim ThresholdExceededSeenForThisItem As Boolean = False
        Dim CellForeColor As System.Drawing.Color
        Dim SubItemsToAdd As ListViewItem = New ListViewItem("Initializing")
        For ThresholdArrayNdx As Integer = 0 To DiskAttrsHostDataIndices.Count - 1    'ThresholdArray
            ColValue = DiskAttrsHostDataIndices(ThresholdArrayNdx)
            Dim StringNeedsSpecialHandlingBool As Boolean = False
            Dim ThresholdExceededBool As Boolean = False
            Dim SkipThisThresholdCheck As Boolean = False

            Select Case ColValue
                Case 0 : DataVal = DiskInfoEntry.UnitNum
                ' The Name column is added without threshold colouring. PackType is also text but
                ' goes through the normal path.
                Case 1 : OneLine = DiskInfoEntry.Name : StringNeedsSpecialHandlingBool = True
                Case 2 : DataVal = DiskInfoEntry.BasePackNum
                Case 3 : DataVal = DiskInfoEntry.FamilyIndex
                Case 4 : OneLine = DiskInfoEntry.PackType

                    'Latest version of FKEY returns "B" in this field.
                Case 5 : DataVal = DiskInfoEntry.Capacity
                Case 6 : DataVal = DiskInfoEntry.SegsAvail
                Case 7 : DataVal = DiskInfoEntry.SegsUsed
                Case 8 : DataVal = DiskInfoEntry.QueueDepth
                Case 9 : DataVal = DiskInfoEntry.TotalIOs
                Case 10 : DataVal = DiskInfoEntry.TotalReads
                Case 11 : DataVal = DiskInfoEntry.TotalWrites


                Case 12 : DataVal = DiskInfoEntry.TotalIOsPerSec
                Case 13 : DataVal = DiskInfoEntry.TotalReadsPerSec
                Case 14 : DataVal = DiskInfoEntry.TotalWritesPerSec

                Case 15 : DataVal = DiskInfoEntry.SegsAvailDelta
                Case 16 : DataVal = DiskInfoEntry.SegsUsedDelta
                Case 17 : DataVal = DiskInfoEntry.QueueDepthDelta
                Case 19 : DataVal = 0.0                                       'PlaceHolder_19
                Case 18 : DataVal = 0.0                                       'PlaceHolder_18
                Case 20 : DataVal = DiskInfoEntry.AvailDiskPerCent
                Case 21 : DataVal = DiskInfoEntry.UsedDiskPerCent
                Case Else : ermsg = "Unexpected ""ItemCount"" = " & CStr(ColValue) & " while trying to extract data from  Disk Unit Dictionary. Count of Columns to be formatted = " & ColumnFormatsCount.ToString : GoTo ErrorExit
            End Select
            Select Case ColumnFormats(ColValue).Format
                ' "I" and "C" both format with thousands separators and no decimals. Under a
                ' culture that uses commas, 1234567.6 shows as "1,234,568".
                Case "I" : CellDataStr = DataVal.ToString("N0")
                Case "C" : CellDataStr = DataVal.ToString("n0")
                Case "D" : CellDataStr = DataDate.ToString("mm/dd/yyy")
                Case "T" : CellDataStr = DataTime.ToString("hh:mm:ss")
                Case "A"
                    ' The host marks an empty text field as "_NULL_", and it is shown as a single
                    ' space.
                    If OneLine = "_NULL_" Then
                        CellDataStr = " "
                    Else
                        CellDataStr = OneLine
                    End If
                Case "X" : CellDataStr = "" : SkipThisThresholdCheck = True
                Case Else : ermsg = """" & ColumnFormats(ColValue).Format & """ is an unrecognized Format for Column " & ColValue + 1 & ". The format in ColumnFormats is :" & vbCrLf & vbTab & ColumnFormats(ColValue).Format : GoTo ErrorExit
            End Select

            '
            'THE FOLLOWING IF BLOCK SEES IF A THRESHOLD MUST BE CHECK AGAINST THIS DATA ITEMS VALUE AND IF SO, DOES IT VIOLATE THAT THRESHOLD.
            'IF IT DOES VIOLATE THE THRESHOLD, ThresholdExceededBool IS SET = TRUE
            If ThresholdsAreDefined Then
                Dim AttributeIsInThreshold = Array.IndexOf(DiskThresholdRecord.ThresholdHostDataIndicesArray, ColValue)
                ' ThresholdHostDataIndicesArray can be larger than its count. The unused slots
                ' past the count could equal attribute 0 and give a false match, so a hit must
                ' also lie below ThresholdHostDataIndicesArrayCount.
                If AttributeIsInThreshold >= 0 And AttributeIsInThreshold < DiskThresholdRecord.ThresholdHostDataIndicesArrayCount Then
                    ' The test is strictly greater than the threshold. With a threshold of 90, a
                    ' value of 90 is not flagged and 91 is.
                    If DataVal > DiskThresholdRecord.ThresholdValuesArray(AttributeIsInThreshold) Then   'SomeLocalvar Contains DataVal is not needed.  Just look in the threshld Val array
                        ThresholdExceededBool = True
                        ThresholdExceededSeenForThisItem = True
                        'The below sub is called for this Upper Threshold if:
                        '    Current Data Value > Upper Threshold Value.
                        ThresholdExceeded(ColValue, CInt(DataVal),
                                          DiskThresholdRecord.ThresholdValuesArray(AttributeIsInThreshold))
                    End If
                End If
            End If

            ' The first display column becomes the item text and replaces the "Initializing"
            ' placeholder. It is never coloured, even when its value exceeds a threshold.
            Select Case ThresholdArrayNdx
                Case 0 : SubItemsToAdd = New ListViewItem(CellDataStr)
                Case Else
                    If Not SkipThisThresholdCheck Then
                        If StringNeedsSpecialHandlingBool Then
                            SubItemsToAdd.SubItems.Add(CellDataStr)
                        Else
                            If ThresholdExceededBool Then
                                If GlobalThresholdExceededBool Then
                                    CellForeColor = OverGlobalThresholdForeColor
                                    SubItemsToAdd.SubItems.Add(CellDataStr, OverGlobalThresholdForeColor, HiLiteBackColor, HiLiteFont)
                                Else
                                    CellForeColor = OverThresholdForeColor
                                    SubItemsToAdd.SubItems.Add(CellDataStr, OverThresholdForeColor, HiLiteBackColor, HiLiteFont)
                                End If
                            Else    'If a Threshold NOT violated, just add the cell to the current sub items.
                                SubItemsToAdd.SubItems.Add(CellDataStr)
                            End If
                        End If
                    End If
            End Select
        Next
        If ThresholdExceededSeenForThisItem Then
            ' Subitem colours and fonts are shown only when UseItemStyleForSubItems is False. That
            ' is why it is switched off whenever a row is highlighted.
            SubItemsToAdd.UseItemStyleForSubItems = False
            If GlobalThresholdExceededBool Then
                CellForeColor = OverGlobalThresholdForeColor
                SubItemsToAdd.ToolTipText = "Global Threshold violation(s)"
            Else
                CellForeColor = OverThresholdForeColor
                SubItemsToAdd.ToolTipText = "Individual Threshold violation(s)"
            End If
            ' SubItems(1) is the second displayed column and marks the whole row. With only one
            ' column this raises an error, and control goes to ErrorExit.
            SubItemsToAdd.SubItems(1).ForeColor = CellForeColor
        Else
            ' Green is used only when thresholds exist, none was exceeded, and the record is not
            ' the global one.
            If ThresholdsAreDefined Then
                If Not GlobalThresholdExceededBool Then
                    CellForeColor = IndividualThresholdsOKcolor
                    With SubItemsToAdd
                        .UseItemStyleForSubItems = False
                        .SubItems(1).ForeColor = CellForeColor
                        .ToolTipText = "All individual thresholds are OK"
                    End With
                End If
            End If
        End If

        ' When bolIncludeOnlyThresholdViolations is set, rows with no exceeded threshold are built
        ' but not added.
        If bolIncludeOnlyThresholdViolations Then
            If ThresholdExceededSeenForThisItem Then
                ListViewCtrl.Items.Add(SubItemsToAdd)
            End If
        Else
            ListViewCtrl.Items.Add(SubItemsToAdd)
        End If
        Exit Sub

ErrorExit:  '  Problems!!!!
        If ermsg <> "" Then
            MsgBox("Error in procedure : " & "AddDictItemToListView" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "AddDictItemToListView")
        Else
            If Err.Description <> "" Then
                MsgBox("Error in procedure : AddDictItemToListView" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "AddDictItemToListView")
            Else
                MsgBox("Error in procedure : " & "AddDictItemToListView" & vbCrLf, MsgBoxStyle.Exclamation, "AddDictItemToListView")
            End If
        End If
        Exit Sub

    End Sub
#End Region
#Region "AddFamilyDictToListView"
    ''' <summary>
    ''' Adds one row per family in DiskFamiliesToMonitor_INI order. The family's own threshold
    ''' record comes first, then the global one, then an empty record.
    ''' </summary>
    Public Function AddFamilyDictToListView(ByVal ListViewCtrl As ListView, ByVal ColumnFormats() As DiskAttrFormatStruct, ByVal ColumnFormatsCount As Integer, ByVal FamilyDict As Dictionary(Of String, DiskInfoItem), ByVal bolIncludeOnlyThresholdViolations As Boolean) As Boolean
        Dim ermsg As String = ""
GetCommand:
        Dim FamilyName As String
        Dim SingleFamDataitem As DiskInfoItem
        Dim IntArray() As Integer
        Dim StringArray() As Integer
        Dim CurrentThresholdRecord As DiskThresholdstruct
        Dim CurrentGlobalThresholdRecord As DiskThresholdstruct
        Dim ThresholdRecordExists As Boolean
        Dim ex As Exception


        Try
            For FamilyNdx = 0 To DiskFamiliesToMonitor_INI.Count - 1
                FamilyName = DiskFamiliesToMonitor_INI(FamilyNdx)
                Try
                    'FAMILIES SHOULD ALWAYS EXIST, WHILE UNITS MAY OR MAY NOT EXIST, DEPENDING ON THE INI FAMILY FILTER AND/OR WHETHER ANY DCM IN THE FAMILY
                    'HAS NOT BOOTED YET OR IS CURRENTLY HUNG.
                    SingleFamDataitem = DiskFamilyInfoDict(FamilyName)

                    ReDim IntArray(100)
                    ReDim StringArray(100)
                    CurrentThresholdRecord = New DiskThresholdstruct(10)
                    ThresholdRecordExists = DiskFamilyThresholdDict.ContainsKey(FamilyName)
                    If ThresholdRecordExists Then
                        CurrentThresholdRecord = DiskFamilyThresholdDict(FamilyName)
                        AddDictItemToListView(ListViewCtrl, ColumnFormats, ColumnFormatsCount, SingleFamDataitem, CurrentThresholdRecord, bolIncludeOnlyThresholdViolations)
                    Else
                        ThresholdRecordExists = GlobalDiskThresholdSet
                        If ThresholdRecordExists Then
                            AddDictItemToListView(ListViewCtrl, ColumnFormats, ColumnFormatsCount, SingleFamDataitem, DiskInfoGlobalThreshold, bolIncludeOnlyThresholdViolations)
                        Else
                            CurrentGlobalThresholdRecord = New DiskThresholdstruct(10)
                            AddDictItemToListView(ListViewCtrl, ColumnFormats, ColumnFormatsCount, SingleFamDataitem, CurrentGlobalThresholdRecord, bolIncludeOnlyThresholdViolations)
                        End If
                    End If
                Catch ex
                End Try
            Next
        Catch ex
            ermsg = ex.Message
            GoTo ErrorExit
        End Try

        GoTo NormalExit
ErrorExit:  '  Problems!!!!
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "AddFamilyDictToListView" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "AddFamilyDictToListView")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : AddFamilyDictToListView" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "AddFamilyDictToListView")
            Else
                If Not ex.Message = "" Then
                    MsgBox("Error in procedure : AddFamilyDictToListView" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "AddFamilyDictToListView")
                Else
                    MsgBox("Error in procedure : " & "AddFamilyDictToListView" & vbCrLf, MsgBoxStyle.Exclamation, "AddFamilyDictToListView")
                End If
            End If
        End If
        Return True

NormalExit:
        Return False

    End Function

#End Region

#Region "AddUnitDictToListView"
    ''' <summary>
    ''' Adds one row per unit in DiskUnitsToMonitor_INI order, using the same threshold precedence
    ''' as the family view. A missing unit is skipped by the inner Try.
    ''' </summary>
    Public Sub AddUnitDictToListView(ByVal ListViewCtrl As ListView, ByVal ColumnFormats() As DiskAttrFormatStruct, ByVal ColumnFormatsCount As Integer, ByVal DiskUnits As Dictionary(Of Integer, DiskInfoItem), ByVal bolIncludeOnlyThresholdViolations As Boolean)
        'The rows and columns should be defined earlier in the header screen processing routines
GetCommand:
        Dim UnitNum As Integer
        Dim SingleUnitDataitem As New DiskInfoItem
        Dim ThresholdRecord As DiskThresholdstruct
        Dim GlobalThresholdRecord As DiskThresholdstruct
        Dim ThresholdRecordExists As Boolean

        Dim ermsg As String = ""
        Try
            For UnitNdx = 0 To DiskUnitsToMonitor_INI.Count - 1
                UnitNum = CInt(DiskUnitsToMonitor_INI(UnitNdx))
                Try
                    ' This also sets the module-level diskInfoCurrEntry, which is left holding the
                    ' last unit shown.
                    diskInfoCurrEntry = DiskUnitInfoDict(UnitNum)

                    ThresholdRecord = New DiskThresholdstruct(10)
                    ThresholdRecordExists = DiskUnitThresholdDict.ContainsKey(UnitNum)
                    If ThresholdRecordExists Then
                        ThresholdRecord = DiskUnitThresholdDict(CInt(UnitNum.ToString))
                        AddDictItemToListView(ListViewCtrl, ColumnFormats, ColumnFormatsCount, diskInfoCurrEntry, ThresholdRecord, bolIncludeOnlyThresholdViolations)
                    Else
                        ThresholdRecordExists = GlobalDiskThresholdSet
                        If ThresholdRecordExists Then
                            AddDictItemToListView(ListViewCtrl, ColumnFormats, ColumnFormatsCount, diskInfoCurrEntry, DiskInfoGlobalThreshold, bolIncludeOnlyThresholdViolations)
                        Else
                            GlobalThresholdRecord = New DiskThresholdstruct(10)
                            AddDictItemToListView(ListViewCtrl, ColumnFormats, ColumnFormatsCount, diskInfoCurrEntry, GlobalThresholdRecord, bolIncludeOnlyThresholdViolations)
                        End If
                    End If
                Catch ex As Exception
                End Try
            Next
        Catch ex As Exception
            ermsg = ex.Message
            GoTo ErrorExit
        End Try

        GoTo NormalExit
ErrorExit:  '  Problems!!!!
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "AddUnitDictToListView" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "AddUnitDictToListView")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : AddUnitDictToListView" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "AddUnitDictToListView")
            Else
                MsgBox("Error in procedure : " & "AddUnitDictToListView" & vbCrLf, MsgBoxStyle.Exclamation, "AddUnitDictToListView")
            End If
        End If

NormalExit:


    End Sub
#End Region

#Region "BuildFamilyDictionary"
    Public Function BuildFamilyDictionary(ByVal UnitInfoDict As Dictionary(Of Integer, DiskInfoItem), ByVal FamDict As Dictionary(Of String, DiskInfoItem)) As Boolean
        Dim ermsg As String = ""
        Dim UnitKeyValueItem As KeyValuePair(Of Integer, DiskInfoItem)
        Dim FamKeyValueItem As KeyValuePair(Of String, DiskInfoItem)
        Dim FamilyName As String
        Dim FamilyDict, UnitInfo As DiskInfoItem
        FamilyDict = Nothing : UnitInfo = Nothing
        Try
            ' The family totals are rebuilt from scratch on every call. Without the Clear, the
            ' sums would grow on every burst.
            FamDict.Clear()
            For Each UnitKeyValueItem In UnitInfoDict
                ' Families are grouped by the unit's Name field, so units with the same Name share
                ' one family row.
                FamilyName = UnitKeyValueItem.Value.Name
                If DiskFamiliesToMonitor_INI.Count <= 0 Or (DiskFamiliesToMonitor_INI.Count > 0 And DiskFamiliesToMonitor_INI.Contains(FamilyName, StringComparer.OrdinalIgnoreCase)) Then
                    ' Example: two units with Capacity 1000 and 3000 give a family Capacity of
                    ' 4000. Deltas are not summed, so a family row carries those values from the
                    ' first unit seen; its percentages follow its summed segments.
                    If FamDict.TryGetValue(FamilyName, FamilyDict) Then
                        'WE ARE IN FAMILY RECORD UPDATE MODE - NOT THE FIRST TIME PROCESSING A RECORD FOR THIS FAMILY
                        FamilyDict.Capacity = FamilyDict.Capacity + UnitKeyValueItem.Value.Capacity
                        FamilyDict.SegsAvail = FamilyDict.SegsAvail + UnitKeyValueItem.Value.SegsAvail
                        FamilyDict.SegsUsed = FamilyDict.SegsUsed + UnitKeyValueItem.Value.SegsUsed
                        FamilyDict.QueueDepth = FamilyDict.QueueDepth + UnitKeyValueItem.Value.QueueDepth
                        FamilyDict.TotalReads = FamilyDict.TotalReads + UnitKeyValueItem.Value.TotalReads
                        FamilyDict.TotalWrites = FamilyDict.TotalWrites + UnitKeyValueItem.Value.TotalWrites
                        FamilyDict.TotalIOs = FamilyDict.TotalIOs + UnitKeyValueItem.Value.TotalIOs
                        FamilyDict.TotalReadsPerSec = FamilyDict.TotalReadsPerSec + UnitKeyValueItem.Value.TotalReadsPerSec
                        FamilyDict.TotalWritesPerSec = FamilyDict.TotalWritesPerSec + UnitKeyValueItem.Value.TotalWritesPerSec
                        FamilyDict.TotalIOsPerSec = FamilyDict.TotalIOsPerSec + UnitKeyValueItem.Value.TotalIOsPerSec
                        FamilyDict.AvailDiskPerCent = 100 * (FamilyDict.SegsAvail / FamilyDict.Capacity)
                        FamilyDict.UsedDiskPerCent = 100 * (FamilyDict.SegsUsed / FamilyDict.Capacity)
                        FamilyDict.UpdateTime = Now
                        FamDict(FamilyName) = FamilyDict
                    Else
                        'WE ARE BUILDING THE DISKFAMILYDICT RECORDS FOR THE FIRST TIME - INITIALIZE THE DICT RECORD FOR THIS FAMILY
                        FamilyDict = UnitKeyValueItem.Value
                        ' The first unit of a family seeds every field. UnitNum takes the base
                        ' pack number, and PackType is forced to "B".
                        FamilyDict.RecordType = "F"c
                        FamilyDict.UnitNum = UnitKeyValueItem.Value.BasePackNum
                        FamilyDict.PackType = "B"
                        FamDict(FamilyName) = FamilyDict
                    End If
                End If
            Next
            ' As with units, the family list is filled once. After that, families first seen later
            ' pass only if they are already in the list.
            If DiskFamiliesToMonitor_INI.Count <= 0 Then
                For Each FamKeyValueItem In FamDict
                    DiskFamiliesToMonitor_INI.Add(FamKeyValueItem.Key)
                Next
                DiskFamiliesToMonitor_INI.Sort()
            End If

        Catch ex As Exception
            ermsg = ex.Message
            GoTo ErrorExit
        End Try

        GoTo NormalExit
ErrorExit:  '  Problems!!!!
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "BuildFamilyDictionary" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "BuildFamilyDictionary")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : BuildFamilyDictionary" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "BuildFamilyDictionary")
            Else
                MsgBox("Error in procedure : " & "BuildFamilyDictionary" & vbCrLf, MsgBoxStyle.Exclamation, "BuildFamilyDictionary")
            End If
        End If
        Return True

NormalExit:
        Return False

    End Function

#End Region

#Region "BuildUnitInfoFromPythonDict"
    ''' <summary>
    ''' Each key/value pair in the burst describes one disk unit. Admitted units are merged into
    ''' DiskUnitInfoDict and the families are rebuilt. Returns False on success and True on error.
    ''' </summary>
    Public Function BuildUnitInfoFromPythonDict(ByVal DiskDictPython As PythonDictionary, ByVal ColumnFormats() As DiskAttrFormatStruct) As Boolean
        Static bolSpecifiedFamilyOrUnitParameterIsNotOnline As Boolean
GetCommand:
        Dim TempString2 As String
        Dim DiskInfoCurrentEntry As DiskInfoItem = Nothing

        Dim ermsg As String = ""
        Dim ukey As Integer
        Dim AddThisUnit As Boolean
        Dim STRings() As String
        Dim DiskInfoRecordArray() As String
        Dim OneFieldNdx As Integer
        Dim fieldstring As String

        Try
            For Each KeyValue As KeyValuePair(Of Object, Object) In DiskDictPython
                'this code is running thru the python dictionary. This is a dictionary that has been created on the host that represents ONE dcm disk unit.
                '(This one burst represents ONE disk unit and ALL of its values and their corresponding fields.    
                If CStr(KeyValue.Key) = myAppAndUserInfo.HeaderInfoKey Then
                    'THIS SHOULDN'T HAPPEN - SHOULD NOT BE RECEIVING ANOTHER HEADERINFO RECORD
                    ermsg = """HEADERINFO"" Dictionary entry received from the Host. Host should not send this type record"
                    GoTo ErrorExit
                Else
                    'Is this disk unit one of the users monitored list.
                    'CHECK FOR KEY DATA ITEMS OTHER THAN DISK UNIT NUM

                    'just a note:  the ukey has 2 parts on the device (from the dcm) side.
                    'The first half is a customer installation set id number.
                    'So we are using part 2 of ukey as a unique identifying number.
                    TempString2 = CStr(KeyValue.Key)
                    ' ukey is the text after the first "#" of the key, and it must convert with
                    ' CInt. Any earlier part of the key is not used for the unit filter.
                    ukey = CInt(TempString2.Substring(TempString2.IndexOf("#") + 1))  ' DcmSiteName; DcmUnitNum
                    ' The key is rejoined to the value so that it is parsed as the first
                    ' "index#value" field, just like the fields in the value. Each piece must
                    ' therefore start with an integer index.
                    TempString2 = CStr(KeyValue.Key) & ";" & CStr(KeyValue.Value)       'EXTRACT FIELD PREFIX FROM KEY & STRIP OFF PREFIX FROM VALUE AND PUT TOGETHER TO MATCH FORMAT OF ORIGINAL PYTHON DICT FORMAT FOR KEYVALUEPAIR
                    STRings = EnhancedSplit(TempString2, ";")
                    DiskInfoRecordArray = New String(2) {}
                    AddThisUnit = False
                    DiskInfoCurrentEntry.RecordType = "U"c
                    For Each Field As String In STRings
                        DiskInfoRecordArray = EnhancedSplit(Field, "#")
                        OneFieldNdx = CInt(DiskInfoRecordArray(0))
                        fieldstring = DiskInfoRecordArray(1)

                        ' Field indices match the attribute constants at the top of the module.
                        ' Indices 12 to 17 are derived in UpdateDiskUnitDict. Indices 18, 19 and
                        ' any number without a Case are dropped without notice.
                        Select Case OneFieldNdx
                            Case 0 : DiskInfoCurrentEntry.UnitNum = CInt(fieldstring)
                            ' Any one of four conditions admits the unit: no unit filter, its ukey
                            ' is listed, no family filter, or its Name is listed, in any case as
                            ' in BuildFamilyDictionary.
                            Case 1 : DiskInfoCurrentEntry.Name = fieldstring
                                'CHECK TO SEE IF THIS UNIT IS ONE OF THOSE THE USER SELECTED TO MONITOR ?
                                'IF NOT, CERTAINLY DON'T ADD IT TO THE DICT.

                                'IF NO DISK NAME FILTERS WERE DEFINED IN THE INI FILE, THEN INCLUDE EVERY UNIT DISK NAME IN THE STRUCT
                                If DiskUnitsToMonitor_INI.Count <= 0 Or DiskUnitsToMonitor_INI.Contains(ukey) Or (DiskFamiliesToMonitor_INI.Count <= 0 Or DiskFamiliesToMonitor_INI.Contains(DiskInfoCurrentEntry.Name, StringComparer.OrdinalIgnoreCase)) Then
                                    AddThisUnit = True
                                Else
                                    ' Jumping out of the field loop leaves AddThisUnit False, so
                                    ' this unit is dropped and its remaining fields are not
                                    ' parsed.
                                    GoTo SkipToNextKey             'DO NOT PROCESS THIS DISK1 DATA ITEM KEY INTO DICTIONARYY
                                End If
                                '
                            Case 2 : DiskInfoCurrentEntry.BasePackNum = CInt(fieldstring)
                            Case 3 : DiskInfoCurrentEntry.FamilyIndex = CInt(fieldstring)
                            Case 4 : DiskInfoCurrentEntry.PackType = fieldstring
                            Case 5 : DiskInfoCurrentEntry.Capacity = CInt(fieldstring)
                            Case 6 : DiskInfoCurrentEntry.SegsAvail = CInt(fieldstring)
                            ' SegsUsed is never taken from the host. UpdateDiskUnitDict always
                            ' derives it as Capacity - SegsAvail, and receiving it here is raised
                            ' as an error.
                            Case 7 : ermsg = "Unexpected Disk Attribute, ""Segs Used"", returned from the Host. Programming Error" : Throw New ApplicationException(ermsg)
                            Case 8 : DiskInfoCurrentEntry.QueueDepth = CInt(fieldstring)
                            Case 9 : DiskInfoCurrentEntry.TotalIOs = CInt(fieldstring)
                            Case 10 : DiskInfoCurrentEntry.TotalReads = CInt(fieldstring)
                            Case 11 : DiskInfoCurrentEntry.TotalWrites = CInt(fieldstring)
                            Case 12, 13, 14
                                'These values are assigned and initialized in the UpdateDiskUnitDict routine
                            Case 15, 16, 17
                            Case 20 : DiskInfoCurrentEntry.AvailDiskPerCent = CInt(fieldstring)
                            Case 21 : DiskInfoCurrentEntry.UsedDiskPerCent = CInt(fieldstring)
                                'DiskInfoCurrentEntry.UsedDiskPerCent could be assigned here but they are assigned there
                                ' in the UpdateDiskUnitDict routine
                        End Select
                    Next

SkipToNextKey:

                    If AddThisUnit Then
                        DiskInfoCurrentEntry.UpdateTime = Now
                        UpdateDiskUnitDict(DiskInfoCurrentEntry)
                    End If
                End If
            Next
            ' The list is filled from the first burst that finds it empty. From then on it is not
            ' empty, so units that appear later are no longer admitted by the "no unit filter"
            ' condition.
            If DiskUnitsToMonitor_INI.Count = 0 Then
                'USER LEFT PARAMETER BLANK IN .INI FILE - THEY WANT TO MONITOR ALL UNITS.
                'ADD ALL UNITS FOUND IN THE UNITINFODICT TO THE DISKUNITSTOMONITOR_INI LIST, FINALLY SORTED.
                Dim UnitIndex As KeyValuePair(Of Integer, DiskInfoItem)
                For Each UnitIndex In DiskUnitInfoDict
                    DiskUnitsToMonitor_INI.Add(UnitIndex.Key)
                Next
                DiskUnitsToMonitor_INI.Sort()
            End If
            ' Families are rebuilt after every burst, so family rows always follow the latest unit
            ' values.
            If BuildFamilyDictionary(DiskUnitInfoDict, DiskFamilyInfoDict) Then
                ermsg = """BuildFamilyDictionary"" returned an error code"
                GoTo ErrorExit
            End If

            If DiskFamilyInfoDict.Count = 0 Or DiskUnitInfoDict.Count = 0 Then
                ' This static flag makes the "none online" report appear at most once per run.
                ' Later empty bursts pass without a message.
                If bolSpecifiedFamilyOrUnitParameterIsNotOnline = False Then
                    bolSpecifiedFamilyOrUnitParameterIsNotOnline = True
                    ' Visual Basic converts True to -1, so -CInt(True) is 1 and -CInt(False) is 0.
                    ' "FAMILIES.".Substring(0, 9 * 1) keeps the whole word and Substring(0, 0)
                    ' gives an empty string. The message therefore names only the kind of
                    ' selection that came back empty.
                    ermsg = "BuildUnitInfoFromPythonDict" & frmPseudoMsgBox.pmbSeparator &
                            "Error in procedure : " & "BuildUnitInfoFromPythonDict" & vbCrLf &
                            "You used the DISKSTOMONITOR parameter to select " & "FAMILIES.".Substring(0, 9 * -CInt((DiskFamilyInfoDict.Count = 0))) &
                            "UNITS.".Substring(0, 6 * -CInt(DiskUnitInfoDict.Count = 0)) &
                            vbCrLf & vbTab &
                            "None of the ones you listed were found to be online." & vbCrLf &
                            "You must have at least one selected." & vbCrLf &
                            vbCrLf & vbTab &
                            "The online Unit Count = " & DiskUnitInfoDict.Count.ToString & "." & vbCrLf & vbTab &
                            "The online Family Count = " & DiskFamilyInfoDict.Count.ToString & "." & vbCrLf &
                            "Please review your parameters and restart the program."
                    If DiskFamiliesToMonitor_INI.Count > 0 Then
                        Dim DisplayString As Object = "Disk Families you specified : " &
                          DiskFamiliesToMonitor_INI.Aggregate(Function(x, y) x & "," & y)
                        ermsg = ermsg & vbCrLf & DisplayString
                    End If
                    If DiskUnitsToMonitor_INI.Count > 0 Then
                        Dim DisplayString As String = ""
                        Dim UnitStringList As List(Of String) = New List(Of String)
                        UnitStringList = DiskUnitsToMonitor_INI.ConvertAll(Function(jj) jj.ToString)
                        DisplayString = "Disk Units you specified : " &
                            UnitStringList.Aggregate(Function(x, y) x & "," & y)
                        ermsg = ermsg & vbCrLf & DisplayString
                    End If
                    frmPseudoMsgBox.Tag = ermsg
                    frmPseudoMsgBox.Show()
                    ' The data timer is stopped before the report is raised.
                    frmMainR1.tmrGetData.Enabled = False
                    bolDisableTmrGetData = True
                    frmMainR1.tmrOneTime.Enabled = True
                    ' This is thrown only to reach ErrorExit, so the call reports failure by
                    ' returning True.
                    Throw New ApplicationException
                End If
            End If

        Catch ex As Exception
            ermsg = ex.Message
            GoTo ErrorExit
        End Try
NormalExit:
        Return False

ErrorExit:  '  Problems!!!!

        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "BuildUnitInfoFromPythonDict" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "BuildUnitInfoFromPythonDict")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : " & "BuildUnitInfoFromPythonDict" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "BuildUnitInfoFromPythonDict")
            Else
                MsgBox("Error in procedure : " & "BuildUnitInfoFromPythonDict" & vbCrLf, MsgBoxStyle.Exclamation, "BuildUnitInfoFromPythonDict")
            End If
        End If

        Return True
    End Function
#End Region

#Region "CheckAttrInfo"
    ''' <summary>
    ''' This checks whether any INI attribute is a case-insensitive prefix of the host heading. An
    ''' empty INI entry matches every heading, because StartsWith("") is always true.
    ''' </summary>
    Public Function CheckAttrInfo(ByVal strColHeadingFromHost As String, ByRef LVcolNdx As Integer) As Boolean
        Dim ermsg As String = ""
        Dim BoolAttrAlreadyFound As Boolean = False
        Dim FirstAttrFoundIndex As Integer
        Dim foundit As Boolean
        Dim ex As Exception
        Try
            For i = 0 To DiskAttrsFromIniFile.Count - 1
                foundit = strColHeadingFromHost.StartsWith(DiskAttrsFromIniFile(i), StringComparison.OrdinalIgnoreCase)
                If foundit Then
                    ' When several entries match, LVcolNdx holds the position of the last match.
                    LVcolNdx = i
                    ' A second hit means two INI entries are prefixes of one heading, for example
                    ' "Used" and "Used D" both matching "Used Disk %".
                    If BoolAttrAlreadyFound Then
                        ermsg = " You entered a Disk Attribute more than once in your INI file. Your INI file contained these duplicates : " & vbCrLf &
                                vbTab & "Attribute # " & FirstAttrFoundIndex.ToString & ", """ & DiskAttrsFromIniFile(FirstAttrFoundIndex) & """ and" & vbCrLf &
                                vbTab & "Attribute # " & i.ToString & ", """ & DiskAttrsFromIniFile(i) &
                                ". The disk attribute that they match is :" & vbCrLf & vbTab & """" & strColHeadingFromHost & """"
                        Throw New ApplicationException(" ""CheckAttrInfo"" error." & ermsg)
                    End If
                    FirstAttrFoundIndex = i
                    BoolAttrAlreadyFound = True

                End If
            Next
            Return BoolAttrAlreadyFound
        Catch ex
            ermsg = ex.Message
            GoTo ErrorExit
        End Try
ErrorExit:  '  Problems!!!!
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "CheckAttrInfo" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "CheckAttrInfo")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : " & "CheckAttrInfo" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "CheckAttrInfo")
            Else
                If Not ex.Message = "" Then
                    MsgBox("Error in procedure : " & "CheckAttrInfo" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "CheckAttrInfo")
                Else
                    MsgBox("Error in procedure : " & "CheckAttrInfo" & vbCrLf, MsgBoxStyle.Exclamation, "CheckAttrInfo")
                End If
            End If
        End If
        ' After the message the function returns False, the same result as no match. Callers
        ' cannot tell the two cases apart.
        Return False

    End Function
#End Region

#Region "SizeColumnsByAlgorithm"
    ''' <summary>
    ''' Sizes each column to the wider of its heading and its widest cell, plus 10 pixels.
    ''' </summary>
    Public Sub SizeColumnsByAlgorithm(ByVal lvw As ListView)
        Dim ermsg As String = ""
        Try
            Dim gr As Drawing.Graphics = lvw.CreateGraphics()
            Dim lvi As ListViewItem
            Dim new_wid As Single
            Dim sz As SizeF
            Dim str As String
            str = ""
            For col As Integer = 0 To lvw.Columns.Count - 1
                ' Set minimum width using column heading.
                sz = gr.MeasureString("> " & lvw.Columns(col).Text, lvw.Font)
                ' Example: a heading 52.4 px wide and a widest cell of 61.6 px give CInt(61.6) +
                ' 10 = 72.
                new_wid = sz.Width
                ' Scan the column to see if any data is wider.
                For r As Integer = 0 To lvw.Items.Count - 1
                    lvi = lvw.Items(r)
                    ' Rows with fewer subitems than this column are skipped.
                    If col < lvi.SubItems.Count Then
                        sz = gr.MeasureString(lvi.SubItems(col).Text, lvw.Font)
                        If new_wid < sz.Width Then new_wid = sz.Width
                    End If
                Next r
                ' Set the column width.
                lvw.Columns(col).Width = CInt(new_wid) + 10
            Next col
            Exit Sub
        Catch ex As Exception
            ermsg = ex.Message
            GoTo ErrorExit
        End Try

ErrorExit:  '  Problems!!!!
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "SizeColumnsByAlgorithm" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "SizeColumnsByAlgorithm")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : " & "SizeColumnsByAlgorithm" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "SizeColumnsByAlgorithm")
            Else
                MsgBox("Error in procedure : " & "SizeColumnsByAlgorithm" & vbCrLf, MsgBoxStyle.Exclamation, "SizeColumnsByAlgorithm")
            End If
        End If
    End Sub
#End Region


#Region "SizeColumnsToParameter"
    ' lvw: The ListView control whose columns are to be sized.
    ' ColWidthVal:  This defines how many pixels each Column is to be assigned for its width.
    Public Sub SizeColumnsToParameter(ByVal lvw As System.Windows.Forms.ListView, ByVal ColWidthVal As Integer)
        ' Applies one width to every column. The width can be a pixel count, ColWidthSizeToData or
        ' ColWidthSizeToHeading.
        Dim ermsg As String = ""

        Try
            For ColNum As Integer = 0 To lvw.Columns.Count - 1
                lvw.Columns(ColNum).Width = ColWidthVal
            Next ColNum

        Catch ex As Exception
            ermsg = ex.Message
            GoTo ErrorExit
        End Try

        GoTo NormalExit
ErrorExit:  '  Problems!!!!
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "SizeColumnsToParameter" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "SizeColumnsToParameter")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : " & "SizeColumnsToParameter" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "SizeColumnsToParameter")
            Else
                MsgBox("Error in procedure : " & "SizeColumnsToParameter" & vbCrLf, MsgBoxStyle.Exclamation, "SizeColumnsToParameter")
            End If
        End If

NormalExit:

    End Sub
#End Region

#Region "ThresholdsSpecified"
    ''' <summary>
    ''' Looks up the threshold record for one unit or family and lists every attribute whose value
    ''' is above its threshold.
    ''' </summary>
    Public Function CheckAllThresholds(ByVal diskInfoCurrEntry As DiskInfoItem,
                                       ByVal FamilyBool As Boolean,
                                       ByRef ThresholdViolationSeen As Boolean,
                                       ByRef AttrIDList As List(Of Integer),
                                       ByRef DataValList As List(Of Integer),
                                       ByRef ThresholdValList As List(Of Integer),
                                       ByRef GlobalBool As Boolean) As Boolean
        Dim ermsg As String = ""
        Dim ThresholdRecordExists As Boolean = False
        Dim GlobalThresholdRecordExists As Boolean = False
        Dim ex As Exception
        Try
            'Check if there's any threshold present for this Unit

            'First, if it exists, then get the individual threshold
            Dim ThresholdRecord As New DiskThresholdstruct

            ' A family is looked up by its Name and a unit by UnitNum. The global record is used
            ' only when the item has no record of its own.
            If FamilyBool Then
                If DiskFamilyThresholdDict.ContainsKey(diskInfoCurrEntry.Name) Then
                    ThresholdRecord = DiskFamilyThresholdDict(diskInfoCurrEntry.Name)
                    ThresholdRecordExists = True
                Else
                End If
            Else
                If DiskUnitThresholdDict.ContainsKey(CInt(diskInfoCurrEntry.UnitNum)) Then
                    ThresholdRecord = DiskUnitThresholdDict(CInt(diskInfoCurrEntry.UnitNum))
                    ThresholdRecordExists = True
                Else
                End If
            End If
            'if there's no threshold for this unit, then see if a global threshold exists
            If ThresholdRecordExists = False Then
                If GlobalDiskThresholdSet Then
                    ThresholdRecord = DiskInfoGlobalThreshold
                    ThresholdRecordExists = True
                    GlobalThresholdRecordExists = True
                End If
            End If

            ' With no record at all the method returns False before the clearing below. The ByRef
            ' lists and ThresholdViolationSeen then keep whatever the caller passed in.
            If Not ThresholdRecordExists Then GoTo NormalExit

            Dim NewAttrIDList As New List(Of Integer)
            Dim NewDataValList As New List(Of Integer)
            Dim NewThresholdValList As New List(Of Integer)
            Dim exList As List(Of Boolean) = New List(Of Boolean)
            'checking Individual threshold first before global threshold is checked.

            ThresholdViolationSeen = False
            AttrIDList.Clear()
            DataValList.Clear()
            ThresholdValList.Clear()
            GlobalBool = False
            For ThresholdArrayNdx = 0 To ThresholdRecord.ThresholdHostDataIndicesArrayCount - 1
                Dim attrindex As Integer = ThresholdRecord.ThresholdHostDataIndicesArray(ThresholdArrayNdx)
                Dim CurrDataVal As Single = GetDataItem(attrindex, diskInfoCurrEntry)
                Dim ThresholdVal As Single = ThresholdRecord.ThresholdValuesArray(ThresholdArrayNdx)

                If CurrDataVal > ThresholdVal Then
                    ThresholdViolationSeen = True
                    AttrIDList.Add(attrindex)
                    ' CInt rounds half to even, so 90.5 is stored as 90 and 91.5 as 92.
                    DataValList.Add(CInt(CurrDataVal))
                    ThresholdValList.Add(CInt(ThresholdVal))
                End If
            Next
            If ThresholdViolationSeen AndAlso GlobalThresholdRecordExists Then GlobalBool = True
        Catch ex
            ermsg = ex.Message
            GoTo ErrorExit
        End Try
        GoTo NormalExit

ErrorExit:  '  Problems!!!!
        ' True means an error occurred, and False means the check ran or no record applied.
        CheckAllThresholds = True

        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "ThresholdChecker" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "ThresholdChecker")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : " & "ThresholdChecker" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "ThresholdChecker")
            Else
                If Not ex.Message = "" Then
                    MsgBox("Error in procedure : " & "ThresholdChecker" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "ThresholdChecker")
                Else
                    MsgBox("Error in procedure : " & "ThresholdChecker" & vbCrLf, MsgBoxStyle.Exclamation, "ThresholdChecker")
                End If
            End If
        End If
NormalExit:
    End Function

#End Region

#Region "ThresholdExceeded"
    ''' <summary>
    ''' Called once for each cell that exceeds its threshold. DataVal and ThresholdVal arrive
    ''' already converted with CInt.
    ''' </summary>
    Public Sub ThresholdExceeded(ByVal HostDataNdx As Integer, ByVal DataVal As Integer, ByVal ThresholdVal As Integer)
        Dim ermsg As String = ""
        Dim ex As Exception
        Try
            'Handle the alert for this threshold scenario here. No need to return a boolean which tells the caller that an error has been detected.
            'This caller just takes care of the threshold violation and increments any counts that need to be incremented and that's it.
            'ToolTipsEnabled need to be defaulted to true, reset to false if the user turns it off (stays off) or it times out and once
            'its off, it stays off, even when new thresholds are reported vis new FKEY filter options or an expansion of the fkey
            '    header input (increasing its columns when a new HOSTINFO specifies a diskattribture that was not a selection 
            '       before).

            'The enablements besides diskattributes/ statistics filters could be any of those selected for the current/new period:
            'MouseCursor changes over any Column associated with any threshold (a new colum appears)
            'Column highlight changes (default to a bright yellow? this changes the color of the device[s] never thresholded)
            'ToopTips listing the threshold for each Column that has been exceed for every device > (a new div icon turns red)
        Catch ex
            ermsg = ex.Message
            GoTo ErrorExit
        End Try
        GoTo NormalExit
ErrorExit:  '  Problems!!!!
        If Not ermsg = "" Then
            MsgBox("Error in procedure : " & "ThresholdExceeded" & vbCrLf & ermsg, MsgBoxStyle.Exclamation, "ThresholdExceeded")
        Else
            If Not Err.Description = "" Then
                MsgBox("Error in procedure : " & "ThresholdExceeded" & vbCrLf & Err.Description, MsgBoxStyle.Exclamation, "ThresholdExceeded")
            Else

                If Not ex.Message = "" Then
                    MsgBox("Error in procedure : " & "ThresholdExceeded" & vbCrLf & "This routine got an error. The message returned is:" & vbCrLf & ex.Message, MsgBoxStyle.Exclamation, "ThresholdExceeded")
                Else
                    MsgBox("Error in procedure : " & "ThresholdExceeded" & vbCrLf, MsgBoxStyle.Exclamation, "ThresholdExceeded")
                End If
            End If
        End If
        Exit Sub

NormalExit:
    End Sub

#End Region


#Region "UpdateDiskUnitDict"
    ''' <summary>
    ''' Merges one parsed unit reading into DiskUnitInfoDict by UnitNum. Because the entry is ByRef,
    ''' the SegsUsed computed here is also written back to the caller's entry.
    ''' </summary>
    Public Sub UpdateDiskUnitDict(ByRef diskInfoCurrEntry As DiskInfoItem)
        Dim diskInfoEntry As DiskInfoItem
        Dim timeElapsed As TimeSpan
        Dim IODiff As Single
        Dim Keystring As Integer
        Dim secondsElapsed As Single
        Dim ottMsg As String = ""
        diskInfoEntry = Nothing

        Keystring = CInt(diskInfoCurrEntry.UnitNum)
        Try


            If DiskUnitInfoDict.TryGetValue(Keystring, diskInfoEntry) Then
                'Unit number exists in dictionary
                'Get old Disk Unit Info
                'copy new info,

                diskInfoEntry.updateCount += 1

                'Always calculate UsedDisk  = Capacity - Availdisk
                diskInfoCurrEntry.SegsUsed = diskInfoCurrEntry.Capacity - diskInfoCurrEntry.SegsAvail

                'general steps for calculating next set of vars: new value - old value
                'Availdisk delta = currentAvail - prevavail
                'queueddisk delta = currentqueue - prevqueue


                diskInfoEntry.SegsAvailDelta = diskInfoCurrEntry.SegsAvail - diskInfoEntry.SegsAvail
                ' The deltas read the stored previous values, so they must be computed before the
                ' copy lines below overwrite them. Reversing the order would make every delta 0.
                diskInfoEntry.SegsUsedDelta = diskInfoCurrEntry.SegsUsed - diskInfoEntry.SegsUsed
                diskInfoEntry.QueueDepthDelta = diskInfoCurrEntry.QueueDepth - diskInfoEntry.QueueDepth


                ' copy the current values to the previous values in preparation for obtaining new values
                diskInfoEntry.SegsAvail = diskInfoCurrEntry.SegsAvail
                diskInfoEntry.SegsUsed = diskInfoCurrEntry.SegsUsed
                diskInfoEntry.QueueDepth = diskInfoCurrEntry.QueueDepth


                timeElapsed = Now - diskInfoEntry.UpdateTime
                secondsElapsed = CSng(timeElapsed.TotalSeconds)
                diskInfoEntry.TimeDelta = secondsElapsed

                'Difference of iops = current ios - previous ios
                'ios/sec = IOs diff x/ time diff
                IODiff = diskInfoCurrEntry.TotalIOs - diskInfoEntry.TotalIOs
                ' Example: TotalIOs goes from 5000 to 5600 over 30 seconds. IODiff is 600 and
                ' TotalIOsPerSec is 20.
                diskInfoEntry.TotalIOsPerSec = IODiff / secondsElapsed

                'Difference of reads = current reads - previous reads
                'reads/sec = reads diff x/ time diff
                IODiff = diskInfoCurrEntry.TotalReads - diskInfoEntry.TotalReads
                diskInfoEntry.TotalReadsPerSec = IODiff / secondsElapsed

                'Difference of writes = current writes - previous writes
                'writes/sec = writes diff x/ time diff
                IODiff = diskInfoCurrEntry.TotalWrites - diskInfoEntry.TotalWrites
                diskInfoEntry.TotalWritesPerSec = IODiff / secondsElapsed

                'Update percents
                diskInfoEntry.AvailDiskPerCent = 100 * (diskInfoCurrEntry.SegsAvail / diskInfoCurrEntry.Capacity)
                ' Example: SegsAvail 250 of Capacity 1000 gives AvailDiskPerCent 25. SegsUsed is
                ' 750, which gives UsedDiskPerCent 75.
                diskInfoEntry.UsedDiskPerCent = 100 * (diskInfoCurrEntry.SegsUsed / diskInfoCurrEntry.Capacity)

                'Update the diff variables
                diskInfoEntry.TotalIOs = diskInfoCurrEntry.TotalIOs
                diskInfoEntry.TotalReads = diskInfoCurrEntry.TotalReads
                diskInfoEntry.TotalWrites = diskInfoCurrEntry.TotalWrites
                ' The timestamp is reset last because the rates above divide by the time since the
                ' previous update.
                diskInfoEntry.UpdateTime = Now

                'Replace value with new value
                DiskUnitInfoDict(Keystring) = diskInfoEntry

            Else
                'Unit number doesn't exist in dictionary, add it
                diskInfoCurrEntry.SegsUsed = diskInfoCurrEntry.Capacity - diskInfoCurrEntry.SegsAvail
                ' A unit seen for the first time gets only SegsUsed and the two percentages. Its
                ' deltas and per-second rates are first computed on its next burst.
                diskInfoCurrEntry.AvailDiskPerCent = 100 * (diskInfoCurrEntry.SegsAvail / diskInfoCurrEntry.Capacity)
                diskInfoCurrEntry.UsedDiskPerCent = 100 * (diskInfoCurrEntry.SegsUsed / diskInfoCurrEntry.Capacity)

                DiskUnitInfoDict.Add(Keystring, diskInfoCurrEntry)
                Keystring += 1
            End If
        Catch ex As Exception
            ' Failures are kept only in ottMsg. No message is shown, and the caller is not told.
            ottMsg = ex.Message
        End Try

    End Sub
#End Region

End Module
