''' <summary>
''' Holds the handle that FZ_FormBase.OpenTextData returns for the given name. GetText looks up
''' strings through that handle. Dispose passes it to CloseTextData at most once and then sets it
''' back to zero.
''' </summary>
Public Class MsgFile
    Implements IDisposable

    Private handle As IntPtr = IntPtr.Zero

    Public Sub New(ByVal msgFileName As String)
        handle = FZ_FormBase.FZ_FormBase.OpenTextData(msgFileName, 0)
    End Sub

    Private Sub Destructor()
        ' Zeroing the handle after closing means a second close never passes the same handle to
        ' CloseTextData.
        If handle <> IntPtr.Zero Then
            FZ_FormBase.FZ_FormBase.CloseTextData(handle)
            handle = IntPtr.Zero
        End If
    End Sub

    Protected disposed As Boolean = False

    Protected Overridable Sub Dispose(ByVal disposing As Boolean)
        If Not disposed Then
            Destructor()
        End If
        disposed = True
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Public Function GetText(ByVal textIdent As String) As String
        ' Once the handle is zero, for example after Dispose, GetText returns an empty string
        ' instead of calling into FZ_FormBase.
        If handle = IntPtr.Zero Then Return ""

        Return FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
    End Function
End Class
