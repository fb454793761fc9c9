' Stand-in for the controller SDK's control library (FZ_CustomControl): ImageButton is a ControlBase (031 reaches its DataIdent so).
Partial Public Class ImageButton
    Implements ControlBase

    Private Property ControlBase_DataIdent As String Implements ControlBase.DataIdent
        Get
            Return DataIdent
        End Get
        Set(ByVal value As String)
            DataIdent = value
        End Set
    End Property
End Class
