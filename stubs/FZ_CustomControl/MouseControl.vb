' Stand-in for the controller SDK's control library (FZ_CustomControl): the enums of its mouse-operated controls that 084's drawing compares its settings with.
Namespace MouseControl

    ''' <summary>A group of radio buttons; only the numbering of its buttons is used (084's base axis 0 and 1 are the first two).</summary>
    Public Class RadioGroupControl
        Public Enum RadioGroupButton
            First = 0
            Second = 1
        End Enum
    End Class

    ''' <summary>
    ''' Base calibration data. BaseCalibDirection numbers the directions as 084's direction setting does: the two
    ''' left directions are 0 and 2, the ones its CalcPosition mirrors about the horizontal line.
    ''' </summary>
    Public Class MCBaseCalibData
        Public Enum BaseCalibDirection
            LeftTop = 0
            LeftBottom = 2
        End Enum
    End Class

End Namespace
