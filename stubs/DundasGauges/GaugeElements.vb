' Stand-in for the commercial Dundas gauge control, which can't be had here. It keeps what the
' program sets and paints simply. This file holds the gauge elements: circular gauges with their
' scales, pointers and ranges, state indicators, labels and input values.
Namespace Dundas.Gauges.WinControl

  ''' <summary>
  ''' A round gauge. Location and Size are in percent of the container; PivotPoint is in percent
  ''' of the gauge.
  ''' </summary>
  Public Class CircularGauge
    Inherits GaugeElement

    Public ReadOnly Property BackFrame As New BackFrame(BackFrameShape.Circular, BackFrameStyle.Edged)
    Public ReadOnly Property Location As New GaugeLocation(0, 0)
    Public ReadOnly Property Size As New GaugeSize(100, 100)
    Public ReadOnly Property PivotPoint As New GaugeLocation(50, 50)
    Public ReadOnly Property Pointers As GaugeElementCollection(Of CircularPointer)
    Public ReadOnly Property Scales As GaugeElementCollection(Of CircularScale)
    Public ReadOnly Property Ranges As GaugeElementCollection(Of CircularRange)

    Public Sub New()
      Pointers = New GaugeElementCollection(Of CircularPointer)(Me)
      Scales = New GaugeElementCollection(Of CircularScale)(Me)
      Ranges = New GaugeElementCollection(Of CircularRange)(Me)
    End Sub
  End Class

  ''' <summary>
  ''' A scale. Angles are in degrees, clockwise from straight down; Radius and Width are in percent
  ''' of the gauge's smaller side.
  ''' </summary>
  Public Class CircularScale
    Inherits GaugeElement

    Private _minimum As Double = 0
    Private _maximum As Double = 100
    Private _visible As Boolean = True

    Public Property BorderColor As Color = Color.Empty
    Public Property BorderWidth As Single = 1
    Public ReadOnly Property CustomLabels As GaugeElementCollection(Of CustomLabel)
    Public Property FillColor As Color = Color.Empty
    Public Property FillGradientEndColor As Color = Color.Empty
    Public Property FillGradientType As GradientType = GradientType.None
    Public ReadOnly Property LabelStyle As New LabelStyle()
    Public ReadOnly Property MajorTickMark As New TickMark(MarkerStyle.Rectangle, 3)
    Public ReadOnly Property MinorTickMark As New TickMark(MarkerStyle.Rectangle, 1)
    Public Property Radius As Single = 37
    Public Property ShadowOffset As Single
    Public Property StartAngle As Single = 20
    Public Property SweepAngle As Single = 320
    Public Property Width As Single = 1

    Public Property Minimum As Double
      Get
        Return _minimum
      End Get
      Set(value As Double)
        _minimum = value
        Changed()
      End Set
    End Property

    Public Property Maximum As Double
      Get
        Return _maximum
      End Get
      Set(value As Double)
        _maximum = value
        Changed()
      End Set
    End Property

    Public Property Visible As Boolean
      Get
        Return _visible
      End Get
      Set(value As Boolean)
        _visible = value
        Changed()
      End Set
    End Property

    Public Sub New()
      CustomLabels = New GaugeElementCollection(Of CustomLabel)(Me)
    End Sub
  End Class

  ''' <summary>A needle. It shows Value on the scale named ScaleName (or the first scale).</summary>
  Public Class CircularPointer
    Inherits GaugeElement

    Private _value As Double
    Private _visible As Boolean = True

    Public Property BorderColor As Color = Color.Empty
    Public Property BorderWidth As Single = 1
    Public Property CapFillColor As Color = Color.Empty
    Public Property CapFillGradientEndColor As Color = Color.Empty
    Public Property CapFillGradientType As GradientType = GradientType.None
    Public Property CapVisible As Boolean = True
    Public Property CapWidth As Single = 25
    Public Property DampeningEnabled As Boolean
    Public Property DampeningSweepTime As Double = 1
    Public Property FillColor As Color = Color.Empty
    Public Property FillGradientEndColor As Color = Color.Empty
    Public Property FillGradientType As GradientType = GradientType.None
    Public Property NeedleStyle As NeedleStyle = NeedleStyle.Style4
    Public Property ScaleName As String = "Default"
    Public Property ShadowOffset As Single

    Public Property Value As Double
      Get
        Return _value
      End Get
      Set(value As Double)
        _value = value
        Changed()
      End Set
    End Property

    Public Property Visible As Boolean
      Get
        Return _visible
      End Get
      Set(value As Boolean)
        _visible = value
        Changed()
      End Set
    End Property
  End Class

  Public Class CircularRange
    Inherits GaugeElement

    Public Property BorderColor As Color = Color.Empty
    Public Property BorderWidth As Single = 1
    Public Property FillColor As Color = Color.Empty
    Public Property FillGradientEndColor As Color = Color.Empty
    Public Property FillGradientType As RangeGradientType = RangeGradientType.None
    Public Property StartValue As Double
  End Class

  ''' <summary>A text placed at a value on a scale.</summary>
  Public Class CustomLabel
    Inherits GaugeElement

    Public Property Font As Font = Control.DefaultFont
    Public Property Text As String = ""
    Public Property TextColor As Color = Color.Empty
    Public ReadOnly Property TickMarkStyle As New TickMark(MarkerStyle.Triangle, 3)
  End Class

  ''' <summary>
  ''' A lamp that takes the colour of the state whose range holds Value. Location and Size are in
  ''' percent of Parent ("CircularGauges.name"), or of the container when Parent is empty.
  ''' </summary>
  Public Class StateIndicator
    Inherits GaugeElement

    Private _value As Double
    Private _visible As Boolean = True

    Public Property BorderWidth As Single = 1
    Public ReadOnly Property Location As New GaugeLocation(0, 0)
    Public Property Parent As String = ""
    Public Property ShadowOffset As Single
    Public ReadOnly Property Size As New GaugeSize(10, 10)
    Public ReadOnly Property States As StateCollection

    Public Property Value As Double
      Get
        Return _value
      End Get
      Set(value As Double)
        _value = value
        Changed()
      End Set
    End Property

    Public Property Visible As Boolean
      Get
        Return _visible
      End Get
      Set(value As Boolean)
        _visible = value
        Changed()
      End Set
    End Property

    Public Sub New()
      States = New StateCollection(Me)
    End Sub
  End Class

  Public Class State
    Inherits GaugeElement

    Public Property StartValue As Double = 0
    Public Property EndValue As Double = 100
    Public Property FillColor As Color = Color.Red
    Public Property FillGradientType As GradientType = GradientType.None
  End Class

  Public Class InputValue
    Inherits GaugeElement
  End Class

  ''' <summary>
  ''' A text box on the container. Location and Size are in percent of Parent
  ''' ("CircularGauges.name"), or of the container when Parent is empty.
  ''' </summary>
  Public Class GaugeLabel
    Inherits GaugeElement

    Private _text As String = ""

    Public Property BackColor As Color = Color.Empty
    Public Property BackGradientEndColor As Color = Color.Empty
    Public Property BackGradientType As GradientType = GradientType.None
    Public ReadOnly Property Location As New GaugeLocation(0, 0)
    Public Property Parent As String = ""
    Public ReadOnly Property Size As New GaugeSize(30, 10)
    Public Property TextAlignment As ContentAlignment = ContentAlignment.MiddleCenter
    Public Property TextColor As Color = Color.Empty

    Public Property Text As String
      Get
        Return _text
      End Get
      Set(value As String)
        _text = value
        Changed()
      End Set
    End Property
  End Class

End Namespace
