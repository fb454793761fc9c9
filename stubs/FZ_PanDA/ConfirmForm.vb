' Stand-in for the layout host's FZ_PanDA.ConfirmForm: the message dialog of FZ_PanDASupport.ConfirmForm, which it hands on to.
Partial Public Class ConfirmForm
    Inherits FZ_PanDASupport.ConfirmForm

    Public Sub New(ByVal title As String, ByVal type As BUTTON_TYPE, Optional ByVal eng_mode As Boolean = False)
        MyBase.New(title, type, eng_mode)
    End Sub
End Class
