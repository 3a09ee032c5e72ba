' Stand-in for the outside slider control XComponent.SliderBar.MACTrackBar: a horizontal or
' vertical slider the user drags with the mouse; Value stays within Minimum and Maximum.
Namespace XComponent.SliderBar
    Public Class MACTrackBar
        Inherits Control

        Private _minimum As Integer = 0
        Private _maximum As Integer = 10
        Private _value As Integer = 0
        Private _dragging As Boolean = False

        Public Property BorderColor As Color = Color.Transparent
        Public Property IndentHeight As Integer = 6
        Public Property Orientation As Orientation = Orientation.Horizontal
        ''' <summary>
        ''' TextTickStyle, TickStyle, TickColor, TickHeight and IndentHeight are stored but never
        ''' read in this stub. OnPaint draws only the track line, the knob and the border, while the
        ''' real slider draws its ticks.
        ''' </summary>
        Public Property TextTickStyle As TickStyle = TickStyle.None
        Public Property TickColor As Color = Color.Gray
        Public Property TickHeight As Integer = 2
        Public Property TickStyle As TickStyle = TickStyle.None
        Public Property TrackLineColor As Color = Color.Gray
        Public Property TrackLineHeight As Integer = 5
        Public Property TrackerColor As Color = Color.DimGray
        Public Property TrackerSize As Size = New Size(8, 16)

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        End Sub

        Public Property Minimum As Integer
            Get
                Return _minimum
            End Get
            Set(ByVal value As Integer)
                _minimum = value
                If _maximum < value Then _maximum = value
                Me.Value = _value
            End Set
        End Property

        Public Property Maximum As Integer
            Get
                Return _maximum
            End Get
            Set(ByVal value As Integer)
                _maximum = Math.Max(value, _minimum)
                Me.Value = _value
            End Set
        End Property

        Public Property Value As Integer
            Get
                Return _value
            End Get
            Set(ByVal value As Integer)
                value = Math.Max(_minimum, Math.Min(_maximum, value))
                ' In this stub a changed value only repaints. It raises no ValueChanged or Scroll
                ' event, whether the value changes by code or by dragging, unlike the real slider,
                ' so handlers of those events never run.
                If value <> _value Then
                    _value = value
                    Invalidate()
                End If
            End Set
        End Property

        Private ReadOnly Property TrackLength As Integer
            Get
                If Orientation = Orientation.Horizontal Then Return Math.Max(1, Width - TrackerSize.Width)
                Return Math.Max(1, Height - TrackerSize.Width)
            End Get
        End Property

        Private Function TrackerOffset() As Integer
            If _maximum = _minimum Then Return 0
            Return CInt(CLng(_value - _minimum) * TrackLength / (_maximum - _minimum))
        End Function

        Private Sub SetValueFromPoint(ByVal p As Point)
            Dim pos As Integer = If(Orientation = Orientation.Horizontal, p.X, p.Y) - TrackerSize.Width \ 2
            Value = _minimum + CInt(Math.Round(Math.Max(0, Math.Min(TrackLength, pos)) * (_maximum - _minimum) / TrackLength))
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            If e.Button = MouseButtons.Left AndAlso Enabled Then
                _dragging = True
                SetValueFromPoint(e.Location)
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            If _dragging Then SetValueFromPoint(e.Location)
            MyBase.OnMouseMove(e)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            If _dragging Then SetValueFromPoint(e.Location)
            _dragging = False
            MyBase.OnMouseUp(e)
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            Dim offset As Integer = TrackerOffset()
            Dim tracker As Rectangle
            Using line As New SolidBrush(TrackLineColor), knob As New SolidBrush(If(Enabled, TrackerColor, Color.Silver))
                If Orientation = Orientation.Horizontal Then
                    g.FillRectangle(line, TrackerSize.Width \ 2, (Height - TrackLineHeight) \ 2, TrackLength, TrackLineHeight)
                    tracker = New Rectangle(offset, (Height - TrackerSize.Height) \ 2, TrackerSize.Width, TrackerSize.Height)
                Else
                    g.FillRectangle(line, (Width - TrackLineHeight) \ 2, TrackerSize.Width \ 2, TrackLineHeight, TrackLength)
                    tracker = New Rectangle((Width - TrackerSize.Height) \ 2, offset, TrackerSize.Height, TrackerSize.Width)
                End If
                g.FillRectangle(knob, tracker)
            End Using
            If BorderColor <> Color.Transparent Then
                Using pen As New Pen(BorderColor)
                    g.DrawRectangle(pen, 0, 0, Width - 1, Height - 1)
                End Using
            End If
        End Sub
    End Class
End Namespace
