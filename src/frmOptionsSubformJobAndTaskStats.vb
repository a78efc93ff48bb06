''' <summary>
''' Empty class visible only inside its assembly, declaring no members, handlers or state of its
''' own.
''' </summary>
Friend Class frmOptionsSubformJobAndTaskStats

End Class
