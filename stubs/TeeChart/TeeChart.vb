' Stand-in for the TeeChart ActiveX chart control: the AxTeeChart.AxTChart wrapper and the TeeChart
' interop types, with only the members the parts' curve pages call. The control draws its series and
' axes itself with GDI+ and raises its mouse events from the real mouse, so a point can be dragged.
' The designers' OcxState is accepted and ignored: series, annotations and header are what the pages
' set in code.

Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms

Namespace TeeChart

    Public Enum EMouseButton
        mbLeft = 0
        mbRight = 1
        mbMiddle = 2
    End Enum

    <Flags>
    Public Enum TShiftState
        ssShift = 1
        ssAlt = 2
        ssCtrl = 4
        ssLeft = 8
        ssRight = 16
        ssMiddle = 32
    End Enum

    ''' <summary>One series: X values in ValueLists(0), Y values in ValueLists(1) (PointValue).</summary>
    Public Class ISeries
        Friend ReadOnly Chart As AxTeeChart.AxTChart
        Friend ReadOnly SeriesColor As Color
        Friend ReadOnly PointColors As New List(Of Color)
        Private _active As Boolean = True
        Private _title As String

        Friend Sub New(chart As AxTeeChart.AxTChart, index As Integer)
            Me.Chart = chart
            Dim palette() As Color = {Color.Red, Color.Green, Color.Blue, Color.Orange, Color.Magenta, Color.Teal}
            SeriesColor = palette(index Mod palette.Length)
            _title = "Series" & index
            ValueLists = New IValueLists(chart)
        End Sub

        Public ReadOnly Property ValueLists As IValueLists

        Public Property Active As Boolean
            Get
                Return _active
            End Get
            Set(value As Boolean)
                _active = value
                Chart.Invalidate()
            End Set
        End Property

        Public Property Title As String
            Get
                Return _title
            End Get
            Set(value As String)
                _title = value
                Chart.Invalidate()
            End Set
        End Property

        Public Property ValueFormat As String = "#,##0.###"

        ''' <summary>Mouse cursor over a point; any value but 0 shows the hand.</summary>
        Public Property Cursor As Integer

        Public Property PointValue(index As Integer) As Double
            Get
                Return ValueLists.Items(1).Value(index)
            End Get
            Set(value As Double)
                ValueLists.Items(1).Value(index) = value
            End Set
        End Property

        Friend ReadOnly Property Count As Integer
            Get
                Return ValueLists.Items(1).Values.Count
            End Get
        End Property

        ''' <summary>Adds a point; Value is an OLE colour for the point (clTeeColor &amp;H20000000 = the series colour).</summary>
        Public Function AddXY(AX As Double, AY As Double, AXLabel As String, Value As Integer) As Integer
            ValueLists.Items(0).Values.Add(AX)
            ValueLists.Items(1).Values.Add(AY)
            PointColors.Add(If(Value = &H20000000, SeriesColor, ColorTranslator.FromOle(Value)))
            Chart.Invalidate()
            Return Count - 1
        End Function

        ''' <summary>Adds NumPoints points from the Y array and the X array (or X = 0, 1, 2 ... without one).</summary>
        Public Sub AddArray(NumPoints As Integer, YArray As Object, Optional XArray As Object = Nothing)
            For i As Integer = 0 To NumPoints - 1
                ValueLists.Items(0).Values.Add(If(XArray Is Nothing, CDbl(i), Convert.ToDouble(XArray(i))))
                ValueLists.Items(1).Values.Add(Convert.ToDouble(YArray(i)))
                PointColors.Add(SeriesColor)
            Next
            Chart.Invalidate()
        End Sub

        Public Sub Clear()
            ValueLists.Items(0).Values.Clear()
            ValueLists.Items(1).Values.Clear()
            PointColors.Clear()
            Chart.Invalidate()
        End Sub

        ''' <summary>Index of the point drawn at or near the screen position X, Y, or -1.</summary>
        Public Function Clicked(X As Integer, Y As Integer) As Integer
            For i As Integer = 0 To Count - 1
                If Math.Abs(CalcXPos(i) - X) <= 5 AndAlso Math.Abs(CalcYPos(i) - Y) <= 5 Then Return i
            Next
            Return -1
        End Function

        Public Function XScreenToValue(ScreenPos As Integer) As Double
            Dim r As Rectangle = Chart.PlotRect
            Dim ax As IAxis = Chart.Axis.Bottom
            Return ax.Minimum + (ScreenPos - r.Left) * (ax.Maximum - ax.Minimum) / Math.Max(1, r.Width)
        End Function

        Public Function YScreenToValue(ScreenPos As Integer) As Double
            Dim r As Rectangle = Chart.PlotRect
            Dim ax As IAxis = Chart.Axis.Left
            Return ax.Minimum + (r.Bottom - ScreenPos) * (ax.Maximum - ax.Minimum) / Math.Max(1, r.Height)
        End Function

        Friend Function CalcXPos(index As Integer) As Integer
            Return Chart.Axis.Bottom.CalcPos(ValueLists.Items(0).Value(index))
        End Function

        Friend Function CalcYPos(index As Integer) As Integer
            Return Chart.Axis.Left.CalcPos(PointValue(index))
        End Function
    End Class

    Public Class IValueLists
        Private ReadOnly _lists() As IValueList

        Friend Sub New(chart As AxTeeChart.AxTChart)
            _lists = {New IValueList(chart), New IValueList(chart)}
        End Sub

        ''' <summary>0 = X values, 1 = Y values.</summary>
        Default Public ReadOnly Property Items(index As Integer) As IValueList
            Get
                Return _lists(index)
            End Get
        End Property
    End Class

    Public Class IValueList
        Friend ReadOnly Values As New List(Of Double)
        Private ReadOnly _chart As AxTeeChart.AxTChart

        Friend Sub New(chart As AxTeeChart.AxTChart)
            _chart = chart
        End Sub

        Public Property Value(index As Integer) As Double
            Get
                Return Values(index)
            End Get
            Set(v As Double)
                Values(index) = v
                _chart.Invalidate()
            End Set
        End Property
    End Class

    Public Class IAxes
        Public ReadOnly Property Left As IAxis
        Public ReadOnly Property Bottom As IAxis

        Friend Sub New(chart As AxTeeChart.AxTChart)
            Left = New IAxis(chart, True)
            Bottom = New IAxis(chart, False)
        End Sub
    End Class

    ''' <summary>An axis. Until SetMinMax (or Minimum/Maximum) is set, it spans the active series' values.</summary>
    Public Class IAxis
        Private ReadOnly _chart As AxTeeChart.AxTChart
        Private ReadOnly _vertical As Boolean
        Private _min As Double
        Private _max As Double
        Private _automatic As Boolean = True

        Friend Sub New(chart As AxTeeChart.AxTChart, vertical As Boolean)
            _chart = chart
            _vertical = vertical
        End Sub

        Public ReadOnly Property Labels As New IAxisLabels

        Public Property Minimum As Double
            Get
                If _automatic Then Return AutoRange(True)
                Return _min
            End Get
            Set(value As Double)
                SetMinMax(value, Maximum)
            End Set
        End Property

        Public Property Maximum As Double
            Get
                If _automatic Then Return AutoRange(False)
                Return _max
            End Get
            Set(value As Double)
                SetMinMax(Minimum, value)
            End Set
        End Property

        Public Sub SetMinMax(AMin As Double, AMax As Double)
            _min = AMin
            _max = AMax
            _automatic = False
            _chart.Invalidate()
        End Sub

        Private Function AutoRange(wantMin As Boolean) As Double
            Dim lo As Double = Double.MaxValue, hi As Double = Double.MinValue
            For Each s As ISeries In _chart.SeriesList
                If Not s.Active Then Continue For
                For Each v As Double In s.ValueLists.Items(If(_vertical, 1, 0)).Values
                    lo = Math.Min(lo, v)
                    hi = Math.Max(hi, v)
                Next
            Next
            If lo > hi Then lo = 0 : hi = 100
            If lo = hi Then lo -= 1 : hi += 1
            Return If(wantMin, lo, hi)
        End Function

        ''' <summary>Screen position of a value on this axis.</summary>
        Friend Function CalcPos(value As Double) As Integer
            Dim r As Rectangle = _chart.PlotRect
            Dim lo As Double = Minimum, span As Double = Maximum - Minimum
            If span = 0 Then span = 1
            Dim p As Double
            If _vertical Then
                p = r.Bottom - (value - lo) * r.Height / span
            Else
                p = r.Left + (value - lo) * r.Width / span
            End If
            Return CInt(Math.Max(-100000, Math.Min(100000, p)))
        End Function
    End Class

    Public Class IAxisLabels
        Public Property ValueFormat As String = "#,##0.###"
    End Class

    Public Class IHeader
        Public ReadOnly Property Text As New IStrings
    End Class

    Public Class IStrings
        Friend ReadOnly Lines As New List(Of String)

        Default Public Property ControlDefault(index As Integer) As String
            Get
                Return If(index < Lines.Count, Lines(index), "")
            End Get
            Set(value As String)
                While Lines.Count <= index
                    Lines.Add("")
                End While
                Lines(index) = value
            End Set
        End Property
    End Class

    Public Class IToolList
        Friend ReadOnly List As New List(Of ITools)

        ''' <summary>Tools are annotations here; the pages use 1 for the Y unit and 2 for the X unit.</summary>
        Public ReadOnly Property Items(index As Integer) As ITools
            Get
                While List.Count <= index
                    List.Add(New ITools)
                End While
                Return List(index)
            End Get
        End Property
    End Class

    Public Class ITools
        Public ReadOnly Property asAnnotation As New IAnnotationTool
    End Class

    Public Class IAnnotationTool
        Public Property Text As String = ""
    End Class

    Public Class ILegend
        Public Property Visible As Boolean
    End Class

    ''' <summary>While Enable is set, a left drag down-right zooms into the box and a drag up-left undoes the zoom.</summary>
    Public Class IZoom
        Public Property Enable As Boolean = True
    End Class

End Namespace

Namespace AxTeeChart

    Public Class ITChartEvents_OnMouseDownEvent
        Public button As TeeChart.EMouseButton
        Public shift As TeeChart.TShiftState
        Public x As Integer
        Public y As Integer
        Public Sub New(button As TeeChart.EMouseButton, shift As TeeChart.TShiftState, x As Integer, y As Integer)
            Me.button = button : Me.shift = shift : Me.x = x : Me.y = y
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseMoveEvent
        Public shift As TeeChart.TShiftState
        Public x As Integer
        Public y As Integer
        Public Sub New(shift As TeeChart.TShiftState, x As Integer, y As Integer)
            Me.shift = shift : Me.x = x : Me.y = y
        End Sub
    End Class

    Public Class ITChartEvents_OnMouseUpEvent
        Public button As TeeChart.EMouseButton
        Public shift As TeeChart.TShiftState
        Public x As Integer
        Public y As Integer
        Public Sub New(button As TeeChart.EMouseButton, shift As TeeChart.TShiftState, x As Integer, y As Integer)
            Me.button = button : Me.shift = shift : Me.x = x : Me.y = y
        End Sub
    End Class

    Public Class AxTChart
        Inherits Control
        Implements ISupportInitialize

        Friend ReadOnly SeriesList As New List(Of TeeChart.ISeries)
        ' Mouse state: the zoom box (left button) and the panning start (right button).
        Private _zoomFrom As Point, _zoomTo As Point, _zooming As Boolean
        Private _panFrom As Point, _panning As Boolean, _panRange() As Double
        Private _unzoomRange() As Double

        Public Shadows Event OnMouseDown(sender As Object, e As ITChartEvents_OnMouseDownEvent)
        Public Shadows Event OnMouseMove(sender As Object, e As ITChartEvents_OnMouseMoveEvent)
        Public Shadows Event OnMouseUp(sender As Object, e As ITChartEvents_OnMouseUpEvent)
        Public Event OnAfterDraw As EventHandler

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
            Axis = New TeeChart.IAxes(Me)
        End Sub

        ''' <summary>The ActiveX persisted state: accepted and ignored.</summary>
        <Browsable(False), DesignerSerializationVisibility(DesignerSerializationVisibility.Hidden)>
        Public Property OcxState As AxHost.State

        Public ReadOnly Property Axis As TeeChart.IAxes
        Public ReadOnly Property Header As New TeeChart.IHeader
        Public ReadOnly Property Tools As New TeeChart.IToolList
        Public ReadOnly Property Legend As New TeeChart.ILegend
        Public ReadOnly Property Zoom As New TeeChart.IZoom
        Public Property ClipPoints As Boolean = True

        ''' <summary>Series number SeriesIndex (created empty on first use).</summary>
        Public Function Series(SeriesIndex As Integer) As TeeChart.ISeries
            While SeriesList.Count <= SeriesIndex
                SeriesList.Add(New TeeChart.ISeries(Me, SeriesList.Count))
            End While
            Return SeriesList(SeriesIndex)
        End Function

        Public Sub Repaint()
            Invalidate()
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>The plotting area inside the axes.</summary>
        Friend ReadOnly Property PlotRect As Rectangle
            Get
                Dim top As Integer = If(Header.Text.Lines.Count > 0, 28, 12) + 14
                Dim right As Integer = If(Legend.Visible, 130, 40)
                Return New Rectangle(60, top, Math.Max(1, Width - 60 - right), Math.Max(1, Height - top - 30))
            End Get
        End Property

        Protected Overrides Sub OnPaint(pe As PaintEventArgs)
            MyBase.OnPaint(pe)
            Dim g As Graphics = pe.Graphics
            Dim r As Rectangle = PlotRect
            Dim f As Font = Font
            Using hf As New Font(f, FontStyle.Bold)
                Dim ht As String = String.Join(" ", Header.Text.Lines)
                Dim hs As SizeF = g.MeasureString(ht, hf)
                g.DrawString(ht, hf, Brushes.Black, (Width - hs.Width) / 2, 6)
            End Using
            DrawAxis(g, r, Axis.Left, True, f)
            DrawAxis(g, r, Axis.Bottom, False, f)
            g.DrawRectangle(Pens.Black, r)
            ' The annotations: 1 above the left axis (Y unit), 2 right of the bottom axis (X unit).
            For i As Integer = 0 To Tools.List.Count - 1
                Dim t As String = Tools.List(i).asAnnotation.Text
                If t = "" Then Continue For
                If i = 2 Then
                    g.DrawString(t, f, Brushes.Black, r.Right + 4, r.Bottom - 8)
                Else
                    g.DrawString(t, f, Brushes.Black, r.Left - 40, r.Top - 16 - 14 * If(i = 1, 0, 1))
                End If
            Next
            Dim saved As Drawing2D.GraphicsState = g.Save()
            If ClipPoints Then g.SetClip(New Rectangle(r.X, r.Y, r.Width + 1, r.Height + 1))
            For Each s As TeeChart.ISeries In SeriesList
                If Not s.Active OrElse s.Count = 0 Then Continue For
                Dim pts(s.Count - 1) As Point
                For i As Integer = 0 To s.Count - 1
                    pts(i) = New Point(s.CalcXPos(i), s.CalcYPos(i))
                Next
                Using p As New Pen(s.SeriesColor, 2)
                    If pts.Length > 1 Then g.DrawLines(p, pts)
                End Using
                If s.Count <= 100 Then
                    For i As Integer = 0 To s.Count - 1
                        Using b As New SolidBrush(s.PointColors(i))
                            g.FillRectangle(b, pts(i).X - 4, pts(i).Y - 4, 9, 9)
                        End Using
                        g.DrawRectangle(Pens.Black, pts(i).X - 4, pts(i).Y - 4, 8, 8)
                    Next
                End If
            Next
            g.Restore(saved)
            If _zooming Then
                Using p As New Pen(Color.Black) With {.DashStyle = Drawing2D.DashStyle.Dash}
                    g.DrawRectangle(p, Math.Min(_zoomFrom.X, _zoomTo.X), Math.Min(_zoomFrom.Y, _zoomTo.Y),
                                    Math.Abs(_zoomTo.X - _zoomFrom.X), Math.Abs(_zoomTo.Y - _zoomFrom.Y))
                End Using
            End If
            If Legend.Visible Then
                Dim y As Integer = r.Top
                For Each s As TeeChart.ISeries In SeriesList
                    If Not s.Active Then Continue For
                    Using b As New SolidBrush(s.SeriesColor)
                        g.FillRectangle(b, r.Right + 8, y + 3, 12, 8)
                    End Using
                    g.DrawString(s.Title, f, Brushes.Black, r.Right + 24, y)
                    y += 16
                Next
            End If
            RaiseEvent OnAfterDraw(Me, EventArgs.Empty)
        End Sub

        Private Sub DrawAxis(g As Graphics, r As Rectangle, ax As TeeChart.IAxis, vertical As Boolean, f As Font)
            Dim lo As Double = ax.Minimum, hi As Double = ax.Maximum
            If Double.IsNaN(lo) OrElse Double.IsNaN(hi) OrElse Double.IsInfinity(hi - lo) OrElse hi <= lo Then Exit Sub
            ' The smallest round step (1, 2 or 5 times a power of ten) giving at most about 8 or 10 labels.
            Dim raw As Double = (hi - lo) / If(vertical, 8, 10)
            Dim mag As Double = Math.Pow(10, Math.Floor(Math.Log10(raw)))
            Dim stp As Double = mag
            For Each m As Double In {2, 5, 10}
                If stp < raw Then stp = mag * m
            Next
            Dim v As Double = Math.Ceiling(lo / stp) * stp
            While v <= hi + stp * 0.000001
                Dim txt As String = v.ToString(ax.Labels.ValueFormat)
                Dim ts As SizeF = g.MeasureString(txt, f)
                Dim p As Integer = ax.CalcPos(v)
                If vertical Then
                    g.DrawLine(Pens.Gainsboro, r.Left, p, r.Right, p)
                    g.DrawLine(Pens.Black, r.Left - 4, p, r.Left, p)
                    g.DrawString(txt, f, Brushes.Black, r.Left - 6 - ts.Width, p - ts.Height / 2)
                Else
                    g.DrawLine(Pens.Gainsboro, p, r.Top, p, r.Bottom)
                    g.DrawLine(Pens.Black, p, r.Bottom, p, r.Bottom + 4)
                    g.DrawString(txt, f, Brushes.Black, p - ts.Width / 2, r.Bottom + 6)
                End If
                v += stp
            End While
        End Sub

        Private Shared Function Button(b As MouseButtons) As TeeChart.EMouseButton
            If b = MouseButtons.Right Then Return TeeChart.EMouseButton.mbRight
            If b = MouseButtons.Middle Then Return TeeChart.EMouseButton.mbMiddle
            Return TeeChart.EMouseButton.mbLeft
        End Function

        Private Shared Function Shift() As TeeChart.TShiftState
            Dim s As TeeChart.TShiftState = 0
            If (ModifierKeys And Keys.Shift) <> 0 Then s = s Or TeeChart.TShiftState.ssShift
            If (ModifierKeys And Keys.Alt) <> 0 Then s = s Or TeeChart.TShiftState.ssAlt
            If (ModifierKeys And Keys.Control) <> 0 Then s = s Or TeeChart.TShiftState.ssCtrl
            Return s
        End Function

        Private Function Ranges() As Double()
            Return {Axis.Left.Minimum, Axis.Left.Maximum, Axis.Bottom.Minimum, Axis.Bottom.Maximum}
        End Function

        Private Sub SetRanges(r() As Double)
            Axis.Left.SetMinMax(r(0), r(1))
            Axis.Bottom.SetMinMax(r(2), r(3))
        End Sub

        Private Sub Chart_MouseDown(sender As Object, e As MouseEventArgs) Handles Me.MouseDown
            RaiseEvent OnMouseDown(Me, New ITChartEvents_OnMouseDownEvent(Button(e.Button), Shift(), e.X, e.Y))
            ' The page's handler decides first (it turns zoom off while a point is grabbed).
            If e.Button = MouseButtons.Left AndAlso Zoom.Enable Then
                _zooming = True : _zoomFrom = e.Location : _zoomTo = e.Location
            ElseIf e.Button = MouseButtons.Right Then
                _panning = True : _panFrom = e.Location : _panRange = Ranges()
            End If
        End Sub

        Private Sub Chart_MouseMove(sender As Object, e As MouseEventArgs) Handles Me.MouseMove
            Dim hand As Boolean = False
            For Each s As TeeChart.ISeries In SeriesList
                If s.Active AndAlso s.Cursor <> 0 AndAlso s.Clicked(e.X, e.Y) >= 0 Then hand = True
            Next
            Cursor = If(hand, Cursors.Hand, Cursors.Default)
            RaiseEvent OnMouseMove(Me, New ITChartEvents_OnMouseMoveEvent(Shift(), e.X, e.Y))
            Dim r As Rectangle = PlotRect
            If _zooming Then
                _zoomTo = e.Location
                Invalidate()
            ElseIf _panning Then
                Dim dy As Double = (e.Y - _panFrom.Y) * (_panRange(1) - _panRange(0)) / r.Height
                Dim dx As Double = (_panFrom.X - e.X) * (_panRange(3) - _panRange(2)) / r.Width
                SetRanges({_panRange(0) + dy, _panRange(1) + dy, _panRange(2) + dx, _panRange(3) + dx})
            End If
        End Sub

        Private Sub Chart_MouseUp(sender As Object, e As MouseEventArgs) Handles Me.MouseUp
            RaiseEvent OnMouseUp(Me, New ITChartEvents_OnMouseUpEvent(Button(e.Button), Shift(), e.X, e.Y))
            If _zooming Then
                _zooming = False
                Dim s As TeeChart.ISeries = Series(0)
                If e.X > _zoomFrom.X + 5 AndAlso e.Y > _zoomFrom.Y + 5 Then
                    If _unzoomRange Is Nothing Then _unzoomRange = Ranges()
                    SetRanges({s.YScreenToValue(e.Y), s.YScreenToValue(_zoomFrom.Y), s.XScreenToValue(_zoomFrom.X), s.XScreenToValue(e.X)})
                ElseIf (e.X < _zoomFrom.X - 5 OrElse e.Y < _zoomFrom.Y - 5) AndAlso _unzoomRange IsNot Nothing Then
                    SetRanges(_unzoomRange)
                    _unzoomRange = Nothing
                End If
                Invalidate()
            End If
            _panning = False
        End Sub
    End Class

End Namespace
