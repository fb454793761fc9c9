' Collects how a new scene should be created: the target scene number, one of four creation types,
' and the template, source scene or scene file that type needs. Initialize fills the combo boxes
' once from the scene and template queries, then OnUpdate pushes the fields back into the
' controls. The control event handlers write a field and, except for the file picker, call
' OnUpdate again. m_isSuspend is raised inside both methods so events fired by their own control
' changes return early instead of recursing. The caller reads the results through the read-only
' properties after the dialog closes with OK.
Option Strict On
Option Explicit On

Imports System.IO
Public Class AddNewSceneForm

#Region " [ Constant, Enum ] "
    ''' <summary>シーンファイルの追加タイプ</summary>
    Public Enum CreateType
        [Default]           '新規シーンの追加
        SceneTemplate       'テンプレートシーンを使用
        SceneCopy           'シーンのコピー
        FileLoad            'シーンファイルを読み込み
    End Enum
#End Region

#Region " [ Field ] "
    ''' <summary>
    ''' Template files bound to cmbSceneTemplate; when it is empty, the combo is bound to a message
    ''' string instead.
    ''' </summary>
    Private m_fileList As FileInfo() = Nothing
    ''' <summary>
    ''' Scene numbers of empty scenes; btnOk_Click skips the overwrite warning only when the target
    ''' is in this list.
    ''' </summary>
    Private m_emptySceneList As List(Of Integer) = Nothing
    ''' <summary>
    ''' Titles, not numbers, of existing scenes; SourceSceneNo turns the chosen title into a number.
    ''' </summary>
    Private m_existSceneList As String() = Nothing
    ''' <summary>
    ''' True while Initialize or OnUpdate is changing controls, so handlers ignore the events this
    ''' causes.
    ''' </summary>
    Private m_isSuspend As Boolean = False

    ''' <summary>
    ''' -1 means no scene number is chosen; OnUpdate then leaves cmbSceneNo's selection alone.
    ''' </summary>
    Private m_targetSceneNo As Integer = -1
    Private m_type As CreateType = CreateType.Default
    Private m_sceneTemplate As FileInfo = Nothing
    Private m_sourceScene As String = ""
    Private m_sourceFilePath As String = ""
#End Region

#Region " [ Constructor ] "
    ''' <summary>
    ''' Initialize must run before OnUpdate, because OnUpdate selects items from the data sources
    ''' Initialize binds.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        SetMessageText()
        Initialize()
        OnUpdate()
    End Sub
#End Region

#Region " [ Private Method ] "
    Private Sub SetMessageText()
        Me.Text = MessageMgr.GetText("addNewSceneTitle")

        lblSceneNo.Text = MessageMgr.GetText("lblNewSceneNo")
        grpSceneTemplate.Text = MessageMgr.GetText("lblNewTemplate")
        grpSceneType.Text = MessageMgr.GetText("grpSceneType")
        grpLoadScene.Text = MessageMgr.GetText("grpLoadScene")
        grpCopyScene.Text = MessageMgr.GetText("grpCopyScene")
        rdoDefault.Text = MessageMgr.GetText("rdoDefault")
        rdoLoadScene.Text = MessageMgr.GetText("rdoLoadScene")
        rdoSceneTemplate.Text = MessageMgr.GetText("rdoSceneTemplate")
        rdoCopyScene.Text = MessageMgr.GetText("rdoCopyScene")

        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
    End Sub


    ''' <summary>
    ''' Binds every combo box and sets the default selections while suspended, so no handler
    ''' overwrites the defaults.
    ''' </summary>
    Private Sub Initialize()
        m_isSuspend = True

        ' 新規シーン欄の用意
        m_emptySceneList = New List(Of Integer) ' empty count check用のリスト (m_targetSceneNo 決定のために利用する)
        Dim emptyTitles As String() = Nothing
        ' A return code of 0 is treated as success and null or empty titles are dropped; on any
        ' other code an empty array keeps the loop and binding working.
        Dim rc As Integer = FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(CInt(ComConst.enumSceneSelect.EmptyOnly), emptyTitles)
        If rc = 0 Then
            emptyTitles = Array.FindAll(emptyTitles, Function(title As String) Not String.IsNullOrEmpty(title))
        Else
            emptyTitles = New String() {}
        End If
        ' フレーム数に合わせてデータ追加
        For Each title As String In emptyTitles
            ' Each empty-scene title is converted to its scene number.
            m_emptySceneList.Add(FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(title))
        Next
        '' 全シーン数の用意
        Dim list As New List(Of Integer)()
        ' Lists every number from 0 to count - 1, e.g. a count of 4 gives 0, 1, 2, 3.
        For fNo As Integer = 0 To FZ_PanDAForm.FZ_PanDAForm.GetSceneCount() - 1 ' フレーム数に合わせてデータ追加
            list.Add(fNo)
        Next
        cmbSceneNo.DataSource = list
        ' The first empty scene is preferred so OK needs no confirmation; otherwise the current
        ' scene is used, which will raise the overwrite warning.
        If m_emptySceneList.Count > 0 Then
            m_targetSceneNo = m_emptySceneList.First
        Else
            m_targetSceneNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneNo()
        End If

        ' テンプレートシーンの用意
        m_fileList = Model.GetTemplateFiles()
        ' With no templates, the combo shows a single message string, and SceneTemplate returns an
        ' empty string.
        If m_fileList.Count = 0 Then
            cmbSceneTemplate.DataSource = New String() {MessageMgr.GetText("cmbTemplateNotExist")}
            m_sceneTemplate = Nothing
        Else
            cmbSceneTemplate.DataSource = m_fileList
            m_sceneTemplate = m_fileList.First()
        End If
        ' Selecting while suspended does not reach cmbSceneTemplate_SelectedIndexChanged, so
        ' m_sceneTemplate keeps the value set above.
        cmbSceneTemplate.SelectedIndex = 0
        AdjustDropDownWidth(cmbSceneTemplate) ' ドロップリストのAutoゼロ化対策

        ' コピー元シーンの用意
        m_existSceneList = Nothing
        ' Same filtering as the empty-scene query, applied to existing scenes.
        rc = FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(CInt(ComConst.enumSceneSelect.Ground), m_existSceneList)
        If rc = 0 Then
            m_existSceneList = Array.FindAll(m_existSceneList, Function(title As String) Not String.IsNullOrEmpty(title))
        Else
            m_existSceneList = New String() {}
        End If
        cmbCopyScene.DataSource = m_existSceneList
        ' Left as an empty string when no scene exists, which makes SourceSceneNo return -1.
        If m_existSceneList.Count > 0 Then
            m_sourceScene = m_existSceneList.First
        End If

        ' ロードシーンの定義
        fileLoadScene.Filter = MessageMgr.GetText("FZ-PanDA", "LoadSceneData") & "|*.scn"
        fileLoadScene.FilterIndex = 0
        fileLoadScene.IsImage = False
        fileLoadScene.IsLocalPC = True
        fileLoadScene.IsMem = True
        fileLoadScene.IsUSBMemory = True
        fileLoadScene.PreviewEnabled = False
        fileLoadScene.ExSupportFolder = New String() {"RAMDisk"}
        fileLoadScene.ModeOpen = True
        fileLoadScene.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.SceneFolder)

        ' Handlers react to user changes only from here on.
        m_isSuspend = False
    End Sub
   
    ''' <summary>
    ''' Rebuilds the control state from the fields, so it can be called after any field change.
    ''' </summary>
    Private Sub OnUpdate()
        m_isSuspend = True

        ' A matching selection only happens when the number is among the 0 to count - 1 items.
        If m_targetSceneNo <> -1 Then
            cmbSceneNo.SelectedItem = m_targetSceneNo
        End If

        grpSceneType.SuspendLayout()
        ' Each type shows exactly its own option group and checks exactly its own radio button;
        ' the default type hides all three groups.
        Select Case m_type
            Case CreateType.Default
                grpSceneTemplate.Visible = False
                grpCopyScene.Visible = False
                grpLoadScene.Visible = False

                rdoDefault.Checked = True
                rdoSceneTemplate.Checked = False
                rdoCopyScene.Checked = False
                rdoLoadScene.Checked = False

            Case CreateType.SceneTemplate
                grpSceneTemplate.Visible = True
                grpCopyScene.Visible = False
                grpLoadScene.Visible = False

                rdoDefault.Checked = False
                rdoSceneTemplate.Checked = True
                rdoCopyScene.Checked = False
                rdoLoadScene.Checked = False

            Case CreateType.SceneCopy
                grpCopyScene.Visible = True
                grpSceneTemplate.Visible = False
                grpLoadScene.Visible = False

                rdoDefault.Checked = False
                rdoSceneTemplate.Checked = False
                rdoCopyScene.Checked = True
                rdoLoadScene.Checked = False

            Case CreateType.FileLoad
                grpLoadScene.Visible = True
                grpSceneTemplate.Visible = False
                grpCopyScene.Visible = False

                rdoDefault.Checked = False
                rdoSceneTemplate.Checked = False
                rdoCopyScene.Checked = False
                rdoLoadScene.Checked = True
        End Select
        grpSceneType.ResumeLayout()

        '' テンプレートシーン入れ物選択の無効化
        '=======================================
        rdoSceneTemplate.Visible = False

        ' コピー元シーンの選択
        If Not String.IsNullOrEmpty(m_sourceScene) Then
            cmbCopyScene.SelectedItem = m_sourceScene
        End If

        ' 読み込みシーンファイルパスの設定
        If fileLoadScene.FileName <> m_sourceFilePath Then
            fileLoadScene.FileName = m_sourceFilePath
        End If
        m_isSuspend = False
    End Sub

    ''' <summary>
    ''' Sets the drop-down width to the larger of the combo width and the widest item text, e.g. a
    ''' 120 px combo with a 180 px longest item gets 180.
    ''' </summary>
    Private Sub AdjustDropDownWidth(ByVal cmb As ComboBox)
        Dim itemWidth As Integer = cmb.Width
        Using g As Graphics = cmb.CreateGraphics()
            For Each item As Object In cmb.Items
                itemWidth = Math.Max(itemWidth, CInt(g.MeasureString(item.ToString(), cmb.Font).Width))
            Next
        End Using

        cmb.DropDownWidth = itemWidth
    End Sub

#End Region

#Region " [ Public Property ] "
    Public ReadOnly Property TargetSceneNo As Integer
        Get
            Return m_targetSceneNo
        End Get
    End Property
    Public ReadOnly Property SceneType As CreateType
        Get
            Return m_type
        End Get
    End Property

    ''' <summary>
    ''' Returns only the file name, not the full path, and an empty string when no template is
    ''' chosen.
    ''' </summary>
    Public ReadOnly Property SceneTemplate As String
        Get
            If m_sceneTemplate Is Nothing Then Return ""
            Return m_sceneTemplate.Name
        End Get
    End Property
    ''' <summary>
    ''' Resolves the stored title to a number on each read; -1 when no source scene is chosen.
    ''' </summary>
    Public ReadOnly Property SourceSceneNo As Integer
        Get
            If String.IsNullOrEmpty(m_sourceScene) Then Return -1
            Return FZ_PanDAForm.FZ_PanDAForm.GetSelectedSceneNo(m_sourceScene)
        End Get
    End Property
    Public ReadOnly Property SourceFilePath As String
        Get
            Return m_sourceFilePath
        End Get
    End Property

#End Region

#Region " [ Event Handler ] "

    ''' <summary>
    ''' Any target outside the empty list, including -1, asks for confirmation; any answer but Yes
    ''' keeps the dialog open.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If Not m_emptySceneList.Contains(m_targetSceneNo) Then ' 既存の空フレームに追加ではない場合、上書き警告を出す
            If MessageMgr.ShowConfirmDialog(Me, String.Format(MessageMgr.GetText("messageSceneOverrideConfirm"), m_targetSceneNo), New String() {}, "SaveOverwriteTitle") <> Windows.Forms.DialogResult.Yes Then Return
        End If
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Only the radio that became checked acts, so switching type runs OnUpdate once, not once for
    ''' the unchecked radio too.
    ''' </summary>
    Private Sub rdoDefault_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDefault.CheckedChanged
        If m_isSuspend Then Return
        If rdoDefault.Checked Then
            m_type = CreateType.Default
            OnUpdate()
        End If
    End Sub

    Private Sub rdoSceneTemplate_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSceneTemplate.CheckedChanged
        If m_isSuspend Then Return
        If rdoSceneTemplate.Checked Then
            m_type = CreateType.SceneTemplate
            OnUpdate()
        End If
    End Sub

    Private Sub rdoCopyScene_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCopyScene.CheckedChanged
        If m_isSuspend Then Return
        If rdoCopyScene.Checked Then
            m_type = CreateType.SceneCopy
            OnUpdate()
        End If
    End Sub

    Private Sub rdoLoadScene_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLoadScene.CheckedChanged
        If m_isSuspend Then Return
        If rdoLoadScene.Checked Then
            m_type = CreateType.FileLoad
            OnUpdate()
        End If
    End Sub
    ''' <summary>
    ''' A non-numeric selection clears the target to -1.
    ''' </summary>
    Private Sub cmbSceneNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSceneNo.SelectedIndexChanged
        If m_isSuspend Then Return
        If IsNumeric(cmbSceneNo.SelectedItem) Then
            m_targetSceneNo = CInt(cmbSceneNo.SelectedItem)
        Else
            m_targetSceneNo = -1
        End If

        OnUpdate()
    End Sub

    Private Sub cmbSceneTemplate_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSceneTemplate.SelectedIndexChanged
        If m_isSuspend Then Return
        ' The message string shown when no templates exist is not a FileInfo, so it clears the
        ' template.
        If TypeOf (cmbSceneTemplate.SelectedItem) Is FileInfo Then
            m_sceneTemplate = DirectCast(cmbSceneTemplate.SelectedItem, FileInfo)
        Else
            m_sceneTemplate = Nothing
        End If
        OnUpdate()
    End Sub
    Private Sub cmbCopyScene_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCopyScene.SelectedIndexChanged
        If m_isSuspend Then Return
        m_sourceScene = DirectCast(cmbCopyScene.SelectedItem, String)
        OnUpdate()
    End Sub
    ''' <summary>
    ''' Only stores the path; no OnUpdate is needed because the picker already shows it.
    ''' </summary>
    Private Sub fileLoadScene_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fileLoadScene.ValueChanged
        If m_isSuspend Then Return
        m_sourceFilePath = fileLoadScene.FileName
    End Sub
#End Region

End Class
