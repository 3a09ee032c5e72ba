' Stand-in for the outside progress bar control MG.Controls.BarLib.iBar: it draws
' BarFillProcent (0-100) as a filled bar with the designer's colours.
Namespace MG.Controls.BarLib
    Public Enum BarType
        Horizontal = 0
        Vertical = 1
    End Enum

    Public Class iBar
        Inherits Control

        Private _fill As Single = 0
        Public Property BarBackgroundDark As Color = Color.Gray
        Public Property BarBackgroundLight As Color = Color.WhiteSmoke
        Public Property BarBorderColor As Color = Color.DarkGray
        Public Property BarBorderWidth As Single = 1
        Public Property BarDark As Color = Color.Green
        Public Property BarLight As Color = Color.LightGreen
        Public Property BarMirrorOpacity As Single = 0
        Public Property BarType As BarType = BarType.Horizontal
        Public Property StepInterval As Integer = 100
        Public Property StepSize As Single = 0

        Public Sub New()
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
        End Sub

        Public Property BarFillProcent As Single
            Get
                Return _fill
            End Get
            Set(ByVal value As Single)
                _fill = Math.Max(0, Math.Min(100, value))
                Invalidate()
            End Set
        End Property

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim r As New Rectangle(0, 0, Width - 1, Height - 1)
            If r.Width <= 0 OrElse r.Height <= 0 Then Return
            Using back As New Drawing2D.LinearGradientBrush(r, BarBackgroundLight, BarBackgroundDark, Drawing2D.LinearGradientMode.Vertical)
                e.Graphics.FillRectangle(back, r)
            End Using
            Dim filled As Rectangle
            If BarType = BarType.Vertical Then
                Dim h As Integer = CInt(r.Height * _fill / 100)
                filled = New Rectangle(0, r.Height - h, r.Width, h)
            Else
                filled = New Rectangle(0, 0, CInt(r.Width * _fill / 100), r.Height)
            End If
            If filled.Width > 0 AndAlso filled.Height > 0 Then
                Using bar As New Drawing2D.LinearGradientBrush(r, BarLight, BarDark, Drawing2D.LinearGradientMode.Vertical)
                    e.Graphics.FillRectangle(bar, filled)
                End Using
            End If
            Using pen As New Pen(BarBorderColor, BarBorderWidth)
                e.Graphics.DrawRectangle(pen, r)
            End Using
        End Sub
    End Class
End Namespace
