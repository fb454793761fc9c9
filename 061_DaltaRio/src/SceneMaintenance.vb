Option Strict On
Option Explicit On
Option Infer Off

Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDAForm.FZ_PanDAForm
Imports FZ_CustomControl
Imports System.IO

''' <summary>
''' Title          : SceneMaintenance
''' <para>Function Summary    : Provides Scene and SceneGroup maintenance</para>
''' </summary>
Public Class SceneMaintenance
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Declarations"
    ''' <summary>Offset pictures</summary>
    Private Const OMMITSIZE As Integer = 31
    ''' <summary>
    ''' Used both to cut the current-scene title in its label and as the text offset that leaves
    ''' room for the list icon.
    ''' </summary>
    Private Const OMMITSIZE2 As Integer = 20

    ''' <summary>
    ''' Width and height of the size grip.
    ''' </summary>
    Private Const SIZEGRIP_SIZE As Integer = 16

    Private m_sizeGripRenderer As System.Windows.Forms.VisualStyles.VisualStyleRenderer = Nothing

    ''' <summary>Variable to manage copy index</summary>
    Private m_copyIndex As Integer = -1
    ''' <summary>Variable to manage current scene number</summary>
    Private m_currentSceneNo As Integer = -1
    ''' <summary>Variable to manage selected scene number</summary>
    Private m_selectedSceneNo As Integer = -1

    ''' <summary>Variable to decide if need to raise selected event</summary>
    Private m_isSuspend As Boolean = False

    ''' <summary>
    ''' Parameters for file loading operation
    ''' </summary>
    Private Structure LoadArgs
        ''' <summary>
        ''' Boxed into DoWorkEventArgs.Argument and unboxed by DirectCast, so only wokerSceneLoad
        ''' may be given this type.
        ''' </summary>
        Public SceneNo As Integer
        Public FilePath As String
    End Structure

    ''' <summary>
    ''' Parameters for save scene
    ''' </summary>
    Private Structure SaveArgs
        ''' <summary>
        ''' Boxed into DoWorkEventArgs.Argument and unboxed by DirectCast, so only workerSceneSave
        ''' may be given this type.
        ''' </summary>
        Public SceneNo As Integer
        Public FilePath As String
    End Structure

#End Region

#Region "Constructors/Destructor"
    ''' <summary>
    ''' Constructor for scene maintenance
    ''' </summary>
    Public Sub New()

        ' この呼び出しはデザイナで必要です。
        InitializeComponent()

        ' この初期化処理をInitializeComponent()の呼び出しの後で追加してください。
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        'current sceneno
        m_currentSceneNo = GetSceneNo()
        'initialize selected sceneno
        m_selectedSceneNo = m_currentSceneNo
        'set text
        SetMessageText()
        'update controls
        UpdateSceneList()
        ' Labels and buttons read m_currentSceneNo and m_selectedSceneNo, so both are set before
        ' this point. The selection starts on the current scene.
        UpdateLabelState()
        UpdateButtonState()

    End Sub
#End Region

#Region "Methods"
    ''' <summary>
    ''' Omits the given string to specified length
    ''' </summary>
    Private Function GetOmittedString(ByVal source As String, ByVal length As Integer) As String
        Dim rtnString As String = source

        ' source must not be Nothing. A 40-character title with length 31 becomes its first 31
        ' characters plus "...", 34 in all. Titles of 31 characters or fewer are returned
        ' unchanged.
        If source.Length > length Then
            rtnString = source.Substring(0, length) & "..."
        End If

        Return rtnString
    End Function

    ''' <summary>
    ''' Switchs scene to the specified scene number
    ''' </summary>
    ''' <param name="destSceneNo">scene number to switch to</param>
    Private Sub SwitchScene(ByVal destSceneNo As Integer)
        If MessageMgr.ShowConfirmDialog(Me, "SwitchSceneMessage", "MessageInfomationTitle") <> Windows.Forms.DialogResult.Yes Then
            Exit Sub
        End If

        'change scene
        m_currentSceneNo = destSceneNo

        ' m_currentSceneNo is set first so the list redraw below moves the current-scene icon.
        ' Invalidate is enough because the item texts do not change on a switch.
        ChangeScene(destSceneNo)

        lstScene.Invalidate()
        RaiseUpdate(UPDATE_TYPE.ButtonState Or UPDATE_TYPE.LabelState)

    End Sub
#End Region

#Region "Properties"
    ''' <summary>
    ''' Accesseor for the menu item and toolstripbutton size
    ''' </summary>
    Public Property ToolStripImageSize() As Size
        Get
            Return ToolStrip1.ImageScalingSize
        End Get
        Set(ByVal value As Size)
            ' Only ToolStrip1 is compared, but the new size is applied to both strips.
            If Not ToolStrip1.ImageScalingSize = value Then
                'set the size of toolstrip menu iconds
                ToolStrip1.SetIconImageSize(value)
                ToolStrip2.SetIconImageSize(value)
            End If
        End Set
    End Property

    ''' <summary>
    ''' Exclusive access for selected event
    ''' </summary>
    Private Sub SuspendEvent()
        m_isSuspend = True
    End Sub

    ''' <summary>
    ''' Exclusive access for selected event
    ''' </summary>
    Private Sub ResumeEvent()
        m_isSuspend = False
    End Sub

    ''' <summary>
    ''' Accessor for the exclusive variable
    ''' </summary>
    Private ReadOnly Property IsSuspend() As Boolean
        Get
            Return m_isSuspend
        End Get
    End Property

    ''' <summary>
    ''' Areas of the form to update
    ''' </summary>
    <Flags()> _
    Public Enum UPDATE_TYPE
        SceneList = 1
        ButtonState = 2
        LabelState = 4
        ''' <summary>
        ''' &amp;HFFFFFFFF is Integer -1 with every bit set, so each flag test in RaiseUpdate
        ''' passes.
        ''' </summary>
        ALL = &HFFFFFFFF
    End Enum

#End Region

#Region "EventHandlers"
    ''' <summary>
    ''' Raises if the select index changed in listbox
    ''' </summary>
    Private Sub lstScene_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles lstScene.SelectedIndexChanged
        If IsSuspend Then
            Exit Sub
        End If

        'get scene no to be switched
        m_selectedSceneNo = lstScene.SelectedIndex

        ' The selection can be -1 here, and UpdateButtonState then disables the scene actions.
        RaiseUpdate(UPDATE_TYPE.ButtonState Or UPDATE_TYPE.LabelState)
    End Sub

    ''' <summary>
    ''' Raises if the mouse is double clicked in the listbox
    ''' </summary>
    Private Sub lstScene_MouseDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) _
    Handles lstScene.MouseDoubleClick
        If IsSuspend Then
            Exit Sub
        End If

        'get scene no to be switched
        m_selectedSceneNo = lstScene.SelectedIndex
        If m_selectedSceneNo < 0 Then
            Exit Sub
        End If
        'switch scene
        SwitchScene(m_selectedSceneNo)

    End Sub

    ''' <summary>
    ''' Raises if the button is clicked on scene group
    ''' </summary>
    Private Sub btnSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSwitch.Click

        If IsSuspend Then
            Exit Sub
        End If

        'switch
        SwitchScene(m_selectedSceneNo)
    End Sub

    ''' <summary>
    ''' Raises if close button is pushed. Then closes this form
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnClose.Click, menuClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Raises if open button is pushed. Shows file explorer and opens file
    ''' </summary>
    Private Sub btnOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnOpen.Click, tmenuOpen.Click
        ' UpdateButtonState never disables tmenuOpen, so this check is what stops the context menu
        ' with no scene selected.
        If m_selectedSceneNo < 0 Then
            Exit Sub
        End If

        'create file explorer
        Using explorer As New FileExplorer
            'set properties
            explorer.Filter = MessageMgr.GetText("FZ-PanDA", "LoadSceneData") & "|*.scn"
            explorer.FilterIndex = 0
            explorer.IsImage = False
            explorer.IsLocalPC = True
            explorer.IsMem = True
            explorer.IsUSBMemory = True
            explorer.ShowLoggingImage = False
            explorer.ShowRegisteredImage = False
            explorer.PreviewEnabled = False
            explorer.ExSupportFolder = New String() {"RAMDisk"}
            explorer.ModeOpen = True
            explorer.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FzPathKind.SaveFolder_PROJECT)
            explorer.ShowInTaskbar = False
            explorer.MinimizeBox = False
            explorer.MaximizeBox = False
            explorer.ControlBox = False

            '開くダイアログを表示
            If explorer.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim srcTitle As String = GetOmittedString(GetSceneTitle(m_selectedSceneNo), OMMITSIZE)
                ' Same message as paste: the chosen file name is the source and the selected
                ' scene's title is the destination.
                Dim confirmString As String = String.Format(MessageMgr.GetText("MaintenanceOverwriteConfirm"), _
                                                            explorer.SelectedFile, srcTitle)
                Dim msgResult As DialogResult = MessageMgr.ShowConfirmDialog(Me, confirmString, _
                                                                             New String() {}, _
                                                                             "MaintenanceOverwriteTitle")


                '確認メッセージを表示
                If msgResult <> Windows.Forms.DialogResult.Yes Then
                    Exit Sub
                End If


                'set parameter
                Dim args As New LoadArgs
                args.FilePath = Path.Combine(explorer.SelectedFolder, explorer.SelectedFile)
                args.SceneNo = m_selectedSceneNo

                'create popup window
                Using progress As New ProgressForm(wokerSceneLoad, args)

                    'set parameter
                    progress.Text = MessageMgr.GetText("ProgresTitle")

                    'show popup window
                    If progress.ShowDialog(Me) <> System.Windows.Forms.DialogResult.OK Then
                        MessageMgr.ShowErrorDialog(Me, "LoadErrorRead", "MessageErrorTitle")
                    End If
                End Using

                'clear variable
                m_copyIndex = -1

                'check memory
                Model.CheckMemoryRemain()

                'update listbox
                RaiseUpdate(UPDATE_TYPE.ALL)

            End If
        End Using

    End Sub

    ''' <summary>
    ''' Raises if save button is pushed. Shows file explorer and saves file
    ''' </summary>
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSave.Click, tmenuSave.Click

        ' UpdateButtonState never disables tmenuSave, so this check is what stops the context menu
        ' with no scene selected.
        If m_selectedSceneNo < 0 Then
            Exit Sub
        End If

        'create file explorer
        Using explorer As New FileExplorer
            'set properties
            explorer.Filter = MessageMgr.GetText("FZ-PanDA", "LoadSceneData") & "|*.scn"
            explorer.FilterIndex = 0
            explorer.IsImage = False
            explorer.IsLocalPC = True
            explorer.IsMem = True
            explorer.IsUSBMemory = True
            explorer.ShowLoggingImage = False
            explorer.ShowRegisteredImage = False
            explorer.PreviewEnabled = False
            explorer.ExSupportFolder = New String() {"RAMDisk"}
            explorer.ModeOpen = False
            explorer.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FzPathKind.SaveFolder_PROJECT)
            explorer.ShowInTaskbar = False
            explorer.MinimizeBox = False
            explorer.MaximizeBox = False
            explorer.ControlBox = False

            '保存ダイアログを表示
            If explorer.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                'set parameter
                Dim args As New SaveArgs
                args.FilePath = Path.Combine(explorer.SelectedFolder, explorer.SelectedFile)
                args.SceneNo = m_selectedSceneNo

                'create the popup window
                Using progress As New ProgressForm(workerSceneSave, args)

                    'set parameter
                    progress.Text = MessageMgr.GetText("ProgresTitle")

                    ' ポップアップウィンドウを表示する
                    If progress.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
                        MessageMgr.ShowErrorDialog(Me, "SaveErrorAccess", "MessageErrorTitle")
                    End If
                End Using

                'clear variable
                m_copyIndex = -1
                'update contorols
                RaiseUpdate(UPDATE_TYPE.ALL)

            End If
        End Using
    End Sub

    ''' <summary>
    ''' Raises scene copy button is pushed. Stores the specified scene number
    ''' </summary>
    Private Sub btnCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnCopy.Click, tmenuCopy.Click
        If m_selectedSceneNo < 0 Then
            Exit Sub
        End If

        'store scene number
        m_copyIndex = m_selectedSceneNo
        'update buttons
        RaiseUpdate(UPDATE_TYPE.ButtonState)
    End Sub

    ''' <summary>
    ''' Raises if the paste button is pushed. Paste the scene
    ''' </summary>
    Private Sub btnPaste_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnPaste.Click, tmenuPaste.Click
        If m_selectedSceneNo < 0 Then
            Exit Sub
        End If

        If m_copyIndex < 0 Then
            Exit Sub
        End If

        ' A scene cannot be pasted onto itself. This is rejected before the overwrite confirmation
        ' is shown.
        If m_selectedSceneNo = m_copyIndex Then
            MessageMgr.ShowWarnningDialog(Me, "MaintenanceSaveError3", "MaintenanceScenegroupTitle")
            Exit Sub
        End If

        'get scene title
        Dim srcTitle As String = GetOmittedString(GetSceneTitle(m_copyIndex), OMMITSIZE)
        Dim dstTitle As String = GetOmittedString(GetSceneTitle(m_selectedSceneNo), OMMITSIZE)
        ' MaintenanceOverwriteConfirm takes the source as {0} and the destination as {1}. Both
        ' titles are cut to OMMITSIZE characters.
        Dim confirmString As String = String.Format(MessageMgr.GetText("MaintenanceOverwriteConfirm"), _
                                                    srcTitle, dstTitle)

        'check if confirm
        If MessageMgr.ShowConfirmDialog(Me, confirmString, _
                                        New String() {}, _
                                        "MaintenanceOverwriteTitle") = Windows.Forms.DialogResult.Yes Then
            '置き換え
            Dim errorNo As Integer = CopyScene(m_copyIndex, m_selectedSceneNo)

            'error check
            If errorNo <> 0 Then
                MessageMgr.ShowErrorDialog(Me, "MaintenanceSaveError1", "MessageErrorTitle")

            End If

            ' Runs after a paste whether or not CopyScene returned an error.
            Model.CheckMemoryRemain()

            RaiseUpdate(UPDATE_TYPE.ALL)

        End If
    End Sub


    ''' <summary>
    ''' Raises if the clear button is pushed. Clears the specified scene
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnClear.Click, tmenuClear.Click
        If m_selectedSceneNo < 0 Then
            Exit Sub
        End If

        'get scene title
        Dim delTitle As String = GetOmittedString(GetSceneTitle(m_selectedSceneNo), OMMITSIZE)
        Dim confirmString As String = String.Format(MessageMgr.GetText("MaintenanceClearConfirm"), _
                                                     delTitle)

        'check if confirm
        If MessageMgr.ShowConfirmDialog(Me, confirmString, _
                                        New String() {}, _
                                        "MaintenanceClearTitle") = Windows.Forms.DialogResult.Yes Then

            'クリア
            Dim errorNo As Integer = ClearScene(m_selectedSceneNo)

            'error check
            If errorNo <> 0 Then
                MessageMgr.ShowErrorDialog(Me, "MaintenanceClearError1", "MessageErrorTitle")
            End If


            ' Refreshes everything even when ClearScene reports an error.
            RaiseUpdate(UPDATE_TYPE.ALL)

        End If
    End Sub

    ''' <summary>
    ''' Raises if the edit button is pushed. Shows the scene information form
    ''' </summary>
    Private Sub btnSceneEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSceneEdit.Click
        ' btnSceneEdit is never disabled by UpdateButtonState, so the selection is checked here.
        If m_selectedSceneNo < 0 Then
            Exit Sub
        End If

        Using form As New SceneInfoMaintenanceForm(m_selectedSceneNo)
            If form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                RaiseUpdate(UPDATE_TYPE.ALL)
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Raises if mouse's doubleclick event on the scene no textbox. Shows the scene Info maintenance form
    ''' </summary>
    Private Sub txtSelectSceneTitle_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) _
    Handles txtSelectSceneTitle.DoubleClick, txtSelectSceneMaker.DoubleClick, txtSelectSceneDescription.DoubleClick
        If m_selectedSceneNo < 0 Then
            Exit Sub
        End If

        Using form As New SceneInfoMaintenanceForm(m_selectedSceneNo)
            If form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                RaiseUpdate(UPDATE_TYPE.ALL)
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Raises if scene group title button is pushed. Shows the string setting form for scene group name
    ''' </summary>
    Private Sub btnSceneGroupTitle_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSceneGroupTitle.Click

        Dim srcString As String = ""
        GetSceneGroupData(-1, "sceneGroupTitle", srcString)

        'set values
        Dim ttl As String = MessageMgr.GetText("MaintenanceScenegroupTitle")
        Dim lbl As String = MessageMgr.GetText("MaintenanceSceneGroupName")
        Dim nte As String = MessageMgr.GetText("MaintenanceSceneGroupDescription")


        Using form As New StringSetForm(ttl, lbl, nte, srcString)
            ' The scene group title is limited to 1023 characters.
            form.MaxLength = 1023

            'show stringsetform
            If form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then

                SetSceneGroupData(-1, "sceneGroupTitle", form.TextString)

                ' Only the group title label shows this value, so the list and buttons are not
                ' refreshed.
                RaiseUpdate(UPDATE_TYPE.LabelState)

            End If
        End Using

    End Sub

    ''' <summary>
    ''' Raises if the scene group switch button is pushed. Scene group switch form is shown
    ''' </summary>
    Private Sub btnSgpSwitch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnSgpSwitch.Click
        Using form As New SceneGroupSwitchForm
            If form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                RaiseUpdate(UPDATE_TYPE.ALL)
            End If
        End Using

    End Sub

    ''' <summary>
    ''' Raises if the scene group edit button is pushed. Scene group edit form is shown
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles btnEdit.Click
        Using form As New SceneGroupMaintenanceForm
            ' The child form is given the same icon size as this one.
            form.ToolStripImageSize = ToolStripImageSize
            If form.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                RaiseUpdate(UPDATE_TYPE.ALL)
            End If
        End Using
    End Sub

    ''' <summary>
    ''' Raises if mouse clicked. This selects the sceneno to be selected
    ''' </summary>
    Private Sub lstScene_MouseUp(ByVal sender As Object, _
                                 ByVal e As System.Windows.Forms.MouseEventArgs) _
                                 Handles lstScene.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Right Then
            ' A right click selects the item under the pointer, so the context menu acts on that
            ' scene. Clicking below the last item returns -1 and keeps the previous selection.
            Dim index As Integer = lstScene.IndexFromPoint(e.Location)
            If index >= 0 Then
                lstScene.SelectedIndex = index
            End If
        End If
    End Sub


#End Region

#Region "Methods2"
    ''' <summary>
    ''' Updates GUI components
    ''' </summary>
    ''' <param name="updateArea">areas to update</param>
    Private Sub RaiseUpdate(ByVal updateArea As UPDATE_TYPE)

        ' Each area is tested on its own bit, so combined values such as ButtonState Or LabelState
        ' update only those two. The scene list is rebuilt first so the selection is restored
        ' before buttons and labels read it.
        If (updateArea And UPDATE_TYPE.SceneList) = UPDATE_TYPE.SceneList Then
            UpdateSceneList()
        End If


        If (updateArea And UPDATE_TYPE.ButtonState) = UPDATE_TYPE.ButtonState Then
            UpdateButtonState()
        End If

        If (updateArea And UPDATE_TYPE.LabelState) = UPDATE_TYPE.LabelState Then
            UpdateLabelState()
        End If

    End Sub

    ''' <summary>
    ''' Updates scene list
    ''' </summary>
    Private Sub UpdateSceneList()
        ' Rebuilding and renaming the items raises SelectedIndexChanged. Without this guard the
        ' handler would overwrite m_selectedSceneNo with whatever index the list holds partway
        ' through.
        SuspendEvent()

        'Step1：get the number of scene
        Dim sceneNum As Integer = GetSceneCount()

        'update list
        While sceneNum > lstScene.Items.Count
            lstScene.Items.Add("")
        End While
        While sceneNum < lstScene.Items.Count
            ' Which item is removed does not matter, because Step 2 rewrites every title by index.
            lstScene.Items.RemoveAt(0)
        End While

        'Step2 : update list title
        For i As Integer = 0 To sceneNum - 1
            ' The displayed number is the zero-based list index, and it is also the scene number
            ' passed to every scene call.
            lstScene.Items(i) = String.Format("{0}.{1}", i, GetSceneTitle(i))
        Next i

        '最後に選択されていた項目を選択
        If m_selectedSceneNo >= lstScene.Items.Count Then
            m_selectedSceneNo = -1
        End If
        lstScene.SelectedIndex = m_selectedSceneNo

        ' Must run on every path, or selection, switch and double-click stay ignored for the life
        ' of the form.
        ResumeEvent()

    End Sub

    ''' <summary>
    ''' Updates button enables
    ''' </summary>
    Private Sub UpdateButtonState()

        'no scene selected
        If m_selectedSceneNo < 0 Then
            btnOpen.Enabled = False
            btnSave.Enabled = False
            btnCopy.Enabled = False
            tmenuCopy.Enabled = False
            btnPaste.Enabled = False
            tmenuPaste.Enabled = False
            btnClear.Enabled = False
            tmenuClear.Enabled = False
            btnSwitch.Enabled = False

            Exit Sub

        End If

        btnOpen.Enabled = True
        btnSave.Enabled = True
        btnCopy.Enabled = True
        tmenuCopy.Enabled = True
        btnPaste.Enabled = True
        tmenuPaste.Enabled = True
        btnClear.Enabled = True
        tmenuClear.Enabled = True
        btnSwitch.Enabled = True

        ' Paste also needs a stored copy source, in addition to a selected scene.
        If m_copyIndex < 0 Then
            btnPaste.Enabled = False
            tmenuPaste.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' Updates labels
    ''' </summary>
    Private Sub UpdateLabelState()

        'scenegroup
        Dim sceneGroupNo As Integer = GetSceneGroupNo()
        txtSceneGroupTitle.Text = String.Format("{0}.{1}", sceneGroupNo, GetSceneGroupTitle(sceneGroupNo))

        'current scene
        lblCurrentScene.Text = String.Format(MessageMgr.GetText("MaintenanceLblCurrentScene"), m_currentSceneNo, _
                                             GetOmittedString(GetSceneTitle(m_currentSceneNo), OMMITSIZE2))

        'selected scene
        txtSelectedSceneTitle.Text = MessageMgr.GetText("MaintenanceLblSelectScene")
        txtSelectSceneTitle.Text = GetSceneTitle(m_selectedSceneNo)
        txtSelectSceneMaker.Text = GetSceneMaker(m_selectedSceneNo)
        txtSelectSceneDescription.Text = GetSceneDescription(m_selectedSceneNo)

    End Sub

    ''' <summary>
    ''' Sets message to the GUI components
    ''' </summary>
    Private Sub SetMessageText()
        Me.Text = MessageMgr.GetText("MaintenanceTitle")

        'menu
        menuFile.Text = MessageMgr.GetText("MenuFile")
        menuClose.Text = MessageMgr.GetText("MenuClose")

        '左側
        lblSceneGroup.Text = MessageMgr.GetText("MaintenanceScenegroup")

        '右側
        lblSelectSceneTitle.Text = MessageMgr.GetText("MaintenanceSceneName")
        lblSelectSceneMaker.Text = MessageMgr.GetText("MaintenanceSceneCreator")
        lblSelectSceneDescription.Text = MessageMgr.GetText("MaintenanceSceneNote")
        btnClose.Text = MessageMgr.GetText("MenuClose")
        btnSgpSwitch.Text = MessageMgr.GetText("MaintenanceSwitch")
        btnSwitch.Text = MessageMgr.GetText("MaintenanceSwitch")
        btnSceneEdit.Text = MessageMgr.GetText("MaintenanceEdit")
        btnSceneEdit.ToolTipText = MessageMgr.GetText("MaintenanceEdit")

        btnEdit.Text = MessageMgr.GetText("MaintenanceEdit")


        'toolstrip
        btnOpen.Text = MessageMgr.GetText("MenuOpen")
        btnOpen.ToolTipText = MessageMgr.GetText("MenuOpen")
        tmenuOpen.Text = MessageMgr.GetText("MenuOpen")

        btnSave.Text = MessageMgr.GetText("MenuSave")
        btnSave.ToolTipText = MessageMgr.GetText("MenuSave")
        tmenuSave.Text = MessageMgr.GetText("MenuSave")

        btnCopy.Text = MessageMgr.GetText("MenuCopy")
        btnCopy.ToolTipText = MessageMgr.GetText("MenuCopy")
        tmenuCopy.Text = MessageMgr.GetText("MenuCopy")

        btnPaste.Text = MessageMgr.GetText("MenuPaste")
        btnPaste.ToolTipText = MessageMgr.GetText("MenuPaste")
        tmenuPaste.Text = MessageMgr.GetText("MenuPaste")

        btnClear.Text = MessageMgr.GetText("MaintenanceClear")
        btnClear.ToolTipText = MessageMgr.GetText("MaintenanceClear")
        tmenuClear.Text = MessageMgr.GetText("MaintenanceClear")


    End Sub
#End Region

#Region "GUI components evnet handlers"
    Private Sub lstScene_DrawItem(ByVal sender As Object, ByVal e As System.Windows.Forms.DrawItemEventArgs) Handles lstScene.DrawItem
        e.DrawBackground()

        ' Index is -1 when the list is empty. The background and focus rectangle are still drawn.
        If e.Index > -1 Then
            Dim brush As Brush = New SolidBrush(e.ForeColor)
            Dim itemString As String = CType(sender, ListBox).Items(e.Index).ToString
            ' The text is shifted right by OMMITSIZE2 (20) pixels. This leaves room for the icon,
            ' which is drawn as a square of the item height (16 at ItemHeight 16).
            e.Graphics.DrawString(itemString, e.Font, _
                                    brush, e.Bounds.X + OMMITSIZE2, e.Bounds.Y)

            ' Only the current scene gets the icon. This depends on m_currentSceneNo, not on the
            ' selection.
            If m_currentSceneNo = e.Index Then

                'draw source icon
                Using icon As Image = My.Resources.Validate
                    e.Graphics.DrawImage(icon, e.Bounds.X, e.Bounds.Y, _
                                         e.Bounds.Height, e.Bounds.Height)
                End Using

            End If


            brush.Dispose()
        End If

        e.DrawFocusRectangle()
    End Sub

    Private Sub pnlBottom_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) _
    Handles pnlBottom.Paint
        Dim cs As Size = Me.pnlBottom.ClientSize

        ' The grip occupies the bottom-right 16x16 pixels of the client area. For a 799x56 client
        ' it starts at (783, 40).
        Dim gripBounds As New Rectangle(cs.Width - SIZEGRIP_SIZE, _
            cs.Height - SIZEGRIP_SIZE, SIZEGRIP_SIZE, SIZEGRIP_SIZE)

        If System.Windows.Forms.Application.RenderWithVisualStyles AndAlso _
            System.Windows.Forms.VisualStyles.VisualStyleRenderer.IsElementDefined( _
            System.Windows.Forms.VisualStyles.VisualStyleElement.Status.Gripper.Normal) Then

            ' The renderer is created once and reused on later paints.
            If m_sizeGripRenderer Is Nothing Then
                m_sizeGripRenderer = New System.Windows.Forms.VisualStyles.VisualStyleRenderer( _
                    System.Windows.Forms.VisualStyles.VisualStyleElement.Status.Gripper.Normal)
            End If

            m_sizeGripRenderer.DrawBackground(e.Graphics, gripBounds)
        Else
            ' Used when visual styles are off or the gripper element is not defined by the current
            ' theme.
            System.Windows.Forms.ControlPaint.DrawSizeGrip(e.Graphics, Me.BackColor, gripBounds)
        End If

    End Sub


    Private Sub pnlBottom_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles pnlBottom.Resize
        ' The grip position depends on the panel size. Without a full repaint, the grip drawn at
        ' the old corner would remain.
        pnlBottom.Invalidate()
    End Sub

#End Region

#Region "Scene load/save"

    ''' <summary>
    ''' Runs on the worker thread started by ProgressForm. The scene number and path come from
    ''' LoadArgs, captured on the UI thread, so the form fields are not read here.
    ''' </summary>
    Private Sub wokerSceneLoad_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
    Handles wokerSceneLoad.DoWork
        '引数を取得する
        Dim args As LoadArgs = DirectCast(e.Argument, LoadArgs)

        'create the result value
        Dim result As New ProgressForm.Result
        ' Success is set on the object already stored in e.Result, so the flag reaches
        ' ProgressForm only if Result is a class.
        e.Result = result

        '読み込み
        Dim errorNo As Integer = LoadScene(args.SceneNo, args.FilePath)

        'エラーチェック
        If errorNo = 0 Then
            result.Success = True
        Else
            result.Success = False
        End If

    End Sub

    ''' <summary>
    ''' Runs on the worker thread started by ProgressForm, so it touches no controls and reads the
    ''' scene number and path only from the SaveArgs passed in.
    ''' </summary>
    Private Sub workerSceneSave_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) _
    Handles workerSceneSave.DoWork
        '引数を取得する
        Dim args As SaveArgs = DirectCast(e.Argument, SaveArgs)

        'create the result value
        Dim result As New ProgressForm.Result
        ' Success is set on the object already stored in e.Result, so the flag reaches
        ' ProgressForm only if Result is a class.
        e.Result = result

        '保存
        Dim errorNo As Integer = SaveScene(args.SceneNo, args.FilePath)

        'エラーチェック
        If errorNo = 0 Then
            result.Success = True
        Else
            result.Success = False
        End If

    End Sub
#End Region

End Class
