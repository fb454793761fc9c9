Imports VariableManager

''' <summary>
''' The comparer's one way to the controller: its text data, scenes, units, system settings and the
''' scene and system variables (through VariableManager, which reads them fresh on every call).
''' </summary>
Module ExternalLibAccessor

    ''' <summary>
    ''' Key for opening the comparer's text data; every GetText lookup goes through the handle
    ''' opened with it.
    ''' </summary>
    Private Const TEXT_IDENT As String = "SettingComparer"
    ''' <summary>
    ''' Stays IntPtr.Zero until Initialize first opens the text data, then holds that handle for the
    ''' rest of the run.
    ''' </summary>
    Private m_textHandle As IntPtr = IntPtr.Zero

    ''' <summary>Opens the comparer's text data; GetText opens it on first use as well.</summary>
    Public Sub Initialize()
        ' A zero handle means not opened yet, so the data is opened at most once; if OpenTextData
        ' itself returns zero, the next call simply tries again.
        If m_textHandle = IntPtr.Zero Then
            m_textHandle = FZ_FormBase.FZ_FormBase.OpenTextData(TEXT_IDENT, 0)
        End If
    End Sub

    Public Function GetText(ByVal textIdent As String) As String
        ' Calling Initialize first lets any caller ask for text before anything else has opened
        ' the data; after the first success this is only a zero check.
        Initialize()
        Return FZ_FormBase.FZ_FormBase.GetText(m_textHandle, textIdent)
    End Function

    Public Function IsRemote() As Boolean
        ' The library reports the remote state as an integer, and only exactly 1 counts as remote;
        ' any other value reads as local.
        Return FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1
    End Function

    Public Function IsExistFile(ByVal path As String) As Boolean
        ' Any nonzero result from the library counts as an existing file.
        Return FZ_FormBase.FZ_FormBase.IsExistFile(path) <> 0
    End Function

    Public Function GetRootFolderPath() As String
        ' Both path helpers pass the shared class result on as it is; nothing here adds a
        ' separator or checks that the folder exists.
        Return FZ_PanDASupport.FZ_SharedClass.GetFolderPath(FZ_PanDASupport.FZ_SharedClass.FOLDERNAME.ROOT)
    End Function

    Public Function GetDefaultPath() As String
        Return FZ_PanDASupport.FZ_SharedClass.GetDefaultPath()
    End Function

    ''' <summary>The live value of a system setting (section and key as in the settings file); 0 when it is set.</summary>
    Public Function GetSystemSetting(ByVal section As String, ByVal key As String, ByRef value As String) As Integer
        ' The text arrives only through the ByRef value, so callers test the returned code before
        ' they use it.
        Return FZ_FormBase.FZ_FormBase.GetSystemData(section, key, value)
    End Function

#Region "Scenes"
    Public Function GetSceneNo() As Integer
        ' No scene is cached in this module, so the unit and scene variable functions below always
        ' act on whichever scene is current when they are called.
        Return FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()
    End Function

    Public Function ChangeScene(ByVal sceneNo As Integer) As Integer
        ' The scene functions pass the library's return code on unchanged; this module does not
        ' interpret it.
        Return FZ_PanDAForm.FZ_PanDAForm.ChangeScene(sceneNo)
    End Function

    Public Function LoadScene(ByVal sceneNo As Integer, ByVal path As String) As Integer
        Return FZ_PanDAForm.FZ_PanDAForm.LoadScene(sceneNo, path)
    End Function

    Public Function ClearScene(ByVal sceneNo As Integer) As Integer
        Return FZ_PanDAForm.FZ_PanDAForm.ClearScene(sceneNo)
    End Function

    Public Function GetSceneTitle(ByVal sceneNo As Integer) As String
        ' Returns one title for one scene number, while the overload below fills a whole combo box
        ' and returns a code.
        Return FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(sceneNo)
    End Function

    ''' <summary>Fills the list with the titles ("no.title") of the scenes the mode picks (1: scenes holding units).</summary>
    Public Function GetSceneTitle(ByVal mode As Integer, ByVal comboBox As ComboBox) As Integer
        Return FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(mode, comboBox)
    End Function

    Public Function GetSelectedSceneNo(ByVal comboBox As ComboBox) As Integer
        ' Reads the scene number back from a combo box filled by the GetSceneTitle overload above,
        ' so the two are used as a pair.
        Return FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(comboBox)
    End Function

    ''' <summary>The last scene number when that scene holds no unit (a scene file is loaded there), else -1.</summary>
    Public Function GetLastEmptySceneNo() As Integer
        ' The last scene number is the count minus one; for example, 32 scenes give 31, and no
        ' scenes give -1.
        Dim lastNo As Integer = FZ_PanDAForm.FZ_PanDAForm.GetSceneCount() - 1
        ' OrElse skips the unit lookup when lastNo is negative. A non-empty ident for unit 0 means
        ' the scene already holds a unit, so it is not treated as empty.
        If lastNo < 0 OrElse FZ_FormBase.FZ_FormBase.GetUnitItemIdent(lastNo, 0) <> "" Then
            Return -1
        End If
        Return lastNo
    End Function
#End Region

#Region "Units of the current scene"
    Public Function GetUnitCount() As Integer
        ' Unit numbers in this region refer to the current scene, so they change meaning after
        ' ChangeScene.
        Return FZ_FormBase.FZ_FormBase.GetUnitCount()
    End Function

    Public Function GetUnitItemIdent(ByVal unitNo As Integer) As String
        Return FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
    End Function

    Public Function GetUnitTitle(ByVal unitNo As Integer) As String
        Return FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo)
    End Function

    Public Function SetUnitTitle(ByVal unitNo As Integer, ByVal unitTitle As String) As Integer
        Return FZ_FormBase.FZ_FormBase.SetUnitTitle(unitNo, unitTitle)
    End Function

    Public Function GetUnitData(ByVal unitNo As Integer, ByVal dataIdent As String, ByRef value As String) As Integer
        ' As with system settings, the value comes back through the ByRef argument and the integer
        ' is the library's status code.
        Return FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, dataIdent, value)
    End Function

    Public Function SetUnitData(ByVal unitNo As Integer, ByVal dataIdent As String, ByVal value As String) As Integer
        Return FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, dataIdent, value)
    End Function

    ''' <summary>The unit's parameters as its item's definition lists them, with its assignments.</summary>
    Public Function GetUnitInfo(ByVal unitNo As Integer) As Unit
        ' Hands the work to the comparer's own Unit type rather than calling the library directly.
        Return Unit.GetUnitInfo(unitNo)
    End Function

    ''' <summary>True when every variable an assignment text names exists as a scene or system variable.</summary>
    Public Function IsCorrectAssignSetting(ByVal assignText As String) As Boolean
        ' Both managers are fetched once before the loop, so every name is checked against the
        ' same two instances.
        Dim sceneVars As VariableManager.VariableManager = VariableManager.VariableManager.GetSceneVariableManager()
        Dim systemVars As VariableManager.VariableManager = VariableManager.VariableManager.GetSystemVariableManager()
        ' A name passes if it exists in either scope. When the text names no variables, the loop
        ' body never runs and the result is True.
        For Each strictName As String In Unit.GetVarStrictNamesFromAssignText(assignText)
            If Not sceneVars.IsExistStrictName(strictName) AndAlso Not systemVars.IsExistStrictName(strictName) Then
                ' Stops at the first name found in neither scope.
                Return False
            End If
        Next
        Return True
    End Function
#End Region

#Region "Scene variables (of the current scene)"
    Private Function SceneVars() As VariableManager.VariableManager
        ' No manager is kept in a field; each wrapper below asks for it again, so nothing held
        ' here can go stale between calls.
        Return VariableManager.VariableManager.GetSceneVariableManager()
    End Function

    Public Function GetSceneVariables() As Variable()
        Return SceneVars().Variables
    End Function

    Public Function GetSceneVariable(ByVal name As String) As Variable
        Return SceneVars().GetVariable(name)
    End Function

    Public Function AddNewSceneVariable(ByVal symbolName As String, ByVal type As VariableType) As Boolean
        Return SceneVars().AddNewVariable(symbolName, type)
    End Function

    Public Function RemoveSceneVariable(ByVal name As String) As Boolean
        Return SceneVars().RemoveVariable(name)
    End Function

    Public Function CheckChangeSceneVariableValue(ByVal name As String, ByVal value As String) As Boolean
        ' The Check and Set wrappers pass the manager's Boolean straight through; this module adds
        ' no validation of its own before a Set call.
        Return SceneVars().CheckChangeValue(name, value)
    End Function

    Public Function CheckSceneVariableComment(ByVal comment As String) As Boolean
        Return SceneVars().CheckComment(comment)
    End Function

    Public Function CheckSceneVariableInitValue(ByVal value As String) As Boolean
        Return SceneVars().CheckInitialValue(value)
    End Function

    Public Function CheckSceneVariableChangeSymbolType(ByVal name As String, ByVal symbolName As String, ByVal type As VariableType) As Boolean
        Return SceneVars().CheckChangeSymbolType(name, symbolName, type)
    End Function

    Public Function SetSceneVariableSymbolType(ByVal name As String, ByVal symbolName As String, ByVal type As VariableType) As Boolean
        Return SceneVars().SetVariableSymbolType(name, symbolName, type)
    End Function

    Public Function SetSceneVariableArrayElements(ByVal name As String, ByVal elements As Integer()) As Boolean
        Return SceneVars().SetVariableArrayElements(name, elements)
    End Function

    Public Function SetSceneVarComment(ByVal name As String, ByVal comment As String) As Boolean
        Return SceneVars().SetVarComment(name, comment)
    End Function

    Public Function SetSceneInitVal(ByVal name As String, ByVal value As String) As Boolean
        Return SceneVars().SetVarInitialValue(name, value)
    End Function

    Public Function SetSceneVal(ByVal name As String, ByVal value As String) As Boolean
        Return SceneVars().SetVarValue(name, value)
    End Function
#End Region

#Region "System variables"
    Private Function SystemVars() As VariableManager.VariableManager
        ' Same pattern as SceneVars, but for the system scope: the manager is requested fresh on
        ' each call.
        Return VariableManager.VariableManager.GetSystemVariableManager()
    End Function

    Public Function GetSystemVariables() As Variable()
        Return SystemVars().Variables
    End Function

    Public Function GetSystemVariable(ByVal name As String) As Variable
        Return SystemVars().GetVariable(name)
    End Function

    Public Function AddNewSystemVariable(ByVal symbolName As String, ByVal type As VariableType) As Boolean
        ' The system wrappers mirror the scene ones one for one and differ only in the manager
        ' they use, so keep the two regions in step when adding a wrapper.
        Return SystemVars().AddNewVariable(symbolName, type)
    End Function

    Public Function RemoveSystemVariable(ByVal name As String) As Boolean
        Return SystemVars().RemoveVariable(name)
    End Function

    Public Function CheckChangeSystemVariableValue(ByVal name As String, ByVal value As String) As Boolean
        Return SystemVars().CheckChangeValue(name, value)
    End Function

    Public Function CheckSystemVariableComment(ByVal comment As String) As Boolean
        Return SystemVars().CheckComment(comment)
    End Function

    Public Function CheckSystemVariableInitValue(ByVal value As String) As Boolean
        Return SystemVars().CheckInitialValue(value)
    End Function

    Public Function CheckSystemVariableChangeSymbolType(ByVal name As String, ByVal symbolName As String, ByVal type As VariableType) As Boolean
        Return SystemVars().CheckChangeSymbolType(name, symbolName, type)
    End Function

    Public Function SetSystemVariableSymbolType(ByVal name As String, ByVal symbolName As String, ByVal type As VariableType) As Boolean
        Return SystemVars().SetVariableSymbolType(name, symbolName, type)
    End Function

    Public Function SetSystemVariableArrayElements(ByVal name As String, ByVal elements As Integer()) As Boolean
        Return SystemVars().SetVariableArrayElements(name, elements)
    End Function

    Public Function SetSystemVarComment(ByVal name As String, ByVal comment As String) As Boolean
        Return SystemVars().SetVarComment(name, comment)
    End Function

    Public Function SetSystemInitVal(ByVal name As String, ByVal value As String) As Boolean
        Return SystemVars().SetVarInitialValue(name, value)
    End Function

    Public Function SetSystemVal(ByVal name As String, ByVal value As String) As Boolean
        ' Returns whatever SetVarValue reports for the system variable, unchanged.
        Return SystemVars().SetVarValue(name, value)
    End Function
#End Region

End Module
