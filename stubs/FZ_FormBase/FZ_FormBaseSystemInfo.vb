' Part of the FZ_FormBase stand-in: the system information call as callers reach it namespace-qualified,
' FZ_FormBase.GetSystemInfo(FZ_FormBase.SystemInfoKind.<kind>) (001, 050); hands on to the FZ_FormBase class.
Public Module FZ_FormBaseSystemInfo
    Public Enum SystemInfoKind
        ActMode
        GigECameraMax
    End Enum

    Public Function GetSystemInfo(ByVal kind As SystemInfoKind) As Integer
        Return FZ_FormBase.GetSystemInfo(CType([Enum].Parse(GetType(FZ_FormBase.SystemInfoKind), kind.ToString()), FZ_FormBase.SystemInfoKind))
    End Function
End Module
