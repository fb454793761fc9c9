<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SceneInfoMaintenanceForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
		Me.lblSceneName = New FZ_CustomControl.LabelEx
		Me.skbScene = New FZ_CustomControl.SoftKeyboard2
		Me.skbNote = New FZ_CustomControl.SoftKeyboard2
		Me.skbCreator = New FZ_CustomControl.SoftKeyboard2
		Me.lblCreator = New FZ_CustomControl.LabelEx
		Me.lblNote = New FZ_CustomControl.LabelEx
		Me.btnOK = New System.Windows.Forms.Button
		Me.btnCancel = New System.Windows.Forms.Button
		Me.SuspendLayout()
		'
		'lblSceneName
		'
		Me.lblSceneName.BackColor = System.Drawing.SystemColors.Control
		Me.lblSceneName.DataIdent = ""
		Me.lblSceneName.DataType = FZ_CustomControl.DATATYPE.Data_NoUse
		Me.lblSceneName.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblSceneName.Location = New System.Drawing.Point(8, 14)
		Me.lblSceneName.Name = "lblSceneName"
		Me.lblSceneName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblSceneName.RefreshWindow = Nothing
		Me.lblSceneName.Size = New System.Drawing.Size(104, 22)
		Me.lblSceneName.StopChangeEvent = True
		Me.lblSceneName.TabIndex = 0
		Me.lblSceneName.TabStop = False
		Me.lblSceneName.Text = "Scene name:"
		Me.lblSceneName.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblSceneName.TextIdent = ""
		Me.lblSceneName.TransparentBackground = True
		Me.lblSceneName.UnitNo = -1
		'
		'skbScene
		'
		Me.skbScene.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.skbScene.Caption = " "
		Me.skbScene.DataIdent = ""
		Me.skbScene.DataType = FZ_CustomControl.DATATYPE.Data_NoUse
		Me.skbScene.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.skbScene.ForFileName = False
		Me.skbScene.JapaneseEnabled = True
		Me.skbScene.Location = New System.Drawing.Point(121, 14)
		Me.skbScene.MaxLength = 1023
		Me.skbScene.MinLength = 0
		Me.skbScene.MultiLine = False
		Me.skbScene.Name = "skbScene"
		Me.skbScene.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.skbScene.ReadOnly = False
		Me.skbScene.RefreshWindow = Nothing
		Me.skbScene.Size = New System.Drawing.Size(615, 20)
		Me.skbScene.StopChangeEvent = True
		Me.skbScene.TabIndex = 3
		Me.skbScene.TabStop = False
		Me.skbScene.TextIdent = ""
		Me.skbScene.TextIdentCaption = ""
		Me.skbScene.TextString = ""
		Me.skbScene.TransparentBackground = False
		Me.skbScene.UnitNo = -1
		Me.skbScene.WordWrap = True
		'
		'skbNote
		'
		Me.skbNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.skbNote.Caption = " "
		Me.skbNote.DataIdent = ""
		Me.skbNote.DataType = FZ_CustomControl.DATATYPE.Data_NoUse
		Me.skbNote.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.skbNote.ForFileName = False
		Me.skbNote.JapaneseEnabled = True
		Me.skbNote.Location = New System.Drawing.Point(121, 82)
		Me.skbNote.MaxLength = 1023
		Me.skbNote.MinLength = 0
		Me.skbNote.MultiLine = True
		Me.skbNote.Name = "skbNote"
		Me.skbNote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.skbNote.ReadOnly = False
		Me.skbNote.RefreshWindow = Nothing
		Me.skbNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
		Me.skbNote.Size = New System.Drawing.Size(615, 254)
		Me.skbNote.StopChangeEvent = True
		Me.skbNote.TabIndex = 5
		Me.skbNote.TabStop = False
		Me.skbNote.TextIdent = ""
		Me.skbNote.TextIdentCaption = ""
		Me.skbNote.TextString = ""
		Me.skbNote.TransparentBackground = False
		Me.skbNote.UnitNo = -1
		Me.skbNote.WordWrap = True
		'
		'skbCreator
		'
		Me.skbCreator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.skbCreator.Caption = " "
		Me.skbCreator.DataIdent = ""
		Me.skbCreator.DataType = FZ_CustomControl.DATATYPE.Data_NoUse
		Me.skbCreator.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.skbCreator.ForFileName = False
		Me.skbCreator.JapaneseEnabled = True
		Me.skbCreator.Location = New System.Drawing.Point(121, 48)
		Me.skbCreator.MaxLength = 1023
		Me.skbCreator.MinLength = 0
		Me.skbCreator.MultiLine = False
		Me.skbCreator.Name = "skbCreator"
		Me.skbCreator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.skbCreator.ReadOnly = False
		Me.skbCreator.RefreshWindow = Nothing
		Me.skbCreator.Size = New System.Drawing.Size(615, 20)
		Me.skbCreator.StopChangeEvent = True
		Me.skbCreator.TabIndex = 4
		Me.skbCreator.TabStop = False
		Me.skbCreator.TextIdent = ""
		Me.skbCreator.TextIdentCaption = ""
		Me.skbCreator.TextString = ""
		Me.skbCreator.TransparentBackground = False
		Me.skbCreator.UnitNo = -1
		Me.skbCreator.WordWrap = True
		'
		'lblCreator
		'
		Me.lblCreator.BackColor = System.Drawing.SystemColors.Control
		Me.lblCreator.DataIdent = ""
		Me.lblCreator.DataType = FZ_CustomControl.DATATYPE.Data_NoUse
		Me.lblCreator.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblCreator.Location = New System.Drawing.Point(8, 48)
		Me.lblCreator.Name = "lblCreator"
		Me.lblCreator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblCreator.RefreshWindow = Nothing
		Me.lblCreator.Size = New System.Drawing.Size(104, 22)
		Me.lblCreator.StopChangeEvent = True
		Me.lblCreator.TabIndex = 1
		Me.lblCreator.TabStop = False
		Me.lblCreator.Text = "Creator:"
		Me.lblCreator.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblCreator.TextIdent = ""
		Me.lblCreator.TransparentBackground = True
		Me.lblCreator.UnitNo = -1
		'
		'lblNote
		'
		Me.lblNote.BackColor = System.Drawing.SystemColors.Control
		Me.lblNote.DataIdent = ""
		Me.lblNote.DataType = FZ_CustomControl.DATATYPE.Data_NoUse
		Me.lblNote.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.lblNote.Location = New System.Drawing.Point(8, 82)
		Me.lblNote.Name = "lblNote"
		Me.lblNote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblNote.RefreshWindow = Nothing
		Me.lblNote.Size = New System.Drawing.Size(104, 22)
		Me.lblNote.StopChangeEvent = True
		Me.lblNote.TabIndex = 2
		Me.lblNote.TabStop = False
		Me.lblNote.Text = "Note:"
		Me.lblNote.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblNote.TextIdent = ""
		Me.lblNote.TransparentBackground = True
		Me.lblNote.UnitNo = -1
		'
		'btnOK
		'
		Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnOK.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnOK.Location = New System.Drawing.Point(568, 344)
		Me.btnOK.Name = "btnOK"
		Me.btnOK.Size = New System.Drawing.Size(80, 40)
		Me.btnOK.TabIndex = 8
		Me.btnOK.Text = "OK"
		Me.btnOK.UseVisualStyleBackColor = True
		'
		'btnCancel
		'
		Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
		Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.btnCancel.Location = New System.Drawing.Point(656, 344)
		Me.btnCancel.Name = "btnCancel"
		Me.btnCancel.Size = New System.Drawing.Size(80, 40)
		Me.btnCancel.TabIndex = 8
		Me.btnCancel.Text = "Cancel"
		Me.btnCancel.UseVisualStyleBackColor = True
		'
		'SceneInfoMaintenanceForm
		'
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
		Me.ClientSize = New System.Drawing.Size(744, 392)
		Me.ControlBox = False
		Me.Controls.Add(Me.btnCancel)
		Me.Controls.Add(Me.btnOK)
		Me.Controls.Add(Me.skbNote)
		Me.Controls.Add(Me.skbCreator)
		Me.Controls.Add(Me.lblCreator)
		Me.Controls.Add(Me.lblNote)
		Me.Controls.Add(Me.lblSceneName)
		Me.Controls.Add(Me.skbScene)
		Me.Font = New System.Drawing.Font("Meiryo UI", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
		Me.MaximizeBox = False
		Me.MinimizeBox = False
		Me.MinimumSize = New System.Drawing.Size(300, 200)
		Me.Name = "SceneInfoMaintenanceForm"
		Me.ShowInTaskbar = False
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
		Me.Text = "Scene Info Maintenance"
		Me.ResumeLayout(False)

	End Sub
    Friend WithEvents lblSceneName As FZ_CustomControl.LabelEx
    Friend WithEvents skbScene As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbNote As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbCreator As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents lblCreator As FZ_CustomControl.LabelEx
    Friend WithEvents lblNote As FZ_CustomControl.LabelEx
    Friend WithEvents btnOK As System.Windows.Forms.Button
    Friend WithEvents btnCancel As System.Windows.Forms.Button
End Class
