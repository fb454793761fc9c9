''' <summary>
''' One entry of an IntellisenseMenu: Text replaces the word being typed, MenuText (or Text) is what the menu shows.
''' </summary>
Public Class IntellisenseItem

    Public Sub New()
    End Sub

    Public Sub New(ByVal text As String, ByVal imageIndex As Integer)
        Me.Text = text
        Me.ImageIndex = imageIndex
    End Sub

    Public Property Text As String
    Public Property MenuText As String
    ''' <summary>Image of the menu's ImageList shown before the item (-1: none).</summary>
    Public Property ImageIndex As Integer = -1
    ''' <summary>The menu the item is in.</summary>
    Public Property Parent As IntellisenseMenu

    Public Overrides Function ToString() As String
        Return If(MenuText, Text)
    End Function

    ''' <summary>The text that replaces the word being typed.</summary>
    Public Overridable Function GetTextForReplace() As String
        Return Text
    End Function

    ''' <summary>Called after the item has replaced the word.</summary>
    Public Overridable Sub OnSelected(ByVal e As SelectedEventArgs)
    End Sub

    ''' <summary>Shown while its menu text starts with the typed word (any case); chosen when it is the word.</summary>
    Public Overridable Function Compare(ByVal fragmentText As String) As CompareResult
        Dim itemText As String = Me.ToString()
        If Not itemText.StartsWith(fragmentText, StringComparison.InvariantCultureIgnoreCase) Then Return CompareResult.Hidden
        If String.Equals(itemText, fragmentText, StringComparison.InvariantCultureIgnoreCase) Then Return CompareResult.VisibleAndSelected
        Return CompareResult.Visible
    End Function
End Class
