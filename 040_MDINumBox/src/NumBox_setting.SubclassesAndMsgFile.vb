''' <summary>
''' Declares seven subclasses of NumBox_setting that add no members, and MsgFile, which holds a
''' handle opened by FZ_FormBase.OpenTextData and looks up text by identifier through it. The handle
''' stays open until Dispose closes it, after which GetText returns an empty string.
''' </summary>
Public Class NumBox_1_setting
    Inherits NumBox_setting

End Class
Public Class NumBox_2_setting
    Inherits NumBox_setting

End Class
Public Class NumBox_3_setting
    Inherits NumBox_setting

End Class
Public Class NumBox_4_setting
    Inherits NumBox_setting

End Class
Public Class NumBox_5_setting
    Inherits NumBox_setting

End Class
Public Class NumBox_6_setting
    Inherits NumBox_setting

End Class
Public Class NumBox_7_setting
    Inherits NumBox_setting

End Class

Public Class MsgFile
    Implements IDisposable
    ''' <summary>
    ''' IntPtr.Zero means no open handle, and Destructor resets it after closing so the same handle
    ''' is not closed twice.
    ''' </summary>
    Dim handle As IntPtr = IntPtr.Zero

    Protected disposed As Boolean = False

    Public Sub New(ByVal msgFileName As String)
        handle = FZ_FormBase.FZ_FormBase.OpenTextData(msgFileName, 0)
    End Sub

    Private Sub Destructor() '類的析構函數釋放資源
        If handle <> IntPtr.Zero Then
            FZ_FormBase.FZ_FormBase.CloseTextData(handle)
            handle = IntPtr.Zero
        End If
    End Sub
    ''' <summary>
    ''' The disposed flag makes repeated calls do nothing; disposing is not checked, so either path
    ''' releases the handle.
    ''' </summary>
    Protected Overridable Overloads Sub Dispose(ByVal disposing As Boolean)
        If Not Me.disposed Then
            '進行控件資源的釋放
            Destructor()
        End If
        disposed = True
    End Sub

    '實現IDisposable中的Dispose方法
    Public Overloads Sub Dispose() Implements IDisposable.Dispose
        '必須為true
        Dispose(True)
        '通知垃圾回收器不再調用終結器
        GC.SuppressFinalize(Me)
    End Sub

    Public Function GetText(ByVal textIdent As String) As String
        If handle = IntPtr.Zero Then
            Return ""
        End If
        Return FZ_FormBase.FZ_FormBase.GetText(handle, textIdent)
    End Function

End Class
