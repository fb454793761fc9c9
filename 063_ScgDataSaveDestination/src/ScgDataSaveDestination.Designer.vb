<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ScgDataSaveDestination
    Inherits FZ_PanDAForm.FZ_PanDAForm

    'フォームがコンポーネントの一覧をクリーンアップするために dispose をオーバーライドします。
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    'メモ: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    'Windows フォーム デザイナーを使用して変更できます。  
    'コード エディターを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.grpStorageLocation = New FZ_CustomControl.GroupPanel
        Me.lblSceneGroupNo = New FZ_CustomControl.LabelEx
        Me.vscSceneGroupNo = New FZ_CustomControl.ValueSetControl
        Me.rdoSeparate = New FZ_CustomControl.RadioButtonEx
        Me.rdoUseStorage = New FZ_CustomControl.RadioButtonEx
        Me.rdoUseMainMemory = New FZ_CustomControl.RadioButtonEx
        Me.lblDriveCapacityHeader = New FZ_CustomControl.LabelEx
        Me.pnlDriveCapacity = New System.Windows.Forms.Panel
        Me.fldStorageLocation = New FZ_CustomControl.FolderBrowser
        Me.lblStorageLocation = New FZ_CustomControl.LabelEx
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.grpExternalStorage = New FZ_CustomControl.GroupPanel
        Me.ImagePanel2 = New FZ_CustomControl.ImagePanel
        Me.ImagePanel1 = New FZ_CustomControl.ImagePanel
        Me.labelVolume = New System.Windows.Forms.Label
        Me.lblMemoryCapacityHeader = New FZ_CustomControl.LabelEx
        Me.btnDefault = New FZ_CustomControl.ImageButton
        Me.tmComfirmDlg = New System.Windows.Forms.Timer
        Me.grpStorageLocation.SuspendLayout()
        Me.grpExternalStorage.SuspendLayout()
        Me.SuspendLayout()
        '
        'grpStorageLocation
        '
        Me.grpStorageLocation.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpStorageLocation.Controls.Add(Me.lblSceneGroupNo)
        Me.grpStorageLocation.Controls.Add(Me.vscSceneGroupNo)
        Me.grpStorageLocation.Controls.Add(Me.rdoSeparate)
        Me.grpStorageLocation.Controls.Add(Me.rdoUseStorage)
        Me.grpStorageLocation.Controls.Add(Me.rdoUseMainMemory)
        Me.grpStorageLocation.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpStorageLocation.FrameWidth = 2
        Me.grpStorageLocation.Location = New System.Drawing.Point(12, 8)
        Me.grpStorageLocation.Name = "grpStorageLocation"
        Me.grpStorageLocation.Size = New System.Drawing.Size(427, 158)
        Me.grpStorageLocation.TextIdent = ""
        Me.grpStorageLocation.TitleColor = System.Drawing.Color.Black
        Me.grpStorageLocation.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpStorageLocation.TitleText = "シーングループ保存先設定"
        Me.grpStorageLocation.TransparentBackground = False
        '
        'lblSceneGroupNo
        '
        Me.lblSceneGroupNo.DataIdent = ""
        Me.lblSceneGroupNo.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.lblSceneGroupNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSceneGroupNo.Location = New System.Drawing.Point(149, 122)
        Me.lblSceneGroupNo.Name = "lblSceneGroupNo"
        Me.lblSceneGroupNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSceneGroupNo.RefreshWindow = Nothing
        Me.lblSceneGroupNo.Size = New System.Drawing.Size(145, 18)
        Me.lblSceneGroupNo.StopChangeEvent = True
        Me.lblSceneGroupNo.TabIndex = 16
        Me.lblSceneGroupNo.Text = "シーングループ番号 :"
        Me.lblSceneGroupNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneGroupNo.TextIdent = ""
        Me.lblSceneGroupNo.TransparentBackground = True
        Me.lblSceneGroupNo.UnitNo = -1
        '
        'vscSceneGroupNo
        '
        Me.vscSceneGroupNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.vscSceneGroupNo.DataIdent = ""
        Me.vscSceneGroupNo.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.vscSceneGroupNo.DecimalDigits = 0
        Me.vscSceneGroupNo.Interval = 100
        Me.vscSceneGroupNo.Location = New System.Drawing.Point(300, 117)
        Me.vscSceneGroupNo.MaxValue = 9999.0R
        Me.vscSceneGroupNo.MinValue = 0.0R
        Me.vscSceneGroupNo.Name = "vscSceneGroupNo"
        Me.vscSceneGroupNo.PushChange = 1.0R
        Me.vscSceneGroupNo.PushMargin = 500
        Me.vscSceneGroupNo.RefreshWindow = Nothing
        Me.vscSceneGroupNo.Size = New System.Drawing.Size(112, 25)
        Me.vscSceneGroupNo.StopChangeEvent = True
        Me.vscSceneGroupNo.TabIndex = 15
        Me.vscSceneGroupNo.TextIdent = ""
        Me.vscSceneGroupNo.TransparentBackground = True
        Me.vscSceneGroupNo.UnitNo = -1
        Me.vscSceneGroupNo.Value = 0.0R
        '
        'rdoSeparate
        '
        Me.rdoSeparate.DataIdent = ""
        Me.rdoSeparate.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.rdoSeparate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoSeparate.Location = New System.Drawing.Point(10, 86)
        Me.rdoSeparate.Name = "rdoSeparate"
        Me.rdoSeparate.RefreshWindow = Nothing
        Me.rdoSeparate.Size = New System.Drawing.Size(406, 22)
        Me.rdoSeparate.TabIndex = 14
        Me.rdoSeparate.TabStop = False
        Me.rdoSeparate.Text = "次のシーングループ以降を外部ストレージに保存する"
        Me.rdoSeparate.TextIdent = ""
        Me.rdoSeparate.TransparentBackground = True
        Me.rdoSeparate.UnitNo = -1
        Me.rdoSeparate.Value = 2
        '
        'rdoUseStorage
        '
        Me.rdoUseStorage.DataIdent = ""
        Me.rdoUseStorage.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.rdoUseStorage.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUseStorage.Location = New System.Drawing.Point(10, 58)
        Me.rdoUseStorage.Name = "rdoUseStorage"
        Me.rdoUseStorage.RefreshWindow = Nothing
        Me.rdoUseStorage.Size = New System.Drawing.Size(406, 22)
        Me.rdoUseStorage.TabIndex = 1
        Me.rdoUseStorage.TabStop = False
        Me.rdoUseStorage.Text = "すべて外部ストレージに保存する"
        Me.rdoUseStorage.TextIdent = ""
        Me.rdoUseStorage.TransparentBackground = True
        Me.rdoUseStorage.UnitNo = -1
        Me.rdoUseStorage.Value = 1
        '
        'rdoUseMainMemory
        '
        Me.rdoUseMainMemory.DataIdent = ""
        Me.rdoUseMainMemory.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.rdoUseMainMemory.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoUseMainMemory.Location = New System.Drawing.Point(10, 30)
        Me.rdoUseMainMemory.Name = "rdoUseMainMemory"
        Me.rdoUseMainMemory.RefreshWindow = Nothing
        Me.rdoUseMainMemory.Size = New System.Drawing.Size(406, 22)
        Me.rdoUseMainMemory.TabIndex = 0
        Me.rdoUseMainMemory.TabStop = False
        Me.rdoUseMainMemory.Text = "すべて本体メモリに保存する"
        Me.rdoUseMainMemory.TextIdent = ""
        Me.rdoUseMainMemory.TransparentBackground = True
        Me.rdoUseMainMemory.UnitNo = -1
        Me.rdoUseMainMemory.Value = 0
        '
        'lblDriveCapacityHeader
        '
        Me.lblDriveCapacityHeader.DataIdent = ""
        Me.lblDriveCapacityHeader.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.lblDriveCapacityHeader.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDriveCapacityHeader.Location = New System.Drawing.Point(12, 150)
        Me.lblDriveCapacityHeader.Name = "lblDriveCapacityHeader"
        Me.lblDriveCapacityHeader.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDriveCapacityHeader.RefreshWindow = Nothing
        Me.lblDriveCapacityHeader.Size = New System.Drawing.Size(400, 16)
        Me.lblDriveCapacityHeader.StopChangeEvent = True
        Me.lblDriveCapacityHeader.TabIndex = 12
        Me.lblDriveCapacityHeader.Text = "ドライブ容量（空き容量 / 総容量）"
        Me.lblDriveCapacityHeader.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDriveCapacityHeader.TextIdent = ""
        Me.lblDriveCapacityHeader.TransparentBackground = True
        Me.lblDriveCapacityHeader.UnitNo = -1
        Me.lblDriveCapacityHeader.Visible = False
        '
        'pnlDriveCapacity
        '
        Me.pnlDriveCapacity.AutoScroll = True
        Me.pnlDriveCapacity.Location = New System.Drawing.Point(12, 172)
        Me.pnlDriveCapacity.Name = "pnlDriveCapacity"
        Me.pnlDriveCapacity.Size = New System.Drawing.Size(400, 195)
        '
        'fldStorageLocation
        '
        Me.fldStorageLocation.ConnectionSelectEnable = False
        Me.fldStorageLocation.DataIdent = ""
        Me.fldStorageLocation.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.fldStorageLocation.ExSupportFolder = Nothing
        Me.fldStorageLocation.FolderName = "?"
        Me.fldStorageLocation.IsImageFolder = True
        Me.fldStorageLocation.IsLocalPC = True
        Me.fldStorageLocation.IsMemFolder = True
        Me.fldStorageLocation.IsUSBMemory = True
        Me.fldStorageLocation.Location = New System.Drawing.Point(25, 47)
        Me.fldStorageLocation.Name = "fldStorageLocation"
        Me.fldStorageLocation.RefreshWindow = Nothing
        Me.fldStorageLocation.RootFolder = "\"
        Me.fldStorageLocation.ShowQuickAccess = False
        Me.fldStorageLocation.Size = New System.Drawing.Size(387, 20)
        Me.fldStorageLocation.StopChangeEvent = True
        Me.fldStorageLocation.TabIndex = 3
        Me.fldStorageLocation.TextIdent = ""
        Me.fldStorageLocation.TransparentBackground = True
        Me.fldStorageLocation.UnitNo = -1
        Me.fldStorageLocation.VisibleNewFolder = True
        '
        'lblStorageLocation
        '
        Me.lblStorageLocation.DataIdent = ""
        Me.lblStorageLocation.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.lblStorageLocation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStorageLocation.Location = New System.Drawing.Point(12, 27)
        Me.lblStorageLocation.Name = "lblStorageLocation"
        Me.lblStorageLocation.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStorageLocation.RefreshWindow = Nothing
        Me.lblStorageLocation.Size = New System.Drawing.Size(361, 14)
        Me.lblStorageLocation.StopChangeEvent = True
        Me.lblStorageLocation.TabIndex = 2
        Me.lblStorageLocation.Text = "外部ストレージ :"
        Me.lblStorageLocation.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStorageLocation.TextIdent = ""
        Me.lblStorageLocation.TransparentBackground = True
        Me.lblStorageLocation.UnitNo = -1
        '
        'tmComfirmDlg
        '
        Me.tmComfirmDlg.Interval = 10
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = Nothing
        Me.btnOK.ImageEnabledOFF = Nothing
        Me.btnOK.ImageEnabledON = Nothing
        Me.btnOK.Location = New System.Drawing.Point(272, 582)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 1
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = True
        Me.btnOK.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = Nothing
        Me.btnCancel.ImageEnabledOFF = Nothing
        Me.btnCancel.ImageEnabledON = Nothing
        Me.btnCancel.Location = New System.Drawing.Point(358, 582)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 2
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = True
        Me.btnCancel.UnitNo = -1
        '
        'grpExternalStorage
        '
        Me.grpExternalStorage.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grpExternalStorage.Controls.Add(Me.ImagePanel2)
        Me.grpExternalStorage.Controls.Add(Me.ImagePanel1)
        Me.grpExternalStorage.Controls.Add(Me.labelVolume)
        Me.grpExternalStorage.Controls.Add(Me.lblMemoryCapacityHeader)
        Me.grpExternalStorage.Controls.Add(Me.lblStorageLocation)
        Me.grpExternalStorage.Controls.Add(Me.lblDriveCapacityHeader)
        Me.grpExternalStorage.Controls.Add(Me.fldStorageLocation)
        Me.grpExternalStorage.Controls.Add(Me.pnlDriveCapacity)
        Me.grpExternalStorage.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpExternalStorage.FrameWidth = 2
        Me.grpExternalStorage.Location = New System.Drawing.Point(12, 172)
        Me.grpExternalStorage.Name = "grpExternalStorage"
        Me.grpExternalStorage.Size = New System.Drawing.Size(427, 393)
        Me.grpExternalStorage.TextIdent = ""
        Me.grpExternalStorage.TitleColor = System.Drawing.Color.Black
        Me.grpExternalStorage.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpExternalStorage.TitleText = "外部ストレージ設定"
        Me.grpExternalStorage.TransparentBackground = False
        '
        'ImagePanel2
        '
        Me.ImagePanel2.BackColor = System.Drawing.Color.RoyalBlue
        Me.ImagePanel2.BorderColor = System.Drawing.Color.Black
        Me.ImagePanel2.ImageDrawMode = CType(1, FZ_CustomControl.DrawMode)
        Me.ImagePanel2.Location = New System.Drawing.Point(25, 120)
        Me.ImagePanel2.Name = "ImagePanel2"
        Me.ImagePanel2.PanelImage = Nothing
        Me.ImagePanel2.Size = New System.Drawing.Size(120, 15)
        Me.ImagePanel2.TransparentBackground = False
        '
        'ImagePanel1
        '
        Me.ImagePanel1.BackColor = System.Drawing.Color.White
        Me.ImagePanel1.BorderColor = System.Drawing.Color.Black
        Me.ImagePanel1.ImageDrawMode = CType(1, FZ_CustomControl.DrawMode)
        Me.ImagePanel1.Location = New System.Drawing.Point(25, 120)
        Me.ImagePanel1.Name = "ImagePanel1"
        Me.ImagePanel1.PanelImage = Nothing
        Me.ImagePanel1.Size = New System.Drawing.Size(387, 15)
        Me.ImagePanel1.TransparentBackground = False
        '
        'labelVolume
        '
        Me.labelVolume.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.labelVolume.Location = New System.Drawing.Point(25, 101)
        Me.labelVolume.Name = "labelVolume"
        Me.labelVolume.Size = New System.Drawing.Size(387, 16)
        Me.labelVolume.Text = "             12313213/1234564"
        '
        'lblMemoryCapacityHeader
        '
        Me.lblMemoryCapacityHeader.DataIdent = ""
        Me.lblMemoryCapacityHeader.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.lblMemoryCapacityHeader.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMemoryCapacityHeader.Location = New System.Drawing.Point(12, 82)
        Me.lblMemoryCapacityHeader.Name = "lblMemoryCapacityHeader"
        Me.lblMemoryCapacityHeader.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMemoryCapacityHeader.RefreshWindow = Nothing
        Me.lblMemoryCapacityHeader.Size = New System.Drawing.Size(400, 16)
        Me.lblMemoryCapacityHeader.StopChangeEvent = True
        Me.lblMemoryCapacityHeader.TabIndex = 15
        Me.lblMemoryCapacityHeader.Text = "本体メモリ容量（空き容量 / 総容量）"
        Me.lblMemoryCapacityHeader.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMemoryCapacityHeader.TextIdent = ""
        Me.lblMemoryCapacityHeader.TransparentBackground = True
        Me.lblMemoryCapacityHeader.UnitNo = -1
        '
        'btnDefault
        '
        Me.btnDefault.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnDefault.BorderColor = System.Drawing.Color.Empty
        Me.btnDefault.ButtonStyle = CType(0, FZ_CustomControl.ButtonStyle)
        Me.btnDefault.DataIdent = ""
        Me.btnDefault.DataType = CType(FZ_CustomControl.DATATYPE.VT_BYTE, FZ_CustomControl.DATATYPE)
        Me.btnDefault.DropDownMenu = Nothing
        Me.btnDefault.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnDefault.Icon = Nothing
        Me.btnDefault.IconDisabled = Nothing
        Me.btnDefault.ImageDisabled = Nothing
        Me.btnDefault.ImageEnabledOFF = Nothing
        Me.btnDefault.ImageEnabledON = Nothing
        Me.btnDefault.Location = New System.Drawing.Point(12, 582)
        Me.btnDefault.Name = "btnDefault"
        Me.btnDefault.RefreshWindow = Nothing
        Me.btnDefault.Size = New System.Drawing.Size(160, 40)
        Me.btnDefault.StopChangeEvent = True
        Me.btnDefault.TabIndex = 5
        Me.btnDefault.Text = "デフォルト設定に戻す"
        Me.btnDefault.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnDefault.TextIdent = ""
        Me.btnDefault.TransparentBackground = True
        Me.btnDefault.UnitNo = -1
        '
        'ScgDataSaveDestination
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.AutoScroll = True
        Me.ClientSize = New System.Drawing.Size(453, 631)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnDefault)
        Me.Controls.Add(Me.grpExternalStorage)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.grpStorageLocation)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ScgDataSaveDestination"
        Me.Text = "シーングループ保存先設定"
        Me.grpStorageLocation.ResumeLayout(False)
        Me.grpExternalStorage.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents grpStorageLocation As FZ_CustomControl.GroupPanel
    Friend WithEvents fldStorageLocation As FZ_CustomControl.FolderBrowser
    Friend WithEvents lblStorageLocation As FZ_CustomControl.LabelEx
    Friend WithEvents rdoUseStorage As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoUseMainMemory As FZ_CustomControl.RadioButtonEx
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents pnlDriveCapacity As System.Windows.Forms.Panel
    Friend WithEvents lblDriveCapacityHeader As FZ_CustomControl.LabelEx
    Friend WithEvents rdoSeparate As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpExternalStorage As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSceneGroupNo As FZ_CustomControl.LabelEx
    Friend WithEvents vscSceneGroupNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents btnDefault As FZ_CustomControl.ImageButton
    Friend WithEvents lblMemoryCapacityHeader As FZ_CustomControl.LabelEx
    Friend WithEvents labelVolume As System.Windows.Forms.Label
    Friend WithEvents ImagePanel1 As FZ_CustomControl.ImagePanel
    Friend WithEvents ImagePanel2 As FZ_CustomControl.ImagePanel
    Friend WithEvents tmComfirmDlg As System.Windows.Forms.Timer
End Class
