<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tabDataSetting = New System.Windows.Forms.TabPage
        Me.grpXYZWPRRobotDrv = New FZ_CustomControl.GroupPanel
        Me.cmbXYZWPRPoseRotationType = New FZ_CustomControl.ComboBoxEx
        Me.rdoXYZWPROnHand = New FZ_CustomControl.RadioButtonEx
        Me.lblXYZWPRPoseRotationType = New FZ_CustomControl.LabelEx
        Me.rdoXYZWPRMountFixed = New FZ_CustomControl.RadioButtonEx
        Me.lblXYZWPRCameraMount = New FZ_CustomControl.LabelEx
        Me.lmtXYZWPRYMoveRange = New FZ_CustomControl.LimitBox
        Me.lmtXYZWPRXMoveRange = New FZ_CustomControl.LimitBox
        Me.lblXYZWPRYMoveRange = New FZ_CustomControl.LabelEx
        Me.lblXYZWPRXMoveRange = New FZ_CustomControl.LabelEx
        Me.grpXYZRobotDrv = New FZ_CustomControl.GroupPanel
        Me.lmtYMoveRange1 = New FZ_CustomControl.LimitBox
        Me.lmtXMoveRange1 = New FZ_CustomControl.LimitBox
        Me.lblYMoveRange1 = New FZ_CustomControl.LabelEx
        Me.lblXMoveRange1 = New FZ_CustomControl.LabelEx
        Me.grpXYZRRobotDrv = New FZ_CustomControl.GroupPanel
        Me.grpXYZRPickPlace = New FZ_CustomControl.GroupPanel
        Me.rdoXYZROnHand = New FZ_CustomControl.RadioButtonEx
        Me.rdoXYZRMountFixed = New FZ_CustomControl.RadioButtonEx
        Me.lblXYZRCameraMount = New FZ_CustomControl.LabelEx
        Me.grpXYZRGripCorrect = New FZ_CustomControl.GroupPanel
        Me.chkAxisY = New FZ_CustomControl.CheckBoxEx
        Me.chkAxisX = New FZ_CustomControl.CheckBoxEx
        Me.rdoMeasureLocation = New FZ_CustomControl.RadioButtonEx
        Me.rdoFixedLocation = New FZ_CustomControl.RadioButtonEx
        Me.lblCameraMove = New FZ_CustomControl.LabelEx
        Me.lblRobotControl = New FZ_CustomControl.LabelEx
        Me.rdoPickPlace = New FZ_CustomControl.RadioButtonEx
        Me.rdoGripCorrect = New FZ_CustomControl.RadioButtonEx
        Me.lblRobotApplication = New FZ_CustomControl.LabelEx
        Me.lmtTMoveRange2 = New FZ_CustomControl.LimitBox
        Me.lmtYMoveRange2 = New FZ_CustomControl.LimitBox
        Me.lmtXMoveRange2 = New FZ_CustomControl.LimitBox
        Me.lblTMoveRange2 = New FZ_CustomControl.LabelEx
        Me.lblYMoveRange2 = New FZ_CustomControl.LabelEx
        Me.lblXMoveRange2 = New FZ_CustomControl.LabelEx
        Me.grpRobotSetting = New FZ_CustomControl.GroupPanel
        Me.rdoNegativePolar = New FZ_CustomControl.RadioButtonEx
        Me.lblRotPolarVal = New FZ_CustomControl.LabelEx
        Me.rdoPositivePolar = New FZ_CustomControl.RadioButtonEx
        Me.cmbRobotType = New FZ_CustomControl.ComboBoxEx
        Me.lblRobotType = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabDetailSetting = New System.Windows.Forms.TabPage
        Me.grpBacklashXYZ = New FZ_CustomControl.GroupPanel
        Me.grpAxisY1 = New FZ_CustomControl.GroupPanel
        Me.rdoNegativeY1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoPositiveY1 = New FZ_CustomControl.RadioButtonEx
        Me.grpAxisX1 = New FZ_CustomControl.GroupPanel
        Me.rdoNegativeX1 = New FZ_CustomControl.RadioButtonEx
        Me.rdoPositiveX1 = New FZ_CustomControl.RadioButtonEx
        Me.numResolutionX1 = New FZ_CustomControl.NumericBox
        Me.numResolutionY1 = New FZ_CustomControl.NumericBox
        Me.lblAxisY1 = New FZ_CustomControl.LabelEx
        Me.lblGearResolution1 = New FZ_CustomControl.LabelEx
        Me.lblMoveDirection1 = New FZ_CustomControl.LabelEx
        Me.lblAxisX1 = New FZ_CustomControl.LabelEx
        Me.grpBacklashXYZR = New FZ_CustomControl.GroupPanel
        Me.grpAxisT = New FZ_CustomControl.GroupPanel
        Me.rdoNegativeT = New FZ_CustomControl.RadioButtonEx
        Me.rdoPositiveT = New FZ_CustomControl.RadioButtonEx
        Me.grpAxisY2 = New FZ_CustomControl.GroupPanel
        Me.rdoNegativeY2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoPositiveY2 = New FZ_CustomControl.RadioButtonEx
        Me.grpAxisX2 = New FZ_CustomControl.GroupPanel
        Me.rdoNegativeX2 = New FZ_CustomControl.RadioButtonEx
        Me.rdoPositiveX2 = New FZ_CustomControl.RadioButtonEx
        Me.numResolutionX2 = New FZ_CustomControl.NumericBox
        Me.numResolutionT = New FZ_CustomControl.NumericBox
        Me.numResolutionY2 = New FZ_CustomControl.NumericBox
        Me.lblAxisT = New FZ_CustomControl.LabelEx
        Me.lblAxisY2 = New FZ_CustomControl.LabelEx
        Me.lblGearResolution2 = New FZ_CustomControl.LabelEx
        Me.lblMoveDirection2 = New FZ_CustomControl.LabelEx
        Me.lblAxisX2 = New FZ_CustomControl.LabelEx
        Me.tabDataSetting.SuspendLayout()
        Me.grpXYZWPRRobotDrv.SuspendLayout()
        Me.grpXYZRobotDrv.SuspendLayout()
        Me.grpXYZRRobotDrv.SuspendLayout()
        Me.grpXYZRPickPlace.SuspendLayout()
        Me.grpXYZRGripCorrect.SuspendLayout()
        Me.grpRobotSetting.SuspendLayout()
        Me.tcNormal.SuspendLayout()
        Me.tabDetailSetting.SuspendLayout()
        Me.grpBacklashXYZ.SuspendLayout()
        Me.grpAxisY1.SuspendLayout()
        Me.grpAxisX1.SuspendLayout()
        Me.grpBacklashXYZR.SuspendLayout()
        Me.grpAxisT.SuspendLayout()
        Me.grpAxisY2.SuspendLayout()
        Me.grpAxisX2.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsbNormal
        '
        Me.tsbNormal.ButtonImageDisabled = CType(resources.GetObject("tsbNormal.ButtonImageDisabled"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageOFF = CType(resources.GetObject("tsbNormal.ButtonImageOFF"), System.Drawing.Image)
        Me.tsbNormal.ButtonImageON = CType(resources.GetObject("tsbNormal.ButtonImageON"), System.Drawing.Image)
        Me.tsbNormal.ButtonWidth = 120
        Me.tsbNormal.Location = New System.Drawing.Point(0, 0)
        Me.tsbNormal.Name = "tsbNormal"
        Me.tsbNormal.Size = New System.Drawing.Size(1024, 40)
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabIndex = 0
        '
        'tabDataSetting
        '
        Me.tabDataSetting.Controls.Add(Me.grpXYZWPRRobotDrv)
        Me.tabDataSetting.Controls.Add(Me.grpXYZRobotDrv)
        Me.tabDataSetting.Controls.Add(Me.grpXYZRRobotDrv)
        Me.tabDataSetting.Controls.Add(Me.grpRobotSetting)
        Me.tabDataSetting.Controls.Add(Me.btnCancel)
        Me.tabDataSetting.Controls.Add(Me.btnOK)
        Me.tabDataSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabDataSetting.Name = "tabDataSetting"
        Me.tabDataSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabDataSetting.Text = "データ設定"
        '
        'grpXYZWPRRobotDrv
        '
        Me.grpXYZWPRRobotDrv.Controls.Add(Me.cmbXYZWPRPoseRotationType)
        Me.grpXYZWPRRobotDrv.Controls.Add(Me.rdoXYZWPROnHand)
        Me.grpXYZWPRRobotDrv.Controls.Add(Me.lblXYZWPRPoseRotationType)
        Me.grpXYZWPRRobotDrv.Controls.Add(Me.rdoXYZWPRMountFixed)
        Me.grpXYZWPRRobotDrv.Controls.Add(Me.lblXYZWPRCameraMount)
        Me.grpXYZWPRRobotDrv.Controls.Add(Me.lmtXYZWPRYMoveRange)
        Me.grpXYZWPRRobotDrv.Controls.Add(Me.lmtXYZWPRXMoveRange)
        Me.grpXYZWPRRobotDrv.Controls.Add(Me.lblXYZWPRYMoveRange)
        Me.grpXYZWPRRobotDrv.Controls.Add(Me.lblXYZWPRXMoveRange)
        Me.grpXYZWPRRobotDrv.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXYZWPRRobotDrv.FrameWidth = 2
        Me.grpXYZWPRRobotDrv.Location = New System.Drawing.Point(498, 226)
        Me.grpXYZWPRRobotDrv.Name = "grpXYZWPRRobotDrv"
        Me.grpXYZWPRRobotDrv.Size = New System.Drawing.Size(479, 190)
        Me.grpXYZWPRRobotDrv.TextIdent = "grpXYZWPRRobotDrv"
        Me.grpXYZWPRRobotDrv.TitleColor = System.Drawing.Color.Black
        Me.grpXYZWPRRobotDrv.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXYZWPRRobotDrv.TitleText = "6軸(XYZWPR) ロボット固有設定"
        Me.grpXYZWPRRobotDrv.TransparentBackground = False
        '
        'cmbXYZWPRPoseRotationType
        '
        Me.cmbXYZWPRPoseRotationType.DataIdent = "poseRotationType"
        Me.cmbXYZWPRPoseRotationType.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.cmbXYZWPRPoseRotationType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbXYZWPRPoseRotationType.Location = New System.Drawing.Point(240, 150)
        Me.cmbXYZWPRPoseRotationType.Name = "cmbXYZWPRPoseRotationType"
        Me.cmbXYZWPRPoseRotationType.RefreshWindow = Nothing
        Me.cmbXYZWPRPoseRotationType.Size = New System.Drawing.Size(210, 20)
        Me.cmbXYZWPRPoseRotationType.TabIndex = 103
        Me.cmbXYZWPRPoseRotationType.UnitNo = -1
        '
        'rdoXYZWPROnHand
        '
        Me.rdoXYZWPROnHand.DataIdent = "cameraMount"
        Me.rdoXYZWPROnHand.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoXYZWPROnHand.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXYZWPROnHand.Location = New System.Drawing.Point(253, 116)
        Me.rdoXYZWPROnHand.Name = "rdoXYZWPROnHand"
        Me.rdoXYZWPROnHand.RefreshWindow = Nothing
        Me.rdoXYZWPROnHand.Size = New System.Drawing.Size(220, 20)
        Me.rdoXYZWPROnHand.TabIndex = 13
        Me.rdoXYZWPROnHand.Text = "オンハンド"
        Me.rdoXYZWPROnHand.TextIdent = "rdoOnHand"
        Me.rdoXYZWPROnHand.TransparentBackground = True
        Me.rdoXYZWPROnHand.UnitNo = -1
        Me.rdoXYZWPROnHand.Value = 1
        '
        'lblXYZWPRPoseRotationType
        '
        Me.lblXYZWPRPoseRotationType.DataIdent = ""
        Me.lblXYZWPRPoseRotationType.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblXYZWPRPoseRotationType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRPoseRotationType.Location = New System.Drawing.Point(13, 152)
        Me.lblXYZWPRPoseRotationType.Name = "lblXYZWPRPoseRotationType"
        Me.lblXYZWPRPoseRotationType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRPoseRotationType.RefreshWindow = Nothing
        Me.lblXYZWPRPoseRotationType.Size = New System.Drawing.Size(150, 25)
        Me.lblXYZWPRPoseRotationType.StopChangeEvent = True
        Me.lblXYZWPRPoseRotationType.TabIndex = 102
        Me.lblXYZWPRPoseRotationType.Text = "ロボット座標系定義 ："
        Me.lblXYZWPRPoseRotationType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRPoseRotationType.TextIdent = "lblPoseRotatoinType"
        Me.lblXYZWPRPoseRotationType.TransparentBackground = True
        Me.lblXYZWPRPoseRotationType.UnitNo = -1
        '
        'rdoXYZWPRMountFixed
        '
        Me.rdoXYZWPRMountFixed.DataIdent = "cameraMount"
        Me.rdoXYZWPRMountFixed.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoXYZWPRMountFixed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXYZWPRMountFixed.Location = New System.Drawing.Point(39, 116)
        Me.rdoXYZWPRMountFixed.Name = "rdoXYZWPRMountFixed"
        Me.rdoXYZWPRMountFixed.RefreshWindow = Nothing
        Me.rdoXYZWPRMountFixed.Size = New System.Drawing.Size(194, 20)
        Me.rdoXYZWPRMountFixed.TabIndex = 12
        Me.rdoXYZWPRMountFixed.Text = "固定"
        Me.rdoXYZWPRMountFixed.TextIdent = "rdoMountFixed"
        Me.rdoXYZWPRMountFixed.TransparentBackground = True
        Me.rdoXYZWPRMountFixed.UnitNo = -1
        Me.rdoXYZWPRMountFixed.Value = 0
        '
        'lblXYZWPRCameraMount
        '
        Me.lblXYZWPRCameraMount.DataIdent = ""
        Me.lblXYZWPRCameraMount.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblXYZWPRCameraMount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRCameraMount.Location = New System.Drawing.Point(13, 93)
        Me.lblXYZWPRCameraMount.Name = "lblXYZWPRCameraMount"
        Me.lblXYZWPRCameraMount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRCameraMount.RefreshWindow = Nothing
        Me.lblXYZWPRCameraMount.Size = New System.Drawing.Size(246, 25)
        Me.lblXYZWPRCameraMount.StopChangeEvent = True
        Me.lblXYZWPRCameraMount.TabIndex = 11
        Me.lblXYZWPRCameraMount.Text = "カメラ設置方法　："
        Me.lblXYZWPRCameraMount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRCameraMount.TextIdent = "lblCameraMount"
        Me.lblXYZWPRCameraMount.TransparentBackground = True
        Me.lblXYZWPRCameraMount.UnitNo = -1
        '
        'lmtXYZWPRYMoveRange
        '
        Me.lmtXYZWPRYMoveRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.PART_STYLE
        Me.lmtXYZWPRYMoveRange.DataIdent = ""
        Me.lmtXYZWPRYMoveRange.DataIdentLow = "lowerMoveY"
        Me.lmtXYZWPRYMoveRange.DataIdentUpp = "upperMoveY"
        Me.lmtXYZWPRYMoveRange.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.lmtXYZWPRYMoveRange.DecimalDigits = 4
        Me.lmtXYZWPRYMoveRange.Location = New System.Drawing.Point(240, 60)
        Me.lmtXYZWPRYMoveRange.LowValue = -99999.999899999996
        Me.lmtXYZWPRYMoveRange.MaxValue = 99999.999899999996
        Me.lmtXYZWPRYMoveRange.MinValue = -99999.999899999996
        Me.lmtXYZWPRYMoveRange.Name = "lmtXYZWPRYMoveRange"
        Me.lmtXYZWPRYMoveRange.RefreshWindow = Nothing
        Me.lmtXYZWPRYMoveRange.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYZWPRYMoveRange.StopChangeEvent = True
        Me.lmtXYZWPRYMoveRange.TabIndex = 95
        Me.lmtXYZWPRYMoveRange.Text = "LimitBox2"
        Me.lmtXYZWPRYMoveRange.TextIdent = ""
        Me.lmtXYZWPRYMoveRange.TransparentBackground = True
        Me.lmtXYZWPRYMoveRange.UnitNo = -1
        Me.lmtXYZWPRYMoveRange.UppValue = 99999.999899999996
        '
        'lmtXYZWPRXMoveRange
        '
        Me.lmtXYZWPRXMoveRange.ArrayMode = FZ_CustomControl.ARRAYSTYLE.PART_STYLE
        Me.lmtXYZWPRXMoveRange.DataIdent = ""
        Me.lmtXYZWPRXMoveRange.DataIdentLow = "lowerMoveX"
        Me.lmtXYZWPRXMoveRange.DataIdentUpp = "upperMoveX"
        Me.lmtXYZWPRXMoveRange.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.lmtXYZWPRXMoveRange.DecimalDigits = 4
        Me.lmtXYZWPRXMoveRange.Location = New System.Drawing.Point(240, 29)
        Me.lmtXYZWPRXMoveRange.LowValue = -99999.999899999996
        Me.lmtXYZWPRXMoveRange.MaxValue = 99999.999899999996
        Me.lmtXYZWPRXMoveRange.MinValue = -99999.999899999996
        Me.lmtXYZWPRXMoveRange.Name = "lmtXYZWPRXMoveRange"
        Me.lmtXYZWPRXMoveRange.RefreshWindow = Nothing
        Me.lmtXYZWPRXMoveRange.Size = New System.Drawing.Size(223, 20)
        Me.lmtXYZWPRXMoveRange.StopChangeEvent = True
        Me.lmtXYZWPRXMoveRange.TabIndex = 94
        Me.lmtXYZWPRXMoveRange.Text = "LimitBox1"
        Me.lmtXYZWPRXMoveRange.TextIdent = ""
        Me.lmtXYZWPRXMoveRange.TransparentBackground = True
        Me.lmtXYZWPRXMoveRange.UnitNo = -1
        Me.lmtXYZWPRXMoveRange.UppValue = 99999.999899999996
        '
        'lblXYZWPRYMoveRange
        '
        Me.lblXYZWPRYMoveRange.DataIdent = ""
        Me.lblXYZWPRYMoveRange.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblXYZWPRYMoveRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRYMoveRange.Location = New System.Drawing.Point(13, 62)
        Me.lblXYZWPRYMoveRange.Name = "lblXYZWPRYMoveRange"
        Me.lblXYZWPRYMoveRange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRYMoveRange.RefreshWindow = Nothing
        Me.lblXYZWPRYMoveRange.Size = New System.Drawing.Size(140, 19)
        Me.lblXYZWPRYMoveRange.StopChangeEvent = True
        Me.lblXYZWPRYMoveRange.TabIndex = 92
        Me.lblXYZWPRYMoveRange.Text = "Y軸稼動範囲 :"
        Me.lblXYZWPRYMoveRange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRYMoveRange.TextIdent = "AxisYMoveRange"
        Me.lblXYZWPRYMoveRange.TransparentBackground = True
        Me.lblXYZWPRYMoveRange.UnitNo = -1
        '
        'lblXYZWPRXMoveRange
        '
        Me.lblXYZWPRXMoveRange.DataIdent = ""
        Me.lblXYZWPRXMoveRange.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblXYZWPRXMoveRange.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZWPRXMoveRange.Location = New System.Drawing.Point(13, 31)
        Me.lblXYZWPRXMoveRange.Name = "lblXYZWPRXMoveRange"
        Me.lblXYZWPRXMoveRange.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZWPRXMoveRange.RefreshWindow = Nothing
        Me.lblXYZWPRXMoveRange.Size = New System.Drawing.Size(140, 19)
        Me.lblXYZWPRXMoveRange.StopChangeEvent = True
        Me.lblXYZWPRXMoveRange.TabIndex = 91
        Me.lblXYZWPRXMoveRange.Text = "X軸稼動範囲 :"
        Me.lblXYZWPRXMoveRange.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZWPRXMoveRange.TextIdent = "AxisXMoveRange"
        Me.lblXYZWPRXMoveRange.TransparentBackground = True
        Me.lblXYZWPRXMoveRange.UnitNo = -1
        '
        'grpXYZRobotDrv
        '
        Me.grpXYZRobotDrv.Controls.Add(Me.lmtYMoveRange1)
        Me.grpXYZRobotDrv.Controls.Add(Me.lmtXMoveRange1)
        Me.grpXYZRobotDrv.Controls.Add(Me.lblYMoveRange1)
        Me.grpXYZRobotDrv.Controls.Add(Me.lblXMoveRange1)
        Me.grpXYZRobotDrv.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXYZRobotDrv.FrameWidth = 2
        Me.grpXYZRobotDrv.Location = New System.Drawing.Point(498, 130)
        Me.grpXYZRobotDrv.Name = "grpXYZRobotDrv"
        Me.grpXYZRobotDrv.Size = New System.Drawing.Size(479, 93)
        Me.grpXYZRobotDrv.TextIdent = "grpXYZRobotDrv"
        Me.grpXYZRobotDrv.TitleColor = System.Drawing.Color.Black
        Me.grpXYZRobotDrv.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXYZRobotDrv.TitleText = " 3軸(XYZ) ロボット固有設定"
        Me.grpXYZRobotDrv.TransparentBackground = False
        '
        'lmtYMoveRange1
        '
        Me.lmtYMoveRange1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.PART_STYLE
        Me.lmtYMoveRange1.DataIdent = ""
        Me.lmtYMoveRange1.DataIdentLow = "lowerMoveY"
        Me.lmtYMoveRange1.DataIdentUpp = "upperMoveY"
        Me.lmtYMoveRange1.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.lmtYMoveRange1.DecimalDigits = 4
        Me.lmtYMoveRange1.Location = New System.Drawing.Point(240, 60)
        Me.lmtYMoveRange1.LowValue = -99999.999899999996
        Me.lmtYMoveRange1.MaxValue = 99999.999899999996
        Me.lmtYMoveRange1.MinValue = -99999.999899999996
        Me.lmtYMoveRange1.Name = "lmtYMoveRange1"
        Me.lmtYMoveRange1.RefreshWindow = Nothing
        Me.lmtYMoveRange1.Size = New System.Drawing.Size(223, 20)
        Me.lmtYMoveRange1.StopChangeEvent = True
        Me.lmtYMoveRange1.TabIndex = 95
        Me.lmtYMoveRange1.Text = "LimitBox2"
        Me.lmtYMoveRange1.TextIdent = ""
        Me.lmtYMoveRange1.TransparentBackground = True
        Me.lmtYMoveRange1.UnitNo = -1
        Me.lmtYMoveRange1.UppValue = 99999.999899999996
        '
        'lmtXMoveRange1
        '
        Me.lmtXMoveRange1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.PART_STYLE
        Me.lmtXMoveRange1.DataIdent = ""
        Me.lmtXMoveRange1.DataIdentLow = "lowerMoveX"
        Me.lmtXMoveRange1.DataIdentUpp = "upperMoveX"
        Me.lmtXMoveRange1.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.lmtXMoveRange1.DecimalDigits = 4
        Me.lmtXMoveRange1.Location = New System.Drawing.Point(240, 29)
        Me.lmtXMoveRange1.LowValue = -99999.999899999996
        Me.lmtXMoveRange1.MaxValue = 99999.999899999996
        Me.lmtXMoveRange1.MinValue = -99999.999899999996
        Me.lmtXMoveRange1.Name = "lmtXMoveRange1"
        Me.lmtXMoveRange1.RefreshWindow = Nothing
        Me.lmtXMoveRange1.Size = New System.Drawing.Size(223, 20)
        Me.lmtXMoveRange1.StopChangeEvent = True
        Me.lmtXMoveRange1.TabIndex = 94
        Me.lmtXMoveRange1.Text = "LimitBox1"
        Me.lmtXMoveRange1.TextIdent = ""
        Me.lmtXMoveRange1.TransparentBackground = True
        Me.lmtXMoveRange1.UnitNo = -1
        Me.lmtXMoveRange1.UppValue = 99999.999899999996
        '
        'lblYMoveRange1
        '
        Me.lblYMoveRange1.DataIdent = ""
        Me.lblYMoveRange1.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblYMoveRange1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblYMoveRange1.Location = New System.Drawing.Point(13, 62)
        Me.lblYMoveRange1.Name = "lblYMoveRange1"
        Me.lblYMoveRange1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblYMoveRange1.RefreshWindow = Nothing
        Me.lblYMoveRange1.Size = New System.Drawing.Size(140, 19)
        Me.lblYMoveRange1.StopChangeEvent = True
        Me.lblYMoveRange1.TabIndex = 92
        Me.lblYMoveRange1.Text = "Y軸稼動範囲 :"
        Me.lblYMoveRange1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblYMoveRange1.TextIdent = "AxisYMoveRange"
        Me.lblYMoveRange1.TransparentBackground = True
        Me.lblYMoveRange1.UnitNo = -1
        '
        'lblXMoveRange1
        '
        Me.lblXMoveRange1.DataIdent = ""
        Me.lblXMoveRange1.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblXMoveRange1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXMoveRange1.Location = New System.Drawing.Point(13, 31)
        Me.lblXMoveRange1.Name = "lblXMoveRange1"
        Me.lblXMoveRange1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXMoveRange1.RefreshWindow = Nothing
        Me.lblXMoveRange1.Size = New System.Drawing.Size(140, 19)
        Me.lblXMoveRange1.StopChangeEvent = True
        Me.lblXMoveRange1.TabIndex = 91
        Me.lblXMoveRange1.Text = "X軸稼動範囲 :"
        Me.lblXMoveRange1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXMoveRange1.TextIdent = "AxisXMoveRange"
        Me.lblXMoveRange1.TransparentBackground = True
        Me.lblXMoveRange1.UnitNo = -1
        '
        'grpXYZRRobotDrv
        '
        Me.grpXYZRRobotDrv.Controls.Add(Me.grpXYZRPickPlace)
        Me.grpXYZRRobotDrv.Controls.Add(Me.grpXYZRGripCorrect)
        Me.grpXYZRRobotDrv.Controls.Add(Me.rdoPickPlace)
        Me.grpXYZRRobotDrv.Controls.Add(Me.rdoGripCorrect)
        Me.grpXYZRRobotDrv.Controls.Add(Me.lblRobotApplication)
        Me.grpXYZRRobotDrv.Controls.Add(Me.lmtTMoveRange2)
        Me.grpXYZRRobotDrv.Controls.Add(Me.lmtYMoveRange2)
        Me.grpXYZRRobotDrv.Controls.Add(Me.lmtXMoveRange2)
        Me.grpXYZRRobotDrv.Controls.Add(Me.lblTMoveRange2)
        Me.grpXYZRRobotDrv.Controls.Add(Me.lblYMoveRange2)
        Me.grpXYZRRobotDrv.Controls.Add(Me.lblXMoveRange2)
        Me.grpXYZRRobotDrv.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXYZRRobotDrv.FrameWidth = 2
        Me.grpXYZRRobotDrv.Location = New System.Drawing.Point(13, 130)
        Me.grpXYZRRobotDrv.Name = "grpXYZRRobotDrv"
        Me.grpXYZRRobotDrv.Size = New System.Drawing.Size(479, 326)
        Me.grpXYZRRobotDrv.TextIdent = "grpXYZRRobotDrv"
        Me.grpXYZRRobotDrv.TitleColor = System.Drawing.Color.Black
        Me.grpXYZRRobotDrv.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXYZRRobotDrv.TitleText = " 4軸(XYZR) ロボット固有設定"
        Me.grpXYZRRobotDrv.TransparentBackground = False
        '
        'grpXYZRPickPlace
        '
        Me.grpXYZRPickPlace.Controls.Add(Me.rdoXYZROnHand)
        Me.grpXYZRPickPlace.Controls.Add(Me.rdoXYZRMountFixed)
        Me.grpXYZRPickPlace.Controls.Add(Me.lblXYZRCameraMount)
        Me.grpXYZRPickPlace.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXYZRPickPlace.FrameWidth = 0
        Me.grpXYZRPickPlace.Location = New System.Drawing.Point(4, 268)
        Me.grpXYZRPickPlace.Name = "grpXYZRPickPlace"
        Me.grpXYZRPickPlace.Size = New System.Drawing.Size(471, 52)
        Me.grpXYZRPickPlace.TextIdent = ""
        Me.grpXYZRPickPlace.TitleColor = System.Drawing.Color.Black
        Me.grpXYZRPickPlace.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXYZRPickPlace.TitleText = ""
        Me.grpXYZRPickPlace.TransparentBackground = False
        '
        'rdoXYZROnHand
        '
        Me.rdoXYZROnHand.DataIdent = "cameraMount"
        Me.rdoXYZROnHand.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoXYZROnHand.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXYZROnHand.Location = New System.Drawing.Point(249, 23)
        Me.rdoXYZROnHand.Name = "rdoXYZROnHand"
        Me.rdoXYZROnHand.RefreshWindow = Nothing
        Me.rdoXYZROnHand.Size = New System.Drawing.Size(220, 20)
        Me.rdoXYZROnHand.TabIndex = 13
        Me.rdoXYZROnHand.Text = "オンハンド"
        Me.rdoXYZROnHand.TextIdent = "rdoOnHand"
        Me.rdoXYZROnHand.TransparentBackground = True
        Me.rdoXYZROnHand.UnitNo = -1
        Me.rdoXYZROnHand.Value = 1
        '
        'rdoXYZRMountFixed
        '
        Me.rdoXYZRMountFixed.DataIdent = "cameraMount"
        Me.rdoXYZRMountFixed.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoXYZRMountFixed.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoXYZRMountFixed.Location = New System.Drawing.Point(35, 23)
        Me.rdoXYZRMountFixed.Name = "rdoXYZRMountFixed"
        Me.rdoXYZRMountFixed.RefreshWindow = Nothing
        Me.rdoXYZRMountFixed.Size = New System.Drawing.Size(194, 20)
        Me.rdoXYZRMountFixed.TabIndex = 12
        Me.rdoXYZRMountFixed.Text = "固定"
        Me.rdoXYZRMountFixed.TextIdent = "rdoMountFixed"
        Me.rdoXYZRMountFixed.TransparentBackground = True
        Me.rdoXYZRMountFixed.UnitNo = -1
        Me.rdoXYZRMountFixed.Value = 0
        '
        'lblXYZRCameraMount
        '
        Me.lblXYZRCameraMount.DataIdent = ""
        Me.lblXYZRCameraMount.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblXYZRCameraMount.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXYZRCameraMount.Location = New System.Drawing.Point(9, 0)
        Me.lblXYZRCameraMount.Name = "lblXYZRCameraMount"
        Me.lblXYZRCameraMount.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXYZRCameraMount.RefreshWindow = Nothing
        Me.lblXYZRCameraMount.Size = New System.Drawing.Size(246, 25)
        Me.lblXYZRCameraMount.StopChangeEvent = True
        Me.lblXYZRCameraMount.TabIndex = 11
        Me.lblXYZRCameraMount.Text = "カメラ設置方法　："
        Me.lblXYZRCameraMount.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXYZRCameraMount.TextIdent = "lblCameraMount"
        Me.lblXYZRCameraMount.TransparentBackground = True
        Me.lblXYZRCameraMount.UnitNo = -1
        '
        'grpXYZRGripCorrect
        '
        Me.grpXYZRGripCorrect.Controls.Add(Me.chkAxisY)
        Me.grpXYZRGripCorrect.Controls.Add(Me.chkAxisX)
        Me.grpXYZRGripCorrect.Controls.Add(Me.rdoMeasureLocation)
        Me.grpXYZRGripCorrect.Controls.Add(Me.rdoFixedLocation)
        Me.grpXYZRGripCorrect.Controls.Add(Me.lblCameraMove)
        Me.grpXYZRGripCorrect.Controls.Add(Me.lblRobotControl)
        Me.grpXYZRGripCorrect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpXYZRGripCorrect.FrameWidth = 0
        Me.grpXYZRGripCorrect.Location = New System.Drawing.Point(4, 180)
        Me.grpXYZRGripCorrect.Name = "grpXYZRGripCorrect"
        Me.grpXYZRGripCorrect.Size = New System.Drawing.Size(471, 86)
        Me.grpXYZRGripCorrect.TextIdent = ""
        Me.grpXYZRGripCorrect.TitleColor = System.Drawing.Color.Black
        Me.grpXYZRGripCorrect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpXYZRGripCorrect.TitleText = ""
        Me.grpXYZRGripCorrect.TransparentBackground = False
        '
        'chkAxisY
        '
        Me.chkAxisY.DataIdent = "cameraMoveAxisY"
        Me.chkAxisY.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.chkAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkAxisY.Location = New System.Drawing.Point(359, 56)
        Me.chkAxisY.Name = "chkAxisY"
        Me.chkAxisY.RefreshWindow = Nothing
        Me.chkAxisY.Size = New System.Drawing.Size(100, 20)
        Me.chkAxisY.TabIndex = 14
        Me.chkAxisY.Text = "Y軸"
        Me.chkAxisY.TextIdent = "chkAxisY"
        Me.chkAxisY.UnitNo = -1
        Me.chkAxisY.ValueOff = 0
        Me.chkAxisY.ValueOn = 1
        '
        'chkAxisX
        '
        Me.chkAxisX.DataIdent = "cameraMoveAxisX"
        Me.chkAxisX.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.chkAxisX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkAxisX.Location = New System.Drawing.Point(249, 56)
        Me.chkAxisX.Name = "chkAxisX"
        Me.chkAxisX.RefreshWindow = Nothing
        Me.chkAxisX.Size = New System.Drawing.Size(100, 20)
        Me.chkAxisX.TabIndex = 15
        Me.chkAxisX.Text = "X軸"
        Me.chkAxisX.TextIdent = "chkAxisX"
        Me.chkAxisX.UnitNo = -1
        Me.chkAxisX.ValueOff = 0
        Me.chkAxisX.ValueOn = 1
        '
        'rdoMeasureLocation
        '
        Me.rdoMeasureLocation.DataIdent = "robotControlType"
        Me.rdoMeasureLocation.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoMeasureLocation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoMeasureLocation.Location = New System.Drawing.Point(249, 23)
        Me.rdoMeasureLocation.Name = "rdoMeasureLocation"
        Me.rdoMeasureLocation.RefreshWindow = Nothing
        Me.rdoMeasureLocation.Size = New System.Drawing.Size(220, 20)
        Me.rdoMeasureLocation.TabIndex = 13
        Me.rdoMeasureLocation.Text = "ワークの計測位置に取りに行く    "
        Me.rdoMeasureLocation.TextIdent = "rdoMeasureLocation"
        Me.rdoMeasureLocation.TransparentBackground = True
        Me.rdoMeasureLocation.UnitNo = -1
        Me.rdoMeasureLocation.Value = 1
        '
        'rdoFixedLocation
        '
        Me.rdoFixedLocation.DataIdent = "robotControlType"
        Me.rdoFixedLocation.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoFixedLocation.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoFixedLocation.Location = New System.Drawing.Point(35, 23)
        Me.rdoFixedLocation.Name = "rdoFixedLocation"
        Me.rdoFixedLocation.RefreshWindow = Nothing
        Me.rdoFixedLocation.Size = New System.Drawing.Size(194, 20)
        Me.rdoFixedLocation.TabIndex = 12
        Me.rdoFixedLocation.Text = "固定の位置に取りに行く   "
        Me.rdoFixedLocation.TextIdent = "rdoFixedLocation"
        Me.rdoFixedLocation.TransparentBackground = True
        Me.rdoFixedLocation.UnitNo = -1
        Me.rdoFixedLocation.Value = 0
        '
        'lblCameraMove
        '
        Me.lblCameraMove.DataIdent = ""
        Me.lblCameraMove.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblCameraMove.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCameraMove.Location = New System.Drawing.Point(9, 56)
        Me.lblCameraMove.Name = "lblCameraMove"
        Me.lblCameraMove.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCameraMove.RefreshWindow = Nothing
        Me.lblCameraMove.Size = New System.Drawing.Size(200, 25)
        Me.lblCameraMove.StopChangeEvent = True
        Me.lblCameraMove.TabIndex = 10
        Me.lblCameraMove.Text = "カメラ移動軸 ："
        Me.lblCameraMove.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCameraMove.TextIdent = "lblCameraMove"
        Me.lblCameraMove.TransparentBackground = True
        Me.lblCameraMove.UnitNo = -1
        '
        'lblRobotControl
        '
        Me.lblRobotControl.DataIdent = ""
        Me.lblRobotControl.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblRobotControl.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotControl.Location = New System.Drawing.Point(9, 0)
        Me.lblRobotControl.Name = "lblRobotControl"
        Me.lblRobotControl.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotControl.RefreshWindow = Nothing
        Me.lblRobotControl.Size = New System.Drawing.Size(246, 25)
        Me.lblRobotControl.StopChangeEvent = True
        Me.lblRobotControl.TabIndex = 11
        Me.lblRobotControl.Text = "ロボットの制御方法　："
        Me.lblRobotControl.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotControl.TextIdent = "lblRobotControl"
        Me.lblRobotControl.TransparentBackground = True
        Me.lblRobotControl.UnitNo = -1
        '
        'rdoPickPlace
        '
        Me.rdoPickPlace.DataIdent = "robotApplicationMode"
        Me.rdoPickPlace.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoPickPlace.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPickPlace.Location = New System.Drawing.Point(253, 147)
        Me.rdoPickPlace.Name = "rdoPickPlace"
        Me.rdoPickPlace.RefreshWindow = Nothing
        Me.rdoPickPlace.Size = New System.Drawing.Size(220, 20)
        Me.rdoPickPlace.TabIndex = 99
        Me.rdoPickPlace.Text = "ピック/プレース"
        Me.rdoPickPlace.TextIdent = "rdoPickPlace"
        Me.rdoPickPlace.TransparentBackground = True
        Me.rdoPickPlace.UnitNo = -1
        Me.rdoPickPlace.Value = 1
        '
        'rdoGripCorrect
        '
        Me.rdoGripCorrect.DataIdent = "robotApplicationMode"
        Me.rdoGripCorrect.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoGripCorrect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoGripCorrect.Location = New System.Drawing.Point(39, 147)
        Me.rdoGripCorrect.Name = "rdoGripCorrect"
        Me.rdoGripCorrect.RefreshWindow = Nothing
        Me.rdoGripCorrect.Size = New System.Drawing.Size(194, 20)
        Me.rdoGripCorrect.TabIndex = 98
        Me.rdoGripCorrect.Text = "つかみずれ補正"
        Me.rdoGripCorrect.TextIdent = "rdoGripCorrect"
        Me.rdoGripCorrect.TransparentBackground = True
        Me.rdoGripCorrect.UnitNo = -1
        Me.rdoGripCorrect.Value = 0
        '
        'lblRobotApplication
        '
        Me.lblRobotApplication.DataIdent = ""
        Me.lblRobotApplication.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblRobotApplication.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotApplication.Location = New System.Drawing.Point(13, 124)
        Me.lblRobotApplication.Name = "lblRobotApplication"
        Me.lblRobotApplication.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotApplication.RefreshWindow = Nothing
        Me.lblRobotApplication.Size = New System.Drawing.Size(246, 25)
        Me.lblRobotApplication.StopChangeEvent = True
        Me.lblRobotApplication.TabIndex = 97
        Me.lblRobotApplication.Text = "ロボットアプリケーション　："
        Me.lblRobotApplication.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotApplication.TextIdent = "lblRobotApplication"
        Me.lblRobotApplication.TransparentBackground = True
        Me.lblRobotApplication.UnitNo = -1
        '
        'lmtTMoveRange2
        '
        Me.lmtTMoveRange2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.PART_STYLE
        Me.lmtTMoveRange2.DataIdent = ""
        Me.lmtTMoveRange2.DataIdentLow = "lowerMoveTheta"
        Me.lmtTMoveRange2.DataIdentUpp = "upperMoveTheta"
        Me.lmtTMoveRange2.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.lmtTMoveRange2.DecimalDigits = 4
        Me.lmtTMoveRange2.Location = New System.Drawing.Point(240, 91)
        Me.lmtTMoveRange2.LowValue = -180.0
        Me.lmtTMoveRange2.MaxValue = 180.0
        Me.lmtTMoveRange2.MinValue = -180.0
        Me.lmtTMoveRange2.Name = "lmtTMoveRange2"
        Me.lmtTMoveRange2.RefreshWindow = Nothing
        Me.lmtTMoveRange2.Size = New System.Drawing.Size(223, 20)
        Me.lmtTMoveRange2.StopChangeEvent = True
        Me.lmtTMoveRange2.TabIndex = 96
        Me.lmtTMoveRange2.Text = "LimitBox3"
        Me.lmtTMoveRange2.TextIdent = ""
        Me.lmtTMoveRange2.TransparentBackground = True
        Me.lmtTMoveRange2.UnitNo = -1
        Me.lmtTMoveRange2.UppValue = 180.0
        '
        'lmtYMoveRange2
        '
        Me.lmtYMoveRange2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.PART_STYLE
        Me.lmtYMoveRange2.DataIdent = ""
        Me.lmtYMoveRange2.DataIdentLow = "lowerMoveY"
        Me.lmtYMoveRange2.DataIdentUpp = "upperMoveY"
        Me.lmtYMoveRange2.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.lmtYMoveRange2.DecimalDigits = 4
        Me.lmtYMoveRange2.Location = New System.Drawing.Point(240, 60)
        Me.lmtYMoveRange2.LowValue = -99999.999899999996
        Me.lmtYMoveRange2.MaxValue = 99999.999899999996
        Me.lmtYMoveRange2.MinValue = -99999.999899999996
        Me.lmtYMoveRange2.Name = "lmtYMoveRange2"
        Me.lmtYMoveRange2.RefreshWindow = Nothing
        Me.lmtYMoveRange2.Size = New System.Drawing.Size(223, 20)
        Me.lmtYMoveRange2.StopChangeEvent = True
        Me.lmtYMoveRange2.TabIndex = 95
        Me.lmtYMoveRange2.Text = "LimitBox2"
        Me.lmtYMoveRange2.TextIdent = ""
        Me.lmtYMoveRange2.TransparentBackground = True
        Me.lmtYMoveRange2.UnitNo = -1
        Me.lmtYMoveRange2.UppValue = 99999.999899999996
        '
        'lmtXMoveRange2
        '
        Me.lmtXMoveRange2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.PART_STYLE
        Me.lmtXMoveRange2.DataIdent = ""
        Me.lmtXMoveRange2.DataIdentLow = "lowerMoveX"
        Me.lmtXMoveRange2.DataIdentUpp = "upperMoveX"
        Me.lmtXMoveRange2.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.lmtXMoveRange2.DecimalDigits = 4
        Me.lmtXMoveRange2.Location = New System.Drawing.Point(240, 29)
        Me.lmtXMoveRange2.LowValue = -99999.999899999996
        Me.lmtXMoveRange2.MaxValue = 99999.999899999996
        Me.lmtXMoveRange2.MinValue = -99999.999899999996
        Me.lmtXMoveRange2.Name = "lmtXMoveRange2"
        Me.lmtXMoveRange2.RefreshWindow = Nothing
        Me.lmtXMoveRange2.Size = New System.Drawing.Size(223, 20)
        Me.lmtXMoveRange2.StopChangeEvent = True
        Me.lmtXMoveRange2.TabIndex = 94
        Me.lmtXMoveRange2.Text = "LimitBox1"
        Me.lmtXMoveRange2.TextIdent = ""
        Me.lmtXMoveRange2.TransparentBackground = True
        Me.lmtXMoveRange2.UnitNo = -1
        Me.lmtXMoveRange2.UppValue = 99999.999899999996
        '
        'lblTMoveRange2
        '
        Me.lblTMoveRange2.DataIdent = ""
        Me.lblTMoveRange2.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblTMoveRange2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblTMoveRange2.Location = New System.Drawing.Point(13, 93)
        Me.lblTMoveRange2.Name = "lblTMoveRange2"
        Me.lblTMoveRange2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblTMoveRange2.RefreshWindow = Nothing
        Me.lblTMoveRange2.Size = New System.Drawing.Size(140, 19)
        Me.lblTMoveRange2.StopChangeEvent = True
        Me.lblTMoveRange2.TabIndex = 93
        Me.lblTMoveRange2.Text = "θ軸稼動範囲 :"
        Me.lblTMoveRange2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTMoveRange2.TextIdent = "AxisTMoveRange"
        Me.lblTMoveRange2.TransparentBackground = True
        Me.lblTMoveRange2.UnitNo = -1
        '
        'lblYMoveRange2
        '
        Me.lblYMoveRange2.DataIdent = ""
        Me.lblYMoveRange2.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblYMoveRange2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblYMoveRange2.Location = New System.Drawing.Point(13, 62)
        Me.lblYMoveRange2.Name = "lblYMoveRange2"
        Me.lblYMoveRange2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblYMoveRange2.RefreshWindow = Nothing
        Me.lblYMoveRange2.Size = New System.Drawing.Size(140, 19)
        Me.lblYMoveRange2.StopChangeEvent = True
        Me.lblYMoveRange2.TabIndex = 92
        Me.lblYMoveRange2.Text = "Y軸稼動範囲 :"
        Me.lblYMoveRange2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblYMoveRange2.TextIdent = "AxisYMoveRange"
        Me.lblYMoveRange2.TransparentBackground = True
        Me.lblYMoveRange2.UnitNo = -1
        '
        'lblXMoveRange2
        '
        Me.lblXMoveRange2.DataIdent = ""
        Me.lblXMoveRange2.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblXMoveRange2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblXMoveRange2.Location = New System.Drawing.Point(13, 31)
        Me.lblXMoveRange2.Name = "lblXMoveRange2"
        Me.lblXMoveRange2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblXMoveRange2.RefreshWindow = Nothing
        Me.lblXMoveRange2.Size = New System.Drawing.Size(140, 19)
        Me.lblXMoveRange2.StopChangeEvent = True
        Me.lblXMoveRange2.TabIndex = 91
        Me.lblXMoveRange2.Text = "X軸稼動範囲 :"
        Me.lblXMoveRange2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblXMoveRange2.TextIdent = "AxisXMoveRange"
        Me.lblXMoveRange2.TransparentBackground = True
        Me.lblXMoveRange2.UnitNo = -1
        '
        'grpRobotSetting
        '
        Me.grpRobotSetting.Controls.Add(Me.rdoNegativePolar)
        Me.grpRobotSetting.Controls.Add(Me.lblRotPolarVal)
        Me.grpRobotSetting.Controls.Add(Me.rdoPositivePolar)
        Me.grpRobotSetting.Controls.Add(Me.cmbRobotType)
        Me.grpRobotSetting.Controls.Add(Me.lblRobotType)
        Me.grpRobotSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpRobotSetting.FrameWidth = 2
        Me.grpRobotSetting.Location = New System.Drawing.Point(13, 15)
        Me.grpRobotSetting.Name = "grpRobotSetting"
        Me.grpRobotSetting.Size = New System.Drawing.Size(479, 105)
        Me.grpRobotSetting.TextIdent = "grpRobotSetting"
        Me.grpRobotSetting.TitleColor = System.Drawing.Color.Black
        Me.grpRobotSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpRobotSetting.TitleText = "ロボット設定"
        Me.grpRobotSetting.TransparentBackground = False
        '
        'rdoNegativePolar
        '
        Me.rdoNegativePolar.DataIdent = "rotationPolarValue"
        Me.rdoNegativePolar.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoNegativePolar.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativePolar.Location = New System.Drawing.Point(363, 64)
        Me.rdoNegativePolar.Name = "rdoNegativePolar"
        Me.rdoNegativePolar.RefreshWindow = Nothing
        Me.rdoNegativePolar.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativePolar.TabIndex = 9
        Me.rdoNegativePolar.TabStop = False
        Me.rdoNegativePolar.Text = "負極性"
        Me.rdoNegativePolar.TextIdent = "rdoNegative"
        Me.rdoNegativePolar.TransparentBackground = True
        Me.rdoNegativePolar.UnitNo = -1
        Me.rdoNegativePolar.Value = -1
        '
        'lblRotPolarVal
        '
        Me.lblRotPolarVal.DataIdent = ""
        Me.lblRotPolarVal.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblRotPolarVal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotPolarVal.Location = New System.Drawing.Point(13, 66)
        Me.lblRotPolarVal.Name = "lblRotPolarVal"
        Me.lblRotPolarVal.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotPolarVal.RefreshWindow = Nothing
        Me.lblRotPolarVal.Size = New System.Drawing.Size(150, 25)
        Me.lblRotPolarVal.StopChangeEvent = True
        Me.lblRotPolarVal.TabIndex = 11
        Me.lblRotPolarVal.Text = "回転極性 ："
        Me.lblRotPolarVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotPolarVal.TextIdent = "lblRotPolarVal"
        Me.lblRotPolarVal.TransparentBackground = True
        Me.lblRotPolarVal.UnitNo = -1
        '
        'rdoPositivePolar
        '
        Me.rdoPositivePolar.DataIdent = "rotationPolarValue"
        Me.rdoPositivePolar.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoPositivePolar.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositivePolar.Location = New System.Drawing.Point(253, 64)
        Me.rdoPositivePolar.Name = "rdoPositivePolar"
        Me.rdoPositivePolar.RefreshWindow = Nothing
        Me.rdoPositivePolar.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositivePolar.TabIndex = 8
        Me.rdoPositivePolar.TabStop = False
        Me.rdoPositivePolar.Text = "正極性"
        Me.rdoPositivePolar.TextIdent = "rdoPositive"
        Me.rdoPositivePolar.TransparentBackground = True
        Me.rdoPositivePolar.UnitNo = -1
        Me.rdoPositivePolar.Value = 1
        '
        'cmbRobotType
        '
        Me.cmbRobotType.DataIdent = "machineType"
        Me.cmbRobotType.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.cmbRobotType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.cmbRobotType.Location = New System.Drawing.Point(253, 28)
        Me.cmbRobotType.Name = "cmbRobotType"
        Me.cmbRobotType.RefreshWindow = Nothing
        Me.cmbRobotType.Size = New System.Drawing.Size(210, 20)
        Me.cmbRobotType.TabIndex = 10
        Me.cmbRobotType.UnitNo = -1
        '
        'lblRobotType
        '
        Me.lblRobotType.DataIdent = ""
        Me.lblRobotType.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblRobotType.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRobotType.Location = New System.Drawing.Point(13, 31)
        Me.lblRobotType.Name = "lblRobotType"
        Me.lblRobotType.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRobotType.RefreshWindow = Nothing
        Me.lblRobotType.Size = New System.Drawing.Size(150, 25)
        Me.lblRobotType.StopChangeEvent = True
        Me.lblRobotType.TabIndex = 9
        Me.lblRobotType.Text = "ロボット種類 ："
        Me.lblRobotType.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRobotType.TextIdent = "lblRobotType"
        Me.lblRobotType.TransparentBackground = True
        Me.lblRobotType.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.IMAGE_BUTTON_STYLE
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.btnCancel.DropDownMenu = Nothing
        Me.btnCancel.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.IMAGE_BUTTON_STYLE
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.btnOK.DropDownMenu = Nothing
        Me.btnOK.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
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
        Me.btnOK.TextIdent = "OK"
        Me.btnOK.TransparentBackground = False
        Me.btnOK.UnitNo = -1
        '
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabDataSetting)
        Me.tcNormal.Controls.Add(Me.tabDetailSetting)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabDetailSetting
        '
        Me.tabDetailSetting.Controls.Add(Me.grpBacklashXYZ)
        Me.tabDetailSetting.Controls.Add(Me.grpBacklashXYZR)
        Me.tabDetailSetting.Location = New System.Drawing.Point(4, 23)
        Me.tabDetailSetting.Name = "tabDetailSetting"
        Me.tabDetailSetting.Size = New System.Drawing.Size(1016, 701)
        Me.tabDetailSetting.Text = "詳細設定"
        '
        'grpBacklashXYZ
        '
        Me.grpBacklashXYZ.Controls.Add(Me.grpAxisY1)
        Me.grpBacklashXYZ.Controls.Add(Me.grpAxisX1)
        Me.grpBacklashXYZ.Controls.Add(Me.numResolutionX1)
        Me.grpBacklashXYZ.Controls.Add(Me.numResolutionY1)
        Me.grpBacklashXYZ.Controls.Add(Me.lblAxisY1)
        Me.grpBacklashXYZ.Controls.Add(Me.lblGearResolution1)
        Me.grpBacklashXYZ.Controls.Add(Me.lblMoveDirection1)
        Me.grpBacklashXYZ.Controls.Add(Me.lblAxisX1)
        Me.grpBacklashXYZ.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBacklashXYZ.FrameWidth = 2
        Me.grpBacklashXYZ.Location = New System.Drawing.Point(13, 184)
        Me.grpBacklashXYZ.Name = "grpBacklashXYZ"
        Me.grpBacklashXYZ.Size = New System.Drawing.Size(479, 129)
        Me.grpBacklashXYZ.TextIdent = "grpBacklash"
        Me.grpBacklashXYZ.TitleColor = System.Drawing.Color.Black
        Me.grpBacklashXYZ.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBacklashXYZ.TitleText = "バックラッシュ補正設定"
        Me.grpBacklashXYZ.TransparentBackground = False
        '
        'grpAxisY1
        '
        Me.grpAxisY1.Controls.Add(Me.rdoNegativeY1)
        Me.grpAxisY1.Controls.Add(Me.rdoPositiveY1)
        Me.grpAxisY1.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisY1.FrameWidth = 0
        Me.grpAxisY1.Location = New System.Drawing.Point(89, 91)
        Me.grpAxisY1.Name = "grpAxisY1"
        Me.grpAxisY1.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisY1.TextIdent = ""
        Me.grpAxisY1.TitleColor = System.Drawing.Color.Black
        Me.grpAxisY1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisY1.TitleText = ""
        Me.grpAxisY1.TransparentBackground = False
        '
        'rdoNegativeY1
        '
        Me.rdoNegativeY1.DataIdent = "moveDirectionY"
        Me.rdoNegativeY1.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoNegativeY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeY1.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeY1.Name = "rdoNegativeY1"
        Me.rdoNegativeY1.RefreshWindow = Nothing
        Me.rdoNegativeY1.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeY1.TabIndex = 11
        Me.rdoNegativeY1.TabStop = False
        Me.rdoNegativeY1.Text = "負方向"
        Me.rdoNegativeY1.TextIdent = "rdoDirNegative"
        Me.rdoNegativeY1.TransparentBackground = True
        Me.rdoNegativeY1.UnitNo = -1
        Me.rdoNegativeY1.Value = 1
        '
        'rdoPositiveY1
        '
        Me.rdoPositiveY1.DataIdent = "moveDirectionY"
        Me.rdoPositiveY1.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoPositiveY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveY1.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveY1.Name = "rdoPositiveY1"
        Me.rdoPositiveY1.RefreshWindow = Nothing
        Me.rdoPositiveY1.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveY1.TabIndex = 10
        Me.rdoPositiveY1.TabStop = False
        Me.rdoPositiveY1.Text = "正方向"
        Me.rdoPositiveY1.TextIdent = "rdoDirPositive"
        Me.rdoPositiveY1.TransparentBackground = True
        Me.rdoPositiveY1.UnitNo = -1
        Me.rdoPositiveY1.Value = 0
        '
        'grpAxisX1
        '
        Me.grpAxisX1.Controls.Add(Me.rdoNegativeX1)
        Me.grpAxisX1.Controls.Add(Me.rdoPositiveX1)
        Me.grpAxisX1.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisX1.FrameWidth = 0
        Me.grpAxisX1.Location = New System.Drawing.Point(89, 60)
        Me.grpAxisX1.Name = "grpAxisX1"
        Me.grpAxisX1.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisX1.TextIdent = ""
        Me.grpAxisX1.TitleColor = System.Drawing.Color.Black
        Me.grpAxisX1.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisX1.TitleText = ""
        Me.grpAxisX1.TransparentBackground = False
        '
        'rdoNegativeX1
        '
        Me.rdoNegativeX1.DataIdent = "moveDirectionX"
        Me.rdoNegativeX1.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoNegativeX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeX1.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeX1.Name = "rdoNegativeX1"
        Me.rdoNegativeX1.RefreshWindow = Nothing
        Me.rdoNegativeX1.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeX1.TabIndex = 11
        Me.rdoNegativeX1.TabStop = False
        Me.rdoNegativeX1.Text = "負方向"
        Me.rdoNegativeX1.TextIdent = "rdoDirNegative"
        Me.rdoNegativeX1.TransparentBackground = True
        Me.rdoNegativeX1.UnitNo = -1
        Me.rdoNegativeX1.Value = 1
        '
        'rdoPositiveX1
        '
        Me.rdoPositiveX1.DataIdent = "moveDirectionX"
        Me.rdoPositiveX1.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoPositiveX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveX1.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveX1.Name = "rdoPositiveX1"
        Me.rdoPositiveX1.RefreshWindow = Nothing
        Me.rdoPositiveX1.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveX1.TabIndex = 10
        Me.rdoPositiveX1.TabStop = False
        Me.rdoPositiveX1.Text = "正方向"
        Me.rdoPositiveX1.TextIdent = "rdoDirPositive"
        Me.rdoPositiveX1.TransparentBackground = True
        Me.rdoPositiveX1.UnitNo = -1
        Me.rdoPositiveX1.Value = 0
        '
        'numResolutionX1
        '
        Me.numResolutionX1.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionX1.DataIdent = "gearResolutionX"
        Me.numResolutionX1.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.numResolutionX1.DecimalDigits = 4
        Me.numResolutionX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionX1.Location = New System.Drawing.Point(336, 63)
        Me.numResolutionX1.MaxValue = 99999.999899999996
        Me.numResolutionX1.Measurement = 0.0
        Me.numResolutionX1.MinValue = 0.0
        Me.numResolutionX1.Name = "numResolutionX1"
        Me.numResolutionX1.RefreshWindow = Nothing
        Me.numResolutionX1.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionX1.StopChangeEvent = True
        Me.numResolutionX1.TabIndex = 54
        Me.numResolutionX1.TextIdent = ""
        Me.numResolutionX1.TransparentBackground = False
        Me.numResolutionX1.UnitNo = -1
        Me.numResolutionX1.Value = 0.0
        '
        'numResolutionY1
        '
        Me.numResolutionY1.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionY1.DataIdent = "gearResolutionY"
        Me.numResolutionY1.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.numResolutionY1.DecimalDigits = 4
        Me.numResolutionY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionY1.Location = New System.Drawing.Point(336, 94)
        Me.numResolutionY1.MaxValue = 99999.999899999996
        Me.numResolutionY1.Measurement = 0.0
        Me.numResolutionY1.MinValue = 0.0
        Me.numResolutionY1.Name = "numResolutionY1"
        Me.numResolutionY1.RefreshWindow = Nothing
        Me.numResolutionY1.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionY1.StopChangeEvent = True
        Me.numResolutionY1.TabIndex = 53
        Me.numResolutionY1.TextIdent = ""
        Me.numResolutionY1.TransparentBackground = False
        Me.numResolutionY1.UnitNo = -1
        Me.numResolutionY1.Value = 0.0
        '
        'lblAxisY1
        '
        Me.lblAxisY1.DataIdent = ""
        Me.lblAxisY1.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblAxisY1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisY1.Location = New System.Drawing.Point(13, 97)
        Me.lblAxisY1.Name = "lblAxisY1"
        Me.lblAxisY1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisY1.RefreshWindow = Nothing
        Me.lblAxisY1.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisY1.StopChangeEvent = True
        Me.lblAxisY1.TabIndex = 11
        Me.lblAxisY1.Text = "Y軸 :"
        Me.lblAxisY1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisY1.TextIdent = "lblAxisY"
        Me.lblAxisY1.TransparentBackground = True
        Me.lblAxisY1.UnitNo = -1
        '
        'lblGearResolution1
        '
        Me.lblGearResolution1.DataIdent = ""
        Me.lblGearResolution1.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblGearResolution1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblGearResolution1.Location = New System.Drawing.Point(336, 35)
        Me.lblGearResolution1.Name = "lblGearResolution1"
        Me.lblGearResolution1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGearResolution1.RefreshWindow = Nothing
        Me.lblGearResolution1.Size = New System.Drawing.Size(130, 25)
        Me.lblGearResolution1.StopChangeEvent = True
        Me.lblGearResolution1.TabIndex = 11
        Me.lblGearResolution1.Text = "補正移動量"
        Me.lblGearResolution1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGearResolution1.TextIdent = "lblGearResolution"
        Me.lblGearResolution1.TransparentBackground = True
        Me.lblGearResolution1.UnitNo = -1
        '
        'lblMoveDirection1
        '
        Me.lblMoveDirection1.DataIdent = ""
        Me.lblMoveDirection1.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblMoveDirection1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveDirection1.Location = New System.Drawing.Point(89, 35)
        Me.lblMoveDirection1.Name = "lblMoveDirection1"
        Me.lblMoveDirection1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveDirection1.RefreshWindow = Nothing
        Me.lblMoveDirection1.Size = New System.Drawing.Size(241, 25)
        Me.lblMoveDirection1.StopChangeEvent = True
        Me.lblMoveDirection1.TabIndex = 11
        Me.lblMoveDirection1.Text = "原点復帰終了直前の軸移動方向"
        Me.lblMoveDirection1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveDirection1.TextIdent = "lblMoveDirection"
        Me.lblMoveDirection1.TransparentBackground = True
        Me.lblMoveDirection1.UnitNo = -1
        '
        'lblAxisX1
        '
        Me.lblAxisX1.DataIdent = ""
        Me.lblAxisX1.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblAxisX1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisX1.Location = New System.Drawing.Point(13, 66)
        Me.lblAxisX1.Name = "lblAxisX1"
        Me.lblAxisX1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisX1.RefreshWindow = Nothing
        Me.lblAxisX1.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisX1.StopChangeEvent = True
        Me.lblAxisX1.TabIndex = 11
        Me.lblAxisX1.Text = "X軸 :"
        Me.lblAxisX1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisX1.TextIdent = "lblAxisX"
        Me.lblAxisX1.TransparentBackground = True
        Me.lblAxisX1.UnitNo = -1
        '
        'grpBacklashXYZR
        '
        Me.grpBacklashXYZR.Controls.Add(Me.grpAxisT)
        Me.grpBacklashXYZR.Controls.Add(Me.grpAxisY2)
        Me.grpBacklashXYZR.Controls.Add(Me.grpAxisX2)
        Me.grpBacklashXYZR.Controls.Add(Me.numResolutionX2)
        Me.grpBacklashXYZR.Controls.Add(Me.numResolutionT)
        Me.grpBacklashXYZR.Controls.Add(Me.numResolutionY2)
        Me.grpBacklashXYZR.Controls.Add(Me.lblAxisT)
        Me.grpBacklashXYZR.Controls.Add(Me.lblAxisY2)
        Me.grpBacklashXYZR.Controls.Add(Me.lblGearResolution2)
        Me.grpBacklashXYZR.Controls.Add(Me.lblMoveDirection2)
        Me.grpBacklashXYZR.Controls.Add(Me.lblAxisX2)
        Me.grpBacklashXYZR.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpBacklashXYZR.FrameWidth = 2
        Me.grpBacklashXYZR.Location = New System.Drawing.Point(13, 15)
        Me.grpBacklashXYZR.Name = "grpBacklashXYZR"
        Me.grpBacklashXYZR.Size = New System.Drawing.Size(479, 160)
        Me.grpBacklashXYZR.TextIdent = "grpBacklash"
        Me.grpBacklashXYZR.TitleColor = System.Drawing.Color.Black
        Me.grpBacklashXYZR.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpBacklashXYZR.TitleText = "バックラッシュ補正設定"
        Me.grpBacklashXYZR.TransparentBackground = False
        '
        'grpAxisT
        '
        Me.grpAxisT.Controls.Add(Me.rdoNegativeT)
        Me.grpAxisT.Controls.Add(Me.rdoPositiveT)
        Me.grpAxisT.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisT.FrameWidth = 0
        Me.grpAxisT.Location = New System.Drawing.Point(89, 122)
        Me.grpAxisT.Name = "grpAxisT"
        Me.grpAxisT.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisT.TextIdent = ""
        Me.grpAxisT.TitleColor = System.Drawing.Color.Black
        Me.grpAxisT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisT.TitleText = ""
        Me.grpAxisT.TransparentBackground = False
        '
        'rdoNegativeT
        '
        Me.rdoNegativeT.DataIdent = "moveDirectionTheta"
        Me.rdoNegativeT.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoNegativeT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeT.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeT.Name = "rdoNegativeT"
        Me.rdoNegativeT.RefreshWindow = Nothing
        Me.rdoNegativeT.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeT.TabIndex = 11
        Me.rdoNegativeT.TabStop = False
        Me.rdoNegativeT.Text = "負方向"
        Me.rdoNegativeT.TextIdent = "rdoDirNegative"
        Me.rdoNegativeT.TransparentBackground = True
        Me.rdoNegativeT.UnitNo = -1
        Me.rdoNegativeT.Value = 1
        '
        'rdoPositiveT
        '
        Me.rdoPositiveT.DataIdent = "moveDirectionTheta"
        Me.rdoPositiveT.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoPositiveT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveT.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveT.Name = "rdoPositiveT"
        Me.rdoPositiveT.RefreshWindow = Nothing
        Me.rdoPositiveT.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveT.TabIndex = 10
        Me.rdoPositiveT.TabStop = False
        Me.rdoPositiveT.Text = "正方向"
        Me.rdoPositiveT.TextIdent = "rdoDirPositive"
        Me.rdoPositiveT.TransparentBackground = True
        Me.rdoPositiveT.UnitNo = -1
        Me.rdoPositiveT.Value = 0
        '
        'grpAxisY2
        '
        Me.grpAxisY2.Controls.Add(Me.rdoNegativeY2)
        Me.grpAxisY2.Controls.Add(Me.rdoPositiveY2)
        Me.grpAxisY2.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisY2.FrameWidth = 0
        Me.grpAxisY2.Location = New System.Drawing.Point(89, 91)
        Me.grpAxisY2.Name = "grpAxisY2"
        Me.grpAxisY2.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisY2.TextIdent = ""
        Me.grpAxisY2.TitleColor = System.Drawing.Color.Black
        Me.grpAxisY2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisY2.TitleText = ""
        Me.grpAxisY2.TransparentBackground = False
        '
        'rdoNegativeY2
        '
        Me.rdoNegativeY2.DataIdent = "moveDirectionY"
        Me.rdoNegativeY2.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoNegativeY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeY2.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeY2.Name = "rdoNegativeY2"
        Me.rdoNegativeY2.RefreshWindow = Nothing
        Me.rdoNegativeY2.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeY2.TabIndex = 11
        Me.rdoNegativeY2.TabStop = False
        Me.rdoNegativeY2.Text = "負方向"
        Me.rdoNegativeY2.TextIdent = "rdoDirNegative"
        Me.rdoNegativeY2.TransparentBackground = True
        Me.rdoNegativeY2.UnitNo = -1
        Me.rdoNegativeY2.Value = 1
        '
        'rdoPositiveY2
        '
        Me.rdoPositiveY2.DataIdent = "moveDirectionY"
        Me.rdoPositiveY2.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoPositiveY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveY2.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveY2.Name = "rdoPositiveY2"
        Me.rdoPositiveY2.RefreshWindow = Nothing
        Me.rdoPositiveY2.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveY2.TabIndex = 10
        Me.rdoPositiveY2.TabStop = False
        Me.rdoPositiveY2.Text = "正方向"
        Me.rdoPositiveY2.TextIdent = "rdoDirPositive"
        Me.rdoPositiveY2.TransparentBackground = True
        Me.rdoPositiveY2.UnitNo = -1
        Me.rdoPositiveY2.Value = 0
        '
        'grpAxisX2
        '
        Me.grpAxisX2.Controls.Add(Me.rdoNegativeX2)
        Me.grpAxisX2.Controls.Add(Me.rdoPositiveX2)
        Me.grpAxisX2.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisX2.FrameWidth = 0
        Me.grpAxisX2.Location = New System.Drawing.Point(89, 60)
        Me.grpAxisX2.Name = "grpAxisX2"
        Me.grpAxisX2.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisX2.TextIdent = ""
        Me.grpAxisX2.TitleColor = System.Drawing.Color.Black
        Me.grpAxisX2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisX2.TitleText = ""
        Me.grpAxisX2.TransparentBackground = False
        '
        'rdoNegativeX2
        '
        Me.rdoNegativeX2.DataIdent = "moveDirectionX"
        Me.rdoNegativeX2.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoNegativeX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeX2.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeX2.Name = "rdoNegativeX2"
        Me.rdoNegativeX2.RefreshWindow = Nothing
        Me.rdoNegativeX2.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeX2.TabIndex = 11
        Me.rdoNegativeX2.TabStop = False
        Me.rdoNegativeX2.Text = "負方向"
        Me.rdoNegativeX2.TextIdent = "rdoDirNegative"
        Me.rdoNegativeX2.TransparentBackground = True
        Me.rdoNegativeX2.UnitNo = -1
        Me.rdoNegativeX2.Value = 1
        '
        'rdoPositiveX2
        '
        Me.rdoPositiveX2.DataIdent = "moveDirectionX"
        Me.rdoPositiveX2.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.rdoPositiveX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveX2.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveX2.Name = "rdoPositiveX2"
        Me.rdoPositiveX2.RefreshWindow = Nothing
        Me.rdoPositiveX2.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveX2.TabIndex = 10
        Me.rdoPositiveX2.TabStop = False
        Me.rdoPositiveX2.Text = "正方向"
        Me.rdoPositiveX2.TextIdent = "rdoDirPositive"
        Me.rdoPositiveX2.TransparentBackground = True
        Me.rdoPositiveX2.UnitNo = -1
        Me.rdoPositiveX2.Value = 0
        '
        'numResolutionX2
        '
        Me.numResolutionX2.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionX2.DataIdent = "gearResolutionX"
        Me.numResolutionX2.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.numResolutionX2.DecimalDigits = 4
        Me.numResolutionX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionX2.Location = New System.Drawing.Point(336, 63)
        Me.numResolutionX2.MaxValue = 99999.999899999996
        Me.numResolutionX2.Measurement = 0.0
        Me.numResolutionX2.MinValue = 0.0
        Me.numResolutionX2.Name = "numResolutionX2"
        Me.numResolutionX2.RefreshWindow = Nothing
        Me.numResolutionX2.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionX2.StopChangeEvent = True
        Me.numResolutionX2.TabIndex = 54
        Me.numResolutionX2.TextIdent = ""
        Me.numResolutionX2.TransparentBackground = False
        Me.numResolutionX2.UnitNo = -1
        Me.numResolutionX2.Value = 0.0
        '
        'numResolutionT
        '
        Me.numResolutionT.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionT.DataIdent = "gearResolutionTheta"
        Me.numResolutionT.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.numResolutionT.DecimalDigits = 4
        Me.numResolutionT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionT.Location = New System.Drawing.Point(336, 125)
        Me.numResolutionT.MaxValue = 180.0
        Me.numResolutionT.Measurement = 0.0
        Me.numResolutionT.MinValue = 0.0
        Me.numResolutionT.Name = "numResolutionT"
        Me.numResolutionT.RefreshWindow = Nothing
        Me.numResolutionT.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionT.StopChangeEvent = True
        Me.numResolutionT.TabIndex = 53
        Me.numResolutionT.TextIdent = ""
        Me.numResolutionT.TransparentBackground = False
        Me.numResolutionT.UnitNo = -1
        Me.numResolutionT.Value = 0.0
        '
        'numResolutionY2
        '
        Me.numResolutionY2.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionY2.DataIdent = "gearResolutionY"
        Me.numResolutionY2.DataType = FZ_CustomControl.DATATYPE.C_INT
        Me.numResolutionY2.DecimalDigits = 4
        Me.numResolutionY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionY2.Location = New System.Drawing.Point(336, 94)
        Me.numResolutionY2.MaxValue = 99999.999899999996
        Me.numResolutionY2.Measurement = 0.0
        Me.numResolutionY2.MinValue = 0.0
        Me.numResolutionY2.Name = "numResolutionY2"
        Me.numResolutionY2.RefreshWindow = Nothing
        Me.numResolutionY2.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionY2.StopChangeEvent = True
        Me.numResolutionY2.TabIndex = 53
        Me.numResolutionY2.TextIdent = ""
        Me.numResolutionY2.TransparentBackground = False
        Me.numResolutionY2.UnitNo = -1
        Me.numResolutionY2.Value = 0.0
        '
        'lblAxisT
        '
        Me.lblAxisT.DataIdent = ""
        Me.lblAxisT.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblAxisT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisT.Location = New System.Drawing.Point(13, 128)
        Me.lblAxisT.Name = "lblAxisT"
        Me.lblAxisT.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisT.RefreshWindow = Nothing
        Me.lblAxisT.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisT.StopChangeEvent = True
        Me.lblAxisT.TabIndex = 11
        Me.lblAxisT.Text = "θ軸 :"
        Me.lblAxisT.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisT.TextIdent = "lblAxisT"
        Me.lblAxisT.TransparentBackground = True
        Me.lblAxisT.UnitNo = -1
        '
        'lblAxisY2
        '
        Me.lblAxisY2.DataIdent = ""
        Me.lblAxisY2.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblAxisY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisY2.Location = New System.Drawing.Point(13, 97)
        Me.lblAxisY2.Name = "lblAxisY2"
        Me.lblAxisY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisY2.RefreshWindow = Nothing
        Me.lblAxisY2.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisY2.StopChangeEvent = True
        Me.lblAxisY2.TabIndex = 11
        Me.lblAxisY2.Text = "Y軸 :"
        Me.lblAxisY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisY2.TextIdent = "lblAxisY"
        Me.lblAxisY2.TransparentBackground = True
        Me.lblAxisY2.UnitNo = -1
        '
        'lblGearResolution2
        '
        Me.lblGearResolution2.DataIdent = ""
        Me.lblGearResolution2.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblGearResolution2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblGearResolution2.Location = New System.Drawing.Point(336, 35)
        Me.lblGearResolution2.Name = "lblGearResolution2"
        Me.lblGearResolution2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblGearResolution2.RefreshWindow = Nothing
        Me.lblGearResolution2.Size = New System.Drawing.Size(130, 25)
        Me.lblGearResolution2.StopChangeEvent = True
        Me.lblGearResolution2.TabIndex = 11
        Me.lblGearResolution2.Text = "ギアの分解能"
        Me.lblGearResolution2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblGearResolution2.TextIdent = "lblGearResolution"
        Me.lblGearResolution2.TransparentBackground = True
        Me.lblGearResolution2.UnitNo = -1
        '
        'lblMoveDirection2
        '
        Me.lblMoveDirection2.DataIdent = ""
        Me.lblMoveDirection2.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblMoveDirection2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblMoveDirection2.Location = New System.Drawing.Point(89, 35)
        Me.lblMoveDirection2.Name = "lblMoveDirection2"
        Me.lblMoveDirection2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMoveDirection2.RefreshWindow = Nothing
        Me.lblMoveDirection2.Size = New System.Drawing.Size(241, 25)
        Me.lblMoveDirection2.StopChangeEvent = True
        Me.lblMoveDirection2.TabIndex = 11
        Me.lblMoveDirection2.Text = "原点復帰終了直前の軸移動方向"
        Me.lblMoveDirection2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMoveDirection2.TextIdent = "lblMoveDirection"
        Me.lblMoveDirection2.TransparentBackground = True
        Me.lblMoveDirection2.UnitNo = -1
        '
        'lblAxisX2
        '
        Me.lblAxisX2.DataIdent = ""
        Me.lblAxisX2.DataType = FZ_CustomControl.DATATYPE.C_STRING
        Me.lblAxisX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAxisX2.Location = New System.Drawing.Point(13, 66)
        Me.lblAxisX2.Name = "lblAxisX2"
        Me.lblAxisX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAxisX2.RefreshWindow = Nothing
        Me.lblAxisX2.Size = New System.Drawing.Size(73, 25)
        Me.lblAxisX2.StopChangeEvent = True
        Me.lblAxisX2.TabIndex = 11
        Me.lblAxisX2.Text = "X軸 :"
        Me.lblAxisX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAxisX2.TextIdent = "lblAxisX"
        Me.lblAxisX2.TransparentBackground = True
        Me.lblAxisX2.UnitNo = -1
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
        Me.tabDataSetting.ResumeLayout(False)
        Me.grpXYZWPRRobotDrv.ResumeLayout(False)
        Me.grpXYZRobotDrv.ResumeLayout(False)
        Me.grpXYZRRobotDrv.ResumeLayout(False)
        Me.grpXYZRPickPlace.ResumeLayout(False)
        Me.grpXYZRGripCorrect.ResumeLayout(False)
        Me.grpRobotSetting.ResumeLayout(False)
        Me.tcNormal.ResumeLayout(False)
        Me.tabDetailSetting.ResumeLayout(False)
        Me.grpBacklashXYZ.ResumeLayout(False)
        Me.grpAxisY1.ResumeLayout(False)
        Me.grpAxisX1.ResumeLayout(False)
        Me.grpBacklashXYZR.ResumeLayout(False)
        Me.grpAxisT.ResumeLayout(False)
        Me.grpAxisY2.ResumeLayout(False)
        Me.grpAxisX2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tabDataSetting As System.Windows.Forms.TabPage
    Friend WithEvents grpRobotSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents rdoNegativePolar As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositivePolar As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblRobotType As FZ_CustomControl.LabelEx
    Friend WithEvents lblRotPolarVal As FZ_CustomControl.LabelEx
    Friend WithEvents cmbRobotType As FZ_CustomControl.ComboBoxEx
    Friend WithEvents grpXYZRRobotDrv As FZ_CustomControl.GroupPanel
    Friend WithEvents chkAxisY As FZ_CustomControl.CheckBoxEx
    Friend WithEvents chkAxisX As FZ_CustomControl.CheckBoxEx
    Friend WithEvents rdoMeasureLocation As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoFixedLocation As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblCameraMove As FZ_CustomControl.LabelEx
    Friend WithEvents lblRobotControl As FZ_CustomControl.LabelEx
    Friend WithEvents lmtTMoveRange2 As FZ_CustomControl.LimitBox
    Friend WithEvents lmtYMoveRange2 As FZ_CustomControl.LimitBox
    Friend WithEvents lmtXMoveRange2 As FZ_CustomControl.LimitBox
    Friend WithEvents lblTMoveRange2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblYMoveRange2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblXMoveRange2 As FZ_CustomControl.LabelEx
    Friend WithEvents grpXYZRobotDrv As FZ_CustomControl.GroupPanel
    Friend WithEvents lmtYMoveRange1 As FZ_CustomControl.LimitBox
    Friend WithEvents lmtXMoveRange1 As FZ_CustomControl.LimitBox
    Friend WithEvents lblYMoveRange1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblXMoveRange1 As FZ_CustomControl.LabelEx
    Friend WithEvents tabDetailSetting As System.Windows.Forms.TabPage
    Friend WithEvents grpBacklashXYZR As FZ_CustomControl.GroupPanel
    Friend WithEvents lblAxisX2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisT As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisY2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblGearResolution2 As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveDirection2 As FZ_CustomControl.LabelEx
    Friend WithEvents numResolutionT As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionY2 As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionX2 As FZ_CustomControl.NumericBox
    Friend WithEvents grpBacklashXYZ As FZ_CustomControl.GroupPanel
    Friend WithEvents numResolutionX1 As FZ_CustomControl.NumericBox
    Friend WithEvents numResolutionY1 As FZ_CustomControl.NumericBox
    Friend WithEvents lblAxisY1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblGearResolution1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblMoveDirection1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAxisX1 As FZ_CustomControl.LabelEx
    Friend WithEvents grpAxisY2 As FZ_CustomControl.GroupPanel
    Friend WithEvents grpAxisX2 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeX2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveX2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisY1 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeY1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveY1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisX1 As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeX1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveX1 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents grpAxisT As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoNegativeT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveT As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoNegativeY2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPositiveY2 As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoPickPlace As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoGripCorrect As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblRobotApplication As FZ_CustomControl.LabelEx
    Friend WithEvents grpXYZRGripCorrect As FZ_CustomControl.GroupPanel
    Friend WithEvents grpXYZRPickPlace As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoXYZROnHand As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoXYZRMountFixed As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblXYZRCameraMount As FZ_CustomControl.LabelEx
    Friend WithEvents grpXYZWPRRobotDrv As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoXYZWPROnHand As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoXYZWPRMountFixed As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblXYZWPRCameraMount As FZ_CustomControl.LabelEx
    Friend WithEvents lmtXYZWPRYMoveRange As FZ_CustomControl.LimitBox
    Friend WithEvents lmtXYZWPRXMoveRange As FZ_CustomControl.LimitBox
    Friend WithEvents lblXYZWPRYMoveRange As FZ_CustomControl.LabelEx
    Friend WithEvents lblXYZWPRXMoveRange As FZ_CustomControl.LabelEx
    Friend WithEvents cmbXYZWPRPoseRotationType As FZ_CustomControl.ComboBoxEx
    Friend WithEvents lblXYZWPRPoseRotationType As FZ_CustomControl.LabelEx
End Class
