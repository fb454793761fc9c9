' Stand-in for the controller SDK's FZ_PanDASupport.ProcItemIdentManager: the processing items by kind, numbered in order, with their icons.
Partial Public Class ProcItemIdentManager

    Private ReadOnly m_items As New List(Of ProcItemIdent)
    Private ReadOnly m_kinds As New Dictionary(Of Integer, ArrayList)

    ''' <summary>Adds the items of one kind (process group), as FZ_FormBase.GetItemList gives them: icons and item texts side by side.</summary>
    Public Sub SetItemList(ByVal kind As Integer, ByVal iconList As ArrayList, ByVal textList As ArrayList)
        If Not m_kinds.ContainsKey(kind) Then m_kinds.Add(kind, New ArrayList)
        For i As Integer = 0 To textList.Count - 1
            Dim item As New ProcItemIdent(m_items.Count, CStr(iconList(i)), CStr(textList(i)))
            m_items.Add(item)
            m_kinds(kind).Add(item)
        Next
    End Sub

    Public ReadOnly Property Count() As Integer
        Get
            Return m_items.Count
        End Get
    End Property

    Public Function GetItem(ByVal itemNo As Integer) As ProcItemIdent
        Return m_items(itemNo)
    End Function

    ''' <summary>The items of one kind, in the order they were added; empty for a kind never set.</summary>
    Public Function GetProcessItems(ByVal kind As Integer) As ArrayList
        If Not m_kinds.ContainsKey(kind) Then Return New ArrayList
        Return m_kinds(kind)
    End Function

    ''' <summary>
    ''' The icons of all items, image n for item n: the item's icon file (in ICON\OK of the core RA path unless a path is
    ''' given), else ICON\dummy.bmp there, else a blank image.
    ''' </summary>
    Public Function GetImageList(ByVal size As Size) As ImageList
        Dim images As New ImageList
        images.ImageSize = size
        images.ColorDepth = ColorDepth.Depth32Bit
        Dim folder As String = GetCoreRAPath() & "ICON\OK"
        Dim dummy As String = GetCoreRAPath() & "ICON\dummy.bmp"
        For Each item As ProcItemIdent In m_items
            Dim icon As String = System.IO.Path.Combine(folder, item.ItemImage)
            If item.ItemImage <> "" AndAlso System.IO.File.Exists(icon) Then
                images.Images.Add(Image.FromFile(icon))
            ElseIf System.IO.File.Exists(dummy) Then
                images.Images.Add(Image.FromFile(dummy))
            Else
                images.Images.Add(New Bitmap(size.Width, size.Height))
            End If
        Next
        Return images
    End Function

End Class
