<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabMenu1 = New System.Windows.Forms.TabPage()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.grpTarget = New FZ_CustomControl.GroupPanel()
        Me.valImageNo = New FZ_CustomControl.ValueSetControl()
        Me.unitcmbTarget = New FZ_CustomControl.UnitComboBox()
        Me.lblImageNo = New FZ_CustomControl.LabelEx()
        Me.lblTarget = New FZ_CustomControl.LabelEx()
        Me.btnCancel = New FZ_CustomControl.ImageButton()
        Me.btnOK = New FZ_CustomControl.ImageButton()
        Me.grpCalibData = New FZ_CustomControl.GroupPanel()
        Me.chkCalibReference = New FZ_CustomControl.CheckBoxEx()
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpTarget.SuspendLayout()
        Me.grpCalibData.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 126
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpCalibData)
        Me.tabMenu1.Controls.Add(Me.imgMainToolStrip)
        Me.tabMenu1.Controls.Add(Me.grpTarget)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Controls.Add(Me.imgMain)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.TabIndex = 0
        Me.tabMenu1.Text = "パラメータ設定"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.Execution
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 495)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 4
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16.0R
        Me.imgMainToolStrip.ZoomMin = 0.01R
        Me.imgMainToolStrip.ZoomRatio = 0.1R
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.Select
        Me.imgMain.Cursor = System.Windows.Forms.Cursors.Default
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.FrameColor = System.Drawing.Color.LightBlue
        Me.imgMain.FrameVisible = False
        Me.imgMain.FrameWidth = CType(2, UInteger)
        Me.imgMain.HandMode = False
        Me.imgMain.IgnoreHandMode = False
        Me.imgMain.Image = Nothing
        Me.imgMain.ImageGraphic = Nothing
        Me.imgMain.Location = New System.Drawing.Point(373, 15)
        Me.imgMain.magnification = 1.0R
        Me.imgMain.Name = "imgMain"
        Me.imgMain.origin = New System.Drawing.Point(0, 0)
        Me.imgMain.Size = New System.Drawing.Size(640, 480)
        Me.imgMain.subNo = 0
        Me.imgMain.TabIndex = 0
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'grpTarget
        '
        Me.grpTarget.Controls.Add(Me.valImageNo)
        Me.grpTarget.Controls.Add(Me.unitcmbTarget)
        Me.grpTarget.Controls.Add(Me.lblImageNo)
        Me.grpTarget.Controls.Add(Me.lblTarget)
        Me.grpTarget.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTarget.FrameWidth = 2
        Me.grpTarget.Location = New System.Drawing.Point(13, 15)
        Me.grpTarget.Name = "grpTarget"
        Me.grpTarget.Size = New System.Drawing.Size(339, 97)
        Me.grpTarget.TabIndex = 0
        Me.grpTarget.TextIdent = ""
        Me.grpTarget.TitleColor = System.Drawing.Color.Black
        Me.grpTarget.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTarget.TitleText = "再設定対象"
        Me.grpTarget.TransparentBackground = False
        '
        'valImageNo
        '
        Me.valImageNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.OFF
        Me.valImageNo.DataIdent = "imageNo"
        Me.valImageNo.DataType = FZ_CustomControl.DATATYPE.Private
        Me.valImageNo.DecimalDigits = 0
        Me.valImageNo.Interval = 100
        Me.valImageNo.Location = New System.Drawing.Point(123, 57)
        Me.valImageNo.MaxValue = 99999
        Me.valImageNo.MinValue = 0
        Me.valImageNo.Name = "valImageNo"
        Me.valImageNo.PushChange = 1
        Me.valImageNo.PushMargin = 500
        Me.valImageNo.RefreshWindow = Me.imgMain
        Me.valImageNo.Size = New System.Drawing.Size(200, 25)
        Me.valImageNo.StopChangeEvent = True
        Me.valImageNo.TabIndex = 5
        Me.valImageNo.Text = "ValueSetControl1"
        Me.valImageNo.TextIdent = ""
        Me.valImageNo.TransparentBackground = True
        Me.valImageNo.UnitNo = -1
        Me.valImageNo.Value = 0
        '
        'unitcmbTarget
        '
        Me.unitcmbTarget.DataIdent = "unitNo"
        Me.unitcmbTarget.DataType = FZ_CustomControl.DATATYPE.Private
        Me.unitcmbTarget.FilterCategories = New Integer() {2, 1}
        Me.unitcmbTarget.FilterCategory = 0
        Me.unitcmbTarget.FilterItemName = "FineMatchingAnalysisAI"
        Me.unitcmbTarget.ItemNo = -1
        Me.unitcmbTarget.Location = New System.Drawing.Point(124, 28)
        Me.unitcmbTarget.MaxUnitNo = 99999
        Me.unitcmbTarget.MinUnitNo = 0
        Me.unitcmbTarget.Name = "unitcmbTarget"
        Me.unitcmbTarget.NothingString = ""
        Me.unitcmbTarget.RefreshEnabled = True
        Me.unitcmbTarget.RefreshWindow = Me.imgMain
        Me.unitcmbTarget.Size = New System.Drawing.Size(200, 22)
        Me.unitcmbTarget.StopChangeEvent = True
        Me.unitcmbTarget.SupportNothing = True
        Me.unitcmbTarget.TabIndex = 1
        Me.unitcmbTarget.TextIdent = ""
        Me.unitcmbTarget.TransparentBackground = False
        Me.unitcmbTarget.UnitNo = -1
        '
        'lblImageNo
        '
        Me.lblImageNo.DataIdent = ""
        Me.lblImageNo.DataType = FZ_CustomControl.DATATYPE.Execution
        Me.lblImageNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImageNo.Location = New System.Drawing.Point(8, 61)
        Me.lblImageNo.Name = "lblImageNo"
        Me.lblImageNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImageNo.RefreshWindow = Nothing
        Me.lblImageNo.Size = New System.Drawing.Size(108, 18)
        Me.lblImageNo.StopChangeEvent = True
        Me.lblImageNo.TabIndex = 0
        Me.lblImageNo.Text = "対象ユニット :"
        Me.lblImageNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImageNo.TextIdent = ""
        Me.lblImageNo.TransparentBackground = True
        Me.lblImageNo.UnitNo = -1
        '
        'lblTarget
        '
        Me.lblTarget.DataIdent = ""
        Me.lblTarget.DataType = FZ_CustomControl.DATATYPE.Execution
        Me.lblTarget.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblTarget.Location = New System.Drawing.Point(10, 30)
        Me.lblTarget.Name = "lblTarget"
        Me.lblTarget.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTarget.RefreshWindow = Nothing
        Me.lblTarget.Size = New System.Drawing.Size(108, 18)
        Me.lblTarget.StopChangeEvent = True
        Me.lblTarget.TabIndex = 0
        Me.lblTarget.Text = "対象ユニット :"
        Me.lblTarget.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTarget.TextIdent = ""
        Me.lblTarget.TransparentBackground = True
        Me.lblTarget.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.Execution
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnCancel.Icon = Nothing
        Me.btnCancel.IconDisabled = Nothing
        Me.btnCancel.ImageDisabled = CType(resources.GetObject("btnCancel.ImageDisabled"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledOFF = CType(resources.GetObject("btnCancel.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnCancel.ImageEnabledON = CType(resources.GetObject("btnCancel.ImageEnabledON"), System.Drawing.Image)
        Me.btnCancel.Location = New System.Drawing.Point(287, 659)
        Me.btnCancel.Name = "btnCancel"
        Me.btnCancel.RefreshWindow = Nothing
        Me.btnCancel.Size = New System.Drawing.Size(80, 40)
        Me.btnCancel.StopChangeEvent = True
        Me.btnCancel.TabIndex = 3
        Me.btnCancel.Text = "Cancel"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = ""
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.Execution
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnOK.Icon = Nothing
        Me.btnOK.IconDisabled = Nothing
        Me.btnOK.ImageDisabled = CType(resources.GetObject("btnOK.ImageDisabled"), System.Drawing.Image)
        Me.btnOK.ImageEnabledOFF = CType(resources.GetObject("btnOK.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnOK.ImageEnabledON = CType(resources.GetObject("btnOK.ImageEnabledON"), System.Drawing.Image)
        Me.btnOK.Location = New System.Drawing.Point(201, 659)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.RefreshWindow = Nothing
        Me.btnOK.Size = New System.Drawing.Size(80, 40)
        Me.btnOK.StopChangeEvent = True
        Me.btnOK.TabIndex = 2
        Me.btnOK.Text = "OK"
        Me.btnOK.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnOK.TextIdent = ""
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'grpCalibData
        '
        Me.grpCalibData.Controls.Add(Me.chkCalibReference)
        Me.grpCalibData.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalibData.FrameWidth = 2
        Me.grpCalibData.Location = New System.Drawing.Point(13, 127)
        Me.grpCalibData.Name = "grpCalibData"
        Me.grpCalibData.Size = New System.Drawing.Size(339, 73)
        Me.grpCalibData.TabIndex = 6
        Me.grpCalibData.TextIdent = ""
        Me.grpCalibData.TitleColor = System.Drawing.Color.Black
        Me.grpCalibData.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpCalibData.TitleText = "キャリブレーションデータ"
        Me.grpCalibData.TransparentBackground = False
        '
        'chkCalibReference
        '
        Me.chkCalibReference.DataIdent = "calibReference"
        Me.chkCalibReference.DataType = FZ_CustomControl.DATATYPE.Private
        Me.chkCalibReference.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkCalibReference.Location = New System.Drawing.Point(16, 32)
        Me.chkCalibReference.Name = "chkCalibReference"
        Me.chkCalibReference.RefreshWindow = Nothing
        Me.chkCalibReference.Size = New System.Drawing.Size(168, 22)
        Me.chkCalibReference.TabIndex = 1
        Me.chkCalibReference.Text = "取得する"
        Me.chkCalibReference.TextIdent = ""
        Me.chkCalibReference.UnitNo = -1
        Me.chkCalibReference.ValueOff = 0
        Me.chkCalibReference.ValueOn = 1
        '
        'NormalForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "NormalForm"
        Me.tcNormal.ResumeLayout(False)
        Me.tabMenu1.ResumeLayout(False)
        Me.grpTarget.ResumeLayout(False)
        Me.grpCalibData.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpTarget As FZ_CustomControl.GroupPanel
    Friend WithEvents lblTarget As FZ_CustomControl.LabelEx
    Friend WithEvents unitcmbTarget As FZ_CustomControl.UnitComboBox
    Friend WithEvents valImageNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblImageNo As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip
    Friend WithEvents grpCalibData As FZ_CustomControl.GroupPanel
    Friend WithEvents chkCalibReference As FZ_CustomControl.CheckBoxEx

End Class
