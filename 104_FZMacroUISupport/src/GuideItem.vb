''' <summary>
''' A guide the RichTextEditor shows: FuncName typed with its end at FuncPos, and where and what the guide label shows.
''' </summary>
Public Structure GuideItem
    Public GuideLocation As Point
    Public GuideSize As Size
    Public GuideText As String
    Public FuncName As String
    Public FuncPos As Integer
    Public FuncSize As Integer
    Public VisualFlg As Boolean
    Public MainClass As Integer
End Structure
