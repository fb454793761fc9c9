' Part of the stand-in for the controller SDK's control library (FZ_CustomControl): where the registered images and their settings file lie (064 saves and loads them).
Partial Public Class SharedClass

    ''' <summary>The registered image settings file (RegisteredImageSetting.xml in the Common folder, as 061 keeps it).</summary>
    Public Shared Function GetRegisteredImageSettingFile() As String
        Return IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Common), "RegisteredImageSetting.xml")
    End Function

    ''' <summary>The root folder of the registered images (index -1 for the current one; this controller has one): the settings file's
    ''' Root where it names one, else FzRoot\RegisteredImage (069's folder).</summary>
    Public Shared Function GetRegisteredImagePathRoot(ByVal index As Integer) As String
        Dim root As String = IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.FzRoot), "RegisteredImage")
        If IO.File.Exists(GetRegisteredImageSettingFile()) Then
            Dim setting As New Xml.XmlDocument()
            setting.Load(GetRegisteredImageSettingFile())
            Dim value As Xml.XmlAttribute = CType(setting.SelectSingleNode("/RegisteredImage/Root/@value"), Xml.XmlAttribute)
            If value IsNot Nothing AndAlso value.Value <> "" Then root = value.Value
        End If
        Return root
    End Function

End Class
