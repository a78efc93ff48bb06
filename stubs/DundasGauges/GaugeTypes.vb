' Stand-in for the commercial Dundas gauge control, which can't be had here. It keeps what the
' program sets and paints simply. This file holds the enums, the small setting objects reached
' through properties (frames, locations, sizes, tick marks) and the named collections.
Namespace Dundas.Gauges.WinControl

  Public Enum BackFrameShape
    Rectangular
    Circular
    CircularN3
    CircularN4
    Circular_10
  End Enum

  Public Enum BackFrameStyle
    None
    Edged
    Simple
    Thick
  End Enum

  Public Enum GradientType
    None
    TopBottom
    Center
    DiagonalRight
  End Enum

  Public Enum RangeGradientType
    None
  End Enum

  Public Enum GlassEffect
    None
    Simple
    Effect1
    [Default]
  End Enum

  Public Enum NeedleStyle
    Style4
    Tapered
    TaperedWithRoundedPoint
    Style11
  End Enum

  Public Enum MarkerStyle
    None
    Triangle
    Circle
    Star6
    Rectangle
    Trapezoid
  End Enum

  ''' <summary>Background and frame settings of a container or a circular gauge.</summary>
  Public Class BackFrame
    Public Property BackColor As Color = Color.Empty
    Public Property BackGradientEndColor As Color = Color.Empty
    Public Property BackGradientType As GradientType = GradientType.None
    Public Property BorderColor As Color = Color.Empty
    Public Property BorderWidth As Single = 1
    Public Property FrameColor As Color = Color.Empty
    Public Property FrameGradientEndColor As Color = Color.Empty
    Public Property FrameGradientType As GradientType = GradientType.None
    Public Property FrameShape As BackFrameShape
    Public Property FrameStyle As BackFrameStyle
    ''' <summary>Frame thickness in percent of the owner's smaller side.</summary>
    Public Property FrameWidth As Single = 8
    Public Property GlassEffect As GlassEffect = GlassEffect.None

    Friend Sub New(shape As BackFrameShape, style As BackFrameStyle)
      FrameShape = shape
      FrameStyle = style
    End Sub
  End Class

  ''' <summary>A position in percent of the parent's width and height.</summary>
  Public Class GaugeLocation
    Public Property X As Single
    Public Property Y As Single

    Friend Sub New(x As Single, y As Single)
      Me.X = x
      Me.Y = y
    End Sub
  End Class

  ''' <summary>A size in percent of the parent's width and height.</summary>
  Public Class GaugeSize
    Public Property Width As Single
    Public Property Height As Single

    Friend Sub New(width As Single, height As Single)
      Me.Width = width
      Me.Height = height
    End Sub
  End Class

  Public Class LabelStyle
    Public Property TextColor As Color = Color.Empty

    Friend Sub New()
    End Sub
  End Class

  ''' <summary>Tick mark settings of a scale or a custom label. Sizes are in percent.</summary>
  Public Class TickMark
    Public Property BorderColor As Color = Color.Empty
    Public Property BorderWidth As Single = 1
    Public Property FillColor As Color = Color.Empty
    Public Property Length As Single = 6
    Public Property Shape As MarkerStyle
    Public Property Visible As Boolean = True
    Public Property Width As Single

    Friend Sub New(shape As MarkerStyle, width As Single)
      Me.Shape = shape
      Me.Width = width
    End Sub
  End Class

  ''' <summary>
  ''' Base of every named gauge element. An element put into a collection learns its owner, so a
  ''' change that should show (a pointer value, say) can repaint the container it sits in.
  ''' </summary>
  Public MustInherit Class GaugeElement
    Public Property Name As String = ""

    Friend Property Owner As Object

    Friend Sub New()
    End Sub

    Friend Function Container() As GaugeContainer
      Dim o As Object = Owner
      Do While TypeOf o Is GaugeElement
        o = DirectCast(o, GaugeElement).Owner
      Loop
      Return TryCast(o, GaugeContainer)
    End Function

    Friend Sub Changed()
      Dim c As GaugeContainer = Container()
      If c IsNot Nothing Then c.Repaint()
    End Sub
  End Class

  ''' <summary>Elements indexed by position or looked up by Name (ignoring case).</summary>
  Public Class GaugeElementCollection(Of T As GaugeElement)
    Inherits System.Collections.ObjectModel.Collection(Of T)

    Private ReadOnly owner As Object

    Friend Sub New(owner As Object)
      Me.owner = owner
    End Sub

    ''' <summary>The element with this name. An unknown name raises ArgumentException.</summary>
    Default Public Overloads ReadOnly Property Item(name As String) As T
      Get
        Dim found As T = Find(name)
        If found Is Nothing Then Throw New ArgumentException("There is no element named '" & name & "'.", NameOf(name))
        Return found
      End Get
    End Property

    Friend Function Find(name As String) As T
      Return Me.FirstOrDefault(Function(e) String.Equals(e.Name, name, StringComparison.OrdinalIgnoreCase))
    End Function

    Protected Overrides Sub InsertItem(index As Integer, item As T)
      If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
      item.Owner = owner
      MyBase.InsertItem(index, item)
      item.Changed()
    End Sub

    Protected Overrides Sub SetItem(index As Integer, item As T)
      If item Is Nothing Then Throw New ArgumentNullException(NameOf(item))
      item.Owner = owner
      MyBase.SetItem(index, item)
      item.Changed()
    End Sub
  End Class

  Public Class StateCollection
    Inherits GaugeElementCollection(Of State)

    Friend Sub New(owner As Object)
      MyBase.New(owner)
    End Sub

    ''' <summary>Adds a new state with default settings and this name, and returns it.</summary>
    Public Overloads Function Add(name As String) As State
      Dim s As New State With {.Name = name}
      Add(s)
      Return s
    End Function
  End Class

End Namespace
