' Stand-in for the commercial Dundas gauge control, which can't be had here. It keeps what the
' program sets and paints simply: each gauge's frame, its scales and needles, the state
' indicators and the labels.
Namespace Dundas.Gauges.WinControl

  Public Class GaugeContainer
    Inherits Control
    Implements System.ComponentModel.ISupportInitialize

    Private initializing As Boolean

    Public ReadOnly Property BackFrame As New BackFrame(BackFrameShape.Rectangular, BackFrameStyle.None)
    Public ReadOnly Property CircularGauges As GaugeElementCollection(Of CircularGauge)
    Public ReadOnly Property Values As GaugeElementCollection(Of InputValue)
    Public ReadOnly Property StateIndicators As GaugeElementCollection(Of StateIndicator)
    Public ReadOnly Property Labels As GaugeElementCollection(Of GaugeLabel)
    ''' <summary>Kept only; the stand-in always paints its own background.</summary>
    Public Property InternalBackgroundPaint As Boolean = True

    Public Sub New()
      SetStyle(ControlStyles.SupportsTransparentBackColor Or ControlStyles.UserPaint Or
               ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or
               ControlStyles.ResizeRedraw, True)
      CircularGauges = New GaugeElementCollection(Of CircularGauge)(Me)
      Values = New GaugeElementCollection(Of InputValue)(Me)
      StateIndicators = New GaugeElementCollection(Of StateIndicator)(Me)
      Labels = New GaugeElementCollection(Of GaugeLabel)(Me)
    End Sub

    Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
      initializing = True
    End Sub

    Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
      initializing = False
      Invalidate()
    End Sub

    Friend Sub Repaint()
      If Not initializing Then Invalidate()
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
      MyBase.OnPaint(e)
      Dim g As Graphics = e.Graphics
      g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
      Dim client As RectangleF = ClientRectangle
      DrawFrame(g, BackFrame, client, False)

      ' Gauge bounds by name, for labels and indicators whose Parent is "CircularGauges.name".
      Dim gaugeBounds As New Dictionary(Of String, RectangleF)(StringComparer.OrdinalIgnoreCase)
      For Each gauge As CircularGauge In CircularGauges
        Dim bounds As RectangleF = PercentRect(client, gauge.Location, gauge.Size)
        gaugeBounds("CircularGauges." & gauge.Name) = bounds
        DrawGauge(g, gauge, bounds)
      Next

      For Each indicator As StateIndicator In StateIndicators
        If Not indicator.Visible Then Continue For
        Dim r As RectangleF = PercentRect(ParentBounds(indicator.Parent, gaugeBounds, client), indicator.Location, indicator.Size)
        Dim value As Double = indicator.Value
        Dim lit As State = indicator.States.LastOrDefault(Function(s) value >= s.StartValue AndAlso value <= s.EndValue)
        If lit IsNot Nothing Then
          Using b As New SolidBrush(lit.FillColor)
            g.FillEllipse(b, r)
          End Using
        End If
        g.DrawEllipse(Pens.DimGray, r)
      Next

      For Each label As GaugeLabel In Labels
        Dim r As RectangleF = PercentRect(ParentBounds(label.Parent, gaugeBounds, client), label.Location, label.Size)
        If Not label.BackColor.IsEmpty Then
          Using b As New SolidBrush(label.BackColor)
            g.FillRectangle(b, r)
          End Using
        End If
        ' The text is about half the label's height, never smaller than the container's font.
        Using b As New SolidBrush(Pick(label.TextColor, ForeColor)), format As StringFormat = AlignmentFormat(label.TextAlignment),
              textFont As New Font(Font.FontFamily, Math.Max(Font.SizeInPoints * g.DpiY / 72, r.Height / 2), Font.Style, GraphicsUnit.Pixel)
          g.DrawString(label.Text, textFont, b, r, format)
        End Using
      Next
    End Sub

    ''' <summary>Draws the gauge's frame, its visible scales and its visible needles.</summary>
    Private Sub DrawGauge(g As Graphics, gauge As CircularGauge, bounds As RectangleF)
      Dim round As Boolean = gauge.BackFrame.FrameShape <> BackFrameShape.Rectangular
      Dim face As RectangleF = bounds
      If round Then
        Dim side As Single = Math.Min(bounds.Width, bounds.Height)
        face = New RectangleF(bounds.X + (bounds.Width - side) / 2, bounds.Y + (bounds.Height - side) / 2, side, side)
      End If
      Dim back As Color = DrawFrame(g, gauge.BackFrame, face, round)
      Dim ink As Color = If(back.GetBrightness() < 0.5F, Color.White, Color.Black)

      ' Percent units and the pivot are taken from the gauge's own bounds.
      Dim unit As Single = Math.Min(bounds.Width, bounds.Height) / 100
      Dim pivot As New PointF(bounds.X + bounds.Width * gauge.PivotPoint.X / 100, bounds.Y + bounds.Height * gauge.PivotPoint.Y / 100)

      ' Only the arc, eleven major ticks and their numbers are drawn for a scale in this stub;
      ' minor tick marks, custom labels and the gauge's Ranges are never painted, unlike the
      ' Dundas control, which draws them all.
      For Each scale As CircularScale In gauge.Scales
        If scale.Visible Then DrawScale(g, scale, pivot, unit, ink)
      Next
      ' Every needle here is one straight line with a round cap, whatever its NeedleStyle, and
      ' gradients, borders, shadows and dampening are ignored, while Dundas draws the chosen
      ' needle style and eases the needle towards a new value when dampening is on.
      For Each pointer As CircularPointer In gauge.Pointers
        If Not pointer.Visible Then Continue For
        Dim scale As CircularScale = If(gauge.Scales.Find(pointer.ScaleName), gauge.Scales.FirstOrDefault())
        If scale Is Nothing Then scale = New CircularScale()
        Dim length As Single = scale.Radius * unit
        Dim angle As Double = AngleOf(scale, pointer.Value)
        Using pen As New Pen(Pick(pointer.FillColor, Color.OrangeRed), Math.Max(2.0F, 2 * unit))
          pen.StartCap = Drawing2D.LineCap.Round
          pen.EndCap = Drawing2D.LineCap.Triangle
          g.DrawLine(pen, PointAt(pivot, length * 0.15F, angle + 180), PointAt(pivot, length, angle))
        End Using
        If pointer.CapVisible Then
          Dim capRadius As Single = Math.Max(3.0F, pointer.CapWidth * length / 200)
          Using b As New SolidBrush(Pick(pointer.CapFillColor, Color.DimGray))
            g.FillEllipse(b, pivot.X - capRadius, pivot.Y - capRadius, 2 * capRadius, 2 * capRadius)
          End Using
        End If
      Next
    End Sub

    ''' <summary>Draws the scale's arc with eleven ticks and a number on every other tick.</summary>
    Private Sub DrawScale(g As Graphics, scale As CircularScale, pivot As PointF, unit As Single, ink As Color)
      Dim radius As Single = scale.Radius * unit
      If radius <= 1 Then Return
      Using arcPen As New Pen(Pick(scale.FillColor, ink), Math.Max(1.0F, scale.Width * unit))
        g.DrawArc(arcPen, pivot.X - radius, pivot.Y - radius, 2 * radius, 2 * radius, scale.StartAngle + 90, scale.SweepAngle)
      End Using
      Dim tickLength As Single = Math.Max(3.0F, scale.MajorTickMark.Length * unit)
      Using tickPen As New Pen(Pick(scale.MajorTickMark.FillColor, ink), Math.Max(1.0F, scale.MajorTickMark.Width * unit / 2)),
            textBrush As New SolidBrush(Pick(scale.LabelStyle.TextColor, ink)),
            textFont As New Font(Font.FontFamily, Math.Max(7.0F, 6 * unit), FontStyle.Regular, GraphicsUnit.Pixel),
            format As New StringFormat() With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
        For i As Integer = 0 To 10
          Dim angle As Double = scale.StartAngle + scale.SweepAngle * i / 10
          If scale.MajorTickMark.Visible Then
            g.DrawLine(tickPen, PointAt(pivot, radius, angle), PointAt(pivot, radius - tickLength, angle))
          End If
          If i Mod 2 = 0 Then
            Dim number As Double = scale.Minimum + (scale.Maximum - scale.Minimum) * i / 10
            g.DrawString(number.ToString("0.##"), textFont, textBrush, PointAt(pivot, radius - tickLength - 6 * unit, angle), format)
          End If
        Next
      End Using
    End Sub

    ''' <summary>
    ''' Fills the back (and the frame ring, when the frame has a style) and returns the colour of
    ''' the back. An unset back colour leaves the container's own background, or is light grey on a
    ''' gauge.
    ''' </summary>
    Private Shared Function DrawFrame(g As Graphics, frame As BackFrame, r As RectangleF, round As Boolean) As Color
      Dim back As Color = Pick(frame.BackColor, If(round, Color.Gainsboro, Color.Empty))
      If frame.FrameStyle <> BackFrameStyle.None Then
        FillShape(g, Pick(frame.FrameColor, Color.DimGray), r, round)
        Dim inset As Single = Math.Max(1.0F, frame.FrameWidth * Math.Min(r.Width, r.Height) / 100)
        r.Inflate(-inset, -inset)
      End If
      If Not back.IsEmpty Then FillShape(g, back, r, round)
      If frame.GlassEffect <> GlassEffect.None AndAlso r.Height > 2 Then
        FillShape(g, Color.FromArgb(50, Color.White), New RectangleF(r.X, r.Y, r.Width, r.Height / 2), round)
      End If
      Return If(back.IsEmpty, Color.White, back)
    End Function

    Private Shared Sub FillShape(g As Graphics, color As Color, r As RectangleF, round As Boolean)
      Using b As New SolidBrush(color)
        If round Then g.FillEllipse(b, r) Else g.FillRectangle(b, r)
      End Using
    End Sub

    Private Shared Function Pick(color As Color, fallback As Color) As Color
      Return If(color.IsEmpty, fallback, color)
    End Function

    Private Shared Function PercentRect(outer As RectangleF, location As GaugeLocation, size As GaugeSize) As RectangleF
      Return New RectangleF(outer.X + outer.Width * location.X / 100, outer.Y + outer.Height * location.Y / 100,
                            outer.Width * size.Width / 100, outer.Height * size.Height / 100)
    End Function

    Private Shared Function ParentBounds(parent As String, gaugeBounds As Dictionary(Of String, RectangleF), client As RectangleF) As RectangleF
      Dim r As RectangleF
      If parent IsNot Nothing AndAlso gaugeBounds.TryGetValue(parent, r) Then Return r
      Return client
    End Function

    ''' <summary>The needle angle of a value, clamped to the scale's ends.</summary>
    Private Shared Function AngleOf(scale As CircularScale, value As Double) As Double
      Dim span As Double = scale.Maximum - scale.Minimum
      Dim fraction As Double = If(span = 0, 0, (value - scale.Minimum) / span)
      Return scale.StartAngle + Math.Min(1, Math.Max(0, fraction)) * scale.SweepAngle
    End Function

    ''' <summary>The point at this distance and angle (degrees, clockwise from straight down).</summary>
    Private Shared Function PointAt(center As PointF, distance As Single, angle As Double) As PointF
      Dim radians As Double = angle * Math.PI / 180
      Return New PointF(CSng(center.X - distance * Math.Sin(radians)), CSng(center.Y + distance * Math.Cos(radians)))
    End Function

    Private Shared Function AlignmentFormat(alignment As ContentAlignment) As StringFormat
      Dim a As Integer = CInt(alignment)
      Dim format As New StringFormat()
      format.Alignment = If((a And &H444) <> 0, StringAlignment.Far, If((a And &H222) <> 0, StringAlignment.Center, StringAlignment.Near))
      format.LineAlignment = If(a >= &H100, StringAlignment.Far, If(a >= &H10, StringAlignment.Center, StringAlignment.Near))
      Return format
    End Function

  End Class

End Namespace
