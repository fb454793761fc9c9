' Gathers in one object the calls an editing front end needs against the host measurement system:
' a scene variable manager and a system variable manager, unit listing and editing, scene copy,
' load and save, settings kept in an XML file beside the executable, and launching helper
' executables. Most members forward to FZ_FormBase or FZ_PanDAForm and turn their
' zero-means-success integer codes into Booleans. Instance state is the cached scene number, the
' selected unit, and caches of icons and display sub-number lists. Initialize re-reads that state,
' and ChangeScene, LoadScene, AddNewScene and CopyScene run it when they touch the current scene.
' The shared parent number set by SetParentCoreRANo decides whether templates and base system
' variable files are used in place or fetched from a parent into temp folders through the native
' list and transfer entry points.
Imports System.Runtime.InteropServices
Imports System.Text
Imports System.IO

Public Class Model
    ''' <summary>
    ''' Scene-scope and system-scope managers, fetched once in the constructor and never replaced;
    ''' later host changes reach them only through Refresh.
    ''' </summary>
    Private m_scneVariables As VariableManager.VariableManager
    Private m_systemVariables As VariableManager.VariableManager
    ''' <summary>
    ''' Snapshot of the two logging values taken by StoreOutputSetting and written back by
    ''' RestoreOutputSetting; the "0" defaults are what a Restore without an earlier Store would
    ''' write.
    ''' </summary>
    Private m_imageLoggingSetting As String = "0"
    Private m_dataLoggingSetting As String = "0"
    ''' <summary>
    ''' Measure output flag captured with the logging values; Restore passes it to SetMeasureOut as
    ''' read, while SetOutputEnable only sends 1 or 0.
    ''' </summary>
    Private m_measureOut As Integer = 0
    ''' <summary>
    ''' Scene number cached from the host, -1 until the constructor reads it. Initialize and a
    ''' successful ChangeScene update it, and LoadScene, AddNewScene, CopyScene and ClearScene
    ''' compare against it to decide whether the current scene's state must be reloaded.
    ''' </summary>
    Private m_sceneNo As Integer = -1
    ''' <summary>
    ''' Settings store created by Load. Until then GetSerializeParameter returns the default,
    ''' SetSerializeParameter does nothing, and Save fails on the Nothing reference.
    ''' </summary>
    Private m_setting As AppFrameLib.Serializer = Nothing
    ''' <summary>
    ''' Display sub-number lists keyed by unit item ident, filled lazily by
    ''' GetSelectedUnitDispSubNoList. Entries are never removed, so a list read once is reused for
    ''' every unit of that item kind.
    ''' </summary>
    Private m_dispSubNoDic As Dictionary(Of String, DispSubNoDefine()) = New Dictionary(Of String, DispSubNoDefine())
    ''' <summary>
    ''' Icon per item ident, preloaded in the constructor and extended with the fallback bitmap by
    ''' GetIconImage for idents not seen before.
    ''' </summary>
    Private m_iconImages As System.Collections.Generic.Dictionary(Of String, Image) = New Dictionary(Of String, Image)
    ''' <summary>
    ''' File name only; Load and Save combine it with the application directory.
    ''' </summary>
    Private Const SETTINGFILE As String = "FZ-Flow_setting.xml"
    ''' <summary>
    ''' Unit selected in the UI. The insert, move and delete methods move it to the affected
    ''' position, Initialize resets it to 0, and GetSelectedUnitDispSubNoList reads it.
    ''' </summary>
    Private m_selectedUnitNo As Integer = 0

    ''' <summary>
    ''' Fixed names inside an export folder: the scene file and the registered-image subfolder,
    ''' shared by SaveSceneAndImage, IsExistSceneAndImageFile and LoadSceneAndImage.
    ''' </summary>
    Private Const NAME_SCENE As String = "Scene.scn"
    Private Const NAME_REGFOLDER As String = "SceneImage"

    ''' <summary>
    ''' Answer returned by a LoadImageDelegate: Do lets LoadSceneAndImage replace the scene's
    ''' registered images, and Cancel keeps the existing ones.
    ''' </summary>
    Public Enum Action
        [Do] = 0
        Cancel = 1
    End Enum

    ''' <summary>
    ''' Passed through to the native end-of-setup call by EndEditUnit; the numeric values are what
    ''' the native side receives.
    ''' </summary>
    Public Enum ExitMode
        Cancel = 0
        OK = 1
    End Enum

    ''' <summary>
    ''' Native entry points that begin and end a unit setup session. BeginEditUnit and EndEditUnit
    ''' use the variants that take the unit number, and they discard the return codes.
    ''' </summary>
    Private Declare Function BeginSetupUnit Lib "FZ-VBSupport.dll" (ByVal unitNo As Int32) As Int32
    Private Declare Function EndSetupUnit Lib "FZ-VBSupport.dll" (ByVal exitMode As ExitMode) As Int32
    Private Declare Function BeginSetupUnit2 Lib "FZ-VBSupport.dll" (ByVal unitNo As Int32) As Int32
    Private Declare Function EndSetupUnit2 Lib "FZ-VBSupport.dll" (ByVal unitNo As Int32, ByVal exitMode As ExitMode) As Int32

    ''' <summary>
    ''' Copies a local file to a path on the controller identified by coreRANo. SaveTemplateScene
    ''' and SaveBaseSystemVariables use it to push a locally saved file to the parent, and treat any
    ''' nonzero result as failure.
    ''' </summary>
    <DllImport("FZ-VBSupport2.dll", EntryPoint:="PutFile", CharSet:=CharSet.Unicode)>
    Private Shared Function PutFile(ByVal coreRANo As Int32, ByVal srcFileName As String, ByVal destFileName As String) As Int32
    End Function

    ''' <summary>
    ''' Copies a file from the controller identified by coreRANo to a local path; SyncFolder calls
    ''' it once per listed file.
    ''' </summary>
    <DllImport("FZ-VBSupport2.dll", EntryPoint:="GetFile", CharSet:=CharSet.Unicode)>
    Private Shared Function GetFile(ByVal coreRANo As Int32, ByVal srcFileName As String, ByVal destFileName As String) As Int32
    End Function

    ''' <summary>
    ''' First step of a three-step listing protocol. It opens a search for the pattern and returns a
    ''' handle in hFind. The first batch of names comes back as consecutive null-terminated UTF-16
    ''' strings at fileList, with their count and an end flag that stays 0 while more batches
    ''' remain.
    ''' </summary>
    <DllImport("FZ-VBSupport2.dll", EntryPoint:="GetFileList0", CharSet:=CharSet.Unicode)>
    Private Shared Function GetFileList0(ByVal coreRANo As Int32, ByVal fileName As String, ByVal mode As Integer,
                     ByRef hFind As System.IntPtr, ByRef endFlag As Int32,
                     ByRef fileCount As Int32, ByRef fileList As System.IntPtr) As Int32
    End Function

    ''' <summary>
    ''' Fetches the next batch for an open search handle, updating the end flag and the batch count.
    ''' </summary>
    <DllImport("FZ-VBSupport2.dll", EntryPoint:="GetFileList1", CharSet:=CharSet.Unicode)>
    Private Shared Function GetFileList1(ByVal coreRANo As Int32, ByVal hFind As System.IntPtr, ByVal mode As Integer,
                     ByRef endFlag As Int32, ByRef fileCount As Int32,
                     ByVal fileList As System.IntPtr) As Int32
    End Function

    ''' <summary>
    ''' Last step of the listing protocol, given the list buffer pointer left after the last batch.
    ''' </summary>
    <DllImport("FZ-VBSupport2.dll", EntryPoint:="GetFileList2", CharSet:=CharSet.Unicode)>
    Private Shared Function GetFileList2(ByVal coreRANo As Int32, ByVal fileList As System.IntPtr) As Int32
    End Function

    ''' <summary>
    ''' Fills pathName with the path of the requested kind on the given controller; the managed
    ''' overload supplies a 1024-character buffer.
    ''' </summary>
    <DllImport("FZ-VBSupport2.dll", EntryPoint:="GetFzPath", CharSet:=CharSet.Unicode)>
    Private Shared Function GetFzPath(ByVal coreRANo As Int32, ByVal kind As FZ_FormBase.FZ_FormBase.FzPathKind, ByVal pathName As StringBuilder) As Integer
    End Function

    ''' <summary>
    ''' Status left in shared data by a unit setup executable. The private SetupUnit returns it as
    ''' its result once the executable launch itself returned 0.
    ''' </summary>
    <DllImport("FZ-SharedData.dll", EntryPoint:="GetSetupUnitStatus", CharSet:=CharSet.Unicode)>
    Private Shared Function GetSetupUnitStatus() As Integer
    End Function

    ''' <summary>
    ''' Collects every entry matching fileName on controller coreRANo into fileList, growing the
    ''' array batch by batch. Callers split each entry on backslashes and treat the first field as
    ''' the name. If the opening call fails, its error code is returned with an empty array;
    ''' otherwise the result is 0.
    ''' </summary>
    Private Shared Function GetFileListRemote(coreRANo As Int32, fileName As String, mode As Integer, ByRef fileList() As String) As Int32
        Dim endFlag, fileCount As Int32
        Dim hFind, fileListPtr As IntPtr
        Dim fileListCount As Int32 = 0
        Dim ret = GetFileList0(coreRANo, fileName, mode, hFind, endFlag, fileCount, fileListPtr)
        If ret <> 0 Then
            fileList = New String() {}
            Return ret
        End If

        ' Sizes the array for the first batch; a count of 0 gives an empty array with upper bound
        ' -1.
        ReDim fileList(fileCount - 1)
        Dim i As Integer
        Dim tempPtr As IntPtr = fileListPtr
        For i = 0 To fileCount - 1
            fileList(fileListCount) = Marshal.PtrToStringUni(tempPtr)
            ' Steps the pointer past the string just read and its terminator, at two bytes per
            ' UTF-16 unit; a 5-character name moves it (5 + 1) * 2 = 12 bytes to the next name.
            tempPtr = New IntPtr(tempPtr.ToInt64() + (fileList(fileListCount).Length + 1) * 2)
            fileListCount += 1
        Next
        Dim tempFileList As String()
        Dim counter As Int32
        ' Keeps requesting batches until the native side sets endFlag. fileListCount is the next
        ' free slot, so each batch is appended after the names already copied; a first batch of 3
        ' and a second of 2 end with fileCount 5 and entries 0 to 4.
        While endFlag = 0
            counter = 0
            ret = GetFileList1(coreRANo, hFind, mode, endFlag, counter, fileListPtr)
            fileCount += counter
            tempFileList = fileList
            ' ReDim without Preserve discards the contents, so the old array is held in
            ' tempFileList and copied back before the new batch is written after it.
            ReDim fileList(fileCount - 1)
            Array.Copy(tempFileList, fileList, tempFileList.Length)

            tempPtr = fileListPtr
            For i = 0 To counter - 1
                fileList(fileListCount) = Marshal.PtrToStringUni(tempPtr)
                tempPtr = New IntPtr(tempPtr.ToInt64() + (fileList(fileListCount).Length + 1) * 2)
                fileListCount += 1
            Next
        End While
        ' Closes the listing with the pointer left by the last batch, then reports 0.
        GetFileList2(coreRANo, fileListPtr)
        Return 0
    End Function

    ''' <summary>
    ''' Parent controller number shared by all instances and static helpers, -1 until
    ''' SetParentCoreRANo runs. IsCoreRA2 tests for 0 or more; IsRemoteCoreRA2 and the template and
    ''' base system variable paths test for 1024 or more.
    ''' </summary>
    Private Shared s_parentCoreRANo As Integer = -1
    ''' <summary>
    ''' Lists on the parent set by SetParentCoreRANo; with the default the native call receives -1.
    ''' </summary>
    Public Shared Function GetFileListRemote(fileName As String, mode As Integer, ByRef fileList() As String) As Integer
        Return GetFileListRemote(s_parentCoreRANo, fileName, mode, fileList)
    End Function

    ''' <summary>
    ''' Resolves a path of the given kind on the parent through the 1024-character buffer overload.
    ''' </summary>
    Public Shared Function GetFzPathRemote(kind As FZ_FormBase.FZ_FormBase.FzPathKind) As String
        Return GetFzPath(s_parentCoreRANo, kind)
    End Function

    ''' <summary>
    ''' Mirrors the files matching filter in the remote folder source into the local folder dest.
    ''' dest is created if it is missing; otherwise its top-level files are deleted first, and an
    ''' error stops the deletion but not the copy. Every listed name is then fetched with GetFile.
    ''' If the listing fails, dest is left emptied or newly created, and subfolders of dest are
    ''' never touched.
    ''' </summary>
    Private Sub SyncFolder(coreRANo As Integer, source As String, dest As String, filter As String)
        Dim result As Integer
        Dim sourceDirectory As String
        Dim destFile As String
        Dim oldFiles As String()
        If Not System.IO.Directory.Exists(dest) Then
            System.IO.Directory.CreateDirectory(dest)
        Else
            Try
                oldFiles = System.IO.Directory.GetFiles(dest)
                For Each f As String In oldFiles
                    System.IO.File.Delete(f)
                Next
            Catch ex As Exception
            End Try
        End If

        Dim files(-1) As String
        Dim filePath As String = System.IO.Path.Combine(source, filter)
        result = GetFileListRemote(coreRANo, filePath, 1, files)
        If result <> 0 Then
            Exit Sub
        End If

        For Each f As String In files
            ' Only the first field of an entry is the file name; an entry starting with a.scn
            ' copies source\a.scn to dest\a.scn.
            sourceDirectory = Split(f, "\")(0)
            filePath = System.IO.Path.Combine(source, sourceDirectory)
            destFile = System.IO.Path.Combine(dest, sourceDirectory)
            GetFile(coreRANo, filePath, destFile)
        Next
    End Sub

    ''' <summary>
    ''' Managed overload of the native GetFzPath; the buffer's text is returned without examining
    ''' the result code.
    ''' </summary>
    Private Shared Function GetFzPath(coreRANo As Integer, kind As FZ_FormBase.FZ_FormBase.FzPathKind) As String
        Dim path1 As New System.Text.StringBuilder(1024)
        Dim ret = GetFzPath(coreRANo, kind, path1)
        Return path1.ToString()
    End Function

    ''' <summary>
    ''' Binds both variable managers, reads the current scene number and preloads one icon per item
    ''' the host reports. Each icon is the PNG under Icon\OK named after the item ident, or
    ''' Icon\dummy.bmp when that file is missing. Dictionary.Add throws if the same ident is
    ''' reported twice, and Bitmap throws if the chosen file cannot be opened.
    ''' </summary>
    Public Sub New()
        m_scneVariables = VariableManager.VariableManager.GetSceneVariableManager()
        m_systemVariables = VariableManager.VariableManager.GetSystemVariableManager()
        m_sceneNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()

        For i As Integer = 0 To FZ_FormBase.FZ_FormBase.GetItemCount() - 1
            Dim ident As New StringBuilder(256)
            FZ_FormBase.FZ_FormBase.GetItemIdent(i, ident)
            Dim path As String = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "Icon", "OK", ident.ToString() & ".png")
            If Not File.Exists(path) Then
                path = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "Icon", "dummy.bmp")
            End If
            m_iconImages.Add(ident.ToString(), New Bitmap(path))
        Next
    End Sub

    ''' <summary>
    ''' Reads the settings file from the application directory when it exists, otherwise starts an
    ''' empty store rooted at "Setting". Either way m_setting is set, which Save and the serialize
    ''' parameter methods rely on.
    ''' </summary>
    Public Sub Load()
        Dim filePath As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, SETTINGFILE)
        If File.Exists(filePath) Then
            m_setting = New AppFrameLib.Serializer(filePath, "Setting", False)
        Else
            m_setting = New AppFrameLib.Serializer("Setting", False)
        End If
    End Sub

    ''' <summary>
    ''' Writes the store beside the executable; Load must have run first.
    ''' </summary>
    Public Sub Save()
        Dim filePath As String = System.IO.Path.Combine(My.Application.Info.DirectoryPath, SETTINGFILE)
        m_setting.Save(filePath)
    End Sub

    ''' <summary>
    ''' Reads the value attribute of the node whose name is section, Serializer.Delimiter and key
    ''' joined; section "View" and key "Zoom" give "View" &amp; Delimiter &amp; "Zoom". defaultValue
    ''' is returned when Load has not run or the lookup fails.
    ''' </summary>
    Public Function GetSerializeParameter(ByVal section As String, ByVal key As String, _
                                          ByVal defaultValue As String) As String
        If m_setting Is Nothing Then
            Return defaultValue
        End If
        Dim value As Object = New Object
        If m_setting.GetValue(String.Format("{0}{1}{2}", section, _
                                            AppFrameLib.Serializer.Delimiter, key), "value", _
                                            GetType(String), value) Then
            defaultValue = value.ToString()
        End If
        Return defaultValue
    End Function

    ''' <summary>
    ''' Writes under the same composed name as GetSerializeParameter and is ignored before Load; the
    ''' change reaches disk only through Save.
    ''' </summary>
    Public Sub SetSerializeParameter(ByVal section As String, ByVal key As String, ByVal value As String)
        If m_setting Is Nothing Then
            Exit Sub
        End If
        m_setting.SetValue(String.Format("{0}{1}{2}", section, _
                                         AppFrameLib.Serializer.Delimiter, key), "value", _
                                         GetType(String), value)
    End Sub

    ''' <summary>
    ''' Maps the Boolean to the 1 or 0 measure output flag.
    ''' </summary>
    Public Sub SetOutputEnable(ByVal output As Boolean)
        If output Then
            FZ_PanDAForm.FZ_PanDAForm.SetMeasureOut(1)
        Else
            FZ_PanDAForm.FZ_PanDAForm.SetMeasureOut(0)
        End If
    End Sub

    ''' <summary>
    ''' Captures image logging, data logging and measure output so that RestoreOutputSetting can put
    ''' them back after the UI changes them. Restore writes whatever was last captured, or the field
    ''' defaults if this never ran.
    ''' </summary>
    Public Sub StoreOutputSetting()
        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "imageLogging", m_imageLoggingSetting)
        FZ_FormBase.FZ_FormBase.GetSystemData("Logging", "dataLogging", m_dataLoggingSetting)
        m_measureOut = FZ_PanDAForm.FZ_PanDAForm.GetMeasureOut()
    End Sub

    Public Sub RestoreOutputSetting()
        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "imageLogging", m_imageLoggingSetting)
        FZ_FormBase.FZ_FormBase.SetSystemData("Logging", "dataLogging", m_dataLoggingSetting)
        FZ_PanDAForm.FZ_PanDAForm.SetMeasureOut(m_measureOut)
    End Sub

    ''' <summary>
    ''' Resynchronises with the host after the current scene may have changed: it re-reads the scene
    ''' number, resets the selection to unit 0 and refreshes both variable managers.
    ''' </summary>
    Public Sub Initialize()
        m_sceneNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()
        m_selectedUnitNo = 0
        m_scneVariables.Refresh()
        m_systemVariables.Refresh()
    End Sub

    Public Sub RefreshSceneVariables()
        m_scneVariables.Refresh()
    End Sub

    Public Sub RefreshSystemVariables()
        m_systemVariables.Refresh()
    End Sub

    ''' <summary>
    ''' 0 in verification mode, the host's core number otherwise.
    ''' </summary>
    Public ReadOnly Property LineNo() As Integer
        Get
            If FZ_FormBase.FZ_FormBase.GetOperatingMode() = FZ_FormBase.FZ_FormBase.OperatingMode.VerificationMode Then
                Return 0
            End If
            Return FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo()
        End Get
    End Property

    ''' <summary>
    ''' True when the host save call returns 0.
    ''' </summary>
    Public Function SaveData() As Boolean
        Return 0 = FZ_PanDAForm.FZ_PanDAForm.SaveData()
    End Function

#Region "Variable"
    Public Function CheckVariableComment(ByVal comment As String) As Boolean
        Return m_scneVariables.CheckComment(comment)
    End Function

    Public Function CheckVariableElement(ByVal element As String) As Boolean
        Return m_scneVariables.CheckVariableElement(element)
    End Function

    ''' <summary>
    ''' Chooses the manager whose ScopeIdent matches the scope part of the ident, then looks up the
    ''' ident with the scope removed. An unmatched scope or unknown ident yields Nothing.
    ''' </summary>
    Public Function GetVariableByIdent(ByVal scopedVariableIdent As String) As VariableManager.Variable
        Dim scopeIdent As String = VariableManager.Variable.GetScopeIndet(scopedVariableIdent)
        Dim variable As VariableManager.Variable = Nothing
        If scopeIdent = m_scneVariables.ScopeIdent Then
            variable = m_scneVariables.GetVariableByIdent(VariableManager.Variable.RemoveScopeIdent(scopedVariableIdent))
        ElseIf scopeIdent = m_systemVariables.ScopeIdent Then
            variable = m_systemVariables.GetVariableByIdent(VariableManager.Variable.RemoveScopeIdent(scopedVariableIdent))
        End If
        If variable Is Nothing Then
            Return Nothing
        End If
        Return variable
    End Function

    ''' <summary>
    ''' Per unit number, the strict variable names a unit uses; after DeleteCorrectSetting, only the
    ''' names that exist in neither manager. GetDeletedVariables builds it and RemoveVariableAssign
    ''' consumes it.
    ''' </summary>
    Public Class VariableMissmatchInfo
        ''' <summary>
        ''' The lists are stored as passed in, so pruning also changes the caller's list objects.
        ''' </summary>
        Private m_info As Dictionary(Of Integer, System.Collections.Generic.List(Of String)) = New Dictionary(Of Integer, System.Collections.Generic.List(Of String))
        Private m_model As Model = Nothing
        Public Sub New(ByVal model As Model)
            m_model = model
        End Sub

        Public ReadOnly Property Exist() As Boolean
            Get
                If m_info.Count > 0 Then
                    Return True
                End If
                Return False
            End Get
        End Property

        ''' <summary>
        ''' Removes every name that exists as a strict name in the scene or system manager. Walking
        ''' each list from the end keeps the indices still to visit valid after RemoveAt: removing
        ''' index 2 of 4 does not shift index 1, which comes next.
        ''' </summary>
        Public Sub DeleteCorrectSetting()
            Dim varList As System.Collections.Generic.List(Of String)
            For Each varList In m_info.Values
                For i As Integer = varList.Count - 1 To 0 Step -1
                    If m_model.m_scneVariables.IsExistStrictName(varList(i)) OrElse _
                       m_model.m_systemVariables.IsExistStrictName(varList(i)) Then
                        varList.RemoveAt(i)
                    End If
                Next
            Next

            ' 変数を一つも持たなくなったユニットは消す
            Dim units() As Integer = m_info.Keys.ToArray()
            ' Iterates a copied key array, because removing from a Dictionary while enumerating
            ' its Keys would throw.
            For Each unitNo As Integer In units
                If m_info(unitNo).Count <= 0 Then
                    m_info.Remove(unitNo)
                End If
            Next
        End Sub

        ''' <summary>
        ''' Only the first list registered for a unit is kept; later calls with the same unit number
        ''' are ignored.
        ''' </summary>
        Public Sub AddUnitInfo(ByVal unitNo As Integer, ByVal varList As Generic.List(Of String))
            If m_info.ContainsKey(unitNo) = False Then
                m_info.Add(unitNo, varList)
            End If
        End Sub

        ''' <summary>
        ''' Entries follow the order of Units, each as number, dot, space and title: unit 3 titled
        ''' Search gives "3. Search", and a FolderEnd unit gives "3. ".
        ''' </summary>
        Public ReadOnly Property UnitNames() As String()
            Get
                Dim units() As Integer = Me.Units
                Dim ret(units.Length - 1) As String
                For i As Integer = 0 To units.Length - 1
                    ret(i) = String.Concat(units(i).ToString(), ". ", m_model.GetUnitTitle(units(i)))
                Next
                Return ret
            End Get
        End Property
        Public ReadOnly Property Units() As Integer()
            Get
                Return m_info.Keys.ToArray()
            End Get
        End Property

        ''' <summary>
        ''' Throws KeyNotFoundException for a unit without an entry; callers take the numbers from
        ''' Units.
        ''' </summary>
        Public Function GetMissmatchVarList(ByVal unitNo As Integer) As String()
            Return m_info(unitNo).ToArray()
        End Function
    End Class

    ''' <summary>
    ''' Asks each unit of the current scene for the strict names it uses and registers units with at
    ''' least one. It then prunes names that still exist, so the result lists only assignments to
    ''' variables that are gone; Exist tells whether any remain.
    ''' </summary>
    Public Function GetDeletedVariables() As VariableMissmatchInfo
        Dim deleteInfo As VariableMissmatchInfo = New VariableMissmatchInfo(Me)
        Dim unitCount As Integer = GetUnitCount()
        Dim varList As System.Collections.Generic.List(Of String)
        For i As Integer = 0 To unitCount - 1
            varList = VariableManager.Unit.GetVarStrictNamesUsingInUnit(i)
            If varList.Count > 0 Then
                deleteInfo.AddUnitInfo(i, varList)
            End If
        Next
        deleteInfo.DeleteCorrectSetting()
        Return deleteInfo
    End Function

    ''' <summary>
    ''' Removes, unit by unit, exactly the names left in the info; after GetDeletedVariables these
    ''' are only variables that no longer exist.
    ''' </summary>
    Public Sub RemoveVariableAssign(ByVal missmatchInfo As VariableMissmatchInfo)
        For Each unitNo As Integer In missmatchInfo.Units()
            VariableManager.Unit.RemoveVariableAssign(unitNo, missmatchInfo.GetMissmatchVarList(unitNo))
        Next
    End Sub

    ''' <summary>
    ''' Checks strict names in both scopes, whereas IsExistSceneVariable and IsExistSystemVariable
    ''' call IsExistName on one manager.
    ''' </summary>
    Public Function IsExistVariable(ByVal name As String) As Boolean
        If m_scneVariables.IsExistStrictName(name) OrElse _
            m_systemVariables.IsExistStrictName(name) Then
            Return True
        End If
        Return False
    End Function

#Region "Scene Variable"
    Public Function IsExistSceneVariable(ByVal name As String) As Boolean
        Return m_scneVariables.IsExistName(name)
    End Function

    Public ReadOnly Property SceneVariables() As VariableManager.Variable()
        Get
            Return m_scneVariables.Variables
        End Get
    End Property
    Public Function AddSceneVariable(ByVal name As String, ByVal type As VariableManager.VariableType) As Boolean
        Return m_scneVariables.AddNewVariable(name, type)
    End Function

    Public Function CopySceneVariable(ByVal copyVarName As String) As Boolean
        Return m_scneVariables.AddCopyVariable(copyVarName)
    End Function
    Public Function CopySceneVariable(ByVal copyVarName As String, ByVal newSymbolName As String) As Boolean
        Return m_scneVariables.AddCopyVariable(copyVarName, newSymbolName)
    End Function

    Public Function RemoveVariable(ByVal name As String) As Boolean
        Return m_scneVariables.RemoveVariable(name)
    End Function

    Public Function GetSceneVariableCount() As Integer
        Return m_scneVariables.Count
    End Function

    ''' <summary>
    ''' Out-of-range indices, including negative ones, give an empty string without reaching the
    ''' manager.
    ''' </summary>
    Public Function GetSceneVariableName(ByVal index As Integer) As String
        If index < 0 OrElse _
           m_scneVariables.Count <= index Then
            Return ""
        End If
        Return m_scneVariables.GetVariableName(index)
    End Function

    Public Function GetSceneVariableIndex(ByVal name As String) As Integer
        Return m_scneVariables.GetIndexFromName(name)
    End Function

    Public Function CheckChangeSceneVariableSymbol(ByVal targetVariableName As String,
                                           ByVal newSymbolName As String) As Boolean
        Return m_scneVariables.CheckChangeSymbol(targetVariableName, newSymbolName)
    End Function

    Public Function CheckChangeSceneVariableSymbolType(ByVal targetVariableName As String,
                                           ByVal newSymbolName As String,
                                           ByVal type As VariableManager.VariableType) As Boolean
        Return m_scneVariables.CheckChangeSymbolType(targetVariableName, newSymbolName, type)
    End Function

    Public Function SetSceneVariableSymbol(ByVal targetVariableName As String,
                                           ByVal newSymbolName As String) As Boolean
        Return m_scneVariables.SetVariableSymbol(targetVariableName, newSymbolName)
    End Function

    Public Function SetSceneVariableSymbolType(ByVal targetVariableName As String,
                                           ByVal newSymbolName As String,
                                           ByVal type As VariableManager.VariableType) As Boolean
        Return m_scneVariables.SetVariableSymbolType(targetVariableName, newSymbolName, type)
    End Function

    Public Function GetSceneVariableType(ByVal name As String) As VariableManager.VariableType
        Return m_scneVariables.GetVariableType(name)
    End Function

    Public Function GetSceneVariableArrayElements(ByVal name As String) As Integer()
        Return m_scneVariables.GetVariableArrayElements(name)
    End Function

    Public Function SetSceneVariableArrayElements(ByVal name As String, ByVal elements() As Integer) As Boolean
        Return m_scneVariables.SetVariableArrayElements(name, elements)
    End Function

    ''' <summary>
    ''' An out-of-range index returns Nothing; the name overload below passes straight to the
    ''' manager without such a check.
    ''' </summary>
    Public Function GetSceneVariable(ByVal index As Integer) As VariableManager.Variable
        If index < 0 OrElse m_scneVariables.Count <= index Then
            Return Nothing
        End If
        Return m_scneVariables.GetVariable(index)
    End Function

    Public Function GetSceneVariable(ByVal name As String) As VariableManager.Variable
        Return m_scneVariables.GetVariable(name)
    End Function

    Public Function GetSceneVariableByIdent(ByVal ident As String) As VariableManager.Variable
        Return m_scneVariables.GetVariableByIdent(ident)
    End Function

    Public Function GetSceneVarComment(ByVal name As String) As String
        Return m_scneVariables.GetVarComment(name)
    End Function

    Public Function SetSceneVarComment(ByVal name As String, ByVal value As String) As Boolean
        Return m_scneVariables.SetVarComment(name, value)
    End Function

    Public Function SetSceneVarValue(ByVal name As String, ByVal value As String) As Boolean
        Return m_scneVariables.SetVarValue(name, value)
    End Function

    Public Function SetSceneVarInitialValue(ByVal name As String, ByVal initialValue As String) As Boolean
        Return m_scneVariables.SetVarInitialValue(name, initialValue)
    End Function

    Public Function CheckChangeSceneVariableValue(ByVal name As String, ByVal value As String) As Boolean
        Return m_scneVariables.CheckChangeValue(name, value)
    End Function

    Public Function GetSceneCapacity() As Integer
        Return m_scneVariables.Capacity
    End Function

    Public Function GetSceneAvailable() As Integer
        Return m_scneVariables.Available
    End Function

    ''' <summary>
    ''' Exports through the manager with False as second argument, the same call
    ''' ExportSystemVariables makes.
    ''' </summary>
    Public Function ExportSceneVariables(ByVal filePath As String) As Boolean
        Return m_scneVariables.ExportToCsv(filePath, False)
    End Function

    Public Function ImportSceneVariables(ByVal filePath As String) As Boolean
        Return m_scneVariables.ImportFromCsv(filePath)
    End Function

    Public Sub SortSceneVariableByNameAscend()
        m_scneVariables.SortByNameAscend()
    End Sub

    Public Sub SortSceneVariableByNameDescend()
        m_scneVariables.SortByNameDescend()
    End Sub

    Public Sub SortSceneVariableByTypeAscend()
        m_scneVariables.SortByTypeAscend()
    End Sub

    Public Sub SortSceneVariableByTypeDescend()
        m_scneVariables.SortByTypeDescend()
    End Sub
#End Region

#Region "System Variable"
    Public Function IsExistSystemVariable(ByVal name As String) As Boolean
        Return m_systemVariables.IsExistName(name)
    End Function

    Public ReadOnly Property SystemVariables() As VariableManager.Variable()
        Get
            Return m_systemVariables.Variables
        End Get
    End Property

    Public Function AddSystemVariable(ByVal name As String, ByVal type As VariableManager.VariableType) As Boolean
        Return m_systemVariables.AddNewVariable(name, type)
    End Function
    Public Function CopySystemVariable(ByVal copyVarName As String) As Boolean
        Return m_systemVariables.AddCopyVariable(copyVarName)
    End Function

    Public Function CopySystemVariable(ByVal copyVarName As String, ByVal newSymbolName As String) As Boolean
        Return m_systemVariables.AddCopyVariable(copyVarName, newSymbolName)
    End Function

    Public Function RemoveSystemVariable(ByVal name As String) As Boolean
        Return m_systemVariables.RemoveVariable(name)
    End Function

    Public Function GetSystemVariableCount() As Integer
        Return m_systemVariables.Count
    End Function

    ''' <summary>
    ''' Out-of-range indices give an empty string, as for the scene list.
    ''' </summary>
    Public Function GetSystemVariableName(ByVal index As Integer) As String
        If index < 0 OrElse _
           m_systemVariables.Count <= index Then
            Return ""
        End If
        Return m_systemVariables.GetVariableName(index)
    End Function

    Public Function GetSystemVariableIndex(ByVal name As String) As Integer
        Return m_systemVariables.GetIndexFromName(name)
    End Function

    Public Function SetSystemVariableSymbol(ByVal targetVariableName As String,
                                       ByVal newSymbolName As String) As Boolean
        Return m_systemVariables.SetVariableSymbol(targetVariableName, newSymbolName)
    End Function

    Public Function SetSystemVariableNameType(ByVal targetVariableName As String,
                                           ByVal newSymbolName As String,
                                           ByVal type As VariableManager.VariableType) As Boolean
        Return m_systemVariables.SetVariableSymbolType(targetVariableName, newSymbolName, type)
    End Function

    Public Function CheckChangeSystemVariableSymbol(ByVal targetVariableName As String,
                                       ByVal newSymbolName As String) As Boolean
        Return m_systemVariables.CheckChangeSymbol(targetVariableName, newSymbolName)
    End Function

    Public Function CheckChangeSystemVariableSymbolType(ByVal targetVariableName As String,
                                           ByVal newSymbolName As String,
                                           ByVal type As VariableManager.VariableType) As Boolean
        Return m_systemVariables.CheckChangeSymbolType(targetVariableName, newSymbolName, type)
    End Function

    Public Function GetSystemVariableType(ByVal name As String) As VariableManager.VariableType
        Return m_systemVariables.GetVariableType(name)
    End Function

    Public Function GetSystemVariableArrayElements(ByVal name As String) As Integer()
        Return m_systemVariables.GetVariableArrayElements(name)
    End Function

    Public Function SetSystemVariableArrayElements(ByVal name As String, ByVal elements() As Integer) As Boolean
        Return m_systemVariables.SetVariableArrayElements(name, elements)
    End Function

    ''' <summary>
    ''' An out-of-range index returns Nothing.
    ''' </summary>
    Public Function GetSystemVariable(ByVal index As Integer) As VariableManager.Variable
        If index < 0 OrElse m_systemVariables.Count <= index Then
            Return Nothing
        End If
        Return m_systemVariables.GetVariable(index)
    End Function

    Public Function GetSystemVariable(ByVal name As String) As VariableManager.Variable
        Return m_systemVariables.GetVariable(name)
    End Function

    Public Function GetSystemVarComment(ByVal name As String) As String
        Return m_systemVariables.GetVarComment(name)
    End Function

    Public Function SetSystemVarComment(ByVal name As String, ByVal value As String) As Boolean
        Return m_systemVariables.SetVarComment(name, value)
    End Function

    Public Function SetSystemVarValue(ByVal name As String, ByVal value As String) As Boolean
        Return m_systemVariables.SetVarValue(name, value)
    End Function

    Public Function SetSystemVarInitialValue(ByVal name As String, ByVal initialValue As String) As Boolean
        Return m_systemVariables.SetVarInitialValue(name, initialValue)
    End Function

    Public Function CheckChangeSystemVariableValue(ByVal name As String, ByVal value As String) As Boolean
        Return m_systemVariables.CheckChangeValue(name, value)
    End Function
    ''' <summary>
    ''' Validates an initial value through the system manager only; no scene counterpart exists
    ''' here.
    ''' </summary>
    Public Function CheckInitValue(ByVal value As String) As Boolean
        Return m_systemVariables.CheckInitialValue(value)
    End Function

    Public Function GetSystemCapacity() As Integer
        Return m_systemVariables.Capacity
    End Function

    Public Function GetSystemAvailable() As Integer
        Return m_systemVariables.Available
    End Function

    Public Function ExportSystemVariables(ByVal filePath As String) As Boolean
        Return m_systemVariables.ExportToCsv(filePath, False)
    End Function

    Public Function ImportSystemVariables(ByVal filePath As String) As Boolean
        Return m_systemVariables.ImportFromCsv(filePath)
    End Function

    Public Sub SortSystemVariableByNameAscend()
        m_systemVariables.SortByNameAscend()
    End Sub

    Public Sub SortSystemVariableByNameDescend()
        m_systemVariables.SortByNameDescend()
    End Sub

    Public Sub SortSystemVariableByTypeAscend()
        m_systemVariables.SortByTypeAscend()
    End Sub

    Public Sub SortSystemVariableByTypeDescend()
        m_systemVariables.SortByTypeDescend()
    End Sub
#End Region
#End Region

#Region "Unit"
    ''' <summary>
    ''' Returns the cached icon for the ident, first caching the fallback bitmap for an ident
    ''' unknown so far, so later requests return the same Image object.
    ''' </summary>
    Public Function GetIconImage(ByVal itemIdent As String) As Image
        If Not m_iconImages.ContainsKey(itemIdent) Then
            m_iconImages.Add(itemIdent, New Bitmap(System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), "Icon", "dummy.bmp")))
        End If
        Return m_iconImages(itemIdent)
    End Function

    ''' <summary>
    ''' Resolves the unit's item ident in the current scene, or in sceneNo for the two-argument
    ''' overload, then uses the ident cache.
    ''' </summary>
    Public Function GetIconImage(ByVal unitNo As Integer) As Image
        Dim itemIdent As String = GetUnitItemIdent(unitNo)
        Return GetIconImage(itemIdent)
    End Function

    Public Function GetIconImage(ByVal sceneNo As Integer, ByVal unitNo As Integer) As Image
        Dim itemIdent As String = GetUnitItemIdent(sceneNo, unitNo)
        Return GetIconImage(itemIdent)
    End Function

    Public Property SelectedUnitNo() As Integer
        Get
            Return m_selectedUnitNo
        End Get
        Set(ByVal value As Integer)
            m_selectedUnitNo = value
        End Set
    End Property

    ''' <summary>
    ''' Builds, keyed by scoped strict name, the units whose input or output parameters are assigned
    ''' to each variable. Every declared scene and system variable gets an entry, an empty array
    ''' when unused, and assigned names that are not declared are added as they are found. If unit 2
    ''' reads a variable and unit 5 writes it, its entry holds two Unit objects, one carrying the
    ''' input parameter and one the output parameter.
    ''' </summary>
    Public Function GetAllAssignParams() As Dictionary(Of String, VariableManager.Unit())
        Dim unitDic As Dictionary(Of String, Dictionary(Of Integer, VariableManager.Unit)) = New Dictionary(Of String, Dictionary(Of Integer, VariableManager.Unit))
        ' Dictionary.Add throws if a scene variable and a system variable yield the same scoped
        ' strict name.
        For Each sceneVariable As VariableManager.Variable In m_scneVariables.Variables()
            unitDic.Add(sceneVariable.ScopedStrictName, New Dictionary(Of Integer, VariableManager.Unit))
        Next
        For Each systemVariable As VariableManager.Variable In m_systemVariables.Variables()
            unitDic.Add(systemVariable.ScopedStrictName, New Dictionary(Of Integer, VariableManager.Unit))
        Next
        Dim unitInfo As VariableManager.Unit = Nothing
        For unitNo As Integer = 0 To Me.GetUnitCount() - 1
            unitInfo = VariableManager.Unit.GetUnitInfo(unitNo)
            ' Parsing the assigned text gives the same scoped strict name used as key above; a
            ' unit that refers twice to one variable collects both parameters in one Unit object.
            For Each inputParam As VariableManager.UnitParam In unitInfo.InputParams()
                If inputParam.AssignedVariable <> "" Then
                    Dim variable As VariableManager.Variable = VariableManager.Variable.Parse(inputParam.AssignedVariable)
                    If unitDic.ContainsKey(variable.ScopedStrictName) = False Then
                        unitDic.Add(variable.ScopedStrictName, New Dictionary(Of Integer, VariableManager.Unit))
                    End If
                    Dim u As Dictionary(Of Integer, VariableManager.Unit) = unitDic(variable.ScopedStrictName)
                    If u.ContainsKey(unitNo) = False Then
                        u.Add(unitNo, New VariableManager.Unit(unitNo))
                    End If
                    u(unitNo).InputParams.Add(inputParam)
                End If
            Next
            For Each outputParam As VariableManager.UnitParam In unitInfo.OutputParams()
                If outputParam.AssignedVariable <> "" Then
                    Dim variable As VariableManager.Variable = VariableManager.Variable.Parse(outputParam.AssignedVariable)
                    If unitDic.ContainsKey(variable.ScopedStrictName) = False Then
                        unitDic.Add(variable.ScopedStrictName, New Dictionary(Of Integer, VariableManager.Unit))
                    End If
                    Dim u As Dictionary(Of Integer, VariableManager.Unit) = unitDic(variable.ScopedStrictName)
                    If u.ContainsKey(unitNo) = False Then
                        u.Add(unitNo, New VariableManager.Unit(unitNo))
                    End If
                    u(unitNo).OutputParams.Add(outputParam)
                End If
            Next
            ' Disposed once its parameters are copied; the parameter objects themselves stay
            ' referenced by the result.
            unitInfo.Dispose()
        Next

        ' Flattens each inner dictionary into an array, then clears the working dictionaries and
        ' the item dictionary held by VariableManager.Unit.
        Dim result As Dictionary(Of String, VariableManager.Unit()) = New Dictionary(Of String, VariableManager.Unit())
        For Each name As String In unitDic.Keys()
            result.Add(name, unitDic(name).Values.ToArray())
            unitDic(name).Clear()
        Next
        unitDic.Clear()
        VariableManager.Unit.ClearItemDictonary()
        Return result
    End Function

    Public Function GetUnitItemIdent(ByVal unitNo As Integer) As String
        Return FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
    End Function

    Public Function GetUnitItemIdent(ByVal sceneNo As Integer, ByVal unitNo As Integer) As String
        Return FZ_FormBase.FZ_FormBase.GetUnitItemIdent(sceneNo, unitNo)
    End Function

    ''' <summary>
    ''' Item idents of the current scene's units, indexed by unit number; an empty array when there
    ''' are none.
    ''' </summary>
    Public Function GetUnitItemIdentList() As String()
        Dim unitCount As Integer = GetUnitCount()
        Dim ret(unitCount - 1) As String

        For i As Integer = 0 To unitCount - 1
            ret(i) = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(i)
        Next
        Return ret
    End Function

    ''' <summary>
    ''' A FolderEnd unit, matched case-insensitively, gets an empty title instead of the host's.
    ''' </summary>
    Public Function GetUnitTitle(ByVal unitNo As Integer) As String
        If String.Compare(GetUnitItemIdent(unitNo), "FolderEnd", True) = 0 Then
            Return ""
        End If
        Return FZ_FormBase.FZ_FormBase.GetUnitTitle(unitNo)
    End Function

    Public Function GetUnitTitle(ByVal sceneNo As Integer, ByVal unitNo As Integer) As String
        If String.Compare(GetUnitItemIdent(sceneNo, unitNo), "FolderEnd", True) = 0 Then
            Return ""
        End If
        Return FZ_FormBase.FZ_FormBase.GetUnitTitle(sceneNo, unitNo)
    End Function

    ''' <summary>
    ''' Reads the unitTitle unit data directly, so FolderEnd units get no special case here.
    ''' </summary>
    Public Function GetUnitTitleAll(ByVal unitNo As Integer) As String
        Dim title As String = ""
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "unitTitle", title)
        Return title
    End Function

    ''' <summary>
    ''' Writes unitTitle unit data; 0 from the host means success.
    ''' </summary>
    Public Function SetUnitTitle(ByVal unitNo As Integer, ByVal title As String) As Boolean
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.SetUnitData(unitNo, "unitTitle", title)
        If ret = 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Builds the unit's UI description through ProcItemUiFactory.
    ''' </summary>
    Public Function GetUiSetting(ByVal unitNo As Integer) As VariableManager.XmlNodeInfo
        Return ProcItemDialog.ProcItemUiFactory.CreateProcItemUiInfo(unitNo)
    End Function
#End Region

#Region "Scene"
    Public Function GetSceneCount() As Integer
        Return FZ_PanDAForm.FZ_PanDAForm.GetSceneCount()
    End Function

    Public Function GetSceneTitle(ByVal sceneNo As Integer) As String
        Return FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(sceneNo)
    End Function

    ''' <summary>
    ''' Scene titles selected with enumSceneSelect.Ground, with null and empty entries removed. A
    ''' host error gives an empty array rather than Nothing, and GetFirstSceneNo uses the first
    ''' entry.
    ''' </summary>
    Public Function GetExistSceneTitles() As String()
        Dim ret As Integer
        Dim titles() As String = Nothing
        ret = FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(CInt(ComConst.enumSceneSelect.Ground), titles)
        If ret <> 0 Then
            titles = New String() {}
        Else
            titles = Array.FindAll(titles, Function(title As String) Not String.IsNullOrEmpty(title))
        End If

        Return titles
    End Function

    ''' <summary>
    ''' Same filtering as GetExistSceneTitles, with enumSceneSelect.EmptyOnly.
    ''' </summary>
    Public Function GetEmptySceneTitles() As String()
        Dim ret As Integer
        Dim titles() As String = Nothing
        ret = FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(CInt(ComConst.enumSceneSelect.EmptyOnly), titles)
        If ret <> 0 Then
            titles = New String() {}
        Else
            titles = Array.FindAll(titles, Function(title As String) Not String.IsNullOrEmpty(title))
        End If

        Return titles
    End Function

    ''' <summary>
    ''' A null or empty title returns -1 without asking the host.
    ''' </summary>
    Public Function GetSceneNoFromTitle(ByVal sceneTitle As String) As Integer
        If String.IsNullOrEmpty(sceneTitle) Then
            Return -1
        End If
        Return FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(sceneTitle)
    End Function

    ''' <summary>
    ''' Cached value, current only as of the last Initialize or successful ChangeScene.
    ''' </summary>
    Public Function GetSceneNo() As Integer
        Return m_sceneNo
    End Function

    ''' <summary>
    ''' The scene number is recorded only if the host switch succeeds. The measure start/stop pair
    ''' and Initialize run either way, so after a failure Initialize re-reads the number from the
    ''' host.
    ''' </summary>
    Public Sub ChangeScene(ByVal sceneNo As Integer)
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.ChangeScene(sceneNo)
        If ret = 0 Then
            m_sceneNo = sceneNo
        End If
        FZ_PanDAForm.FZ_PanDAForm.MeasureStart()
        FZ_PanDAForm.FZ_PanDAForm.MeasureStop()
        Me.Initialize()
    End Sub

    ''' <summary>
    ''' With no scene number, or a negative one, the host's count for the current scene is returned.
    ''' For another scene, units are probed from 0 until an empty item ident: idents A, B, then
    ''' empty give 2.
    ''' </summary>
    Public Function GetUnitCount(Optional ByVal sceneNo As Integer = -1) As Integer
        If sceneNo < 0 Then
            Return FZ_FormBase.FZ_FormBase.GetUnitCount()
        End If

        Dim unitCount As Integer = 0
        While FZ_FormBase.FZ_FormBase.GetUnitItemIdent(sceneNo, unitCount) <> ""
            unitCount += 1
        End While
        Return unitCount
    End Function

    ''' <summary>
    ''' Inserts at position and selects that position on success.
    ''' </summary>
    Public Function InsertUnit(ByVal ident As String, ByVal position As Integer) As Boolean
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.InsertUnit(position, ident)
        If ret = 0 Then
            Me.SelectedUnitNo = position
            Return True
        End If
        Return False
    End Function

    Public Function InsertCopyUnit(ByVal sceneNo As Integer, ByVal unitNo As Integer, ByVal position As Integer) As Boolean
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.CopyUnit(sceneNo, unitNo, position, FZ_PanDAForm.FZ_PanDAForm.CopyUnitMode.CopyUnitModeInsert)
        If ret = 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Inserts a Folder unit and selects position + 1; inserting at 4 selects 5.
    ''' </summary>
    Public Function InsertFolder(ByVal position As Integer) As Boolean
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.InsertUnit(position, "Folder")
        If ret = 0 Then
            Me.SelectedUnitNo = position + 1
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Inserts a FreeBlock unit and, like InsertFolder, selects position + 1.
    ''' </summary>
    Public Function InsertFreeBlock(ByVal position As Integer) As Boolean
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.InsertUnit(position, "FreeBlock")
        If ret = 0 Then
            Me.SelectedUnitNo = position + 1
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Clamps the previous selection to the new unit range. With the selection at 5 and 5 units
    ''' left it becomes 4; with no units left it becomes 0.
    ''' </summary>
    Public Function DeleteUnit(ByVal unitNo As Integer) As Boolean
        Dim selectNo As Integer = Me.SelectedUnitNo
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.DeleteUnit(unitNo)
        If ret = 0 Then
            Me.SelectedUnitNo = Math.Max(0, Math.Min(selectNo, GetUnitCount() - 1))
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' True when the unit mask info is 0; SetUnitEnable writes 1 to disable and 0 to enable.
    ''' </summary>
    Public Function GetUnitEnable(ByVal unitNo As Integer) As Boolean
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.GetUnitInfo(unitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.unitMask)
        If ret = 0 Then
            Return True
        End If
        Return False
    End Function

    Public Function GetUnitMask(ByVal unitNo As Integer) As Integer
        Return FZ_FormBase.FZ_FormBase.GetUnitInfo(unitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.unitMask)
    End Function

    Public Function SetUnitEnable(ByVal unitNo As Integer, ByVal enable As Boolean) As Boolean
        Dim mask As Integer = 0
        If enable = False Then
            mask = 1
        End If
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.DisableUnit(unitNo, mask)
        If ret = 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' On success, selects the destination as adjusted by _MoveUnit, which takes destUnitNo ByRef.
    ''' </summary>
    Public Function MoveUnit(ByVal srcUnitNo As Integer, ByVal destUnitNo As Integer) As Boolean
        Dim ret As Integer = _MoveUnit(srcUnitNo, destUnitNo)
        If ret = 0 Then
            Me.SelectedUnitNo = destUnitNo
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Saves the unit to fileName through the host with -1 and 1 as first and third arguments; an
    ''' exception counts as failure.
    ''' </summary>
    Public Function SaveUnit(ByVal unitNo As Integer, ByVal fileName As String) As Boolean
        Dim ret As Integer = 0
        Try
            ret = FZ_PanDAForm.FZ_PanDAForm.SaveUnitData(-1, unitNo, 1, fileName)
        Catch ex As Exception
            ret = -1
        End Try
        If ret = 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Loads unit data from fileName in insert mode at unitNo; an exception counts as failure.
    ''' </summary>
    Public Function LoadUnit(ByVal unitNo As Integer, ByVal fileName As String) As Boolean
        Dim sceneNo As Integer = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()
        Dim ret As Integer = 0
        Try
            ret = FZ_PanDAForm.FZ_PanDAForm.LoadUnitData(-1, unitNo, -1, FZ_PanDAForm.FZ_PanDAForm.LoadUnitDataMode.LoadUnitDataModeInsert, fileName)
        Catch ex As Exception
            ret = -1
        End Try
        If ret = 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Nonzero cameraKind info marks a camera unit.
    ''' </summary>
    Public Function IsCameraUnit(ByVal UnitNo As Integer) As Boolean
        Return (FZ_FormBase.FZ_FormBase.GetUnitInfo(UnitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.cameraKind) <> 0)
    End Function

    ''' <summary>
    ''' A group is a unit whose GetGroupUnitCount spans more than one unit.
    ''' </summary>
    Public Function IsGroupUnit(ByVal unitNo As Integer) As Boolean
        Dim countInUnit As Integer = Me.GetGroupUnitCount(unitNo)
        If countInUnit > 1 Then
            Return True
        End If
        Return False
    End Function

    Public Function IsTerminationUnit(ByVal unitNo As Integer) As Boolean
        Return False
    End Function

    ''' <summary>
    ''' Case-insensitive match on the FolderEnd item ident.
    ''' </summary>
    Public Function IsFolderEnd(ByVal unitNo As Integer) As Boolean
        Dim ident As String = Me.GetUnitItemIdent(unitNo)
        Return (String.Compare(ident, "FolderEnd", True) = 0)
    End Function

    ''' <summary>
    ''' Returns True without any setup when isOpenCameraSettings reports False. Otherwise it runs
    ''' the unit's setup executable in mode 0 and maps 0 to True, and any other code or exception to
    ''' False.
    ''' </summary>
    Public Function SetupUnit(ByVal unitNo As Integer) As Boolean
        If FZ_PanDASupport.FZ_SharedClass.isOpenCameraSettings(unitNo) = False Then
            Return True
        End If

        Dim ret As Integer = 0
        Try
            ret = SetupUnit(unitNo, 0)
        Catch ex As Exception
            ret = -1
        End Try
        If ret = 0 Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Unlike SetupUnit, this reports False when isOpenCameraSettings is False. Otherwise it calls
    ''' SetupUnit2 on a new form instance and reports True.
    ''' </summary>
    Public Function SetupUnit2(ByVal unitNo As Integer) As Boolean
        If FZ_PanDASupport.FZ_SharedClass.isOpenCameraSettings(unitNo) = False Then
            Return False
        End If
        Dim form As FZ_PanDAForm.FZ_PanDAForm = New FZ_PanDAForm.FZ_PanDAForm()
        form.SetupUnit2(unitNo, 0)
        Return True
    End Function

    ''' <summary>
    ''' Falls back to the unit's item ident when the host has no uiIdent data for it.
    ''' </summary>
    Private Function GetUiIdent(ByVal unitNo As Integer) As String
        Dim uiIdent As String = ""
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "uiIdent", uiIdent)
        If ret <> 0 Then
            uiIdent = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        End If
        Return uiIdent
    End Function

    ''' <summary>
    ''' A UI ident of Macro, in any case, is never exe style; otherwise the answer is whether
    ''' &lt;core path&gt;&lt;ui ident&gt;_UI.exe exists.
    ''' </summary>
    Public Function IsExeStyleUI(ByVal unitNo As Integer) As Boolean
        Dim uiIdent As String = GetUiIdent(unitNo)
        If String.Compare(uiIdent, "Macro", True) = 0 Then
            Return False
        End If
        Dim path As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath() & uiIdent & "_UI.exe"
        Return File.Exists(path)
    End Function

#Region "unit group"
    ''' <summary>
    ''' Counts the unit plus its cooperating units up to cooperatedNo; a negative cooperatedNo means
    ''' the unit stands alone. Unit 3 with cooperatedNo 5 gives 5 - 3 + 1 = 3.
    ''' </summary>
    Public Function GetGroupUnitCount(ByVal unitNo As Integer) As Integer
        Dim count As Integer = 1
        Dim lastNo As Integer = FZ_FormBase.FZ_FormBase.GetUnitInfo(unitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.cooperatedNo)
        If lastNo >= 0 Then
            count = lastNo - unitNo + 1
        Else
            count = 1
        End If
        Return count
    End Function

#End Region

#End Region


    ''' <summary>
    ''' True when every strict name in the assignment text exists in the manager matching its scope.
    ''' Empty text, or text naming no variables, is accepted, and names whose scope matches neither
    ''' manager are not checked.
    ''' </summary>
    Public Function IsCorrectAssignSetting(ByVal assignSetting As String) As Boolean
        If assignSetting = "" Then
            Return True
        End If
        Dim varList() As String = VariableManager.Unit.GetVarStrictNamesFromAssignText(assignSetting)
        If varList.Length <= 0 Then
            Return True
        End If
        Dim scopeIdent As String
        For Each varName As String In varList
            scopeIdent = VariableManager.Variable.GetScopeIndet(varName)
            If scopeIdent = m_scneVariables.ScopeIdent Then
                If m_scneVariables.IsExistStrictName(varName) = False Then
                    Return False
                End If
            ElseIf scopeIdent = m_systemVariables.ScopeIdent Then
                If m_systemVariables.IsExistStrictName(varName) = False Then
                    Return False
                End If
            End If
        Next
        Return True
    End Function

    Public Shared Sub CheckMemoryRemain()
        FZ_PanDASupport.FZ_SharedClass.CheckMemoryRemain()
    End Sub

    ''' <summary>
    ''' Opens the native setup session for the unit; EndEditUnit closes it with the chosen ExitMode.
    ''' </summary>
    Public Sub BeginEditUnit(ByVal unitNo As Integer)
        BeginSetupUnit2(unitNo)
    End Sub

    Public Sub EndEditUnit(ByVal unitNo As Integer, ByVal exitMode As ExitMode)
        EndSetupUnit2(unitNo, exitMode)
    End Sub

    ''' <summary>
    ''' Builds the result lines for one unit: a header "[unitNo.title]", a blank line, the unit's
    ''' overall judge with its message, then one line per record of the unit's MeasureDispT data. If
    ''' that data cannot be read, only these first three lines are returned.
    ''' </summary>
    Public Function GetResultText(ByVal unitNo As Integer) As MeasureDispTLine()
        Dim unitName As String

        Dim resultTexts As System.Collections.Generic.List(Of MeasureDispTLine) = New System.Collections.Generic.List(Of MeasureDispTLine)

        resultTexts.Add(New MeasureDispTLine(String.Format("[{0}.{1}]", unitNo, GetUnitTitle(unitNo)), 1, True))
        resultTexts.Add(New MeasureDispTLine("", 1, True))

        Dim dispt As MeasureDispTLine = New MeasureDispTLine()
        dispt.judge = FZ_FormBase.FZ_FormBase.GetUnitJudge(unitNo)
        ' The message ident is JudgeText followed by the judge value's string form.
        dispt.message = MessageMgr.GetText("JudgeText" + dispt.judge.ToString())
        dispt.newLine = True
        resultTexts.Add(dispt)

        Dim mdtString As String = ""
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "MeasureDispT", mdtString)
        If ret <> 0 Then
            Return resultTexts.ToArray()
        End If

        unitName = GetUnitItemIdent(unitNo)

        ' Records are separated by CR and their fields by LF: judge (OK, NG or NC), T for a line
        ' break, a printf-style format, then its arguments. The record OK, T, Width=%d, 12 gives
        ' judge OK, a new line and Width=12.
        Dim mdts As String() = Split(mdtString, vbCr)
        For Each line As String In mdts
            dispt = New MeasureDispTLine()
            Dim elments As String() = Split(line, vbLf)

            ' Records with fewer than three fields are skipped, which also drops the empty piece
            ' after a trailing CR.
            If elments.Length >= 3 Then
                ' An unrecognised judge field leaves the judge as a new MeasureDispTLine holds it.
                If String.Compare(elments(0), "OK") = 0 Then
                    dispt.judge = FZ_FormBase.FZ_FormBase.Judge.judgeOK
                ElseIf String.Compare(elments(0), "NG") = 0 Then
                    dispt.judge = FZ_FormBase.FZ_FormBase.Judge.judgeNG
                ElseIf String.Compare(elments(0), "NC") = 0 Then
                    dispt.judge = FZ_FormBase.FZ_FormBase.Judge.judgeNC
                End If
                If String.Compare(elments(1), "T") = 0 Then
                    dispt.newLine = True
                Else
                    dispt.newLine = False
                End If
                Dim resultText As String = ""
                Dim messageArgs() As String = Nothing
                ' An empty format field means field 3 is a message ident looked up under the
                ' unit's item ident, and the arguments start at field 4. With 6 fields messageArgs
                ' gets fields 4 and 5; with a literal format and 5 fields it gets fields 3 and 4.
                If elments(2) = "" Then
                    resultText = ConvertFormat(MessageMgr.GetText(unitName, elments(3)))
                    ReDim messageArgs(elments.Length - 5)
                    Array.Copy(elments, 4, messageArgs, 0, messageArgs.Length)
                Else
                    resultText = ConvertFormat(elments(2))
                    ReDim messageArgs(elments.Length - 4)
                    Array.Copy(elments, 3, messageArgs, 0, messageArgs.Length)
                End If
                ' Each {n} produced by ConvertFormat picks messageArgs(n), in the order the
                ' placeholders appeared.
                dispt.message = String.Format(resultText, messageArgs)
                resultTexts.Add(dispt)
            End If
        Next

        Return resultTexts.ToArray()
    End Function

    ''' <summary>
    ''' Turns printf-style placeholders into composite-format indexes in order of appearance: each %
    ''' up to the next conversion letter becomes {n}, and %% becomes one %. "Value %5.2f mm %%"
    ''' gives "Value {0} mm %". If no conversion letter follows a %, the rest of the string is
    ''' copied unchanged.
    ''' </summary>
    Private Function ConvertFormat(ByVal beforeFormat As String) As String
        Dim afterFormat As String = ""
        Dim iPos As Integer
        Dim indexStart As Integer = 0
        Dim index As Integer = 0
        While True
            iPos = beforeFormat.IndexOf("%"c, indexStart)
            If iPos = -1 Then
                afterFormat += beforeFormat.Substring(indexStart)
                Exit While
            End If

            afterFormat += beforeFormat.Substring(indexStart, iPos - indexStart)
            ' A doubled % is output once and both characters are skipped.
            If "%".Equals(beforeFormat.Substring(iPos + 1, 1)) Then
                afterFormat += "%"
                indexStart = iPos + 2
            Else
                ' Flags, width and precision between % and the conversion letter are dropped with
                ' it; in %-8.3f the scan stops at f.
                iPos = beforeFormat.IndexOfAny(New [Char]() {"o"c, "d"c, "i"c, "x"c, "X"c,
                                                             "u"c, "c"c, "s"c, "f"c, "e"c,
                                                             "E"c, "g"c, "G"c, "p"c, "n"c},
                                                       iPos + 1)
                If iPos = -1 Then
                    afterFormat += beforeFormat.Substring(indexStart)
                    Exit While
                End If
                afterFormat += String.Format("{{{0}}}", index)
                index += 1
                indexStart = iPos + 1
            End If
        End While
        Return afterFormat
    End Function

    ''' <summary>
    ''' Sends the direct macro command MeasureProc with the unit number, such as "MeasureProc 3";
    ''' numbers at or beyond the current unit count are ignored.
    ''' </summary>
    Public Sub UnitMeasure(ByVal unitNo As Integer)
        If unitNo >= Me.GetUnitCount() Then
            Exit Sub
        End If
        Dim command As String = String.Format("MeasureProc {0}", unitNo)
        FZ_FormBase.FZ_FormBase.SetSystemData("Macro_SY", "direct", command)
    End Sub

    ''' <summary>
    ''' Returns the sub-number definitions for the selected unit's item ident, reading them once
    ''' from &lt;ident&gt;_UnitData.xml under the core path. Each SETUPDISPSUBNO child gives its
    ''' SubNo attribute and the message for its MessageIdent. A read or parse error is swallowed and
    ''' whatever was collected, possibly nothing, is cached, so that ident is not read again.
    ''' </summary>
    Public Function GetSelectedUnitDispSubNoList() As DispSubNoDefine()
        Dim unitName As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(m_selectedUnitNo)
        If m_dispSubNoDic.ContainsKey(unitName) Then
            Return m_dispSubNoDic(unitName)
        End If
        Dim snDefines As List(Of DispSubNoDefine) = New List(Of DispSubNoDefine)
        Try
            Dim unitDataPath As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), unitName & "_UnitData.xml")
            Dim ser As AppFrameLib.Serializer = New AppFrameLib.Serializer(unitDataPath, "Reference", False)
            Dim subNodes() As Xml.XmlElement = ser.GetChildElements("SETUPDISPSUBNO")
            For Each node As Xml.XmlElement In subNodes
                snDefines.Add(New DispSubNoDefine(CInt(node.GetAttribute("SubNo")), _
                                                  MessageMgr.GetText(unitName, node.GetAttribute("MessageIdent"))))
            Next
        Catch ex As Exception
        End Try
        m_dispSubNoDic.Add(unitName, snDefines.ToArray())
        Return m_dispSubNoDic(unitName)

    End Function

    ''' <summary>
    ''' Moves the unit block starting at srcUnitNo. When moving downwards, destUnitNo is lowered by
    ''' the block size (the unit plus its cooperating units): block 2 to 4 moved to 10 gives 10 - 3
    ''' = 7. The adjusted value goes back through ByRef, and if it equals srcUnitNo no host call is
    ''' made and 0 is returned.
    ''' </summary>
    Private Function _MoveUnit(ByVal srcUnitNo As Integer, ByRef destUnitNo As Integer) As Integer
        Dim ret As Integer = 0
        If srcUnitNo < destUnitNo Then
            Dim lastNo As Integer = FZ_FormBase.FZ_FormBase.GetUnitInfo(srcUnitNo, FZ_FormBase.FZ_FormBase.UnitInfoKind.cooperatedNo)
            Dim pos As Integer = 1
            If lastNo >= 0 Then
                pos = lastNo - srcUnitNo + 1
            End If
            destUnitNo = destUnitNo - pos
        End If
        If srcUnitNo <> destUnitNo Then
            ret = FZ_PanDAForm.FZ_PanDAForm.MoveUnit(srcUnitNo, destUnitNo)
        End If
        Return ret

    End Function

    ''' <summary>
    ''' Runs &lt;core path&gt;&lt;item ident&gt;_UI.exe with the unit number as argument, adding "
    ''' Nonstop" in mode 1, as in "4 Nonstop". An empty ident gives -1 and a missing executable
    ''' gives 0 with nothing run. A failing Execute returns its own code; otherwise the shared setup
    ''' status is the result.
    ''' </summary>
    Private Function SetupUnit(ByVal unitNo As Integer, ByVal operateMode As Integer) As Integer
        Dim unitName As String = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Dim command As String
        Dim ret As Integer
        If unitName.Length() = 0 Then
            Return -1
        End If

        Dim filePath As String = FZ_FormBase.FZ_FormBase.GetCoreRAPath + unitName + "_UI.exe"
        If File.Exists(filePath) = False Then
            Return 0
        End If
        command = unitNo.ToString()
        If operateMode = 1 Then
            command = command & " Nonstop"
        End If
        ret = FZ_FormBase.FZ_FormBase.Execute(filePath, command)
        If ret <> 0 Then
            Return ret
        End If
        Return GetSetupUnitStatus()
    End Function

    ''' <summary>
    ''' Registration is left entirely to the given measure object.
    ''' </summary>
    Public Function ImageRegist(ByVal fileName As String, ByVal measureInfo As IMeasure) As Boolean
        Return measureInfo.ImageRegist(fileName)
    End Function

#Region "scene export/import"
    ''' <summary>
    ''' Saves a scene as a single file at path; 0 from the host means success.
    ''' </summary>
    Public Function SaveScene(ByVal sceneNo As Integer, ByVal path As String) As Boolean
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.SaveScene(sceneNo, path)
        Return 0 = ret
    End Function

    ''' <summary>
    ''' Writes an export folder: removes any old SceneImage subfolder, copies the scene's registered
    ''' image folder into it, then saves the scene as Scene.scn. A failed copy returns False before
    ''' the scene file is written.
    ''' </summary>
    Public Function SaveSceneAndImage(ByVal sceneNo As Integer, ByVal path As String) As Boolean
        Dim scenePath As String = System.IO.Path.Combine(path, NAME_SCENE)
        Dim regFolderPath As String = System.IO.Path.Combine(path, NAME_REGFOLDER)

        FZ_FormBase.FZ_FormBase.RemoveFile(regFolderPath)

        Dim imageFolderPath As String = RegisteredImage.GetRegisteredImageDir(sceneNo)
        Dim ret As Boolean = FileControl.CopyDirectory(imageFolderPath, regFolderPath, True)
        If ret = False Then
            Return False
        End If

        Dim seneRet As Integer = FZ_PanDAForm.FZ_PanDAForm.SaveScene(sceneNo, scenePath)
        If seneRet <> 0 Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' True if either the scene file or the image subfolder is present, whereas LoadSceneAndImage
    ''' needs both.
    ''' </summary>
    Public Function IsExistSceneAndImageFile(ByVal path As String) As Boolean
        Dim scenePath As String = System.IO.Path.Combine(path, NAME_SCENE)
        Dim regFolderPath As String = System.IO.Path.Combine(path, NAME_REGFOLDER)
        If FileControl.IsExistFile(scenePath) Then
            Return True
        End If
        If FileControl.IsExistDirectory(regFolderPath) Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' After a successful load into the current scene, Initialize refreshes the cached state; loads
    ''' into other scenes leave it alone.
    ''' </summary>
    Public Function LoadScene(ByVal sceneNo As Integer, ByVal path As String) As Boolean
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.LoadScene(sceneNo, path)
        If ret = 0 Then
            If sceneNo = m_sceneNo Then
                Me.Initialize()
            End If
        End If
        Return 0 = ret
    End Function

    ''' <summary>
    ''' Called with the target scene number when its registered image folder already exists; the
    ''' answer decides whether that folder is replaced.
    ''' </summary>
    Public Delegate Function LoadImageDelegate(ByVal sceneNo As Integer) As Action

    ''' <summary>
    ''' Loads path\Scene.scn into sceneNo, then copies path\SceneImage over the scene's registered
    ''' images; both must exist or nothing happens. The callback is asked only when the target image
    ''' folder exists. Cancel keeps that folder and the result is the load's True; Do removes it and
    ''' the result becomes the copy's success.
    ''' </summary>
    Public Function LoadSceneAndImage(ByVal sceneNo As Integer, ByVal path As String, ByVal overwriteAction As LoadImageDelegate) As Boolean
        Dim scenePath As String = System.IO.Path.Combine(path, NAME_SCENE)
        Dim regFolderPath As String = System.IO.Path.Combine(path, NAME_REGFOLDER)
        If FileControl.IsExistFile(scenePath) = False OrElse FileControl.IsExistDirectory(regFolderPath) = False Then
            Return False
        End If

        Dim sceneRet As Boolean = LoadScene(sceneNo, scenePath)
        If sceneRet = False Then
            Return False
        End If
        Dim action As Action = Action.Do
        Dim imageFolder As String = RegisteredImage.GetRegisteredImageDir(sceneNo)
        If FileControl.IsExistDirectory(imageFolder) Then
            action = overwriteAction.Invoke(sceneNo)
        End If
        ' The image folder is looked up again after the scene load, before it is removed and
        ' replaced.
        imageFolder = RegisteredImage.GetRegisteredImageDir(sceneNo)
        If action = Action.Do Then
            FZ_FormBase.FZ_FormBase.RemoveFile(imageFolder)
            sceneRet = FileControl.CopyDirectory(regFolderPath, imageFolder, True)
        End If
        Return sceneRet

    End Function
#End Region

    ''' <summary>
    ''' Negative numbers are rejected before any host call. The scene is cleared and its
    ''' sceneTemplate data set, with a null template stored as an empty string, and Initialize runs
    ''' only when the current scene was reset.
    ''' </summary>
    Public Function AddNewScene(ByVal sceneNo As Integer, ByVal template As String) As Boolean
        If sceneNo < 0 Then
            Return False
        End If
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.ClearScene(sceneNo)
        If ret <> 0 Then
            Return False
        End If
        If String.IsNullOrEmpty(template) Then
            ret = FZ_FormBase.FZ_FormBase.SetSceneData(sceneNo, "sceneTemplate", "")
        Else
            ret = FZ_FormBase.FZ_FormBase.SetSceneData(sceneNo, "sceneTemplate", template)
        End If

        If ret = 0 Then
            If sceneNo = m_sceneNo Then
                Me.Initialize()
            End If
        End If
        Return (0 = ret)
    End Function

    ''' <summary>
    ''' When the current scene is cleared, switches to the first existing scene, or 0 if none, which
    ''' also reinitialises the model.
    ''' </summary>
    Public Function ClearScene(ByVal sceneNo As Integer) As Boolean
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.ClearScene(sceneNo)
        If ret = 0 Then
            If sceneNo = m_sceneNo Then
                ChangeScene(GetFirstSceneNo())
            End If
        End If
        Return 0 = ret
    End Function

    ''' <summary>
    ''' Only a copy onto the current scene triggers Initialize.
    ''' </summary>
    Public Function CopyScene(ByVal sourceSceneNo As Integer, ByVal destSceneNo As Integer) As Boolean
        Dim ret As Integer = FZ_PanDAForm.FZ_PanDAForm.CopyScene(sourceSceneNo, destSceneNo)
        If ret = 0 Then
            If destSceneNo = m_sceneNo Then
                Me.Initialize()
            End If
        End If
        Return 0 = ret
    End Function

    ''' <summary>
    ''' Scene number of the first title from GetExistSceneTitles, or 0 when there are none.
    ''' </summary>
    Public Function GetFirstSceneNo() As Integer
        Dim titles() As String = Me.GetExistSceneTitles()
        If titles Is Nothing OrElse titles.Length = 0 Then
            Return 0
        End If
        If String.IsNullOrEmpty(titles(0)) Then
            Return 0
        End If
        Return FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(titles(0))
    End Function

    ''' <summary>
    ''' Sets the shared parent number that every path and transfer decision below reads; it affects
    ''' all instances.
    ''' </summary>
    Public Shared Sub SetParentCoreRANo(ByVal parentCoreRANo As Integer)
        s_parentCoreRANo = parentCoreRANo
    End Sub

    ''' <summary>
    ''' True once a parent number of 0 or more has been set.
    ''' </summary>
    Public Function IsCoreRA2() As Boolean
        Return (s_parentCoreRANo >= 0)
    End Function

    ''' <summary>
    ''' Runs the helper executable from the core path with no arguments; 0 from Execute means
    ''' success.
    ''' </summary>
    Public Function ExecuteSceneGroupTemplateManager() As Boolean
        Dim filePath As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(),
                                      "SceneGroupTemplateManager.exe")
        Dim result As Integer = FZ_FormBase.FZ_FormBase.Execute(filePath, "")
        Return (0 = result)
    End Function

    ''' <summary>
    ''' Same pattern, launched through Execute2.
    ''' </summary>
    Public Function ExecuteSceneTemplateManager() As Boolean
        Dim filePath As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(),
                                      "SceneTemplateManager.exe")
        Dim result As Integer = FZ_FormBase.FZ_FormBase.Execute2(filePath, "")

        Return (0 = result)
    End Function

    ''' <summary>
    ''' Asks Program.IsExistMutex about the scene template manager's named mutex.
    ''' </summary>
    Public Function TemplateManagerExist() As Boolean
        Return Program.IsExistMutex("OMRON$$FH$$SceneTemplateManager$$")
    End Function

#Region "reload scene group"
    ''' <summary>
    ''' Without a parent, asks the host to save and reload the scene group and refreshes both
    ''' managers. With a parent numbered 1024 or more, it first mirrors the parent's scene templates
    ''' and system variable files into the local temp folders. Any parent case then saves scene 0 to
    ''' a temp file and loads it back, which reinitialises the model when scene 0 is current, and
    ''' the temp file is deleted on both paths.
    ''' </summary>
    Public Function ReloadSceneGroup() As Boolean
        If IsCoreRA2() = False Then
            Dim ret As Integer = FZ_FormBase.FZ_FormBase.SetSceneGroupData(-1, "saveReload", "1")
            If ret <> 0 Then
                Return False
            End If
            m_scneVariables.Refresh()
            m_systemVariables.Refresh()
        Else
            If s_parentCoreRANo >= 1024 Then
                ' These local copies are what LoadTemplateScene and LoadBaseSystemVariables later
                ' read by file name.
                SyncFolder(s_parentCoreRANo, System.IO.Path.Combine(GetFzPath(s_parentCoreRANo, FZ_FormBase.FZ_FormBase.FzPathKind.Global), "SceneTemplate"), GetLocalTemplateDirectory(), "*.scn")
                SyncFolder(s_parentCoreRANo, System.IO.Path.Combine(GetFzPath(s_parentCoreRANo, FZ_FormBase.FZ_FormBase.FzPathKind.Global), "SystemVariable"), GetLocalBaseSystemVariableDirectory(), "*.sym")
            End If
            Dim ret As Boolean
            Dim tempPath As String = System.IO.Path.GetTempFileName()
            ret = Me.SaveScene(0, tempPath)
            If ret = False Then
                Try
                    System.IO.File.Delete(tempPath)
                Catch ex As Exception
                End Try
                Return False
            End If
            ret = Me.LoadScene(0, tempPath)
            Try
                System.IO.File.Delete(tempPath)
            Catch ex As Exception
            End Try
            If ret = False Then
                Return False
            End If
        End If
        Return True
    End Function
#End Region

#Region "Base System Variable"
    ''' <summary>
    ''' Loads a template into scene 0: directly from filePath below 1024, otherwise from the file of
    ''' the same name in the local template folder that ReloadSceneGroup's sync fills.
    ''' </summary>
    Public Sub LoadTemplateScene(ByVal filePath As String)
        If s_parentCoreRANo < 1024 Then
            LoadScene(0, filePath)
        Else
            LoadScene(0, GetLocalTemplatePath(filePath))
        End If
    End Sub

    ''' <summary>
    ''' Below 1024 saves scene 0 to filePath. Otherwise it saves into the local template folder
    ''' under the same file name and pushes that file to filePath on the parent, failing if either
    ''' step fails.
    ''' </summary>
    Public Function SaveTemplateScene(ByVal filePath As String) As Boolean
        Dim ret As Boolean = True
        If s_parentCoreRANo < 1024 Then
            ret = Me.SaveScene(0, filePath)
        Else
            Dim tempPath As String = GetLocalTemplatePath(filePath)
            ret = Me.SaveScene(0, tempPath)
            If ret Then
                Dim result As Integer = PutFile(s_parentCoreRANo, tempPath, filePath)
                ret = (0 = result)
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' Keeps only the file name; a controller path ending in x.scn maps to x.scn in the local
    ''' template folder.
    ''' </summary>
    Private Function GetLocalTemplatePath(ByVal controllerFilePath As String) As String
        Dim fileName As String = System.IO.Path.GetFileName(controllerFilePath)
        Return System.IO.Path.Combine(GetLocalTemplateDirectory(), fileName)
    End Function

    Public Shared Function GetTemplateDirectory() As String
        Return System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Global), "SceneTemplate")

    End Function

    ''' <summary>
    ''' Lists .scn files in the global SceneTemplate folder, then in the SceneTemplate subfolder of
    ''' each folder inside the package folder. The first three backslash fields of each entry feed
    ''' FileInfo, whose first argument is left empty here. Package templates get a prefixed name:
    ''' folder P and file x.scn give P\SceneTemplate\x.scn.
    ''' </summary>
    Public Shared Function GetTemplateFiles() As FileInfo()
        Dim result As New List(Of FileInfo)
        Dim filter As String = System.IO.Path.Combine(GetTemplateDirectory(), "*.scn")
        Dim files(-1) As String
        FZ_FormBase.FZ_FormBase.GetFileList(filter, 1, files)
        Dim tokens() As String
        For Each f As String In files
            tokens = Split(f, "\")
            result.Add(New FileInfo("", tokens(0), tokens(1), tokens(2)))
        Next

        Dim folderDir As String = _
                System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Global), "MED-Package.{20D04FE0-3AEA-1069-A2D8-08002B30309D}")
        Dim folderNames(-1) As String
        FZ_FormBase.FZ_FormBase.GetFileList(System.IO.Path.Combine(folderDir, "*"), 2, folderNames)
        Dim folderName As String
        Dim templateDir As String
        Dim scnFiles(-1) As String
        For Each dir As String In folderNames
            ' Listing mode 2 yields the package's folder entries; only the first field, the folder
            ' name, is used.
            folderName = Split(dir, "\")(0)
            templateDir = System.IO.Path.Combine(System.IO.Path.Combine(folderDir, folderName), "SceneTemplate")
            ReDim scnFiles(-1)
            filter = System.IO.Path.Combine(templateDir, "*.scn")
            FZ_FormBase.FZ_FormBase.GetFileList(filter, 1, scnFiles)
            For Each f As String In scnFiles
                tokens = Split(f, "\")
                result.Add(New FileInfo("", _
                                        folderName & "\SceneTemplate\" & tokens(0), _
                                        tokens(1), _
                                        tokens(2)))
            Next
        Next
        Return result.ToArray()
    End Function

    ''' <summary>
    ''' Lists .sym files in the same two places as GetTemplateFiles. With a remote parent, names
    ''' come from the parent, but full paths point to the local base folder filled by SyncFolder and
    ''' to the local package folder; package folder P and file s.sym give P\SystemVariable\s.sym
    ''' under it. Otherwise everything is local, and GetBaseSystemVariableDirectory then resolves to
    ''' the global SystemVariable folder.
    ''' </summary>
    Public Shared Function GetBaseSystemVariableFiles() As FileInfo()
        Dim result As New List(Of FileInfo)

        If IsRemoteCoreRA2 Then
            Dim remoteFolder As String = System.IO.Path.Combine(GetFzPathRemote(FZ_FormBase.FZ_FormBase.FzPathKind.Global), "SystemVariable")
            Dim remoteFilter As String = System.IO.Path.Combine(remoteFolder, "*.sym")
            Dim files(-1) As String
            GetFileListRemote(remoteFilter, 1, files)
            Dim localFolder As String = GetLocalBaseSystemVariableDirectory()
            Dim tokens() As String
            For Each f As String In files
                tokens = Split(f, "\")
                result.Add(New FileInfo(System.IO.Path.Combine(localFolder, tokens(0)), _
                                        tokens(0), _
                                        tokens(1), _
                                        tokens(2)))
            Next

            localFolder = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Global), "MED-Package.{20D04FE0-3AEA-1069-A2D8-08002B30309D}")
            remoteFolder = System.IO.Path.Combine(GetFzPathRemote(FZ_FormBase.FZ_FormBase.FzPathKind.Global), "MED-Package.{20D04FE0-3AEA-1069-A2D8-08002B30309D}")
            Dim folderNames(-1) As String
            GetFileListRemote(System.IO.Path.Combine(remoteFolder, "*"), 2, folderNames)
            Dim subfolder As String
            Dim remoteDir As String
            Dim symFiles(-1) As String
            For Each dir As String In folderNames
                subfolder = Split(dir, "\")(0)
                remoteDir = System.IO.Path.Combine(System.IO.Path.Combine(remoteFolder, subfolder), "SystemVariable")
                ReDim symFiles(-1)
                remoteFilter = System.IO.Path.Combine(remoteDir, "*.sym")
                GetFileListRemote(remoteFilter, 1, symFiles)
                Dim symfolder As String

                For Each f As String In symFiles
                    tokens = Split(f, "\")
                    symfolder = subfolder & "\SystemVariable\" & tokens(0)
                    result.Add(New FileInfo(System.IO.Path.Combine(localFolder, symfolder), _
                                            symfolder, _
                                            tokens(1), _
                                            tokens(2)))
                Next
            Next
        Else
            Dim folder As String = GetBaseSystemVariableDirectory()
            Dim filter As String = System.IO.Path.Combine(folder, "*.sym")
            Dim files(-1) As String
            FZ_FormBase.FZ_FormBase.GetFileList(filter, 1, files)
            Dim tokens() As String
            For Each f As String In files
                tokens = Split(f, "\")
                result.Add(New FileInfo(System.IO.Path.Combine(folder, tokens(0)), _
                                        tokens(0), _
                                        tokens(1), _
                                        tokens(2)))
            Next

            Dim folderDir As String = _
                    System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Global), "MED-Package.{20D04FE0-3AEA-1069-A2D8-08002B30309D}")
            Dim folderNames(-1) As String
            FZ_FormBase.FZ_FormBase.GetFileList(System.IO.Path.Combine(folderDir, "*"), 2, folderNames)
            Dim folderName As String
            Dim sysvarDir As String
            Dim symFiles(-1) As String
            For Each dir As String In folderNames
                folderName = Split(dir, "\")(0)
                sysvarDir = System.IO.Path.Combine(System.IO.Path.Combine(folderDir, folderName), "SystemVariable")
                ReDim symFiles(-1)
                filter = System.IO.Path.Combine(sysvarDir, "*.sym")
                FZ_FormBase.FZ_FormBase.GetFileList(filter, 1, symFiles)
                Dim symfolder As String

                For Each f As String In symFiles
                    tokens = Split(f, "\")
                    symfolder = folderName & "\SystemVariable\" & tokens(0)
                    result.Add(New FileInfo(System.IO.Path.Combine(folderDir, symfolder), _
                                            symfolder, _
                                            tokens(1), _
                                            tokens(2)))
                Next
            Next
        End If
        Return result.ToArray()
    End Function

    ''' <summary>
    ''' Fixed folder under the user's temp path that holds template files synced from, or saved for,
    ''' the parent.
    ''' </summary>
    Public Shared Function GetLocalTemplateDirectory() As String
        Return System.IO.Path.Combine(System.IO.Path.GetTempPath(), "OMRON$$FH$$SceneTemplate$$")
    End Function

    ''' <summary>
    ''' Maps a controller path to the same file name in the local base system variable folder.
    ''' </summary>
    Private Function GetLocalBaseSystemVariablePath(ByVal controllerFilePath As String) As String
        Dim fileName As String = System.IO.Path.GetFileName(controllerFilePath)
        Return System.IO.Path.Combine(GetLocalBaseSystemVariableDirectory(), fileName)
    End Function

    Public Shared Function GetLocalBaseSystemVariableDirectory() As String
        Return System.IO.Path.Combine(System.IO.Path.GetTempPath(), "OMRON$$FH$$BaseSystemVariable$$")
    End Function

    Public Shared Function GetLocalCurrentSystemVariableDirectory() As String
        Return System.IO.Path.Combine(System.IO.Path.GetTempPath(), "OMRON$$FH$$SettingData")
    End Function

    ''' <summary>
    ''' The global SystemVariable folder below 1024, the local temp mirror at 1024 or above.
    ''' </summary>
    Public Shared Function GetBaseSystemVariableDirectory() As String
        If s_parentCoreRANo < 1024 Then
            Return System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Global), "SystemVariable")
        End If
        Return GetLocalBaseSystemVariableDirectory()
    End Function

    ''' <summary>
    ''' Sets the base file in the system variable macro data and, only on success, refreshes the
    ''' system variable manager.
    ''' </summary>
    Public Function SetBaseSystemVariable(ByVal path As String) As Boolean
        Dim result As Boolean = (FZ_FormBase.FZ_FormBase.SetSystemData("Macro_SY", "base", path) = 0)
        If result Then
            Me.RefreshSystemVariables()
        End If
        Return result
    End Function

    ''' <summary>
    ''' An empty string when the host read fails.
    ''' </summary>
    Public Function GetBaseSystemVariable() As String
        Dim path As String = ""
        Dim result As Boolean = (FZ_FormBase.FZ_FormBase.GetSystemData("Macro_SY", "base", path) = 0)
        If result = False Then
            Return ""
        End If
        Return path
    End Function

    Public Function ExecuteBaseSysVarManager() As Boolean
        Dim filePath As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(),
                                              "BaseSystemVariableManager.exe")
        Dim result As Integer = FZ_FormBase.FZ_FormBase.Execute2(filePath, "")
        Return (0 = result)
    End Function

    Public Function BaseSysVarManagerExist() As Boolean
        Return Program.IsExistMutex("OMRON$$FH$$BaseSystemVariableManager$$")
    End Function
#End Region

#Region "system variable"
    ''' <summary>
    ''' Syncs base files from a parent numbered 1024 or more, then reloads system variables by
    ''' saving them to a temp .sym file in the host's System path and loading it back. The temp name
    ''' carries the core number, so core 3 gives $$TempSystemVar$3.sym, and the file is removed
    ''' whether or not the load succeeded.
    ''' </summary>
    Public Function ReloadSystemVariable() As Boolean
        If IsCoreRA2() AndAlso s_parentCoreRANo >= 1024 Then
            SyncFolder(s_parentCoreRANo, System.IO.Path.Combine(GetFzPath(s_parentCoreRANo, FZ_FormBase.FZ_FormBase.FzPathKind.Global), "SystemVariable"), GetLocalBaseSystemVariableDirectory(), "*.sym")
        End If
        Dim path As String = System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.System), "$$TempSystemVar$" & FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo.ToString & ".sym")
        Dim ret As Boolean = SaveSystemVariables(path)
        If ret = False Then
            Return False
        End If
        ret = LoadSystemVariables(path)
        FZ_FormBase.FZ_FormBase.RemoveFile(path)
        If ret = False Then
            Return False
        End If
        Return True
    End Function

    ''' <summary>
    ''' Writes the current system variables to path through the saveData entry of the macro system
    ''' data.
    ''' </summary>
    Public Function SaveSystemVariables(ByVal path As String) As Boolean
        Return (FZ_FormBase.FZ_FormBase.SetSystemData("Macro_SY", "saveData", path) = 0)
    End Function

    ''' <summary>
    ''' Loads through loadData and refreshes the manager even when the load failed.
    ''' </summary>
    Public Function LoadSystemVariables(ByVal path As String) As Boolean
        Dim ret As Boolean = (FZ_FormBase.FZ_FormBase.SetSystemData("Macro_SY", "loadData", path) = 0)
        m_systemVariables.Refresh()
        Return ret
    End Function

    ''' <summary>
    ''' Without a remote parent, saves straight to filePath. With one, saves to the local file of
    ''' the same name and pushes it to the parent.
    ''' </summary>
    Public Function SaveBaseSystemVariables(ByVal filePath As String) As Boolean
        Dim ret As Boolean = True
        If IsRemoteCoreRA2 = False Then
            ret = Me.SaveSystemVariables(filePath)
        Else
            Dim tempPath As String = GetLocalBaseSystemVariablePath(filePath)
            ret = Me.SaveSystemVariables(tempPath)
            If ret Then
                Dim result As Integer = PutFile(s_parentCoreRANo, tempPath, filePath)
                ret = (0 = result)
            End If
        End If
        Return ret
    End Function

    ''' <summary>
    ''' With a remote parent, reads the local copy by file name, so that file must have been synced
    ''' or saved locally first.
    ''' </summary>
    Public Function LoadBaseSystemVariables(ByVal path As String) As Boolean
        If IsRemoteCoreRA2 = False Then
            Return LoadSystemVariables(path)
        Else
            Return LoadSystemVariables(GetLocalBaseSystemVariablePath(path))
        End If
    End Function

    ''' <summary>
    ''' Parent number of 1024 or more; this gate, not IsCoreRA2, decides where base system variable
    ''' and template files live.
    ''' </summary>
    Public Shared ReadOnly Property IsRemoteCoreRA2() As Boolean
        Get
            Return (s_parentCoreRANo >= 1024)
        End Get
    End Property

    ''' <summary>
    ''' True for core numbers from 512 up to, but not including, 1024: 600 gives True, 1024 gives
    ''' False.
    ''' </summary>
    Public ReadOnly Property IsTemplate() As Boolean
        Get
            Dim coreRANo As Integer = FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo()
            Return (coreRANo >= 512 And coreRANo < 1024)
        End Get
    End Property


    ''' <summary>
    ''' Copies SystemData.sym from each SettingData* folder under the global path into path as
    ''' &lt;folder name&gt;.sym; SettingData1 gives SettingData1.sym. Folders without the file are
    ''' skipped, and a failed copy makes the result False while the rest are still tried. A failed
    ''' folder listing returns False before path is created.
    ''' </summary>
    Public Shared Function StoreCurrentSystemVar(ByVal path As String) As Boolean
        Dim baseFolder As String = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Global)
        Dim filter As String = System.IO.Path.Combine(baseFolder, "SettingData*")
        Dim subFolders() As String = Nothing
        Dim ret As Integer = FZ_FormBase.FZ_FormBase.GetFileList(filter, 2, subFolders)
        If ret <> 0 Then
            Return False
        End If
        If Not System.IO.Directory.Exists(path) Then
            System.IO.Directory.CreateDirectory(path)
        End If

        Dim result As Boolean = True
        Dim subFolderPath As String
        Dim baseFolderName As String
        Dim sysDataPath As String
        Dim storeSysDataPath As String
        For Each subFolder As String In subFolders
            baseFolderName = Split(subFolder, "\")(0)
            subFolderPath = System.IO.Path.Combine(baseFolder, baseFolderName)
            sysDataPath = System.IO.Path.Combine(subFolderPath, "SystemData.sym")
            If FZ_FormBase.FZ_FormBase.IsExistFile(sysDataPath) = 0 Then
                Continue For
            End If
            storeSysDataPath = System.IO.Path.Combine(path, baseFolderName & ".sym")
            If FZ_FormBase.FZ_FormBase.GetFile(sysDataPath, storeSysDataPath) <> 0 Then
                result = False
            End If
        Next
        Return result
    End Function

#End Region

#Region "Macro lib"
    ''' <summary>
    ''' Launches the macro library manager through Execute2; 0 means success.
    ''' </summary>
    Public Function ExecuteMacroLibManager() As Boolean
        Dim filePath As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(), _
                                              "MacroLibraryManager.exe")
        Dim result As Integer = FZ_FormBase.FZ_FormBase.Execute2(filePath, "")
        Return (0 = result)
    End Function

    Public Function MacroLibManagerExist() As Boolean
        Return Program.IsExistMutex("OMRON$$FH$$MacroLibraryManager$$")
    End Function

    ''' <summary>
    ''' Global MacroLibrary folder; the local variant below is a fixed folder under the temp path.
    ''' </summary>
    Public Shared Function GetMacroLibManagerDirectory() As String
        Return System.IO.Path.Combine(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Global), _
                                      "MacroLibrary")
    End Function

    Public Shared Function GetLocalMacroLibManagerDirectory() As String
        Return System.IO.Path.Combine(System.IO.Path.GetTempPath(), _
                                      "OMRON$$FH$$MacroLibrary$$")
    End Function
#End Region

#Region "Layout Dialog Gallery"
    ''' <summary>
    ''' Launches through Execute rather than Execute2, as the dialog gallery manager does; 0 means
    ''' success.
    ''' </summary>
    Public Function ExecuteLayoutGalleryManager() As Boolean
        Dim filePath As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(),
                                              "LayoutGalleryManager.exe")
        Dim result As Integer = FZ_FormBase.FZ_FormBase.Execute(filePath, "")
        Return (0 = result)
    End Function

#End Region

    Public Function ExecuteDialogGalleryManager() As Boolean
        Dim filePath As String = Path.Combine(FZ_FormBase.FZ_FormBase.GetCoreRAPath(),
                                              "DialogGalleryManager.exe")
        Dim result As Integer = FZ_FormBase.FZ_FormBase.Execute(filePath, "")
        Return (0 = result)
    End Function


End Class
