' Wraps a text-data handle opened from a message file name, so that texts can be looked up by
' identifier and the handle released through Dispose. GetText returns an empty string whenever the
' handle is zero, including after disposal.
Imports FZ_FormBase.FZ_FormBase


Public Class MsgFile
    Implements IDisposable

    Private handle As IntPtr = IntPtr.Zero

    Public Sub New(ByVal msgFileName As String)
        handle = OpenTextData(msgFileName, 0)
    End Sub

    Private Sub Destructor()
        If handle <> IntPtr.Zero Then
            CloseTextData(handle)
            handle = IntPtr.Zero
        End If
    End Sub

    Protected disposed As Boolean = False

    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            Destructor()
        End If
        ' Set even when nothing was open, so later Dispose calls skip Destructor.
        Me.disposed = True
    End Sub

    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        Me.Dispose(True)
        GC.SuppressFinalize(Me)
    End Sub

    Public Function GetText(ByVal textIdent As String) As String
        If handle = IntPtr.Zero Then
            Return ""
        End If
        Return FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
    End Function 'GetText

End Class 'MsgFile
