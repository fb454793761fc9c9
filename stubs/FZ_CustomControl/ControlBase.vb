' Stand-in for the controller SDK's control library (FZ_CustomControl): ControlBase, what the bound controls share; 031 sets an ImageButton's DataIdent through it.
Public Interface ControlBase
    Property DataIdent As String
End Interface
