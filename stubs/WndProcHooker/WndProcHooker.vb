' Stand-in for the controller SDK's WndProcHooker: routes chosen window messages of a form to callbacks (NativeWindow subclassing).
Public Module WndProcHooker

    Public Delegate Function WndProcCallBack(ByVal hWnd As IntPtr, ByVal msg As UInteger, ByVal wParam As UInteger, ByVal lParam As Integer, ByRef handled As Boolean) As Integer

    Private ReadOnly hooks As New Dictionary(Of Control, HookedWindow)

    ''' <summary>
    ''' Calls callback for every message msg that reaches ctl's window, also after the handle is recreated.
    ''' A callback that sets handled ends the message with its return value; otherwise the window handles it as usual.
    ''' </summary>
    Public Sub HookWndProc(ByVal ctl As Control, ByVal callback As WndProcCallBack, ByVal msg As UInteger)
        Dim hook As HookedWindow = Nothing
        If Not hooks.TryGetValue(ctl, hook) Then
            hook = New HookedWindow(ctl)
            hooks.Add(ctl, hook)
        End If
        hook.Add(msg, callback)
    End Sub

    Private Class HookedWindow
        Inherits NativeWindow

        Private ReadOnly callbacks As New Dictionary(Of UInteger, List(Of WndProcCallBack))

        Public Sub New(ByVal ctl As Control)
            AddHandler ctl.HandleCreated, Sub(s, e) AssignHandle(ctl.Handle)
            AddHandler ctl.HandleDestroyed, Sub(s, e) ReleaseHandle()
            If ctl.IsHandleCreated Then AssignHandle(ctl.Handle)
        End Sub

        Public Sub Add(ByVal msg As UInteger, ByVal callback As WndProcCallBack)
            If Not callbacks.ContainsKey(msg) Then callbacks.Add(msg, New List(Of WndProcCallBack))
            callbacks(msg).Add(callback)
        End Sub

        Protected Overrides Sub WndProc(ByRef m As Message)
            Dim list As List(Of WndProcCallBack) = Nothing
            If callbacks.TryGetValue(CUInt(m.Msg), list) Then
                Dim wParam As UInteger = CUInt(m.WParam.ToInt64 And &HFFFFFFFFL)
                Dim lParam As Integer = CInt((m.LParam.ToInt64 << 32) >> 32)
                For Each callback As WndProcCallBack In list.ToArray
                    Dim handled As Boolean = False
                    Dim result As Integer = callback(m.HWnd, CUInt(m.Msg), wParam, lParam, handled)
                    If handled Then
                        m.Result = New IntPtr(result)
                        Return
                    End If
                Next
            End If
            MyBase.WndProc(m)
        End Sub
    End Class

End Module
