''' <summary>
''' Smallest dialog contract: something that can be shown and returns a DialogResult.
''' </summary>
Public Interface IValueSetForm
    Function ShowDialog() As DialogResult
End Interface
