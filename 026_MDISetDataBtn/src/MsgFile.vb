''' <summary>
''' Wraps a handle from FZ_FormBase.OpenTextData for the named file and returns text by identifier
''' through GetText. Dispose closes the handle once, and after that GetText returns an empty string;
''' it also does so if opening gave a zero handle.
''' </summary>
Public Class MsgFile
    Implements IDisposable

    Private handle As IntPtr = IntPtr.Zero

    Public Sub New(ByVal msgFileName As String)
        handle = FZ_FormBase.FZ_FormBase.OpenTextData(msgFileName, 0)
    End Sub

    ''' <summary>
    ''' Setting handle back to IntPtr.Zero means a repeated call skips CloseTextData, and later
    ''' GetText calls see a closed file.
    ''' </summary>
    Private Sub Destructor()
        If (handle <> IntPtr.Zero) Then
            FZ_FormBase.FZ_FormBase.CloseTextData(handle)
            handle = IntPtr.Zero
        End If
    End Sub

    Protected disposed As Boolean = False

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If (Not disposed) Then
            Destructor()
        End If
        disposed = True
    End Sub

    Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Public Function GetText(ByVal textIdent As String) As String
        If (handle = IntPtr.Zero) Then
            Return ""
        End If
        Return FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
    End Function

End Class
