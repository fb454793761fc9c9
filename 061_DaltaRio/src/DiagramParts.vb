''' <summary>
''' One unit box of the flow diagram (200x32 in a DiagramContainer cell). It shows the unit's
''' text and last result, a box to expand or collapse a block and a button that opens the unit's
''' setting. A box can be dragged onto another box (ItemDrop) and takes drops of palette items
''' (UnitDragXxx). The handle locations are where DiagramContainer attaches its lines.
''' </summary>
Friend Class DiagramParts
  Inherits Control

  ''' <summary>
  ''' Format name used by a box's own drags, so OnDragEnter, OnDragOver and OnDragDrop can tell a
  ''' moved box from any other dropped data.
  ''' </summary>
  Private Const DRAG_FORMAT As String = "DiagramParts"
  Private Const EXPAND_SIZE As Integer = 12
  Private Const BUTTON_WIDTH As Integer = 22

  Private m_unitNo As Integer
  Private m_mainText As String = ""
  Private m_subText As String = ""
  Private m_subTextColor As Color = Color.Black
  Private m_judge As Integer = 0
  Private m_canExpand As Boolean = False
  Private m_isExpand As Boolean = False
  Private m_isFloating As Boolean = False
  Private m_isIncorrect As Boolean = False
  Private m_isSelected As Boolean = False
  Private m_canDragDrop As Boolean = False
  Private m_disableUnit As Boolean = False
  Private m_imageButtonVisible As Boolean = True
  Private m_connection As New List(Of DiagramConnection)
  ''' <summary>
  ''' Point.Empty means no left press is pending, and OnMouseMove starts a drag only when this is
  ''' set; a press at exactly 0,0 also equals Point.Empty and starts no drag.
  ''' </summary>
  Private m_mouseDownPoint As Point = Point.Empty

  Public Event ExpandChanged As EventHandler
  Public Event Selected As EventHandler
  Public Event ImageButtonClick As EventHandler
  Public Event ItemDrop(ByVal fromUnitNo As Integer, ByVal toUnitNo As Integer)
  Public Event UnitDragEnter(ByVal unitNo As Integer, ByVal e As DragEventArgs)
  Public Event UnitDragDrop(ByVal unitNo As Integer, ByVal e As DragEventArgs)
  Public Event UnitDragOver(ByVal unitNo As Integer, ByVal e As DragEventArgs)
  Public Event ItemStartDragDrop(ByVal unitNo As Integer, ByVal effect As DragDropEffects)
  Public Event ItemEndDragDrop(ByVal unitNo As Integer, ByVal effect As DragDropEffects)

  Public Sub New(ByVal unitNo As Integer)
    m_unitNo = unitNo
    ' Double buffering keeps the repaint that each Invalidate in the setters triggers from
    ' flickering.
    Me.DoubleBuffered = True
    ' AllowDrop is needed before the OnDragEnter, OnDragOver and OnDragDrop overrides are called
    ' at all.
    Me.AllowDrop = True
    Me.Anchor = AnchorStyles.None
  End Sub

#Region "Properties"
  Public Property MainText() As String
    Get
      Return m_mainText
    End Get
    Set(ByVal value As String)
      m_mainText = value
      Invalidate()
    End Set
  End Property

  Public Property SubText() As String
    Get
      Return m_subText
    End Get
    Set(ByVal value As String)
      m_subText = value
      Invalidate()
    End Set
  End Property

  Public Property SubTextColor() As Color
    Get
      Return m_subTextColor
    End Get
    Set(ByVal value As Color)
      m_subTextColor = value
      Invalidate()
    End Set
  End Property

  Public Property Judge() As Integer
    Get
      Return m_judge
    End Get
    Set(ByVal value As Integer)
      m_judge = value
      Invalidate()
    End Set
  End Property

  Public Property CanExpand() As Boolean
    Get
      Return m_canExpand
    End Get
    Set(ByVal value As Boolean)
      m_canExpand = value
      Invalidate()
    End Set
  End Property

  Public Property IsExpand() As Boolean
    Get
      Return m_isExpand
    End Get
    Set(ByVal value As Boolean)
      m_isExpand = value
      Invalidate()
    End Set
  End Property

  ''' <summary>
  ''' This setter, like those of IsIncorrect and CanDragDrop, does not call Invalidate, because
  ''' OnPaint never reads the value.
  ''' </summary>
  Public Property IsFloating() As Boolean
    Get
      Return m_isFloating
    End Get
    Set(ByVal value As Boolean)
      m_isFloating = value
    End Set
  End Property

  Public Property IsIncorrect() As Boolean
    Get
      Return m_isIncorrect
    End Get
    Set(ByVal value As Boolean)
      m_isIncorrect = value
    End Set
  End Property

  Public Property IsSelected() As Boolean
    Get
      Return m_isSelected
    End Get
    Set(ByVal value As Boolean)
      m_isSelected = value
      Invalidate()
    End Set
  End Property

  Public Property CanDragDrop() As Boolean
    Get
      Return m_canDragDrop
    End Get
    Set(ByVal value As Boolean)
      m_canDragDrop = value
    End Set
  End Property

  Public Property DisableUnit() As Boolean
    Get
      Return m_disableUnit
    End Get
    Set(ByVal value As Boolean)
      m_disableUnit = value
      Invalidate()
    End Set
  End Property

  Public Property ImageButtonVisible() As Boolean
    Get
      Return m_imageButtonVisible
    End Get
    Set(ByVal value As Boolean)
      m_imageButtonVisible = value
      Invalidate()
    End Set
  End Property

  ''' <summary>
  ''' Returns a new array, so adding to or clearing it does not change the box; SetConnection is the
  ''' way to add an edge.
  ''' </summary>
  Public ReadOnly Property Connection() As DiagramConnection()
    Get
      Return m_connection.ToArray()
    End Get
  End Property

  ''' <summary>
  ''' Handles are the midpoints of the sides in the parent's coordinates, using integer division:
  ''' with Top 40 and Height 32, the left handle's Y is 56.
  ''' </summary>
  Public ReadOnly Property HandleLocation_Left() As Point
    Get
      Return New Point(Left, Top + Height \ 2)
    End Get
  End Property

  Public ReadOnly Property HandleLocation_Right() As Point
    Get
      Return New Point(Right, Top + Height \ 2)
    End Get
  End Property

  Public ReadOnly Property HandleLocation_Top() As Point
    Get
      Return New Point(Left + Width \ 2, Top)
    End Get
  End Property

  Public ReadOnly Property HandleLocation_Bottom() As Point
    Get
      Return New Point(Left + Width \ 2, Bottom)
    End Get
  End Property
#End Region

  Public Sub SetConnection(ByVal dest As DiagramParts, ByVal type As ConnectionType)
    ' A Nothing destination adds no edge.
    If dest Is Nothing Then Return
    m_connection.Add(New DiagramConnection(Me, dest, type))
  End Sub

  Public Function CreateCaptureImage() As Bitmap
    ' The caller gets a new Bitmap of the box's current size holding the box as it is drawn now.
    Dim bmp As New Bitmap(Width, Height)
    DrawToBitmap(bmp, New Rectangle(0, 0, Width, Height))
    Return bmp
  End Function

#Region "Drawing"
  Private ReadOnly Property ExpandBox() As Rectangle
    Get
      ' The expand box is centered vertically 4 pixels from the left: with Height 32 its top is
      ' (32 - 12) \ 2 = 10.
      Return New Rectangle(4, (Height - EXPAND_SIZE) \ 2, EXPAND_SIZE, EXPAND_SIZE)
    End Get
  End Property

  Private ReadOnly Property ImageButtonBox() As Rectangle
    Get
      ' With Width 200 and Height 32, the button spans X 175 to 197 and Y 3 to 29.
      Return New Rectangle(Width - BUTTON_WIDTH - 3, 3, BUTTON_WIDTH, Height - 6)
    End Get
  End Property

  Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
    MyBase.OnPaint(e)
    Dim g As Graphics = e.Graphics
    Dim frame As New Rectangle(0, 0, Width - 1, Height - 1)
    Dim backColor As Color = If(m_isSelected, Color.LightSteelBlue, Me.BackColor)
    Using backBrush As New SolidBrush(backColor)
      g.FillRectangle(backBrush, frame)
    End Using
    g.DrawRectangle(If(m_isSelected, Pens.Blue, Pens.Gray), frame)

    Dim textLeft As Integer = 4
    If m_canExpand Then
      Dim box As Rectangle = ExpandBox
      g.DrawRectangle(Pens.Black, box)
      ' The horizontal bar is always drawn and the vertical bar only while collapsed, so "+" means
      ' collapsed and "-" means expanded.
      g.DrawLine(Pens.Black, box.Left + 2, box.Top + box.Height \ 2, box.Right - 2, box.Top + box.Height \ 2)
      If Not m_isExpand Then g.DrawLine(Pens.Black, box.Left + box.Width \ 2, box.Top + 2, box.Left + box.Width \ 2, box.Bottom - 2)
      textLeft = box.Right + 4
    End If

    Dim textRight As Integer = Width - 4
    If m_imageButtonVisible Then
      ButtonRenderer.DrawButton(g, ImageButtonBox, "...", Me.Font, False, VisualStyles.PushButtonState.Normal)
      ' The text stops 2 pixels left of the button: 173 for a width of 200, or Width - 4 without
      ' the button.
      textRight = ImageButtonBox.Left - 2
    End If

    Dim foreColor As Color = If(m_disableUnit, SystemColors.GrayText, Me.ForeColor)
    Dim flags As TextFormatFlags = TextFormatFlags.EndEllipsis Or TextFormatFlags.SingleLine
    ' Without a sub text, the main text is one line centered vertically; otherwise the main text
    ' fills the top half and the sub text, in its own colour, fills the bottom half.
    If m_subText = "" Then
      TextRenderer.DrawText(g, m_mainText, Me.Font, New Rectangle(textLeft, 0, textRight - textLeft, Height), foreColor, _
                            flags Or TextFormatFlags.VerticalCenter)
    Else
      TextRenderer.DrawText(g, m_mainText, Me.Font, New Rectangle(textLeft, 1, textRight - textLeft, Height \ 2), foreColor, flags)
      TextRenderer.DrawText(g, m_subText, Me.Font, New Rectangle(textLeft, Height \ 2, textRight - textLeft, Height \ 2), _
                            m_subTextColor, flags)
    End If
  End Sub
#End Region

#Region "Mouse and drag"
  Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
    MyBase.OnMouseDown(e)
    ' A press with any button other than the left one only selects the box and arms no drag.
    If e.Button <> MouseButtons.Left Then
      RaiseEvent Selected(Me, EventArgs.Empty)
      Return
    End If
    ' Hits are tested in this order: a press on the expand box or the image button raises only its
    ' own event, so it neither selects the box nor arms a drag.
    If m_canExpand AndAlso ExpandBox.Contains(e.Location) Then
      RaiseEvent ExpandChanged(Me, EventArgs.Empty)
      Return
    End If
    If m_imageButtonVisible AndAlso ImageButtonBox.Contains(e.Location) Then
      RaiseEvent ImageButtonClick(Me, EventArgs.Empty)
      Return
    End If
    m_mouseDownPoint = e.Location
    RaiseEvent Selected(Me, EventArgs.Empty)
  End Sub

  Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
    MyBase.OnMouseUp(e)
    m_mouseDownPoint = Point.Empty
  End Sub

  Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
    MyBase.OnMouseMove(e)
    ' A drag needs dragging enabled, the left button held and a press recorded by OnMouseDown.
    If Not m_canDragDrop OrElse e.Button <> MouseButtons.Left OrElse m_mouseDownPoint.IsEmpty Then Return
    Dim dragSize As Size = SystemInformation.DragSize
    ' The rectangle is the system drag size centered on the press point: with a 4x4 drag size and
    ' a press at 50,10 it spans 48,8 to 52,12, and moves inside it start no drag.
    Dim dragRect As New Rectangle(m_mouseDownPoint.X - dragSize.Width \ 2, m_mouseDownPoint.Y - dragSize.Height \ 2, _
                                  dragSize.Width, dragSize.Height)
    If dragRect.Contains(e.Location) Then Return

    ' The press is cleared before DoDragDrop, which blocks until the drop ends, so later mouse
    ' moves do not start a second drag.
    m_mouseDownPoint = Point.Empty
    RaiseEvent ItemStartDragDrop(m_unitNo, DragDropEffects.Move)
    ' The effect DoDragDrop returns, such as None when the drop is refused, is passed on through
    ' ItemEndDragDrop.
    Dim effect As DragDropEffects = DoDragDrop(New DataObject(DRAG_FORMAT, m_unitNo), DragDropEffects.Move)
    RaiseEvent ItemEndDragDrop(m_unitNo, effect)
  End Sub

  Protected Overrides Sub OnDragEnter(ByVal e As DragEventArgs)
    MyBase.OnDragEnter(e)
    ' Moved boxes are always accepted as Move; other data is handed to UnitDragEnter, whose
    ' handler must set e.Effect or the drop is refused.
    If e.Data.GetDataPresent(DRAG_FORMAT) Then
      e.Effect = DragDropEffects.Move
    Else
      RaiseEvent UnitDragEnter(m_unitNo, e)
    End If
  End Sub

  Protected Overrides Sub OnDragOver(ByVal e As DragEventArgs)
    MyBase.OnDragOver(e)
    If e.Data.GetDataPresent(DRAG_FORMAT) Then
      e.Effect = DragDropEffects.Move
    Else
      RaiseEvent UnitDragOver(m_unitNo, e)
    End If
  End Sub

  Protected Overrides Sub OnDragDrop(ByVal e As DragEventArgs)
    MyBase.OnDragDrop(e)
    If e.Data.GetDataPresent(DRAG_FORMAT) Then
      ' The source unit number comes from the drag data and the target is this box, so dropping a
      ' box on itself gives two equal numbers.
      RaiseEvent ItemDrop(CInt(e.Data.GetData(DRAG_FORMAT)), m_unitNo)
    Else
      RaiseEvent UnitDragDrop(m_unitNo, e)
    End If
  End Sub
#End Region

End Class
