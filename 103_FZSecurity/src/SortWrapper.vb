''' <summary>
''' ColHeader is a list view column header that keeps its own sort direction. SortWrapper pairs a
''' ListViewItem with a column index, and the nested SortComparer orders wrappers by that column's
''' subitem text, flipping the sign for descending order.
''' </summary>
Public Class ColHeader
    Inherits ColumnHeader
    Public ascending As Boolean

    Public Sub New(ByVal text As String, ByVal width As Integer, ByVal align As HorizontalAlignment, ByVal asc As Boolean)
        Me.Text = text
        Me.Width = width
        Me.TextAlign = align
        Me.ascending = asc
    End Sub 'New
End Class

'for column sorting
Public Class SortWrapper
    Friend sortItem As ListViewItem
    Friend sortColumn As Integer

    Public Sub New(ByVal Item As ListViewItem, ByVal iColumn As Integer)
        sortItem = Item
        sortColumn = iColumn
    End Sub 'New

    Public ReadOnly Property Text() As String
        Get
            Return (Me.sortItem.SubItems(Me.sortColumn).Text)
        End Get
    End Property

    Public Class SortComparer
        Implements IComparer
        Private ascending As Boolean

        Public Sub New(ByVal asc As Boolean)
            ascending = asc
        End Sub 'New

        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer Implements IComparer.Compare
            Dim item1 As SortWrapper = CType(x, SortWrapper)
            Dim item2 As SortWrapper = CType(y, SortWrapper)
            Dim text1 As String = item1.sortItem.SubItems(item1.sortColumn).Text
            Dim text2 As String = item2.sortItem.SubItems(item2.sortColumn).Text
            ' Multiplying by -1 reverses the order: "A" against "B" gives -1 when ascending and 1
            ' when descending.
            Return CType(text1.CompareTo(text2) * IIf(ascending, 1, -1), Integer)
        End Function 'Compare
    End Class 'SortComparer
End Class 'SortWrapper
