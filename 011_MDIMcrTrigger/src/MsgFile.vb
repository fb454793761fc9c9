''' <summary>
''' メッセージファイル読込
''' </summary>
Public Class MsgFile
    Implements IDisposable

    ''' <summary>
    ''' Zero means no text data is open; GetText then returns an empty string and Destructor skips
    ''' the close.
    ''' </summary>
    Private handle As IntPtr = IntPtr.Zero                  ' Handle to file.
    Protected disposed As Boolean = False

    Public Sub New(ByVal msgFileName As String)
        Me.handle = FZ_FormBase.FZ_FormBase.OpenTextData(msgFileName, 0)
    End Sub

    Private Sub Destructor()
        If Me.handle <> IntPtr.Zero Then
            FZ_FormBase.FZ_FormBase.CloseTextData(handle)
            ' Zeroing the handle stops later GetText calls from using a closed handle.
            Me.handle = IntPtr.Zero
        End If
    End Sub

    ''' <summary>
    ''' Closes the handle at most once, however many times Dispose is called.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not disposed Then
            Destructor()
        End If
        disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Public Function GetText(ByVal textIdent As String) As String
        If Me.handle = IntPtr.Zero Then
            Return ""
        End If
        Return FZ_FormBase.FZ_FormBase.GetText(Me.handle, textIdent)
    End Function

End Class
