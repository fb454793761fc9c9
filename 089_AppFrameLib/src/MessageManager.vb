''' <summary>
''' Texts of the controller's text data, by text data (file) ident and text ident.
''' </summary>
Public Class MessageManager

    Private Sub New()
    End Sub

    ''' <summary>The text textIdent of the text data fileIdent; "" when there is none.</summary>
    Public Shared Function GetText(ByVal fileIdent As String, ByVal textIdent As String) As String
        Dim handle As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData(fileIdent, 0)
        Dim text As String = FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
        FZ_FormBase.FZ_FormBase.CloseTextData(handle)
        Return text
    End Function

    ''' <summary>
    ''' A text written as "\fileIdent\textIdent" (a trailing "\" may follow) becomes that text of the text data.
    ''' Any other text, or one whose text is not found, is returned as it is.
    ''' </summary>
    Public Shared Function ConvertToLocalizedText(ByVal text As String) As String
        If text Is Nothing OrElse Not text.StartsWith("\") Then Return text
        Dim separator As Integer = text.IndexOf("\"c, 1)
        If separator < 0 Then Return text
        Dim textIdent As String = text.Substring(separator + 1).TrimEnd("\"c)
        If textIdent = "" Then Return text
        Dim localized As String = GetText(text.Substring(1, separator - 1), textIdent)
        If localized = "" Then Return text
        Return localized
    End Function

End Class
