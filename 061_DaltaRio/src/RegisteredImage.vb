Imports System.IO

''' <summary>
''' Where the registered images of each scene are kept: root folder\sub folder, with the root
''' and every scene's sub folder in one settings file. A scene number or scene group number of
''' -1 stands for the current one; a scene without a sub folder of its own uses "SceneNNN".
''' </summary>
Public Class RegisteredImage

    ''' <summary>
    ''' The settings file sits in the common data folder. SETTING_ROOT is both the serializer's root
    ''' element and the default image root folder name.
    ''' </summary>
    Private Const SETTING_FILE As String = "RegisteredImageSetting.xml"
    Private Const SETTING_ROOT As String = "RegisteredImage"
    Private Const KEY_ROOT As String = "Root"
    Private Const KEY_SUBDIR As String = "SubDir"

    Private Sub New()
    End Sub

    Public Shared Function GetCommonDataDir() As String
        Return FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Common)
    End Function

    Public Shared Function GetRegisteredImageSettingPath() As String
        Return Path.Combine(GetCommonDataDir(), SETTING_FILE)
    End Function

    Public Shared Function GetRegisteredImageRoot(Optional ByVal sceneNo As Integer = -1) As String
        ' sceneNo is not used, so every scene shares one root. With no stored value it falls back
        ' to the common data folder plus "RegisteredImage".
        Return ReadSetting(KEY_ROOT, Path.Combine(GetCommonDataDir(), SETTING_ROOT))
    End Function

    Public Shared Sub SetRegisteredImageRoot(ByVal root As String)
        WriteSetting(KEY_ROOT, root)
    End Sub

    Public Shared Function GetRegisteredSubDir(Optional ByVal sceneNo As Integer = -1) As String
        If sceneNo < 0 Then sceneNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()
        ' The key also takes the current scene group. With no stored value, scene 7 gives
        ' "Scene007".
        Return ReadSetting(GetSubDirKey(sceneNo, -1), String.Format("Scene{0:000}", sceneNo))
    End Function

    Public Shared Sub SetRegisteredSubDir(ByVal subDir As String, ByVal sceneNo As Integer)
        ' Uses the current scene group (-1).
        SetRegisteredSubDir(sceneNo, subDir, -1)
    End Sub

    Public Shared Sub SetRegisteredSubDir(ByVal sceneNo As Integer, ByVal subDir As String, ByVal sceneGroupNo As Integer)
        If sceneNo < 0 Then sceneNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()
        WriteSetting(GetSubDirKey(sceneNo, sceneGroupNo), subDir)
    End Sub

    Public Shared Function GetRegisteredImageDir(Optional ByVal sceneNo As Integer = -1) As String
        ' For example, the default root plus scene 7's default sub folder gives
        ' "...\RegisteredImage\Scene007".
        Return Path.Combine(GetRegisteredImageRoot(sceneNo), GetRegisteredSubDir(sceneNo))
    End Function

    Private Shared Function GetSubDirKey(ByVal sceneNo As Integer, ByVal sceneGroupNo As Integer) As String
        If sceneGroupNo < 0 Then sceneGroupNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo()
        ' For scene group 2 and scene 7 the key is "SubDir", "Group2" and "Scene7" joined by the
        ' serializer's delimiter. The same sub folder name is therefore kept apart per group.
        Return String.Format("{0}{1}Group{2}{1}Scene{3}", KEY_SUBDIR, AppFrameLib.Serializer.Delimiter, sceneGroupNo, sceneNo)
    End Function

    Private Shared Function ReadSetting(ByVal key As String, ByVal defaultValue As String) As String
        ' A missing file gives the default and is not created by a read.
        If Not File.Exists(GetRegisteredImageSettingPath()) Then Return defaultValue
        Dim setting As New AppFrameLib.Serializer(GetRegisteredImageSettingPath(), SETTING_ROOT)
        Dim value As Object = Nothing
        ' A failed lookup or a Nothing value also falls back to the default.
        If setting.GetValue(key, "value", GetType(String), value) AndAlso value IsNot Nothing Then
            Return value.ToString()
        End If
        Return defaultValue
    End Function

    Private Shared Sub WriteSetting(ByVal key As String, ByVal value As String)
        Dim setting As AppFrameLib.Serializer
        If File.Exists(GetRegisteredImageSettingPath()) Then
            setting = New AppFrameLib.Serializer(GetRegisteredImageSettingPath(), SETTING_ROOT)
        Else
            ' The folder is created first, so that the Save below can write the new file. A fresh
            ' document is then started.
            Directory.CreateDirectory(GetCommonDataDir())
            setting = New AppFrameLib.Serializer(SETTING_ROOT)
        End If
        setting.SetValue(key, "value", GetType(String), value)
        ' Each write saves the whole settings file again.
        setting.Save(GetRegisteredImageSettingPath())
    End Sub

End Class
