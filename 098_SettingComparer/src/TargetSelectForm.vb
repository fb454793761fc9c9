' Shows a dialog for picking a target: an INI file, a CSV file, or scene data taken either from an
' SCN file or from another scene in a list. The constructor creates the file browser, and Load
' fills the captions and scene list once. After that, each change of type or radio button runs
' DisplayUpdate, which shows the matching controls and sets the browser filter. The browse button
' stores the full path in m_path, and OK checks it against the chosen type before setting
' SelectResult and closing. Callers then read Type, AccessType, DstFilePath and ScnNo.
Imports System.IO

Public Class TargetSelectForm

    ''' <summary>
    ''' The member order must match the order in which SetMessageText adds items to cmbTargetType,
    ''' because btnOK_Click assigns SelectedIndex straight to m_type (0 SystemSetting, 1 SystemVal,
    ''' 2 SceneData).
    ''' </summary>
    Public Enum TargetType
        SystemSetting
        SystemVal
        SceneData
    End Enum

    ''' <summary>
    ''' Is True only when btnOK_Click passes every check; Cancel sets it False.
    ''' </summary>
    Public SelectResult As Boolean
    Private m_type As TargetType
    ''' <summary>
    ''' Is 0 when the target is a file at m_path and 1 when it is a scene picked from cmbDstScene.
    ''' </summary>
    Private m_accessType As Integer
    ''' <summary>
    ''' Holds the full folder-plus-file path from the browser, while the text box shows only the
    ''' file name; changing the target type clears it.
    ''' </summary>
    Private m_path As String
    Private m_scnNo As String
    ''' <summary>
    ''' Makes Load's one-time setup run once even if the form is loaded again, so items are not
    ''' added to the combos twice.
    ''' </summary>
    Private m_isInitialized As Boolean = False

    Private m_fileDialog As FZ_CustomControl.FileExplorer

    Public ReadOnly Property Type() As TargetType
        Get
            Return m_type
        End Get
    End Property

    Public ReadOnly Property DstFilePath() As String
        Get
            Return m_path
        End Get
    End Property

    Public ReadOnly Property AccessType() As Integer
        Get
            Return m_accessType
        End Get
    End Property

    ''' <summary>
    ''' Converts the stored scene text to Integer; the value is set only on the scene-list branch of
    ''' btnOK_Click.
    ''' </summary>
    Public ReadOnly Property ScnNo() As Integer
        Get
            Return m_scnNo
        End Get
    End Property

    Public Sub New()

        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        m_fileDialog = New FZ_CustomControl.FileExplorer
    End Sub

    ''' <summary>
    ''' Each failure shows a message and returns with the form still open, so the user can correct
    ''' the choice.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        m_type = cmbTargetType.SelectedIndex

        ' An SCN file check is case-insensitive: for "D:\data\A.SCN", GetExtension gives ".SCN",
        ' which matches ".scn".
        If cmbTargetType.SelectedIndex = 2 Then
            ' シーンデータ
            If radioButtonEx_DstFile.Checked Then
                ' ファイル
                If Not String.Equals(Path.GetExtension(m_path), ".scn", StringComparison.OrdinalIgnoreCase) Or ExternalLibAccessor.IsExistFile(m_path) = False Then
                    ' SCNファイルでない、ファイルが存在しない場合はError
                    StatusManager.ContinueError("MessageErrorSelectFile", Me)
                    Exit Sub
                End If

                Dim no As Integer
                ' A negative result means the data has no empty scene at its end, and the file
                ' branch requires one.
                no = ExternalLibAccessor.GetLastEmptySceneNo
                If no < 0 Then
                    ' 末尾が空きシーンでない場合はError
                    StatusManager.ContinueError("MessageErrorNotFoundEmptyScene", Me)
                    Exit Sub
                End If

                no = ExternalLibAccessor.GetSceneNo
                ' Rejects the case where the current scene is that trailing empty scene.
                If no = ExternalLibAccessor.GetLastEmptySceneNo Then
                    ' 末尾シーンを選択している場合はError
                    StatusManager.ContinueError("MessageErrorSelectLastScene", Me)
                    Exit Sub
                End If

                m_accessType = 0
            Else
                ' シーン
                m_accessType = 1
                ' With no scenes listed, the sub returns without a message and the form stays
                ' open.
                If cmbDstScene.Items.Count <= 0 Then
                    Exit Sub
                End If
                Dim srcNo As Integer
                srcNo = ExternalLibAccessor.GetSceneNo
                ' The chosen scene must differ from the current one, since a scene cannot be
                ' compared with itself.
                If srcNo = ExternalLibAccessor.GetSelectedSceneNo(cmbDstScene) Then
                    ' 比較元と同じシーンを選んだ場合はError
                    StatusManager.ContinueError("MessageErrorSelectSameScene", Me)
                    Exit Sub
                End If

                m_scnNo = ExternalLibAccessor.GetSelectedSceneNo(cmbDstScene)

            End If
        ElseIf cmbTargetType.SelectedIndex = 0 Then
            ' システムセット情報
            If Not String.Equals(Path.GetExtension(m_path), ".ini", StringComparison.OrdinalIgnoreCase) Or ExternalLibAccessor.IsExistFile(m_path) = False Then
                ' INIファイルではない、ファイルが存在しない場合はError
                StatusManager.ContinueError("MessageErrorSelectFile", Me)
                Exit Sub
            End If
            m_accessType = 0
        Else
            ' システム変数情報
            If Not String.Equals(Path.GetExtension(m_path), ".csv", StringComparison.OrdinalIgnoreCase) Or ExternalLibAccessor.IsExistFile(m_path) = False Then
                ' CSVファイルではない、ファイルが存在しない場合はError
                StatusManager.ContinueError("MessageErrorSelectFile", Me)
                Exit Sub
            End If
            m_accessType = 0
        End If

        SelectResult = True
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        SelectResult = False
        Me.Close()
    End Sub

    Private Sub TargetSelectForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' SetMessageText has to run before SelectedIndex is set, because it adds the combo items
        ' that the index refers to and opens the text data that DisplayUpdate reads.
        If m_isInitialized = False Then
            SetMessageText()
            ExternalLibAccessor.GetSceneTitle(1, cmbDstScene)
            ' Setting the index raises SelectedIndexChanged, which resets the browser folder and
            ' path and runs DisplayUpdate; m_fileDialog must already exist, which is why the
            ' constructor creates it.
            cmbTargetType.SelectedIndex = 2
            If cmbDstScene.Items.Count > 0 Then
                cmbDstScene.SelectedIndex = 0
            End If
            m_fileDialog.FilterIndex = 0
            m_fileDialog.ExSupportFolder = {"RAMDisk"}
            m_fileDialog.IsImage = False
            m_fileDialog.IsLocalPC = True
            m_fileDialog.IsMem = True
            m_fileDialog.IsUSBMemory = True
            m_fileDialog.ShowLoggingImage = False
            m_fileDialog.PreviewEnabled = False
            m_fileDialog.ModeOpen = True
            m_fileDialog.ShowInTaskbar = False
            m_fileDialog.MinimizeBox = False
            m_fileDialog.MaximizeBox = False
            m_fileDialog.ControlBox = False
            m_fileDialog.RootFolder = ExternalLibAccessor.GetRootFolderPath
            m_fileDialog.SelectedFolder = ExternalLibAccessor.GetDefaultPath

            ' Clearing the box raises TextChanged, which sets the tooltip to the current m_path.
            TextBox_DstPath.Text = ""
            m_isInitialized = True
        End If
        ' Runs on every Load, not just the first, so a reopened form shows controls that match the
        ' current selection.
        DisplayUpdate()
    End Sub

    Private Sub SetMessageText()
        ' Loads the text table that every GetText lookup in this form depends on.
        Me.OpenTextData("SettingComparer")

        cmbTargetType.Items.Add(Me.GetText("SystemSetting"))
        cmbTargetType.Items.Add(Me.GetText("SystemVal"))
        cmbTargetType.Items.Add(Me.GetText("SceneData"))


        ' キャプション設定
        Me.Text = Me.GetText("TargetSelectTitle")
        '　各種ラベルの設定
        labelEx_Type.Text = Me.GetText("TargetType")
        GroupPanel1.TitleText = Me.GetText("TargetGroupBox")
        labelEx_DstFile.Text = Me.GetText("TargetFileName")
        radioButtonEx_DstScene.Text = Me.GetText("TargetScnData")
        btnOK.Text = Me.GetText("OK")
        btnCancel.Text = Me.GetText("Cancel")
    End Sub

#Region " 対象選択切り替え処理 "
    Private Sub cmbTargetType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbTargetType.SelectedIndexChanged
        ' Clears the path so a file picked for one target type cannot carry over to another; the
        ' browser starts again at the default folder.
        m_fileDialog.SelectedFolder = ExternalLibAccessor.GetDefaultPath
        m_fileDialog.SelectedFile = ""
        m_path = ""
        TextBox_DstPath.Text = ""
        DisplayUpdate()
    End Sub

    Private Sub labelEx_DstFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles labelEx_DstFile.Click
        ' Lets a click on the label select the file option. If the radio was already checked,
        ' CheckedChanged does not fire, so DisplayUpdate is called here directly.
        radioButtonEx_DstFile.Checked = True
        DisplayUpdate()
    End Sub

    Private Sub radioButtonEx_Dst_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles radioButtonEx_DstFile.CheckedChanged, radioButtonEx_DstScene.CheckedChanged
        DisplayUpdate()
    End Sub

    Private Sub DisplayUpdate()
        ' The file path box is enabled for every type; only scene data offers the radio choice
        ' between a file and the scene list.
        If cmbTargetType.SelectedIndex = 2 Then
            ' シーンデータの場合
            ' コントロールの表示設定
            radioButtonEx_DstFile.Visible = True
            radioButtonEx_DstScene.Visible = True
            cmbDstScene.Visible = True
            ' コントロールの状態設定
            If radioButtonEx_DstFile.Checked Then
                TextBox_DstPath.Enabled = True
                TextBox_DstPath.BackColor = Color.White
                btnFileSelect.Enabled = True
                cmbDstScene.Enabled = False
            Else
                TextBox_DstPath.Enabled = False
                TextBox_DstPath.BackColor = SystemColors.Control
                btnFileSelect.Enabled = False
                cmbDstScene.Enabled = True
            End If
            ' The filter uses "caption|pattern" form, so only files with the type's extension are
            ' listed; FilterIndex is reset each time the filter changes.
            m_fileDialog.Filter = Me.GetText("FileSCN") & "|*.scn"
            m_fileDialog.FilterIndex = 0
        ElseIf cmbTargetType.SelectedIndex = 0 Then
            ' システムセット情報
            ' コントロールの表示設定
            radioButtonEx_DstFile.Visible = False
            radioButtonEx_DstScene.Visible = False
            cmbDstScene.Visible = False
            ' コントロールの状態設定
            TextBox_DstPath.Enabled = True
            TextBox_DstPath.BackColor = Color.White
            btnFileSelect.Enabled = True
            m_fileDialog.Filter = Me.GetText("FileIni") & "|*.ini"
            m_fileDialog.FilterIndex = 0
        Else
            ' システム変数情報
            ' コントロールの表示設定
            radioButtonEx_DstFile.Visible = False
            radioButtonEx_DstScene.Visible = False
            cmbDstScene.Visible = False
            ' コントロールの状態設定
            TextBox_DstPath.Enabled = True
            TextBox_DstPath.BackColor = Color.White
            btnFileSelect.Enabled = True
            m_fileDialog.Filter = Me.GetText("FileCSV") & "|*.csv"
            m_fileDialog.FilterIndex = 0
        End If

    End Sub

#End Region
    ' ファイル参照ボタン処理
    Private Sub btnFileSelect_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnFileSelect.Click
        If m_fileDialog.ShowDialog = Windows.Forms.DialogResult.OK Then
            ' m_path is set before the text box changes so that TextChanged puts the new full path
            ' in the tooltip; for example, folder "D:\data" with file "a.scn" gives
            ' "D:\data\a.scn", while the box shows "a.scn".
            m_path = Path.Combine(m_fileDialog.SelectedFolder, m_fileDialog.SelectedFile)
            TextBox_DstPath.Text = m_fileDialog.SelectedFile
            ' Moves the caret to the end so the tail of a long file name stays visible.
            TextBox_DstPath.SelectionStart = TextBox_DstPath.Text.Length
        End If
    End Sub

    Private Sub TextBox_DstPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox_DstPath.TextChanged
        ' The tooltip shows the full path, which the text box does not show.
        ToolTip1.SetToolTip(TextBox_DstPath, m_path)
    End Sub
End Class
