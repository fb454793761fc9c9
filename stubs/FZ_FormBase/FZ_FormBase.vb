' Stand-in for the controller SDK's FZ_FormBase: a Form with shared members over the host library (stubs/host).
Imports System.IO
Imports System.Text
Imports System.Runtime.InteropServices

''' <summary>
''' Base form of the setup screens. Its shared members reach the controller (the host library,
''' stubs/host) through DllImport; the controller's folders are folders of this machine.
''' </summary>
Public Class FZ_FormBase
    Inherits Form

    Private Const BufferSize As Integer = 4096

#Region "Enums"
    ''' <summary>Folders of the controller; the order is the host's (host.c fzpath_names).</summary>
    Public Enum FzPathKind
        Root = 0
        System
        [Global]
        User
        UserData
        SceneFolder
        SCENE
        DataStoragePath
        CustomBlock
        FzRoot
        PdFunz
        FZPATH_TFOL
        RELATIVE
        FzPathKind_Lang
        JPnDA
        FZ_DATA
        SaveFolder_PROJECT
        fzPath_DirectLock_
        fzPath_TSDataDirect_
        App
        CONF
        Common
        FzLocal
        FznPackage
        VP_PATH
        ePathKindFz
        myDocuments
        RootPath
        Folder
        Setting
        ' 064: the folder of CommonData\CommonSetting.Ini (086 keeps it in User), and the folder beside which each line's SettingData folder lies.
        FZ_COMMONDATA = User
        FzProgramPath = User
        FzCeFilePath = System
    End Enum

    ''' <summary>
    ''' Unit information: the host's "i:&lt;kind&gt;" lines of a unit. Several spellings name one
    ''' thing: the disable flag (0) and the last unit of a folder or block (8, -1 when none).
    ''' </summary>
    Public Enum UnitInfoKind
        unitMask = 0
        GET_DISABLE_FLAG = 0
        cooperatedNo = 1
        cameraKind = 2
        PageCount = 3
        Enable = 4
        UnitSelectCount = 5
        OutputImageCount = 6
        CameraImage = 7
        FolderEndNo = 8
        INFO_FOLDERENDNO = 8
        UnitEndNo = 8
        UNIT_NEXT_NO = 8
        FigCnt = 9
        guTYPE = 10
    End Enum

    ''' <summary>System information: system data "SystemInfo/&lt;name&gt;" of the host (a number).</summary>
    Public Enum SystemInfoKind
        StorageId
        Kind_GigECameraCount
        MAX_CAMERA_NO
        UseCameraNoMax
        ActMode
        GigECameraMax
        CameraType
        INSP_STATION_NO
        IS_PC
        IsAdmin
        MachineKind
        OperatingMode
        Parallel3FLIPPERVersion
        SystemType
        SystemVersion
        swlVer
    End Enum

    ''' <summary>Camera information: system data "CameraInfo/&lt;cameraNo&gt;.&lt;name&gt;" of the host.</summary>
    Public Enum CameraInfoKind
        SIZE
    End Enum

    ''' <summary>Memory information: every kind is the memory left on this machine in KB.</summary>
    Public Enum MemoryInfoKind
        FreePages
        FreePagesSurplus
        USB_BLANK
        RAM_BLANK
    End Enum

    ''' <summary>Image logging information: system data "ImageLogInfo/&lt;name&gt;" of the host.</summary>
    Public Enum ImageLogInfoKind
        LoggingCount
    End Enum

    ''' <summary>Operating mode: system data "SystemInfo/OperatingMode" of the host (0: none of these).</summary>
    Public Enum OperatingMode
        VerificationMode = 1
        ojt
        MODE_JOG
        Offline_Combination_Inline
        Offline_Combination_Offline
        Multi
        Multiline
        DEBUG_MODE
        SIMULATE_MODE
        CONTROLLER
    End Enum

    ''' <summary>Judge of a unit: 1 OK, -1 NG, 0 none.</summary>
    Public Enum Judge
        judgeNC = 0
        judgeOK = 1
        judgeNG = -1
    End Enum
#End Region

#Region "Declarations of External Functions (in FZ-VBSupport.dll)"
    ' DllImport, not Declare: Mono copies a Declare's ByVal String back into the caller's string
    ' and cuts non-ASCII text there (host.c, vbstr).
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUnitCount", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUnitCount() As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUnitDataS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUnitDataS(ByVal unitNo As Integer, ByVal dataIdent As String, ByVal data As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetUnitDataS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetUnitDataS(ByVal unitNo As Integer, ByVal dataIdent As String, ByVal data As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUnitDataN", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUnitDataN(ByVal unitNo As Integer, ByVal dataIdent As String, ByRef data As Double) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetUnitDataN", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetUnitDataN(ByVal unitNo As Integer, ByVal dataIdent As String, ByVal data As Double) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUnitDataNoS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUnitDataNoS(ByVal unitNo As Integer, ByVal dataNo As Integer, ByVal data As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetUnitDataNoS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetUnitDataNoS(ByVal unitNo As Integer, ByVal dataNo As Integer, ByVal data As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUnitDataNoN", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUnitDataNoN(ByVal unitNo As Integer, ByVal dataNo As Integer, ByRef data As Double) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetUnitDataNoN", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetUnitDataNoN(ByVal unitNo As Integer, ByVal dataNo As Integer, ByVal data As Double) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUnitItemIdent", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUnitItemIdent(ByVal sceneNo As Integer, ByVal unitNo As Integer, ByVal itemIdent As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUnitTitle2", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUnitTitle2(ByVal sceneNo As Integer, ByVal unitNo As Integer, ByVal unitTitle As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetUnitTitle", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetUnitTitle(ByVal unitNo As Integer, ByVal unitTitle As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUnitFigure", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUnitFigure(ByVal unitNo As Integer, ByVal figureNo As Integer, ByRef type As Integer, ByVal data As Integer(), ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetUnitFigure", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetUnitFigure(ByVal unitNo As Integer, ByVal figureNo As Integer, ByVal data As Integer(), ByVal count As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUnitInfo", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUnitInfo(ByVal sceneNo As Integer, ByVal unitNo As Integer, ByVal kind As Integer, ByVal defaultValue As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUnitJudge", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUnitJudge(ByVal unitNo As Integer) As Integer
    End Function

    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetSceneDataS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetSceneDataS(ByVal sceneNo As Integer, ByVal dataIdent As String, ByVal data As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetSceneDataS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetSceneDataS(ByVal sceneNo As Integer, ByVal dataIdent As String, ByVal data As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetSceneGroupDataS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetSceneGroupDataS(ByVal sceneGroupNo As Integer, ByVal dataIdent As String, ByVal data As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetSceneGroupDataS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetSceneGroupDataS(ByVal sceneGroupNo As Integer, ByVal dataIdent As String, ByVal data As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetSystemDataS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetSystemDataS(ByVal section As String, ByVal dataIdent As String, ByVal data As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetSystemDataS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetSystemDataS(ByVal section As String, ByVal dataIdent As String, ByVal data As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="AddSystemData", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_AddSystemData(ByVal section As String, ByVal dataIdent As String, ByVal data As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetGlobalDataS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetGlobalDataS(ByVal dataIdent As String, ByVal data As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetGlobalDataS", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetGlobalDataS(ByVal dataIdent As String, ByVal data As String) As Integer
    End Function

    <DllImport("FZ-VBSupport.dll", EntryPoint:="OpenTextData", CharSet:=CharSet.Ansi)>
    Private Shared Function Host_OpenTextData(ByVal ident As String) As IntPtr
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="CloseTextData", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_CloseTextData(ByVal handle As IntPtr) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetText", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetText(ByVal handle As IntPtr, ByVal textIdent As String, ByVal text As StringBuilder, ByVal size As Integer) As Integer
    End Function

    <DllImport("FZ-VBSupport.dll", EntryPoint:="ExecuteProgram", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_ExecuteProgram(ByVal fileName As String, ByVal argument As String, ByVal wait As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="RaiseOptionEvent", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_RaiseOptionEvent(ByVal coreRANo As Integer, ByVal eventNo As Integer, ByVal parameter As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetFzPath", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetFzPath(ByVal coreRANo As Integer, ByVal kind As Integer, ByVal pathName As StringBuilder) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetFileList0", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetFileList0(ByVal coreRANo As Integer, ByVal fileName As String, ByVal mode As Integer, ByRef hFind As IntPtr, ByRef endFlag As Integer, ByRef fileCount As Integer, ByRef fileList As IntPtr) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetFileList2", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetFileList2(ByVal coreRANo As Integer, ByVal fileList As IntPtr) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetItemCount", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetItemCount() As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetItemIdent", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetItemIdent(ByVal itemNo As Integer, ByVal itemIdent As StringBuilder) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetItemGroup", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetItemGroup(ByVal itemNo As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetMemoryInfo2", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetMemoryInfo2(ByVal kind As Integer) As Integer
    End Function

    <DllImport("FZ-VBSupport.dll", EntryPoint:="UserLogin", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_UserLogin(ByVal userName As String, ByVal password As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="UserLogout", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_UserLogout() As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUserLoginInfo", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUserLoginInfo(ByVal userName As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="CheckAccessControl", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_CheckAccessControl(ByVal functionName As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetAccessControl", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetAccessControl(ByVal userName As String, ByVal password As String, ByVal functionName As String, ByVal mask As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetUserAccount", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetUserAccount(ByVal userName As String, ByVal password As String, ByVal accountName As String, ByVal level As Integer, ByVal accountPassword As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetUserAccountList", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetUserAccountList(ByVal userName As String, ByVal password As String, ByVal list As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetSecurityParameter", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetSecurityParameter(ByVal userName As String, ByVal password As String, ByVal ident As String, ByVal value As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SetSecurityParameter", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SetSecurityParameter(ByVal userName As String, ByVal password As String, ByVal ident As String, ByVal value As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="SaveSecurityData", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_SaveSecurityData(ByVal userName As String, ByVal password As String, ByVal fileName As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="LoadSecurityData", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_LoadSecurityData(ByVal userName As String, ByVal password As String, ByVal fileName As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="ClearSecurityData", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_ClearSecurityData(ByVal userName As String, ByVal password As String, ByVal mode As Integer) As Integer
    End Function

    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetPrivateProfileStringA", CharSet:=CharSet.Ansi)>
    Private Shared Function Host_GetPrivateProfileString(ByVal appName As String, ByVal keyName As String, ByVal defaultValue As String, ByVal returned As StringBuilder, ByVal size As Integer, ByVal fileName As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetPrivateProfileStringA", CharSet:=CharSet.Ansi)>
    Private Shared Function Host_GetPrivateProfileKeys(ByVal appName As String, ByVal keyName As String, ByVal defaultValue As String, ByVal returned As Byte(), ByVal size As Integer, ByVal fileName As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="WritePrivateProfileStringA", CharSet:=CharSet.Ansi)>
    Private Shared Function Host_WritePrivateProfileString(ByVal appName As String, ByVal keyName As String, ByVal value As String, ByVal fileName As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="DeleteUserAccount", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_DeleteUserAccount(ByVal userName As String, ByVal password As String, ByVal accountName As String) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetAccessControlList", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetAccessControlList(ByVal userName As String, ByVal password As String, ByVal list As StringBuilder, ByVal size As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="GetPort", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_GetPort(ByVal ident As String, ByVal portNo As Integer) As Integer
    End Function
    <DllImport("FZ-VBSupport.dll", EntryPoint:="PutPort", CharSet:=CharSet.Unicode)>
    Private Shared Function Host_PutPort(ByVal ident As String, ByVal portNo As Integer, ByVal value As Integer) As Integer
    End Function
#End Region

#Region "Unit data"
    Public Shared Function GetUnitCount() As Integer
        Return Host_GetUnitCount()
    End Function

    Public Shared Function GetUnitData(ByVal unitNo As Integer, ByVal dataIdent As String, ByRef data As Double) As Integer
        Return Host_GetUnitDataN(unitNo, dataIdent, data)
    End Function
    Public Shared Function GetUnitData(ByVal unitNo As Integer, ByVal dataIdent As String, ByRef data As String) As Integer
        Dim sb As New StringBuilder(BufferSize)
        Dim result As Integer = Host_GetUnitDataS(unitNo, dataIdent, sb, BufferSize)
        If result = 0 Then data = sb.ToString()
        Return result
    End Function
    Public Shared Function GetUnitData(ByVal unitNo As Integer, ByVal dataNo As Integer, ByRef data As Double) As Integer
        Return Host_GetUnitDataNoN(unitNo, dataNo, data)
    End Function
    Public Shared Function GetUnitData(ByVal unitNo As Integer, ByVal dataNo As Integer, ByRef data As String) As Integer
        Dim sb As New StringBuilder(BufferSize)
        Dim result As Integer = Host_GetUnitDataNoS(unitNo, dataNo, sb, BufferSize)
        If result = 0 Then data = sb.ToString()
        Return result
    End Function

    Public Shared Function SetUnitData(ByVal unitNo As Integer, ByVal dataIdent As String, ByVal data As Double) As Integer
        Return Host_SetUnitDataN(unitNo, dataIdent, data)
    End Function
    Public Shared Function SetUnitData(ByVal unitNo As Integer, ByVal dataIdent As String, ByVal data As String) As Integer
        Return Host_SetUnitDataS(unitNo, dataIdent, data)
    End Function
    Public Shared Function SetUnitData(ByVal unitNo As Integer, ByVal dataNo As Integer, ByVal data As Double) As Integer
        Return Host_SetUnitDataNoN(unitNo, dataNo, data)
    End Function
    Public Shared Function SetUnitData(ByVal unitNo As Integer, ByVal dataNo As Integer, ByVal data As String) As Integer
        Return Host_SetUnitDataNoS(unitNo, dataNo, data)
    End Function

    Public Shared Function GetUnitItemIdent(ByVal unitNo As Integer) As String
        Return GetUnitItemIdent(-1, unitNo)
    End Function
    Public Shared Function GetUnitItemIdent(ByVal sceneNo As Integer, ByVal unitNo As Integer) As String
        Dim sb As New StringBuilder(BufferSize)
        Host_GetUnitItemIdent(sceneNo, unitNo, sb, BufferSize)
        Return sb.ToString()
    End Function

    Public Shared Function GetUnitTitle(ByVal unitNo As Integer) As String
        Return GetUnitTitle(-1, unitNo)
    End Function
    Public Shared Function GetUnitTitle(ByVal sceneNo As Integer, ByVal unitNo As Integer) As String
        Dim sb As New StringBuilder(BufferSize)
        Host_GetUnitTitle2(sceneNo, unitNo, sb, BufferSize)
        Return sb.ToString()
    End Function
    Public Shared Function SetUnitTitle(ByVal unitNo As Integer, ByVal unitTitle As String) As Integer
        Return Host_SetUnitTitle(unitNo, unitTitle)
    End Function

    ''' <summary>Figure figureNo of a unit: its type and its values; -1 when the unit holds none.</summary>
    Public Shared Function GetUnitFigure(ByVal unitNo As Integer, ByVal figureNo As Integer, ByRef type As Integer, ByRef figure() As Integer) As Integer
        Dim count As Integer = Host_GetUnitFigure(unitNo, figureNo, type, Nothing, 0)
        If count < 0 Then Return -1
        Dim values(count - 1) As Integer
        Host_GetUnitFigure(unitNo, figureNo, type, values, count)
        figure = values
        Return 0
    End Function
    Public Shared Function SetUnitFigure(ByVal unitNo As Integer, ByVal figureNo As Integer, ByVal figure() As Integer) As Integer
        If figure Is Nothing Then figure = New Integer() {}
        Return Host_SetUnitFigure(unitNo, figureNo, figure, figure.Length)
    End Function

    ''' <summary>Unit information of the current scene.</summary>
    Public Shared Function GetUnitInfo(ByVal unitNo As Integer, ByVal kind As UnitInfoKind) As Integer
        Return GetUnitInfo(-1, unitNo, kind)
    End Function
    ''' <summary>
    ''' Unit information of a scene (-1: the current one). Enable is the unit's disable setting (1
    ''' while it is disabled, 0 for a unit that is not there), as the callers of DisableUnit2 read it:
    ''' they mark a unit "*" when it is not 0; the end-number kinds are -1 when the unit has none;
    ''' any other is 0 when unset.
    ''' </summary>
    Public Shared Function GetUnitInfo(ByVal sceneNo As Integer, ByVal unitNo As Integer, ByVal kind As UnitInfoKind) As Integer
        Select Case kind
            Case UnitInfoKind.Enable
                If GetUnitItemIdent(sceneNo, unitNo) = "" Then Return 0
                Return Host_GetUnitInfo(sceneNo, unitNo, UnitInfoKind.unitMask, 0)
            Case UnitInfoKind.FolderEndNo, UnitInfoKind.cooperatedNo, 100
                ' 100: the last unit of the block a unit was inserted with (035), -1 for a single unit.
                Return Host_GetUnitInfo(sceneNo, unitNo, kind, -1)
            Case Else
                Return Host_GetUnitInfo(sceneNo, unitNo, kind, 0)
        End Select
    End Function

    Public Shared Function GetUnitJudge(ByVal unitNo As Integer) As Integer
        Return Host_GetUnitJudge(unitNo)
    End Function
#End Region

#Region "Scene, system and global data"
    Public Shared Function GetSceneData(ByVal dataIdent As String, ByRef data As String) As Integer
        Return GetSceneData(-1, dataIdent, data)
    End Function
    Public Shared Function GetSceneData(ByVal sceneNo As Integer, ByVal dataIdent As String, ByRef data As String) As Integer
        Dim sb As New StringBuilder(BufferSize)
        Dim result As Integer = Host_GetSceneDataS(sceneNo, dataIdent, sb, BufferSize)
        If result = 0 Then data = sb.ToString()
        Return result
    End Function
    Public Shared Function SetSceneData(ByVal dataIdent As String, ByVal data As String) As Integer
        Return Host_SetSceneDataS(-1, dataIdent, data)
    End Function
    Public Shared Function SetSceneData(ByVal sceneNo As Integer, ByVal dataIdent As String, ByVal data As String) As Integer
        Return Host_SetSceneDataS(sceneNo, dataIdent, data)
    End Function

    Public Shared Function GetSceneGroupData(ByVal sceneGroupNo As Integer, ByVal dataIdent As String, ByRef data As String) As Integer
        Dim sb As New StringBuilder(BufferSize)
        Dim result As Integer = Host_GetSceneGroupDataS(sceneGroupNo, dataIdent, sb, BufferSize)
        If result = 0 Then data = sb.ToString()
        Return result
    End Function
    ''' <summary>sceneGroupNo -1 is the current scene group.</summary>
    Public Shared Function SetSceneGroupData(ByVal sceneGroupNo As Integer, ByVal dataIdent As String, ByVal data As String) As Integer
        Return Host_SetSceneGroupDataS(sceneGroupNo, dataIdent, data)
    End Function

    Public Shared Function GetSystemData(ByVal section As String, ByVal dataIdent As String, ByRef data As String) As Integer
        Dim sb As New StringBuilder(BufferSize)
        Dim result As Integer = Host_GetSystemDataS(section, dataIdent, sb, BufferSize)
        ' A missing key gives "": callers reuse one variable for a run of keys and stop at the first empty one (071).
        data = sb.ToString()
        Return result
    End Function
    Public Shared Function SetSystemData(ByVal section As String, ByVal dataIdent As String, ByVal data As String) As Integer
        Return Host_SetSystemDataS(section, dataIdent, data)
    End Function
    Public Shared Function AddSystemData(ByVal section As String, ByVal dataIdent As String, ByVal data As String) As Integer
        Return Host_AddSystemData(section, dataIdent, data)
    End Function

    Public Shared Function GetGlobalData(ByVal dataIdent As String, ByRef data As String) As Integer
        Dim sb As New StringBuilder(BufferSize)
        Dim result As Integer = Host_GetGlobalDataS(dataIdent, sb, BufferSize)
        If result = 0 Then data = sb.ToString()
        Return result
    End Function
    Public Shared Function SetGlobalData(ByVal dataIdent As String, ByVal data As String) As Integer
        Return Host_SetGlobalDataS(dataIdent, data)
    End Function

    ''' <summary>An integer system data item of the host ("&lt;section&gt;/&lt;ident&gt;"), 0 when absent.</summary>
    Private Shared Function GetSystemDataInt(ByVal section As String, ByVal dataIdent As String) As Integer
        Dim value As String = ""
        If GetSystemData(section, dataIdent, value) <> 0 Then Return 0
        Return CInt(Val(value))
    End Function

    Public Shared Function GetSystemInfo(ByVal kind As SystemInfoKind) As Integer
        Return GetSystemDataInt("SystemInfo", kind.ToString())
    End Function

    Public Shared Function GetOperatingMode() As OperatingMode
        Return CType(GetSystemDataInt("SystemInfo", "OperatingMode"), OperatingMode)
    End Function

    Public Shared Function GetCameraInfo(ByVal cameraNo As Integer, ByVal kind As CameraInfoKind, ByVal coreRANo As Integer) As Integer
        ' In this stub the coreRANo argument is ignored. Every controller number reads the same
        ' host system data, "CameraInfo/<cameraNo>.<kind>", so only cameraNo and kind pick the
        ' value.
        Return GetSystemDataInt("CameraInfo", cameraNo.ToString() & "." & kind.ToString())
    End Function

    ''' <summary>Camera type name: system data "CameraInfo/&lt;cameraNo&gt;.Type"; "" when no camera.</summary>
    Public Shared Function GetCameraType(ByVal cameraNo As Integer, ByVal coreRANo As Integer) As String
        Dim value As String = ""
        ' As in GetCameraInfo, coreRANo is ignored here, and the return code of GetSystemData is
        ' dropped. An unknown camera therefore gives the "" that GetSystemData leaves in value.
        GetSystemData("CameraInfo", cameraNo.ToString() & ".Type", value)
        Return value
    End Function

    Public Shared Function GetMemoryInfo(ByVal kind As MemoryInfoKind) As Integer
        Return Host_GetMemoryInfo2(kind)
    End Function

    Public Shared Function GetImageLogInfo(ByVal kind As ImageLogInfoKind) As Integer
        Return GetSystemDataInt("ImageLogInfo", kind.ToString())
    End Function
#End Region

#Region "Images (the controller's; none is held here)"
    ''' <summary>Format of a unit's measurement image: system data "ImageInfo/format" (1 mono, 2 color).</summary>
    Public Shared Function GetImageFormat(ByVal unitNo As Integer, ByVal measureImageNo As Integer) As Integer
        ' In this stub unitNo and measureImageNo are ignored. Every unit and every measurement
        ' image reports the one system-wide "ImageInfo/format", even though the arguments name a
        ' single image.
        Return GetSystemDataInt("ImageInfo", "format")
    End Function

    ''' <summary>Size of the camera image: system data "ImageInfo/sizeX" and "ImageInfo/sizeY" (640 x 480 when not set).</summary>
    Public Shared Function GetImageSize(ByVal unitNo As Integer, ByVal measureImageNo As Integer, ByRef sizeX As Integer, ByRef sizeY As Integer) As Integer
        ' unitNo and measureImageNo are ignored here as well, so all units share one size. The
        ' return value is 0 even when neither key is set and the 640 x 480 fallback below is used.
        sizeX = GetSystemDataInt("ImageInfo", "sizeX")
        sizeY = GetSystemDataInt("ImageInfo", "sizeY")
        If sizeX <= 0 Then sizeX = 640
        If sizeY <= 0 Then sizeY = 480
        Return 0
    End Function

    ''' <summary>Pages of an image file: 1 for a file that exists, else 0.</summary>
    Public Shared Function GetImageCount(ByVal fileName As String) As Integer
        Return If(File.Exists(LocalPath(fileName)), 1, 0)
    End Function

    ''' <summary>
    ''' The image of a file at the given size: a file .NET reads (BMP, PNG, JPEG) is drawn scaled;
    ''' any other (the controller's own formats) gives a blank bitmap.
    ''' </summary>
    Public Shared Function GetBitmapImage(ByVal fileName As String, ByVal pageNo As Integer, ByVal width As Integer, ByVal height As Integer) As Bitmap
        Dim result As New Bitmap(Math.Max(1, width), Math.Max(1, height))
        Using g As Graphics = Graphics.FromImage(result)
            g.Clear(Color.Black)
            Try
                Using source As Image = Image.FromFile(LocalPath(fileName))
                    g.DrawImage(source, 0, 0, result.Width, result.Height)
                End Using
            Catch ex As Exception
            End Try
        End Using
        Return result
    End Function
#End Region

#Region "Text data"
    Public Shared Function OpenTextData(ByVal ident As String, ByVal mode As Integer) As IntPtr
        ' The mode argument is ignored in this stub. The ident alone is passed to the host, and
        ' the handle it returns is given back unchecked.
        Return Host_OpenTextData(ident)
    End Function
    Public Shared Function CloseTextData(ByVal handle As IntPtr) As Integer
        Return Host_CloseTextData(handle)
    End Function
    Public Shared Function GetText(ByVal handle As IntPtr, ByVal textIdent As String) As String
        Dim sb As New StringBuilder(BufferSize)
        Host_GetText(handle, textIdent, sb, BufferSize)
        Return sb.ToString()
    End Function

    ''' <summary>Text of the "Language" text data for a text written in the program.</summary>
    Public Shared Function GetLanguageString(ByVal text As String) As String
        Dim handle As IntPtr = Host_OpenTextData("Language")
        Dim sb As New StringBuilder(BufferSize)
        Dim result As Integer = Host_GetText(handle, text, sb, BufferSize)
        Host_CloseTextData(handle)
        If result <> 0 Then Return text
        Return sb.ToString()
    End Function
#End Region

#Region "Text data of this form"
    Private textData As IntPtr = IntPtr.Zero

    ''' <summary>Opens the text data that GetText(textIdent) of this form reads.</summary>
    Public Function OpenTextData(ByVal ident As String) As Integer
        CloseTextData()
        textData = Host_OpenTextData(ident)
        Return 0
    End Function
    Public Function GetText(ByVal textIdent As String) As String
        Return GetText(textData, textIdent)
    End Function
    Public Function CloseTextData() As Integer
        If textData = IntPtr.Zero Then Return 0
        Dim result As Integer = Host_CloseTextData(textData)
        textData = IntPtr.Zero
        Return result
    End Function
#End Region

#Region "Devices of the controller"
    ''' <summary>A parallel I/O port as last written (0 when never); the host keeps the ports.</summary>
    Public Shared Function GetPort(ByVal ident As String, ByVal portNo As Integer) As Integer
        Return Host_GetPort(ident, portNo)
    End Function
    Public Shared Function PutPort(ByVal ident As String, ByVal portNo As Integer, ByVal value As Integer) As Integer
        Return Host_PutPort(ident, portNo, value)
    End Function
    ''' <summary>Ports 0 to 31 as bits.</summary>
    Public Shared Function GetAll(ByVal ident As String) As UInteger
        Dim bits As UInteger = 0
        For portNo As Integer = 0 To 31
            If Host_GetPort(ident, portNo) <> 0 Then bits = bits Or (1UI << portNo)
        Next
        Return bits
    End Function

    ''' <summary>Saves the screen as an image file (BMP, or PNG / JPEG by the extension).</summary>
    Public Shared Function ScreenCapture(ByVal fileName As String) As Integer
        Try
            Dim bounds As Rectangle = Screen.PrimaryScreen.Bounds
            Using image As New Bitmap(bounds.Width, bounds.Height)
                Using g As Graphics = Graphics.FromImage(image)
                    g.CopyFromScreen(bounds.Location, Point.Empty, bounds.Size)
                End Using
                Dim format As Imaging.ImageFormat = Imaging.ImageFormat.Bmp
                Select Case Path.GetExtension(fileName).ToLowerInvariant()
                    Case ".png" : format = Imaging.ImageFormat.Png
                    Case ".jpg", ".jpeg" : format = Imaging.ImageFormat.Jpeg
                End Select
                image.Save(fileName, format)
            End Using
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>A path relative to the controller's root folder made absolute; "" is the root.</summary>
    Public Shared Function GetAbsolutePath(ByVal pathName As String) As String
        If pathName Is Nothing Then pathName = ""
        If Path.IsPathRooted(pathName) Then Return pathName
        Return Path.Combine(GetFzPath(FzPathKind.Root), pathName)
    End Function

    ''' <summary>Letters of the drives of this machine ("C" for C:\); none where drives have no letters.</summary>
    Public Shared Function GetDriveList(ByRef drives() As String) As Integer
        Dim letters As New List(Of String)
        For Each drive As String In Environment.GetLogicalDrives()
            If drive.Length >= 2 AndAlso drive(1) = ":"c Then letters.Add(drive.Substring(0, 1))
        Next
        drives = letters.ToArray()
        Return 0
    End Function
#End Region

#Region "Folders and files"
    ''' <summary>The controller's program folder: the folder of this assembly, with a trailing separator.</summary>
    Public Shared Function GetCoreRAPath() As String
        Dim folder As String = Path.GetDirectoryName(GetType(FZ_FormBase).Assembly.Location)
        Return folder & Path.DirectorySeparatorChar
    End Function

    Public Shared Function GetFzPath(ByVal kind As FzPathKind) As String
        Dim sb As New StringBuilder(BufferSize)
        Host_GetFzPath(-1, kind, sb)
        Return sb.ToString()
    End Function

    ''' <summary>
    ''' The path of this machine for a path of the controller, whose file system ignores case: where the path is not found as
    ''' written, each of its parts is matched to an entry of its folder in any case (069 upper-cases whole paths).
    ''' </summary>
    Private Shared Function LocalPath(ByVal name As String) As String
        If String.IsNullOrEmpty(name) OrElse File.Exists(name) OrElse Directory.Exists(name) Then Return name
        Dim folder As String = If(name.StartsWith("/") OrElse name.StartsWith("\"), "/", "")
        For Each part As String In name.Split({"\"c, "/"c}, StringSplitOptions.RemoveEmptyEntries)
            Dim exact As String = Path.Combine(folder, part)
            Dim parent As String = If(folder = "", ".", folder)
            If Not File.Exists(exact) AndAlso Not Directory.Exists(exact) AndAlso Directory.Exists(parent) Then
                For Each entry As String In Directory.GetFileSystemEntries(parent)
                    If String.Equals(Path.GetFileName(entry), part, StringComparison.OrdinalIgnoreCase) Then exact = Path.Combine(folder, Path.GetFileName(entry))
                Next
            End If
            folder = exact
        Next
        Return folder
    End Function

    ''' <summary>1 when the file exists, else 0.</summary>
    Public Shared Function IsExistFile(ByVal fileName As String) As Integer
        Return If(File.Exists(LocalPath(fileName)), 1, 0)
    End Function
    ''' <summary>1 when the folder exists, else 0.</summary>
    Public Shared Function IsExistDirectory(ByVal directoryName As String) As Integer
        Return If(Directory.Exists(LocalPath(directoryName)), 1, 0)
    End Function

    Public Shared Function CreateDirectory(ByVal directoryName As String) As Integer
        Try
            Directory.CreateDirectory(directoryName)
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Public Shared Function CopyFile(ByVal srcFileName As String, ByVal destFileName As String) As Integer
        Try
            File.Copy(LocalPath(srcFileName), LocalPath(destFileName), True)
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>Removes a file, or a folder with all it holds.</summary>
    Public Shared Function RemoveFile(ByVal fileName As String) As Integer
        Try
            If fileName.IndexOfAny({"*"c, "?"c}) >= 0 Then
                ' A pattern ("007.*", 069) removes every file and folder it matches; -1 where none matches or one stays.
                Dim cut As Integer = fileName.LastIndexOfAny({"\"c, "/"c})
                Dim entries() As String = Directory.GetFileSystemEntries(LocalPath(fileName.Substring(0, cut + 1)), fileName.Substring(cut + 1))
                Dim result As Integer = If(entries.Length = 0, -1, 0)
                For Each entry As String In entries
                    If RemoveFile(entry) <> 0 Then result = -1
                Next
                Return result
            End If
            fileName = LocalPath(fileName)
            If Directory.Exists(fileName) Then
                Directory.Delete(fileName, True)
            ElseIf File.Exists(fileName) Then
                File.Delete(fileName)
            Else
                Return -1
            End If
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    Public Shared Function RenameFile(ByVal srcFileName As String, ByVal destFileName As String) As Integer
        Try
            If Directory.Exists(srcFileName) Then
                Directory.Move(srcFileName, destFileName)
            Else
                File.Move(srcFileName, destFileName)
            End If
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function

    ''' <summary>Copies a file from the controller; the controller's files are this machine's.</summary>
    Public Shared Function GetFile(ByVal srcFileName As String, ByVal destFileName As String) As Integer
        Return CopyFile(srcFileName, destFileName)
    End Function
    ''' <summary>Copies a file to the controller.</summary>
    Public Shared Function PutFile(ByVal srcFileName As String, ByVal destFileName As String) As Integer
        Return CopyFile(srcFileName, destFileName)
    End Function

    ''' <summary>
    ''' Entries "name\size\timestamp" of the files (mode 1) or folders (mode 2) that match a
    ''' "folder\wildcard" pattern.
    ''' </summary>
    Public Shared Function GetFileList(ByVal fileName As String, ByVal mode As Integer, ByRef fileList() As String) As Integer
        Dim hFind, listPtr As IntPtr
        Dim endFlag, fileCount As Integer
        Dim result As Integer = Host_GetFileList0(-1, fileName, mode, hFind, endFlag, fileCount, listPtr)
        If result <> 0 Then
            fileList = New String() {}
            Return result
        End If
        Dim entries(fileCount - 1) As String
        Dim p As IntPtr = listPtr
        For i As Integer = 0 To fileCount - 1
            entries(i) = Marshal.PtrToStringUni(p)
            p = New IntPtr(p.ToInt64() + (entries(i).Length + 1) * 2)
        Next
        Host_GetFileList2(-1, listPtr)
        fileList = entries
        Return 0
    End Function

    ''' <summary>Adds the keys and values of a section of a profile (INI) file to the lists; count is their number.</summary>
    Public Shared Function GetProfileData(ByVal fileName As String, ByVal section As String, ByVal keyList As ArrayList, ByVal dataList As ArrayList, ByRef count As Integer) As Integer
        Dim buffer(65535) As Byte
        fileName = LocalPath(fileName)
        Dim length As Integer = Host_GetPrivateProfileKeys(section, Nothing, "", buffer, buffer.Length, fileName)
        count = 0
        For Each key As String In Encoding.UTF8.GetString(buffer, 0, length).Split(ControlChars.NullChar)
            If key.Length = 0 Then Continue For
            Dim value As New StringBuilder(BufferSize)
            Host_GetPrivateProfileString(section, key, "", value, BufferSize, fileName)
            keyList.Add(key)
            dataList.Add(value.ToString())
            count += 1
        Next
        Return 0
    End Function
    Public Shared Function SetProfileData(ByVal fileName As String, ByVal section As String, ByVal key As String, ByVal data As String) As Integer
        Return If(Host_WritePrivateProfileString(section, key, data, LocalPath(fileName)) <> 0, 0, -1)
    End Function
    ''' <summary>Removes a section of a profile file.</summary>
    Public Shared Function DeleteProfileData(ByVal fileName As String, ByVal section As String, ByVal mode As Integer) As Integer
        ' The mode argument is ignored in this stub. A null key and a null value go to the host's
        ' WritePrivateProfileStringA, which is what removes the whole section.
        Return If(Host_WritePrivateProfileString(section, Nothing, Nothing, fileName) <> 0, 0, -1)
    End Function
#End Region

#Region "Programs and events"
    ''' <summary>Starts a program (mono for an .exe) and waits for it, as the controller does.</summary>
    Public Shared Function Execute(ByVal fileName As String, ByVal argument As String) As Integer
        Return Host_ExecuteProgram(fileName, argument, 1)
    End Function
    ''' <summary>Starts a program and returns at once.</summary>
    Public Shared Function Execute2(ByVal fileName As String, ByVal argument As String) As Integer
        Return Host_ExecuteProgram(fileName, argument, 0)
    End Function

    Public Shared Function RaiseOptionEvent(ByVal eventNo As Integer, ByVal parameter As Integer) As Integer
        Return Host_RaiseOptionEvent(-1, eventNo, parameter)
    End Function

    ''' <summary>Processing items of the controller.</summary>
    Public Shared Function GetItemCount() As Integer
        Return Host_GetItemCount()
    End Function
    Public Shared Function GetItemIdent(ByVal itemNo As Integer, ByVal itemIdent As StringBuilder) As Integer
        Return Host_GetItemIdent(itemNo, itemIdent)
    End Function
    ''' <summary>
    ''' The processing items of a group (-1: of all groups): numbers gets each item's number and
    ''' idents its item ident, in the same order.
    ''' </summary>
    Public Shared Function GetItemList(ByVal groupNo As Integer, ByVal numbers As ArrayList, ByVal idents As ArrayList) As Integer
        For i As Integer = 0 To Host_GetItemCount() - 1
            If groupNo >= 0 AndAlso Host_GetItemGroup(i) <> groupNo Then Continue For
            Dim ident As New StringBuilder(256)
            Host_GetItemIdent(i, ident)
            numbers.Add(i)
            idents.Add(ident.ToString())
        Next
        Return 0
    End Function

    ''' <summary>Asks the controller to show the measurement image again; nothing is measured here.</summary>
    Public Shared Function ImageUpdate() As Integer
        Return 0
    End Function

    ''' <summary>Opens a page of the program folder's Help folder in the browser.</summary>
    Public Shared Function ShowHelp(ByVal helpFile As String) As Integer
        Dim fileName As String = Path.Combine(Path.Combine(GetCoreRAPath(), "Help"), helpFile)
        If Not File.Exists(fileName) Then Return -1
        Try
            Process.Start("xdg-open", """" & fileName & """")
            Return 0
        Catch ex As Exception
            Return -1
        End Try
    End Function
#End Region

#Region "Sign-in and access control (checked against the accounts in the host data)"
    Public Shared Function UserLogin(ByVal userName As String, ByVal password As String) As Integer
        Return Host_UserLogin(userName, password)
    End Function
    Public Shared Function UserLogout() As Integer
        Return Host_UserLogout()
    End Function
    ''' <summary>0 and the user's name when somebody is logged in, else -1.</summary>
    Public Shared Function GetUserLoginInfo(ByRef userName As String) As Integer
        Dim sb As New StringBuilder(BufferSize)
        If Host_GetUserLoginInfo(sb, BufferSize) < 0 Then Return -1
        userName = sb.ToString()
        Return 0
    End Function
    ''' <summary>1 when the user logged in may use the function, 0 when a login is needed first.</summary>
    Public Shared Function CheckAccessControl(ByVal functionName As String) As Integer
        Return If(Host_CheckAccessControl(functionName) = 0, 1, 0)
    End Function
    Public Shared Function SetAccessControl(ByVal userName As String, ByVal password As String, ByVal functionName As String, ByVal groupMask As Integer) As Integer
        Return Host_SetAccessControl(userName, password, functionName, groupMask)
    End Function
    Public Shared Function SetUserAccount(ByVal userName As String, ByVal password As String, ByVal accountName As String, ByVal group As Integer, ByVal accountPassword As String) As Integer
        Return Host_SetUserAccount(userName, password, accountName, group, accountPassword)
    End Function
    ''' <summary>Entries "name=group,password" of the accounts; needs an administrator.</summary>
    Public Shared Function GetUserAccountList(ByVal userName As String, ByVal password As String, ByRef accountList() As String) As Integer
        Dim sb As New StringBuilder(65536)
        If Host_GetUserAccountList(userName, password, sb, sb.Capacity) < 0 Then Return -1
        accountList = sb.ToString().Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Return 0
    End Function
    Public Shared Function GetSecurityParameter(ByVal userName As String, ByVal password As String, ByVal dataIdent As String, ByRef value As String) As Integer
        Dim sb As New StringBuilder(BufferSize)
        Dim result As Integer = Host_GetSecurityParameter(userName, password, dataIdent, sb, BufferSize)
        If result = 0 Then value = sb.ToString()
        Return result
    End Function
    Public Shared Function SetSecurityParameter(ByVal userName As String, ByVal password As String, ByVal dataIdent As String, ByVal value As String) As Integer
        Return Host_SetSecurityParameter(userName, password, dataIdent, value)
    End Function
    Public Shared Function DeleteUserAccount(ByVal userName As String, ByVal password As String, ByVal accountName As String) As Integer
        Return Host_DeleteUserAccount(userName, password, accountName)
    End Function
    ''' <summary>Entries "function=group mask" of the access control; needs an administrator.</summary>
    Public Shared Function GetAccessControlList(ByVal userName As String, ByVal password As String, ByRef accessList() As String) As Integer
        Dim sb As New StringBuilder(65536)
        If Host_GetAccessControlList(userName, password, sb, sb.Capacity) < 0 Then Return -1
        accessList = sb.ToString().Split(New Char() {ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries)
        Return 0
    End Function
    Public Shared Function SaveSecurityData(ByVal userName As String, ByVal password As String, ByVal fileName As String) As Integer
        Return Host_SaveSecurityData(userName, password, fileName)
    End Function
    Public Shared Function LoadSecurityData(ByVal userName As String, ByVal password As String, ByVal fileName As String) As Integer
        Return Host_LoadSecurityData(userName, password, fileName)
    End Function
    Public Shared Function ClearSecurityData(ByVal userName As String, ByVal password As String, ByVal mode As Integer) As Integer
        Return Host_ClearSecurityData(userName, password, mode)
    End Function
#End Region

End Class
