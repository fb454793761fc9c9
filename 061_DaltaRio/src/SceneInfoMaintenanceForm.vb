''' <summary>
''' A dialog for editing a scene's title, creator and description, keyed by the scene number given
''' to the constructor. The constructor sets the localized texts, then passes each input box's text
''' to GetSceneData under one of three keys. OK sends the three boxes back through SetSceneData
''' under the same keys and closes with DialogResult.OK. Cancel closes without writing anything.
''' </summary>
Public Class SceneInfoMaintenanceForm

    Private m_sceneNo As Integer

    Public Sub New(ByVal targetSceneNo As Integer)
        InitializeComponent()
        Me.FormBorderStyle = Windows.Forms.FormBorderStyle.Sizable

        m_sceneNo = targetSceneNo
        SetMessageText()

        FZ_FormBase.FZ_FormBase.GetSceneData(m_sceneNo, "sceneTitle", skbScene.TextString)
        FZ_FormBase.FZ_FormBase.GetSceneData(m_sceneNo, "sceneMaker", skbCreator.TextString)
        FZ_FormBase.FZ_FormBase.GetSceneData(m_sceneNo, "sceneDescription", skbNote.TextString)
    End Sub

    Friend Sub SetMessageText()
        Me.Text = MessageMgr.GetText("MaintenanceTitle")
        lblSceneName.Text = MessageMgr.GetText("MaintenanceSceneName")
        lblCreator.Text = MessageMgr.GetText("MaintenanceSceneCreator")
        lblNote.Text = MessageMgr.GetText("MaintenanceSceneNote")

        skbCreator.Caption = MessageMgr.GetText("MaintenanceSceneCreator")
        skbNote.Caption = MessageMgr.GetText("MaintenanceSceneNote")
        skbScene.Caption = MessageMgr.GetText("MaintenanceSceneName")

        btnOK.Text = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' These keys must match the ones the constructor reads, so that edits go back to the same
        ' scene fields they were loaded from.
        FZ_FormBase.FZ_FormBase.SetSceneData(m_sceneNo, "sceneTitle", skbScene.TextString)
        FZ_FormBase.FZ_FormBase.SetSceneData(m_sceneNo, "sceneMaker", skbCreator.TextString)
        FZ_FormBase.FZ_FormBase.SetSceneData(m_sceneNo, "sceneDescription", skbNote.TextString)

        DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

End Class
