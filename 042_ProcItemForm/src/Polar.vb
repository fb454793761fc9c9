Namespace Global
    ''' <summary>Source of the calibration a coordinate setting uses (049's output coordinates name PL_DATA).</summary>
    Public Class Polar
        Public Enum Pl_CalibrationSource
            PL_DATA
        End Enum
    End Class
End Namespace
