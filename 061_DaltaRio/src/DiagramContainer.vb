' Lays out a flow diagram on a table grid. MakeUnitFlow rebuilds it from a new SceneItem root: it
' creates one DiagramParts control per Item at the item's column and row, records each item's
' connections on those parts, and then reselects the unit number held by FZ_PanDAForm. Painting
' walks the child controls twice: first it fills a tinted rectangle behind floating or incorrect
' parts, then it draws each recorded connection as an arrowed polyline and a dotted handle on
' collapsed expandable parts. Part events are re-raised as container events keyed by unit number,
' and expanding or collapsing a part flips its item's flag and rebuilds the whole diagram. Lookups
' by unit number walk the item tree and follow item.DiagramParts, which links the model to the
' controls.
Imports System.Drawing.Drawing2D

Friend Class DiagramContainer : Inherits TableLayoutPanel

#Region "Member Variables"
    ''' <summary>
    ''' Offset in pixels used for connector detours around parts, for the start of BranchExtend
    ''' lines, and as the extra width and height of the floating highlight, which is 10 on each
    ''' side.
    ''' </summary>
    Private Const PADDINGLEN As Integer = 20
    ''' <summary>
    ''' Root of the tree built by MakeUnitFlow. It is Nothing until the first build, and ItemSelect
    ''' does nothing while it is Nothing.
    ''' </summary>
    Private m_rootItem As Item
    ''' <summary>
    ''' Copied to every part when it is created, and pushed to existing parts by the CanDragDrop
    ''' setter.
    ''' </summary>
    Private m_canDragDrop As Boolean = False
    ''' <summary>
    ''' Assigned to every part when it is created, and pushed to existing parts by the
    ''' ItemContextMenuStrip setter.
    ''' </summary>
    Private m_menu As ContextMenuStrip = Nothing
    ''' <summary>
    ''' Connection pens chosen by type. Branch, GotoBranch and BranchExtend all share m_branchPen.
    ''' </summary>
    Private m_normalPen As Pen = Nothing
    Private m_branchPen As Pen = Nothing
    Private m_parallelPen As Pen = Nothing
    Private m_breakPen As Pen = Nothing
    ''' <summary>
    ''' Dotted arrow drawn to the right of collapsed parts that can expand.
    ''' </summary>
    Private m_expandHandle As Pen = Nothing
    ''' <summary>
    ''' Fill for the highlight drawn behind floating or incorrect parts.
    ''' </summary>
    Private m_floatingPen As SolidBrush = Nothing
    ''' <summary>
    ''' Caps assigned to whichever connection pen is used at draw time. The start cap has zero size,
    ''' so only the end of a line shows an arrowhead.
    ''' </summary>
    Private m_startCap As CustomLineCap = Nothing
    Private m_endCap As CustomLineCap = Nothing
#End Region    '//Member Variables

#Region "Public Events"
    ''' <summary>
    ''' Events re-raised from the parts. Each one identifies the unit by its number rather than
    ''' passing the control.
    ''' </summary>
    Public Event ItemExpandChanged(ByVal unitNo As Integer)
    Public Event SelectedItemChange(ByVal unitNo As Integer)
    Public Event ImageButtonClick(ByVal unitNo As Integer)
    Public Event ItemStartDragDrop(ByVal unitNo As Integer, ByVal effect As DragDropEffects)
    Public Event ItemEndDragDrop(ByVal unitNo As Integer, ByVal effect As DragDropEffects)
    Public Event ItemDrop(ByVal fromUnitNo As Integer, ByVal toUnitNo As Integer)
    Public Event UnitDragEnter(ByVal unitNo As Integer, ByVal e As DragEventArgs)
    Public Event UnitDragDrop(ByVal unitNo As Integer, ByVal e As DragEventArgs)
    Public Event UnitDragOver(ByVal unitNo As Integer, ByVal e As DragEventArgs)
#End Region    '//Public Events

#Region "New Class"
    Public Sub New()
        MyBase.New()
        ' Connections are drawn on the container itself in OnPaint, so double buffering keeps
        ' repaints from flickering.
        DoubleBuffered = True

        m_normalPen = New Pen(Color.Gray, 2)
        m_branchPen = New Pen(Color.CornflowerBlue, 2)
        m_parallelPen = New Pen(Color.MediumSeaGreen, 2)
        m_breakPen = New Pen(Color.MediumOrchid, 2)
        m_expandHandle = New Pen(Color.Black, 2)
        m_expandHandle.DashStyle = Drawing2D.DashStyle.Dot
        ' The arrowhead is not filled, so only its outline is drawn.
        m_expandHandle.CustomEndCap = New AdjustableArrowCap(6, 6, False)
        m_floatingPen = New SolidBrush(Color.MistyRose)
        m_startCap = New AdjustableArrowCap(0, 0)
        m_endCap = New AdjustableArrowCap(6, 6, False)
    End Sub
#End Region

#Region "Diagram Operation"
    ''' <summary>
    ''' Rebuilds the entire diagram from scratch. Suspending layout means adding many controls
    ''' triggers one layout pass. Every part must exist before connections are set, because
    ''' SetDiagramConnection reaches both ends through item.DiagramParts.
    ''' </summary>
    Public Sub MakeUnitFlow()
        SuspendLayout()
        ClearLayoutStyle()

        ' Each call starts from a new SceneItem and drops the old parts. The grid is sized from
        ' its largest indices; for example, MaxRowIndex 4 and MaxColumnIndex 2 give 5 rows and 3
        ' columns.
        m_rootItem = New SceneItem
        SetRowCount(m_rootItem.MaxRowIndex + 1)
        SetColumnCount(m_rootItem.MaxColumnIndex + 1)

        ' Only the root's nodes are passed in, so the root itself gets no part. SetDiagramParts
        ' recurses into deeper nodes.
        For Each item As Item In m_rootItem.Nodes
            SetDiagramParts(item)
        Next

        For Each item As Item In m_rootItem.Nodes
            SetDiagramConnection(item)
        Next

        ' Reselects whichever unit FZ_PanDAForm.FZ_PanDAForm currently reports. If no part has
        ' that number, nothing is selected.
        Dim unitNo As Integer = FZ_PanDAForm.FZ_PanDAForm.GetDisplayUnitNo()
        SelectUnit(unitNo)
        ResumeLayout()
    End Sub

    ''' <summary>
    ''' Unknown unit numbers are ignored. Unlike a click on a part, this does not raise
    ''' SelectedItemChange.
    ''' </summary>
    Public Sub SelectUnit(ByVal unitNo As Integer)
        Dim parts As DiagramParts = GetDiagramPartsByUnitNo(unitNo)
        If parts IsNot Nothing Then
            ItemSelect(parts)
        End If
    End Sub

    ''' <summary>
    ''' Reads the shared display unit number rather than scanning the parts, so it returns whatever
    ''' ItemSelect last wrote.
    ''' </summary>
    Public Function GetSelectedUnit() As Integer
        Return FZ_PanDAForm.FZ_PanDAForm.GetDisplayUnitNo()
    End Function

    ''' <summary>
    ''' This setter and the two that follow silently ignore unit numbers that are not in the current
    ''' tree.
    ''' </summary>
    Public Sub SetSubText(ByVal unitNo As Integer, ByVal text As String)
        Dim parts As DiagramParts = GetDiagramPartsByUnitNo(unitNo)
        If parts IsNot Nothing Then parts.SubText = text
    End Sub

    Public Sub SetSubTextColor(ByVal unitNo As Integer, ByVal foreColor As Color)
        Dim parts As DiagramParts = GetDiagramPartsByUnitNo(unitNo)
        If parts IsNot Nothing Then parts.SubTextColor = foreColor
    End Sub

    Public Sub SetUnitJudge(ByVal unitNo As Integer, ByVal judge As Integer)
        Dim parts As DiagramParts = GetDiagramPartsByUnitNo(unitNo)
        If parts IsNot Nothing Then parts.Judge = judge
    End Sub
#End Region

#Region "Paint Diagram"
    ''' <summary>
    ''' The overlays are drawn on the container's surface, so child parts cover any line segments
    ''' that pass under them.
    ''' </summary>
    Protected Overloads Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        MyBase.OnPaint(e)
        PaintGraphics(e.Graphics)
    End Sub

    ''' <summary>
    ''' Runs in two passes. All highlights are filled first, so no highlight rectangle covers a
    ''' connection line drawn in the second pass.
    ''' </summary>
    Private Sub PaintGraphics(ByVal g As Graphics)
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias

        '//Draw floating state
        For Each c As Control In Controls
            If TypeOf c Is DiagramParts Then
                Dim parts As DiagramParts = CType(c, DiagramParts)
                If parts.IsFloating OrElse parts.IsIncorrect Then DrawFloatingState(g, parts)
            End If
        Next

        For Each c As Control In Controls
            If TypeOf c Is DiagramParts Then
                Dim parts As DiagramParts = CType(c, DiagramParts)

                '//Draw connection
                For Each con As DiagramConnection In parts.Connection
                    DrawConnection(g, con.Source, con.Destination, con.ConnectType)
                Next

                '//Draw expand handle
                If parts.CanExpand AndAlso Not parts.IsExpand Then DrawExpandHandle(g, parts)
            End If
        Next c
    End Sub

    Private Sub DrawExpandHandle(ByVal g As Graphics, ByVal parts As DiagramParts)
        ' A 24-pixel horizontal dotted arrow that starts at the part's right handle.
        g.DrawLine(m_expandHandle, parts.HandleLocation_Right.X, parts.HandleLocation_Right.Y, parts.HandleLocation_Right.X + 24, parts.HandleLocation_Right.Y)
    End Sub

    ''' <summary>
    ''' Picks a route by comparing the grid cells of source and destination, then builds a polyline
    ''' from their handle points. GotoBranch routes start and end 10 pixels above the left handles
    ''' and detour PADDINGLEN to the left. Every other type joins facing edges with at most one
    ''' bend.
    ''' </summary>
    Private Sub DrawConnection(ByVal g As Graphics, ByVal source As DiagramParts, ByVal dest As DiagramParts, ByVal type As ConnectionType)
        Dim destX As Integer
        Dim destY As Integer
        Dim pen As Pen = Nothing

        ' The type chooses only the pen; the shape of the route is decided below.
        Select Case type
            Case ConnectionType.Normal
                pen = m_normalPen
            Case ConnectionType.Branch
                pen = m_branchPen
            Case ConnectionType.Parallel
                pen = m_parallelPen
            Case ConnectionType.Break
                pen = m_breakPen
            Case ConnectionType.GotoBranch
                pen = m_branchPen
            Case ConnectionType.BranchExtend
                pen = m_branchPen
        End Select

        ' Cell positions are read from the table layout rather than from the Item, so they match
        ' where each part was actually placed.
        Dim sourceColumnIndex As Integer = GetColumn(source)
        Dim sourceRowIndex As Integer = GetRow(source)

        destX = GetColumn(dest)
        destY = GetRow(dest)

        ' If the source and destination share a cell, no branch below matches, the list stays
        ' empty and nothing is drawn.
        Dim points As New List(Of Point)
        '//Draw each nodes connection
        If sourceColumnIndex = destX AndAlso sourceRowIndex < destY Then    '//같은 column 일때이다

            If type = ConnectionType.GotoBranch Then
                points.Add(GetGotoHandle(source.HandleLocation_Left))
                ' Example: if the left handle is at (10, 40), the goto handle is (10, 30) and this
                ' point is (-10, 30).
                points.Add(Point.Subtract(GetGotoHandle(source.HandleLocation_Left), New Size(PADDINGLEN, 0)))
                points.Add(Point.Subtract(GetGotoHandle(dest.HandleLocation_Left), New Size(PADDINGLEN, 0)))
                points.Add(GetGotoHandle(dest.HandleLocation_Left))
            Else
                points.Add(source.HandleLocation_Bottom)
                points.Add(dest.HandleLocation_Top)
            End If
        ElseIf sourceColumnIndex < destX AndAlso sourceRowIndex < destY Then    '//sourcex < destx and y
            If type = ConnectionType.GotoBranch Then
                Dim destPoint As Point = GetGotoHandle(dest.HandleLocation_Left)
                Dim sourcePoint As Point = GetGotoHandle(source.HandleLocation_Left)

                points.Add(sourcePoint)
                points.Add(New Point(sourcePoint.X - PADDINGLEN, sourcePoint.Y))
                points.Add(New Point(sourcePoint.X - PADDINGLEN, destPoint.Y))
                points.Add(New Point(destPoint.X - PADDINGLEN, destPoint.Y))
                points.Add(destPoint)
            ElseIf type = ConnectionType.BranchExtend Then
                ' BranchExtend drops from 20 pixels right of the source's bottom handle, then
                ' turns right into the destination's left handle.
                Dim startPoint = source.HandleLocation_Bottom + New Size(PADDINGLEN, 0)
                points.Add(startPoint)
                points.Add(New Point(startPoint.X, dest.HandleLocation_Left.Y))
                points.Add(dest.HandleLocation_Left)
            Else

                points.Add(source.HandleLocation_Right)
                points.Add(New Point(dest.HandleLocation_Top.X, source.HandleLocation_Right.Y))
                points.Add(dest.HandleLocation_Top)
            End If
        ElseIf sourceColumnIndex < destX AndAlso sourceRowIndex = destY Then
            If type = ConnectionType.GotoBranch Then
                Dim destPoint As Point = GetGotoHandle(dest.HandleLocation_Left)
                Dim sourcePoint As Point = GetGotoHandle(source.HandleLocation_Right)
                points.Add(sourcePoint)
                points.Add(destPoint)
            Else
                points.Add(source.HandleLocation_Right)
                points.Add(dest.HandleLocation_Left)
            End If

        ElseIf sourceColumnIndex < destX AndAlso sourceRowIndex > destY Then
            If type = ConnectionType.GotoBranch Then
                Dim destPoint As Point = GetGotoHandle(dest.HandleLocation_Left)
                Dim sourcePoint As Point = GetGotoHandle(source.HandleLocation_Left)

                points.Add(sourcePoint)
                points.Add(New Point(sourcePoint.X - PADDINGLEN, sourcePoint.Y))
                points.Add(New Point(sourcePoint.X - PADDINGLEN, destPoint.Y))
                points.Add(New Point(destPoint.X - PADDINGLEN, destPoint.Y))
                points.Add(destPoint)
            Else

                points.Add(source.HandleLocation_Right)
                points.Add(New Point(dest.HandleLocation_Bottom.X, source.HandleLocation_Right.Y))
                points.Add(dest.HandleLocation_Bottom)
            End If

        ElseIf sourceColumnIndex = destX AndAlso sourceRowIndex > destY Then    '//sourcx = destx sourcey > desty
            If type = ConnectionType.GotoBranch Then
                Dim destPoint As Point = GetGotoHandle(dest.HandleLocation_Left)
                Dim sourcePoint As Point = GetGotoHandle(source.HandleLocation_Left)

                points.Add(sourcePoint)
                points.Add(New Point(sourcePoint.X - PADDINGLEN, sourcePoint.Y))
                points.Add(New Point(destPoint.X - PADDINGLEN, destPoint.Y))
                points.Add(destPoint)
            Else
                points.Add(source.HandleLocation_Top)
                points.Add(dest.HandleLocation_Bottom)
            End If

        ElseIf sourceColumnIndex > destX AndAlso sourceRowIndex > destY Then    '//소스 y가 dest보다 크다
            If type = ConnectionType.GotoBranch Then
                Dim destPoint As Point = GetGotoHandle(dest.HandleLocation_Left)
                Dim sourcePoint As Point = GetGotoHandle(source.HandleLocation_Left)

                points.Add(sourcePoint)
                ' The detour's x comes from the destination, so the first segment runs left along
                ' the source's goto height to 20 pixels left of the destination.
                points.Add(New Point(destPoint.X - PADDINGLEN, sourcePoint.Y))
                points.Add(New Point(destPoint.X - PADDINGLEN, destPoint.Y))
                points.Add(destPoint)
            Else
                points.Add(source.HandleLocation_Top)
                points.Add(New Point(source.HandleLocation_Top.X, dest.HandleLocation_Right.Y))
                points.Add(dest.HandleLocation_Right)
            End If

        ElseIf sourceColumnIndex > destX AndAlso sourceRowIndex = destY Then    '//y가 같다
            If type = ConnectionType.GotoBranch Then
                Dim destPoint As Point = GetGotoHandle(dest.HandleLocation_Left)
                Dim sourcePoint As Point = GetGotoHandle(source.HandleLocation_Left)
                points.Add(sourcePoint)
                points.Add(destPoint)
            Else
                points.Add(source.HandleLocation_Left)
                points.Add(dest.HandleLocation_Right)
            End If
        ElseIf sourceColumnIndex > destX AndAlso sourceRowIndex < destY Then  '//소스가 크다. sourcerowindex는 작다
            If type = ConnectionType.GotoBranch Then
                Dim sourcePoint As Point = GetGotoHandle(source.HandleLocation_Left)
                Dim destPoint As Point = GetGotoHandle(dest.HandleLocation_Left)

                points.Add(sourcePoint)
                points.Add(New Point(destPoint.X - PADDINGLEN, sourcePoint.Y))
                points.Add(New Point(destPoint.X - PADDINGLEN, destPoint.Y))
                points.Add(destPoint)
            ElseIf type = ConnectionType.Break Then
                ' Break lines leave 10 pixels below the source's left handle and run left to 20
                ' pixels right of the destination's top handle. They then turn vertically to reach
                ' the top edge.
                points.Add(New Point(source.HandleLocation_Left.X, source.HandleLocation_Left.Y + 10))
                points.Add(New Point(dest.HandleLocation_Top.X + PADDINGLEN, source.HandleLocation_Left.Y + 10))
                points.Add(New Point(dest.HandleLocation_Top.X + PADDINGLEN, dest.HandleLocation_Top.Y))
            Else
                points.Add(source.HandleLocation_Bottom)
                points.Add(New Point(source.HandleLocation_Bottom.X, dest.HandleLocation_Right.Y))
                points.Add(dest.HandleLocation_Right)
            End If
        End If

        '//no lines
        If points.Count = 0 Then Exit Sub

        ' The caps are reassigned on the shared pen before every draw, so all connections end in
        ' the same arrow.
        pen.CustomStartCap = m_startCap
        pen.CustomEndCap = m_endCap

        g.DrawLines(pen, points.ToArray())
    End Sub

    Private Sub DrawFloatingState(ByVal g As Graphics, ByVal parts As DiagramParts)
        ' The rectangle extends 10 pixels beyond every side: it is offset by -10 and grown by
        ' PADDINGLEN. For example, a 200x32 part at (50, 60) gives (40, 50, 220, 52).
        Dim rect As Rectangle = New Rectangle(parts.Left - 10, parts.Top - 10, parts.Width + PADDINGLEN, parts.Height + PADDINGLEN)
        g.FillRectangle(m_floatingPen, rect)
    End Sub

    ''' <summary>
    ''' Moves a handle point 10 pixels up, so (100, 50) becomes (100, 40). Goto lines therefore sit
    ''' above ordinary lines on the same edge.
    ''' </summary>
    Private Shared Function GetGotoHandle(ByVal location As Point) As Point
        Return Point.Subtract(location, New Size(0, 10))
    End Function

    ''' <summary>
    ''' Adds a 50-pixel absolute style only for rows that lack one. Existing styles are kept, and
    ''' styles beyond the count are not removed.
    ''' </summary>
    Private Sub SetRowCount(ByVal count As Integer)
        Me.RowCount = count
        While Me.RowStyles.Count < RowCount
            Me.RowStyles.Add(New RowStyle(SizeType.Absolute, 50))
        End While
    End Sub

    ''' <summary>
    ''' Parts are 200 pixels wide, which leaves 40 pixels in each 240-pixel column for the
    ''' connectors between columns.
    ''' </summary>
    Private Sub SetColumnCount(ByVal count As Integer)
        Me.ColumnCount = count
        While Me.ColumnStyles.Count < Me.ColumnCount
            Me.ColumnStyles.Add(New ColumnStyle(SizeType.Absolute, 240))
        End While
    End Sub

    Private Sub ClearLayoutStyle()
        ' The collection is cloned before Clear so that the removed parts can still be enumerated
        ' and disposed afterwards.
        Dim controls As Control.ControlCollection = CType(CType(Me.Controls, ICloneable).Clone(), Control.ControlCollection)
        Me.Controls.Clear()

        For Each parts As DiagramParts In controls
            parts.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Creates the part for one item and then, recursively, for all its nodes in depth-first order.
    ''' Tag and item.DiagramParts link the part and item both ways; ItemSelect, the event handlers
    ''' and the unit-number lookups depend on that link.
    ''' </summary>
    Private Sub SetDiagramParts(ByVal item As Item)
        Dim parts As New DiagramParts(item.UnitNo)
        parts.MainText = item.Text
        parts.BackColor = Color.White
        parts.CanExpand = item.CanExpand
        parts.IsExpand = item.IsExpand
        parts.IsFloating = item.IsFloating
        parts.IsIncorrect = item.IsIncorrect
        parts.CanDragDrop = Me.CanDragDrop
        ' A fixed 200x32 size; the 240-pixel columns and 50-pixel rows leave room around it.
        parts.Size = New Size(200, 32)
        parts.ContextMenuStrip = m_menu
        parts.DisableUnit = item.Disable
        parts.ImageButtonVisible = item.CanSetting

        parts.Tag = item
        item.DiagramParts = parts
        ' Placed in the table cell given by the item's column and row indices.
        Me.Controls.Add(parts, item.ColumnIndex, item.RowIndex)

        ' Every new part's events are routed to this container's handlers, which either forward
        ' them or act on the part through its Tag.
        AddHandler parts.ExpandChanged, AddressOf ExpandChanged
        AddHandler parts.Selected, AddressOf PartsSelected
        AddHandler parts.ImageButtonClick, AddressOf PartsImageButtonClick
        AddHandler parts.ItemDrop, AddressOf PartsItemDrop
        AddHandler parts.UnitDragDrop, AddressOf PartsUnitDragDrop
        AddHandler parts.UnitDragEnter, AddressOf PartsUnitDragEnter
        AddHandler parts.UnitDragOver, AddressOf PartsUnitDragOver
        AddHandler parts.ItemStartDragDrop, AddressOf PartsItemStartDragDrop
        AddHandler parts.ItemEndDragDrop, AddressOf PartsItemEndDragDrop

        '//make parts of successors
        For Each successor As Item In item.Nodes
            SetDiagramParts(successor)
        Next
    End Sub

    ''' <summary>
    ''' Must run only after every part exists, because both ends of a connection are resolved
    ''' through item.DiagramParts. It walks the tree in the same order as SetDiagramParts.
    ''' </summary>
    Private Sub SetDiagramConnection(ByVal item As Item)
        For Each connection As ItemConnection In item.Connection
            connection.Source.DiagramParts.SetConnection(connection.Destination.DiagramParts, connection.ConnectType)
        Next

        For Each successor As Item In item.Nodes
            SetDiagramConnection(successor)
        Next
    End Sub

    ''' <summary>
    ''' Clears the selection on every child before marking the chosen part, so at most one part is
    ''' selected. It then publishes the unit number, which GetSelectedUnit and later rebuilds read
    ''' back.
    ''' </summary>
    Private Sub ItemSelect(ByVal parts As DiagramParts)
        If m_rootItem Is Nothing Then Exit Sub

        For Each otherParts As DiagramParts In Controls
            otherParts.IsSelected = False
        Next

        parts.IsSelected = True
        Dim item As Item = CType(parts.Tag, Item)
        FZ_PanDAForm.FZ_PanDAForm.SetDisplayUnitNo(item.UnitNo)
    End Sub

    ''' <summary>
    ''' Depth-first search starting at the given item, or at the root if none is given. It returns
    ''' the first match in pre-order, including the starting item itself, or Nothing.
    ''' </summary>
    Private Function GetItemByUnitNo(ByVal unitNo As Integer, Optional ByVal rootItem As Item = Nothing) As Item
        If rootItem Is Nothing Then rootItem = m_rootItem
        If rootItem.UnitNo = unitNo Then Return rootItem

        For Each childItem As Item In rootItem.Nodes
            Dim item As Item = GetItemByUnitNo(unitNo, childItem)
            If item IsNot Nothing Then Return item
        Next

        Return Nothing
    End Function

    Private Function GetDiagramPartsByUnitNo(ByVal unitNo As Integer) As DiagramParts
        Dim item As Item = GetItemByUnitNo(unitNo, m_rootItem)
        If item Is Nothing Then Return Nothing
        Return item.DiagramParts
    End Function

    ''' <summary>
    ''' Renders the diagram into a new bitmap that the caller must dispose. It clears to the
    ''' background, draws the container's own overlays through OnPaint, then draws each visible
    ''' part's capture at its location, so the parts cover the lines as they do on screen.
    ''' </summary>
    Public Function CreateCaptureImage() As Bitmap
        Dim bmp As New Bitmap(Width, Height, Imaging.PixelFormat.Format32bppArgb)
        Dim g As Graphics = Graphics.FromImage(bmp)
        g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
        g.Clear(Me.BackColor)
        OnPaint(New PaintEventArgs(g, New Rectangle(0, 0, Width, Height)))

        For Each c As DiagramParts In Controls
            If Not c.Visible Then Continue For
            Dim img As Bitmap = c.CreateCaptureImage()
            g.DrawImage(img, c.Left, c.Top)
            ' Each part's temporary bitmap is disposed once it has been copied.
            img.Dispose()
        Next
        g.Dispose()

        Return bmp
    End Function
#End Region

#Region "Event Handler"
    ''' <summary>
    ''' Order matters here. Selecting first stores this unit's number; after the flag flips,
    ''' MakeUnitFlow disposes this part and reselects the new part by that stored number.
    ''' </summary>
    Private Sub ExpandChanged(ByVal sender As Object, ByVal e As EventArgs)
        Dim parts As DiagramParts = CType(sender, DiagramParts)
        Dim item As Item = CType(parts.Tag, Item)

        ItemSelect(parts)
        RaiseEvent SelectedItemChange(item.UnitNo)

        item.IsExpand = Not item.IsExpand
        MakeUnitFlow()
        ' Raised after the rebuild, so listeners see the new layout.
        RaiseEvent ItemExpandChanged(item.UnitNo)
    End Sub

    Private Sub PartsSelected(ByVal sender As Object, ByVal e As EventArgs)
        Dim parts As DiagramParts = CType(sender, DiagramParts)
        ItemSelect(parts)
        Dim item As Item = CType(parts.Tag, Item)
        RaiseEvent SelectedItemChange(item.UnitNo)
    End Sub

    ''' <summary>
    ''' Selection is raised before ImageButtonClick, so handlers of the latter find the unit already
    ''' selected.
    ''' </summary>
    Private Sub PartsImageButtonClick(ByVal sender As Object, ByVal e As EventArgs)
        Dim parts As DiagramParts = CType(sender, DiagramParts)
        Dim item As Item = CType(parts.Tag, Item)
        ItemSelect(parts)
        RaiseEvent SelectedItemChange(item.UnitNo)
        RaiseEvent ImageButtonClick(item.UnitNo)
    End Sub

    ''' <summary>
    ''' This handler and the drag handlers below only forward part events with the same arguments.
    ''' </summary>
    Public Sub PartsUnitDragEnter(ByVal unitNo As Integer, ByVal e As DragEventArgs)
        RaiseEvent UnitDragEnter(unitNo, e)
    End Sub

    Public Sub PartsUnitDragDrop(ByVal unitNo As Integer, ByVal e As DragEventArgs)
        RaiseEvent UnitDragDrop(unitNo, e)
    End Sub

    Public Sub PartsUnitDragOver(ByVal unitNo As Integer, ByVal e As DragEventArgs)
        RaiseEvent UnitDragOver(unitNo, e)
    End Sub

    Private Sub PartsItemDrop(ByVal fromUnitNo As Integer, ByVal toUnitNo As Integer)
        RaiseEvent ItemDrop(fromUnitNo, toUnitNo)
    End Sub

    Public Sub PartsItemStartDragDrop(ByVal unitNo As Integer, ByVal effect As DragDropEffects)
        RaiseEvent ItemStartDragDrop(unitNo, effect)
    End Sub

    Public Sub PartsItemEndDragDrop(ByVal unitNo As Integer, ByVal effect As DragDropEffects)
        RaiseEvent ItemEndDragDrop(unitNo, effect)
    End Sub
#End Region

#Region "Public Properties"
    ''' <summary>
    ''' Stored for parts created by later rebuilds, and applied to the current parts at once.
    ''' </summary>
    Public Property CanDragDrop() As Boolean
        Get
            Return m_canDragDrop
        End Get
        Set(ByVal value As Boolean)
            m_canDragDrop = value
            For Each parts As DiagramParts In Controls
                parts.CanDragDrop = value
            Next
        End Set
    End Property

    ''' <summary>
    ''' Stored for parts created by later rebuilds, and applied to the current parts at once.
    ''' </summary>
    Public Property ItemContextMenuStrip() As ContextMenuStrip
        Get
            Return m_menu
        End Get
        Set(ByVal value As ContextMenuStrip)
            m_menu = value

            For Each parts As DiagramParts In Controls
                parts.ContextMenuStrip = value
            Next
        End Set
    End Property
#End Region    '//Public Properties
End Class
