''' <summary>
''' Dialog that is shown modally and then exposes a string initial value.
''' </summary>
Public Interface IInitialValueSetForm
    Function ShowDialog() As DialogResult
    ReadOnly Property InitialValue As String
End Interface
