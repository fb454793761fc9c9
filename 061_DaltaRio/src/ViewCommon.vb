''' <summary>
''' Helpers the views share: title colours per program mode, shortened texts for messages and
''' settings applied to a control and all its children.
''' </summary>
Public Class ViewCommon

    Public Shared ReadOnly COLOR_TITLE_NORMAL As Color = Color.FromArgb(185, 209, 234)
    Public Shared ReadOnly COLOR_TITLE_TEMPLATE As Color = Color.FromArgb(234, 209, 185)
    Public Shared ReadOnly COLOR_TITLE_BASESYSTEM As Color = Color.FromArgb(185, 234, 209)

    Private Sub New()
    End Sub

    ''' <summary>
    ''' A text longer than length keeps its first length - 3 characters and ends in "...".
    ''' </summary>
    Public Shared Function GetOmittedString(ByVal text As String, ByVal length As Integer) As String
        If text Is Nothing OrElse text.Length <= length Then Return text
        Return text.Substring(0, Math.Max(0, length - 3)) & "..."
    End Function

    Public Shared Sub SetChildControlFont(ByVal parent As Control, ByVal font As Font)
        For Each child As Control In parent.Controls
            child.Font = font
            SetChildControlFont(child, font)
        Next
    End Sub

    ''' <summary>
    ''' DoubleBuffered is protected, so it is set through reflection on every child.
    ''' </summary>
    Public Shared Sub SetChildDoubleBuffered(ByVal parent As Control, ByVal value As Boolean)
        Dim prop As System.Reflection.PropertyInfo = GetType(Control).GetProperty("DoubleBuffered", _
            System.Reflection.BindingFlags.Instance Or System.Reflection.BindingFlags.NonPublic)
        For Each child As Control In parent.Controls
            prop.SetValue(child, value, Nothing)
            SetChildDoubleBuffered(child, value)
        Next
    End Sub

End Class
