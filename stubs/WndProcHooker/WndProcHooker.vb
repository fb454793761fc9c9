' Stand-in for the controller SDK's WndProcHooker: routes chosen window messages of a form to callbacks (NativeWindow subclassing).
Public Module WndProcHooker

    Public Delegate Function WndProcCallBack(ByVal hWnd As IntPtr, ByVal msg As UInteger, ByVal wParam As UInteger, ByVal lParam As Integer, ByRef handled As Boolean) As Integer

    Private ReadOnly hooks As New Dictionary(Of Control, HookedWindow)

    <Runtime.InteropServices.UnmanagedFunctionPointer(Runtime.InteropServices.CallingConvention.Cdecl)>
    Private Delegate Sub PostMessageFunction(ByVal hWnd As IntPtr, ByVal msg As UInteger, ByVal wParam As UInteger, ByVal lParam As Integer)

    <Runtime.InteropServices.DllImport("FZ-VBSupport.dll")>
    Private Sub SetPostMessage(ByVal post As PostMessageFunction)
    End Sub

    ''' <summary>Handed to the controller (host), which posts its events to the windows registered for them through it.</summary>
    Private post As PostMessageFunction

    ''' <summary>A message posted to a hooked window: its callbacks run later from the window's message loop.</summary>
    Private Sub PostToWindow(ByVal hWnd As IntPtr, ByVal msg As UInteger, ByVal wParam As UInteger, ByVal lParam As Integer)
        For Each hook As KeyValuePair(Of Control, HookedWindow) In New List(Of KeyValuePair(Of Control, HookedWindow))(hooks)
            If hook.Value.Handle = hWnd AndAlso Not hook.Key.IsDisposed AndAlso hook.Key.IsHandleCreated Then
                Dim window As HookedWindow = hook.Value
                hook.Key.BeginInvoke(New MethodInvoker(Sub() window.Dispatch(hWnd, msg, wParam, lParam)))
            End If
        Next
    End Sub

    ''' <summary>
    ''' Calls callback for every message msg that reaches ctl's window, also after the handle is recreated.
    ''' A callback that sets handled ends the message with its return value; otherwise the window handles it as usual.
    ''' </summary>
    Public Sub HookWndProc(ByVal ctl As Control, ByVal callback As WndProcCallBack, ByVal msg As UInteger)
        If post Is Nothing Then
            post = AddressOf PostToWindow
            SetPostMessage(post)
        End If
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
            Dim result As Integer
            If Dispatch(m.HWnd, CUInt(m.Msg), CUInt(m.WParam.ToInt64 And &HFFFFFFFFL), CInt((m.LParam.ToInt64 << 32) >> 32), result) Then
                m.Result = New IntPtr(result)
                Return
            End If
            MyBase.WndProc(m)
        End Sub

        ''' <summary>Calls the callbacks of msg until one handles it; True with its result when one did.</summary>
        Public Function Dispatch(ByVal hWnd As IntPtr, ByVal msg As UInteger, ByVal wParam As UInteger, ByVal lParam As Integer, Optional ByRef result As Integer = 0) As Boolean
            Dim list As List(Of WndProcCallBack) = Nothing
            If callbacks.TryGetValue(msg, list) Then
                For Each callback As WndProcCallBack In list.ToArray
                    Dim handled As Boolean = False
                    result = callback(hWnd, msg, wParam, lParam, handled)
                    If handled Then Return True
                Next
            End If
            Return False
        End Function
    End Class

End Module
