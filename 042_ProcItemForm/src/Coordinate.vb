''' <summary>Calibration of a coordinate setting (105's output coordinates name Pixel: no calibration).</summary>
Public Enum CoordinateCalibration
    Pixel
End Enum

''' <summary>Coordinate data of a coordinate setting (105 names Default).</summary>
Public Enum CoordinateSelect
    [Default]
End Enum

''' <summary>Scroll mode of a coordinate setting (105 names Unuse: no scroll).</summary>
Public Enum CoordinateScroll
    Unuse
End Enum
