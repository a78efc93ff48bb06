' Declares the control fields and shared state of a form that displays I/O statistics through a
' picture box, a statistics combo box and thirteen gauge containers. Dispose releases the
' designer's component container and then always disposes the base form. Public fields hold the
' selected gauge index, the glass-effect flag, graph edge coordinates in pixels (an original set
' and a current set), the last mouse position and the statistic type to display, so other code can
' read and change them.
Imports System.ComponentModel
Imports System.Resources
Imports System.Data.SqlClient
Imports Dundas.Gauges.WinControl


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmIORate
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's disposal run even if disposing the component
        ' container throws.
        Try
            ' The container is disposed only on an explicit Dispose call, when disposing is True,
            ' and only if it was created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents txtStatisticsDisplay As System.Windows.Forms.TextBox
    Friend WithEvents cmbStatToDisplay As System.Windows.Forms.ComboBox
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents mnuSelectAsDefault As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents pctIORate As System.Windows.Forms.PictureBox
    Friend WithEvents mnuGlassEffect As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnGraphUpdate As System.Windows.Forms.Button
    Friend WithEvents txtSelectedMixInfo As System.Windows.Forms.TextBox
    Friend WithEvents txtMixInfoLabel As System.Windows.Forms.TextBox
    Friend WithEvents tlpIOGauge As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents grpIO As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' The thirteen gauge containers are declared out of numeric order; the order has no effect on
    ''' behaviour.
    ''' </summary>
    Friend WithEvents GaugeContainer1 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer13 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer12 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer11 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer10 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer9 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer8 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer7 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer6 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer4 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer5 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer3 As Dundas.Gauges.WinControl.GaugeContainer
    Friend WithEvents GaugeContainer2 As Dundas.Gauges.WinControl.GaugeContainer

    Public IO_IOgauge_MySettingsIndex As Integer = -1 '-1 means not read from My.Settings yet.

    Private IO_IOgauge_FirstIndex As Integer = 1
    ''' <summary>
    ''' Field initializers run in declaration order, so this reads IO_IOgauge_FirstIndex after it is
    ''' set and starts at 1; declared above it, it would read 0.
    ''' </summary>
    Public IO_IOgauge_CurrIndex As Integer = IO_IOgauge_FirstIndex

    Public IO_IOgauge_GlassEffect As Boolean = False

    ''' <summary>
    ''' These _Orig values are stored apart from the matching current edge values below, so both
    ''' sets can be held at once.
    ''' </summary>
    Public X_Left_GraphPixel_Orig_IOfrm As Single
    Public X_Right_GraphPixel_Orig_IOfrm As Single
    Public Y_Top_GraphPixel_Orig_IOfrm As Single
    Public Y_Bot_GraphPixel_Orig_IOfrm As Single
    Public UtilPicCtrlWidth_Orig As Single
    Public UtilPicCtrlHeight_Orig As Single

    Public X_Left_GraphPixel_IOfrm As Single
    Public X_Right_GraphPixel_IOfrm As Single
    Public Y_Top_GraphPixel_IOfrm As Single
    Public Y_Bot_GraphPixel_IOfrm As Single

    Public bolPctControlIsEntered As Boolean


    Public currentX As Single
    Public currentY As Single
    Public GraphWidthTimeSpan As TimeSpan

    Private bolResized As Boolean
    Public SecsPerPixel As Single
    Private strSavedToolTipTask As String

    Public IOStatToDisplay As IOStatType

    ''' <summary>
    ''' The WithEvents control fields are Nothing until assigned, so InitializeComponent must run
    ''' before any other code uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
