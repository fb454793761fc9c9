' Stand-in for the controller SDK's control library (FZ_CustomControl): the library's own message texts, held in the host's text data "FZ_CustomControl".
Partial Public Class MessageManager
    ''' <summary>The text textIdent of the library's text data; the ident itself when the host holds none.</summary>
    Public Shared Function GetText(ByVal textIdent As String) As String
        Dim handle As IntPtr = FZ_FormBase.FZ_FormBase.OpenTextData("FZ_CustomControl", 0)
        Dim text As String = FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
        FZ_FormBase.FZ_FormBase.CloseTextData(handle)
        If text = "" Then Return textIdent
        Return text
    End Function
End Class
