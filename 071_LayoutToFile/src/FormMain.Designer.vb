<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class FormMain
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

    'メモ: 次のプロシージャは、Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使って変更できます。
    'コード エディタを使って変更しないでください。
    Private components As System.ComponentModel.IContainer

    '直接呼び出さないでください。
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FormMain))
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.TabPage1 = New System.Windows.Forms.TabPage
        Me.pnlDLTarget = New FZ_CustomControl.GroupPanel
        Me.dlgDLSettingFile = New FZ_CustomControl.FileDialog
        Me.lblDLFileName = New FZ_CustomControl.LabelEx
        Me.TabPage2 = New System.Windows.Forms.TabPage
        Me.pnlULTarget = New FZ_CustomControl.GroupPanel
        Me.dlgULSettingFile = New FZ_CustomControl.FileDialog
        Me.lblULFileName = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.btnTabSwitch = New FZ_CustomControl.TabSwitchButtons
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.pnlDLTarget.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.pnlULTarget.SuspendLayout()
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Location = New System.Drawing.Point(11, 18)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(489, 202)
        Me.TabControl1.TabIndex = 51
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.pnlDLTarget)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(481, 173)
        Me.TabPage1.Text = "Download"
        '
        'pnlDLTarget
        '
        Me.pnlDLTarget.Controls.Add(Me.dlgDLSettingFile)
        Me.pnlDLTarget.Controls.Add(Me.lblDLFileName)
        Me.pnlDLTarget.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlDLTarget.FrameWidth = 2
        Me.pnlDLTarget.Location = New System.Drawing.Point(15, 31)
        Me.pnlDLTarget.Name = "pnlDLTarget"
        Me.pnlDLTarget.Size = New System.Drawing.Size(450, 95)
        Me.pnlDLTarget.TextIdent = ""
        Me.pnlDLTarget.TitleColor = System.Drawing.Color.Black
        Me.pnlDLTarget.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlDLTarget.TitleText = "Target"
        Me.pnlDLTarget.TransparentBackground = False
        '
        'dlgDLSettingFile
        '
        Me.dlgDLSettingFile.DataIdent = ""
        Me.dlgDLSettingFile.DataType = FZ_CustomControl.DATATYPE.INTEGER_
        Me.dlgDLSettingFile.ExSupportFolder = New String(0) {"RAMDisk"}
        Me.dlgDLSettingFile.FileName = ""
        Me.dlgDLSettingFile.Filter = "CSVファイル|*.csv|全てのファイル|*.*"
        Me.dlgDLSettingFile.FilterIndex = 0
        Me.dlgDLSettingFile.IsImage = False
        Me.dlgDLSettingFile.IsLocalPC = False
        Me.dlgDLSettingFile.IsMem = False
        Me.dlgDLSettingFile.IsUSBMemory = True
        Me.dlgDLSettingFile.Location = New System.Drawing.Point(136, 41)
        Me.dlgDLSettingFile.ModeOpen = False
        Me.dlgDLSettingFile.Name = "dlgDLSettingFile"
        Me.dlgDLSettingFile.PreviewEnabled = False
        Me.dlgDLSettingFile.RefreshWindow = Nothing
        Me.dlgDLSettingFile.RootFolder = "\"
        Me.dlgDLSettingFile.Size = New System.Drawing.Size(300, 20)
        Me.dlgDLSettingFile.StopChangeEvent = True
        Me.dlgDLSettingFile.TabIndex = 8
        Me.dlgDLSettingFile.TextIdent = ""
        Me.dlgDLSettingFile.TextIdentFilter = ""
        Me.dlgDLSettingFile.TransparentBackground = False
        Me.dlgDLSettingFile.UnitNo = -1
        '
        'lblDLFileName
        '
        Me.lblDLFileName.DataIdent = ""
        Me.lblDLFileName.DataType = FZ_CustomControl.DATATYPE.INTEGER_
        Me.lblDLFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDLFileName.Location = New System.Drawing.Point(20, 41)
        Me.lblDLFileName.Name = "lblDLFileName"
        Me.lblDLFileName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDLFileName.RefreshWindow = Nothing
        Me.lblDLFileName.Size = New System.Drawing.Size(110, 20)
        Me.lblDLFileName.StopChangeEvent = True
        Me.lblDLFileName.TabIndex = 7
        Me.lblDLFileName.Text = "FileName"
        Me.lblDLFileName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDLFileName.TextIdent = ""
        Me.lblDLFileName.TransparentBackground = True
        Me.lblDLFileName.UnitNo = -1
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.pnlULTarget)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(481, 218)
        Me.TabPage2.Text = "Upload"
        '
        'pnlULTarget
        '
        Me.pnlULTarget.Controls.Add(Me.dlgULSettingFile)
        Me.pnlULTarget.Controls.Add(Me.lblULFileName)
        Me.pnlULTarget.FrameColor = System.Drawing.Color.RoyalBlue
        Me.pnlULTarget.FrameWidth = 2
        Me.pnlULTarget.Location = New System.Drawing.Point(15, 31)
        Me.pnlULTarget.Name = "pnlULTarget"
        Me.pnlULTarget.Size = New System.Drawing.Size(450, 95)
        Me.pnlULTarget.TextIdent = ""
        Me.pnlULTarget.TitleColor = System.Drawing.Color.Black
        Me.pnlULTarget.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.pnlULTarget.TitleText = "Target"
        Me.pnlULTarget.TransparentBackground = False
        '
        'dlgULSettingFile
        '
        Me.dlgULSettingFile.DataIdent = ""
        Me.dlgULSettingFile.DataType = FZ_CustomControl.DATATYPE.INTEGER_
        Me.dlgULSettingFile.ExSupportFolder = New String(0) {"RAMDisk"}
        Me.dlgULSettingFile.FileName = ""
        Me.dlgULSettingFile.Filter = "CSVファイル|*.csv|全てのファイル|*.*"
        Me.dlgULSettingFile.FilterIndex = 0
        Me.dlgULSettingFile.IsImage = False
        Me.dlgULSettingFile.IsLocalPC = False
        Me.dlgULSettingFile.IsMem = False
        Me.dlgULSettingFile.IsUSBMemory = True
        Me.dlgULSettingFile.Location = New System.Drawing.Point(136, 41)
        Me.dlgULSettingFile.ModeOpen = True
        Me.dlgULSettingFile.Name = "dlgULSettingFile"
        Me.dlgULSettingFile.PreviewEnabled = False
        Me.dlgULSettingFile.RefreshWindow = Nothing
        Me.dlgULSettingFile.RootFolder = "\"
        Me.dlgULSettingFile.Size = New System.Drawing.Size(300, 20)
        Me.dlgULSettingFile.StopChangeEvent = True
        Me.dlgULSettingFile.TabIndex = 8
        Me.dlgULSettingFile.TextIdent = ""
        Me.dlgULSettingFile.TextIdentFilter = ""
        Me.dlgULSettingFile.TransparentBackground = False
        Me.dlgULSettingFile.UnitNo = -1
        '
        'lblULFileName
        '
        Me.lblULFileName.DataIdent = ""
        Me.lblULFileName.DataType = FZ_CustomControl.DATATYPE.INTEGER_
        Me.lblULFileName.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblULFileName.Location = New System.Drawing.Point(20, 41)
        Me.lblULFileName.Name = "lblULFileName"
        Me.lblULFileName.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblULFileName.RefreshWindow = Nothing
        Me.lblULFileName.Size = New System.Drawing.Size(110, 20)
        Me.lblULFileName.StopChangeEvent = True
        Me.lblULFileName.TabIndex = 7
        Me.lblULFileName.Text = "FileName"
        Me.lblULFileName.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblULFileName.TextIdent = ""
        Me.lblULFileName.TransparentBackground = True
        Me.lblULFileName.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.INTEGER_
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(398, 240)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 55
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Push
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.INTEGER_
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(304, 240)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 54
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'btnTabSwitch
        '
        Me.btnTabSwitch.ButtonImageDisabled = CType(resources.GetObject("btnTabSwitch.ButtonImageDisabled"), System.Drawing.Image)
        Me.btnTabSwitch.ButtonImageOFF = CType(resources.GetObject("btnTabSwitch.ButtonImageOFF"), System.Drawing.Image)
        Me.btnTabSwitch.ButtonImageON = CType(resources.GetObject("btnTabSwitch.ButtonImageON"), System.Drawing.Image)
        Me.btnTabSwitch.ButtonWidth = 160
        Me.btnTabSwitch.Location = New System.Drawing.Point(11, 7)
        Me.btnTabSwitch.Name = "btnTabSwitch"
        Me.btnTabSwitch.Size = New System.Drawing.Size(489, 39)
        Me.btnTabSwitch.TabControl = Nothing
        Me.btnTabSwitch.TabIndex = 53
        '
        'FormMain
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(512, 293)
        Me.Controls.Add(Me.btnCancel)
        Me.Controls.Add(Me.btnTabSwitch)
        Me.Controls.Add(Me.btnOK)
        Me.Controls.Add(Me.TabControl1)
        Me.Name = "FormMain"
        Me.Text = "Download and Upload"
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.pnlDLTarget.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.pnlULTarget.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents pnlDLTarget As FZ_CustomControl.GroupPanel
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnTabSwitch As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents pnlULTarget As FZ_CustomControl.GroupPanel
    Friend WithEvents dlgDLSettingFile As FZ_CustomControl.FileDialog
    Friend WithEvents lblDLFileName As FZ_CustomControl.LabelEx
    Friend WithEvents dlgULSettingFile As FZ_CustomControl.FileDialog
    Friend WithEvents lblULFileName As FZ_CustomControl.LabelEx

End Class
