''' <summary>
''' Declares a form class that adds no members or behaviour here.
''' </summary>
Public Class frmUnderConstruction

End Class
