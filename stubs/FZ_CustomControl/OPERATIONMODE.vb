' Stand-in for the controller SDK's control library (FZ_CustomControl): enum OPERATIONMODE, with every member spelling the parts use.
Public Enum OPERATIONMODE
' IMPOSSIBLE is the disabled state SetOperationDisabled takes.
    IMPOSSIBLE = 1
    POSSIBLE = 0
End Enum
