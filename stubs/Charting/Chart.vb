' Stand-in for the Windows Forms chart control (System.Windows.Forms.DataVisualization.Charting).
' Mono's own assembly throws NotImplementedException as soon as a chart area, a series or a point is
' added, so this assembly, under a name of its own, holds only what the program uses: a Chart that
' keeps its areas, legends and series and draws its pie series, one slice per point in proportion
' to its value, in the point's colour.
Imports System.ComponentModel

Namespace System.Windows.Forms.DataVisualization.Charting

  ''' <summary>
  ''' Keeps chart areas, legends and series but paints only pie series, each filling the same
  ''' centred square with slices running clockwise from the top. Unlike the library chart, areas,
  ''' legends and the BackColor, BackSecondaryColor and BorderlineColor settings are stored but
  ''' never drawn, and series of other types are skipped.
  ''' </summary>
  Public Enum SeriesChartType
    Pie = 17
  End Enum

  ''' <summary>A list whose items can also be looked up by their Name.</summary>
  Public Class NamedElementCollection(Of T As ChartNamedElement)
    Inherits List(Of T)
    Private ReadOnly owner As Control

    Friend Sub New(owner As Control)
      Me.owner = owner
    End Sub

    ''' <summary>
    ''' There is no duplicate-name check here, unlike the library collection, which throws
    ''' ArgumentException when the name is already in use.
    ''' </summary>
    Public Shadows Sub Add(element As T)
      element.Owner = owner
      MyBase.Add(element)
    End Sub

    Default Public Overloads ReadOnly Property Item(name As String) As T
      Get
        Dim found = Find(Function(element) element.Name = name)
        If found Is Nothing Then Throw New ArgumentException("No chart element named """ & name & """.")
        Return found
      End Get
    End Property
  End Class

  Public MustInherit Class ChartNamedElement
    Public Property Name As String
    Friend Owner As Control
  End Class

  Public Class ChartArea
    Inherits ChartNamedElement
    Public Property BackColor As Color
  End Class

  Public Class Legend
    Inherits ChartNamedElement
    Public Property Enabled As Boolean = True
  End Class

  Public Class DataPoint
    Public Property Label As String
    Public Property YValue As Double
    Public Property Color As Color = Color.Empty
  End Class

  Public Class DataPointCollection
    Inherits List(Of DataPoint)
    Private ReadOnly series As Series

    Friend Sub New(series As Series)
      Me.series = series
    End Sub

    ''' <summary>Replaces the points with one per pair of label and value.</summary>
    Public Sub DataBindXY(xValues As IEnumerable, yValues As IEnumerable)
      Clear()
      Dim labels = xValues.Cast(Of Object)().ToList()
      Dim values = yValues.Cast(Of Object)().ToList()
      For i = 0 To Math.Min(labels.Count, values.Count) - 1
        Add(New DataPoint With {.Label = CStr(labels(i)), .YValue = CDbl(values(i))})
      Next
      series.Owner?.Invalidate()
    End Sub
  End Class

  Public Class Series
    Inherits ChartNamedElement

    Private ReadOnly properties As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
    Public Property ChartArea As String
    Public Property Legend As String
    Public Property ChartType As SeriesChartType
    Public ReadOnly Property Points As DataPointCollection

    Public Sub New()
      Points = New DataPointCollection(Me)
    End Sub

    ''' <summary>The custom properties as "Name=Value, Name=Value".</summary>
    Public Property CustomProperties As String
      Get
        Return String.Join(", ", properties.Select(Function(p) p.Key & "=" & p.Value))
      End Get
      Set(value As String)
        properties.Clear()
        For Each pair In value.Split(","c)
          Dim parts = pair.Split("="c)
          If parts.Length = 2 Then properties(parts(0).Trim) = parts(1).Trim
        Next
      End Set
    End Property

    ''' <summary>One custom property, e.g. PieLabelStyle; Nothing when it was never set.</summary>
    Default Public Property Item(name As String) As String
      Get
        Dim value As String = Nothing
        properties.TryGetValue(name, value)
        Return value
      End Get
      Set(value As String)
        properties(name) = value
      End Set
    End Property
  End Class

  Public Class Chart
    Inherits Control
    Implements ISupportInitialize

    Public ReadOnly Property ChartAreas As NamedElementCollection(Of ChartArea)
    Public ReadOnly Property Legends As NamedElementCollection(Of Legend)
    Public ReadOnly Property Series As NamedElementCollection(Of Series)
    Public Property BackSecondaryColor As Color
    Public Property BorderlineColor As Color

    Public Sub New()
      ChartAreas = New NamedElementCollection(Of ChartArea)(Me)
      Legends = New NamedElementCollection(Of Legend)(Me)
      Series = New NamedElementCollection(Of Series)(Me)
      SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
    End Sub

    Public Sub BeginInit() Implements ISupportInitialize.BeginInit
    End Sub

    Public Sub EndInit() Implements ISupportInitialize.EndInit
      Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
      MyBase.OnPaint(e)
      Dim area = Math.Min(ClientSize.Width, ClientSize.Height) - 4
      If area <= 0 Then Return
      Dim bounds As New Rectangle((ClientSize.Width - area) \ 2, (ClientSize.Height - area) \ 2, area, area)
      For Each pie In Series.Where(Function(s) s.ChartType = SeriesChartType.Pie)
        Dim total = pie.Points.Sum(Function(p) Math.Max(p.YValue, 0))
        If total <= 0 Then Continue For
        Dim startAngle As Single = -90
        For Each point In pie.Points
          Dim sweep = CSng(360 * Math.Max(point.YValue, 0) / total)
          ' A point with no colour is painted in the control's ForeColor, where the library chart
          ' would take a colour from its palette.
          Using brush As New SolidBrush(If(point.Color.IsEmpty, ForeColor, point.Color))
            e.Graphics.FillPie(brush, bounds, startAngle, sweep)
          End Using
          If pie("PieLabelStyle") <> "Disabled" AndAlso sweep > 0 Then
            Dim middle = (startAngle + sweep / 2) * Math.PI / 180
            Dim at As New PointF(CSng(bounds.X + area / 2 + Math.Cos(middle) * area / 4),
                                 CSng(bounds.Y + area / 2 + Math.Sin(middle) * area / 4))
            Dim size = e.Graphics.MeasureString(point.Label, Font)
            e.Graphics.DrawString(point.Label, Font, Brushes.Black, at.X - size.Width / 2, at.Y - size.Height / 2)
          End If
          startAngle += sweep
        Next
      Next
    End Sub
  End Class

End Namespace
