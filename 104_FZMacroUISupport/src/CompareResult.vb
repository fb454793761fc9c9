''' <summary>
''' How an intellisense item stands to the word being typed (IntellisenseItem.Compare).
''' </summary>
Public Enum CompareResult
    Hidden
    Visible
    VisibleAndSelected
End Enum
