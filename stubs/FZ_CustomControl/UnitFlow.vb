' Stand-in for the controller SDK's control library (FZ_CustomControl): the flow (list) of the units of the scene, from the host data; the selected unit is SelectUnitNo.
Partial Public Class UnitFlow
    Inherits ClickTreeView

    ''' <summary>Ident of the unit data this control shows and edits ("" for none).</summary>
    Public Property DataIdent As String = ""
    Public Property DataType As DATATYPE
    ''' <summary>Unit of the data; -1 for the unit of the form the control sits on.</summary>
    Public Property UnitNo As Integer = -1
    ''' <summary>Ident of the form text that becomes the caption ("" for none).</summary>
    Public Property TextIdent As String = ""
    ''' <summary>Image window redrawn after the user changes the value.</summary>
    Public Property RefreshWindow As Control
    ''' <summary>True: reading the unit data in UpdateTargetData raises no change event.</summary>
    Public Property StopChangeEvent As Boolean = True
    Public Property TransparentBackground As Boolean
    Public Property Mode As UnitFlowMode
    ''' <summary>True: each entry shows a check box, and the checked entries are the selection (SelectedItemArray).</summary>
    Public Property MultiSelect As Boolean
        Get
            Return Me.CheckBoxes
        End Get
        Set(ByVal value As Boolean)
            Me.CheckBoxes = value
        End Set
    End Property
    Public Property ItemDragEnabled As Boolean
    Public Property CanDragDrop As Boolean
    Public Property ItemContextMenuStrip As ContextMenuStrip

    Public Event SelectedItemChange(ByVal item As UnitFlowItem)
    Public Event ItemButtonClick(ByVal item As UnitFlowItem)
    Public Event ItemDragDrop(ByVal fromNode As UnitFlowItem, ByVal toNode As UnitFlowItem)
    Public Event ItemStartDragDrop(ByVal unitNo As Integer, ByVal effect As DragDropEffects)
    Public Event ItemEndDragDrop(ByVal unitNo As Integer, ByVal effect As DragDropEffects)

    Private ReadOnly _items As New List(Of UnitFlowItem)
    Private _refresh As Boolean = True
    Private _making As Boolean

    Public Sub New()
        Me.HideSelection = False
        Me.FullRowSelect = True
        Me.DrawMode = TreeViewDrawMode.OwnerDrawText
    End Sub

    ''' <summary>
    ''' Draws an entry: its title, and where it has a judge or a SubText, a second line with the judge mark (a green dot
    ''' for OK, judge 1; a red one for NG, a negative judge; none for 0) and the SubText in its colour.
    ''' </summary>
    Protected Overrides Sub OnDrawNode(ByVal e As DrawTreeNodeEventArgs)
        MyBase.OnDrawNode(e)
        Dim item As UnitFlowItem = TryCast(e.Node, UnitFlowItem)
        If item Is Nothing OrElse e.Bounds.IsEmpty Then
            e.DrawDefault = True
            Return
        End If
        Dim r As Rectangle = item.Bounds ' the whole entry (Mono hands on a rectangle moved into it)
        Dim font As Font = If(item.NodeFont, Me.Font)
        Dim selected As Boolean = (e.State And TreeNodeStates.Selected) <> 0
        Dim judged As Boolean = item.Judge = 1 OrElse item.Judge < 0
        Dim titleHeight As Integer = If(judged OrElse item.SubText <> "", r.Height \ 2, r.Height)
        Dim markSize As Integer = If(judged, Math.Min(r.Height - titleHeight, font.Height) - 2, 0)
        Dim width As Integer = Math.Max(r.Width, markSize + 4 + TextRenderer.MeasureText(item.SubText, font).Width)
        Using back As New SolidBrush(If(selected, SystemColors.Highlight, Me.BackColor))
            e.Graphics.FillRectangle(back, r.X, r.Y, width, r.Height)
        End Using
        Dim flags As TextFormatFlags = TextFormatFlags.VerticalCenter Or TextFormatFlags.Left
        TextRenderer.DrawText(e.Graphics, item.Text, font, New Rectangle(r.X, r.Y, width, titleHeight), If(selected, SystemColors.HighlightText, Me.ForeColor), flags)
        If titleHeight = r.Height Then Return
        Dim line As New Rectangle(r.X, r.Y + titleHeight, width, r.Height - titleHeight)
        If judged Then e.Graphics.FillEllipse(If(item.Judge = 1, Brushes.LimeGreen, Brushes.Red), line.X + 2, line.Y + (line.Height - markSize) \ 2, markSize, markSize)
        Dim subColor As Color = If(selected, SystemColors.HighlightText, If(item.SubtextColor.IsEmpty, Me.ForeColor, item.SubtextColor))
        TextRenderer.DrawText(e.Graphics, item.SubText, font, New Rectangle(line.X + markSize + 4, line.Y, width, line.Height), subColor, flags)
    End Sub

    ''' <summary>False holds redrawing until it is set True again.</summary>
    Public Property RefreshEnabled As Boolean
        Get
            Return _refresh
        End Get
        Set(ByVal value As Boolean)
            If value = _refresh Then Return
            _refresh = value
            If value Then Me.EndUpdate() Else Me.BeginUpdate()
        End Set
    End Property

    ''' <summary>Lists the units of the scene again (the current scene unless MakeUnitFlow(sceneNo) chose another).</summary>
    Public Sub MakeUnitFlow()
        Dim keep As Integer = SelectUnitNo
        _making = True
        Try
            Me.Nodes.Clear()
            _items.Clear()
            Dim u As Integer = 0
            ' A unit whose block ends further on (its FolderEndNo) holds the units up to that end as its entries.
            Dim blocks As New List(Of KeyValuePair(Of UnitFlowItem, Integer))
            Do While FZ_FormBase.FZ_FormBase.GetUnitItemIdent(_sceneNo, u) <> ""
                Dim item As New UnitFlowItem(u, FZ_FormBase.FZ_FormBase.GetUnitItemIdent(_sceneNo, u), FZ_FormBase.FZ_FormBase.GetUnitTitle(_sceneNo, u))
                _items.Add(item)
                blocks.RemoveAll(Function(b) b.Value < u)
                If blocks.Count = 0 Then Me.Nodes.Add(item) Else blocks(blocks.Count - 1).Key.Nodes.Add(item)
                Dim blockEnd As Integer = FZ_FormBase.FZ_FormBase.GetUnitInfo(_sceneNo, u, FZ_FormBase.FZ_FormBase.UnitInfoKind.FolderEndNo)
                If blockEnd > u Then blocks.Add(New KeyValuePair(Of UnitFlowItem, Integer)(item, blockEnd))
                u += 1
            Loop
            UnitSelect(keep)
        Finally
            _making = False
        End Try
    End Sub

    ''' <summary>Lists the units again; reset also selects the first.</summary>
    Public Sub MakeUnitFlow(ByVal reset As Boolean)
        MakeUnitFlow()
        If reset Then UnitSelect(0)
    End Sub

    ''' <summary>Lists the units of the scene (-1: the host's current scene); later lists show the same scene.</summary>
    Public Sub MakeUnitFlow(ByVal sceneNo As Integer)
        _sceneNo = sceneNo
        MakeUnitFlow()
    End Sub
    Private _sceneNo As Integer = -1

    Public ReadOnly Property UnitCount As Integer
        Get
            Return _items.Count
        End Get
    End Property

    Public Function GetUnitFlowItem(ByVal unitNo As Integer) As UnitFlowItem
        If unitNo < 0 OrElse unitNo >= _items.Count Then Return Nothing
        Return _items(unitNo)
    End Function

    ''' <summary>The selected entry.</summary>
    Public ReadOnly Property SelectItem As UnitFlowItem
        Get
            Return TryCast(Me.SelectedNode, UnitFlowItem)
        End Get
    End Property

    ''' <summary>The selected entries (in multi-select mode the checked ones, in unit order).</summary>
    Public ReadOnly Property SelectedItemArray As ArrayList
        Get
            Dim a As New ArrayList()
            If MultiSelect Then
                For Each item As UnitFlowItem In _items
                    If item.Checked Then a.Add(item)
                Next
            ElseIf SelectItem IsNot Nothing Then
                a.Add(SelectItem)
            End If
            Return a
        End Get
    End Property

    ''' <summary>Number of the selected unit (-1: none).</summary>
    Public ReadOnly Property SelectUnitNo As Integer
        Get
            If SelectItem Is Nothing Then Return -1
            Return SelectItem.UnitNo
        End Get
    End Property

    Public Sub UnitSelect(ByVal unitNo As Integer)
        Me.SelectedNode = GetUnitFlowItem(unitNo)
    End Sub

    Public Sub SelectUnit(ByVal unitNo As Integer)
        UnitSelect(unitNo)
    End Sub

    Public Overloads Sub EnsureVisible(ByVal unitNo As Integer)
        Dim item As UnitFlowItem = GetUnitFlowItem(unitNo)
        If item IsNot Nothing Then item.EnsureVisible()
    End Sub

    ''' <summary>Number of the unit under a point of the control (-1: none).</summary>
    Public Function MousePositionToUnitNo(ByVal pt As Point) As Integer
        Dim item As UnitFlowItem = TryCast(Me.GetNodeAt(pt), UnitFlowItem)
        If item Is Nothing Then Return -1
        Return item.UnitNo
    End Function

    Public Sub SetSubText(ByVal unitNo As Integer, ByVal text As String)
        Dim item As UnitFlowItem = GetUnitFlowItem(unitNo)
        If item IsNot Nothing Then item.SubText = text
    End Sub

    Public Sub SetSubTextColor(ByVal unitNo As Integer, ByVal color As Color)
        Dim item As UnitFlowItem = GetUnitFlowItem(unitNo)
        If item IsNot Nothing Then item.SubtextColor = color
    End Sub

    Public Sub SetUnitJudge(ByVal unitNo As Integer, ByVal judge As Integer)
        Dim item As UnitFlowItem = GetUnitFlowItem(unitNo)
        If item IsNot Nothing Then item.Judge = judge
    End Sub

    ''' <summary>A picture of the flow as shown.</summary>
    Public Function CreateCaptureImage() As Bitmap
        Dim bmp As New Bitmap(Math.Max(1, Me.Width), Math.Max(1, Me.Height))
        Me.DrawToBitmap(bmp, New Rectangle(0, 0, bmp.Width, bmp.Height))
        Return bmp
    End Function

    Protected Overrides Sub OnAfterSelect(ByVal e As TreeViewEventArgs)
        MyBase.OnAfterSelect(e)
        If RepeatsPress(e) Then Return
        If Not _making Then RaiseEvent SelectedItemChange(TryCast(e.Node, UnitFlowItem))
    End Sub

    Protected Overrides Sub OnNodeMouseDoubleClick(ByVal e As TreeNodeMouseClickEventArgs)
        MyBase.OnNodeMouseDoubleClick(e)
        RaiseEvent ItemButtonClick(TryCast(e.Node, UnitFlowItem))
    End Sub
End Class
