<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FZ_SettingCompareForm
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FZ_SettingCompareForm))
        Me.btnCompare = New FZ_CustomControl.ImageButton
        Me.btnFileSelect = New FZ_CustomControl.ImageButton
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.LabelEx_Kind = New FZ_CustomControl.LabelEx
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage_Flow = New System.Windows.Forms.TabPage
        Me.dataGridViewScnData = New SafeDataGridView
        Me.TabPage_scnVariable = New System.Windows.Forms.TabPage
        Me.dataGridViewSceneVariable = New SafeDataGridView
        Me.LabelSrcTitle = New System.Windows.Forms.Label
        Me.LabelDstTitle = New System.Windows.Forms.Label
        Me.dataGridViewSystemVariable = New SafeDataGridView
        Me.dataGridViewSystemSetting = New SafeDataGridView
        Me.btnSearchUp = New FZ_CustomControl.ImageButton
        Me.btnSearchDown = New FZ_CustomControl.ImageButton
        Me.TabControl1.SuspendLayout()
        Me.TabPage_Flow.SuspendLayout()
        CType(Me.dataGridViewScnData, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage_scnVariable.SuspendLayout()
        CType(Me.dataGridViewSceneVariable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridViewSystemVariable, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.dataGridViewSystemSetting, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnCompare
        '
        Me.btnCompare.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCompare.BorderColor = System.Drawing.Color.Empty
        Me.btnCompare.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnCompare.DataIdent = ""
        Me.btnCompare.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnCompare.DropDownMenu = Nothing
        Me.btnCompare.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.btnCompare.Icon = Nothing
        Me.btnCompare.IconDisabled = Nothing
        Me.btnCompare.ImageDisabled = Nothing
        Me.btnCompare.ImageEnabledOFF = Nothing
        Me.btnCompare.ImageEnabledON = Nothing
        Me.btnCompare.Location = New System.Drawing.Point(880, 172)
        Me.btnCompare.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnCompare.Name = "btnCompare"
        Me.btnCompare.RefreshWindow = Nothing
        Me.btnCompare.Size = New System.Drawing.Size(108, 40)
        Me.btnCompare.StopChangeEvent = True
        Me.btnCompare.TabIndex = 23
        Me.btnCompare.Text = "再比較"
        Me.btnCompare.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCompare.TextIdent = ""
        Me.btnCompare.TransparentBackground = True
        Me.btnCompare.UnitNo = -1
        '
        'btnFileSelect
        '
        Me.btnFileSelect.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnFileSelect.BorderColor = System.Drawing.Color.Empty
        Me.btnFileSelect.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnFileSelect.DataIdent = ""
        Me.btnFileSelect.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnFileSelect.DropDownMenu = Nothing
        Me.btnFileSelect.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.btnFileSelect.Icon = Nothing
        Me.btnFileSelect.IconDisabled = Nothing
        Me.btnFileSelect.ImageDisabled = Nothing
        Me.btnFileSelect.ImageEnabledOFF = Nothing
        Me.btnFileSelect.ImageEnabledON = Nothing
        Me.btnFileSelect.Location = New System.Drawing.Point(880, 96)
        Me.btnFileSelect.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnFileSelect.Name = "btnFileSelect"
        Me.btnFileSelect.RefreshWindow = Nothing
        Me.btnFileSelect.Size = New System.Drawing.Size(108, 40)
        Me.btnFileSelect.StopChangeEvent = True
        Me.btnFileSelect.TabIndex = 22
        Me.btnFileSelect.Text = "対象再選択"
        Me.btnFileSelect.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnFileSelect.TextIdent = ""
        Me.btnFileSelect.TransparentBackground = True
        Me.btnFileSelect.UnitNo = -1
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = Nothing
        Me.btnClose.ImageEnabledOFF = Nothing
        Me.btnClose.ImageEnabledON = Nothing
        Me.btnClose.Location = New System.Drawing.Point(880, 634)
        Me.btnClose.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(108, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 21
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = True
        Me.btnClose.UnitNo = -1
        '
        'LabelEx_Kind
        '
        Me.LabelEx_Kind.BackColor = System.Drawing.SystemColors.Control
        Me.LabelEx_Kind.DataIdent = ""
        Me.LabelEx_Kind.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.LabelEx_Kind.Font = New System.Drawing.Font("Meiryo UI", 12.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEx_Kind.Location = New System.Drawing.Point(22, 15)
        Me.LabelEx_Kind.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.LabelEx_Kind.Name = "LabelEx_Kind"
        Me.LabelEx_Kind.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx_Kind.RefreshWindow = Nothing
        Me.LabelEx_Kind.Size = New System.Drawing.Size(372, 25)
        Me.LabelEx_Kind.StopChangeEvent = True
        Me.LabelEx_Kind.TabIndex = 27
        Me.LabelEx_Kind.Text = "LabelEx1"
        Me.LabelEx_Kind.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx_Kind.TextIdent = ""
        Me.LabelEx_Kind.TransparentBackground = True
        Me.LabelEx_Kind.UnitNo = -1
        '
        'TabControl1
        '
        Me.TabControl1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TabControl1.Controls.Add(Me.TabPage_Flow)
        Me.TabControl1.Controls.Add(Me.TabPage_scnVariable)
        Me.TabControl1.Location = New System.Drawing.Point(22, 72)
        Me.TabControl1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(833, 633)
        Me.TabControl1.TabIndex = 28
        '
        'TabPage_Flow
        '
        Me.TabPage_Flow.Controls.Add(Me.dataGridViewScnData)
        Me.TabPage_Flow.Location = New System.Drawing.Point(4, 24)
        Me.TabPage_Flow.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage_Flow.Name = "TabPage_Flow"
        Me.TabPage_Flow.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage_Flow.Size = New System.Drawing.Size(825, 605)
        Me.TabPage_Flow.TabIndex = 0
        Me.TabPage_Flow.Text = "フロー"
        Me.TabPage_Flow.UseVisualStyleBackColor = True
        '
        'dataGridViewScnData
        '
        Me.dataGridViewScnData.AllowUserToAddRows = False
        Me.dataGridViewScnData.AllowUserToDeleteRows = False
        Me.dataGridViewScnData.AllowUserToResizeRows = False
        Me.dataGridViewScnData.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dataGridViewScnData.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dataGridViewScnData.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridViewScnData.Location = New System.Drawing.Point(7, 8)
        Me.dataGridViewScnData.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dataGridViewScnData.MultiSelect = False
        Me.dataGridViewScnData.Name = "dataGridViewScnData"
        Me.dataGridViewScnData.ReadOnly = True
        Me.dataGridViewScnData.RowHeadersVisible = False
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dataGridViewScnData.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.dataGridViewScnData.RowTemplate.Height = 21
        Me.dataGridViewScnData.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dataGridViewScnData.Size = New System.Drawing.Size(810, 575)
        Me.dataGridViewScnData.TabIndex = 25
        Me.dataGridViewScnData.VirtualMode = True
        '
        'TabPage_scnVariable
        '
        Me.TabPage_scnVariable.Controls.Add(Me.dataGridViewSceneVariable)
        Me.TabPage_scnVariable.Location = New System.Drawing.Point(4, 24)
        Me.TabPage_scnVariable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage_scnVariable.Name = "TabPage_scnVariable"
        Me.TabPage_scnVariable.Padding = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TabPage_scnVariable.Size = New System.Drawing.Size(825, 605)
        Me.TabPage_scnVariable.TabIndex = 1
        Me.TabPage_scnVariable.Text = "シーン変数"
        Me.TabPage_scnVariable.UseVisualStyleBackColor = True
        '
        'dataGridViewSceneVariable
        '
        Me.dataGridViewSceneVariable.AllowUserToAddRows = False
        Me.dataGridViewSceneVariable.AllowUserToDeleteRows = False
        Me.dataGridViewSceneVariable.AllowUserToResizeRows = False
        Me.dataGridViewSceneVariable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dataGridViewSceneVariable.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dataGridViewSceneVariable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridViewSceneVariable.Location = New System.Drawing.Point(7, 6)
        Me.dataGridViewSceneVariable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dataGridViewSceneVariable.MultiSelect = False
        Me.dataGridViewSceneVariable.Name = "dataGridViewSceneVariable"
        Me.dataGridViewSceneVariable.RowHeadersVisible = False
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dataGridViewSceneVariable.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.dataGridViewSceneVariable.RowTemplate.Height = 21
        Me.dataGridViewSceneVariable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dataGridViewSceneVariable.Size = New System.Drawing.Size(810, 589)
        Me.dataGridViewSceneVariable.TabIndex = 26
        Me.dataGridViewSceneVariable.VirtualMode = True
        '
        'LabelSrcTitle
        '
        Me.LabelSrcTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelSrcTitle.AutoEllipsis = True
        Me.LabelSrcTitle.BackColor = System.Drawing.Color.Pink
        Me.LabelSrcTitle.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.LabelSrcTitle.Location = New System.Drawing.Point(395, 13)
        Me.LabelSrcTitle.Name = "LabelSrcTitle"
        Me.LabelSrcTitle.Size = New System.Drawing.Size(460, 25)
        Me.LabelSrcTitle.TabIndex = 31
        Me.LabelSrcTitle.Text = "比較元："
        Me.LabelSrcTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'LabelDstTitle
        '
        Me.LabelDstTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.LabelDstTitle.AutoEllipsis = True
        Me.LabelDstTitle.BackColor = System.Drawing.Color.LightBlue
        Me.LabelDstTitle.Font = New System.Drawing.Font("Meiryo UI", 10.0!)
        Me.LabelDstTitle.Location = New System.Drawing.Point(395, 43)
        Me.LabelDstTitle.Name = "LabelDstTitle"
        Me.LabelDstTitle.Size = New System.Drawing.Size(460, 25)
        Me.LabelDstTitle.TabIndex = 32
        Me.LabelDstTitle.Text = "比較先："
        Me.LabelDstTitle.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'dataGridViewSystemVariable
        '
        Me.dataGridViewSystemVariable.AllowUserToAddRows = False
        Me.dataGridViewSystemVariable.AllowUserToDeleteRows = False
        Me.dataGridViewSystemVariable.AllowUserToResizeRows = False
        Me.dataGridViewSystemVariable.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dataGridViewSystemVariable.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dataGridViewSystemVariable.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridViewSystemVariable.Location = New System.Drawing.Point(22, 72)
        Me.dataGridViewSystemVariable.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dataGridViewSystemVariable.MultiSelect = False
        Me.dataGridViewSystemVariable.Name = "dataGridViewSystemVariable"
        Me.dataGridViewSystemVariable.RowHeadersVisible = False
        Me.dataGridViewSystemVariable.RowTemplate.Height = 21
        Me.dataGridViewSystemVariable.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dataGridViewSystemVariable.Size = New System.Drawing.Size(833, 633)
        Me.dataGridViewSystemVariable.TabIndex = 24
        '
        'dataGridViewSystemSetting
        '
        Me.dataGridViewSystemSetting.AllowUserToAddRows = False
        Me.dataGridViewSystemSetting.AllowUserToDeleteRows = False
        Me.dataGridViewSystemSetting.AllowUserToResizeRows = False
        Me.dataGridViewSystemSetting.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.dataGridViewSystemSetting.ClipboardCopyMode = System.Windows.Forms.DataGridViewClipboardCopyMode.Disable
        Me.dataGridViewSystemSetting.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.dataGridViewSystemSetting.Location = New System.Drawing.Point(22, 72)
        Me.dataGridViewSystemSetting.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.dataGridViewSystemSetting.MultiSelect = False
        Me.dataGridViewSystemSetting.Name = "dataGridViewSystemSetting"
        Me.dataGridViewSystemSetting.ReadOnly = True
        Me.dataGridViewSystemSetting.RowHeadersVisible = False
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.dataGridViewSystemSetting.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.dataGridViewSystemSetting.RowTemplate.Height = 21
        Me.dataGridViewSystemSetting.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.dataGridViewSystemSetting.Size = New System.Drawing.Size(833, 633)
        Me.dataGridViewSystemSetting.TabIndex = 26
        Me.dataGridViewSystemSetting.VirtualMode = True
        '
        'btnSearchUp
        '
        Me.btnSearchUp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchUp.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSearchUp.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnSearchUp.DataIdent = ""
        Me.btnSearchUp.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnSearchUp.DropDownMenu = Nothing
        Me.btnSearchUp.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSearchUp.Icon = CType(resources.GetObject("btnSearchUp.Icon"), System.Drawing.Image)
        Me.btnSearchUp.IconDisabled = CType(resources.GetObject("btnSearchUp.IconDisabled"), System.Drawing.Image)
        Me.btnSearchUp.ImageDisabled = Nothing
        Me.btnSearchUp.ImageEnabledOFF = Nothing
        Me.btnSearchUp.ImageEnabledON = Nothing
        Me.btnSearchUp.Location = New System.Drawing.Point(880, 233)
        Me.btnSearchUp.Name = "btnSearchUp"
        Me.btnSearchUp.RefreshWindow = Nothing
        Me.btnSearchUp.Size = New System.Drawing.Size(40, 40)
        Me.btnSearchUp.StopChangeEvent = True
        Me.btnSearchUp.TabIndex = 33
        Me.btnSearchUp.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSearchUp.TextIdent = ""
        Me.btnSearchUp.TransparentBackground = True
        Me.btnSearchUp.UnitNo = -1
        '
        'btnSearchDown
        '
        Me.btnSearchDown.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSearchDown.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnSearchDown.ButtonStyle = FZ_CustomControl.ButtonStyle.PushButton
        Me.btnSearchDown.DataIdent = ""
        Me.btnSearchDown.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.btnSearchDown.DropDownMenu = Nothing
        Me.btnSearchDown.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnSearchDown.Icon = CType(resources.GetObject("btnSearchDown.Icon"), System.Drawing.Image)
        Me.btnSearchDown.IconDisabled = CType(resources.GetObject("btnSearchDown.IconDisabled"), System.Drawing.Image)
        Me.btnSearchDown.ImageDisabled = Nothing
        Me.btnSearchDown.ImageEnabledOFF = Nothing
        Me.btnSearchDown.ImageEnabledON = Nothing
        Me.btnSearchDown.Location = New System.Drawing.Point(880, 280)
        Me.btnSearchDown.Name = "btnSearchDown"
        Me.btnSearchDown.RefreshWindow = Nothing
        Me.btnSearchDown.Size = New System.Drawing.Size(40, 40)
        Me.btnSearchDown.StopChangeEvent = True
        Me.btnSearchDown.TabIndex = 34
        Me.btnSearchDown.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSearchDown.TextIdent = ""
        Me.btnSearchDown.TransparentBackground = True
        Me.btnSearchDown.UnitNo = -1
        '
        'FZ_SettingCompareForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 15.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1008, 729)
        Me.Controls.Add(Me.btnSearchUp)
        Me.Controls.Add(Me.btnSearchDown)
        Me.Controls.Add(Me.dataGridViewSystemVariable)
        Me.Controls.Add(Me.LabelDstTitle)
        Me.Controls.Add(Me.LabelSrcTitle)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.LabelEx_Kind)
        Me.Controls.Add(Me.dataGridViewSystemSetting)
        Me.Controls.Add(Me.btnCompare)
        Me.Controls.Add(Me.btnFileSelect)
        Me.Controls.Add(Me.btnClose)
        Me.Font = New System.Drawing.Font("Meiryo UI", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(128, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(581, 365)
        Me.Name = "FZ_SettingCompareForm"
        Me.Text = "差分比較ツール"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage_Flow.ResumeLayout(False)
        CType(Me.dataGridViewScnData, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage_scnVariable.ResumeLayout(False)
        CType(Me.dataGridViewSceneVariable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridViewSystemVariable, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.dataGridViewSystemSetting, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents dataGridViewSystemVariable As SafeDataGridView
    Friend WithEvents btnCompare As FZ_CustomControl.ImageButton
    Friend WithEvents btnFileSelect As FZ_CustomControl.ImageButton
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents dataGridViewScnData As SafeDataGridView
    Friend WithEvents dataGridViewSystemSetting As SafeDataGridView
    Friend WithEvents LabelEx_Kind As FZ_CustomControl.LabelEx
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage_Flow As System.Windows.Forms.TabPage
    Friend WithEvents TabPage_scnVariable As System.Windows.Forms.TabPage
    Friend WithEvents dataGridViewSceneVariable As SafeDataGridView
    Friend WithEvents LabelSrcTitle As System.Windows.Forms.Label
    Friend WithEvents LabelDstTitle As System.Windows.Forms.Label
    Friend WithEvents btnSearchUp As FZ_CustomControl.ImageButton
    Friend WithEvents btnSearchDown As FZ_CustomControl.ImageButton
End Class
