' Hosts an embedded IronPython script that does the host monitoring, and exposes its class methods
' to the rest of the program as ordinary VB functions. Init must run first: it builds the engine,
' sets the import search paths, sends Python output to a text box, runs the embedded script and
' caches one instance of its class with its bound methods in module fields. Every later call
' passes through those cached methods. The Python methods return a truthy value on failure, and
' the message is then fetched through retrieveData("ErrorMsg"). WinsockStatus is the module's own
' record of the connection, and it gates CreateDB, DisConnect and the other socket calls.
Imports Microsoft.Scripting.Hosting
Imports IronPython.Hosting
Imports Microsoft.Scripting
Imports PerformanceDoctor.mdlGlobalVarsAndlMonitoredVariables
Imports IronPython.Runtime

Module DynamicObjects

    ''' <summary>
    ''' The next four fields are filled only by Init, so every other procedure in the module assumes
    ''' Init has already returned True.
    ''' </summary>
    Dim _runtime As ScriptRuntime
    Dim _engine As ScriptEngine
    ''' <summary>
    ''' This single scope holds the definitions from the executed script; the class is read back out
    ''' of it by name.
    ''' </summary>
    Dim scope As ScriptScope
    ''' <summary>
    ''' These are the engine's ObjectOperations, used to invoke the cached Python callables and to
    ''' get or set members on glbInstance.
    ''' </summary>
    Dim glbEngineOps As ObjectOperations
    ''' <summary>
    ''' This is the one instance of the script's class; all cached methods are bound to it, so the
    ''' Python-side state is shared across every call.
    ''' </summary>
    Dim glbInstance As Object
    ''' <summary>
    ''' Both Python stdout and stderr are written to this box once SetStreams has run.
    ''' </summary>
    Dim _PythonErrorTxtBox As TextBox


    ''' <summary>
    ''' WinsockRslt holds the last raw code returned by Python's Connect or Quit. WinsockStatus is
    ''' the state this module derives from it.
    ''' </summary>
    Public WinsockRslt As WinsockConst, WinsockStatus As WinsockConst
    Public WinsockConstNames As String()
    ''' <summary>
    ''' These are bound methods of glbInstance, filled ByRef by ObjectOperationsCPPerfMon during
    ''' Init.
    ''' </summary>
    Dim ConnectMethod As Object
    Dim GetHostDataMethod As Object
    Dim QuitMethod As Object
    Dim retrieveDataMethod As Object
    Dim GenerateGraphMethod As Object
    Dim CreateNewDbMethod As Object
    Dim retrieveMultipleDataItemsMethod As Object
    Dim MixAndDiskInfoMethod As Object


    ''' <summary>
    ''' Members take the implicit values 0 to 7 in this order, and they are compared directly with
    ''' the integers the Python code returns, so reordering or inserting members changes how those
    ''' codes are read.
    ''' </summary>
    Public Enum WinsockConst
        Unknown
        Uninitialized
        Connected
        Disconnected
        FailedConnection
        VersionMisMatch
        NullMsgRecvd
        SendFailed
    End Enum


    ''' <summary>
    ''' Returns True only when every step succeeds. If the class cannot be loaded, Exit Function
    ''' returns the default False, and a runtime error shows a message and also returns False.
    ''' </summary>
    Public Function Init(ByVal txtPythonErr As TextBox) As Boolean
        On Error GoTo PROC_ERR

        Dim ErrMsg As String = ""
        Dim initEngineOptions As New Dictionary(Of String, Object)

        ' The options dictionary is empty, so the engine starts with default settings.
        _engine = Python.CreateEngine(initEngineOptions)
        _runtime = _engine.Runtime

        ' Search paths must be set before the script executes, so that any imports inside it can
        ' resolve.
        IRONPYTHONPATH_envVarSetup()

        _PythonErrorTxtBox = txtPythonErr
        ' SetStreams needs both _runtime and _PythonErrorTxtBox, which is why it runs only after
        ' both have been assigned.
        SetStreams()

        glbEngineOps = _engine.Operations
        ' Loading the assemblies of String and Uri makes their .NET namespaces importable from the
        ' script.
        _runtime.LoadAssembly(GetType(String).Assembly)
        _runtime.LoadAssembly(GetType(Uri).Assembly)

        scope = _runtime.CreateScope()

        Dim sourceCode = GetSourceCode("ClearPathSysMonClass.py")

        ' The module-level method fields are passed ByRef, so a successful load fills all of them
        ' for later use.
        If Not (ObjectOperationsCPPerfMon(sourceCode, ConnectMethod, GetHostDataMethod, retrieveDataMethod, _
                    GenerateGraphMethod, CreateNewDbMethod, retrieveMultipleDataItemsMethod, MixAndDiskInfoMethod, QuitMethod)) Then
            Exit Function
        End If

' Normal flow falls through to here and returns True; it never reaches the error handler below it.
PROC_EXIT:
        Return True
PROC_ERR:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : Init in mdlDynamicObjects" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "Init")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : Init in mdlDynamicObjects" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "Init")
        Else
            MsgBox("Error in procedure : Init in mdlDynamicObjects" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "Init")
        End If
        Return False
    End Function

    ''' <summary>
    ''' Builds the complete module search list and replaces the engine's list with it. The folder
    ''' holding the executable always comes first. For example, IRONPYTHONPATH="A;;B" gives the
    ''' executable folder, then A, then B, because empty segments are skipped.
    ''' </summary>
    Public Sub IRONPYTHONPATH_envVarSetup()
        On Error GoTo PROC_ERR

        Dim ErrMsg As String = ""

        Dim IRONPYTHONPATH_var As String
        Dim SearchPathStringList As List(Of String)
        Dim assLocationAsTxt As String

        ' The full path of the running assembly; only its parent folder is used.
        IRONPYTHONPATH_var = System.Reflection.Assembly.GetExecutingAssembly.Location

        SearchPathStringList = New List(Of String)
        'First add to the search paths the directory our executable is running from
        'this way we can import any python stuff from the same location as the PerformanceDoctor.exe
        assLocationAsTxt = System.IO.Directory.GetParent(IRONPYTHONPATH_var).FullName
        SearchPathStringList.Add(assLocationAsTxt)

        ' Get the environment variable
        IRONPYTHONPATH_var = Environment.GetEnvironmentVariable("IRONPYTHONPATH")
        ' Comparing a String to Nothing treats Nothing as an empty string, so this branch runs
        ' only when the variable is set and not empty.
        If IRONPYTHONPATH_var <> Nothing AndAlso IRONPYTHONPATH_var.Length > 0 Then

            'The engine expects the search paths as a collection of strings,
            'here they are delimited by ";" so we split them and add each path
            For Each foldername As String In IRONPYTHONPATH_var.Split(";"c)
                If (foldername.Length > 0) Then
                    SearchPathStringList.Add(foldername)
                End If
            Next
        Else
            ' This fallback folder is used only when IRONPYTHONPATH is unset or empty.
            SearchPathStringList.Add(mdlGlobalVarsAndlMonitoredVariables.myAppAndUserInfo.PythonLibDirName)
        End If

        'Last Step
        'This sets the ENTIRE list of search paths
        _engine.SetSearchPaths(SearchPathStringList.ToArray)

PROC_EXIT:
        Exit Sub
PROC_ERR:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : IRONPYTHONPATH_envVarSetup" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "IRONPYTHONPATH_envVarSetup")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : IRONPYTHONPATH_envVarSetup" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "IRONPYTHONPATH_envVarSetup")
        Else
            MsgBox("Error in procedure : IRONPYTHONPATH_envVarSetup" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "IRONPYTHONPATH_envVarSetup")
        End If
        Resume PROC_EXIT
    End Sub


    ''' <summary>
    ''' On failure this returns the non-Connected code and also stores it in WinsockStatus. On the
    ''' connected path no return value is assigned, so the Integer result is 0. strHostInfo is
    ''' passed into the Python call and is overwritten with the host info only after a successful
    ''' connect.
    ''' </summary>
    Public Function Connect(ByVal strHostID As String, ByVal intPortNum As Integer, ByVal Version As String, ByRef strHostInfo As String) As Integer
        On Error GoTo PROC_ERR

        Dim ErrMsg As String = ""
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '  HOW TO CALL AN IRONPYTHON SCRIPT CLASS FUNCTION                    +
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        WinsockRslt = _engine.Operations.Invoke(ConnectMethod, strHostID, intPortNum, Version, strHostInfo)
        '+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++

        If WinsockRslt = WinsockConst.Connected Then
            WinsockStatus = WinsockConst.Connected
            ' The host info is read from the Python instance after the connect succeeds, and not
            ' from the ByRef argument.
            strHostInfo = glbEngineOps.Invoke(retrieveDataMethod, "HostInfo")
        Else
            WinsockStatus = WinsockRslt
            Return WinsockStatus
        End If

PROC_EXIT:
        Exit Function
PROC_ERR:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : Connect" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "Connect")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : Connect" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "Connect")
        Else
            MsgBox("Error in procedure : Connect" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "Connect")
        End If
        Resume PROC_EXIT
    End Function

    ''' <summary>
    ''' Runs the script's database creation only while not connected. A truthy Python result means
    ''' failure: its ErrorMsg is shown, data polling is stopped and True is returned.
    ''' </summary>
    Public Function CreateDB() As Boolean
        On Error GoTo PROC_ERR

        Dim ErrMsg As String = ""

        If WinsockStatus <> WinsockConst.Connected Then
            ' A truthy result signals failure.
            If glbEngineOps.Invoke(CreateNewDbMethod) Then

                ErrMsg = glbEngineOps.Invoke(retrieveDataMethod, "ErrorMsg")
                GoTo PROC_ERR
            Else
                frmMainR1.txtPythonStdOut.AppendText("New RRDTool DB created" & vbCrLf)
            End If
        Else
            MsgBox("CreateDB failed because the Socket was connected. " & _
                   "You do not want to be connected and potentially have the dB updating while trying to create a new one. " & _
                   "The Connection Status is = " & CInt(WinsockRslt), MsgBoxStyle.OkOnly, "CreateDB Failed")
        End If

PROC_EXIT:
        ' Success, and a refusal while connected, return False; a failure returns True below.
        Return False
' Failure path: the polling timer is stopped and bolDisableTmrGetData is set so that other code
' can see polling was turned off on purpose.
PROC_ERR:

        frmMainR1.tmrGetData.Enabled = False
        bolDisableTmrGetData = True

        ' tmrOneTime is switched on here.
        frmMainR1.tmrOneTime.Enabled = True
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : CreateDB: Timer will be disabled !" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "CreateDB")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : CreateDB: Timer will be disabled !" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "CreateDB")
        Else
            MsgBox("Error in procedure : CreateDB: Timer will be disabled !" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "CreateDB")
        End If
        Return True
    End Function


    ''' <summary>
    ''' Returns False after a Quit and True when there was no connection to close. WinsockStatus
    ''' becomes Disconnected whatever code Quit returns, and that raw code is kept in WinsockRslt.
    ''' </summary>
    Public Function DisConnect() As Boolean
        On Error GoTo PROC_ERR

        Dim ErrMsg As String = ""

        Dim Engine = _engine.Operations

        If WinsockStatus = WinsockConst.Connected Then
            WinsockRslt = Engine.Invoke(QuitMethod)
            WinsockStatus = WinsockConst.Disconnected

            Return False
        Else
            ' The status is reset to Unknown so that the module no longer assumes any connection
            ' state.
            MsgBox("DisConnect Failed, Result = " & CInt(WinsockRslt), MsgBoxStyle.OkOnly, "Host Connection Failed")
            WinsockStatus = WinsockConst.Unknown
            Return True
        End If
PROC_EXIT:
        Exit Function
PROC_ERR:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : DisConnect" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "DisConnect")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : DisConnect" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "DisConnect")
        Else
            MsgBox("Error in procedure : DisConnect" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "DisConnect")
        End If
        Resume PROC_EXIT
    End Function


    ''' <summary>
    ''' Polls the host once through the script. Returns False on success or on a tolerated error,
    ''' and True after it has disabled polling. Note that the connection test uses WinsockRslt, not
    ''' WinsockStatus.
    ''' </summary>
    Function getHostData() As Boolean
        On Error GoTo PROC_ERR

        Dim index As Integer
        ' Static keeps this count across calls for the life of the process; nothing in this module
        ' resets it.
        Static errCount As Integer
        Dim ErrMsg As String = ""

        If WinsockRslt = WinsockConst.Connected Then
            ' The string argument is a fixed placeholder; a truthy result means the Python call
            ' reported an error.
            If glbEngineOps.Invoke(GetHostDataMethod, "DummyStringParm") Then

                ErrMsg = glbEngineOps.Invoke(retrieveDataMethod, "ErrorMsg")

                ' Errors whose text contains "(minimum one second step)" are counted and logged,
                ' and polling goes on. Any other error text stops polling.
                index = ErrMsg.IndexOf("(minimum one second step)")

                If index <> -1 Then

                    errCount = errCount + 1

                    frmMainR1.txtPythonStdOut.AppendText(errCount & " <= current count of ""one second step"" errors" & vbCrLf)

                Else
                    ' A non-tolerated Python error carries its text in ErrMsg into the shared
                    ' handler, which disables the timer.
                    GoTo PROC_ERR
                End If
            End If
        Else
            ErrMsg = "getHostData failed because the Socket was not connected, Connection Status = " & _
                     CInt(WinsockRslt)
            GoTo PROC_ERR

        End If

' Both success and the tolerated step error end here and return False.
PROC_EXIT:
        Return False
' This is reached for a socket that is not connected, a non-tolerated Python error, or a runtime
' error. Each case stops tmrGetData, sets the flag, starts tmrOneTime and returns True.
PROC_ERR:

        frmMainR1.tmrGetData.Enabled = False
        bolDisableTmrGetData = True

        frmMainR1.tmrOneTime.Enabled = True
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : getHostData: Timer will be disabled !" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "getHostData")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : getHostData: Timer will be disabled !" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "getHostData")
        Else
            MsgBox("Error in procedure : getHostData: Timer will be disabled !" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "getHostData")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Passes the command to the script. Returns True and fills strErrorMsg when the script reports
    ''' failure, and returns False otherwise, including after a runtime error that has been shown in
    ''' a message box.
    ''' </summary>
    Public Function MixAndDiskInfo(ByVal command As String, ByRef strErrorMsg As String) As Boolean
        On Error GoTo PROC_ERR

        Dim ErrMsg As String = ""

        If glbEngineOps.Invoke(MixAndDiskInfoMethod, command) Then
            strErrorMsg = glbEngineOps.Invoke(retrieveDataMethod, "ErrorMsg")
            Return True
        End If

PROC_EXIT:
        Return False
PROC_ERR:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : MixAndDiskInfo" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "MixAndDiskInfo")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : MixAndDiskInfo" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "MixAndDiskInfo")
        Else
            MsgBox("Error in procedure : MixAndDiskInfo" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "MixAndDiskInfo")
        End If
        Resume PROC_EXIT
    End Function

    ''' <summary>
    ''' Reads the instance attribute "Disks" or "Mix" from glbInstance into PythonDict. Returns
    ''' False on success and True for an unrecognised request or a failed read.
    ''' </summary>
    Public Function MixAndDiskInfoRetrieveDict(ByRef WhatToGet As String, ByRef PythonDict As PythonDictionary) As Boolean
        On Error GoTo PROC_ERR

        Dim ErrMsg As String = ""


        ' The prefix test is ordinal and case-sensitive, so "DISKS..." matches but "disks" falls
        ' through to the error branch.
        If WhatToGet.StartsWith("DISKS", StringComparison.Ordinal) Then
            PythonDict = glbEngineOps.GetMember(glbInstance, "Disks")
        ElseIf WhatToGet.StartsWith("MIX", StringComparison.Ordinal) Then
            PythonDict = glbEngineOps.GetMember(glbInstance, "Mix")
        Else
            ErrMsg = "Parameter not ""DISKS"" or ""MIX"" = " & WhatToGet
            GoTo PROC_ERR
        End If

PROC_EXIT:
        Return False
PROC_ERR:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : MixAndDiskInfoRetrieveDict" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "MixAndDiskInfoRetrieveDict")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : MixAndDiskInfoRetrieveDict" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "MixAndDiskInfoRetrieveDict")
        Else
            MsgBox("Error in procedure : MixAndDiskInfoRetrieveDict" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "MixAndDiskInfoRetrieveDict")
        End If
        Return True
    End Function

    ''' <summary>
    ''' Unlike its neighbours, this does not show a message box: any failure is thrown to the caller
    ''' as an ApplicationException, so callers need their own handling.
    ''' </summary>
    Public Function retrieveData(ByVal dataType As String) As Long
        On Error GoTo PROC_ERR

        Dim ErrMsg As String = ""

        Dim Engine = _engine.Operations


        ' The Python result is converted with CLng; a value that cannot convert raises an error
        ' that is rethrown as ApplicationException.
        Return CLng(Engine.Invoke(retrieveDataMethod, dataType))

' A Throw inside an On Error handler leaves the procedure and goes to the caller.
PROC_ERR:
        If ErrMsg <> "" Then
            Throw New ApplicationException("Error in procedure : retrieveData" & vbCrLf & ErrMsg)

        ElseIf Err.Description <> "" Then
            Throw New ApplicationException("Error in procedure : retrieveData" & vbCrLf & Err.Description)

        Else
            Throw New ApplicationException("Error in procedure : retrieveData" & vbCrLf)

        End If
    End Function

    ''' <summary>
    ''' Asks the script to render one graph. The graph type is passed by its enum name, and the
    ''' other settings go in a PythonDictionary. Errors are thrown as ApplicationException, both
    ''' those raised during the call and a truthy failure result from Python.
    ''' </summary>
    Public Function GenerateGraph(ByVal GraphToGenerate As GraphTypes, ByVal GraphEndTime As Date, _
                                  ByVal GraphTimeDiff As Integer, ByVal GraphWidth As Integer) As Boolean

        Dim PgenerateGraphOutput As Boolean
        Dim ErrMsg As String = ""
        Dim Engine = _engine.Operations


        ' Dictionary keys must match the names the Python GenerateGraph reads.
        Dim PGenGraphDict As New PythonDictionary
        Dim strGraphEndTime As String

        Try
            'Build a PythonDictionary used to pass parameters to Python's GenerateGraph Method
            PGenGraphDict.Add("whatGraphWidthPixels", myAppAndUserInfo.GraphWidthPixels)
            PGenGraphDict.Add("whatstartenddiff", myAppAndUserInfo.GraphWidthSecs)

            'Build the EndTime String for the class library that gathers the performance diagnostics
            'Format sent is dd.MM.yyy_HH:mm+ss@
            If mdlGlobalVarsAndlMonitoredVariables.myAppAndUserInfo.GraphEndTimeEnabled Then
                ' Builds an end time like "dd.MM.yyy_HH:mm+ss@" in 24-hour time; for example, a
                ' time of 14:07:09 gives the tail "_14:07+09@". The stored window end time is used
                ' when GraphEndTimeEnabled is set.
                strGraphEndTime = myAppAndUserInfo.GraphEndTimeForWindow.ToString("dd.MM.yyy") & "_" & myAppAndUserInfo.GraphEndTimeForWindow.ToString("HH:mm") & "+" & myAppAndUserInfo.GraphEndTimeForWindow.ToString("ss") & "@"
            Else
                'Use the end time passed in by the caller
                strGraphEndTime = GraphEndTime.ToString("dd.MM.yyy") & "_" & GraphEndTime.ToString("HH:mm") & "+" & GraphEndTime.ToString("ss") & "@"
            End If
            PGenGraphDict.Add("whatendtime", strGraphEndTime)

            ' The enum's ToString gives the member name, which is the graph identifier sent to
            ' Python.
            PgenerateGraphOutput = Engine.Invoke(GenerateGraphMethod, GraphToGenerate.ToString, PGenGraphDict)

        Catch ex As Exception
            ' FormatException turns a Python exception into readable text with its script
            ' traceback.
            Dim FormatExceptionMethod = _engine.GetService(Of ExceptionOperations)()
            Throw New ApplicationException("Exception Occured in ""ops.call to GenerateGraphMethod"": " + FormatExceptionMethod.FormatException(ex))
        End Try

        ' This check sits outside the Try, so this exception is not wrapped a second time by the
        ' Catch above.
        If PgenerateGraphOutput Then
            ErrMsg = glbEngineOps.Invoke(retrieveDataMethod, "ErrorMsg")
            Throw New ApplicationException("Exception Occured in ""GenerateGraph"": " + ErrMsg)
        End If

    End Function

    ''' <summary>
    ''' Runs the script source in the module scope, creates one CPDataGatherer instance, and returns
    ''' that instance's bound methods through the ByRef arguments, which hide the module fields of
    ''' the same names. Returns True on success. If any step fails, for example when the class or a
    ''' method is missing, it shows a message and returns False.
    ''' </summary>
    Public Function ObjectOperationsCPPerfMon(ByVal code As String, ByRef ConnectMethod As Object, _
                                                ByRef GetHostDataMethod As Object, _
                                                ByRef retrieveDataMethod As Object, _
                                                ByRef GenerateGraphMethod As Object, _
                                                ByRef CreateNewDbMethod As Object, _
                                                ByRef retrieveMultipleDataItemsMethod As Object, _
                                                ByRef MixAndDiskInfoMethod As Object, _
                                                ByRef QuitMethod As Object) As Boolean
        On Error GoTo PROC_ERR

        Dim ErrMsg As String = ""

        Dim Engine = _engine.Operations
        ' SourceCodeKind.Statements runs the text as a module body, so the class definition is
        ' placed in the scope.
        Dim humanError = _engine.CreateScriptSourceFromString(code, SourceCodeKind.Statements)

        humanError.Execute(scope)

        ' GetVariable throws if the script did not define this name, which sends control to the
        ' handler.
        Dim DatLogClassCPPerfMon As Object = scope.GetVariable("CPDataGatherer")

        ' Invoking the class object calls its constructor, and the resulting instance is kept in
        ' glbInstance for later member access.
        glbInstance = Engine.Invoke(DatLogClassCPPerfMon)
        ' Each GetMember returns a method bound to glbInstance, so later calls need only their own
        ' arguments.
        ConnectMethod = Engine.GetMember(glbInstance, "Connect")
        GetHostDataMethod = Engine.GetMember(glbInstance, "getHostData")
        retrieveDataMethod = Engine.GetMember(glbInstance, "retrieveData")
        GenerateGraphMethod = Engine.GetMember(glbInstance, "GenerateGraph")
        CreateNewDbMethod = Engine.GetMember(glbInstance, "CreateNewDb")
        retrieveMultipleDataItemsMethod = Engine.GetMember(glbInstance, "retrieveMultipleDataItems")
        MixAndDiskInfoMethod = Engine.GetMember(glbInstance, "MixAndDiskInfo")
        QuitMethod = Engine.GetMember(glbInstance, "Quit")

PROC_EXIT:
        Return True
PROC_ERR:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : ObjectOperationsCPPerfMon" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "ObjectOperationsCPPerfMon")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : ObjectOperationsCPPerfMon" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "ObjectOperationsCPPerfMon")
        Else
            MsgBox("Error in procedure : ObjectOperationsCPPerfMon" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "ObjectOperationsCPPerfMon")
        End If
        Return False
    End Function

    ''' <summary>
    ''' Loads an embedded text resource by file name. The root resource namespace is taken from the
    ''' first resource name and put in front of the file name; for example, a first resource
    ''' "Abc.X.resources" gives "Abc.ClearPathSysMonClass.py". On error it shows a message and
    ''' returns Nothing.
    ''' </summary>
    Public Function GetSourceCode(ByVal filename As String) As String
        On Error GoTo PROC_ERR

        Dim s As IO.Stream
        Dim ErrMsg As String = ""

        Dim asm As System.Reflection.Assembly = System.Reflection.Assembly.GetExecutingAssembly()
        Dim resourceNamesStr As String() = asm.GetManifestResourceNames()

        If Not (resourceNamesStr.Length > 0) Then
            Throw New ApplicationException("Extracting Resource names found none")
        End If
        'Capture the First Segment of the first Resource Name.
        'This is the namespace, which is "PerformanceDoctor"
        Dim FirstSegmentOfResource As String = resourceNamesStr(0)
        Dim FirstSegmentSplit() As String
        'Capture just the First Segment of the Resource
        FirstSegmentSplit = FirstSegmentOfResource.Split(New Char() {"."c})

        If Not (FirstSegmentSplit.Length > 0) Then
            Throw New ApplicationException("First Resource name did not split properly looking for "".""")
        End If

        '***************************************************************************+

        Dim ResourceFilename As String = FirstSegmentSplit(0) & "." & filename
        ' GetManifestResourceStream returns Nothing for an unknown name, and the StreamReader
        ' constructor then throws, which sends control to the handler.
        s = asm.GetManifestResourceStream(ResourceFilename)

        Dim sr As IO.StreamReader
        sr = New IO.StreamReader(s)
        Return sr.ReadToEnd()

' This is reached only after an error; Exit Function returns Nothing for the String result.
PROC_EXIT:
        Exit Function
PROC_ERR:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : GetSourceCode" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "GetSourceCode")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : GetSourceCode" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "GetSourceCode")
        Else
            MsgBox("Error in procedure : GetSourceCode" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "GetSourceCode")
        End If
        Resume PROC_EXIT
    End Function


    ''' <summary>
    ''' Pushes file paths and graph settings from myAppAndUserInfo into attributes of glbInstance.
    ''' Returns False on success, and True after the first missing attribute or failure, so any
    ''' attributes after that one are left unchanged.
    ''' </summary>
    Public Function setHostData() As Boolean

        Dim intDUMMY As Integer
        Dim ex As Exception
        Dim ErrMsg As String = ""
        Dim strDUMMY As String = ""

        Try
            ' TryGetMember is used only as a check that the attribute exists; the value it reads
            ' into the dummy variable is discarded.
            If glbEngineOps.TryGetMember(glbInstance, "RRDBToolName", strDUMMY) Then
                glbEngineOps.SetMember(Of String)(glbInstance, "RRDBToolName", myAppAndUserInfo.RRDToolDir & "\" & myAppAndUserInfo.RRDToolFileName)
            Else
                Throw New ApplicationException("Unable to SetMember ""RRDBToolName"". The variable does not exist in the Class Library Instance")
            End If

            If glbEngineOps.TryGetMember(glbInstance, "RRDBFileName", strDUMMY) Then
                glbEngineOps.SetMember(Of String)(glbInstance, "RRDBFileName", myAppAndUserInfo.DatabaseDir & "\" & myAppAndUserInfo.DatabaseFile)
            Else
                Throw New ApplicationException("Unable to SetMember ""RRDBFileName"". The variable does not exist in the Class Library Instance")
            End If

            ' This attribute gets the directory form with escaped colons, joined to the same
            ' database file name.
            If glbEngineOps.TryGetMember(glbInstance, "RRDBFileNameWithEscapedColon", strDUMMY) Then
                glbEngineOps.SetMember(Of String)(glbInstance, "RRDBFileNameWithEscapedColon", myAppAndUserInfo.DatabaseDirWithEscapedColon & "\" & myAppAndUserInfo.DatabaseFile)
            Else
                Throw New ApplicationException("Unable to SetMember ""RRDBFileNameWithEscapedColon"". The variable does not exist in the Class Library Instance")
            End If

            'diskQGraphName = DISKQUEUEANDDISKTIME
            If glbEngineOps.TryGetMember(glbInstance, "RRDBDiskQGraphName", strDUMMY) Then
                glbEngineOps.SetMember(Of String)(glbInstance, "RRDBDiskQGraphName", myAppAndUserInfo.DiskQGraphFile)
            Else
                Throw New ApplicationException("Unable to SetMember ""RRDBDiskQGraphName"". The variable does not exist in the Class Library Instance")
            End If

            'progUtilGraphName = PROGRAMUTILGRAPH
            If glbEngineOps.TryGetMember(glbInstance, "RRDBProgUtilGraphName", strDUMMY) Then
                glbEngineOps.SetMember(Of String)(glbInstance, "RRDBProgUtilGraphName", myAppAndUserInfo.UtilGraphFile)
            Else
                Throw New ApplicationException("Unable to SetMember ""RRDBProgUtilGraphName"". The variable does not exist in the Class Library Instance")
            End If

            'memoryGraphName = PHYSICALMEMORY
            If glbEngineOps.TryGetMember(glbInstance, "RRDBMemoryGraphName", strDUMMY) Then
                glbEngineOps.SetMember(Of String)(glbInstance, "RRDBMemoryGraphName", myAppAndUserInfo.MemoryGraphFile)
            Else
                Throw New ApplicationException("Unable to SetMember ""RRDBMemoryGraphName"". The variable does not exist in the Class Library Instance")
            End If

            'ioGraphName = "IO"
            If glbEngineOps.TryGetMember(glbInstance, "RRDBIOGraphName", strDUMMY) Then
                glbEngineOps.SetMember(Of String)(glbInstance, "RRDBIOGraphName", myAppAndUserInfo.IOGraphFile)
            Else
                Throw New ApplicationException("Unable to SetMember ""RRDBIOGraphName"". The variable does not exist in the Class Library Instance")
            End If

            ' The two integer attributes get the Orig width values, read through an Integer dummy.
            If glbEngineOps.TryGetMember(glbInstance, "graphStartEndDiff", intDUMMY) Then
                glbEngineOps.SetMember(Of Integer)(glbInstance, "graphStartEndDiff", myAppAndUserInfo.GraphWidthSecsOrig)
            Else
                Throw New ApplicationException("Unable to SetMember ""graphStartEndDiff"". The variable does not exist in the Class Library Instance")
            End If

            If glbEngineOps.TryGetMember(glbInstance, "graphWidthPixels", intDUMMY) Then
                glbEngineOps.SetMember(Of Integer)(glbInstance, "graphWidthPixels", myAppAndUserInfo.GraphWidthPixelsOrig)

            Else
                Throw New ApplicationException("Unable to SetMember ""graphWidthPixels"". The variable does not exist in the Class Library Instance")

            End If

        Catch ex
            ' Catch ex assigns the exception to the local ex declared above, so the handler can
            ' fall back to its message.
            GoTo PROC_ERR
        End Try

        GoTo PROC_EXIT

PROC_ERR:
        ' Assigning to the function name sets the return value to True, and the handler then falls
        ' through to PROC_EXIT.
        setHostData = True
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : setHostData" & vbCrLf & _
                   ErrMsg, MsgBoxStyle.Exclamation, "setHostData")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : setHostData" & vbCrLf & _
                   Err.Description, MsgBoxStyle.Exclamation, "setHostData")
        ElseIf ex.Message <> "" Then
            MsgBox("Error in procedure : setHostData" & vbCrLf & _
                   "This routine got an error. The message returned is:" & vbCrLf & ex.Message, _
                   MsgBoxStyle.Exclamation, "setHostData")
        Else
            MsgBox("Error in procedure : setHostData" & vbCrLf, _
                   MsgBoxStyle.Exclamation, "setHostData")
        End If

' Success jumps here with the default False.
PROC_EXIT:

    End Function

    ''' <summary>
    ''' Routes Python output to the error text box. It needs _runtime and _PythonErrorTxtBox to be
    ''' set first, which is why Init calls it only after assigning both.
    ''' </summary>
    Public Sub SetStreams()
        On Error GoTo PROC_ERR

        Dim PyStream As PythonStream
        Dim ErrMsg As String = ""

        ' One stream object receives both stdout and stderr, so their output is interleaved in a
        ' single box.
        PyStream = New PythonStream(_PythonErrorTxtBox)
        _runtime.IO.SetOutput(PyStream, System.Text.Encoding.UTF8)

        _runtime.IO.SetErrorOutput(PyStream, System.Text.Encoding.UTF8)

PROC_EXIT:
        Exit Sub
PROC_ERR:
        If ErrMsg <> "" Then
            MsgBox("Error in procedure : SetStreams" & vbCrLf & ErrMsg, _
                  MsgBoxStyle.Exclamation, "SetStreams")
        ElseIf Err.Description <> "" Then
            MsgBox("Error in procedure : SetStreams" & vbCrLf & Err.Description, _
                  MsgBoxStyle.Exclamation, "SetStreams")
        Else
            MsgBox("Error in procedure : SetStreams" & vbCrLf, _
                  MsgBoxStyle.Exclamation, "SetStreams")
        End If
        Resume PROC_EXIT
    End Sub

End Module
