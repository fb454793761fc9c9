' Dialog that switches the active scene group. On load it labels its controls, restores the save
' check box from the Measure/SceneGroupSave system setting, and fills the combo with the current
' group selected. OK writes that setting back and calls ChangeSceneGroup; depending on the
' returned code, the dialog either closes, or shows a message, reloads the list and then closes or
' stays open. Every close of the form calls CloseTextData.
Imports FZ_PanDAForm
Imports FZ_CustomControl

Public Class SceneGroupSwitchForm
    Inherits FZ_FormBase.FZ_FormBase

#Region "メインメニュー基本設定"
    Private Sub SceneGroupSwitchForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        SetupMenuLabel()
        SetupSceneGroupList()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Nothing happens when the combo shows no group.
        If cmbSceneGroup.Text = "" Then
            Return
        End If

        ' Stores "1" only when the box is both checked and visible; a hidden box (see
        ' SceneGroupSaveSetting) saves "0".
        SetSystemData("Measure", "SceneGroupSave", CStr(IIf((chkSaveSceneGroup.Checked And chkSaveSceneGroup.Visible = True), 1, 0)))

        Dim errCode As Integer
        errCode = FZ_PanDAForm.FZ_PanDAForm.ChangeSceneGroup(cmbSceneGroup.SceneGroupNo, 0)

        Dim closeDialog As Boolean = False
        Dim msg As String = ""
        ' Code 0 closes with OK. Code -101 shows a message and keeps the dialog open for another
        ' choice. Code -102 and every other code show a message and then close with OK.
        Select Case errCode
            Case 0
                Me.DialogResult = Windows.Forms.DialogResult.OK
                Me.Close()
                Return
            Case -101
                ' Semicolons in the localized text become line breaks.
                msg = GetText("SwitchGroupError1").Replace(";", vbCrLf)
            Case -102
                msg = GetText("SwitchGroupError3").Replace(";", vbCrLf)
                ' Close the Scenegroup Switch dialog to asign the filename
                Me.DialogResult = Windows.Forms.DialogResult.OK
                closeDialog = True
            Case Else
                msg = GetText("SwitchGroupError2").Replace(";", vbCrLf)
                ' Close the Scenegroup Switch dialog to asign the filename
                Me.DialogResult = Windows.Forms.DialogResult.OK
                closeDialog = True
        End Select

        MessageMgr.ShowInfomationDialog(Me, msg, New String() {}, "SwitchGroupTitle")

        ' The combo is refilled and reselects whatever group GetSceneGroupNo reports after the
        ' switch attempt.
        SetupSceneGroupList()

        If closeDialog Then
            Me.Close()
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    Friend Sub SetupMenuLabel()
        Me.Text = MessageMgr.GetText("SwitchGroupTitle")
        lblSceneGroup.Text = MessageMgr.GetText("SwitchSceneGroup")
        btnOK.Text = MessageMgr.GetText("MenuOK")
        btnCancel.Text = MessageMgr.GetText("MenuCancel")
        chkSaveSceneGroup.Text = MessageMgr.GetText("SwitchSceneGroupSave")

        Dim ret As Integer
        Dim svalue As String = "1"
        ' svalue starts as "1" and is set back to "1" when the read returns nonzero, so the box
        ' defaults to checked. Any value other than "0" or "1" leaves Checked as it was.
        ret = GetSystemData("Measure", "SceneGroupSave", svalue)
        If ret <> 0 Then
            svalue = "1"
        End If

        Select Case svalue
            Case "1"
                chkSaveSceneGroup.Checked = True
            Case "0"
                chkSaveSceneGroup.Checked = False
        End Select
    End Sub

    Friend Sub SetupSceneGroupList()
        cmbSceneGroup.RefreshList()
        cmbSceneGroup.SceneGroupNo = FZ_PanDAForm.FZ_PanDAForm.GetSceneGroupNo()
    End Sub

    Private Sub SceneGroupSwitchForm_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        CloseTextData()
    End Sub

    ''' <summary>
    ''' Controls whether the save check box is shown; when it is false, btnOK_Click saves "0"
    ''' whatever the check state is.
    ''' </summary>
    Public Property SceneGroupSaveSetting() As Boolean
        Get
            Return chkSaveSceneGroup.Visible
        End Get
        Set(ByVal value As Boolean)
            chkSaveSceneGroup.Visible = value
        End Set
    End Property

#End Region
End Class
