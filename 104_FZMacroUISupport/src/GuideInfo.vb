''' <summary>
''' An input guide of the RichTextEditor: when GuideName is typed, GuideInstName is shown beside it. GuideMainClass: 1 and 4 a
''' command (4 followed by a number), 2 a function call (closed by ")"), 3 a word; GuideItemCount is the number of a command's
''' items.
''' </summary>
Public Structure GuideInfo
    Public GuideName As String
    Public GuideMainClass As Integer
    Public GuideItemCount As Integer
    Public GuideInstName As String
End Structure
