Imports System.IO

''' <summary>
''' The program keeps its folders beside its executable and reads its settings file from beside its
''' assembly. Under the test host the executable is the host's, so this fixture makes those folders
''' there (and removes what it made afterwards) and runs the tests in the test output folder, where
''' the build puts the shipped PerformanceDoctor.ini.
''' </summary>
Public Class ProgramFolders
  Implements IDisposable

  Private ReadOnly made As New List(Of String)
  Private ReadOnly logsBefore As String()

  Public Sub New()
    Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
    For Each folder In {"Python27", "Python27/Lib", "Graphs", "Databases", "RRDTool"}
      Dim fullPath = Path.Combine(Application.StartupPath, folder)
      If Not Directory.Exists(fullPath) Then
        Directory.CreateDirectory(fullPath)
        made.Insert(0, fullPath)
      End If
    Next
    logsBefore = Directory.GetFiles(Application.StartupPath, "*_PerfDocMixInfo.txt")
    ' As the build does beside the program: RRDTool\RRDTool.exe is this machine's rrdtool.
    Dim link = Path.Combine(Application.StartupPath, "RRDTool", "RRDTool.exe")
    Process.Start(New ProcessStartInfo("/bin/sh", "-c 'ln -sfn ""$(command -v rrdtool)"" """ & link & """'") With {.UseShellExecute = False}).WaitForExit()
  End Sub

  Public Sub Dispose() Implements IDisposable.Dispose
    For Each logFile In Directory.GetFiles(Application.StartupPath, "*_PerfDocMixInfo.txt").Except(logsBefore)
      File.Delete(logFile)
    Next
    For Each folder In made
      Directory.Delete(folder, True)
    Next
  End Sub
End Class

<CollectionDefinition("Program")>
Public Class ProgramCollection
  Implements ICollectionFixture(Of ProgramFolders)
End Class
