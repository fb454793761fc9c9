' Handles the scene maintenance commands (add, switch, clear, copy, paste, load, save, save as
' template, edit info) for a scene list view, leaving the scene data itself to Model and screen
' refreshes to MainFormPresenter. Most commands act on m_selectedSceneNo and return at once when
' it is negative or when the parent reports unit editing. Loads and saves run on BackgroundWorker
' instances behind a modal ProgressForm, and the LoadArgs or SaveArgs passed in come back to the
' matching DoWork handler as e.Argument. After a command finishes, the parent is told which parts
' of the screen to redraw, or is reinitialized when the active scene was overwritten.
Imports AppFrameLib
Imports FZ_CustomControl
Imports System.ComponentModel
Imports System.IO
Imports FZ_FormBase
Public Class SceneMaintenancePresenter
    Inherits PanDAPresenter

    ''' <summary>
    ''' Length limit given to ViewCommon.GetOmittedString for every scene title, file name and
    ''' folder name placed in the confirmation messages.
    ''' </summary>
    Const OMMITSIZE As Integer = 31
    Const OMMITSIZE2 As Integer = 20

    Private m_model As Model = Nothing
    Private m_parent As MainFormPresenter = Nothing

    ''' <summary>
    ''' Scene number recorded by CopyScene for a later PasteScene; -1 means nothing is copied, and
    ''' the load, save and template commands reset it to -1.
    ''' </summary>
    Private m_copyIndex As Integer = -1
    ''' <summary>
    ''' Scene chosen in the list, or -1 when none is chosen; every command except AddNewScene does
    ''' nothing while this is negative.
    ''' </summary>
    Private m_selectedSceneNo As Integer = -1

    Public Sub New(ByVal model As Model, _
                   ByVal parent As MainFormPresenter)
        MyBase.New()

        m_model = model
        m_parent = parent
        MyBase.SetView(New SceneMaintenanceView())

        RaiseUpdate(-69)
    End Sub

    Public ReadOnly Property SceneNo() As Integer
        Get
            Return m_model.GetSceneNo()
        End Get
    End Property

    Public ReadOnly Property SceneCount() As Integer
        Get
            Return m_model.GetSceneCount()
        End Get
    End Property

    Public Function GetSceneTitle(ByVal targetSceneNo As Integer) As String
        Return m_model.GetSceneTitle(targetSceneNo)
    End Function

    Public Function GetExistSceneTitles() As String()
        Return m_model.GetExistSceneTitles()
    End Function

    Public Function GetSceneNoFromTitle(ByVal sceneTitle As String) As Integer
        Return m_model.GetSceneNoFromTitle(sceneTitle)
    End Function

    Public Property SelectedSceneNo() As Integer
        Get
            Return m_selectedSceneNo
        End Get
        Set(ByVal value As Integer)
            ' The parent is only told to redraw the scene list window when the value actually
            ' changes, so setting the same scene again causes no refresh.
            If m_selectedSceneNo <> value Then
                m_selectedSceneNo = value

                m_parent.RaiseUpdate(MainFormPresenter.UPDATE_TYPE.SceneListWindow)
            End If
        End Set
    End Property

    Public ReadOnly Property IsUnitEditing() As Boolean
        Get
            Return m_parent.IsUnitEditing
        End Get
    End Property

    ''' <summary>
    ''' True from CopyScene until a load or save command resets m_copyIndex.
    ''' </summary>
    Public ReadOnly Property IsSceneCopied() As Boolean
        Get
            Return m_copyIndex >= 0
        End Get
    End Property

    ''' <summary>
    ''' Travels boxed through ProgressForm into the DoWork handlers, which unbox it with DirectCast,
    ''' so a load worker must always be given a LoadArgs.
    ''' </summary>
    Private Structure LoadArgs
        Dim SceneNo As Integer
        Dim Path As String
    End Structure

    ''' <summary>
    ''' Works without a selected scene because the target slot comes from AddNewSceneForm, and the
    ''' dialog's SceneType decides which parent or model path creates the scene.
    ''' </summary>
    Public Sub AddNewScene()
        Using dialog = New AddNewSceneForm()
            If dialog.ShowDialog(MyBase.View) = Windows.Forms.DialogResult.OK Then
                Select Case dialog.SceneType
                    Case AddNewSceneForm.CreateType.Default
                        ' An empty template string asks the parent for a default scene rather than
                        ' one built from a template.
                        m_parent.AddNewScene(dialog.TargetSceneNo, "")

                    Case AddNewSceneForm.CreateType.SceneTemplate
                        m_parent.AddNewScene(dialog.TargetSceneNo, dialog.SceneTemplate)

                    Case AddNewSceneForm.CreateType.SceneCopy
                        m_parent.CopyScene(dialog.SourceSceneNo, dialog.TargetSceneNo)

                    Case AddNewSceneForm.CreateType.FileLoad
                        Dim sceneLoadArgs = New LoadArgs()
                        sceneLoadArgs.Path = dialog.SourceFilePath
                        sceneLoadArgs.SceneNo = dialog.TargetSceneNo

                        ' ShowDialog blocks until workerSceneLoad ends, so the refresh further
                        ' down always sees the finished load.
                        Using loadForm = New ProgressForm(workerSceneLoad, sceneLoadArgs)
                            loadForm.Text = MessageMgr.GetText("ProgresTitle")
                            If loadForm.ShowDialog(MyBase.View) <> System.Windows.Forms.DialogResult.OK Then
                                'エラー
                                MessageMgr.ShowErrorDialog(MyBase.View, "LoadErrorRead", "MessageErrorTitle")
                            End If
                        End Using

                        ' Loading into a slot other than the current scene only needs the lists
                        ' redrawn, while loading over the current scene needs the parent's state
                        ' rebuilt.
                        If sceneLoadArgs.SceneNo <> SceneNo Then
                            m_parent.RaiseUpdate(MainFormPresenter.UPDATE_TYPE.SceneList Or MainFormPresenter.UPDATE_TYPE.SceneListWindow)
                        Else
                            m_parent.InitializeState()
                        End If
                End Select
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Switches the active scene to the selected one and does nothing while nothing is selected or
    ''' a unit is being edited.
    ''' </summary>
    Public Sub ChangeScene()
        If m_selectedSceneNo < 0 Then
            Return
        End If

        If m_parent.IsUnitEditing Then
            Return
        End If

        m_parent.ChangeScene(m_selectedSceneNo)
    End Sub

    Public Sub ClearScene()
        If m_selectedSceneNo < 0 Then
            Return
        End If

        If m_parent.IsUnitEditing Then
            Return
        End If

        ' The scene number is copied before m_selectedSceneNo is set to -1, so the parent still
        ' gets the scene the user confirmed.
        Dim targetSceneNo As Integer = m_selectedSceneNo
        Dim omittedTitle As String = ViewCommon.GetOmittedString(GetSceneTitle(targetSceneNo), OMMITSIZE)
        Dim message As String = String.Format(MessageMgr.GetText("MaintenanceClearConfirm"), omittedTitle)
        If MessageMgr.ShowConfirmDialog(MyBase.View, message, {}, "MaintenanceClearTitle") = Windows.Forms.DialogResult.Yes Then
            ' Assigned to the field rather than the property, so the property's window refresh
            ' does not run here.
            m_selectedSceneNo = -1
            m_parent.ClearScene(targetSceneNo)
        End If
    End Sub

    ''' <summary>
    ''' Only records the selection as the paste source; no scene data is copied until PasteScene.
    ''' </summary>
    Public Sub CopyScene()
        If m_selectedSceneNo < 0 Then
            Return
        End If

        If m_parent.IsUnitEditing Then
            Return
        End If

        ' Storing the source lets the list window redraw with it marked, and the mark lasts until
        ' a load or save resets m_copyIndex.
        m_copyIndex = m_selectedSceneNo
        m_parent.RaiseUpdate(MainFormPresenter.UPDATE_TYPE.SceneListWindow)
    End Sub

    Public Sub PasteScene()
        If m_selectedSceneNo < 0 Then
            Return
        End If

        If m_copyIndex < 0 Then
            Return
        End If

        If m_parent.IsUnitEditing Then
            Return
        End If

        ' Pasting a scene onto itself is refused with a warning before any confirmation is asked.
        If m_selectedSceneNo = m_copyIndex Then
            MessageMgr.ShowWarnningDialog(MyBase.View, "MaintenanceSaveError3", "MessageErrorTitle")

            Return
        End If

        Dim srcTitle As String = ViewCommon.GetOmittedString(GetSceneTitle(m_copyIndex), OMMITSIZE)
        Dim omittedTitle As String = ViewCommon.GetOmittedString(GetSceneTitle(m_selectedSceneNo), OMMITSIZE)

        ' The message receives the source title first and the target title second, the same order
        ' LoadScene uses with file name and target title.
        Dim message As String = String.Format(MessageMgr.GetText("MaintenanceOverwriteConfirm"), srcTitle, omittedTitle)
        If MessageMgr.ShowConfirmDialog(MyBase.View, message, {}, "MaintenanceOverwriteTitle") = Windows.Forms.DialogResult.Yes Then
            m_parent.CopyScene(m_copyIndex, m_selectedSceneNo)
        End If
    End Sub

    ''' <summary>
    ''' Lets the user pick a .scn file and, after confirmation, overwrites the selected scene with
    ''' it on workerSceneLoad.
    ''' </summary>
    Public Sub LoadScene()
        If m_selectedSceneNo < 0 Then
            Return
        End If

        If m_parent.IsUnitEditing Then
            Return
        End If

        Using dialog = New FileExplorer()
            dialog.Filter = MessageMgr.GetText("FZ-PanDA", "LoadSceneData") & "|*.scn"
            dialog.FilterIndex = 0

            dialog.IsImage = False
            dialog.IsLocalPC = True
            dialog.IsMem = True
            dialog.IsUSBMemory = True
            dialog.ShowLoggingImage = False
            dialog.ShowRegisteredImage = False
            dialog.PreviewEnabled = False
            dialog.ExSupportFolder = {"RAMDisk"}

            ' ModeOpen True makes the explorer an open dialog; SaveScene uses the same settings
            ' with ModeOpen False.
            dialog.ModeOpen = True
            dialog.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.User)

            dialog.ShowInTaskbar = False
            dialog.MinimizeBox = False
            dialog.MaximizeBox = False
            dialog.ControlBox = False

            If dialog.ShowDialog(MyBase.View) = DialogResult.OK Then
                Dim omittedTitle As String = ViewCommon.GetOmittedString(GetSceneTitle(m_selectedSceneNo), OMMITSIZE)
                Dim omittedFile As String = ViewCommon.GetOmittedString(dialog.SelectedFile, OMMITSIZE)

                Dim message As String = _
                    String.Format(MessageMgr.GetText("MaintenanceOverwriteConfirm"), omittedFile, omittedTitle)
                ' Declining the overwrite leaves the Using block early, so m_copyIndex and the
                ' screen stay untouched.
                If MessageMgr.ShowConfirmDialog(MyBase.View, message, {}, "MaintenanceOverwriteTitle") <> Windows.Forms.DialogResult.Yes Then
                    Return
                End If

                Dim sceneLoadArgs = New LoadArgs()
                ' The worker gets the full path built from the chosen folder and file name.
                sceneLoadArgs.Path = Path.Combine(dialog.SelectedFolder, dialog.SelectedFile)
                sceneLoadArgs.SceneNo = m_selectedSceneNo

                Using loadForm = New ProgressForm(workerSceneLoad, sceneLoadArgs)
                    loadForm.Text = MessageMgr.GetText("ProgresTitle")
                    If loadForm.ShowDialog(MyBase.View) <> System.Windows.Forms.DialogResult.OK Then
                        'エラー
                        MessageMgr.ShowErrorDialog(MyBase.View, "LoadErrorRead", "MessageErrorTitle")
                    End If
                End Using

                ' The copy mark is cleared after every load, whether or not ProgressForm returned
                ' OK.
                m_copyIndex = -1

                ' Called after each load from here, but not after the FileLoad case of
                ' AddNewScene.
                Model.CheckMemoryRemain()

                If m_selectedSceneNo <> SceneNo Then
                    m_parent.RaiseUpdate(MainFormPresenter.UPDATE_TYPE.SceneList Or MainFormPresenter.UPDATE_TYPE.SceneListWindow)
                Else
                    m_parent.InitializeState()
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Uses a folder rather than a single file and runs workerSceneAndImageLoad, whose model call
    ''' may ask through OverwiteAction how to handle registered images.
    ''' </summary>
    Public Sub LoadSceneAndImage()
        If m_selectedSceneNo < 0 Then
            Return
        End If

        If m_parent.IsUnitEditing Then
            Return
        End If

        Using dialog = New FolderExplorer()
            dialog.IsLocalPC = True
            dialog.IsUSBMemory = True
            dialog.ExSupportFolder = {"RAMDisk"}
            dialog.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.User)

            dialog.ShowInTaskbar = False
            dialog.MinimizeBox = False
            dialog.MaximizeBox = False
            dialog.ControlBox = False

            ' Mirrors LoadScene: confirm overwrite, load with progress, clear the copy mark, check
            ' memory, then refresh or reinitialize.
            If dialog.ShowDialog(MyBase.View) = DialogResult.OK Then
                Dim omittedTitle As String = ViewCommon.GetOmittedString(GetSceneTitle(m_selectedSceneNo), OMMITSIZE)
                Dim omittedFolder As String = ViewCommon.GetOmittedString(dialog.SelectedFolder, OMMITSIZE)

                Dim message As String = _
                    String.Format(MessageMgr.GetText("MaintenanceOverwriteConfirm"), omittedFolder, omittedTitle)
                If MessageMgr.ShowConfirmDialog(MyBase.View, message, {}, "MaintenanceOverwriteTitle") <> Windows.Forms.DialogResult.Yes Then
                    Return
                End If

                Dim sceneLoadArgs = New LoadArgs()
                sceneLoadArgs.Path = Path.Combine(dialog.SelectedFolder, dialog.SelectedFolder)
                sceneLoadArgs.SceneNo = m_selectedSceneNo

                Using loadForm = New ProgressForm(workerSceneAndImageLoad, sceneLoadArgs)
                    loadForm.Text = MessageMgr.GetText("ProgresTitle")
                    If loadForm.ShowDialog(MyBase.View) <> System.Windows.Forms.DialogResult.OK Then
                        'エラー
                        MessageMgr.ShowErrorDialog(MyBase.View, "LoadErrorRead", "MessageErrorTitle")
                    End If
                End Using

                m_copyIndex = -1

                Model.CheckMemoryRemain()

                If m_selectedSceneNo <> SceneNo Then
                    m_parent.RaiseUpdate(MainFormPresenter.UPDATE_TYPE.SceneList Or MainFormPresenter.UPDATE_TYPE.SceneListWindow)
                Else
                    m_parent.InitializeState()
                End If
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Saves the selected scene to a .scn file the user names, asking first when that file already
    ''' exists.
    ''' </summary>
    Public Sub SaveScene()
        If m_selectedSceneNo < 0 Then
            Return
        End If

        If m_parent.IsUnitEditing Then
            Return
        End If

        Using dialog = New FileExplorer()
            dialog.Filter = MessageMgr.GetText("FZ-PanDA", "LoadSceneData") & "|*.scn"
            dialog.FilterIndex = 0

            dialog.IsImage = False
            dialog.IsLocalPC = True
            dialog.IsMem = True
            dialog.IsUSBMemory = True
            dialog.ShowLoggingImage = False
            dialog.ShowRegisteredImage = False
            dialog.PreviewEnabled = False
            dialog.ExSupportFolder = {"RAMDisk"}

            dialog.ModeOpen = False
            dialog.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.User)

            dialog.ShowInTaskbar = False
            dialog.MinimizeBox = False
            dialog.MaximizeBox = False
            dialog.ControlBox = False

            If dialog.ShowDialog(MyBase.View) = DialogResult.OK Then
                Dim filePath As String = System.IO.Path.Combine(dialog.SelectedFolder, dialog.SelectedFile)

                ' The overwrite question is only asked for an existing file; a new name goes
                ' straight to saving.
                If FileControl.IsExistFile(filePath) Then
                    Dim omittedFile As String = ViewCommon.GetOmittedString(dialog.SelectedFile, OMMITSIZE)

                    ' Builds a quoted file name followed by the first confirmation text, a line
                    ' break, then the second confirmation text.
                    Dim message As String = "" & """{0}""{1}" & vbCrLf & "{2}"
                    message = String.Format(message, omittedFile, MessageMgr.GetText("SaveOverwriteConfirm1"), MessageMgr.GetText("SaveOverwriteConfirm2"))
                    If MessageMgr.ShowConfirmDialog(MyBase.View, message, {}, "SaveOverwriteTitle") <> Windows.Forms.DialogResult.Yes Then
                        Return
                    End If
                End If

                Dim sceneSaveArgs = New SaveArgs()
                sceneSaveArgs.FilePath = filePath
                sceneSaveArgs.SceneNo = m_selectedSceneNo

                ' Any dialog result other than OK is reported as an access error, but the cleanup
                ' steps below still run.
                Using saveForm = New ProgressForm(workerSceneSave, sceneSaveArgs)
                    saveForm.Text = MessageMgr.GetText("ProgresTitle")
                    If saveForm.ShowDialog(MyBase.View) <> System.Windows.Forms.DialogResult.OK Then
                        'エラー
                        MessageMgr.ShowErrorDialog(MyBase.View, "SaveErrorAccess", "MessageErrorTitle")
                    End If
                End Using

                m_copyIndex = -1

                ' A save leaves scene data unchanged, so only the list window is redrawn.
                m_parent.RaiseUpdate(MainFormPresenter.UPDATE_TYPE.SceneListWindow)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Asks for a template name, writes the selected scene into the model's template directory as a
    ''' .scn file, then runs the model's template manager.
    ''' </summary>
    Public Sub SaveSceneAsTemplate()
        If m_selectedSceneNo < 0 Then
            Return
        End If

        If m_parent.IsUnitEditing Then
            Return
        End If

        Using dialog = New StringSetForm(MessageMgr.GetText("menuSaveAsTemplate"), MessageMgr.GetText("lblTemplateName"), String.Empty, "")

            ' The handler is attached only while the dialog is shown and removed right after, so
            ' it cannot fire for this dialog once it closes.
            AddHandler dialog.TextValidating, AddressOf TemplateTextValidating

            Dim result As DialogResult = dialog.ShowDialog(MyBase.View)

            RemoveHandler dialog.TextValidating, AddressOf TemplateTextValidating

            If result = DialogResult.OK Then
                ' The overwrite question was already asked in TemplateTextValidating, so saving
                ' here goes ahead without asking again.
                Dim templateFileName As String = FixedFileName(dialog.TextString)
                Dim templateFullPath As String = Path.Combine(Model.GetTemplateDirectory(), templateFileName)

                Dim sceneSaveArgs = New SaveArgs()
                sceneSaveArgs.FilePath = templateFullPath
                sceneSaveArgs.SceneNo = m_selectedSceneNo

                Using workerSaveForm = New ProgressForm(workerSceneSave, sceneSaveArgs)
                    workerSaveForm.Text = MessageMgr.GetText("ProgresTitle")
                    If workerSaveForm.ShowDialog(MyBase.View) <> DialogResult.OK Then
                        'エラー
                        MessageMgr.ShowErrorDialog(MyBase.View, "SaveErrorAccess", "MessageErrorTitle")
                    End If
                End Using

                m_copyIndex = -1

                m_model.ExecuteSceneTemplateManager()
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Rejects a template name by setting e.Cancel when it is empty or null, has characters from
    ''' Path.GetInvalidFileNameChars, or names an existing template the user will not overwrite.
    ''' </summary>
    Public Sub TemplateTextValidating(ByVal sender As Object, ByVal e As ValueChangeEventArgs)
        Dim invalidCharacters As Char() = Path.GetInvalidFileNameChars()
        If String.IsNullOrEmpty(e.NewValue) OrElse e.NewValue.IndexOfAny(invalidCharacters) >= 0 Then
            MessageDialog.ShowMessageDialog(MyBase.View, MessageMgr.GetText("MessageFileNameError"), MessageMgr.GetText("ErrorTitle"), MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
            e.Cancel = True
            Return
        End If

        ' The name is normalized the same way SaveSceneAsTemplate will normalize it, so the
        ' existence check looks at the file that will really be written.
        Dim templateFileName As String = FixedFileName(e.NewValue)
        Dim templateFullPath As String = Path.Combine(Model.GetTemplateDirectory(), templateFileName)
        If FileControl.IsExistFile(templateFullPath) Then
            Dim omittedTitle As String = ViewCommon.GetOmittedString(templateFileName, OMMITSIZE)
            Dim message As String = "" & """{0}""{1}" & vbCrLf & "{2}"
            message = String.Format(message, omittedTitle, MessageMgr.GetText("SaveOverwriteConfirm1"), MessageMgr.GetText("SaveOverwriteConfirm2"))
            If MessageMgr.ShowConfirmDialog(MyBase.View, message, {}, "SaveOverwriteTitle") <> Windows.Forms.DialogResult.Yes Then
                e.Cancel = True
                Return
            End If
        End If
    End Sub

    ''' <summary>
    ''' Makes sure a name ends with ".scn" by a case-sensitive check; for example "tmpl.scn" is
    ''' kept, "abc" becomes "abc.scn", "a.scnx" becomes "a.scnx.scn" and "A.SCN" becomes
    ''' "A.SCN.scn".
    ''' </summary>
    Private Function FixedFileName(ByVal fileName As String) As String
        If String.IsNullOrEmpty(fileName) Then
            Return ".scn"
        End If

        ' Names of four characters or fewer always get the extension, so ".scn" alone becomes
        ' ".scn.scn".
        If fileName.Length <= 4 Then
            Return fileName & ".scn"
        End If

        ' LastIndexOf equal to Length - 4 means ".scn" is the final four characters; for
        ' "tmpl.scn" that is 4 = 8 - 4.
        If fileName.LastIndexOf(".scn") = fileName.Length - 4 Then
            Return fileName
        End If

        Return fileName & ".scn"
    End Function

    ''' <summary>
    ''' Saves the selected scene and its registered images to a folder picked in
    ''' SaveSceneAndRegImageForm, on workerSceneAndImageSave.
    ''' </summary>
    Public Sub SaveSceneAndImage()
        If m_selectedSceneNo < 0 Then
            Return
        End If

        If m_parent.IsUnitEditing Then
            Return
        End If

        Using dialog = New SaveSceneAndRegImageForm()
            If dialog.ShowDialog(MyBase.View) = DialogResult.OK Then
                ' The model decides whether the folder already holds scene and image data, and
                ' only then is the user asked to confirm.
                If m_model.IsExistSceneAndImageFile(dialog.SelectedFolder) Then
                    If MessageMgr.ShowConfirmDialog(MyBase.View, "SaveOverwriteConfirm2", "SaveOverwriteTitle") <> Windows.Forms.DialogResult.Yes Then
                        Return
                    End If
                End If

                Dim sceneSaveArgs = New SaveArgs()
                ' FilePath holds a folder here, not a file, and is passed to
                ' Model.SaveSceneAndImage as is.
                sceneSaveArgs.FilePath = dialog.SelectedFolder
                sceneSaveArgs.SceneNo = m_selectedSceneNo

                Using saveForm = New ProgressForm(workerSceneAndImageSave, sceneSaveArgs)
                    saveForm.Text = MessageMgr.GetText("ProgresTitle")
                    If saveForm.ShowDialog(MyBase.View) <> System.Windows.Forms.DialogResult.OK Then
                        'エラー
                        MessageMgr.ShowErrorDialog(MyBase.View, "SaveErrorAccess", "MessageErrorTitle")
                    End If
                End Using

                m_copyIndex = -1

                m_parent.RaiseUpdate(MainFormPresenter.UPDATE_TYPE.SceneListWindow)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Shows SceneInfoForm for the selected scene and always redraws the scene list and tool menu
    ''' afterwards, whatever the dialog returned.
    ''' </summary>
    Public Sub EditSceneInfo()
        If m_selectedSceneNo < 0 Then
            Return
        End If

        If m_parent.IsUnitEditing Then
            Return
        End If

        Using dialog = New SceneInfoForm(m_selectedSceneNo)
            dialog.ShowDialog(MyBase.View)
        End Using
        m_parent.RaiseUpdate(MainFormPresenter.UPDATE_TYPE.SceneList Or MainFormPresenter.UPDATE_TYPE.ToolMenu)
    End Sub

    Public ReadOnly Property ToolStripImageSize() As System.Drawing.Size
        Get
            Return m_parent.ToolStripImageSize
        End Get
    End Property

    ''' <summary>
    ''' Carries the scene number and target path to the save workers, which unbox it with
    ''' DirectCast.
    ''' </summary>
    Private Structure SaveArgs
        Dim SceneNo As Integer
        Dim FilePath As String
    End Structure

    ''' <summary>
    ''' Declared WithEvents so the Handles clauses below bind each DoWork handler to its worker.
    ''' </summary>
    Private WithEvents workerSceneLoad As New System.ComponentModel.BackgroundWorker()
    Private WithEvents workerSceneSave As New System.ComponentModel.BackgroundWorker()
    Private WithEvents workerSceneAndImageLoad As New System.ComponentModel.BackgroundWorker()
    Private WithEvents workerSceneAndImageSave As New System.ComponentModel.BackgroundWorker()

    ''' <summary>
    ''' Runs on the worker thread: loads the file into the given scene through the model and stores
    ''' the model's success flag in the result's bRet.
    ''' </summary>
    Private Sub wokerSceneLoad_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles workerSceneLoad.DoWork
        Dim args As LoadArgs = DirectCast(e.Argument, LoadArgs)
        Dim result = New ProgressForm.Result()
        e.Result = result
        result.bRet = m_model.LoadScene(args.SceneNo, args.Path)
    End Sub

    ''' <summary>
    ''' Like the plain load handler, but also hands OverwiteAction to the model as its
    ''' LoadImageDelegate.
    ''' </summary>
    Private Sub wokerSceneAndImageLoad_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles workerSceneAndImageLoad.DoWork
        Dim args As LoadArgs = DirectCast(e.Argument, LoadArgs)
        Dim result = New ProgressForm.Result()
        e.Result = result
        Dim func As Model.LoadImageDelegate = AddressOf OverwiteAction
        result.bRet = m_model.LoadSceneAndImage(args.SceneNo, args.Path, func)
    End Sub

    ''' <summary>
    ''' Asks how to handle the registered image folder of a scene: overwrite returns Do, cancel
    ''' returns Cancel, and rename points the scene at the new folder name before deciding.
    ''' </summary>
    Private Function OverwiteAction(ByVal targetSceneNo As Integer) As Model.Action
        Dim subDir As String = RegisteredImage.GetRegisteredSubDir(targetSceneNo)

        Using loadConfirmForm As New RegImageLoadConfirmForm(subDir)
            ' The suggested new name is the current folder name plus "_new", for example "A"
            ' becomes "A_new".
            loadConfirmForm.RenameText = subDir & "_new"
            loadConfirmForm.ShowDialog(View)

            Select Case loadConfirmForm.LoadAction
                Case RegImageLoadConfirmForm.RegImageLoadAction.Overwrite
                    'はい
                    Return Model.Action.Do

                Case RegImageLoadConfirmForm.RegImageLoadAction.Rename
                    '登録した画像をリネーム
                    Dim renameText As String = loadConfirmForm.RenameText
                    RegisteredImage.SetRegisteredSubDir(targetSceneNo, renameText, -1)

                    ' When the renamed folder also exists, the question is asked again by calling
                    ' this method recursively, so the user can rename until a free name is found.
                    If FileControl.IsExistDirectory(RegisteredImage.GetRegisteredImageDir(targetSceneNo)) Then
                        Dim loadFunc As Model.Action = OverwiteAction(targetSceneNo)
                        If loadFunc = Model.Action.Cancel Then
                            ' A cancel at any deeper level restores the folder name this call
                            ' started with, so each level undoes its own rename as the cancel
                            ' returns upward.
                            RegisteredImage.SetRegisteredSubDir(targetSceneNo, subDir, -1)
                        End If

                        Return loadFunc
                    Else
                        ' No folder exists under the new name, so loading can go ahead without
                        ' overwriting anything.
                        Return Model.Action.Do
                    End If

                Case RegImageLoadConfirmForm.RegImageLoadAction.Cancel
                    'いいえ
                    Return Model.Action.Cancel
            End Select
        End Using
    End Function

    ''' <summary>
    ''' Runs on the worker thread and stores the success flag of Model.SaveScene in bRet; SaveScene
    ''' and SaveSceneAsTemplate both use it.
    ''' </summary>
    Private Sub workerSceneSave_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles workerSceneSave.DoWork
        Dim args As SaveArgs = DirectCast(e.Argument, SaveArgs)
        Dim result = New ProgressForm.Result()
        e.Result = result
        result.bRet = m_model.SaveScene(args.SceneNo, args.FilePath)
    End Sub

    ''' <summary>
    ''' Stores the success flag of Model.SaveSceneAndImage in bRet, with FilePath holding the folder
    ''' chosen in SaveSceneAndImage.
    ''' </summary>
    Private Sub workerSceneAndImageSave_DoWork(ByVal sender As Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles workerSceneAndImageSave.DoWork
        Dim args As SaveArgs = DirectCast(e.Argument, SaveArgs)
        Dim result = New ProgressForm.Result()
        e.Result = result
        result.bRet = m_model.SaveSceneAndImage(args.SceneNo, args.FilePath)
    End Sub
End Class
