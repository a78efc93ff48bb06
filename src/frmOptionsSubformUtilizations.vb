''' <summary>
''' On load, takes its background colour from the globally shared default background colour in the
''' app and user info.
''' </summary>
Public Class frmOptionsSubformUtilizations

    Private Sub frmOptionsSubformUtilizations_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Me.BackColor = mdlGlobalVarsAndlMonitoredVariables.myAppAndUserInfo.DefaultBackGndColor
    End Sub
End Class
