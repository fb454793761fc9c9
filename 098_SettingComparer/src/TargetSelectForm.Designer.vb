<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TargetSelectForm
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
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TargetSelectForm))
        Me.cmbTargetType = New System.Windows.Forms.ComboBox
        Me.GroupPanel1 = New FZ_CustomControl.GroupPanel
        Me.TextBox_DstPath = New System.Windows.Forms.TextBox
        Me.btnFileSelect = New FZ_CustomControl.ImageButton
        Me.cmbDstScene = New System.Windows.Forms.ComboBox
        Me.radioButtonEx_DstScene = New FZ_CustomControl.RadioButtonEx
        Me.radioButtonEx_DstFile = New FZ_CustomControl.RadioButtonEx
        Me.labelEx_DstFile = New FZ_CustomControl.LabelEx
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.labelEx_Type = New FZ_CustomControl.LabelEx
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmbTargetType
        '
        Me.cmbTargetType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbTargetType.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.cmbTargetType.Location = New System.Drawing.Point(68, 49)
        Me.cmbTargetType.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbTargetType.Name = "cmbTargetType"
        Me.cmbTargetType.Size = New System.Drawing.Size(169, 25)
        Me.cmbTargetType.TabIndex = 10
        '
        'GroupPanel1
        '
        Me.GroupPanel1.BackColor = System.Drawing.SystemColors.Control
        Me.GroupPanel1.Controls.Add(Me.TextBox_DstPath)
        Me.GroupPanel1.Controls.Add(Me.btnFileSelect)
        Me.GroupPanel1.Controls.Add(Me.cmbDstScene)
        Me.GroupPanel1.Controls.Add(Me.radioButtonEx_DstScene)
        Me.GroupPanel1.Controls.Add(Me.radioButtonEx_DstFile)
        Me.GroupPanel1.Controls.Add(Me.labelEx_DstFile)
        Me.GroupPanel1.FrameColor = System.Drawing.Color.RoyalBlue
        Me.GroupPanel1.FrameWidth = 2
        Me.GroupPanel1.Location = New System.Drawing.Point(24, 88)
        Me.GroupPanel1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.GroupPanel1.Name = "GroupPanel1"
        Me.GroupPanel1.Size = New System.Drawing.Size(680, 132)
        Me.GroupPanel1.TabIndex = 12
        Me.GroupPanel1.TextIdent = ""
        Me.GroupPanel1.TitleColor = System.Drawing.Color.Black
        Me.GroupPanel1.TitleFont = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.GroupPanel1.TitleText = "比較先"
        Me.GroupPanel1.TransparentBackground = False
        '
        'TextBox_DstPath
        '
        Me.TextBox_DstPath.BackColor = System.Drawing.Color.White
        Me.TextBox_DstPath.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.TextBox_DstPath.Location = New System.Drawing.Point(155, 38)
        Me.TextBox_DstPath.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBox_DstPath.Name = "TextBox_DstPath"
        Me.TextBox_DstPath.ReadOnly = True
        Me.TextBox_DstPath.Size = New System.Drawing.Size(474, 24)
        Me.TextBox_DstPath.TabIndex = 19
        '
        'btnFileSelect
        '
        Me.btnFileSelect.BorderColor = System.Drawing.Color.Empty
        Me.btnFileSelect.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnFileSelect.DataIdent = ""
        Me.btnFileSelect.DataType = FZ_CustomControl.DATATYPE.NON
        Me.btnFileSelect.DropDownMenu = Nothing
        Me.btnFileSelect.Font = New System.Drawing.Font("Meiryo UI", 8.0!)
        Me.btnFileSelect.Icon = Nothing
        Me.btnFileSelect.IconDisabled = Nothing
        Me.btnFileSelect.ImageDisabled = Nothing
        Me.btnFileSelect.ImageEnabledOFF = Nothing
        Me.btnFileSelect.ImageEnabledON = Nothing
        Me.btnFileSelect.Location = New System.Drawing.Point(628, 38)
        Me.btnFileSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFileSelect.Name = "btnFileSelect"
        Me.btnFileSelect.RefreshWindow = Nothing
        Me.btnFileSelect.Size = New System.Drawing.Size(24, 24)
        Me.btnFileSelect.StopChangeEvent = True
        Me.btnFileSelect.TabIndex = 16
        Me.btnFileSelect.Text = "..."
        Me.btnFileSelect.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFileSelect.TextIdent = ""
        Me.btnFileSelect.TransparentBackground = True
        Me.btnFileSelect.UnitNo = -1
        '
        'cmbDstScene
        '
        Me.cmbDstScene.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbDstScene.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.cmbDstScene.Items.AddRange(New Object() {"0.シーン 0"})
        Me.cmbDstScene.Location = New System.Drawing.Point(155, 81)
        Me.cmbDstScene.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.cmbDstScene.Name = "cmbDstScene"
        Me.cmbDstScene.Size = New System.Drawing.Size(331, 25)
        Me.cmbDstScene.TabIndex = 16
        '
        'radioButtonEx_DstScene
        '
        Me.radioButtonEx_DstScene.AutoSize = True
        Me.radioButtonEx_DstScene.DataIdent = ""
        Me.radioButtonEx_DstScene.DataType = FZ_CustomControl.DATATYPE.NON
        Me.radioButtonEx_DstScene.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.radioButtonEx_DstScene.Location = New System.Drawing.Point(22, 85)
        Me.radioButtonEx_DstScene.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radioButtonEx_DstScene.Name = "radioButtonEx_DstScene"
        Me.radioButtonEx_DstScene.RefreshWindow = Nothing
        Me.radioButtonEx_DstScene.Size = New System.Drawing.Size(90, 22)
        Me.radioButtonEx_DstScene.TabIndex = 18
        Me.radioButtonEx_DstScene.Text = "シーンデータ"
        Me.radioButtonEx_DstScene.TextIdent = ""
        Me.radioButtonEx_DstScene.TransparentBackground = True
        Me.radioButtonEx_DstScene.UnitNo = -1
        Me.radioButtonEx_DstScene.UseVisualStyleBackColor = True
        Me.radioButtonEx_DstScene.Value = -9999
        '
        'radioButtonEx_DstFile
        '
        Me.radioButtonEx_DstFile.AutoSize = True
        Me.radioButtonEx_DstFile.Checked = True
        Me.radioButtonEx_DstFile.DataIdent = ""
        Me.radioButtonEx_DstFile.DataType = FZ_CustomControl.DATATYPE.NON
        Me.radioButtonEx_DstFile.Location = New System.Drawing.Point(22, 40)
        Me.radioButtonEx_DstFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.radioButtonEx_DstFile.Name = "radioButtonEx_DstFile"
        Me.radioButtonEx_DstFile.RefreshWindow = Nothing
        Me.radioButtonEx_DstFile.Size = New System.Drawing.Size(14, 13)
        Me.radioButtonEx_DstFile.TabIndex = 17
        Me.radioButtonEx_DstFile.TabStop = True
        Me.radioButtonEx_DstFile.TextIdent = ""
        Me.radioButtonEx_DstFile.TransparentBackground = True
        Me.radioButtonEx_DstFile.UnitNo = -1
        Me.radioButtonEx_DstFile.UseVisualStyleBackColor = True
        Me.radioButtonEx_DstFile.Value = -9999
        '
        'labelEx_DstFile
        '
        Me.labelEx_DstFile.BackColor = System.Drawing.SystemColors.Control
        Me.labelEx_DstFile.DataIdent = ""
        Me.labelEx_DstFile.DataType = FZ_CustomControl.DATATYPE.NON
        Me.labelEx_DstFile.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.labelEx_DstFile.Location = New System.Drawing.Point(42, 38)
        Me.labelEx_DstFile.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.labelEx_DstFile.Name = "labelEx_DstFile"
        Me.labelEx_DstFile.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.labelEx_DstFile.RefreshWindow = Nothing
        Me.labelEx_DstFile.Size = New System.Drawing.Size(96, 25)
        Me.labelEx_DstFile.StopChangeEvent = True
        Me.labelEx_DstFile.TabIndex = 16
        Me.labelEx_DstFile.Text = "ファイル名"
        Me.labelEx_DstFile.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.labelEx_DstFile.TextIdent = ""
        Me.labelEx_DstFile.TransparentBackground = True
        Me.labelEx_DstFile.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.NON
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(524, 237)
        Me.btnOK.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 13
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.NON
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(635, 237)
        Me.btnCancel.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 14
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'labelEx_Type
        '
        Me.labelEx_Type.BackColor = System.Drawing.SystemColors.Control
        Me.labelEx_Type.DataIdent = ""
        Me.labelEx_Type.DataType = FZ_CustomControl.DATATYPE.NON
        Me.labelEx_Type.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.labelEx_Type.Location = New System.Drawing.Point(24, 24)
        Me.labelEx_Type.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.labelEx_Type.Name = "labelEx_Type"
        Me.labelEx_Type.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.labelEx_Type.RefreshWindow = Nothing
        Me.labelEx_Type.Size = New System.Drawing.Size(117, 25)
        Me.labelEx_Type.StopChangeEvent = True
        Me.labelEx_Type.TabIndex = 15
        Me.labelEx_Type.Text = "比較対象"
        Me.labelEx_Type.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.labelEx_Type.TextIdent = ""
        Me.labelEx_Type.TransparentBackground = True
        Me.labelEx_Type.UnitNo = -1
        '
        'TargetSelectForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(737, 292)
        Me.ControlBox = False
        Me.Controls.Add(Me.labelEx_Type)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.GroupPanel1)
        Me.Controls.Add(Me.cmbTargetType)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.Name = "TargetSelectForm"
        Me.Text = "差分比較ツール：比較対象選択"
        Me.GroupPanel1.ResumeLayout(False)
        Me.GroupPanel1.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmbTargetType As System.Windows.Forms.ComboBox
    Friend WithEvents GroupPanel1 As FZ_CustomControl.GroupPanel
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents labelEx_Type As FZ_CustomControl.LabelEx
    Friend WithEvents radioButtonEx_DstScene As FZ_CustomControl.RadioButtonEx
    Friend WithEvents radioButtonEx_DstFile As FZ_CustomControl.RadioButtonEx
    Friend WithEvents labelEx_DstFile As FZ_CustomControl.LabelEx
    Friend WithEvents cmbDstScene As System.Windows.Forms.ComboBox
    Friend WithEvents TextBox_DstPath As System.Windows.Forms.TextBox
    Friend WithEvents btnFileSelect As FZ_CustomControl.ImageButton
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
