''' <summary>
''' A text the RichTextEditor paints in its own colour (HighLightInfo) or paints as a mark (CodeCharInfo): target is found as a
''' regular expression (isRegex, with options) or as plain text (any case); replaceText, where not "", is painted in its place.
''' </summary>
Public Structure HightLight
    Public target As String
    Public isRegex As Boolean
    Public replaceText As String
    Public color As Color
    Public strikeout As Boolean
    Public options As System.Text.RegularExpressions.RegexOptions
End Structure
