Partial Public Class RichTextEditor

    ''' <summary>
    ''' Sets up what the editor paints with (row numbers 30 wide, a ruler 10 high, gray, tabs of 4) and its context menu.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        m_textPadding = New Padding(2)
        m_tabWidth = 4
        m_clientSizeOffset = SystemInformation.HorizontalScrollBarHeight
        m_backBrush = New SolidBrush(MyBase.BackColor)
        m_highLightInfo = New List(Of HightLight)
        m_codeCharInfo = New List(Of HightLight)
        m_caretPen = New Pen(Color.Black)
        m_RowHeaderWidth = 30
        m_RowHeaderBackBrush = New SolidBrush(Color.Gray)
        m_RowHeaderForeColor = Color.Black
        m_RulerHeight = 10
        m_RulerLineHeight = New Integer() {10, 3, 3, 3, 3, 5, 3, 3, 3, 3}
        m_RulerBackBrush = New SolidBrush(Color.Gray)
        m_RulerForePen = New Pen(Color.Black)
        m_guideList = New List(Of GuideItem)
        m_GuideInfos = New List(Of GuideInfo)
        MyBase.Multiline = True
        MyBase.WordWrap = False
        RefreshDoubleBuffer()

        IntellisenseMenu = New ContextMenu()
        AddHandler IntellisenseMenu.Popup, AddressOf IntellisenseMenu_Popup
        Me.ContextMenu = IntellisenseMenu
    End Sub

    ''' <summary>The context menu lists the function names and reference values; a click inserts one (ClickContextMenuItem).</summary>
    Private Sub IntellisenseMenu_Popup(ByVal sender As Object, ByVal e As EventArgs)
        IntellisenseMenu.MenuItems.Clear()
        For Each names As String() In New String()() {m_FunctionNames, m_RefValue}
            If names Is Nothing Then Continue For
            For Each name As String In names
                If Not String.IsNullOrEmpty(name) Then IntellisenseMenu.MenuItems.Add(New MenuItem(name, AddressOf item_Click))
            Next
        Next
    End Sub
End Class
