' Stand-in for the outside list control GlacialComponents.Controls.GlacialList: a list with a
' header, rows of sub-items that may hold text, a check box or a hosted control, row selection and
' the events the main window listens to.
Namespace GlacialComponents.Controls
    Public Enum GLControlStyles
        Normal = 0
        XP = 1
        SuperFlat = 2
    End Enum
    Public Enum GLGridLines
        gridBoth = 0
        gridVertical = 1
        gridHorizontal = 2
        gridNone = 3
    End Enum
    Public Enum GLGridLineStyles
        gridDashed = 0
        gridSolid = 1
        gridNone = 2
    End Enum
    Public Enum GLGridTypes
        gridOnExists = 0
        gridNormal = 1
    End Enum
    Public Enum SortTypes
        None = 0
        InsertionSort = 1
        MergeSort = 2
        QuickSort = 3
    End Enum

    Public Class ClickEventArgs
        Inherits EventArgs
        Public ReadOnly ItemIndex As Integer
        Public ReadOnly ColumnIndex As Integer
        Public Sub New(ByVal itemIndex As Integer, ByVal columnIndex As Integer)
            Me.ItemIndex = itemIndex
            Me.ColumnIndex = columnIndex
        End Sub
    End Class

    Public Class ChangedEventArgs
        Inherits EventArgs
    End Class

    Public Class GLColumn
        Friend Owner As GlacialList
        Private _imageIndex As Integer = -1
        Private _text As String
        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If Owner IsNot Nothing Then Owner.Redraw()
            End Set
        End Property
        Public Property Width As Integer
        Public Property TextAlignment As HorizontalAlignment
        Public Property CheckBoxes As Boolean
        Public Property ImageIndex As Integer
            Get
                Return _imageIndex
            End Get
            Set(ByVal value As Integer)
                _imageIndex = value
                If Owner IsNot Nothing Then Owner.Redraw()
            End Set
        End Property
    End Class

    Public Class GLColumnCollection
        Inherits List(Of GLColumn)
        Private ReadOnly _owner As GlacialList
        Friend Sub New(ByVal owner As GlacialList)
            _owner = owner
        End Sub
        Public Overloads Function Add(ByVal text As String, ByVal width As Integer, Optional ByVal align As HorizontalAlignment = HorizontalAlignment.Left) As GLColumn
            Dim column As New GLColumn With {.Text = text, .Width = width, .TextAlignment = align, .Owner = _owner}
            MyBase.Add(column)
            _owner.Relayout()
            Return column
        End Function
    End Class

    Public Class GLSubItem
        Friend Owner As GlacialList
        Private _text As String = ""
        Private _checked As Boolean
        Private _control As Control
        Public Event ChangedEvent(ByVal source As Object, ByVal e As ChangedEventArgs)

        Public Property Text As String
            Get
                Return _text
            End Get
            Set(ByVal value As String)
                _text = value
                If Owner IsNot Nothing Then Owner.Redraw()
            End Set
        End Property

        Public Property Checked As Boolean
            Get
                Return _checked
            End Get
            Set(ByVal value As Boolean)
                If value = _checked Then Return
                _checked = value
                If Owner IsNot Nothing Then Owner.Redraw()
                RaiseEvent ChangedEvent(Me, New ChangedEventArgs)
            End Set
        End Property

        Public Property Control As Control
            Get
                Return _control
            End Get
            Set(ByVal value As Control)
                If Owner IsNot Nothing Then Owner.HostControl(_control, value)
                _control = value
            End Set
        End Property
    End Class

    Public Class GLItem
        Friend Owner As GlacialList
        Private ReadOnly _subItems As New List(Of GLSubItem)
        Private _selected As Boolean
        Public Property Tag As Object

        Public ReadOnly Property SubItems(ByVal index As Integer) As GLSubItem
            Get
                While _subItems.Count <= index
                    _subItems.Add(New GLSubItem With {.Owner = Owner})
                End While
                Return _subItems(index)
            End Get
        End Property

        Friend ReadOnly Property AllSubItems As List(Of GLSubItem)
            Get
                Return _subItems
            End Get
        End Property

        Public Property Selected As Boolean
            Get
                Return _selected
            End Get
            Set(ByVal value As Boolean)
                _selected = value
                If Owner IsNot Nothing Then Owner.Redraw()
            End Set
        End Property
    End Class

    Public Class GLItemCollection
        Inherits List(Of GLItem)
        Private ReadOnly _owner As GlacialList
        Friend Sub New(ByVal owner As GlacialList)
            _owner = owner
        End Sub
        Public Overloads Function Add(ByVal text As String) As GLItem
            Dim item As New GLItem With {.Owner = _owner}
            item.SubItems(0).Text = text
            MyBase.Add(item)
            _owner.Relayout()
            Return item
        End Function
        Public Overloads Sub Remove(ByVal index As Integer)
            For Each subItem As GLSubItem In Me(index).AllSubItems
                _owner.HostControl(subItem.Control, Nothing)
            Next
            RemoveAt(index)
            _owner.Relayout()
        End Sub
        Public Overloads Sub Clear()
            While Count > 0
                Remove(Count - 1)
            End While
        End Sub
    End Class

    Public Class GlacialList
        Inherits Control

        Private ReadOnly _columns As GLColumnCollection
        Private ReadOnly _items As GLItemCollection
        Private ReadOnly _scroll As New VScrollBar
        Private _updating As Integer = 0

        ''' <summary>
        ''' This stub only stores AllowColumnResize, AutoHeight, ControlStyle, GridLines, GridTypes,
        ''' HotColumnTracking, HotItemTracking, HoverEvents, ItemWordWrap, SortType and
        ''' ShowFocusRect, and nothing reads them. The header is always drawn flat, only horizontal
        ''' row lines are drawn, and columns cannot be dragged wider. The real list draws and
        ''' behaves by these settings.
        ''' </summary>
        Public Property AllowColumnResize As Boolean
        Public Property AllowMultiselect As Boolean
        Public Property AlternateBackground As Color = Color.WhiteSmoke
        Public Property AlternatingColors As Boolean
        Public Property AutoHeight As Boolean
        Public Property BackgroundStretchToFit As Boolean
        Public Property ControlStyle As GLControlStyles
        Public Property FullRowSelect As Boolean = True
        Public Property GridColor As Color = Color.LightGray
        Public Property GridLines As GLGridLines
        Public Property GridLineStyle As GLGridLineStyles
        Public Property GridTypes As GLGridTypes
        Public Property HeaderHeight As Integer = 22
        Public Property HeaderVisible As Boolean = True
        Public Property HeaderWordWrap As Boolean
        Public Property HotColumnTracking As Boolean
        Public Property HotItemTracking As Boolean
        Public Property HotTrackingColor As Color
        Public Property HoverEvents As Boolean
        Public Property HoverTime As Integer
        Public Property ImageList As ImageList
        Public Property ItemHeight As Integer = 18
        Public Property ItemWordWrap As Boolean
        Public Property Selectable As Boolean = True
        Public Property SelectedTextColor As Color = Color.White
        Public Property SelectionColor As Color = Color.LightSteelBlue
        Public Property ShowBorder As Boolean = True
        Public Property ShowFocusRect As Boolean
        Public Property SortType As SortTypes
        Public Property SuperFlatHeaderColor As Color = Color.White

        Public Event SelectedIndexChanged(ByVal source As Object, ByVal e As ClickEventArgs)
        Public Event ColumnClickedEvent(ByVal source As Object, ByVal e As ClickEventArgs)

        Public Sub New()
            _columns = New GLColumnCollection(Me)
            _items = New GLItemCollection(Me)
            SetStyle(ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.UserPaint Or ControlStyles.ResizeRedraw, True)
            _scroll.Dock = DockStyle.Right
            _scroll.Visible = False
            AddHandler _scroll.ValueChanged, Sub() Relayout()
            Controls.Add(_scroll)
        End Sub

        Public ReadOnly Property Columns As GLColumnCollection
            Get
                Return _columns
            End Get
        End Property

        Public ReadOnly Property Items As GLItemCollection
            Get
                Return _items
            End Get
        End Property

        Public ReadOnly Property SelectedItems As List(Of GLItem)
            Get
                Return _items.FindAll(Function(i) i.Selected)
            End Get
        End Property

        Public Sub BeginUpdate()
            _updating += 1
        End Sub

        Public Sub EndUpdate()
            If _updating > 0 Then _updating -= 1
            Relayout()
        End Sub

        Private ReadOnly Property TopOffset As Integer
            Get
                Return If(HeaderVisible, HeaderHeight, 0)
            End Get
        End Property

        Private ReadOnly Property VisibleRows As Integer
            Get
                Return Math.Max(1, (Height - TopOffset) \ ItemHeight)
            End Get
        End Property

        Private Function ColumnLeft(ByVal index As Integer) As Integer
            Dim x As Integer = 0
            For i As Integer = 0 To index - 1
                x += _columns(i).Width
            Next
            Return x
        End Function

        Private Function ColumnAt(ByVal x As Integer) As Integer
            Dim left As Integer = 0
            For i As Integer = 0 To _columns.Count - 1
                If x >= left AndAlso x < left + _columns(i).Width Then Return i
                left += _columns(i).Width
            Next
            Return -1
        End Function

        Friend Sub HostControl(ByVal oldControl As Control, ByVal newControl As Control)
            Run(Sub()
                    If oldControl IsNot Nothing Then Controls.Remove(oldControl)
                    If newControl IsNot Nothing Then
                        AddHandler newControl.MouseDown, AddressOf HostedMouseDown
                        AddHandler newControl.DoubleClick, Sub() OnDoubleClick(EventArgs.Empty)
                        Controls.Add(newControl)
                    End If
                End Sub)
            Relayout()
        End Sub

        Private Sub HostedMouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
            Dim c As Control = CType(sender, Control)
            OnMouseDown(New MouseEventArgs(e.Button, e.Clicks, c.Left + e.X, c.Top + e.Y, e.Delta))
            OnClick(EventArgs.Empty)
        End Sub

        ''' <summary>Places every hosted control in its cell and repaints.</summary>
        Friend Sub Relayout()
            If _updating > 0 Then Return
            Run(Sub()
                    Dim extra As Integer = _items.Count - VisibleRows
                    _scroll.Visible = extra > 0
                    _scroll.Maximum = Math.Max(0, extra) + _scroll.LargeChange - 1
                    If _scroll.Value > Math.Max(0, extra) Then _scroll.Value = Math.Max(0, extra)
                    Dim first As Integer = If(_scroll.Visible, _scroll.Value, 0)
                    For row As Integer = 0 To _items.Count - 1
                        Dim cells As List(Of GLSubItem) = _items(row).AllSubItems
                        For col As Integer = 0 To cells.Count - 1
                            Dim c As Control = cells(col).Control
                            If c Is Nothing Then Continue For
                            Dim shown As Boolean = row >= first AndAlso row < first + VisibleRows AndAlso col < _columns.Count
                            c.Visible = shown
                            If shown Then c.Bounds = New Rectangle(ColumnLeft(col) + 1, TopOffset + (row - first) * ItemHeight + 1, _columns(col).Width - 2, ItemHeight - 2)
                        Next
                    Next
                    Invalidate()
                End Sub)
        End Sub

        Friend Sub Redraw()
            If _updating = 0 Then Run(AddressOf Invalidate)
        End Sub

        Private Sub Run(ByVal action As Action)
            If InvokeRequired AndAlso IsHandleCreated Then
                Invoke(action)
            Else
                action()
            End If
        End Sub

        Protected Overrides Sub OnResize(ByVal e As EventArgs)
            MyBase.OnResize(e)
            Relayout()
        End Sub

        Protected Overrides Sub OnMouseWheel(ByVal e As MouseEventArgs)
            If _scroll.Visible Then _scroll.Value = Math.Max(0, Math.Min(_scroll.Maximum - _scroll.LargeChange + 1, _scroll.Value - Math.Sign(e.Delta)))
            MyBase.OnMouseWheel(e)
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            Focus()
            Dim col As Integer = ColumnAt(e.X)
            If HeaderVisible AndAlso e.Y < HeaderHeight Then
                If col >= 0 Then RaiseEvent ColumnClickedEvent(Me, New ClickEventArgs(-1, col))
                Return
            End If
            Dim row As Integer = (e.Y - TopOffset) \ ItemHeight + If(_scroll.Visible, _scroll.Value, 0)
            If row < 0 OrElse row >= _items.Count OrElse Not Selectable Then Return
            If AllowMultiselect AndAlso (ModifierKeys And Keys.Control) = Keys.Control Then
                _items(row).Selected = Not _items(row).Selected
            Else
                For Each item As GLItem In _items
                    item.Selected = False
                Next
                _items(row).Selected = True
            End If
            If col >= 0 AndAlso _columns(col).CheckBoxes Then
                _items(row).SubItems(col).Checked = Not _items(row).SubItems(col).Checked
            End If
            RaiseEvent SelectedIndexChanged(Me, New ClickEventArgs(row, col))
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            Dim g As Graphics = e.Graphics
            g.Clear(BackColor)
            Dim first As Integer = If(_scroll.Visible, _scroll.Value, 0)
            Using gridPen As New Pen(GridColor), textBrush As New SolidBrush(ForeColor), selBrush As New SolidBrush(SelectionColor), selText As New SolidBrush(SelectedTextColor), altBrush As New SolidBrush(AlternateBackground)
                For row As Integer = first To Math.Min(_items.Count - 1, first + VisibleRows - 1)
                    Dim y As Integer = TopOffset + (row - first) * ItemHeight
                    Dim item As GLItem = _items(row)
                    If item.Selected Then
                        g.FillRectangle(selBrush, 0, y, Width, ItemHeight)
                    ElseIf AlternatingColors AndAlso row Mod 2 = 1 Then
                        g.FillRectangle(altBrush, 0, y, Width, ItemHeight)
                    End If
                    For col As Integer = 0 To _columns.Count - 1
                        If _columns(col).Width <= 0 Then Continue For
                        Dim cell As New Rectangle(ColumnLeft(col), y, _columns(col).Width, ItemHeight)
                        If _columns(col).CheckBoxes Then
                            Dim box As New Rectangle(cell.X + (cell.Width - 13) \ 2, cell.Y + (cell.Height - 13) \ 2, 13, 13)
                            ControlPaint.DrawCheckBox(g, box, If(item.SubItems(col).Checked, ButtonState.Checked, ButtonState.Normal) Or ButtonState.Flat)
                        ElseIf item.SubItems(col).Control Is Nothing Then
                            TextRenderer.DrawText(g, item.SubItems(col).Text, Font, cell, If(item.Selected, SelectedTextColor, ForeColor), TextFlags(_columns(col).TextAlignment))
                        End If
                    Next
                    If GridLineStyle <> GLGridLineStyles.gridNone Then g.DrawLine(gridPen, 0, y + ItemHeight - 1, Width, y + ItemHeight - 1)
                Next
            End Using
            If HeaderVisible Then
                Using headerBrush As New SolidBrush(SuperFlatHeaderColor), headerPen As New Pen(Color.DarkGray)
                    g.FillRectangle(headerBrush, 0, 0, Width, HeaderHeight)
                    For col As Integer = 0 To _columns.Count - 1
                        If _columns(col).Width <= 0 Then Continue For
                        Dim cell As New Rectangle(ColumnLeft(col), 0, _columns(col).Width, HeaderHeight)
                        If ImageList IsNot Nothing AndAlso _columns(col).ImageIndex >= 0 AndAlso _columns(col).ImageIndex < ImageList.Images.Count Then
                            Dim img As Image = ImageList.Images(_columns(col).ImageIndex)
                            g.DrawImage(img, cell.X + (cell.Width - img.Width) \ 2, cell.Y + (cell.Height - img.Height) \ 2, img.Width, img.Height)
                        End If
                        TextRenderer.DrawText(g, _columns(col).Text, Font, cell, ForeColor, TextFlags(_columns(col).TextAlignment))
                        g.DrawLine(headerPen, cell.Right - 1, 2, cell.Right - 1, HeaderHeight - 3)
                    Next
                    g.DrawLine(headerPen, 0, HeaderHeight - 1, Width, HeaderHeight - 1)
                End Using
            End If
            If ShowBorder Then ControlPaint.DrawBorder(g, ClientRectangle, Color.DarkGray, ButtonBorderStyle.Solid)
        End Sub

        Private Shared Function TextFlags(ByVal align As HorizontalAlignment) As TextFormatFlags
            Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine
            If align = HorizontalAlignment.Center Then flags = flags Or TextFormatFlags.HorizontalCenter
            If align = HorizontalAlignment.Right Then flags = flags Or TextFormatFlags.Right
            Return flags
        End Function
    End Class
End Namespace
