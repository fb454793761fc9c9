' Stand-in for the controller SDK's control library (FZ_CustomControl): enum UnitFlowMode, with every member spelling the parts use.
Public Enum UnitFlowMode
    Design = 0
    ProcessCount = 1
    [ReadOnly] = 2
    Scene = 3
    SceneUnitFlowNoBox = 4
    es_Editor = 5
End Enum
