' Stand-in for the controller SDK's FZ_PanDASupport.FZ_SharedClass: one value of a profile (INI) file, as 084's SaveLoad reads its settings.
Partial Public Class FZ_SharedClass

    ''' <summary>The value of key in section of the profile file, or "" when the file, section or key is missing.</summary>
    Public Shared Function GetProfileData(ByVal fileName As String, ByVal section As String, ByVal key As String) As String
        Dim keyList As New ArrayList
        Dim dataList As New ArrayList
        Dim count As Integer
        FZ_FormBase.FZ_FormBase.GetProfileData(fileName, section, keyList, dataList, count)
        Dim index As Integer = keyList.IndexOf(key)
        Return If(index < 0, "", CStr(dataList(index)))
    End Function

End Class
