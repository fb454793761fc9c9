<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SaveSceneAndRegImageForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.skbFolderName = New FZ_CustomControl.SoftKeyboard2
		Me.folderSaveDir = New FZ_CustomControl.FolderBrowser
		Me.btnOk = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.lblFolderName = New System.Windows.Forms.Label
		Me.lblSaveDir = New System.Windows.Forms.Label
		Me.SuspendLayout()
		'
		'skbFolderName
		'
		Me.skbFolderName.BackColor = System.Drawing.SystemColors.Control
		Me.skbFolderName.Caption = " "
		Me.skbFolderName.DataIdent = ""
		Me.skbFolderName.DataType = FZ_CustomControl.DATATYPE.NONE
		Me.skbFolderName.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.skbFolderName.ForFileName = False
		Me.skbFolderName.JapaneseEnabled = True
		Me.skbFolderName.Location = New System.Drawing.Point(144, 16)
		Me.skbFolderName.MaxLength = 128
		Me.skbFolderName.MinLength = 0
		Me.skbFolderName.MultiLine = False
		Me.skbFolderName.Name = "skbFolderName"
		Me.skbFolderName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.skbFolderName.ReadOnly = False
		Me.skbFolderName.RefreshWindow = Nothing
		Me.skbFolderName.Size = New System.Drawing.Size(472, 20)
		Me.skbFolderName.StopChangeEvent = True
		Me.skbFolderName.TabIndex = 0
		Me.skbFolderName.TabStop = False
		Me.skbFolderName.Text = "SoftKeyboard21"
		Me.skbFolderName.TextIdent = ""
		Me.skbFolderName.TextIdentCaption = ""
		Me.skbFolderName.TextString = ""
		Me.skbFolderName.TransparentBackground = True
		Me.skbFolderName.UnitNo = -1
		Me.skbFolderName.WordWrap = True
		'
		'folderSaveDir
		'
		Me.folderSaveDir.ConnectionSelectEnable = False
		Me.folderSaveDir.DataIdent = ""
		Me.folderSaveDir.DataType = FZ_CustomControl.DATATYPE.NONE
		Me.folderSaveDir.ExSupportFolder = Nothing
		Me.folderSaveDir.FolderName = ""
		Me.folderSaveDir.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.folderSaveDir.IsImageFolder = True
		Me.folderSaveDir.IsLocalPC = True
		Me.folderSaveDir.IsMemFolder = True
		Me.folderSaveDir.IsUSBMemory = True
		Me.folderSaveDir.Location = New System.Drawing.Point(144, 48)
		Me.folderSaveDir.Name = "folderSaveDir"
		Me.folderSaveDir.RefreshWindow = Nothing
		Me.folderSaveDir.RootFolder = ".\"
		Me.folderSaveDir.Size = New System.Drawing.Size(472, 20)
		Me.folderSaveDir.StopChangeEvent = True
		Me.folderSaveDir.TabIndex = 1
		Me.folderSaveDir.TextIdent = ""
		Me.folderSaveDir.TransparentBackground = True
		Me.folderSaveDir.UnitNo = -1
		Me.folderSaveDir.VisibleNewFolder = True
		'
		'btnOk
		'
		Me.btnOk.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.btnOk.Location = New System.Drawing.Point(448, 80)
		Me.btnOk.Name = "btnOk"
		Me.btnOk.Size = New System.Drawing.Size(80, 40)
		Me.btnOk.TabIndex = 2
		Me.btnOk.Text = "OK"
		Me.btnOk.UseMnemonic = False
		Me.btnOk.UseVisualStyleBackColor = True
		'
		'btnCancel
		'
		Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.btnCancel.Location = New System.Drawing.Point(536, 80)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(80, 40)
		Me.btnCancel.TabIndex = 2
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.UseMnemonic = False
		Me.btnCancel.UseVisualStyleBackColor = True
		'
		'lblFolderName
		'
		Me.lblFolderName.AutoSize = True
		Me.lblFolderName.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.lblFolderName.Location = New System.Drawing.Point(16, 16)
		Me.lblFolderName.Name = "lblFolderName"
		Me.lblFolderName.Size = New System.Drawing.Size(78, 15)
		Me.lblFolderName.TabIndex = 3
		Me.lblFolderName.Text = "FolderName"
		'
		'lblSaveDir
		'
		Me.lblSaveDir.AutoSize = True
		Me.lblSaveDir.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
		Me.lblSaveDir.Location = New System.Drawing.Point(16, 48)
		Me.lblSaveDir.Name = "lblSaveDir"
		Me.lblSaveDir.Size = New System.Drawing.Size(52, 15)
		Me.lblSaveDir.TabIndex = 3
		Me.lblSaveDir.Text = "location"
		'
		'SaveSceneAndRegImageForm
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.ClientSize = New System.Drawing.Size(624, 130)
		Me.ControlBox = False
		Me.Controls.Add(Me.lblSaveDir)
		Me.Controls.Add(Me.lblFolderName)
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnOk)
		Me.Controls.Add(Me.folderSaveDir)
		Me.Controls.Add(Me.skbFolderName)
		Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
		Me.Name = "SaveSceneAndRegImageForm"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "SaveSceneAndRegImageForm"
		Me.ResumeLayout(False)
		Me.PerformLayout()

	End Sub
    Friend WithEvents skbFolderName As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents folderSaveDir As FZ_CustomControl.FolderBrowser
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents lblFolderName As System.Windows.Forms.Label
    Friend WithEvents lblSaveDir As System.Windows.Forms.Label
End Class
