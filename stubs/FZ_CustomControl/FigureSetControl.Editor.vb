' Stand-in for the controller SDK's control library (FZ_CustomControl): FigureSetControl's editor. A drag on its image window
' draws a figure of the shape chosen by its buttons (those the figure kind allows): a rectangle, a circle or an ellipse about the
' point pressed; after the Polygon button, each click adds a point and a double click or OK ends it. The figure drawn is set
' through SetFigureData (added while there are fewer than FigureMax, else in place of the last one) and editing ends; a right
' click or Escape cancels it (FigureCanceled). Delete removes the last figure. The figures show over the window's image.
Partial Public Class FigureSetControl
    ''' <summary>The editor in edit mode: the others leave the mouse to it.</summary>
    Private Shared _active As FigureSetControl
    Private WithEvents _window As SetupImageWindow
    Private ReadOnly _shapeButtons As New Dictionary(Of Mode, Button)
    Private WithEvents btnDelete As Button
    Private ReadOnly pnlShapes As FlowLayoutPanel = NewShapePanel()
    Private _shape As Mode = Mode.RECTANGLE
    ''' <summary>The figure being drawn (Nothing: none) and the image point its drag began at.</summary>
    Private _drawing As Figure
    Private _start As Point

    Private Function NewShapePanel() As FlowLayoutPanel
        Dim p As New FlowLayoutPanel()
        p.Dock = DockStyle.Top
        p.AutoSize = True
        For Each m As Mode In [Enum].GetValues(GetType(Mode))
            Dim b As New Button()
            b.Text = StrConv(m.ToString(), VbStrConv.ProperCase)
            b.AutoSize = True
            b.Tag = m
            AddHandler b.Click, AddressOf ShapeButton_Click
            _shapeButtons(m) = b
            p.Controls.Add(b)
        Next
        btnDelete = New Button()
        btnDelete.Text = "Delete"
        btnDelete.AutoSize = True
        p.Controls.Add(btnDelete)
        Me.Controls.Add(p)
        ShowShapes()
        Return p
    End Function

    ''' <summary>Shows the buttons of the shapes the figure kind allows (all where it names none) and takes the first.</summary>
    Private Sub ShowShapes()
        Dim allowed As New List(Of Mode)
        If (_figureKind And FIG_TYPE.SHOW_BOX) <> 0 Then allowed.Add(Mode.RECTANGLE)
        If (_figureKind And (FIG_TYPE.SHOW_CIRCLE Or FIG_TYPE.SHOW_CIRCLEW)) <> 0 Then allowed.Add(Mode.CIRCLE)
        If (_figureKind And FIG_TYPE.SHOW_ELLIPSE) <> 0 Then allowed.Add(Mode.ELLIPSE)
        If allowed.Count = 0 Then
            If _figureKind = Global.FZ_CustomControl.FigureKind.TYPE_CIRCLE Then allowed.Add(Mode.CIRCLE)
            For Each m As Mode In _shapeButtons.Keys
                If Not allowed.Contains(m) Then allowed.Add(m)
            Next
        End If
        For Each m As Mode In _shapeButtons.Keys
            _shapeButtons(m).Visible = allowed.Contains(m)
        Next
        ChooseShape(allowed(0))
    End Sub

    Private Sub ChooseShape(ByVal m As Mode)
        _shape = m
        _drawing = Nothing
        For Each k As Mode In _shapeButtons.Keys
            _shapeButtons(k).BackColor = If(k = m, Color.LightSkyBlue, SystemColors.Control)
        Next
    End Sub

    ''' <summary>The user picks a shape: editing begins.</summary>
    Private Sub ShapeButton_Click(ByVal sender As Object, ByVal e As EventArgs)
        ChooseShape(CType(CType(sender, Button).Tag, Mode))
        If Not _editing Then SwitchEditMode()
    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDelete.Click
        Dim figs As List(Of Integer()) = Figure.SplitData(_figure)
        If figs Is Nothing OrElse figs.Count = 0 Then Return
        figs.RemoveAt(figs.Count - 1)
        SetFigureData(Figure.JoinData(figs))
    End Sub

    ''' <summary>True where this editor takes the mouse on its window: shown, enabled, and no other editor of it editing.</summary>
    Private Function TakesMouse() As Boolean
        If _active IsNot Nothing AndAlso _active IsNot Me AndAlso _active._window Is _window AndAlso Not _active.IsDisposed AndAlso _active.Visible Then Return False
        Return Me.Visible AndAlso Me.Enabled
    End Function

    Private Sub _window_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _window.MouseDown
        If Not TakesMouse() Then Return
        ' Mono names the buttons held down, the left one of a drag too.
        If (e.Button And MouseButtons.Right) <> 0 Then
            If _editing Then CancelFigure()
            Return
        End If
        If e.Button <> MouseButtons.Left Then Return
        _window.Focus()
        Dim pt As Point = _window.GetLawPoint(e.X, e.Y)
        If _shape <> Mode.POLYGON Then
            _start = pt
            _drawing = New Figure()
            Stretch(pt)
        ElseIf _editing Then
            If _drawing Is Nothing Then _drawing = New Figure() With {.type = FIG_TYPE.ftPOLYGON}
            With _drawing.Polygon
                ' The second press of a double click adds no point.
                If .PCount < Figure.PolygonData.MaxPoints AndAlso (.PCount = 0 OrElse .x(.PCount - 1) <> pt.X OrElse .y(.PCount - 1) <> pt.Y) Then
                    .x(.PCount) = pt.X
                    .y(.PCount) = pt.Y
                    .PCount += 1
                End If
            End With
        End If
        _window.Invalidate()
    End Sub

    Private Sub _window_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _window.MouseMove
        If _drawing Is Nothing OrElse _shape = Mode.POLYGON OrElse e.Button <> MouseButtons.Left Then Return
        If Not TakesMouse() Then
            _drawing = Nothing
            Return
        End If
        Dim pt As Point = _window.GetLawPoint(e.X, e.Y)
        Dim fig As Figure = _drawing
        If Not _editing Then SwitchEditMode()
        _drawing = fig
        Stretch(pt)
        RefreshAfterChange(_window)
    End Sub

    Private Sub _window_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _window.MouseUp
        If _drawing Is Nothing OrElse _shape = Mode.POLYGON OrElse e.Button <> MouseButtons.Left Then Return
        Dim fig As Figure = _drawing
        _drawing = Nothing
        If _editing AndAlso HasSize(fig) Then AddFigure(fig)
        RefreshAfterChange(_window)
    End Sub

    Private Sub _window_MouseDoubleClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles _window.MouseDoubleClick
        If _shape = Mode.POLYGON AndAlso _drawing IsNot Nothing AndAlso HasSize(_drawing) AndAlso TakesMouse() Then AddFigure(_drawing)
    End Sub

    Private Sub _window_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles _window.KeyDown
        If e.KeyCode = Keys.Escape AndAlso _editing Then CancelFigure()
    End Sub

    Private Sub _window_FigurePaint(ByVal g As Graphics, ByVal pen As Pen, ByVal toWindow As Func(Of Single, Single, PointF)) Handles _window.FigurePaint
        If Not Me.Visible Then Return
        For Each w As Integer() In If(Figure.SplitData(_figure), New List(Of Integer()))
            Figure.FromWords(w).Draw(g, pen, toWindow)
        Next
        If _drawing IsNot Nothing Then _drawing.Draw(g, pen, toWindow)
    End Sub

    ''' <summary>Gives the figure being dragged the shape chosen, from the point pressed to pt.</summary>
    Private Sub Stretch(ByVal pt As Point)
        Dim dx As Integer = Math.Abs(pt.X - _start.X)
        Dim dy As Integer = Math.Abs(pt.Y - _start.Y)
        Select Case _shape
            Case Mode.RECTANGLE
                _drawing.type = FIG_TYPE.ftBOX
                _drawing.Box = New Figure.BoxData() With {.x1 = Math.Min(pt.X, _start.X), .y1 = Math.Min(pt.Y, _start.Y), .x2 = Math.Max(pt.X, _start.X), .y2 = Math.Max(pt.Y, _start.Y)}
            Case Mode.CIRCLE
                _drawing.type = FIG_TYPE.ftCIRCLE
                _drawing.Circle = New Figure.CircleData() With {.cx = _start.X, .cy = _start.Y, .r = CInt(Math.Round(Math.Sqrt(dx * dx + dy * dy)))}
            Case Mode.ELLIPSE
                _drawing.type = FIG_TYPE.ftELLIPSE
                _drawing.Ellipse = New Figure.EllipseData() With {.cx = _start.X, .cy = _start.Y, .rx = dx, .ry = dy}
        End Select
    End Sub

    Private Shared Function HasSize(ByVal fig As Figure) As Boolean
        Select Case fig.type
            Case FIG_TYPE.ftBOX : Return fig.Box.x2 > fig.Box.x1 AndAlso fig.Box.y2 > fig.Box.y1
            Case FIG_TYPE.ftCIRCLE : Return fig.Circle.r > 0
            Case FIG_TYPE.ftELLIPSE : Return fig.Ellipse.rx > 0 AndAlso fig.Ellipse.ry > 0
        End Select
        Return fig.Polygon.PCount >= 3
    End Function

    ''' <summary>Sets the figure data with the figure drawn added (in place of the last one where FigureMax are there); editing ends.</summary>
    Private Sub AddFigure(ByVal fig As Figure)
        _drawing = Nothing
        Dim figs As List(Of Integer()) = If(Figure.SplitData(_figure), New List(Of Integer()))
        While figs.Count > 0 AndAlso figs.Count >= FigureMax
            figs.RemoveAt(figs.Count - 1)
        End While
        figs.Add(fig.ToWords())
        SetFigureData(Figure.JoinData(figs))
        If _editing Then SwitchEditMode()
    End Sub

    ''' <summary>Drops the figure being drawn and ends editing; the figure data stay as they are.</summary>
    Private Sub CancelFigure()
        _drawing = Nothing
        RaiseEvent FigureCanceled(Me, EventArgs.Empty)
        If _editing Then SwitchEditMode()
    End Sub
End Class
