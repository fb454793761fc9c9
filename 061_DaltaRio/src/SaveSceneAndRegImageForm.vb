' Dialog where the user picks a save directory and types a new folder name. The directory picker
' is limited to the local PC, USB memory and a RAMDisk folder. A valid OK returns the combined
' path through SelectedFolder.
Imports FZ_FormBase.FZ_FormBase.FzPathKind

Public Class SaveSceneAndRegImageForm

	Sub New()

		' この呼び出しはデザイナーで必要です。
		InitializeComponent()

		' InitializeComponent() 呼び出しの後で初期化を追加します。

		Call SetMessageText()

		folderSaveDir.IsLocalPC = True
		folderSaveDir.IsUSBMemory = True
		folderSaveDir.ExSupportFolder = New String() {"RAMDisk"}

		' RootPath is resolved through the imported FzPathKind enum.
		folderSaveDir.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(RootPath)
		folderSaveDir.FolderName = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.Folder)

	End Sub

	Private Sub SetMessageText()

		Me.Text = MessageMgr.GetText("dataSceneAndImage")
		btnOk.Text = MessageMgr.GetText("MenuOK")
		btnCancel.Text = MessageMgr.GetText("MenuCancel")
		lblSaveDir.Text = MessageMgr.GetText("SaveDestination")
		lblFolderName.Text = MessageMgr.GetText("SaveFolderName")

	End Sub

	Private m_path As String = ""
	Public ReadOnly Property SelectedFolder() As String
		Get
			Return m_path
		End Get
	End Property

	Private Sub folderSaveDir_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles folderSaveDir.ValueChanged
		' Only the directory's existence is checked here; the typed name is checked on OK.
		btnOk.Enabled = FileControl.IsExistDirectory(folderSaveDir.FolderName)
	End Sub

	Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

		'不正な文字チェック
		If FileControl.IsValidFileName(skbFolderName.TextString) = False Then

			'使えない文字をコメントに入力しましたというダイアログを開く
			MessageMgr.ShowWarnningDialog(Me, "MessageWarnningCheckVarComment", "ErrorTitle")
			' The dialog stays open so the name can be corrected.
			Exit Sub
		End If

		' For example, D:\Data with Run1 gives D:\Data\Run1; nothing is created here.
		m_path = IO.Path.Combine(folderSaveDir.FolderName, skbFolderName.TextString)

		Me.DialogResult = DialogResult.OK
		Me.Close()

	End Sub

	Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

		' Cancelling makes SelectedFolder empty even if an earlier OK set it.
		m_path = ""
		Me.DialogResult = DialogResult.Cancel
		Me.Close()

	End Sub

End Class
