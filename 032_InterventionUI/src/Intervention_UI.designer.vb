Imports FZ_FormBase
Imports FZ_CustomControl

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Intervention_UI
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Intervention_UI))
        Me.ButtonDataSend = New System.Windows.Forms.Button()
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons()
        Me.tcNormal = New System.Windows.Forms.TabControl()
        Me.tabPositionSetting = New System.Windows.Forms.TabPage()
        Me.grpTargetSetting = New FZ_CustomControl.GroupPanel()
        Me.lblNoValue = New FZ_CustomControl.LabelEx()
        Me.lblNo = New FZ_CustomControl.LabelEx()
        Me.lstPositionData = New System.Windows.Forms.ListView()
        Me.grpPositionSetting = New FZ_CustomControl.GroupPanel()
        Me.lblPositionXY = New FZ_CustomControl.LabelEx()
        Me.lblCrossPointValueY = New FZ_CustomControl.LabelEx()
        Me.lblCrossPointValueX = New FZ_CustomControl.LabelEx()
        Me.btnLineDisplaySetting = New FZ_CustomControl.ImageButton()
        Me.lblCrossPointY = New FZ_CustomControl.LabelEx()
        Me.lblCrossPointX = New FZ_CustomControl.LabelEx()
        Me.stdPosition = New FZ_CustomControl.StandardSet()
        Me.btnUpdate = New FZ_CustomControl.ImageButton()
        Me.rdoLine1EndPoint = New FZ_CustomControl.RadioButtonEx()
        Me.rdoLine0StartPoint = New FZ_CustomControl.RadioButtonEx()
        Me.rdoLine0EndPoint = New FZ_CustomControl.RadioButtonEx()
        Me.rdoLine1StartPoint = New FZ_CustomControl.RadioButtonEx()
        Me.imgMain = New FZ_CustomControl.SetupImageWindow()
        Me.grpDispSetting = New FZ_CustomControl.GroupPanel()
        Me.lblImageGuideError = New FZ_CustomControl.LabelEx()
        Me.sldAngle = New FZ_CustomControl.SliderSet()
        Me.sldTransmittance = New FZ_CustomControl.SliderSet()
        Me.chkDisplayImageGuide = New FZ_CustomControl.CheckBoxEx()
        Me.btnClose = New FZ_CustomControl.ImageButton()
        Me.imgMainToolStrip = New FZ_CustomControl.SetupImageWindowToolStrip()
        Me.tcNormal.SuspendLayout()
        Me.tabPositionSetting.SuspendLayout()
        Me.grpTargetSetting.SuspendLayout()
        Me.grpPositionSetting.SuspendLayout()
        Me.grpDispSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'ButtonDataSend
        '
        Me.ButtonDataSend.Location = New System.Drawing.Point(847, 520)
        Me.ButtonDataSend.Name = "ButtonDataSend"
        Me.ButtonDataSend.Size = New System.Drawing.Size(75, 69)
        Me.ButtonDataSend.TabIndex = 6
        Me.ButtonDataSend.Text = "反映"
        Me.ButtonDataSend.UseVisualStyleBackColor = True
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 5
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabPositionSetting)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 8
        '
        'tabPositionSetting
        '
        Me.tabPositionSetting.Controls.Add(Me.imgMainToolStrip)
        Me.tabPositionSetting.Controls.Add(Me.grpTargetSetting)
        Me.tabPositionSetting.Controls.Add(Me.grpDispSetting)
        Me.tabPositionSetting.Controls.Add(Me.btnClose)
        Me.tabPositionSetting.Controls.Add(Me.imgMain)
        Me.tabPositionSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabPositionSetting.Name = "tabPositionSetting"
        Me.tabPositionSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabPositionSetting.TabIndex = 0
        Me.tabPositionSetting.Text = "座標設定"
        '
        'grpTargetSetting
        '
        Me.grpTargetSetting.Controls.Add(Me.lblNoValue)
        Me.grpTargetSetting.Controls.Add(Me.lblNo)
        Me.grpTargetSetting.Controls.Add(Me.lstPositionData)
        Me.grpTargetSetting.Controls.Add(Me.grpPositionSetting)
        Me.grpTargetSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTargetSetting.FrameWidth = 2
        Me.grpTargetSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpTargetSetting.Name = "grpTargetSetting"
        Me.grpTargetSetting.Size = New System.Drawing.Size(341, 620)
        Me.grpTargetSetting.TabIndex = 17
        Me.grpTargetSetting.TextIdent = ""
        Me.grpTargetSetting.TitleColor = System.Drawing.Color.Black
        Me.grpTargetSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTargetSetting.TitleText = "設定対象データ"
        Me.grpTargetSetting.TransparentBackground = False
        '
        'lblNoValue
        '
        Me.lblNoValue.BackColor = System.Drawing.SystemColors.Control
        Me.lblNoValue.DataIdent = ""
        Me.lblNoValue.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblNoValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNoValue.Location = New System.Drawing.Point(50, 350)
        Me.lblNoValue.Name = "lblNoValue"
        Me.lblNoValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNoValue.RefreshWindow = Nothing
        Me.lblNoValue.Size = New System.Drawing.Size(32, 20)
        Me.lblNoValue.StopChangeEvent = True
        Me.lblNoValue.TabIndex = 98
        Me.lblNoValue.Text = "9999"
        Me.lblNoValue.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.lblNoValue.TextIdent = ""
        Me.lblNoValue.TransparentBackground = True
        Me.lblNoValue.UnitNo = -1
        '
        'lblNo
        '
        Me.lblNo.BackColor = System.Drawing.SystemColors.Control
        Me.lblNo.DataIdent = ""
        Me.lblNo.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNo.Location = New System.Drawing.Point(9, 350)
        Me.lblNo.Name = "lblNo"
        Me.lblNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNo.RefreshWindow = Nothing
        Me.lblNo.Size = New System.Drawing.Size(36, 20)
        Me.lblNo.StopChangeEvent = True
        Me.lblNo.TabIndex = 99
        Me.lblNo.Text = "No."
        Me.lblNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNo.TextIdent = ""
        Me.lblNo.TransparentBackground = True
        Me.lblNo.UnitNo = -1
        '
        'lstPositionData
        '
        Me.lstPositionData.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lstPositionData.FullRowSelect = True
        Me.lstPositionData.Location = New System.Drawing.Point(9, 30)
        Me.lstPositionData.Name = "lstPositionData"
        Me.lstPositionData.Size = New System.Drawing.Size(323, 300)
        Me.lstPositionData.TabIndex = 96
        Me.lstPositionData.UseCompatibleStateImageBehavior = False
        Me.lstPositionData.View = System.Windows.Forms.View.Details
        '
        'grpPositionSetting
        '
        Me.grpPositionSetting.Controls.Add(Me.lblPositionXY)
        Me.grpPositionSetting.Controls.Add(Me.lblCrossPointValueY)
        Me.grpPositionSetting.Controls.Add(Me.lblCrossPointValueX)
        Me.grpPositionSetting.Controls.Add(Me.btnLineDisplaySetting)
        Me.grpPositionSetting.Controls.Add(Me.lblCrossPointY)
        Me.grpPositionSetting.Controls.Add(Me.lblCrossPointX)
        Me.grpPositionSetting.Controls.Add(Me.stdPosition)
        Me.grpPositionSetting.Controls.Add(Me.btnUpdate)
        Me.grpPositionSetting.Controls.Add(Me.rdoLine1EndPoint)
        Me.grpPositionSetting.Controls.Add(Me.rdoLine0StartPoint)
        Me.grpPositionSetting.Controls.Add(Me.rdoLine0EndPoint)
        Me.grpPositionSetting.Controls.Add(Me.rdoLine1StartPoint)
        Me.grpPositionSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpPositionSetting.FrameWidth = 0
        Me.grpPositionSetting.Location = New System.Drawing.Point(4, 380)
        Me.grpPositionSetting.Name = "grpPositionSetting"
        Me.grpPositionSetting.Size = New System.Drawing.Size(330, 230)
        Me.grpPositionSetting.TabIndex = 100
        Me.grpPositionSetting.TextIdent = ""
        Me.grpPositionSetting.TitleColor = System.Drawing.Color.Black
        Me.grpPositionSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpPositionSetting.TitleText = ""
        Me.grpPositionSetting.TransparentBackground = False
        '
        'lblPositionXY
        '
        Me.lblPositionXY.BackColor = System.Drawing.SystemColors.Control
        Me.lblPositionXY.DataIdent = ""
        Me.lblPositionXY.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblPositionXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblPositionXY.Location = New System.Drawing.Point(9, 70)
        Me.lblPositionXY.Name = "lblPositionXY"
        Me.lblPositionXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPositionXY.RefreshWindow = Nothing
        Me.lblPositionXY.Size = New System.Drawing.Size(120, 19)
        Me.lblPositionXY.StopChangeEvent = True
        Me.lblPositionXY.TabIndex = 113
        Me.lblPositionXY.Text = "計測座標(pix) : "
        Me.lblPositionXY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPositionXY.TextIdent = ""
        Me.lblPositionXY.TransparentBackground = True
        Me.lblPositionXY.UnitNo = -1
        '
        'lblCrossPointValueY
        '
        Me.lblCrossPointValueY.BackColor = System.Drawing.SystemColors.Control
        Me.lblCrossPointValueY.DataIdent = ""
        Me.lblCrossPointValueY.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblCrossPointValueY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCrossPointValueY.Location = New System.Drawing.Point(120, 205)
        Me.lblCrossPointValueY.Name = "lblCrossPointValueY"
        Me.lblCrossPointValueY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCrossPointValueY.RefreshWindow = Nothing
        Me.lblCrossPointValueY.Size = New System.Drawing.Size(100, 15)
        Me.lblCrossPointValueY.StopChangeEvent = True
        Me.lblCrossPointValueY.TabIndex = 111
        Me.lblCrossPointValueY.Text = "99999.9999"
        Me.lblCrossPointValueY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCrossPointValueY.TextIdent = ""
        Me.lblCrossPointValueY.TransparentBackground = True
        Me.lblCrossPointValueY.UnitNo = -1
        '
        'lblCrossPointValueX
        '
        Me.lblCrossPointValueX.BackColor = System.Drawing.SystemColors.Control
        Me.lblCrossPointValueX.DataIdent = ""
        Me.lblCrossPointValueX.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblCrossPointValueX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCrossPointValueX.Location = New System.Drawing.Point(120, 180)
        Me.lblCrossPointValueX.Name = "lblCrossPointValueX"
        Me.lblCrossPointValueX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCrossPointValueX.RefreshWindow = Nothing
        Me.lblCrossPointValueX.Size = New System.Drawing.Size(100, 15)
        Me.lblCrossPointValueX.StopChangeEvent = True
        Me.lblCrossPointValueX.TabIndex = 109
        Me.lblCrossPointValueX.Text = "99999.9999"
        Me.lblCrossPointValueX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCrossPointValueX.TextIdent = ""
        Me.lblCrossPointValueX.TransparentBackground = True
        Me.lblCrossPointValueX.UnitNo = -1
        '
        'btnLineDisplaySetting
        '
        Me.btnLineDisplaySetting.BorderColor = System.Drawing.Color.Empty
        Me.btnLineDisplaySetting.ButtonStyle = FZ_CustomControl.ButtonStyle.SLEEK
        Me.btnLineDisplaySetting.DataIdent = ""
        Me.btnLineDisplaySetting.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.btnLineDisplaySetting.DropDownMenu = Nothing
        Me.btnLineDisplaySetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnLineDisplaySetting.Icon = Nothing
        Me.btnLineDisplaySetting.IconDisabled = Nothing
        Me.btnLineDisplaySetting.ImageDisabled = Nothing
        Me.btnLineDisplaySetting.ImageEnabledOFF = Nothing
        Me.btnLineDisplaySetting.ImageEnabledON = Nothing
        Me.btnLineDisplaySetting.Location = New System.Drawing.Point(235, 10)
        Me.btnLineDisplaySetting.Name = "btnLineDisplaySetting"
        Me.btnLineDisplaySetting.RefreshWindow = Nothing
        Me.btnLineDisplaySetting.Size = New System.Drawing.Size(90, 40)
        Me.btnLineDisplaySetting.StopChangeEvent = True
        Me.btnLineDisplaySetting.TabIndex = 112
        Me.btnLineDisplaySetting.Text = "表示設定"
        Me.btnLineDisplaySetting.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnLineDisplaySetting.TextIdent = ""
        Me.btnLineDisplaySetting.TransparentBackground = False
        Me.btnLineDisplaySetting.UnitNo = -1
        '
        'lblCrossPointY
        '
        Me.lblCrossPointY.BackColor = System.Drawing.SystemColors.Control
        Me.lblCrossPointY.DataIdent = ""
        Me.lblCrossPointY.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblCrossPointY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCrossPointY.Location = New System.Drawing.Point(9, 205)
        Me.lblCrossPointY.Name = "lblCrossPointY"
        Me.lblCrossPointY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCrossPointY.RefreshWindow = Nothing
        Me.lblCrossPointY.Size = New System.Drawing.Size(120, 19)
        Me.lblCrossPointY.StopChangeEvent = True
        Me.lblCrossPointY.TabIndex = 110
        Me.lblCrossPointY.Text = "交点座標Y : "
        Me.lblCrossPointY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCrossPointY.TextIdent = ""
        Me.lblCrossPointY.TransparentBackground = True
        Me.lblCrossPointY.UnitNo = -1
        '
        'lblCrossPointX
        '
        Me.lblCrossPointX.BackColor = System.Drawing.SystemColors.Control
        Me.lblCrossPointX.DataIdent = ""
        Me.lblCrossPointX.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblCrossPointX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCrossPointX.Location = New System.Drawing.Point(9, 180)
        Me.lblCrossPointX.Name = "lblCrossPointX"
        Me.lblCrossPointX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCrossPointX.RefreshWindow = Nothing
        Me.lblCrossPointX.Size = New System.Drawing.Size(120, 19)
        Me.lblCrossPointX.StopChangeEvent = True
        Me.lblCrossPointX.TabIndex = 108
        Me.lblCrossPointX.Text = "交点座標X : "
        Me.lblCrossPointX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCrossPointX.TextIdent = ""
        Me.lblCrossPointX.TransparentBackground = True
        Me.lblCrossPointX.UnitNo = -1
        '
        'stdPosition
        '
        Me.stdPosition.BackColor = System.Drawing.SystemColors.Control
        Me.stdPosition.DataIdent = ""
        Me.stdPosition.DataIdentPosX = ""
        Me.stdPosition.DataIdentPosY = ""
        Me.stdPosition.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.stdPosition.DecimalDigits = 4
        Me.stdPosition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.stdPosition.ImageWindow = Nothing
        Me.stdPosition.Interval = 100
        Me.stdPosition.Location = New System.Drawing.Point(9, 70)
        Me.stdPosition.MaxX = 99999.9999R
        Me.stdPosition.MaxY = 99999.9999R
        Me.stdPosition.MinX = 0R
        Me.stdPosition.MinY = 0R
        Me.stdPosition.Name = "stdPosition"
        Me.stdPosition.Position = New System.Drawing.Point(0, 0)
        Me.stdPosition.PositionX = 0R
        Me.stdPosition.PositionY = 0R
        Me.stdPosition.PushChange = 1.0R
        Me.stdPosition.PushMargin = 500
        Me.stdPosition.RefreshWindow = Nothing
        Me.stdPosition.Size = New System.Drawing.Size(317, 90)
        Me.stdPosition.StopChangeEvent = False
        Me.stdPosition.TabIndex = 99
        Me.stdPosition.TextIdent = ""
        Me.stdPosition.TransparentBackground = True
        Me.stdPosition.UnitNo = -1
        '
        'btnUpdate
        '
        Me.btnUpdate.BorderColor = System.Drawing.Color.Empty
        Me.btnUpdate.ButtonStyle = FZ_CustomControl.ButtonStyle.SLEEK
        Me.btnUpdate.DataIdent = ""
        Me.btnUpdate.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.btnUpdate.DropDownMenu = Nothing
        Me.btnUpdate.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnUpdate.Icon = Nothing
        Me.btnUpdate.IconDisabled = Nothing
        Me.btnUpdate.ImageDisabled = Nothing
        Me.btnUpdate.ImageEnabledOFF = Nothing
        Me.btnUpdate.ImageEnabledON = Nothing
        Me.btnUpdate.Location = New System.Drawing.Point(235, 180)
        Me.btnUpdate.Name = "btnUpdate"
        Me.btnUpdate.RefreshWindow = Nothing
        Me.btnUpdate.Size = New System.Drawing.Size(90, 40)
        Me.btnUpdate.StopChangeEvent = True
        Me.btnUpdate.TabIndex = 107
        Me.btnUpdate.Text = "座標設定"
        Me.btnUpdate.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnUpdate.TextIdent = ""
        Me.btnUpdate.TransparentBackground = False
        Me.btnUpdate.UnitNo = -1
        '
        'rdoLine1EndPoint
        '
        Me.rdoLine1EndPoint.DataIdent = ""
        Me.rdoLine1EndPoint.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoLine1EndPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLine1EndPoint.Location = New System.Drawing.Point(123, 35)
        Me.rdoLine1EndPoint.Name = "rdoLine1EndPoint"
        Me.rdoLine1EndPoint.RefreshWindow = Nothing
        Me.rdoLine1EndPoint.Size = New System.Drawing.Size(120, 25)
        Me.rdoLine1EndPoint.TabIndex = 59
        Me.rdoLine1EndPoint.Text = "直線1 終点"
        Me.rdoLine1EndPoint.TextIdent = ""
        Me.rdoLine1EndPoint.TransparentBackground = True
        Me.rdoLine1EndPoint.UnitNo = -1
        Me.rdoLine1EndPoint.Value = 3
        '
        'rdoLine0StartPoint
        '
        Me.rdoLine0StartPoint.Checked = True
        Me.rdoLine0StartPoint.DataIdent = ""
        Me.rdoLine0StartPoint.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoLine0StartPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLine0StartPoint.Location = New System.Drawing.Point(3, 5)
        Me.rdoLine0StartPoint.Name = "rdoLine0StartPoint"
        Me.rdoLine0StartPoint.RefreshWindow = Nothing
        Me.rdoLine0StartPoint.Size = New System.Drawing.Size(120, 25)
        Me.rdoLine0StartPoint.TabIndex = 57
        Me.rdoLine0StartPoint.TabStop = True
        Me.rdoLine0StartPoint.Text = "直線0 始点"
        Me.rdoLine0StartPoint.TextIdent = ""
        Me.rdoLine0StartPoint.TransparentBackground = True
        Me.rdoLine0StartPoint.UnitNo = -1
        Me.rdoLine0StartPoint.Value = 0
        '
        'rdoLine0EndPoint
        '
        Me.rdoLine0EndPoint.DataIdent = ""
        Me.rdoLine0EndPoint.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoLine0EndPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLine0EndPoint.Location = New System.Drawing.Point(123, 5)
        Me.rdoLine0EndPoint.Name = "rdoLine0EndPoint"
        Me.rdoLine0EndPoint.RefreshWindow = Nothing
        Me.rdoLine0EndPoint.Size = New System.Drawing.Size(120, 25)
        Me.rdoLine0EndPoint.TabIndex = 57
        Me.rdoLine0EndPoint.Text = "直線0 終点"
        Me.rdoLine0EndPoint.TextIdent = ""
        Me.rdoLine0EndPoint.TransparentBackground = True
        Me.rdoLine0EndPoint.UnitNo = -1
        Me.rdoLine0EndPoint.Value = 1
        '
        'rdoLine1StartPoint
        '
        Me.rdoLine1StartPoint.DataIdent = ""
        Me.rdoLine1StartPoint.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.rdoLine1StartPoint.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoLine1StartPoint.Location = New System.Drawing.Point(3, 35)
        Me.rdoLine1StartPoint.Name = "rdoLine1StartPoint"
        Me.rdoLine1StartPoint.RefreshWindow = Nothing
        Me.rdoLine1StartPoint.Size = New System.Drawing.Size(120, 25)
        Me.rdoLine1StartPoint.TabIndex = 58
        Me.rdoLine1StartPoint.Text = "直線1 始点"
        Me.rdoLine1StartPoint.TextIdent = ""
        Me.rdoLine1StartPoint.TransparentBackground = True
        Me.rdoLine1StartPoint.UnitNo = -1
        Me.rdoLine1StartPoint.Value = 2
        '
        'imgMain
        '
        Me.imgMain.BackColor = System.Drawing.Color.Black
        Me.imgMain.CurrentCursorState = FZ_CustomControl.CursorState.CROSSLINE
        Me.imgMain.DrawColor = System.Drawing.Color.Green
        Me.imgMain.DrawWidth = 2
        Me.imgMain.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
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
        Me.imgMain.TabIndex = 13
        Me.imgMain.throughDisp = False
        Me.imgMain.TransparentBackground = True
        Me.imgMain.unitNo = -1
        Me.imgMain.ZoomPosX = 0
        Me.imgMain.ZoomPosY = 0
        Me.imgMain.ZoomRate = 100.0R
        '
        'grpDispSetting
        '
        Me.grpDispSetting.Controls.Add(Me.lblImageGuideError)
        Me.grpDispSetting.Controls.Add(Me.sldAngle)
        Me.grpDispSetting.Controls.Add(Me.sldTransmittance)
        Me.grpDispSetting.Controls.Add(Me.chkDisplayImageGuide)
        Me.grpDispSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDispSetting.FrameWidth = 2
        Me.grpDispSetting.Location = New System.Drawing.Point(376, 528)
        Me.grpDispSetting.Name = "grpDispSetting"
        Me.grpDispSetting.Size = New System.Drawing.Size(632, 128)
        Me.grpDispSetting.TabIndex = 14
        Me.grpDispSetting.TextIdent = ""
        Me.grpDispSetting.TitleColor = System.Drawing.Color.Black
        Me.grpDispSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDispSetting.TitleText = "表示設定"
        Me.grpDispSetting.TransparentBackground = False
        '
        'lblImageGuideError
        '
        Me.lblImageGuideError.BackColor = System.Drawing.SystemColors.Control
        Me.lblImageGuideError.DataIdent = ""
        Me.lblImageGuideError.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.lblImageGuideError.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblImageGuideError.ForeColor = System.Drawing.Color.Red
        Me.lblImageGuideError.Location = New System.Drawing.Point(150, 27)
        Me.lblImageGuideError.Name = "lblImageGuideError"
        Me.lblImageGuideError.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblImageGuideError.RefreshWindow = Nothing
        Me.lblImageGuideError.Size = New System.Drawing.Size(160, 19)
        Me.lblImageGuideError.StopChangeEvent = True
        Me.lblImageGuideError.TabIndex = 109
        Me.lblImageGuideError.Text = " "
        Me.lblImageGuideError.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblImageGuideError.TextIdent = ""
        Me.lblImageGuideError.TransparentBackground = True
        Me.lblImageGuideError.UnitNo = -1
        '
        'sldAngle
        '
        Me.sldAngle.BackColor = System.Drawing.SystemColors.Control
        Me.sldAngle.DataIdent = ""
        Me.sldAngle.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.sldAngle.DecimalDigits = 4
        Me.sldAngle.Interval = 100
        Me.sldAngle.LargeChange = 10.0R
        Me.sldAngle.Location = New System.Drawing.Point(320, 48)
        Me.sldAngle.MaxValue = 180.0R
        Me.sldAngle.Measurement = 0R
        Me.sldAngle.MinValue = -180.0R
        Me.sldAngle.Name = "sldAngle"
        Me.sldAngle.PushMargin = 500
        Me.sldAngle.RefreshWindow = Nothing
        Me.sldAngle.Size = New System.Drawing.Size(300, 70)
        Me.sldAngle.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.sldAngle.SmallChange = 1.0R
        Me.sldAngle.StopChangeEvent = True
        Me.sldAngle.TabIndex = 67
        Me.sldAngle.TabStop = False
        Me.sldAngle.Text = "SliderSet1"
        Me.sldAngle.TextIdent = ""
        Me.sldAngle.TickFrequency = 100.0R
        Me.sldAngle.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldAngle.Title = "回転角度"
        Me.sldAngle.TrackBarOnly = False
        Me.sldAngle.TransparentBackground = True
        Me.sldAngle.UnitNo = -1
        '
        'sldTransmittance
        '
        Me.sldTransmittance.BackColor = System.Drawing.SystemColors.Control
        Me.sldTransmittance.DataIdent = ""
        Me.sldTransmittance.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.sldTransmittance.DecimalDigits = 0
        Me.sldTransmittance.Interval = 100
        Me.sldTransmittance.LargeChange = 10.0R
        Me.sldTransmittance.Location = New System.Drawing.Point(8, 48)
        Me.sldTransmittance.MaxValue = 100.0R
        Me.sldTransmittance.Measurement = 50.0R
        Me.sldTransmittance.MinValue = 0R
        Me.sldTransmittance.Name = "sldTransmittance"
        Me.sldTransmittance.PushMargin = 500
        Me.sldTransmittance.RefreshWindow = Nothing
        Me.sldTransmittance.Size = New System.Drawing.Size(300, 70)
        Me.sldTransmittance.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NORMAL
        Me.sldTransmittance.SmallChange = 1.0R
        Me.sldTransmittance.StopChangeEvent = True
        Me.sldTransmittance.TabIndex = 68
        Me.sldTransmittance.TabStop = False
        Me.sldTransmittance.Text = "SliderSet1"
        Me.sldTransmittance.TextIdent = ""
        Me.sldTransmittance.TickFrequency = 100.0R
        Me.sldTransmittance.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sldTransmittance.Title = "画像透過率(%) ： "
        Me.sldTransmittance.TrackBarOnly = False
        Me.sldTransmittance.TransparentBackground = True
        Me.sldTransmittance.UnitNo = -1
        '
        'chkDisplayImageGuide
        '
        Me.chkDisplayImageGuide.DataIdent = ""
        Me.chkDisplayImageGuide.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.chkDisplayImageGuide.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkDisplayImageGuide.Location = New System.Drawing.Point(9, 25)
        Me.chkDisplayImageGuide.Name = "chkDisplayImageGuide"
        Me.chkDisplayImageGuide.RefreshWindow = Nothing
        Me.chkDisplayImageGuide.Size = New System.Drawing.Size(150, 20)
        Me.chkDisplayImageGuide.TabIndex = 47
        Me.chkDisplayImageGuide.Text = "ガイド画像表示"
        Me.chkDisplayImageGuide.TextIdent = ""
        Me.chkDisplayImageGuide.UnitNo = -1
        Me.chkDisplayImageGuide.ValueOff = 0
        Me.chkDisplayImageGuide.ValueOn = 1
        '
        'btnClose
        '
        Me.btnClose.BorderColor = System.Drawing.Color.Empty
        Me.btnClose.ButtonStyle = FZ_CustomControl.ButtonStyle.SLEEK
        Me.btnClose.DataIdent = ""
        Me.btnClose.DataType = FZ_CustomControl.DATATYPE.INTEGER
        Me.btnClose.DropDownMenu = Nothing
        Me.btnClose.Enabled = False
        Me.btnClose.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnClose.Icon = Nothing
        Me.btnClose.IconDisabled = Nothing
        Me.btnClose.ImageDisabled = CType(resources.GetObject("btnClose.ImageDisabled"), System.Drawing.Image)
        Me.btnClose.ImageEnabledOFF = CType(resources.GetObject("btnClose.ImageEnabledOFF"), System.Drawing.Image)
        Me.btnClose.ImageEnabledON = CType(resources.GetObject("btnClose.ImageEnabledON"), System.Drawing.Image)
        Me.btnClose.Location = New System.Drawing.Point(201, 659)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.RefreshWindow = Nothing
        Me.btnClose.Size = New System.Drawing.Size(80, 40)
        Me.btnClose.StopChangeEvent = True
        Me.btnClose.TabIndex = 2
        Me.btnClose.Text = "OK"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnClose.TextIdent = ""
        Me.btnClose.TransparentBackground = False
        Me.btnClose.UnitNo = -1
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.INTEGER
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
        Me.imgMainToolStrip.TabIndex = 13
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16.0R
        Me.imgMainToolStrip.ZoomMin = 0.01R
        Me.imgMainToolStrip.ZoomRatio = 0.1R
        '
        'Intervention_UI
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.ClientSize = New System.Drawing.Size(1022, 743)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcNormal)
        Me.Controls.Add(Me.tsbNormal)
        Me.Name = "Intervention_UI"
        Me.Text = "強制座標設定"
        Me.tcNormal.ResumeLayout(False)
        Me.tabPositionSetting.ResumeLayout(False)
        Me.grpTargetSetting.ResumeLayout(False)
        Me.grpPositionSetting.ResumeLayout(False)
        Me.grpDispSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents ButtonDataSend As System.Windows.Forms.Button
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabPositionSetting As System.Windows.Forms.TabPage
    Friend WithEvents grpTargetSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblNoValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblNo As FZ_CustomControl.LabelEx
    Friend WithEvents lstPositionData As System.Windows.Forms.ListView
    Friend WithEvents grpPositionSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents lblPositionXY As FZ_CustomControl.LabelEx
    Friend WithEvents lblCrossPointValueY As FZ_CustomControl.LabelEx
    Friend WithEvents lblCrossPointValueX As FZ_CustomControl.LabelEx
    Friend WithEvents btnLineDisplaySetting As FZ_CustomControl.ImageButton
    Friend WithEvents lblCrossPointY As FZ_CustomControl.LabelEx
    Friend WithEvents lblCrossPointX As FZ_CustomControl.LabelEx
    Friend WithEvents stdPosition As FZ_CustomControl.StandardSet
    Friend WithEvents btnUpdate As FZ_CustomControl.ImageButton
    Friend WithEvents rdoLine1EndPoint As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoLine0StartPoint As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoLine0EndPoint As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoLine1StartPoint As FZ_CustomControl.RadioButtonEx
    Friend WithEvents imgMain As FZ_CustomControl.SetupImageWindow
    Friend WithEvents grpDispSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents sldAngle As FZ_CustomControl.SliderSet
    Friend WithEvents sldTransmittance As FZ_CustomControl.SliderSet
    Friend WithEvents chkDisplayImageGuide As FZ_CustomControl.CheckBoxEx
    Friend WithEvents btnClose As FZ_CustomControl.ImageButton
    Friend WithEvents lblImageGuideError As FZ_CustomControl.LabelEx
    Friend WithEvents imgMainToolStrip As FZ_CustomControl.SetupImageWindowToolStrip

End Class
