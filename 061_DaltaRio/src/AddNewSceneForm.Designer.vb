<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class AddNewSceneForm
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
        Me.lblSceneNo = New System.Windows.Forms.Label()
        Me.cmbSceneNo = New System.Windows.Forms.ComboBox()
        Me.cmbSceneTemplate = New System.Windows.Forms.ComboBox()
        Me.grpSceneType = New System.Windows.Forms.GroupBox()
        Me.rdoLoadScene = New System.Windows.Forms.RadioButton()
        Me.rdoDefault = New System.Windows.Forms.RadioButton()
        Me.rdoCopyScene = New System.Windows.Forms.RadioButton()
        Me.rdoSceneTemplate = New System.Windows.Forms.RadioButton()
        Me.grpSceneTemplate = New System.Windows.Forms.GroupBox()
        Me.grpCopyScene = New System.Windows.Forms.GroupBox()
        Me.cmbCopyScene = New System.Windows.Forms.ComboBox()
        Me.grpLoadScene = New System.Windows.Forms.GroupBox()
        Me.fileLoadScene = New FZ_CustomControl.FileDialog()
        Me.DrawGipPanel1 = New VariableManager.Control.DrawGipPanel()
        Me.btnOk = New System.Windows.Forms.Button()
        Me.btnCancel = New System.Windows.Forms.Button()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.grpSceneType.SuspendLayout()
        Me.grpSceneTemplate.SuspendLayout()
        Me.grpCopyScene.SuspendLayout()
        Me.grpLoadScene.SuspendLayout()
        Me.DrawGipPanel1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblSceneNo
        '
        Me.lblSceneNo.AutoSize = True
        Me.lblSceneNo.Location = New System.Drawing.Point(8, 8)
        Me.lblSceneNo.Name = "lblSceneNo"
        Me.lblSceneNo.Size = New System.Drawing.Size(45, 15)
        Me.lblSceneNo.TabIndex = 0
        Me.lblSceneNo.Text = "Label1"
        '
        'cmbSceneNo
        '
        Me.cmbSceneNo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSceneNo.FormattingEnabled = True
        Me.cmbSceneNo.Location = New System.Drawing.Point(16, 32)
        Me.cmbSceneNo.Name = "cmbSceneNo"
        Me.cmbSceneNo.Size = New System.Drawing.Size(136, 23)
        Me.cmbSceneNo.TabIndex = 2
        '
        'cmbSceneTemplate
        '
        Me.cmbSceneTemplate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cmbSceneTemplate.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbSceneTemplate.DropDownWidth = 400
        Me.cmbSceneTemplate.FormattingEnabled = True
        Me.cmbSceneTemplate.Location = New System.Drawing.Point(8, 24)
        Me.cmbSceneTemplate.Name = "cmbSceneTemplate"
        Me.cmbSceneTemplate.Size = New System.Drawing.Size(264, 23)
        Me.cmbSceneTemplate.TabIndex = 1
        '
        'grpSceneType
        '
        Me.grpSceneType.Controls.Add(Me.FlowLayoutPanel1)
        Me.grpSceneType.Location = New System.Drawing.Point(8, 64)
        Me.grpSceneType.Name = "grpSceneType"
        Me.grpSceneType.Size = New System.Drawing.Size(280, 128)
        Me.grpSceneType.TabIndex = 5
        Me.grpSceneType.TabStop = False
        Me.grpSceneType.Text = "シーンの追加方法"
        '
        'rdoLoadScene
        '
        Me.rdoLoadScene.AutoSize = True
        Me.rdoLoadScene.Location = New System.Drawing.Point(3, 78)
        Me.rdoLoadScene.Name = "rdoLoadScene"
        Me.rdoLoadScene.Size = New System.Drawing.Size(158, 19)
        Me.rdoLoadScene.TabIndex = 5
        Me.rdoLoadScene.TabStop = True
        Me.rdoLoadScene.Text = "ファイルからシーンを追加する"
        Me.rdoLoadScene.UseVisualStyleBackColor = True
        '
        'rdoDefault
        '
        Me.rdoDefault.AutoSize = True
        Me.rdoDefault.Location = New System.Drawing.Point(3, 3)
        Me.rdoDefault.Name = "rdoDefault"
        Me.rdoDefault.Size = New System.Drawing.Size(130, 19)
        Me.rdoDefault.TabIndex = 3
        Me.rdoDefault.TabStop = True
        Me.rdoDefault.Text = "新規シーンを追加する"
        Me.rdoDefault.UseVisualStyleBackColor = True
        '
        'rdoCopyScene
        '
        Me.rdoCopyScene.AutoSize = True
        Me.rdoCopyScene.Location = New System.Drawing.Point(3, 53)
        Me.rdoCopyScene.Name = "rdoCopyScene"
        Me.rdoCopyScene.Size = New System.Drawing.Size(143, 19)
        Me.rdoCopyScene.TabIndex = 6
        Me.rdoCopyScene.TabStop = True
        Me.rdoCopyScene.Text = "既存のシーンをコピーする"
        Me.rdoCopyScene.UseVisualStyleBackColor = True
        '
        'rdoSceneTemplate
        '
        Me.rdoSceneTemplate.AutoSize = True
        Me.rdoSceneTemplate.Location = New System.Drawing.Point(3, 28)
        Me.rdoSceneTemplate.Name = "rdoSceneTemplate"
        Me.rdoSceneTemplate.Size = New System.Drawing.Size(189, 19)
        Me.rdoSceneTemplate.TabIndex = 4
        Me.rdoSceneTemplate.TabStop = True
        Me.rdoSceneTemplate.Text = "シーンテンプレートを使って追加する"
        Me.rdoSceneTemplate.UseVisualStyleBackColor = True
        '
        'grpSceneTemplate
        '
        Me.grpSceneTemplate.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpSceneTemplate.Controls.Add(Me.cmbSceneTemplate)
        Me.grpSceneTemplate.Location = New System.Drawing.Point(8, 200)
        Me.grpSceneTemplate.Margin = New System.Windows.Forms.Padding(0)
        Me.grpSceneTemplate.Name = "grpSceneTemplate"
        Me.grpSceneTemplate.Size = New System.Drawing.Size(280, 58)
        Me.grpSceneTemplate.TabIndex = 7
        Me.grpSceneTemplate.TabStop = False
        Me.grpSceneTemplate.Text = "使用するテンプレート"
        '
        'grpCopyScene
        '
        Me.grpCopyScene.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpCopyScene.Controls.Add(Me.cmbCopyScene)
        Me.grpCopyScene.Location = New System.Drawing.Point(8, 200)
        Me.grpCopyScene.Margin = New System.Windows.Forms.Padding(0)
        Me.grpCopyScene.Name = "grpCopyScene"
        Me.grpCopyScene.Size = New System.Drawing.Size(280, 58)
        Me.grpCopyScene.TabIndex = 7
        Me.grpCopyScene.TabStop = False
        Me.grpCopyScene.Text = "コピー元シーン"
        '
        'cmbCopyScene
        '
        Me.cmbCopyScene.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbCopyScene.FormattingEnabled = True
        Me.cmbCopyScene.Location = New System.Drawing.Point(8, 24)
        Me.cmbCopyScene.Name = "cmbCopyScene"
        Me.cmbCopyScene.Size = New System.Drawing.Size(264, 23)
        Me.cmbCopyScene.TabIndex = 1
        '
        'grpLoadScene
        '
        Me.grpLoadScene.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpLoadScene.Controls.Add(Me.fileLoadScene)
        Me.grpLoadScene.Location = New System.Drawing.Point(8, 200)
        Me.grpLoadScene.Margin = New System.Windows.Forms.Padding(0)
        Me.grpLoadScene.Name = "grpLoadScene"
        Me.grpLoadScene.Size = New System.Drawing.Size(280, 58)
        Me.grpLoadScene.TabIndex = 7
        Me.grpLoadScene.TabStop = False
        Me.grpLoadScene.Text = "読み込むシーンファイル"
        '
        'fileLoadScene
        '
        Me.fileLoadScene.DataIdent = ""
        Me.fileLoadScene.DataType = FZ_CustomControl.DATATYPE.IVL
        Me.fileLoadScene.ExSupportFolder = Nothing
        Me.fileLoadScene.FileName = "FileDialog"
        Me.fileLoadScene.Filter = "画像ファイル|*.bmp|全てのファイル|*.*"
        Me.fileLoadScene.FilterIndex = 0
        Me.fileLoadScene.Font = New System.Drawing.Font("ＭＳ ゴシック", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.fileLoadScene.IsImage = True
        Me.fileLoadScene.IsLocalPC = True
        Me.fileLoadScene.IsMem = True
        Me.fileLoadScene.IsUSBMemory = True
        Me.fileLoadScene.Location = New System.Drawing.Point(8, 24)
        Me.fileLoadScene.ModeOpen = False
        Me.fileLoadScene.Name = "fileLoadScene"
        Me.fileLoadScene.PathTypesToDisplay = FZ_CustomControl.PATHTYPE.NA
        Me.fileLoadScene.PreviewEnabled = False
        Me.fileLoadScene.RefreshWindow = Nothing
        Me.fileLoadScene.RootFolder = ".\"
        Me.fileLoadScene.ShowQuickAccess = True
        Me.fileLoadScene.Size = New System.Drawing.Size(264, 20)
        Me.fileLoadScene.StopChangeEvent = True
        Me.fileLoadScene.TabIndex = 0
        Me.fileLoadScene.Text = "FileDialog1"
        Me.fileLoadScene.TextIdent = ""
        Me.fileLoadScene.TextIdentFilter = ""
        Me.fileLoadScene.TransparentBackground = True
        Me.fileLoadScene.UnitNo = -1
        '
        'DrawGipPanel1
        '
        Me.DrawGipPanel1.Controls.Add(Me.btnOk)
        Me.DrawGipPanel1.Controls.Add(Me.btnCancel)
        Me.DrawGipPanel1.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.DrawGipPanel1.Location = New System.Drawing.Point(0, 283)
        Me.DrawGipPanel1.Name = "DrawGipPanel1"
        Me.DrawGipPanel1.Size = New System.Drawing.Size(297, 54)
        Me.DrawGipPanel1.TabIndex = 7
        '
        'btnOk
        '
        Me.btnOk.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOk.Location = New System.Drawing.Point(120, 8)
        Me.btnOk.Name = "btnOk"
        Me.btnOk.Size = New System.Drawing.Size(80, 40)
        Me.btnOk.TabIndex = 1
        Me.btnOk.Text = "OK"
        Me.btnOk.UseVisualStyleBackColor = True
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.Location = New System.Drawing.Point(208, 8)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.TabIndex = 0
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.UseVisualStyleBackColor = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.rdoDefault)
        Me.FlowLayoutPanel1.Controls.Add(Me.rdoSceneTemplate)
        Me.FlowLayoutPanel1.Controls.Add(Me.rdoCopyScene)
        Me.FlowLayoutPanel1.Controls.Add(Me.rdoLoadScene)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(8, 16)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(264, 104)
        Me.FlowLayoutPanel1.TabIndex = 7
        '
        'AddNewSceneForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(297, 337)
        Me.ControlBox = False
        Me.Controls.Add(Me.grpCopyScene)
        Me.Controls.Add(Me.grpLoadScene)
        Me.Controls.Add(Me.grpSceneTemplate)
        Me.Controls.Add(Me.DrawGipPanel1)
        Me.Controls.Add(Me.grpSceneType)
        Me.Controls.Add(Me.cmbSceneNo)
        Me.Controls.Add(Me.lblSceneNo)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.MinimumSize = New System.Drawing.Size(313, 353)
        Me.Name = "AddNewSceneForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "AddNewSceneForm"
        Me.grpSceneType.ResumeLayout(False)
        Me.grpSceneTemplate.ResumeLayout(False)
        Me.grpCopyScene.ResumeLayout(False)
        Me.grpLoadScene.ResumeLayout(False)
        Me.DrawGipPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.FlowLayoutPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents lblSceneNo As System.Windows.Forms.Label
    Friend WithEvents cmbSceneNo As System.Windows.Forms.ComboBox
    Friend WithEvents cmbSceneTemplate As System.Windows.Forms.ComboBox
    Friend WithEvents btnCancel As System.Windows.Forms.Button
    Friend WithEvents btnOk As System.Windows.Forms.Button
    Friend WithEvents grpSceneType As System.Windows.Forms.GroupBox
    Friend WithEvents rdoDefault As System.Windows.Forms.RadioButton
    Friend WithEvents rdoSceneTemplate As System.Windows.Forms.RadioButton
    Friend WithEvents rdoCopyScene As System.Windows.Forms.RadioButton
    Friend WithEvents rdoLoadScene As System.Windows.Forms.RadioButton
    Friend WithEvents grpSceneTemplate As System.Windows.Forms.GroupBox
    Friend WithEvents grpCopyScene As System.Windows.Forms.GroupBox
    Friend WithEvents cmbCopyScene As System.Windows.Forms.ComboBox
    Friend WithEvents grpLoadScene As System.Windows.Forms.GroupBox
    Friend WithEvents fileLoadScene As FZ_CustomControl.FileDialog
    Friend WithEvents DrawGipPanel1 As VariableManager.Control.DrawGipPanel
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
End Class
