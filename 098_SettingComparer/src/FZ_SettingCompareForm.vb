' Shows a side-by-side comparison of a source and a destination target of one of three kinds,
' chosen by m_compareType: system settings, system variables or scene data. The first constructor
' stores the comparison settings, and Load then sets the localized texts, records the current
' scene number and calls Compare. Compare builds the two TargetData objects, hands them and the
' grids for that kind to CompareManager, and calls Update. The file select button can replace the
' destination and run Compare again. When the form closes, the scene recorded at load is restored
' if it has changed.
Imports FZ_FormBase
Imports FZ_CustomControl
Imports FZ_PanDAForm

Public Partial Class FZ_SettingCompareForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "フィールド"
    ''' <summary>
    ''' Created once in the first constructor and given new data by each Compare that reaches its
    ''' Initialize call; the compare and search buttons reuse it.
    ''' </summary>
    Private m_compareManager As CompareManager

    '設定値保持フィールド
    Private m_compareType As Integer
    ''' <summary>
    ''' An access type of 0 means the target is read from its file path; any other value takes the
    ''' non-file branch in Compare.
    ''' </summary>
    Private m_srcAccessType As Integer
    Private m_srcTargetFilePath As String
    Private m_srcScnNo As Integer

    Private m_dstAccessType As Integer
    Private m_dstTargetFilePath As String
    Private m_dstScnNo As Integer

    ''' <summary>
    ''' May be Nothing. Load then hides btnFileSelect, so its click handler is only reachable when
    ''' this form exists.
    ''' </summary>
    Private m_targetSelectForm As TargetSelectForm
    Private m_src As TargetData
    Private m_dst As TargetData
    ''' <summary>
    ''' Scene number captured in Load and compared with the live scene number in FormClosed.
    ''' </summary>
    Private m_currentScnNo As Integer
#End Region

#Region "??????"
    ''' <summary>
    ''' The result starts as Abort and becomes OK only through btnClose. The form is registered with
    ''' StatusManager before its controls are created.
    ''' </summary>
    Public Sub New(ByVal compareType As Integer, ByVal srcAccessType As Integer, ByVal srcTargetFilePath As String, ByVal srcScnNo As Integer, ByVal dstAccessType As Integer, ByVal dstTargetFilePath As String, ByVal dstScnNo As Integer, ByVal targetSelectForm As TargetSelectForm)
        m_compareType = compareType
        m_srcAccessType = srcAccessType
        m_srcTargetFilePath = srcTargetFilePath
        m_srcScnNo = srcScnNo
        m_dstAccessType = dstAccessType
        m_dstTargetFilePath = dstTargetFilePath
        m_dstScnNo = dstScnNo
        m_targetSelectForm = targetSelectForm
        m_compareManager = New CompareManager()
        Me.DialogResult = Windows.Forms.DialogResult.Abort
        StatusManager.AddVisibleForm(Me)
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Error-only path: no comparison settings are stored here. The message goes to
    ''' StatusManager.FileLoadError after the form has been registered.
    ''' </summary>
    Public Sub New(ByVal errorStr As String)
        InitializeComponent()
        StatusManager.AddVisibleForm(Me)
        StatusManager.FileLoadError(errorStr, Nothing)
    End Sub

    Private WithEvents _OptionEvent As FZ_PanDAForm.OptionEvent
#End Region

#Region "???̃C?x???g?n???h???["
    Private Sub FZ_SettingCompareForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        _OptionEvent = New FZ_PanDAForm.OptionEvent
        _OptionEvent.userForm = Me

        ' With no selector form, a different target cannot be chosen, so the button is hidden.
        If m_targetSelectForm Is Nothing Then
            btnFileSelect.Visible = False
        End If

        If m_compareType = 0 Then
            btnCompare.Visible = False
        Else
            btnCompare.Visible = True
        End If

        ' The text data is opened first, and Compare also reads its labels through GetText.
        SetMessageText()
        ' Captured before Compare, which may build scene data, so FormClosed has the scene that
        ' was current when the form opened.
        m_currentScnNo = ExternalLibAccessor.GetSceneNo()
        Compare()
    End Sub

    Private Sub OptionEventProc(ByVal eventNo As Integer, ByVal parameter As Integer) Handles _OptionEvent.OptionEvent
        ' And evaluates both operands. Any other event number or parameter falls through with no
        ' action.
        If eventNo = 513 And parameter = 1 Then
            StatusManager.RemoteDisconnectError(Nothing)
            Exit Sub
        End If
    End Sub
#End Region

#Region "P̋??\"
    Private Sub SetMessageText()
        ' Each GetText below reads from the "SettingComparer" text data opened here.
        Me.OpenTextData("SettingComparer")

        Me.Text = GetText("MainTitle")
        btnFileSelect.Text = GetText("FileSelect")
        btnCompare.Text = GetText("Compare")
        btnClose.Text = GetText("Close")
        TabPage_Flow.Text = GetText("Flow")
        TabPage_scnVariable.Text = GetText("SceneVal")
    End Sub

    ''' <summary>
    ''' Replaces m_src and m_dst, then sets which grid is visible. The grid for kinds 0 and 1 is
    ''' visible directly, and the tab control is visible for scene data. Labels and Update run only
    ''' when the Select Case completes without an early Exit Sub.
    ''' </summary>
    Private Sub Compare()
        Dim kindName As String = ""
        Dim srcName As String = ""
        Dim dstName As String = ""

        Select Case m_compareType
            Case 0
                ' Cleared before either SystemSetting is built. Only the system-setting kind
                ' clears it.
                SystemSettingSectionInfo.Info.Clear()
                kindName = Me.GetText("SystemSettingTitle")
                dstName = System.IO.Path.GetFileName(m_dstTargetFilePath)
                m_dst = New SystemSetting(m_dstTargetFilePath)
                ' With a non-file source, the parameterless constructor is used and the label
                ' shows a loading text instead of a file name.
                If m_srcAccessType = 0 Then
                    srcName = System.IO.Path.GetFileName(m_srcTargetFilePath)
                    m_src = New SystemSetting(m_srcTargetFilePath)
                Else
                    srcName = Me.GetText("TargetInfoLoading")
                    m_src = New SystemSetting()
                End If
                ' Only one grid is passed for this kind. The second grid argument is Nothing, and
                ' parent is not set on the source here, unlike kinds 1 and 2.
                m_compareManager.Initialize(m_src, m_dst, dataGridViewSystemSetting, Nothing)
                dataGridViewSystemSetting.Visible = True
                dataGridViewSystemVariable.Visible = False
                TabControl1.Visible = False
            Case 1
                kindName = Me.GetText("SystemValTitle")
                If m_srcAccessType = 0 Then
                    srcName = System.IO.Path.GetFileName(m_srcTargetFilePath)
                    m_src = New SystemVariable(m_srcTargetFilePath)
                Else
                    srcName = Me.GetText("TargetInfoLoading")
                    m_src = New SystemVariable()
                End If
                dstName = System.IO.Path.GetFileName(m_dstTargetFilePath)
                m_dst = New SystemVariable(m_dstTargetFilePath)
                m_src.parent = Me
                m_compareManager.Initialize(m_src, m_dst, dataGridViewSystemVariable, Nothing)

                dataGridViewSystemSetting.Visible = False
                dataGridViewSystemVariable.Visible = True
                TabControl1.Visible = False
            Case 2
                kindName = Me.GetText("SceneDataTitle")
                ' For scene data, the destination may come from a file or from a scene number. A
                ' file whose SceneData reports a negative ScnNo stops the comparison.
                If m_dstAccessType = 0 Then
                    dstName = System.IO.Path.GetFileName(m_dstTargetFilePath)
                    m_dst = New SceneData(m_dstTargetFilePath)
                    ' This narrowing assignment relies on m_dst having just been built as
                    ' SceneData.
                    Dim sd As SceneData = m_dst
                    If sd.ScnNo < 0 Then
                        ' Example: a destination file yielding ScnNo -1 reports the error and
                        ' exits. m_dst has already been replaced, but the manager, labels and
                        ' grids keep their previous state.
                        StatusManager.NotContinueError("MessageErrorNotFoundEmptyScene", Nothing)
                        Exit Sub
                    End If
                Else
                    dstName = ExternalLibAccessor.GetSceneTitle(m_dstScnNo)
                    ' The destination passes False and the source passes True as the second
                    ' argument. The title is read by scene number rather than from a file name.
                    m_dst = New SceneData(m_dstScnNo, False)
                End If
                If m_srcAccessType = 0 Then
                    srcName = System.IO.Path.GetFileName(m_srcTargetFilePath)
                    m_src = New SceneData(m_srcTargetFilePath)
                    Dim sd As SceneData = m_src
                    If sd.ScnNo < 0 Then
                        StatusManager.NotContinueError("MessageErrorNotFoundEmptyScene", Nothing)
                        Exit Sub
                    End If
                Else
                    srcName = ExternalLibAccessor.GetSceneTitle(m_srcScnNo)
                    m_src = New SceneData(m_srcScnNo, True)
                End If
                m_src.parent = Me
                ' Scene data uses two grids, the flow grid and the scene-variable grid, both shown
                ' inside TabControl1.
                m_compareManager.Initialize(m_src, m_dst, dataGridViewScnData, dataGridViewSceneVariable)
                dataGridViewSystemSetting.Visible = False
                dataGridViewSystemVariable.Visible = False
                TabControl1.Visible = True
            Case Else
                Exit Sub
        End Select
        ' The label texts are prefixed with localized headings before the final Update fills the
        ' grids.
        LabelEx_Kind.Text = kindName
        LabelSrcTitle.Text = Me.GetText("SrcInfoTitle") & srcName
        LabelDstTitle.Text = Me.GetText("DstInfoTitle") & dstName
        m_compareManager.Update()
    End Sub

    Private Sub btnFileSelect_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnFileSelect.Click
        ' The dialog is modal. Only a true SelectResult changes anything, and a cancel leaves the
        ' current comparison on screen.
        m_targetSelectForm.ShowDialog()

        Dim result = m_targetSelectForm.SelectResult
        If result = False Then
            Exit Sub
        End If

        ' Only the comparison kind and the destination settings come from the selector. The source
        ' path and access type keep their constructor values, while the source scene number is
        ' refreshed to the current scene.
        m_compareType = CInt(m_targetSelectForm.Type)
        m_dstTargetFilePath = m_targetSelectForm.DstFilePath
        m_dstAccessType = m_targetSelectForm.AccessType
        m_dstScnNo = m_targetSelectForm.ScnNo
        m_srcScnNo = ExternalLibAccessor.GetSceneNo()

        If m_compareType = 0 Then
            btnCompare.Visible = False
        Else
            btnCompare.Visible = True
        End If
        Compare()
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        ' Only this button sets OK. Other ways of closing leave the Abort set in the constructor.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCompare_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCompare.Click
        ' Runs the manager's Update again on the data from the last Compare, without rebuilding
        ' the targets.
        m_compareManager.Update()
    End Sub

    Private Sub FZ_SettingCompareForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Dim sceneNo = ExternalLibAccessor.GetSceneNo()
        ' ChangeScene is called only when the live scene differs from the one recorded in Load.
        If m_currentScnNo <> sceneNo Then
            ExternalLibAccessor.ChangeScene(m_currentScnNo)
        End If
    End Sub

    ''' <summary>
    ''' While a variable cell's editor is shown, every button that could reload, search or close is
    ''' disabled. CellEndEdit re-enables them, so the two handlers must stay paired.
    ''' </summary>
    Private Sub dataGridViewSystemVariable_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dataGridViewSystemVariable.EditingControlShowing
        btnFileSelect.Enabled = False
        btnCompare.Enabled = False
        btnSearchUp.Enabled = False
        btnSearchDown.Enabled = False
        btnClose.Enabled = False
    End Sub
    Private Sub dataGridViewSystemVariable_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridViewSystemVariable.CellEndEdit
        btnFileSelect.Enabled = True
        btnCompare.Enabled = True
        btnSearchUp.Enabled = True
        btnSearchDown.Enabled = True
        btnClose.Enabled = True
    End Sub
    Private Sub dataGridViewSceneVariable_EditingControlShowing(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewEditingControlShowingEventArgs) Handles dataGridViewSceneVariable.EditingControlShowing
        btnFileSelect.Enabled = False
        btnCompare.Enabled = False
        btnSearchUp.Enabled = False
        btnSearchDown.Enabled = False
        btnClose.Enabled = False
    End Sub
    Private Sub dataGridViewSceneVariable_CellEndEdit(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dataGridViewSceneVariable.CellEndEdit
        btnFileSelect.Enabled = True
        btnCompare.Enabled = True
        btnSearchUp.Enabled = True
        btnSearchDown.Enabled = True
        btnClose.Enabled = True
    End Sub

    ''' <summary>
    ''' Each width change forces a full repaint of the grid concerned.
    ''' </summary>
    Private Sub dataGridViewScnData_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dataGridViewScnData.ColumnWidthChanged
        dataGridViewScnData.Refresh()
    End Sub
    Private Sub dataGridViewSceneVariable_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dataGridViewSceneVariable.ColumnWidthChanged
        dataGridViewSceneVariable.Refresh()
    End Sub
    Private Sub dataGridViewSystemVariable_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dataGridViewSystemVariable.ColumnWidthChanged
        dataGridViewSystemVariable.Refresh()
    End Sub
    Private Sub dataGridViewSystemSetting_ColumnWidthChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewColumnEventArgs) Handles dataGridViewSystemSetting.ColumnWidthChanged
        dataGridViewSystemSetting.Refresh()
    End Sub

    Private Sub btnSearchUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchUp.Click
        ' For scene data, the selected tab index tells the manager which of the two grids to
        ' search. The single-grid kinds always pass 0.
        If m_compareType = 2 Then
            m_compareManager.SearchUp(TabControl1.SelectedIndex)
        Else
            m_compareManager.SearchUp(0)
        End If
    End Sub
    Private Sub btnSearchDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchDown.Click
        If m_compareType = 2 Then
            m_compareManager.SearchDown(TabControl1.SelectedIndex)
        Else
            m_compareManager.SearchDown(0)
        End If
    End Sub
#End Region

End Class
