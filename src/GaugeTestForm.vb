''' <summary>
''' Holds two gauge containers, each with one circular gauge named Default.
''' </summary>
Public Class GaugeTestForm

End Class
