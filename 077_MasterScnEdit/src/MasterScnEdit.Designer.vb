<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MasterScnEdit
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

    'Windows フォーム デザイナで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.btnClose = New FZ_CustomControl.ImageButton
        Me.pnlSetEditingSrc = New FZ_CustomControl.GroupPanel
        Me.cmbLoadingScn = New FZ_CustomControl.ComboBoxEx
        Me.dlgLoadingFile = New FZ_CustomControl.FileDialog
        Me.rdoFromFile = New FZ_CustomControl.RadioButtonEx
        Me.rdoFromScn = New FZ_CustomControl.RadioButtonEx
        Me.btnEdit = New FZ_CustomControl.ImageButton
        Me.pnlSetSavingDest = New FZ_CustomControl.GroupPanel
        Me.cmbSavingScn = New FZ_CustomControl.ComboBoxEx
        Me.btnSave = New FZ_CustomControl.ImageButton
        Me.lblDestScn = New FZ_CustomControl.LabelEx
        Me.dlgSavingFolder = New FZ_CustomControl.FolderBrowser
        Me.lblDestFolder = New FZ_CustomControl.LabelEx
        Me.pnlSetEditingSrc.SuspendLayout()
        Me.pnlSetSavingDest.SuspendLayout()
        Me.SuspendLayout()
        '
        'btnClose
        '
        Me.btnClose.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = Nothing
        Me.btnClose.ImageEnabledOFF = Nothing
        Me.btnClose.ImageEnabledON = Nothing
        Me.btnClose.Location = New System.Drawing.Point(490, 378)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 11
        Me.btnClose.Text = "閉じる"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = True
        Me.btnClose.UnitNo = -1
        '
        'pnlSetEditingSrc
        '
        Me.pnlSetEditingSrc.Controls.Add(Me.cmbLoadingScn)
        Me.pnlSetEditingSrc.Controls.Add(Me.dlgLoadingFile)
        Me.pnlSetEditingSrc.Controls.Add(Me.rdoFromFile)
        Me.pnlSetEditingSrc.Controls.Add(Me.rdoFromScn)
        Me.pnlSetEditingSrc.Controls.Add(Me.btnEdit)
        Me.pnlSetEditingSrc.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlSetEditingSrc.FrameWidth = 2
        Me.pnlSetEditingSrc.Location = New System.Drawing.Point(15, 22)
        Me.pnlSetEditingSrc.Name = "pnlSetEditingSrc"
        Me.pnlSetEditingSrc.Size = New System.Drawing.Size(555, 156)
        Me.pnlSetEditingSrc.TextIdent = ""
        Me.pnlSetEditingSrc.TitleColor = System.Drawing.Color.Black
        Me.pnlSetEditingSrc.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlSetEditingSrc.TitleText = "EditSource"
        Me.pnlSetEditingSrc.TransparentBackground = False
        '
        'cmbLoadingScn
        '
        Me.cmbLoadingScn.DataIdent = ""
        Me.cmbLoadingScn.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.cmbLoadingScn.Location = New System.Drawing.Point(215, 36)
        Me.cmbLoadingScn.Name = "cmbLoadingScn"
        Me.cmbLoadingScn.RefreshWindow = Nothing
        Me.cmbLoadingScn.Size = New System.Drawing.Size(322, 23)
        Me.cmbLoadingScn.TabIndex = 63
        Me.cmbLoadingScn.UnitNo = -1
        '
        'dlgLoadingFile
        '
        Me.dlgLoadingFile.DataIdent = ""
        Me.dlgLoadingFile.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.dlgLoadingFile.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgLoadingFile.FileName = ""
        Me.dlgLoadingFile.Filter = "全てのファイル|*.*"
        Me.dlgLoadingFile.FilterIndex = 0
        Me.dlgLoadingFile.IsImage = False
        Me.dlgLoadingFile.IsLocalPC = False
        Me.dlgLoadingFile.IsMem = False
        Me.dlgLoadingFile.IsUSBMemory = True
        Me.dlgLoadingFile.Location = New System.Drawing.Point(215, 79)
        Me.dlgLoadingFile.ModeOpen = False
        Me.dlgLoadingFile.Name = "dlgLoadingFile"
        Me.dlgLoadingFile.PreviewEnabled = False
        Me.dlgLoadingFile.RefreshWindow = Nothing
        Me.dlgLoadingFile.RootFolder = "\"
        Me.dlgLoadingFile.Size = New System.Drawing.Size(322, 20)
        Me.dlgLoadingFile.StopChangeEvent = True
        Me.dlgLoadingFile.TabIndex = 18
        Me.dlgLoadingFile.TextIdent = ""
        Me.dlgLoadingFile.TextIdentFilter = ""
        Me.dlgLoadingFile.TransparentBackground = False
        Me.dlgLoadingFile.UnitNo = -1
        '
        'rdoFromFile
        '
        Me.rdoFromFile.DataIdent = ""
        Me.rdoFromFile.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.rdoFromFile.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoFromFile.Location = New System.Drawing.Point(20, 79)
        Me.rdoFromFile.Name = "rdoFromFile"
        Me.rdoFromFile.RefreshWindow = Nothing
        Me.rdoFromFile.Size = New System.Drawing.Size(190, 25)
        Me.rdoFromFile.TabIndex = 17
        Me.rdoFromFile.Text = "EditFromFile"
        Me.rdoFromFile.TextIdent = ""
        Me.rdoFromFile.TransparentBackground = True
        Me.rdoFromFile.UnitNo = -1
        Me.rdoFromFile.Value = -9999
        '
        'rdoFromScn
        '
        Me.rdoFromScn.DataIdent = ""
        Me.rdoFromScn.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.rdoFromScn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoFromScn.Location = New System.Drawing.Point(20, 36)
        Me.rdoFromScn.Name = "rdoFromScn"
        Me.rdoFromScn.RefreshWindow = Nothing
        Me.rdoFromScn.Size = New System.Drawing.Size(190, 25)
        Me.rdoFromScn.TabIndex = 16
        Me.rdoFromScn.Text = "EditFromScn"
        Me.rdoFromScn.TextIdent = ""
        Me.rdoFromScn.TransparentBackground = True
        Me.rdoFromScn.UnitNo = -1
        Me.rdoFromScn.Value = -9999
        '
        'btnEdit
        '
        Me.btnEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEdit.BorderColor = System.Drawing.Color.Empty
        Me.btnEdit.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnEdit.DataIdent = ""
        Me.btnEdit.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.btnEdit.DropDownMenu = Nothing
        Me.btnEdit.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnEdit.Icon = Nothing
        Me.btnEdit.IconDisabled = Nothing
        Me.btnEdit.ImageDisabled = Nothing
        Me.btnEdit.ImageEnabledOFF = Nothing
        Me.btnEdit.ImageEnabledON = Nothing
        Me.btnEdit.Location = New System.Drawing.Point(457, 105)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.RefreshWindow = Nothing
        Me.btnEdit.Size = New System.Drawing.Size(80, 40)
        Me.btnEdit.StopChangeEvent = True
        Me.btnEdit.TabIndex = 14
        Me.btnEdit.Text = "編集開始"
        Me.btnEdit.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnEdit.TextIdent = ""
        Me.btnEdit.TransparentBackground = True
        Me.btnEdit.UnitNo = -1
        '
        'pnlSetSavingDest
        '
        Me.pnlSetSavingDest.Controls.Add(Me.cmbSavingScn)
        Me.pnlSetSavingDest.Controls.Add(Me.btnSave)
        Me.pnlSetSavingDest.Controls.Add(Me.lblDestScn)
        Me.pnlSetSavingDest.Controls.Add(Me.dlgSavingFolder)
        Me.pnlSetSavingDest.Controls.Add(Me.lblDestFolder)
        Me.pnlSetSavingDest.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlSetSavingDest.FrameWidth = 2
        Me.pnlSetSavingDest.Location = New System.Drawing.Point(15, 196)
        Me.pnlSetSavingDest.Name = "pnlSetSavingDest"
        Me.pnlSetSavingDest.Size = New System.Drawing.Size(555, 169)
        Me.pnlSetSavingDest.TextIdent = ""
        Me.pnlSetSavingDest.TitleColor = System.Drawing.Color.Black
        Me.pnlSetSavingDest.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlSetSavingDest.TitleText = "SaveDestination"
        Me.pnlSetSavingDest.TransparentBackground = False
        '
        'cmbSavingScn
        '
        Me.cmbSavingScn.DataIdent = ""
        Me.cmbSavingScn.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.cmbSavingScn.Location = New System.Drawing.Point(215, 85)
        Me.cmbSavingScn.Name = "cmbSavingScn"
        Me.cmbSavingScn.RefreshWindow = Nothing
        Me.cmbSavingScn.Size = New System.Drawing.Size(322, 23)
        Me.cmbSavingScn.TabIndex = 62
        Me.cmbSavingScn.UnitNo = -1
        '
        'btnSave
        '
        Me.btnSave.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnSave.BorderColor = System.Drawing.Color.Empty
        Me.btnSave.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnSave.DataIdent = ""
        Me.btnSave.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.btnSave.DropDownMenu = Nothing
        Me.btnSave.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnSave.Icon = Nothing
        Me.btnSave.IconDisabled = Nothing
        Me.btnSave.ImageDisabled = Nothing
        Me.btnSave.ImageEnabledOFF = Nothing
        Me.btnSave.ImageEnabledON = Nothing
        Me.btnSave.Location = New System.Drawing.Point(457, 114)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.RefreshWindow = Nothing
        Me.btnSave.Size = New System.Drawing.Size(80, 40)
        Me.btnSave.StopChangeEvent = True
        Me.btnSave.TabIndex = 15
        Me.btnSave.Text = "保存"
        Me.btnSave.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnSave.TextIdent = ""
        Me.btnSave.TransparentBackground = True
        Me.btnSave.UnitNo = -1
        '
        'lblDestScn
        '
        Me.lblDestScn.DataIdent = ""
        Me.lblDestScn.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.lblDestScn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDestScn.Location = New System.Drawing.Point(20, 88)
        Me.lblDestScn.Name = "lblDestScn"
        Me.lblDestScn.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDestScn.RefreshWindow = Nothing
        Me.lblDestScn.Size = New System.Drawing.Size(190, 20)
        Me.lblDestScn.StopChangeEvent = True
        Me.lblDestScn.TabIndex = 14
        Me.lblDestScn.Text = "DestScnName"
        Me.lblDestScn.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDestScn.TextIdent = ""
        Me.lblDestScn.TransparentBackground = True
        Me.lblDestScn.UnitNo = -1
        '
        'dlgSavingFolder
        '
        Me.dlgSavingFolder.ConnectionSelectEnable = False
        Me.dlgSavingFolder.DataIdent = ""
        Me.dlgSavingFolder.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.dlgSavingFolder.ExSupportFolder = New String() {"RAMDisk"}
        Me.dlgSavingFolder.FolderName = ""
        Me.dlgSavingFolder.IsImageFolder = True
        Me.dlgSavingFolder.IsLocalPC = True
        Me.dlgSavingFolder.IsMemFolder = True
        Me.dlgSavingFolder.IsUSBMemory = True
        Me.dlgSavingFolder.Location = New System.Drawing.Point(215, 44)
        Me.dlgSavingFolder.Name = "dlgSavingFolder"
        Me.dlgSavingFolder.RefreshWindow = Nothing
        Me.dlgSavingFolder.RootFolder = "\"
        Me.dlgSavingFolder.Size = New System.Drawing.Size(322, 20)
        Me.dlgSavingFolder.StopChangeEvent = True
        Me.dlgSavingFolder.TabIndex = 13
        Me.dlgSavingFolder.TextIdent = ""
        Me.dlgSavingFolder.TransparentBackground = True
        Me.dlgSavingFolder.UnitNo = -1
        Me.dlgSavingFolder.VisibleNewFolder = True
        '
        'lblDestFolder
        '
        Me.lblDestFolder.DataIdent = ""
        Me.lblDestFolder.DataType = FZ_CustomControl.DATATYPE.FZStringNumber
        Me.lblDestFolder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDestFolder.Location = New System.Drawing.Point(20, 44)
        Me.lblDestFolder.Name = "lblDestFolder"
        Me.lblDestFolder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDestFolder.RefreshWindow = Nothing
        Me.lblDestFolder.Size = New System.Drawing.Size(190, 20)
        Me.lblDestFolder.StopChangeEvent = True
        Me.lblDestFolder.TabIndex = 1
        Me.lblDestFolder.Text = "DestFolderName"
        Me.lblDestFolder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDestFolder.TextIdent = ""
        Me.lblDestFolder.TransparentBackground = True
        Me.lblDestFolder.UnitNo = -1
        '
        'MasterScnEdit
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(593, 435)
        Me.ControlBox = False
        Me.Controls.Add(Me.pnlSetSavingDest)
        Me.Controls.Add(Me.pnlSetEditingSrc)
        Me.Controls.Add(Me.btnClose)
        Me.KeyPreview = True
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "MasterScnEdit"
        Me.Text = "マスタシーン編集ツール"
        Me.pnlSetEditingSrc.ResumeLayout(False)
        Me.pnlSetSavingDest.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents pnlSetEditingSrc As FZ_CustomControl.GroupPanel
    Friend WithEvents btnEdit As FZ_CustomControl.ImageButton
    Friend WithEvents pnlSetSavingDest As FZ_CustomControl.GroupPanel
    Friend WithEvents dlgSavingFolder As FZ_CustomControl.FolderBrowser
    Friend WithEvents lblDestFolder As FZ_CustomControl.LabelEx
    Friend WithEvents dlgLoadingFile As FZ_CustomControl.FileDialog
    Friend WithEvents rdoFromFile As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoFromScn As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblDestScn As FZ_CustomControl.LabelEx
    Friend WithEvents btnSave As FZ_CustomControl.ImageButton
    Friend WithEvents cmbLoadingScn As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbSavingScn As FZ_CustomControl.ComboBoxEx
End Class
