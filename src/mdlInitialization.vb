' Sets up the application's start-up state. It fills the shared myAppAndUserInfo record and the
' gauge and threshold globals with defaults, derives paths and the version from the running
' executable, and reads and checks the parameter file. It then writes the Python library pointer
' file and prepares the main form and the log. Init drives the other routines in a fixed order:
' threshold collections, gauge globals, parameter file, gauge globals again, mix info, Python
' folder, form set-up, log. Each Boolean routine returns False on success and True after showing
' its own message box, so callers only test the result and jump to their own error exit. All state
' lives in globals outside these routines, so the order of calls decides which values later steps
' see.
Option Explicit On

Imports System.IO
Imports System.Reflection
Imports System.Windows.Forms
Imports System.Diagnostics


Module mdlInitialization
#Region " BuildDateCalculate "
    ''' <summary>
    ''' Adds Build as whole days and Revision as two-second units to a fixed base day. For example,
    ''' Build 100 and Revision 1800 give 100 days plus 3600 seconds, one hour into the
    ''' hundred-and-first day after the base. On an exception it shows a box and then reaches the
    ''' end of the function without a Return, so the caller gets the default DateTime value.
    ''' </summary>
    Function BuildDateCalculate() As DateTime

        'Returns the datetime that the current executable was built
        ' based on the revision and build numbers.  Revision and 
        ' build numbers MUST be set to "1.0.*" for this function to work.

        Dim BuildStartDate As DateTime
        Dim MyAssemblyVersion As Version
        Dim DoubleStartDate As DateTime
        Dim TimeSpan As TimeSpan
        Dim ex As Exception


        Const strProcName As String = "BuildDateCalculate"
        Dim strErrMessage As String = "" 'The whole shooting match here

        Try
            BuildStartDate = Nothing
            MyAssemblyVersion = Assembly.GetEntryAssembly.GetName.Version
            DoubleStartDate = New DateTime(2000, 1, 1)
            ' TimeSpan.TicksPerDay and TicksPerSecond are Long constants, so the Integer version
            ' parts are widened to Long before multiplying and a large Build value cannot overflow
            ' Integer arithmetic.
            BuildStartDate = DoubleStartDate.Add(New TimeSpan((MyAssemblyVersion.Build * TimeSpan.TicksPerDay + MyAssemblyVersion.Revision * TimeSpan.TicksPerSecond * 2)))

            Return BuildStartDate

        Catch ex
            strErrMessage = ex.Message
            GoTo ErrorExit

        End Try

        Exit Function


' Reached only from the Catch, where strErrMessage has just been given the exception text, so the
' first branch shows whenever that text is not empty.
ErrorExit:
        If strErrMessage <> "" Then
            MsgBox("Error in procedure : " & strProcName & vbCrLf &
            strErrMessage, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : " & strProcName & vbCrLf &
            Err.Description, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : " & strProcName & vbCrLf &
            "This routine got an error. The message returned is:" & vbCrLf &
            ex.Message, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        Else
            MsgBox("Error in procedure : " & strProcName & vbCrLf, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        End If


    End Function
#End Region

#Region " getAssemblyInfo "
    ''' <summary>
    ''' Fills the path, version and environment fields of myAppAndUserInfo from the running
    ''' assembly. It must run before anything that reads AppRootDir, the graph and database paths or
    ''' AppFileVersion, which is why Init calls it before the title change and the Python folder
    ''' check.
    ''' </summary>
    Public Function getAssemblyInfo() As Boolean
        On Error GoTo ErrorExit
        'This routine is to get the "executing" assembly info
        Const strProcName As String = "getAssemblyInfo"
        Dim strErrMessage As String = "" 'The whole shooting match here

        myAppAndUserInfo.ExecutingApp = System.Reflection.Assembly.GetExecutingAssembly()
        myAppAndUserInfo.AppPath = System.Reflection.Assembly.GetExecutingAssembly.Location()
        ' Every directory built below starts from this root, so a different root moves all of them
        ' together.
        myAppAndUserInfo.AppRootDir = GetApplicationRootDir()

        ' A True result from buildEscapedString counts as failure; its second argument supplies
        ' the escaped form of the root that the escaped database path below is built from.
        If buildEscapedString(myAppAndUserInfo.AppRootDir, myAppAndUserInfo.AppRootDirWithEscapedColon) Then
            GoTo ErrorExit
        End If

        myAppAndUserInfo.AppBuildDate = BuildDateCalculate()
        myAppAndUserInfo.AppFileVersion = System.Diagnostics.FileVersionInfo.GetVersionInfo(System.Reflection.Assembly.GetExecutingAssembly.Location).FileVersion
        myAppAndUserInfo.PythonLibDirName = myAppAndUserInfo.AppRootDir & "\Python27\Lib"

        ' The picture boxes load the graphs through Image.FromFile, which takes only this
        ' platform's separator, so these paths are joined with Path.Combine.
        myAppAndUserInfo.GraphDir = Path.Combine(myAppAndUserInfo.AppRootDir, "Graphs")
        myAppAndUserInfo.UtilGraphFile = Path.Combine(myAppAndUserInfo.GraphDir, "ProgramUtil.png")
        myAppAndUserInfo.IOGraphFile = Path.Combine(myAppAndUserInfo.GraphDir, "IORate.png")
        myAppAndUserInfo.MemoryGraphFile = Path.Combine(myAppAndUserInfo.GraphDir, "Memory.png")
        myAppAndUserInfo.DiskQGraphFile = Path.Combine(myAppAndUserInfo.GraphDir, "DiskQ.png")

        myAppAndUserInfo.RRDToolDir = myAppAndUserInfo.AppRootDir & "\RRDTool"
        myAppAndUserInfo.RRDToolFileName = "RRDTool.exe"

        myAppAndUserInfo.DatabaseDir = myAppAndUserInfo.AppRootDir & "\Databases"
        ' The two database directory fields name the same folder, one from the plain root and one
        ' from the escaped root, and the file name is kept apart from both.
        myAppAndUserInfo.DatabaseDirWithEscapedColon = myAppAndUserInfo.AppRootDirWithEscapedColon & "\Databases"
        myAppAndUserInfo.DatabaseFile = "Utilization24hrs.rrd"

        ' Copies PATH as it stands at start-up; later changes to the process environment are not
        ' seen through this field.
        myAppAndUserInfo.PathEnvVar = Environment.GetEnvironmentVariable("PATH")

        Exit Function


ErrorExit:
        ' Sets the True failure result before the message is shown, so the caller's test sees the
        ' failure however this label was reached.
        getAssemblyInfo = True
        If strErrMessage <> "" Then
            MsgBox("Error in procedure : " & strProcName & vbCrLf &
            strErrMessage, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : " & strProcName & vbCrLf &
            Err.Description, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        Else
            MsgBox("Error in procedure : " & strProcName & vbCrLf, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        End If

        Return getAssemblyInfo

    End Function
#End Region

#Region " Init "


    '''<summary>
    '''
    ''' </summary>
    '''<param name="frmMainParam">frmMain, the main form</param>
    '''
    Function Init(ByVal frmMainParam As Form) As Boolean
        ' Runs the whole start-up sequence against the passed main form. On the first failing step
        ' it jumps to ErrorExit, shows a critical box and returns True, leaving the later steps
        ' undone; False means every step finished. Defaults are assigned before getAssemblyInfo
        ' and the parameter file so that the file is read after them. The log header is written
        ' last because it needs both the opened log and the collected file records.
        Dim errMsg As String = ""
        On Error GoTo ErrorExit

        Dim strParamFileWriteRecordTemp As String

        'Initialize some global variables
        myAppAndUserInfo.DefaultBackGndColor = frmMainParam.BackColor
        ' These colours come from the text boxes on frmSnapshots, so changing those controls'
        ' designer colours changes the colours stored here.
        myAppAndUserInfo.DiskAvailColor = frmSnapshots.txtDiskAvail.BackColor
        myAppAndUserInfo.DiskUsedColor = frmSnapshots.txtDiskUsed.BackColor
        myAppAndUserInfo.DiskUsedAlertColor = frmSnapshots.txtDiskSpaceAlert.BackColor
        myAppAndUserInfo.DiskOtherAlertColor = frmSnapshots.txtOtherAttrAlert.BackColor

        ' Each gauge maximum set here later becomes a start value of half its size in
        ' InitializeIOandUserRateGlobals: 50 gives 25, 100 gives 50 and 10 gives 5.
        myAppAndUserInfo.FormHeight = 768
        myAppAndUserInfo.FormWidth = 1024
        UserIOperSecMax = 50
        UserKBperSecMax = 50
        MCPIOperSecMax = 50
        MCPKBperSecMax = 50
        UsrUtilMax = 100
        MCPUtilMax = 100
        TotalUtilMax = 100
        DataCommIOperSecMax = 50
        DataCommKBperSecMax = 50
        IOInterruptsPerSecMax = 10

        ' The gauge indexes start at -1, below any zero-based index.
        myAppAndUserInfo.snapProcGaugeIndex = -1
        myAppAndUserInfo.snapIOGaugeIndex = -1
        myAppAndUserInfo.ProcGaugeIndex = -1
        myAppAndUserInfo.IOGaugeIndex = -1

        ' The preferred parameter file name and the older fallback name;
        ' InitializeParametersFromIniFile opens the preferred one when it exists and the older one
        ' otherwise.
        myAppAndUserInfo.ParamFileName = "PerformanceDoctor.ini"
        myAppAndUserInfo.ParamFileNameOriginal = "HostMonitor.ini"

        myAppAndUserInfo.RRDToolParamFileName = "PythonLibDir.txt"
        myAppAndUserInfo.CollectMixInfo = True
        myAppAndUserInfo.CollectMixCPUrate = True
        myAppAndUserInfo.IncludeSuppressedEntries = False
        myAppAndUserInfo.DiskInfoRequestInterval = 30
        myAppAndUserInfo.DatabaseCapacityHrs = 24
        myAppAndUserInfo.HostDataRequestInterval = 2
        myAppAndUserInfo.MixInfoLogToFile = True

        ' With HostDataRequestInterval 2, MixInfoRequestInterval 2 and UserInterfaceUpdateInterval
        ' 10, the defaults pass both interval checks in InitializeParametersFromIniFile: 2 ≥ 2, 10
        ' ≥ 2, 2 Mod 2 = 0 and 10 Mod 2 = 0.
        myAppAndUserInfo.MixInfoRequestInterval = myAppAndUserInfo.HostDataRequestInterval

        myAppAndUserInfo.MixToolTipRequestCount = 3
        myAppAndUserInfo.MixInfoNumEntriesToGet = 1500
        myAppAndUserInfo.UpdateDiskStatistics = True
        myAppAndUserInfo.UserInterfaceUpdateInterval = 10
        myAppAndUserInfo.WCstringsMaxCount = 6
        myAppAndUserInfo.HeaderInfoKey = "HEADERINFO"

        ' The Orig values hold the start-up graph window: 400 pixels wide, covering 3600 seconds
        ' and ending now. The working values below start as copies of them, so the start-up values
        ' are still at hand after the working ones change.
        myAppAndUserInfo.GraphWidthPixelsOrig = 400
        myAppAndUserInfo.GraphWidthSecsOrig = 3600 '1hr * 60 min * 60 utes
        myAppAndUserInfo.GraphEndTimeOrig = Now

        myAppAndUserInfo.GraphWidthPixels = myAppAndUserInfo.GraphWidthPixelsOrig
        myAppAndUserInfo.GraphWidthSecs = myAppAndUserInfo.GraphWidthSecsOrig
        myAppAndUserInfo.UtilGraphEndTimeStamp = myAppAndUserInfo.GraphEndTimeOrig
        myAppAndUserInfo.IOGraphEndTimeStamp = myAppAndUserInfo.GraphEndTimeOrig

        myAppAndUserInfo.GaugeDampingFactor = 2
        myAppAndUserInfo.UtilGraphUpdate = True
        myAppAndUserInfo.IOGraphUpdate = True
        myAppAndUserInfo.SnapGraphUpdate = True

        ' getAssemblyInfo has already shown its own box on failure, so the box at ErrorExit is a
        ' second one for the same failure.
        If getAssemblyInfo() Then
            GoTo ErrorExit
        End If

        With frmMainParam
            .Text = .Text & " : Vsn " & myAppAndUserInfo.AppFileVersion
        End With

        Dim strOptionRecords As List(Of String)



        ' SetThresholdDefaults returns nothing, so a failure there only shows its box and Init
        ' carries on. The first InitializeIOandUserRateGlobals call builds the gauge globals from
        ' the defaults, and its result is ignored here.
        SetThresholdDefaults()
        InitializeIOandUserRateGlobals()
        ' The list is filled through the ByRef parameter with every line read from the parameter
        ' file, comments included, and is echoed into the log at the end of Init.
        strOptionRecords = New List(Of String)
        strOptionRecords.Clear()
        If InitializeParametersFromIniFile(frmMainParam, strOptionRecords) Then
            GoTo ErrorExit
        End If

        ' The second call recomputes every scale, start and end value from the maxima as they
        ' stand after the parameter file has been processed.
        If InitializeIOandUserRateGlobals() Then
            GoTo ErrorExit
        End If


        ' Mix info is set up only when CollectMixInfo is still True after the parameter file.
        If myAppAndUserInfo.CollectMixInfo Then
            If MixInfoInitialize() Then
                GoTo ErrorExit
            End If
        End If

        Dim PythonLibdir As New DirectoryInfo(myAppAndUserInfo.PythonLibDirName)
        ' A missing Python library folder stops Init here, before the pointer file naming that
        ' folder is written.
        If Not PythonLibdir.Exists Then
            errMsg = "The Python Standard Library directory," & """" & myAppAndUserInfo.PythonLibDirName & """" & " cannot be found." & vbCrLf & "It must be present for the application to function. Please check that the application was installed correctly and that this directory exits"
            GoTo ErrorExit
        End If


        If WriteRRDToolParamFile(myAppAndUserInfo.PythonLibDirName) Then
            GoTo ErrorExit
        End If


        frmMainR1.txtPythonStdOut.AppendText("Check of ""IRONPYTHONPATH"" Environment Variable from mdlInitialization is NYI" & vbCrLf & vbCrLf)

        ' Next, look through all of the top level form controls to see if any of them is a user container control
        Dim ThisForm As Control
        ' Only the top-level controls of frmMainR1 are walked here; each one is handed to
        ' LookForSpecialContainerControls.
        For Each ThisForm In frmMainR1.Controls
            LookForSpecialContainerControls(ThisForm)
        Next

        With frmMainR1
            .rdoHostInfo.Checked = True
            .rdoHostInfo.Select()
        End With


        glbSelectedTab = 0

        ' When no customer name is set, the label keeps its designer text.
        If CustomerInformation.CustomerName <> "" Then
            frmMainR1.lblCustName.Text = CustomerInformation.CustomerName
        End If

        ToolTipHelper()
        ' Enum.GetNames returns the member names sorted by their underlying values.
        DynamicObjects.WinsockConstNames = [Enum].GetNames(GetType(DynamicObjects.WinsockConst))

        ' My.Computer.Screen is the primary screen. The Orig fields keep its start-up size, and
        ' ScreenWidth and ScreenHeight start as working copies of it.
        myAppAndUserInfo.OrigScreenWidth = My.Computer.Screen.Bounds.Width
        myAppAndUserInfo.OrigScreenHeight = My.Computer.Screen.Bounds.Height
        myAppAndUserInfo.ScreenWidth = myAppAndUserInfo.OrigScreenWidth
        myAppAndUserInfo.ScreenHeight = myAppAndUserInfo.OrigScreenHeight

        ' Only these two exact sizes pass silently. Any other size, even a larger one, gets an
        ' information box, and Init continues either way.
        If (myAppAndUserInfo.ScreenWidth = 1680 And myAppAndUserInfo.ScreenHeight = 1050) Or _
        (myAppAndUserInfo.ScreenWidth = 1024 And myAppAndUserInfo.ScreenHeight = 768) Then
            'Do nothing. These are the supported screen widths and heights
        Else
            MsgBox("We apologize but currently Performance Doctor does not work well with your monitor resolution of" & vbCrLf & _
                        vbTab & myAppAndUserInfo.ScreenWidth.ToString & " x " & myAppAndUserInfo.ScreenHeight.ToString & vbCrLf & _
                        "Performance Doctor works best with resolutions of 1680x1050 or 1024x768. You may continue but screen layout may not be optimal." & vbCrLf & _
                        "Contact VallaTia at info@VallaTia.example or (555) 010-0100 for more information." _
                        , MsgBoxStyle.Information)

        End If

        If myAppAndUserInfo.MixInfoLogToFile Then
            ' A LogInitialize failure is fatal to Init, and the message suggests that another
            ' running copy may be holding the log.
            If LogInitialize() Then 'Initialize the log file for the MIX info collection
                errMsg = """LogInitialize"" returned an error code" & vbCrLf & _
                        "Is another copy of the program already running ?"
                GoTo ErrorExit
            End If
            ' The records are framed by two lines of 50 "=" characters and by begin and end
            ' markers, then flushed at once instead of waiting for later writes.
            If strOptionRecords.Count > 0 Then
                With LogfileWriter
                    .WriteLine(StrDup(50, "="))
                    .WriteLine(vbCrLf & "== BEGIN records from your INI file")
                    For Each strParamFileWriteRecordTemp In strOptionRecords
                        .WriteLine(strParamFileWriteRecordTemp)
                    Next
                    .WriteLine("==  END  records from your INI file" & vbCrLf)
                    .WriteLine(StrDup(50, "="))
                    .Flush()
                End With
            End If
        End If
        Exit Function


' All failure paths end here. errMsg carries specific text for the Python folder and log cases;
' other failures fall back to Err.Description or to a bare title line.
ErrorExit:
        Init = True
        If errMsg <> "" Then
            MsgBox("Error in procedure : Init" & vbCrLf & _
            errMsg, _
            MsgBoxStyle.Critical, _
            "Init")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : Init" & vbCrLf & _
            Err.Description, _
            MsgBoxStyle.Critical, _
            "Init")
        Else
            MsgBox("Error in procedure : Init" & vbCrLf, _
            MsgBoxStyle.Critical, _
            "Init")
        End If


    End Function
#End Region

#Region " InitializeIOandUserRateGlobals "

    ''' <summary>
    ''' Copies the ten maxima into GaugeScaleMax and derives values from them. Every counter gets a
    ''' start value of half its maximum and an end value equal to its maximum. The I/O and interrupt
    ''' counters also get an expected maximum in HostDataStatsMax and a scale factor.
    ''' HostDataStatsMax is set equal to GaugeScaleMax, so each scale factor comes out as 1. A
    ''' maximum of 0 makes a division 0/0, CInt raises, and the routine returns True after its box.
    ''' </summary>
    Function InitializeIOandUserRateGlobals() As Boolean

        ' DESCRIPTION:
        '    This routine will initialize all of the Global variables that are needed 
        '    to create the gauges to monitor the IO rates. 
        On Error GoTo ErrorExit
        Const ProcName As String = "InitializeIOandUserRateGlobals"
        Dim strErrMessage As String = "" 'The whole shooting match here


        'Initialize the global variables
        GaugeScaleMax.UsrUtil = UsrUtilMax
        GaugeScaleMax.MCPUtil = MCPUtilMax
        GaugeScaleMax.TotalUtil = TotalUtilMax

        GaugeScaleMax.UserKBperSec = UserKBperSecMax
        GaugeScaleMax.UserIOperSec = UserIOperSecMax

        GaugeScaleMax.MCPKBperSec = MCPKBperSecMax
        GaugeScaleMax.MCPIOperSec = MCPIOperSecMax

        GaugeScaleMax.DataCommKBperSec = DataCommKBperSecMax
        GaugeScaleMax.DataCommIOperSec = DataCommIOperSecMax

        GaugeScaleMax.IOInterruptsPerSec = IOInterruptsPerSecMax

        ' CInt rounds halves to even: a maximum of 100 gives 50, 45 gives 22.5 rounded to 22, and
        ' 47 gives 23.5 rounded to 24.
        StateStartValue.UsrUtil = CInt(GaugeScaleMax.UsrUtil / 2)
        StateStartValue.MCPUtil = CInt(GaugeScaleMax.MCPUtil / 2)
        StateStartValue.TotalUtil = CInt(GaugeScaleMax.TotalUtil / 2)

        StateEndValue.UsrUtil = GaugeScaleMax.UsrUtil
        StateEndValue.MCPUtil = GaugeScaleMax.MCPUtil
        StateEndValue.TotalUtil = GaugeScaleMax.TotalUtil


        HostDataStatsMax.UserKBperSec = GaugeScaleMax.UserKBperSec
        ' This is the maximum rate (KBperSec) that is expected for the application or the host.
        ' It's being used related to identify when the application becomes I/O bound.

        HostDataStatsMax.UserIOperSec = GaugeScaleMax.UserIOperSec
        ' This is the maximum rate (IOperSec) that is expected for the application or the host.
        ' It's being used related to identify when the application becomes I/O bound.

        StateStartValue.UserIOperSec = CInt(GaugeScaleMax.UserIOperSec / 2)
        StateStartValue.UserKBperSec = CInt(GaugeScaleMax.UserKBperSec / 2)
        StateEndValue.UserKBperSec = GaugeScaleMax.UserKBperSec
        StateEndValue.UserIOperSec = GaugeScaleMax.UserIOperSec

        GaugeScaleFactor.UserKBperSec = CInt(HostDataStatsMax.UserKBperSec / GaugeScaleMax.UserKBperSec)
        GaugeScaleFactor.UserIOperSec = CInt(HostDataStatsMax.UserIOperSec / GaugeScaleMax.UserIOperSec)

        HostDataStatsMax.MCPKBperSec = GaugeScaleMax.MCPKBperSec
        HostDataStatsMax.MCPIOperSec = GaugeScaleMax.MCPIOperSec

        StateStartValue.MCPIOperSec = CInt(GaugeScaleMax.MCPIOperSec / 2)
        StateStartValue.MCPKBperSec = CInt(GaugeScaleMax.MCPKBperSec / 2)

        StateEndValue.MCPIOperSec = GaugeScaleMax.MCPIOperSec
        StateEndValue.MCPKBperSec = GaugeScaleMax.MCPKBperSec

        GaugeScaleFactor.MCPKBperSec = CInt(HostDataStatsMax.MCPKBperSec / GaugeScaleMax.MCPKBperSec)
        GaugeScaleFactor.MCPIOperSec = CInt(HostDataStatsMax.MCPIOperSec / GaugeScaleMax.MCPIOperSec)

        HostDataStatsMax.DataCommKBperSec = GaugeScaleMax.DataCommKBperSec
        HostDataStatsMax.DataCommIOperSec = GaugeScaleMax.DataCommIOperSec

        StateStartValue.DataCommIOperSec = CInt(GaugeScaleMax.DataCommIOperSec / 2)
        StateStartValue.DataCommKBperSec = CInt(GaugeScaleMax.DataCommKBperSec / 2)

        StateEndValue.DataCommIOperSec = GaugeScaleMax.DataCommIOperSec
        StateEndValue.DataCommKBperSec = GaugeScaleMax.DataCommKBperSec

        GaugeScaleFactor.DataCommKBperSec = CInt(HostDataStatsMax.DataCommKBperSec / GaugeScaleMax.DataCommKBperSec)
        GaugeScaleFactor.DataCommIOperSec = CInt(HostDataStatsMax.DataCommIOperSec / GaugeScaleMax.DataCommIOperSec)

        HostDataStatsMax.IOInterruptsPerSec = GaugeScaleMax.IOInterruptsPerSec
        StateStartValue.IOInterruptsPerSec = CInt(GaugeScaleMax.IOInterruptsPerSec / 2)

        StateEndValue.IOInterruptsPerSec = GaugeScaleMax.IOInterruptsPerSec
        ' The warning and pegged colours are fixed values and do not depend on the maxima.
        StateWarningColor = Color.Yellow
        StatePeggedColor = Color.Red

        GaugeScaleFactor.IOInterruptsPerSec = CInt(HostDataStatsMax.IOInterruptsPerSec / GaugeScaleMax.IOInterruptsPerSec)

        ' The current-gauge factors start from the user KB and I/O factors.
        KBsInCurrentGaugeScaleScaleFctr = GaugeScaleFactor.UserKBperSec
        iosInCurrentGaugeScaleScaleFctr = GaugeScaleFactor.UserIOperSec

        Exit Function

ErrorExit:
        InitializeIOandUserRateGlobals = True
        If strErrMessage <> "" Then
            MsgBox("Error in procedure : " & ProcName & vbCrLf & _
            strErrMessage, _
            MsgBoxStyle.Exclamation, _
            ProcName)
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : " & ProcName & vbCrLf & _
            Err.Description, _
            MsgBoxStyle.Exclamation, _
            ProcName)
        Else
            MsgBox("Error in procedure : " & ProcName & vbCrLf, _
            MsgBoxStyle.Exclamation, _
            ProcName)
        End If

    End Function


#End Region

#Region " InitializeParametersFromIniFile "


    ''' <summary>
    ''' Reads the parameter file line by line and hands each non-empty, non-comment line to
    ''' OptionHandler. It then checks the interval rules and, when any disk threshold was set, the
    ''' disk thresholds. It returns False on success, or True after a box naming the failing record
    ''' or rule. strOptionRecords receives every line read.
    ''' </summary>
    Function InitializeParametersFromIniFile(ByVal frmForm As Form, ByRef strOptionRecords As List(Of String)) As Boolean
        Dim errMsg As String = ""
        Dim strLine As String
        Dim SysNames() As String
        Dim strLine2 As String
        Dim Delimiters() As Char = New Char() {" "c, "="c, ","c}

        Const strProcName As String = "InitializeParametersFromIniFile"

        Try
            Dim functionReturnValue As Boolean
            ' Disk column formats are built before the file is opened, so a failure here stops the
            ' parse before any line is read.
            functionReturnValue = BuildColFormats(DISKHEADERINFO, HostDataDiskAttrFormats, HostDataDiskAttrFomatsCount)
            If functionReturnValue Then
                errMsg = " ""BuildColFormats"" returned an error code"
                GoTo ErrorExit
            End If
            Dim InputParameterFile As StreamReader
            ' The name in ParamFileName is preferred and the older name is used only when it is
            ' missing. Both names are looked for in the folder of the executable.
            If System.IO.File.Exists(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, myAppAndUserInfo.ParamFileName)) Then
                InputParameterFile = New StreamReader(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, myAppAndUserInfo.ParamFileName))
            Else
                ' If neither file exists, the StreamReader constructor throws and the outer Catch
                ' reports a missing file.
                InputParameterFile = New StreamReader(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, myAppAndUserInfo.ParamFileNameOriginal))
            End If
            Try
                ' Do ... Loop While runs the body once before testing Peek. For an empty file,
                ' ReadLine returns Nothing, TrimStart throws, and the inner Catch reports a
                ' possibly empty file.
                Do
                    strLine = InputParameterFile.ReadLine()
                    strLine2 = strLine
                    ' Leading spaces and tabs are dropped and inner tabs become spaces, so a line
                    ' of a tab, "KEY", a tab and "= 5" reaches the splitter as "KEY = 5".
                    strLine = strLine.TrimStart(" "c, ControlChars.Tab)
                    strLine = strLine.Replace(ControlChars.Tab, " "c)
                    ' The stored copy is the original line trimmed at both ends, added before the
                    ' comment test, so comment lines also reach the log.
                    strOptionRecords.Add(strLine2.Trim())
                    If strLine.StartsWith("%") Then Continue Do  'Assume that all comments lines starts with a "%"
                    If Len(strLine) > 0 Then 'Not an empty line
                        ' EnhancedSplit breaks the line on space, "=" and comma. OptionHandler
                        ' gets both the pieces and the trimmed line, and a True result stops the
                        ' parse at that record.
                        SysNames = EnhancedSplit(strLine, Delimiters)
                        functionReturnValue = OptionHandler(SysNames, Trim(strLine))
                        If functionReturnValue Then
                            errMsg = "Parameter Record:" & strLine2
                            GoTo ErrorExit
                        End If
                    End If
                Loop While InputParameterFile.Peek <> -1 'Continue until EOF
                ' With a host interval of 2, a mix interval of 4 and a UI interval of 10, both
                ' checks pass. A UI interval of 5 passes this check but fails the next, because 5
                ' Mod 2 = 1. A mix interval of 1 fails here.
                If myAppAndUserInfo.MixInfoRequestInterval >= myAppAndUserInfo.HostDataRequestInterval And myAppAndUserInfo.UserInterfaceUpdateInterval >= myAppAndUserInfo.HostDataRequestInterval Then
                Else
                    errMsg = "Both " & """" & "MixInfoRequestInterval " & """" & " and " & """" & "UserInterfaceUpdateInterval " & """" & " must be greater than or equal to " & """" & "HOSTDATAREQUESTINTERVAL" & """" & "." & vbCrLf & _
                                                    "HOSTDATAREQUESTINTERVAL=" & CStr(myAppAndUserInfo.HostDataRequestInterval) & _
                                                    ", MixInfoRequestInterval=" & CStr(myAppAndUserInfo.MixInfoRequestInterval) & _
                                                    ", UserInterfaceUpdateInterval=" & CStr(myAppAndUserInfo.UserInterfaceUpdateInterval)
                    GoTo ErrorExit
                End If
                If myAppAndUserInfo.MixInfoRequestInterval Mod myAppAndUserInfo.HostDataRequestInterval = 0 And myAppAndUserInfo.UserInterfaceUpdateInterval Mod myAppAndUserInfo.HostDataRequestInterval = 0 Then
                Else
                    errMsg = "Both " & """" & "MixInfoRequestInterval " & """" & " and " & """" & "UserInterfaceUpdateInterval " & """" & " must be multiples of or equal to " & """" & "HOSTDATAREQUESTINTERVAL" & """" & "." & vbCrLf & _
                                                    "HOSTDATAREQUESTINTERVAL=" & CStr(myAppAndUserInfo.HostDataRequestInterval) & _
                                                    ", MixInfoRequestInterval=" & CStr(myAppAndUserInfo.MixInfoRequestInterval) & _
                                                    ", UserInterfaceUpdateInterval=" & CStr(myAppAndUserInfo.UserInterfaceUpdateInterval)
                    GoTo ErrorExit
                End If
                ' The disk thresholds are cross-checked only when the file set a per-disk or a
                ' global threshold.
                If IndividualDiskThresholdsSet Or GlobalDiskThresholdSet Then
                    If DiskAttributeThresholdChecker() Then
                        errMsg = """DiskAttributeThresholdChecker"" returned an error code"
                        GoTo ErrorExit
                    End If
                End If

            Catch ex As Exception
                ' Any exception raised in the read loop or in the checks lands here, not only one
                ' caused by an empty file.
                errMsg = "The required parameter file, " & """" & myAppAndUserInfo.ParamFileName & """" & _
                    " - might be an empty file. There was an error trying to read it." & vbCrLf & _
                "    The file used was : " & vbCrLf & myAppAndUserInfo.AppRootDir & "\" & myAppAndUserInfo.ParamFileName & vbCrLf & _
                                        "    Please fix the error and restart your program."
                GoTo ErrorExit
            Finally
                ' The Finally closes the reader on every path, including the GoTo jumps out of the
                ' Try.
                InputParameterFile.Close()
            End Try

        Catch ex As Exception
            ' Exceptions from BuildColFormats or from opening either file land in this outer
            ' Catch.
            errMsg = "The required parameter file, " & """" & myAppAndUserInfo.ParamFileName & """" & _
                ", can't be found. At a minimun this file specifies the host IP address and socket number for communication. The file must be in the same directory as the .EXE. " & vbCrLf & _
            "    The file was looked for in directory : " & vbCrLf & myAppAndUserInfo.AppRootDir & vbCrLf & _
                                    "    Please fix the error and restart your program."
            GoTo ErrorExit
        End Try


        Exit Function

ErrorExit:
        ' Sets the True failure result first; the message box also shows the preferred parameter
        ' file name.
        InitializeParametersFromIniFile = True
        If errMsg <> "" Then
            MsgBox("Error in procedure : " & strProcName & vbCrLf & _
                errMsg & vbCrLf & vbCrLf & _
                "Parameter File = " & myAppAndUserInfo.ParamFileName, _
                MsgBoxStyle.Exclamation, _
                strProcName)
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : " & strProcName & vbCrLf & _
                Err.Description, _
                MsgBoxStyle.Exclamation, _
                strProcName)
        Else
            MsgBox("Error in procedure : " & strProcName & vbCrLf, _
                MsgBoxStyle.Exclamation, _
                strProcName)
        End If

        Exit Function

    End Function
#End Region

#Region " WriteRRDToolParamFile "


    ''' <summary>
    ''' Writes StringToWrite with no line ending into the file named by RRDToolParamFileName,
    ''' replacing any earlier contents. That name has no directory, so it resolves against the
    ''' process's current directory, not the application root. Returns False on success and True
    ''' after an error box.
    ''' </summary>
    Function WriteRRDToolParamFile(ByVal StringToWrite As String) As Boolean

        ' DESCRIPTION:
        '    This creates a text file that will hold the Python library location.
        '    It will always be replaced the existing file.

        Dim errMsg As String = ""
        Dim fStream As FileStream
        Dim sWriter As StreamWriter
        Dim ex As Exception

        Const procName As String = "WriteRRDToolParamFile"

        Try
            Dim DestFileName As String

            DestFileName = myAppAndUserInfo.RRDToolParamFileName
            Dim fiFileInfo As New FileInfo(DestFileName)
            ' A missing file is created by the StreamWriter in append mode. An existing file is
            ' opened with FileMode.Truncate, which empties it first, so a shorter path leaves none
            ' of the old text behind.
            If Not fiFileInfo.Exists Then ' The file dosen't exist, so create it

                sWriter = New StreamWriter(DestFileName, True)
                sWriter.Write(StringToWrite)
                sWriter.Flush()
                sWriter.Close()

            Else ' The file does exist, so truncate it

                fStream = New FileStream(DestFileName, FileMode.Truncate, FileAccess.Write)
                sWriter = New StreamWriter(fStream)
                sWriter.Write(StringToWrite)
                sWriter.Flush()
                ' Closing the StreamWriter also closes fStream beneath it, so the next Close finds
                ' the stream already closed.
                sWriter.Close()
                fStream.Close()

            End If

        Catch ex
            errMsg = ex.Message
            GoTo ErrorExit
        End Try

        Exit Function

ErrorExit:
        ' Reached only from the Catch, where errMsg has just been given the exception text.
        WriteRRDToolParamFile = True
        If errMsg <> "" Then
            MsgBox("Error in procedure : " & procName & vbCrLf & _
            errMsg, _
            MsgBoxStyle.Exclamation, _
            procName)
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : " & procName & vbCrLf & _
            Err.Description, _
            MsgBoxStyle.Exclamation, _
            procName)
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : " & procName & vbCrLf & _
            "This routine got an error. The message returned is:" & vbCrLf & _
            ex.Message, _
            MsgBoxStyle.Exclamation, _
            procName)
        Else
            MsgBox("Error in procedure : " & procName & vbCrLf, _
                    MsgBoxStyle.Exclamation, _
                    procName)
        End If

    End Function

#End Region

#Region " SetThresholdDefaults "

    ''' <summary>
    ''' Replaces the disk threshold collections with new, empty ones and fills UtilizationThresholds
    ''' with fixed defaults. Init calls it before the parameter file is read, so threshold lines
    ''' from the file go into empty collections. It returns nothing, so a failure is only shown in a
    ''' box.
    ''' </summary>
    Sub SetThresholdDefaults()


        Const strProcName As String = "SetThresholdDefaults"
        Dim strErrMessage As String = "" 'The whole shooting match here
        Dim ex As Exception

        Try
            ' The ini's disk thresholds go into these; the global one has none until the ini sets it.
            DiskUnitThresholdDict = New Dictionary(Of Integer, DiskThresholdstruct)
            ' Family keys are compared ignoring case, so "ABC" and "abc" name one entry, while
            ' unit keys are integers.
            DiskFamilyThresholdDict = New Dictionary(Of String, DiskThresholdstruct)(StringComparer.OrdinalIgnoreCase)
            DiskInfoGlobalThreshold = New DiskThresholdstruct(0)

            UtilizationThresholds.UsrUtil = 70
            UtilizationThresholds.MCPUtil = 30
            UtilizationThresholds.TotalUtil = 70

            UtilizationThresholds.ProcessSwitchesPerSec = 10
            UtilizationThresholds.UserIOperSec = 20
            UtilizationThresholds.UserKBperSec = 1000

            UtilizationThresholds.DataCommIOperSec = 50
            UtilizationThresholds.DataCommKBperSec = 100

            UtilizationThresholds.IOInterruptsPerSec = 5
            UtilizationThresholds.NonSaveCoreWDs = 6000000
            UtilizationThresholds.SaveCoreWDs = 6000000
            UtilizationThresholds.AvailCoreWDs = 5000000

        Catch ex
            GoTo ErrorExit
        End Try

        Exit Sub

' strErrMessage is never assigned in this routine, so the first branch never runs and the text
' comes from one of the later branches.
ErrorExit:
        If strErrMessage <> "" Then
            MsgBox("Error in procedure : " & strProcName & vbCrLf & _
            strErrMessage, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : " & strProcName & vbCrLf & _
            Err.Description, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : " & strProcName & vbCrLf & _
            "This routine got an error. The message returned is:" & vbCrLf & _
            ex.Message, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        Else
            MsgBox("Error in procedure : " & strProcName & vbCrLf, _
            MsgBoxStyle.Exclamation, _
            strProcName)
        End If


    End Sub
#End Region


End Module
