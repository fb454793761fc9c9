''' <summary>
''' Tab of tcNormal, in the order of the *_SET_INDEX constants of NormalForm.
''' </summary>
Friend Enum eTABKIND
    KIND_POINT = 0
End Enum

''' <summary>
''' samplingMode of the unit: one-dimension (separate X and Y reference units, rioSamplingModeDiff)
''' or the same unit for both (rioSamplingModeSame), as the radios' Value.
''' </summary>
Friend Enum eSAMPLINGMODE
    SAMPLINGMODE_ONEDIMENSION = 0
    SAMPLINGMODE_SAME = 1
End Enum

Namespace ProcLib
    ''' <summary>
    ''' Values of the CameraCalibration unit data that NormalForm compares against.
    ''' </summary>
    Friend Class ProcParam
        ''' <summary>Figure numbers of the dimension points (NormalForm's FIGURE_* constants).</summary>
        Friend Enum DataRegion
            ModelData_Point1 = 5
            Region_Point1 = 6
            ModelData_Point2 = 7
            Region_Point2 = 8
        End Enum

        ''' <summary>dimMode, as the Value of rioDimModeWidth and rioDimModePoint.</summary>
        Friend Enum DimeMode
            Width = 0
            Point = 1
        End Enum

        ''' <summary>dispSettingSampling, as the Value of rdoInputImage0, rdoXRefUnit and rdoYRefUnit.</summary>
        Friend Enum DispSamp
            ImageModel = 0
            ImageUnitX = 1
            ImageUnitY = 2
        End Enum

        ''' <summary>checkCalibrationData, the controller's check of the parameters made: 0 for no remark.</summary>
        Friend Enum calibCheck
            [Error] = 1
            Cautious = 2
        End Enum
    End Class
End Namespace
