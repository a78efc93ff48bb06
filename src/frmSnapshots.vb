' Windows Forms designer half of the snapshots form, holding its control fields, its disposal
' override and the starting indexes kept separately for process and I/O snapshots.
Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSnapshots
    Inherits System.Windows.Forms.Form

    Dim i As Integer
    Dim SNAP_Proc_FirstIndex As Integer = 1
    ''' <summary>
    ''' Field initializers run in declaration order, so this starts at 1, copied from the field
    ''' above.
    ''' </summary>
    Public SNAP_Proc_CurrIndex As Integer = SNAP_Proc_FirstIndex
    ''' <summary>
    ''' Starts at -1, below the first index.
    ''' </summary>
    Public SNAP_Proc_MySettingsIndex As Integer = -1
    Public SNAP_GlassEffect As Boolean = False

    Dim SNAP_IO_FirstIndex As Integer = 14
    ''' <summary>
    ''' Starts at 14, copied from the I/O first index.
    ''' </summary>
    Public SNAP_IO_CurrIndex As Integer = SNAP_IO_FirstIndex
    Public SNAP_IO_MySettingsIndex As Integer = -1

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally lets base disposal run even if disposing the component container throws.
        Try
            ' Components are disposed only on explicit disposal, not when disposing is False.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblTotalMem As System.Windows.Forms.Label
    Friend WithEvents pctIOGraph As System.Windows.Forms.PictureBox
    Friend WithEvents ShapeContainer1 As Microsoft.VisualBasic.PowerPacks.ShapeContainer
    Friend WithEvents RectangleShape1 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents RectangleShape2 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents RectangleShape3 As Microsoft.VisualBasic.PowerPacks.RectangleShape
    Friend WithEvents Label39 As System.Windows.Forms.Label

End Class
