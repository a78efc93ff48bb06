''' <summary>
''' Shared counters for graphs and gauge containers, both starting at one, with a gauge limit of
''' nine.
''' </summary>
Friend Module mdlDynamicallyChangeGraphControlsGlobals
    Public gintGraphCounter As Integer = 1
    Public GaugeContainerNumber As Integer = 1
    Public GaugeContainerNumberLimit As Integer = 9
End Module
