''' <summary>
''' Shows a video in a user control and overlays four draggable lines, one per edge, that mark how
''' many pixels to crop from the top, bottom, left and right. Each edge's value can arrive two ways:
''' setting a Crop_* property moves the line, while dragging the line computes the value and raises
''' the matching crop event. Both ways measure from a zero point that the first Crop_* set takes
''' from the line's current position, so each property should be set once before the user drags.
''' Each edge has a Drag* flag that is true between MouseDown and MouseUp, and the property setters
''' leave the line alone while it is set. Playback position and time from the embedded player are
''' passed on through the ShowPostion and ShowTime events.
''' </summary>
Public Class CropVideo

    '需要seek的位置
#Region "需要"
    Private _videoURL As String
    '裁剪标记的原始值
    Private originalTop, originalBottom, originalRight, originalLeft As Integer
    '上、左、右、下，4个label的当前位置
    Private _currentPositionTop As Integer
    Private _currentPositionBottom As Integer
    Private _currentPositionLeft As Integer
    Private _currentPositionRight As Integer
    '文本框初识值
    Private _InitTop As Short = 0
    Private _InitBottom As Short = 0
    Private _InitLeft As Short = 0
    Private _InitRight As Short = 0
    '当前播放时间
    Private _currentPlayTime As String
    Private _currentPosition As Integer
#End Region


    Dim _top As Short = 0
    Dim _bottom As Short = 0
    Dim _left As Short = 0
    Dim _right As Short = 0
    ''' <summary>
    ''' These flags stay true until the matching Crop_* setter first runs and records that edge's
    ''' zero point.
    ''' </summary>
    Dim _isfirstTop As Boolean = True
    Dim _isfirstLeft As Boolean = True
    Dim _isfirstRight As Boolean = True
    Dim _isfirstBottom As Boolean = True
#Region "定义事件"

    ' 用于ToolTip显示当前video的播放时间
    ' 触发后在requestseek中handle这个事件，使得显示时间的toolTip能即时更新
    Public Event ShowPostion As EventHandler
    ' 用于ToolTip显示当前video的播放时间
    ' 触发后在requestseek中handle这个事件，使得显示时间的toolTip能即时更新
    Public Event ShowTime As EventHandler
    ''' <summary>
    ''' Raised with the dragged label and its mouse arguments when a drag gives a non-negative crop
    ''' value; the value itself is read from the matching Crop_* property.
    ''' </summary>
    Public Event cropTop As EventHandler
    Public Event cropBottom As EventHandler
    Public Event cropLeft As EventHandler
    Public Event cropRight As EventHandler
#End Region

    Public Sub stopVideo()
        VideoPlayer1.Stop_Video(True)
    End Sub
    Public Sub Init_Player()
        Try

            ' An exception from loading is logged; the caller is not told of a failed load.
            VideoPlayer1.Load_Video(_videoURL)

        Catch ex As Exception
            Log("Load video error " & ex.Message, True)
        End Try
    End Sub

#Region "裁剪代码部分"

    '修改裁剪标记时的线颜色
    Public Sub lableDrag_Color(ByVal color As Color)
        lblDragTop.BackColor = color
        lblDragBottom.BackColor = color
        lblDragRight.BackColor = color
        lblDragLeft.BackColor = color
    End Sub


    ''' <summary>
    ''' Sets the line thickness: height for the horizontal top and bottom lines, width for the
    ''' vertical left and right lines.
    ''' </summary>
    Public Sub lableDrag_width(ByVal width As Short)
        lblDragTop.Height = width
        lblDragBottom.Height = width
        lblDragRight.Width = width
        lblDragLeft.Width = width
    End Sub

    ''' <summary>
    ''' Each flag is true from MouseDown to MouseUp on its line. MouseMove acts only while it is
    ''' set, and the Crop_* setters skip moving the line while it is set.
    ''' </summary>
    Private DragTop As Boolean
    Private DragLeft As Boolean
    Private DragRight As Boolean
    Private DragBottom As Boolean


#Region "DragDrop TOP"

    Private Sub lblDragTop_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragTop.MouseMove
        If Me.DragTop Then
            ' e.Y is the mouse offset inside the label, so adding it moves the panel by the
            ' distance the mouse moved. The line is then placed just below the panel.
            Panel_Top.Top = Panel_Top.Top + e.Y
            lblDragTop.Top = Panel_Top.Height + Panel_Top.Top

            ' Positions above the zero point are shown but not reported, so _top keeps the last
            ' non-negative value.
            If Not lblDragTop.Top - originalTop < 0 Then
                _top = lblDragTop.Top - originalTop
                RaiseEvent cropTop(sender, e)
                lblTop.Text = _top
            End If

        End If
    End Sub

    Private Sub lblDragTop_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragTop.MouseDown
        Me.DragTop = True
    End Sub

    Private Sub lblDragTop_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragTop.MouseUp
        Me.DragTop = False
        ' Releasing above the zero point snaps the line back to it and reports a crop of 0. A
        ' release at or below the zero point keeps the last value from MouseMove and raises
        ' nothing.
        If lblDragTop.Top < originalTop Then
            lblDragTop.Top = originalTop
            Panel_Top.Top = originalTop - Panel_Top.Height

            If Not lblDragTop.Top - originalTop < 0 Then

                _top = lblDragTop.Top - originalTop
                RaiseEvent cropTop(sender, e)
                lblTop.Text = _top
            End If


        End If
    End Sub

#End Region

#Region "DragDrop Bottom"

    Private Sub lblDragBottom_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragBottom.MouseMove
        If Me.DragBottom Then

            lblDragBottom.Top = lblDragBottom.Top + e.Y
            Panel_Bottom.Top = Panel_Bottom.Top + e.Y

            ' The bottom value grows as the line moves up. With originalBottom 300 and the line at
            ' 280, the crop is 0 - (280 - 300) = 20.
            If Not 0 - (lblDragBottom.Top - originalBottom) < 0 Then

                _bottom = 0 - (lblDragBottom.Top - originalBottom)
                RaiseEvent cropBottom(sender, e)
                lblBottom.Text = _bottom
            End If


        End If
    End Sub

    Private Sub DragBottom_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragBottom.MouseDown
        Me.DragBottom = True
    End Sub

    Private Sub DragBottom_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragBottom.MouseUp

        Me.DragBottom = False
        ' A line at or below its zero point snaps back to it. The report below runs on every
        ' release, because after the snap the value can no longer be negative.
        If lblDragBottom.Top >= originalBottom Then

            lblDragBottom.Top = originalBottom
            Panel_Bottom.Top = originalBottom + lblDragBottom.Height
        End If

        If Not 0 - (lblDragBottom.Top - originalBottom) < 0 Then
            _bottom = 0 - (lblDragBottom.Top - originalBottom)
            RaiseEvent cropBottom(sender, e)
            lblBottom.Text = _bottom
        End If


    End Sub
#End Region

#Region "DragDrop Left"

    Private Sub lblDragLeft_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragLeft.MouseMove
        If Me.DragLeft Then


            ' The line moves first and the panel is placed to its left, which is the reverse of
            ' the order used for the top edge.
            lblDragLeft.Left = lblDragLeft.Left + e.X
            Panel_Left.Left = lblDragLeft.Left - Panel_Left.Width


            If Not lblDragLeft.Left - originalLeft < 0 Then
                _left = lblDragLeft.Left - originalLeft
                RaiseEvent cropLeft(sender, e)
                lblLeft.Text = _left
            End If


        End If
    End Sub

    Private Sub lblDragLeft_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragLeft.MouseDown
        Me.DragLeft = True
    End Sub

    Private Sub lblDragLeft_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragLeft.MouseUp
        Me.DragLeft = False
        ' A line released at or left of the zero point is clamped back to it, and this reports 0.
        If lblDragLeft.Left <= originalLeft Then

            lblDragLeft.Left = originalLeft
            Panel_Left.Left = originalLeft - Panel_Left.Width

            If Not lblDragLeft.Left - originalLeft < 0 Then
                _left = lblDragLeft.Left - originalLeft
                RaiseEvent cropLeft(sender, e)
                lblLeft.Text = _left
            End If


        End If
    End Sub
#End Region

#Region "DragDrop Right"

    Private Sub lblDragRight_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragRight.MouseMove
        If Me.DragRight Then
            Panel_Right.Left = Panel_Right.Left + e.X
            lblDragRight.Left = lblDragRight.Left + e.X

            ' This mirrors the bottom edge: moving the line left from originalRight raises the
            ' crop, so moving from 500 to 470 gives 30.
            If Not 0 - (lblDragRight.Left - originalRight) < 0 Then
                _right = 0 - (lblDragRight.Left - originalRight)
                RaiseEvent cropRight(sender, e)
                lblRight.Text = _right
            End If

        End If
    End Sub

    Private Sub lblDragRight_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragRight.MouseDown
        Me.DragRight = True
    End Sub

    Private Sub lblDragRight_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lblDragRight.MouseUp
        Me.DragRight = False
        ' Only a release at or right of the zero point snaps back and reports 0. Otherwise the
        ' value from MouseMove stands.
        If lblDragRight.Left >= originalRight Then

            lblDragRight.Left = originalRight
            Panel_Right.Left = originalRight + lblDragRight.Width
            If Not 0 - (lblDragRight.Left - originalRight) < 0 Then
                _right = 0 - (lblDragRight.Left - originalRight)
                RaiseEvent cropRight(sender, e)
                lblRight.Text = _right
            End If

        End If
    End Sub
#End Region

    Private Sub Crop_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lableDrag_Color(Color.WhiteSmoke)
        lableDrag_width(5)
        ' These use originalTop and originalLeft as they are at load time; before any Crop_Top or
        ' Crop_Left set, both are 0.
        Panel_Top.Top = originalTop - Panel_Top.Height
        Panel_Left.Left = originalLeft - Panel_Left.Width
    End Sub

#End Region


#Region "加载视频部分"
    Private Sub VideoPlayer1_showPosition(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoPlayer1.showPosition
        RaiseEvent ShowPostion(sender, e)
    End Sub

    Private Sub VideoPlayer1_showTime(ByVal sender As Object, ByVal e As System.EventArgs) Handles VideoPlayer1.showTime
        ' The player's time is copied before ShowTime is raised, so handlers that read
        ' CurrentPlayTime see the new value.
        Me.CurrentPlayTime = VideoPlayer1.CurrentPlayTime
        RaiseEvent ShowTime(sender, e)
    End Sub
#End Region

#Region "需要"
    Public Property CurrentPlayTime() As String
        Get
            Return _currentPlayTime
        End Get
        Set(ByVal Value As String)
            _currentPlayTime = Value
        End Set
    End Property

    Public ReadOnly Property videoWidth() As String
        Get
            ' Returns 10 less than the control's own width, converted to text; videoHeight does
            ' the same with the height.
            Return Width - 10

        End Get
    End Property
    Public ReadOnly Property videoHeight() As String
        Get
            Return Height - 10
        End Get
    End Property
    Public WriteOnly Property videourl() As String
        Set(ByVal Value As String)
            ' Each assignment loads the new video right away through Init_Player.
            _videoURL = Value
            Init_Player()
        End Set
    End Property

    Public WriteOnly Property Crop_LineColor() As Short
        Set(ByVal Value As Short)
            ' Values 0 to 7 pick a line color; any other value leaves the current color unchanged.
            Select Case Value
                Case 0
                    lableDrag_Color(System.Drawing.Color.White)
                Case 1
                    lableDrag_Color(System.Drawing.Color.Black)
                Case 2
                    lableDrag_Color(Color.Blue)
                Case 3
                    lableDrag_Color(Color.Green)
                Case 4
                    lableDrag_Color(Color.Red)
                Case 5
                    lableDrag_Color(Color.Aqua)
                Case 6
                    lableDrag_Color(Color.Beige)
                Case 7
                    lableDrag_Color(Color.DarkMagenta)
            End Select
        End Set
    End Property

#End Region


#Region "裁剪设置"
    Public Property Crop_Top() As Short
        Get
            Return _top
        End Get
        Set(ByVal Value As Short)
            ' The value is stored even during a drag, but the line only moves when no drag is in
            ' progress, so a set cannot pull the line out from under the mouse.
            _top = Value
            If DragTop = False Then

                ' The first set takes the line's current position as the zero point that every
                ' later set and every drag measures from.
                If _isfirstTop Then
                    originalTop = lblDragTop.Top

                    _isfirstTop = False
                End If
                lblDragTop.Top = originalTop + Value
                Panel_Top.Top = (originalTop + Value) - 1000
                lblTop.Text = Value
            End If
        End Set
    End Property

    Public Property Crop_Bottom() As Short
        Get
            Return _bottom
        End Get
        Set(ByVal Value As Short)
            _bottom = Value
            If DragBottom = False Then

                If _isfirstBottom Then
                    originalBottom = lblDragBottom.Top

                    _isfirstBottom = False
                End If
                ' Bottom and right offsets are subtracted, which moves the line inward from its
                ' zero point. The panel is kept just past the line.
                lblDragBottom.Top = originalBottom - Value
                Panel_Bottom.Top = lblDragBottom.Top + lblDragBottom.Height
                lblBottom.Text = Value
            End If
        End Set
    End Property

    Public Property Crop_Left() As Short

        Get
            Return _left
        End Get

        Set(ByVal Value As Short)
            _left = Value
            If DragLeft = False Then

                If _isfirstLeft Then
                    originalLeft = lblDragLeft.Left
                    _isfirstLeft = False
                End If

                lblDragLeft.Left = originalLeft + Value
                Panel_Left.Left = lblDragLeft.Left - Panel_Left.Width
                lblLeft.Text = Value


            End If
        End Set

    End Property

    Public Property Crop_Right() As Short
        Get
            Return _right
        End Get
        Set(ByVal Value As Short)
            _right = Value
            If DragRight = False Then

                If _isfirstRight Then
                    originalRight = lblDragRight.Left

                    _isfirstRight = False
                End If
                ' As with the bottom edge, originalRight 500 and Value 30 put the line at 470,
                ' with the panel starting right after it.
                lblDragRight.Left = originalRight - Value
                Panel_Right.Left = lblDragRight.Left + lblDragRight.Width
                lblRight.Text = Value
            End If
        End Set
    End Property
#End Region

End Class
