' Stand-in for the controller SDK's control library (FZ_CustomControl): the base of CoordinateSetControl with its mode enums.
Partial Public Class CoordinateSetControlBase
    Inherits UserControl

    Public Enum CoordinateData_Enum
        System_coordinate
    End Enum

    Public Enum CalibrationMode_Enum
        Not_Support
    End Enum

    Public Enum PositionMode_Enum
        Center
    End Enum
End Class
