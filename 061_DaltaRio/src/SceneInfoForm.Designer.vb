<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SceneInfoForm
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
        Me.skbNote = New FZ_CustomControl.SoftKeyboard2()
        Me.skbCreator = New FZ_CustomControl.SoftKeyboard2()
        Me.skbScene = New FZ_CustomControl.SoftKeyboard2()
        Me.btnClose = New System.Windows.Forms.Button()
        Me.lblSceneName = New System.Windows.Forms.Label()
        Me.lblCreator = New System.Windows.Forms.Label()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.toolMain = New System.Windows.Forms.ToolStrip()
        Me.btnEdit = New System.Windows.Forms.ToolStripButton()
        Me.btnOk = New System.Windows.Forms.ToolStripButton()
        Me.btnCancel = New System.Windows.Forms.ToolStripButton()
        Me.txtScene = New System.Windows.Forms.TextBox()
        Me.txtCreator = New System.Windows.Forms.TextBox()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.txtTemplate = New System.Windows.Forms.TextBox()
        Me.lblTemplate = New System.Windows.Forms.Label()
        Me.toolMain.SuspendLayout()
        Me.SuspendLayout()
        '
        'skbNote
        '
        Me.skbNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.skbNote.Caption = " "
        Me.skbNote.DataIdent = ""
        Me.skbNote.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbNote.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.skbNote.ForFileName = False
        Me.skbNote.JapaneseEnabled = True
        Me.skbNote.Location = New System.Drawing.Point(120, 136)
        Me.skbNote.MaxLength = 1023
        Me.skbNote.MinLength = 0
        Me.skbNote.MultiLine = True
        Me.skbNote.Name = "skbNote"
        Me.skbNote.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbNote.ReadOnly = False
        Me.skbNote.RefreshWindow = Nothing
        Me.skbNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.skbNote.Size = New System.Drawing.Size(256, 192)
        Me.skbNote.StopChangeEvent = True
        Me.skbNote.TabIndex = 11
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
        Me.skbCreator.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbCreator.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.skbCreator.ForFileName = False
        Me.skbCreator.JapaneseEnabled = True
        Me.skbCreator.Location = New System.Drawing.Point(120, 104)
        Me.skbCreator.MaxLength = 1023
        Me.skbCreator.MinLength = 0
        Me.skbCreator.MultiLine = False
        Me.skbCreator.Name = "skbCreator"
        Me.skbCreator.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbCreator.ReadOnly = False
        Me.skbCreator.RefreshWindow = Nothing
        Me.skbCreator.Size = New System.Drawing.Size(256, 20)
        Me.skbCreator.StopChangeEvent = True
        Me.skbCreator.TabIndex = 10
        Me.skbCreator.TabStop = False
        Me.skbCreator.TextIdent = ""
        Me.skbCreator.TextIdentCaption = ""
        Me.skbCreator.TextString = ""
        Me.skbCreator.TransparentBackground = False
        Me.skbCreator.UnitNo = -1
        Me.skbCreator.WordWrap = True
        '
        'skbScene
        '
        Me.skbScene.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.skbScene.Caption = " "
        Me.skbScene.DataIdent = ""
        Me.skbScene.DataType = FZ_CustomControl.DATATYPE.STRING
        Me.skbScene.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.skbScene.ForFileName = False
        Me.skbScene.JapaneseEnabled = True
        Me.skbScene.Location = New System.Drawing.Point(120, 40)
        Me.skbScene.MaxLength = 1023
        Me.skbScene.MinLength = 0
        Me.skbScene.MultiLine = False
        Me.skbScene.Name = "skbScene"
        Me.skbScene.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.skbScene.ReadOnly = False
        Me.skbScene.RefreshWindow = Nothing
        Me.skbScene.Size = New System.Drawing.Size(256, 20)
        Me.skbScene.StopChangeEvent = True
        Me.skbScene.TabIndex = 9
        Me.skbScene.TabStop = False
        Me.skbScene.TextIdent = ""
        Me.skbScene.TextIdentCaption = ""
        Me.skbScene.TextString = ""
        Me.skbScene.TransparentBackground = False
        Me.skbScene.UnitNo = -1
        Me.skbScene.WordWrap = True
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.Location = New System.Drawing.Point(296, 336)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.TabIndex = 12
        Me.btnClose.Text = "Close"
        Me.btnClose.UseVisualStyleBackColor = True
        '
        'lblSceneName
        '
        Me.lblSceneName.AutoSize = True
        Me.lblSceneName.Location = New System.Drawing.Point(8, 40)
        Me.lblSceneName.Name = "lblSceneName"
        Me.lblSceneName.Size = New System.Drawing.Size(79, 15)
        Me.lblSceneName.TabIndex = 13
        Me.lblSceneName.Text = "Scene name"
        '
        'lblCreator
        '
        Me.lblCreator.AutoSize = True
        Me.lblCreator.Location = New System.Drawing.Point(8, 104)
        Me.lblCreator.Name = "lblCreator"
        Me.lblCreator.Size = New System.Drawing.Size(51, 15)
        Me.lblCreator.TabIndex = 13
        Me.lblCreator.Text = "Creator"
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Location = New System.Drawing.Point(8, 136)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(35, 15)
        Me.lblNote.TabIndex = 13
        Me.lblNote.Text = "Note"
        '
        'toolMain
        '
        Me.toolMain.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.toolMain.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnEdit, Me.btnOk, Me.btnCancel})
        Me.toolMain.Location = New System.Drawing.Point(0, 0)
        Me.toolMain.Name = "toolMain"
        Me.toolMain.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.toolMain.Size = New System.Drawing.Size(385, 25)
        Me.toolMain.TabIndex = 14
        Me.toolMain.Text = "ToolStrip1"
        '
        'btnEdit
        '
        Me.btnEdit.Image = My.Resources.Resources.Edit
        Me.btnEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(49, 22)
        Me.btnEdit.Text = "Edit"
        '
        'btnOk
        '
        Me.btnOk.Image = My.Resources.Resources.Validate
        Me.btnOk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(44, 22)
        Me.btnOk.Text = "OK"
        '
        'btnCancel
        '
        Me.btnCancel.Image = My.Resources.Resources.Cancel
        Me.btnCancel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(65, 22)
        Me.btnCancel.Text = "Cancel"
        '
        'txtScene
        '
        Me.txtScene.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtScene.Location = New System.Drawing.Point(120, 40)
        Me.txtScene.Name = "txtScene"
        Me.txtScene.ReadOnly = True
        Me.txtScene.Size = New System.Drawing.Size(236, 23)
        Me.txtScene.TabIndex = 15
        '
        'txtCreator
        '
        Me.txtCreator.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCreator.Location = New System.Drawing.Point(120, 104)
        Me.txtCreator.Name = "txtCreator"
        Me.txtCreator.ReadOnly = True
        Me.txtCreator.Size = New System.Drawing.Size(236, 23)
        Me.txtCreator.TabIndex = 15
        '
        'txtNote
        '
        Me.txtNote.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtNote.Location = New System.Drawing.Point(120, 136)
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ReadOnly = True
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNote.Size = New System.Drawing.Size(236, 192)
        Me.txtNote.TabIndex = 15
        '
        'txtTemplate
        '
        Me.txtTemplate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtTemplate.Location = New System.Drawing.Point(120, 72)
        Me.txtTemplate.Name = "txtTemplate"
        Me.txtTemplate.ReadOnly = True
        Me.txtTemplate.Size = New System.Drawing.Size(236, 23)
        Me.txtTemplate.TabIndex = 15
        '
        'lblTemplate
        '
        Me.lblTemplate.AutoSize = True
        Me.lblTemplate.Location = New System.Drawing.Point(8, 72)
        Me.lblTemplate.Name = "lblTemplate"
        Me.lblTemplate.Size = New System.Drawing.Size(99, 15)
        Me.lblTemplate.TabIndex = 13
        Me.lblTemplate.Text = "Scene template"
        '
        'SceneInfoForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(385, 385)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtNote)
        Me.Controls.Add(Me.txtCreator)
        Me.Controls.Add(Me.txtScene)
        Me.Controls.Add(Me.txtTemplate)
        Me.Controls.Add(Me.toolMain)
        Me.Controls.Add(Me.lblSceneName)
        Me.Controls.Add(Me.lblCreator)
        Me.Controls.Add(Me.lblNote)
        Me.Controls.Add(Me.lblTemplate)
        Me.Controls.Add(Me.btnClose)
        Me.Controls.Add(Me.skbNote)
        Me.Controls.Add(Me.skbCreator)
        Me.Controls.Add(Me.skbScene)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(300, 300)
        Me.Name = "SceneInfoForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "SceneInfoForm"
        Me.toolMain.ResumeLayout(False)
        Me.toolMain.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents skbNote As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbCreator As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents skbScene As FZ_CustomControl.SoftKeyboard2
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents lblSceneName As System.Windows.Forms.Label
    Friend WithEvents lblCreator As System.Windows.Forms.Label
    Friend WithEvents lblNote As System.Windows.Forms.Label
    Friend WithEvents toolMain As System.Windows.Forms.ToolStrip
    Friend WithEvents btnEdit As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnOk As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnCancel As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtScene As System.Windows.Forms.TextBox
    Friend WithEvents txtCreator As System.Windows.Forms.TextBox
    Friend WithEvents txtNote As System.Windows.Forms.TextBox
    Friend WithEvents txtTemplate As System.Windows.Forms.TextBox
    Friend WithEvents lblTemplate As System.Windows.Forms.Label
End Class
