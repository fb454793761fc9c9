' Stand-in for the controller SDK's control library (FZ_CustomControl): SoftKeyboard while a designer builds it.
Partial Public Class SoftKeyboard
    ''' <summary>True while the designer code of a form or tile still sets the keyboard up: it has no window yet and
    ''' its containers reach no form or user control. No ValueChanged then (038 keeps its string in three keyboards).</summary>
    Private Function Building() As Boolean
        If IsHandleCreated Then Return False
        Dim p As Control = Parent
        While p IsNot Nothing
            If TypeOf p Is ContainerControl Then Return False
            p = p.Parent
        End While
        Return True
    End Function
End Class
