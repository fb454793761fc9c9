''' <summary>
''' Shows the stored title, template, creator and note for one scene number, and lets the user edit
''' the title, creator and note. A single mode field drives the form. Each button handler sets that
''' field and then calls OnUpdate, which rebuilds the controls and reloads values from the scene
''' store, so every state change passes through that one method. Confirmed edits are written back
''' with SetSceneData before the reload.
''' </summary>
Public Class SceneInfoForm
    Inherits FZ_PanDAForm.FZ_PanDAForm


    Public Enum Mode
        View = 0
        Edit
    End Enum

    Private m_sceneNo As Integer
    ''' <summary>
    ''' Starts in View, and only the button handlers change it.
    ''' </summary>
    Private m_mode As Mode = Mode.View

    Public Sub New(ByVal targetSceneNo As Integer)

        InitializeComponent()
        SetMessageText()
        ' Must be assigned before OnUpdate, which uses it for the caption and every data lookup.
        m_sceneNo = targetSceneNo
        OnUpdate()

    End Sub

    Private Sub SetMessageText()

        btnEdit.Text = MessageMgr.GetText("MaintenanceEdit")
        btnEdit.ToolTipText = MessageMgr.GetText("MaintenanceEdit")
        btnOk.Text = MessageMgr.GetText("MenuOK")
        btnOk.ToolTipText = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
        btnCancel.ToolTipText = MessageMgr.GetText("MenuCancel")

        btnClose.Text = MessageMgr.GetText("MenuClose")

        lblSceneName.Text = MessageMgr.GetText("MaintenanceSceneName")

        lblTemplate.Text = MessageMgr.GetText("menuSceneTemplate")
        lblCreator.Text = MessageMgr.GetText("MaintenanceSceneCreator")
        lblNote.Text = MessageMgr.GetText("MaintenanceSceneNote")

    End Sub

    Private Sub OnUpdate()


        ' For scene 3 titled "Intro", the caption is the localized title text followed by
        ' "(3.Intro)".
        Me.Text = MessageMgr.GetText("sceneInfoTitle") & "(" & m_sceneNo.ToString & "." & GetSceneTitle(m_sceneNo) & ")"

        Select Case m_mode
            ' Read-only text boxes show the values, and the editable boxes are locked.
            Case Mode.View
                btnEdit.Visible = True
                btnOk.Visible = False
                btnCancel.Visible = False

                txtScene.Visible = True
                txtTemplate.Visible = True
                txtCreator.Visible = True
                txtNote.Visible = True

                skbScene.ReadOnly = True
                skbCreator.ReadOnly = True
                skbNote.ReadOnly = True

                btnClose.Enabled = True

                txtScene.Text = GetSceneTitle(m_sceneNo)
                GetSceneData(m_sceneNo, "sceneTemplate", txtTemplate.Text)
                txtCreator.Text = GetSceneMaker(m_sceneNo)
                txtNote.Text = GetSceneDescription(m_sceneNo)

            ' The scene, creator and note text boxes are hidden so the editable boxes show in
            ' their place. Close stays disabled until Ok or Cancel returns the form to View.
            Case Mode.Edit
                btnEdit.Visible = False
                btnOk.Visible = True
                btnCancel.Visible = True

                txtScene.Visible = False
                txtTemplate.Visible = True
                txtCreator.Visible = False
                txtNote.Visible = False

                skbScene.ReadOnly = False
                skbCreator.ReadOnly = False
                skbNote.ReadOnly = False

                btnClose.Enabled = False

                GetSceneData(m_sceneNo, "sceneTitle", skbScene.TextString)
                GetSceneData(m_sceneNo, "sceneTemplate", txtTemplate.Text)
                GetSceneData(m_sceneNo, "sceneMaker", skbCreator.TextString)
                GetSceneData(m_sceneNo, "sceneDescription", skbNote.TextString)

        End Select

        ' Runs after either mode, so the template row is hidden in both modes, and the creator and
        ' note rows are always placed at fixed positions.
        lblTemplate.Visible = False
        txtTemplate.Visible = False

        lblCreator.Location = New Point(8, 72)
        txtCreator.Location = New Point(120, 72)
        skbCreator.Location = New Point(120, 72)

        lblNote.Location = New Point(8, 104)
        txtNote.Location = New Point(120, 104)
        skbNote.Location = New Point(120, 104)

    End Sub

	Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
		m_mode = Mode.Edit
		OnUpdate()
	End Sub

	Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' Only the three editable fields are saved, not the template. OnUpdate then rereads them,
        ' so the view shows the stored values.
        m_mode = Mode.View
        SetSceneData(m_sceneNo, "sceneTitle", skbScene.TextString)
        SetSceneData(m_sceneNo, "sceneMaker", skbCreator.TextString)
        SetSceneData(m_sceneNo, "sceneDescription", skbNote.TextString)

        OnUpdate()

    End Sub

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
		' Nothing is saved. OnUpdate reloads the stored values, so any edits in the boxes are
		' discarded.
		m_mode = Mode.View
		OnUpdate()
	End Sub

	Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
		Me.Close()
	End Sub

End Class
