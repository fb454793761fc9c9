''' <summary>
''' A word of a line the RichTextEditor divides (lower case): its statement on the line (segLineNo, from 1), where it starts
''' and its kind (4: a text in quotes).
''' </summary>
Public Structure Segment
    Public segStr As String
    Public segLineNo As Integer
    Public segSelectPos As Integer
    Public segType As Integer
End Structure
