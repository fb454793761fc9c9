' Stand-in for the controller SDK's control library (FZ_CustomControl): ControlBase, the base of ImageButton; 031 sets an ImageButton's DataIdent through it, and 038/051 import it.
Public Class ControlBase
    Inherits Button

    ''' <summary>Ident of the unit data the control stands for ("" for none).</summary>
    Public Property DataIdent As String = ""
End Class
