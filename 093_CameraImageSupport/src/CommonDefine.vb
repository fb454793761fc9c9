''' <summary>
''' Constants shared by the camera image setup screens (imported as CameraImageSupport.CommonDefine).
''' </summary>
Public Class CommonDefine
    ''' <summary>Camera colour as GetImageFormat reports it.</summary>
    Public Const BW As Integer = 0
    Public Const COLOR As Integer = 1

    ''' <summary>Tab pages of the camera image setup screen.</summary>
    Public Enum TAB_INDEX
        LINE_BRIGHT = 4
        CALIB = 5
        AREA_SETTING = 6
    End Enum

    ''' <summary>Acquire mode written to setupFilterFlag (0 while no filter page is shown).</summary>
    Public Enum eAcquireModeKind
        eAcquireNormal = 0
        eAcquireFilterSetup = 1
    End Enum
End Class
