<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    Friend WithEvents tsbNormal As FZ_CustomControl.TabSwitchButtons
    Friend WithEvents tcNormal As System.Windows.Forms.TabControl
    Friend WithEvents tabMenu1 As System.Windows.Forms.TabPage
    Friend WithEvents btnOK As FZ_CustomControl.ImageButton
    Friend WithEvents btnCancel As FZ_CustomControl.ImageButton
    Friend WithEvents grpSettingParam As FZ_CustomControl.GroupPanel
    Friend WithEvents lblUnitNo As FZ_CustomControl.LabelEx
    Friend WithEvents lblSceneNo0 As FZ_CustomControl.LabelEx
    Friend WithEvents lblFValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblEValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblDValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblCValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblBValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblAValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblF As FZ_CustomControl.LabelEx
    Friend WithEvents lblE As FZ_CustomControl.LabelEx
    Friend WithEvents lblD As FZ_CustomControl.LabelEx
    Friend WithEvents lblC As FZ_CustomControl.LabelEx
    Friend WithEvents lblB As FZ_CustomControl.LabelEx
    Friend WithEvents lblA As FZ_CustomControl.LabelEx
    Friend WithEvents lblDataNo As FZ_CustomControl.LabelEx
    Friend WithEvents valDataNo As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblCenterYValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterXValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterY As FZ_CustomControl.LabelEx
    Friend WithEvents lblCenterX As FZ_CustomControl.LabelEx
    Friend WithEvents lblScaleYValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblScaleY As FZ_CustomControl.LabelEx
    Friend WithEvents lblScaleXValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblScaleX As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleXYValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleXY As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleYValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleY As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleXValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblAngleX As FZ_CustomControl.LabelEx
    Friend WithEvents grpCalibData0 As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbUnitNo As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbSceneNo As FZ_CustomControl.ComboBoxEx
    Friend WithEvents tabMenu2 As System.Windows.Forms.TabPage
    Friend WithEvents grpDistortionCorrect As FZ_CustomControl.GroupPanel
    Friend WithEvents cmbUnitNoCorrect As FZ_CustomControl.ComboBoxEx
    Friend WithEvents cmbSceneNoCorrect As FZ_CustomControl.ComboBoxEx
    Friend WithEvents LabelEx2 As FZ_CustomControl.LabelEx
    Friend WithEvents LabelEx1 As FZ_CustomControl.LabelEx
    Friend WithEvents grpLensTune As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoTuneOff As FZ_CustomControl.RadioButtonEx
    Friend WithEvents valWorkHeight As FZ_CustomControl.ValueSetControl
    Friend WithEvents rdoTuneOn As FZ_CustomControl.RadioButtonEx
    Friend WithEvents lblFocus As FZ_CustomControl.LabelEx
    Friend WithEvents lblWorkHeight As FZ_CustomControl.LabelEx
    Friend WithEvents lblCCDSize As FZ_CustomControl.LabelEx
    Friend WithEvents lblPlaneHeight As FZ_CustomControl.LabelEx
    Friend WithEvents lblFocusValue As FZ_CustomControl.LabelEx
    Friend WithEvents chkReferenceSetting As FZ_CustomControl.CheckBoxEx
    Friend WithEvents lblHeightValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblCcdSizeValue As FZ_CustomControl.LabelEx
    Friend WithEvents grpCorrectSetting As FZ_CustomControl.GroupPanel
    Friend WithEvents rdoCorrectOff As FZ_CustomControl.RadioButtonEx
    Friend WithEvents rdoCorrectOn As FZ_CustomControl.RadioButtonEx
    Friend WithEvents chkDistortionCorrect As FZ_CustomControl.CheckBoxEx
    Friend WithEvents valDataNoCorrect As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblDataNoCorrect As FZ_CustomControl.LabelEx
    'REQUIRED BY THE WINDOWS FORM DESIGNER
    Private components As System.ComponentModel.IContainer

    'NOTE: THE FOLLOWING PROCEDURE IS REQUIRED BY THE WINDOWS FORM DESIGNER
    'IT CAN BE MODIFIED USING THE WINDOWS FORM DESIGNER.  
    'DO NOT MODIFY IT USING THE CODE EDITOR.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(NormalForm))
        Me.tsbNormal = New FZ_CustomControl.TabSwitchButtons
        Me.tcNormal = New System.Windows.Forms.TabControl
        Me.tabMenu1 = New System.Windows.Forms.TabPage
        Me.grpSettingParam = New FZ_CustomControl.GroupPanel
        Me.cmbSceneNo = New FZ_CustomControl.ComboBoxEx
        Me.cmbUnitNo = New FZ_CustomControl.ComboBoxEx
        Me.grpCalibData0 = New FZ_CustomControl.GroupPanel
        Me.lblAngleXYValue = New FZ_CustomControl.LabelEx
        Me.lblA = New FZ_CustomControl.LabelEx
        Me.lblAngleXY = New FZ_CustomControl.LabelEx
        Me.lblB = New FZ_CustomControl.LabelEx
        Me.lblAngleYValue = New FZ_CustomControl.LabelEx
        Me.lblC = New FZ_CustomControl.LabelEx
        Me.lblAngleY = New FZ_CustomControl.LabelEx
        Me.lblD = New FZ_CustomControl.LabelEx
        Me.lblAngleXValue = New FZ_CustomControl.LabelEx
        Me.lblE = New FZ_CustomControl.LabelEx
        Me.lblAngleX = New FZ_CustomControl.LabelEx
        Me.lblF = New FZ_CustomControl.LabelEx
        Me.lblCenterYValue = New FZ_CustomControl.LabelEx
        Me.lblAValue = New FZ_CustomControl.LabelEx
        Me.lblCenterXValue = New FZ_CustomControl.LabelEx
        Me.lblBValue = New FZ_CustomControl.LabelEx
        Me.lblCenterY = New FZ_CustomControl.LabelEx
        Me.lblCValue = New FZ_CustomControl.LabelEx
        Me.lblCenterX = New FZ_CustomControl.LabelEx
        Me.lblDValue = New FZ_CustomControl.LabelEx
        Me.lblScaleYValue = New FZ_CustomControl.LabelEx
        Me.lblEValue = New FZ_CustomControl.LabelEx
        Me.lblScaleY = New FZ_CustomControl.LabelEx
        Me.lblFValue = New FZ_CustomControl.LabelEx
        Me.lblScaleXValue = New FZ_CustomControl.LabelEx
        Me.lblScaleX = New FZ_CustomControl.LabelEx
        Me.valDataNo = New FZ_CustomControl.ValueSetControl
        Me.lblDataNo = New FZ_CustomControl.LabelEx
        Me.lblUnitNo = New FZ_CustomControl.LabelEx
        Me.lblSceneNo0 = New FZ_CustomControl.LabelEx
        Me.btnCancel = New FZ_CustomControl.ImageButton
        Me.btnOK = New FZ_CustomControl.ImageButton
        Me.tabMenu2 = New System.Windows.Forms.TabPage
        Me.chkDistortionCorrect = New FZ_CustomControl.CheckBoxEx
        Me.grpDistortionCorrect = New FZ_CustomControl.GroupPanel
        Me.grpCorrectSetting = New FZ_CustomControl.GroupPanel
        Me.rdoCorrectOff = New FZ_CustomControl.RadioButtonEx
        Me.rdoCorrectOn = New FZ_CustomControl.RadioButtonEx
        Me.chkReferenceSetting = New FZ_CustomControl.CheckBoxEx
        Me.grpLensTune = New FZ_CustomControl.GroupPanel
        Me.lblHeightValue = New FZ_CustomControl.LabelEx
        Me.lblCcdSizeValue = New FZ_CustomControl.LabelEx
        Me.lblFocusValue = New FZ_CustomControl.LabelEx
        Me.rdoTuneOff = New FZ_CustomControl.RadioButtonEx
        Me.valWorkHeight = New FZ_CustomControl.ValueSetControl
        Me.rdoTuneOn = New FZ_CustomControl.RadioButtonEx
        Me.lblFocus = New FZ_CustomControl.LabelEx
        Me.lblWorkHeight = New FZ_CustomControl.LabelEx
        Me.lblCCDSize = New FZ_CustomControl.LabelEx
        Me.lblPlaneHeight = New FZ_CustomControl.LabelEx
        Me.cmbUnitNoCorrect = New FZ_CustomControl.ComboBoxEx
        Me.cmbSceneNoCorrect = New FZ_CustomControl.ComboBoxEx
        Me.LabelEx2 = New FZ_CustomControl.LabelEx
        Me.LabelEx1 = New FZ_CustomControl.LabelEx
        Me.valDataNoCorrect = New FZ_CustomControl.ValueSetControl
        Me.lblDataNoCorrect = New FZ_CustomControl.LabelEx
        Me.tcNormal.SuspendLayout()
        Me.tabMenu1.SuspendLayout()
        Me.grpSettingParam.SuspendLayout()
        Me.grpCalibData0.SuspendLayout()
        Me.tabMenu2.SuspendLayout()
        Me.grpDistortionCorrect.SuspendLayout()
        Me.grpCorrectSetting.SuspendLayout()
        Me.grpLensTune.SuspendLayout()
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
        'tcNormal
        '
        Me.tcNormal.Controls.Add(Me.tabMenu1)
        Me.tcNormal.Controls.Add(Me.tabMenu2)
        Me.tcNormal.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.tcNormal.Location = New System.Drawing.Point(0, 16)
        Me.tcNormal.Name = "tcNormal"
        Me.tcNormal.SelectedIndex = 0
        Me.tcNormal.Size = New System.Drawing.Size(1024, 728)
        Me.tcNormal.TabIndex = 1
        '
        'tabMenu1
        '
        Me.tabMenu1.Controls.Add(Me.grpSettingParam)
        Me.tabMenu1.Controls.Add(Me.btnCancel)
        Me.tabMenu1.Controls.Add(Me.btnOK)
        Me.tabMenu1.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu1.Name = "tabMenu1"
        Me.tabMenu1.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu1.Text = "キャリブレーション"
        '
        'grpSettingParam
        '
        Me.grpSettingParam.Controls.Add(Me.cmbSceneNo)
        Me.grpSettingParam.Controls.Add(Me.cmbUnitNo)
        Me.grpSettingParam.Controls.Add(Me.grpCalibData0)
        Me.grpSettingParam.Controls.Add(Me.valDataNo)
        Me.grpSettingParam.Controls.Add(Me.lblDataNo)
        Me.grpSettingParam.Controls.Add(Me.lblUnitNo)
        Me.grpSettingParam.Controls.Add(Me.lblSceneNo0)
        Me.grpSettingParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpSettingParam.FrameWidth = 2
        Me.grpSettingParam.Location = New System.Drawing.Point(13, 15)
        Me.grpSettingParam.Name = "grpSettingParam"
        Me.grpSettingParam.Size = New System.Drawing.Size(475, 341)
        Me.grpSettingParam.TextIdent = "grpSettingParam"
        Me.grpSettingParam.TitleColor = System.Drawing.Color.Black
        Me.grpSettingParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpSettingParam.TitleText = "参照パラメータ"
        Me.grpSettingParam.TransparentBackground = False
        '
        'cmbSceneNo
        '
        Me.cmbSceneNo.DataIdent = "sceneNo"
        Me.cmbSceneNo.DataType = CType(CType(4, Short), FZ_CustomControl.DATATYPE)
        Me.cmbSceneNo.Location = New System.Drawing.Point(183, 24)
        Me.cmbSceneNo.Name = "cmbSceneNo"
        Me.cmbSceneNo.RefreshWindow = Nothing
        Me.cmbSceneNo.Size = New System.Drawing.Size(280, 23)
        Me.cmbSceneNo.TabIndex = 78
        Me.cmbSceneNo.UnitNo = -1
        '
        'cmbUnitNo
        '
        Me.cmbUnitNo.DataIdent = "unitNo"
        Me.cmbUnitNo.DataType = CType(CType(4, Short), FZ_CustomControl.DATATYPE)
        Me.cmbUnitNo.Location = New System.Drawing.Point(183, 56)
        Me.cmbUnitNo.Name = "cmbUnitNo"
        Me.cmbUnitNo.RefreshWindow = Nothing
        Me.cmbUnitNo.Size = New System.Drawing.Size(280, 23)
        Me.cmbUnitNo.TabIndex = 5
        Me.cmbUnitNo.UnitNo = -1
        '
        'grpCalibData0
        '
        Me.grpCalibData0.Controls.Add(Me.lblAngleXYValue)
        Me.grpCalibData0.Controls.Add(Me.lblA)
        Me.grpCalibData0.Controls.Add(Me.lblAngleXY)
        Me.grpCalibData0.Controls.Add(Me.lblB)
        Me.grpCalibData0.Controls.Add(Me.lblAngleYValue)
        Me.grpCalibData0.Controls.Add(Me.lblC)
        Me.grpCalibData0.Controls.Add(Me.lblAngleY)
        Me.grpCalibData0.Controls.Add(Me.lblD)
        Me.grpCalibData0.Controls.Add(Me.lblAngleXValue)
        Me.grpCalibData0.Controls.Add(Me.lblE)
        Me.grpCalibData0.Controls.Add(Me.lblAngleX)
        Me.grpCalibData0.Controls.Add(Me.lblF)
        Me.grpCalibData0.Controls.Add(Me.lblCenterYValue)
        Me.grpCalibData0.Controls.Add(Me.lblAValue)
        Me.grpCalibData0.Controls.Add(Me.lblCenterXValue)
        Me.grpCalibData0.Controls.Add(Me.lblBValue)
        Me.grpCalibData0.Controls.Add(Me.lblCenterY)
        Me.grpCalibData0.Controls.Add(Me.lblCValue)
        Me.grpCalibData0.Controls.Add(Me.lblCenterX)
        Me.grpCalibData0.Controls.Add(Me.lblDValue)
        Me.grpCalibData0.Controls.Add(Me.lblScaleYValue)
        Me.grpCalibData0.Controls.Add(Me.lblEValue)
        Me.grpCalibData0.Controls.Add(Me.lblScaleY)
        Me.grpCalibData0.Controls.Add(Me.lblFValue)
        Me.grpCalibData0.Controls.Add(Me.lblScaleXValue)
        Me.grpCalibData0.Controls.Add(Me.lblScaleX)
        Me.grpCalibData0.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCalibData0.FrameWidth = 2
        Me.grpCalibData0.Location = New System.Drawing.Point(13, 124)
        Me.grpCalibData0.Name = "grpCalibData0"
        Me.grpCalibData0.Size = New System.Drawing.Size(450, 200)
        Me.grpCalibData0.TextIdent = "grpCalibData"
        Me.grpCalibData0.TitleColor = System.Drawing.SystemColors.WindowText
        Me.grpCalibData0.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCalibData0.TitleText = "参照データ"
        Me.grpCalibData0.TransparentBackground = False
        '
        'lblAngleXYValue
        '
        Me.lblAngleXYValue.DataIdent = ""
        Me.lblAngleXYValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblAngleXYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleXYValue.Location = New System.Drawing.Point(329, 150)
        Me.lblAngleXYValue.Name = "lblAngleXYValue"
        Me.lblAngleXYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXYValue.RefreshWindow = Nothing
        Me.lblAngleXYValue.Size = New System.Drawing.Size(100, 18)
        Me.lblAngleXYValue.StopChangeEvent = True
        Me.lblAngleXYValue.TabIndex = 71
        Me.lblAngleXYValue.Text = "0.000000"
        Me.lblAngleXYValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleXYValue.TextIdent = ""
        Me.lblAngleXYValue.TransparentBackground = True
        Me.lblAngleXYValue.UnitNo = -1
        '
        'lblA
        '
        Me.lblA.DataIdent = ""
        Me.lblA.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblA.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblA.Location = New System.Drawing.Point(13, 25)
        Me.lblA.Name = "lblA"
        Me.lblA.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblA.RefreshWindow = Nothing
        Me.lblA.Size = New System.Drawing.Size(29, 19)
        Me.lblA.StopChangeEvent = True
        Me.lblA.TabIndex = 38
        Me.lblA.Text = "A :"
        Me.lblA.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblA.TextIdent = "lblA"
        Me.lblA.TransparentBackground = True
        Me.lblA.UnitNo = -1
        '
        'lblAngleXY
        '
        Me.lblAngleXY.DataIdent = ""
        Me.lblAngleXY.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblAngleXY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleXY.Location = New System.Drawing.Point(233, 150)
        Me.lblAngleXY.Name = "lblAngleXY"
        Me.lblAngleXY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXY.RefreshWindow = Nothing
        Me.lblAngleXY.Size = New System.Drawing.Size(101, 19)
        Me.lblAngleXY.StopChangeEvent = True
        Me.lblAngleXY.TabIndex = 70
        Me.lblAngleXY.Text = "XY軸角度 :"
        Me.lblAngleXY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleXY.TextIdent = "lblAngleXY"
        Me.lblAngleXY.TransparentBackground = True
        Me.lblAngleXY.UnitNo = -1
        '
        'lblB
        '
        Me.lblB.DataIdent = ""
        Me.lblB.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblB.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblB.Location = New System.Drawing.Point(13, 50)
        Me.lblB.Name = "lblB"
        Me.lblB.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblB.RefreshWindow = Nothing
        Me.lblB.Size = New System.Drawing.Size(29, 19)
        Me.lblB.StopChangeEvent = True
        Me.lblB.TabIndex = 39
        Me.lblB.Text = "B :"
        Me.lblB.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblB.TextIdent = "lblB"
        Me.lblB.TransparentBackground = True
        Me.lblB.UnitNo = -1
        '
        'lblAngleYValue
        '
        Me.lblAngleYValue.DataIdent = ""
        Me.lblAngleYValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblAngleYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleYValue.Location = New System.Drawing.Point(329, 125)
        Me.lblAngleYValue.Name = "lblAngleYValue"
        Me.lblAngleYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleYValue.RefreshWindow = Nothing
        Me.lblAngleYValue.Size = New System.Drawing.Size(100, 18)
        Me.lblAngleYValue.StopChangeEvent = True
        Me.lblAngleYValue.TabIndex = 69
        Me.lblAngleYValue.Text = "0.000000"
        Me.lblAngleYValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleYValue.TextIdent = ""
        Me.lblAngleYValue.TransparentBackground = True
        Me.lblAngleYValue.UnitNo = -1
        '
        'lblC
        '
        Me.lblC.DataIdent = ""
        Me.lblC.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblC.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblC.Location = New System.Drawing.Point(13, 75)
        Me.lblC.Name = "lblC"
        Me.lblC.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblC.RefreshWindow = Nothing
        Me.lblC.Size = New System.Drawing.Size(29, 19)
        Me.lblC.StopChangeEvent = True
        Me.lblC.TabIndex = 40
        Me.lblC.Text = "C :"
        Me.lblC.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblC.TextIdent = "lblC"
        Me.lblC.TransparentBackground = True
        Me.lblC.UnitNo = -1
        '
        'lblAngleY
        '
        Me.lblAngleY.DataIdent = ""
        Me.lblAngleY.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblAngleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleY.Location = New System.Drawing.Point(233, 125)
        Me.lblAngleY.Name = "lblAngleY"
        Me.lblAngleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleY.RefreshWindow = Nothing
        Me.lblAngleY.Size = New System.Drawing.Size(101, 19)
        Me.lblAngleY.StopChangeEvent = True
        Me.lblAngleY.TabIndex = 68
        Me.lblAngleY.Text = "Y軸角度 :"
        Me.lblAngleY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleY.TextIdent = "lblAngleY"
        Me.lblAngleY.TransparentBackground = True
        Me.lblAngleY.UnitNo = -1
        '
        'lblD
        '
        Me.lblD.DataIdent = ""
        Me.lblD.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblD.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblD.Location = New System.Drawing.Point(233, 25)
        Me.lblD.Name = "lblD"
        Me.lblD.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblD.RefreshWindow = Nothing
        Me.lblD.Size = New System.Drawing.Size(20, 19)
        Me.lblD.StopChangeEvent = True
        Me.lblD.TabIndex = 41
        Me.lblD.Text = "D :"
        Me.lblD.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblD.TextIdent = "lblD"
        Me.lblD.TransparentBackground = True
        Me.lblD.UnitNo = -1
        '
        'lblAngleXValue
        '
        Me.lblAngleXValue.DataIdent = ""
        Me.lblAngleXValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblAngleXValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleXValue.Location = New System.Drawing.Point(329, 100)
        Me.lblAngleXValue.Name = "lblAngleXValue"
        Me.lblAngleXValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleXValue.RefreshWindow = Nothing
        Me.lblAngleXValue.Size = New System.Drawing.Size(100, 18)
        Me.lblAngleXValue.StopChangeEvent = True
        Me.lblAngleXValue.TabIndex = 67
        Me.lblAngleXValue.Text = "0.000000"
        Me.lblAngleXValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAngleXValue.TextIdent = ""
        Me.lblAngleXValue.TransparentBackground = True
        Me.lblAngleXValue.UnitNo = -1
        '
        'lblE
        '
        Me.lblE.DataIdent = ""
        Me.lblE.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblE.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblE.Location = New System.Drawing.Point(233, 50)
        Me.lblE.Name = "lblE"
        Me.lblE.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblE.RefreshWindow = Nothing
        Me.lblE.Size = New System.Drawing.Size(20, 19)
        Me.lblE.StopChangeEvent = True
        Me.lblE.TabIndex = 42
        Me.lblE.Text = "E :"
        Me.lblE.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblE.TextIdent = "lblE"
        Me.lblE.TransparentBackground = True
        Me.lblE.UnitNo = -1
        '
        'lblAngleX
        '
        Me.lblAngleX.DataIdent = ""
        Me.lblAngleX.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblAngleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAngleX.Location = New System.Drawing.Point(233, 100)
        Me.lblAngleX.Name = "lblAngleX"
        Me.lblAngleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAngleX.RefreshWindow = Nothing
        Me.lblAngleX.Size = New System.Drawing.Size(101, 19)
        Me.lblAngleX.StopChangeEvent = True
        Me.lblAngleX.TabIndex = 66
        Me.lblAngleX.Text = "X軸角度 :"
        Me.lblAngleX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAngleX.TextIdent = "lblAngleX"
        Me.lblAngleX.TransparentBackground = True
        Me.lblAngleX.UnitNo = -1
        '
        'lblF
        '
        Me.lblF.DataIdent = ""
        Me.lblF.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblF.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblF.Location = New System.Drawing.Point(233, 75)
        Me.lblF.Name = "lblF"
        Me.lblF.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblF.RefreshWindow = Nothing
        Me.lblF.Size = New System.Drawing.Size(20, 19)
        Me.lblF.StopChangeEvent = True
        Me.lblF.TabIndex = 43
        Me.lblF.Text = "F :"
        Me.lblF.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblF.TextIdent = "lblF"
        Me.lblF.TransparentBackground = True
        Me.lblF.UnitNo = -1
        '
        'lblCenterYValue
        '
        Me.lblCenterYValue.DataIdent = ""
        Me.lblCenterYValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblCenterYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterYValue.Location = New System.Drawing.Point(109, 175)
        Me.lblCenterYValue.Name = "lblCenterYValue"
        Me.lblCenterYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterYValue.RefreshWindow = Nothing
        Me.lblCenterYValue.Size = New System.Drawing.Size(100, 18)
        Me.lblCenterYValue.StopChangeEvent = True
        Me.lblCenterYValue.TabIndex = 65
        Me.lblCenterYValue.Text = "0.000000"
        Me.lblCenterYValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterYValue.TextIdent = ""
        Me.lblCenterYValue.TransparentBackground = True
        Me.lblCenterYValue.UnitNo = -1
        '
        'lblAValue
        '
        Me.lblAValue.DataIdent = ""
        Me.lblAValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblAValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAValue.Location = New System.Drawing.Point(109, 25)
        Me.lblAValue.Name = "lblAValue"
        Me.lblAValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAValue.RefreshWindow = Nothing
        Me.lblAValue.Size = New System.Drawing.Size(100, 18)
        Me.lblAValue.StopChangeEvent = True
        Me.lblAValue.TabIndex = 44
        Me.lblAValue.Text = "0.000000"
        Me.lblAValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblAValue.TextIdent = ""
        Me.lblAValue.TransparentBackground = True
        Me.lblAValue.UnitNo = -1
        '
        'lblCenterXValue
        '
        Me.lblCenterXValue.DataIdent = ""
        Me.lblCenterXValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblCenterXValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterXValue.Location = New System.Drawing.Point(109, 150)
        Me.lblCenterXValue.Name = "lblCenterXValue"
        Me.lblCenterXValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterXValue.RefreshWindow = Nothing
        Me.lblCenterXValue.Size = New System.Drawing.Size(100, 18)
        Me.lblCenterXValue.StopChangeEvent = True
        Me.lblCenterXValue.TabIndex = 64
        Me.lblCenterXValue.Text = "0.000000"
        Me.lblCenterXValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCenterXValue.TextIdent = ""
        Me.lblCenterXValue.TransparentBackground = True
        Me.lblCenterXValue.UnitNo = -1
        '
        'lblBValue
        '
        Me.lblBValue.DataIdent = ""
        Me.lblBValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblBValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBValue.Location = New System.Drawing.Point(109, 50)
        Me.lblBValue.Name = "lblBValue"
        Me.lblBValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBValue.RefreshWindow = Nothing
        Me.lblBValue.Size = New System.Drawing.Size(100, 18)
        Me.lblBValue.StopChangeEvent = True
        Me.lblBValue.TabIndex = 45
        Me.lblBValue.Text = "0.000000"
        Me.lblBValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblBValue.TextIdent = ""
        Me.lblBValue.TransparentBackground = True
        Me.lblBValue.UnitNo = -1
        '
        'lblCenterY
        '
        Me.lblCenterY.DataIdent = ""
        Me.lblCenterY.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterY.Location = New System.Drawing.Point(13, 175)
        Me.lblCenterY.Name = "lblCenterY"
        Me.lblCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterY.RefreshWindow = Nothing
        Me.lblCenterY.Size = New System.Drawing.Size(101, 19)
        Me.lblCenterY.StopChangeEvent = True
        Me.lblCenterY.TabIndex = 63
        Me.lblCenterY.Text = "原点Y :"
        Me.lblCenterY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterY.TextIdent = "lblCenterY"
        Me.lblCenterY.TransparentBackground = True
        Me.lblCenterY.UnitNo = -1
        '
        'lblCValue
        '
        Me.lblCValue.DataIdent = ""
        Me.lblCValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblCValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCValue.Location = New System.Drawing.Point(109, 75)
        Me.lblCValue.Name = "lblCValue"
        Me.lblCValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCValue.RefreshWindow = Nothing
        Me.lblCValue.Size = New System.Drawing.Size(100, 18)
        Me.lblCValue.StopChangeEvent = True
        Me.lblCValue.TabIndex = 46
        Me.lblCValue.Text = "0.000000"
        Me.lblCValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblCValue.TextIdent = ""
        Me.lblCValue.TransparentBackground = True
        Me.lblCValue.UnitNo = -1
        '
        'lblCenterX
        '
        Me.lblCenterX.DataIdent = ""
        Me.lblCenterX.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblCenterX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCenterX.Location = New System.Drawing.Point(13, 150)
        Me.lblCenterX.Name = "lblCenterX"
        Me.lblCenterX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterX.RefreshWindow = Nothing
        Me.lblCenterX.Size = New System.Drawing.Size(101, 19)
        Me.lblCenterX.StopChangeEvent = True
        Me.lblCenterX.TabIndex = 62
        Me.lblCenterX.Text = "原点X :"
        Me.lblCenterX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterX.TextIdent = "lblCenterX"
        Me.lblCenterX.TransparentBackground = True
        Me.lblCenterX.UnitNo = -1
        '
        'lblDValue
        '
        Me.lblDValue.DataIdent = ""
        Me.lblDValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblDValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDValue.Location = New System.Drawing.Point(329, 25)
        Me.lblDValue.Name = "lblDValue"
        Me.lblDValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDValue.RefreshWindow = Nothing
        Me.lblDValue.Size = New System.Drawing.Size(100, 18)
        Me.lblDValue.StopChangeEvent = True
        Me.lblDValue.TabIndex = 47
        Me.lblDValue.Text = "0.000000"
        Me.lblDValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblDValue.TextIdent = ""
        Me.lblDValue.TransparentBackground = True
        Me.lblDValue.UnitNo = -1
        '
        'lblScaleYValue
        '
        Me.lblScaleYValue.DataIdent = ""
        Me.lblScaleYValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblScaleYValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScaleYValue.Location = New System.Drawing.Point(109, 125)
        Me.lblScaleYValue.Name = "lblScaleYValue"
        Me.lblScaleYValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleYValue.RefreshWindow = Nothing
        Me.lblScaleYValue.Size = New System.Drawing.Size(100, 18)
        Me.lblScaleYValue.StopChangeEvent = True
        Me.lblScaleYValue.TabIndex = 61
        Me.lblScaleYValue.Text = "0.000000"
        Me.lblScaleYValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScaleYValue.TextIdent = ""
        Me.lblScaleYValue.TransparentBackground = True
        Me.lblScaleYValue.UnitNo = -1
        '
        'lblEValue
        '
        Me.lblEValue.DataIdent = ""
        Me.lblEValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblEValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblEValue.Location = New System.Drawing.Point(329, 50)
        Me.lblEValue.Name = "lblEValue"
        Me.lblEValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblEValue.RefreshWindow = Nothing
        Me.lblEValue.Size = New System.Drawing.Size(100, 18)
        Me.lblEValue.StopChangeEvent = True
        Me.lblEValue.TabIndex = 48
        Me.lblEValue.Text = "0.000000"
        Me.lblEValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblEValue.TextIdent = ""
        Me.lblEValue.TransparentBackground = True
        Me.lblEValue.UnitNo = -1
        '
        'lblScaleY
        '
        Me.lblScaleY.DataIdent = ""
        Me.lblScaleY.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblScaleY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScaleY.Location = New System.Drawing.Point(13, 125)
        Me.lblScaleY.Name = "lblScaleY"
        Me.lblScaleY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleY.RefreshWindow = Nothing
        Me.lblScaleY.Size = New System.Drawing.Size(101, 19)
        Me.lblScaleY.StopChangeEvent = True
        Me.lblScaleY.TabIndex = 60
        Me.lblScaleY.Text = "Y倍率 :"
        Me.lblScaleY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScaleY.TextIdent = "lblScaleY"
        Me.lblScaleY.TransparentBackground = True
        Me.lblScaleY.UnitNo = -1
        '
        'lblFValue
        '
        Me.lblFValue.DataIdent = ""
        Me.lblFValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblFValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFValue.Location = New System.Drawing.Point(329, 75)
        Me.lblFValue.Name = "lblFValue"
        Me.lblFValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFValue.RefreshWindow = Nothing
        Me.lblFValue.Size = New System.Drawing.Size(100, 18)
        Me.lblFValue.StopChangeEvent = True
        Me.lblFValue.TabIndex = 49
        Me.lblFValue.Text = "0.000000"
        Me.lblFValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblFValue.TextIdent = ""
        Me.lblFValue.TransparentBackground = True
        Me.lblFValue.UnitNo = -1
        '
        'lblScaleXValue
        '
        Me.lblScaleXValue.DataIdent = ""
        Me.lblScaleXValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblScaleXValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScaleXValue.Location = New System.Drawing.Point(109, 100)
        Me.lblScaleXValue.Name = "lblScaleXValue"
        Me.lblScaleXValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleXValue.RefreshWindow = Nothing
        Me.lblScaleXValue.Size = New System.Drawing.Size(100, 18)
        Me.lblScaleXValue.StopChangeEvent = True
        Me.lblScaleXValue.TabIndex = 59
        Me.lblScaleXValue.Text = "0.000000"
        Me.lblScaleXValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblScaleXValue.TextIdent = ""
        Me.lblScaleXValue.TransparentBackground = True
        Me.lblScaleXValue.UnitNo = -1
        '
        'lblScaleX
        '
        Me.lblScaleX.DataIdent = ""
        Me.lblScaleX.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblScaleX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblScaleX.Location = New System.Drawing.Point(13, 100)
        Me.lblScaleX.Name = "lblScaleX"
        Me.lblScaleX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblScaleX.RefreshWindow = Nothing
        Me.lblScaleX.Size = New System.Drawing.Size(101, 19)
        Me.lblScaleX.StopChangeEvent = True
        Me.lblScaleX.TabIndex = 58
        Me.lblScaleX.Text = "X倍率 :"
        Me.lblScaleX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblScaleX.TextIdent = "lblScaleX"
        Me.lblScaleX.TransparentBackground = True
        Me.lblScaleX.UnitNo = -1
        '
        'valDataNo
        '
        Me.valDataNo.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Array_1D
        Me.valDataNo.DataIdent = "dataNo"
        Me.valDataNo.DataType = CType(CType(1, Short), FZ_CustomControl.DATATYPE)
        Me.valDataNo.DecimalDigits = 0
        Me.valDataNo.Interval = 100
        Me.valDataNo.Location = New System.Drawing.Point(323, 88)
        Me.valDataNo.MaxValue = 7
        Me.valDataNo.MinValue = 0
        Me.valDataNo.Name = "valDataNo"
        Me.valDataNo.PushChange = 1
        Me.valDataNo.PushMargin = 500
        Me.valDataNo.RefreshWindow = Nothing
        Me.valDataNo.Size = New System.Drawing.Size(140, 25)
        Me.valDataNo.StopChangeEvent = True
        Me.valDataNo.TabIndex = 54
        Me.valDataNo.Text = "ValueSetControl1"
        Me.valDataNo.TextIdent = ""
        Me.valDataNo.TransparentBackground = True
        Me.valDataNo.UnitNo = -1
        Me.valDataNo.Value = 0
        '
        'lblDataNo
        '
        Me.lblDataNo.DataIdent = ""
        Me.lblDataNo.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblDataNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataNo.Location = New System.Drawing.Point(13, 92)
        Me.lblDataNo.Name = "lblDataNo"
        Me.lblDataNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataNo.RefreshWindow = Nothing
        Me.lblDataNo.Size = New System.Drawing.Size(150, 25)
        Me.lblDataNo.StopChangeEvent = True
        Me.lblDataNo.TabIndex = 52
        Me.lblDataNo.Text = "参照データ番号 ："
        Me.lblDataNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataNo.TextIdent = "lblDataNo"
        Me.lblDataNo.TransparentBackground = True
        Me.lblDataNo.UnitNo = -1
        '
        'lblUnitNo
        '
        Me.lblUnitNo.DataIdent = ""
        Me.lblUnitNo.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblUnitNo.Location = New System.Drawing.Point(13, 60)
        Me.lblUnitNo.Name = "lblUnitNo"
        Me.lblUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblUnitNo.RefreshWindow = Nothing
        Me.lblUnitNo.Size = New System.Drawing.Size(150, 25)
        Me.lblUnitNo.StopChangeEvent = True
        Me.lblUnitNo.TabIndex = 51
        Me.lblUnitNo.Text = "参照ユニット番号 ："
        Me.lblUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblUnitNo.TextIdent = "lblUnitNo"
        Me.lblUnitNo.TransparentBackground = True
        Me.lblUnitNo.UnitNo = -1
        '
        'lblSceneNo0
        '
        Me.lblSceneNo0.DataIdent = ""
        Me.lblSceneNo0.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblSceneNo0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSceneNo0.Location = New System.Drawing.Point(13, 28)
        Me.lblSceneNo0.Name = "lblSceneNo0"
        Me.lblSceneNo0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSceneNo0.RefreshWindow = Nothing
        Me.lblSceneNo0.Size = New System.Drawing.Size(150, 25)
        Me.lblSceneNo0.StopChangeEvent = True
        Me.lblSceneNo0.TabIndex = 50
        Me.lblSceneNo0.Text = "参照シーン番号 ："
        Me.lblSceneNo0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSceneNo0.TextIdent = "lblSceneNo"
        Me.lblSceneNo0.TransparentBackground = True
        Me.lblSceneNo0.UnitNo = -1
        '
        'btnCancel
        '
        Me.btnCancel.BorderColor = System.Drawing.Color.Empty
        Me.btnCancel.ButtonStyle = FZ_CustomControl.ButtonStyle.TextImage
        Me.btnCancel.DataIdent = ""
        Me.btnCancel.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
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
        Me.btnCancel.Text = "キャンセル"
        Me.btnCancel.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnCancel.TextIdent = "Cancel"
        Me.btnCancel.TransparentBackground = False
        Me.btnCancel.UnitNo = -1
        '
        'btnOK
        '
        Me.btnOK.BorderColor = System.Drawing.Color.Empty
        Me.btnOK.ButtonStyle = FZ_CustomControl.ButtonStyle.TextImage
        Me.btnOK.DataIdent = ""
        Me.btnOK.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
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
        'tabMenu2
        '
        Me.tabMenu2.Controls.Add(Me.chkDistortionCorrect)
        Me.tabMenu2.Controls.Add(Me.grpDistortionCorrect)
        Me.tabMenu2.Location = New System.Drawing.Point(4, 23)
        Me.tabMenu2.Name = "tabMenu2"
        Me.tabMenu2.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenu2.Text = "歪み補正"
        '
        'chkDistortionCorrect
        '
        Me.chkDistortionCorrect.DataIdent = "distortionCorrect"
        Me.chkDistortionCorrect.DataType = CType(CType(1, Short), FZ_CustomControl.DATATYPE)
        Me.chkDistortionCorrect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkDistortionCorrect.Location = New System.Drawing.Point(22, 15)
        Me.chkDistortionCorrect.Name = "chkDistortionCorrect"
        Me.chkDistortionCorrect.RefreshWindow = Nothing
        Me.chkDistortionCorrect.Size = New System.Drawing.Size(18, 18)
        Me.chkDistortionCorrect.TabIndex = 23
        Me.chkDistortionCorrect.TextIdent = ""
        Me.chkDistortionCorrect.UnitNo = -1
        Me.chkDistortionCorrect.ValueOff = CType(0, Short)
        Me.chkDistortionCorrect.ValueOn = CType(1, Short)
        '
        'grpDistortionCorrect
        '
        Me.grpDistortionCorrect.Controls.Add(Me.valDataNoCorrect)
        Me.grpDistortionCorrect.Controls.Add(Me.grpCorrectSetting)
        Me.grpDistortionCorrect.Controls.Add(Me.lblDataNoCorrect)
        Me.grpDistortionCorrect.Controls.Add(Me.chkReferenceSetting)
        Me.grpDistortionCorrect.Controls.Add(Me.grpLensTune)
        Me.grpDistortionCorrect.Controls.Add(Me.cmbUnitNoCorrect)
        Me.grpDistortionCorrect.Controls.Add(Me.cmbSceneNoCorrect)
        Me.grpDistortionCorrect.Controls.Add(Me.LabelEx2)
        Me.grpDistortionCorrect.Controls.Add(Me.LabelEx1)
        Me.grpDistortionCorrect.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDistortionCorrect.FrameWidth = 2
        Me.grpDistortionCorrect.Location = New System.Drawing.Point(13, 15)
        Me.grpDistortionCorrect.Name = "grpDistortionCorrect"
        Me.grpDistortionCorrect.Size = New System.Drawing.Size(475, 424)
        Me.grpDistortionCorrect.TextIdent = "grpCorrect"
        Me.grpDistortionCorrect.TitleColor = System.Drawing.Color.Black
        Me.grpDistortionCorrect.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpDistortionCorrect.TitleText = "　　歪み補正"
        Me.grpDistortionCorrect.TransparentBackground = True
        '
        'grpCorrectSetting
        '
        Me.grpCorrectSetting.Controls.Add(Me.rdoCorrectOff)
        Me.grpCorrectSetting.Controls.Add(Me.rdoCorrectOn)
        Me.grpCorrectSetting.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpCorrectSetting.FrameWidth = 2
        Me.grpCorrectSetting.Location = New System.Drawing.Point(13, 343)
        Me.grpCorrectSetting.Name = "grpCorrectSetting"
        Me.grpCorrectSetting.Size = New System.Drawing.Size(450, 57)
        Me.grpCorrectSetting.TextIdent = "ImageCorrect"
        Me.grpCorrectSetting.TitleColor = System.Drawing.Color.Black
        Me.grpCorrectSetting.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpCorrectSetting.TitleText = "画像補正"
        Me.grpCorrectSetting.TransparentBackground = False
        '
        'rdoCorrectOff
        '
        Me.rdoCorrectOff.DataIdent = "correctSettingRenew"
        Me.rdoCorrectOff.DataType = CType(CType(4, Short), FZ_CustomControl.DATATYPE)
        Me.rdoCorrectOff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoCorrectOff.Location = New System.Drawing.Point(276, 25)
        Me.rdoCorrectOff.Name = "rdoCorrectOff"
        Me.rdoCorrectOff.RefreshWindow = Nothing
        Me.rdoCorrectOff.Size = New System.Drawing.Size(73, 21)
        Me.rdoCorrectOff.TabIndex = 1
        Me.rdoCorrectOff.TabStop = False
        Me.rdoCorrectOff.Text = "OFF"
        Me.rdoCorrectOff.TextIdent = "Off"
        Me.rdoCorrectOff.TransparentBackground = True
        Me.rdoCorrectOff.UnitNo = -1
        Me.rdoCorrectOff.Value = CType(0, Short)
        '
        'rdoCorrectOn
        '
        Me.rdoCorrectOn.Checked = True
        Me.rdoCorrectOn.DataIdent = "correctSettingRenew"
        Me.rdoCorrectOn.DataType = CType(CType(4, Short), FZ_CustomControl.DATATYPE)
        Me.rdoCorrectOn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoCorrectOn.Location = New System.Drawing.Point(25, 25)
        Me.rdoCorrectOn.Name = "rdoCorrectOn"
        Me.rdoCorrectOn.RefreshWindow = Nothing
        Me.rdoCorrectOn.Size = New System.Drawing.Size(72, 21)
        Me.rdoCorrectOn.TabIndex = 0
        Me.rdoCorrectOn.Text = "ON"
        Me.rdoCorrectOn.TextIdent = "On"
        Me.rdoCorrectOn.TransparentBackground = True
        Me.rdoCorrectOn.UnitNo = -1
        Me.rdoCorrectOn.Value = CType(1, Short)
        '
        'chkReferenceSetting
        '
        Me.chkReferenceSetting.DataIdent = "referenceSetting"
        Me.chkReferenceSetting.DataType = CType(CType(1, Short), FZ_CustomControl.DATATYPE)
        Me.chkReferenceSetting.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkReferenceSetting.Location = New System.Drawing.Point(179, 115)
        Me.chkReferenceSetting.Name = "chkReferenceSetting"
        Me.chkReferenceSetting.RefreshWindow = Nothing
        Me.chkReferenceSetting.Size = New System.Drawing.Size(250, 22)
        Me.chkReferenceSetting.TabIndex = 11
        Me.chkReferenceSetting.Text = "参照データをそのまま使用する"
        Me.chkReferenceSetting.TextIdent = "chkRefData"
        Me.chkReferenceSetting.UnitNo = -1
        Me.chkReferenceSetting.ValueOff = CType(0, Short)
        Me.chkReferenceSetting.ValueOn = CType(1, Short)
        '
        'grpLensTune
        '
        Me.grpLensTune.Controls.Add(Me.lblHeightValue)
        Me.grpLensTune.Controls.Add(Me.lblCcdSizeValue)
        Me.grpLensTune.Controls.Add(Me.lblFocusValue)
        Me.grpLensTune.Controls.Add(Me.rdoTuneOff)
        Me.grpLensTune.Controls.Add(Me.valWorkHeight)
        Me.grpLensTune.Controls.Add(Me.rdoTuneOn)
        Me.grpLensTune.Controls.Add(Me.lblFocus)
        Me.grpLensTune.Controls.Add(Me.lblWorkHeight)
        Me.grpLensTune.Controls.Add(Me.lblCCDSize)
        Me.grpLensTune.Controls.Add(Me.lblPlaneHeight)
        Me.grpLensTune.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpLensTune.FrameWidth = 2
        Me.grpLensTune.Location = New System.Drawing.Point(13, 144)
        Me.grpLensTune.Name = "grpLensTune"
        Me.grpLensTune.Size = New System.Drawing.Size(450, 190)
        Me.grpLensTune.TextIdent = "TuneSetting"
        Me.grpLensTune.TitleColor = System.Drawing.Color.Black
        Me.grpLensTune.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpLensTune.TitleText = "高さ調整"
        Me.grpLensTune.TransparentBackground = False
        '
        'lblHeightValue
        '
        Me.lblHeightValue.DataIdent = ""
        Me.lblHeightValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblHeightValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblHeightValue.Location = New System.Drawing.Point(276, 120)
        Me.lblHeightValue.Name = "lblHeightValue"
        Me.lblHeightValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHeightValue.RefreshWindow = Nothing
        Me.lblHeightValue.Size = New System.Drawing.Size(150, 25)
        Me.lblHeightValue.StopChangeEvent = True
        Me.lblHeightValue.TabIndex = 95
        Me.lblHeightValue.Text = "0.0000"
        Me.lblHeightValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHeightValue.TextIdent = ""
        Me.lblHeightValue.TransparentBackground = True
        Me.lblHeightValue.UnitNo = -1
        '
        'lblCcdSizeValue
        '
        Me.lblCcdSizeValue.DataIdent = ""
        Me.lblCcdSizeValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblCcdSizeValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCcdSizeValue.Location = New System.Drawing.Point(276, 87)
        Me.lblCcdSizeValue.Name = "lblCcdSizeValue"
        Me.lblCcdSizeValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCcdSizeValue.RefreshWindow = Nothing
        Me.lblCcdSizeValue.Size = New System.Drawing.Size(150, 25)
        Me.lblCcdSizeValue.StopChangeEvent = True
        Me.lblCcdSizeValue.TabIndex = 94
        Me.lblCcdSizeValue.Text = "0.0000"
        Me.lblCcdSizeValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCcdSizeValue.TextIdent = ""
        Me.lblCcdSizeValue.TransparentBackground = True
        Me.lblCcdSizeValue.UnitNo = -1
        '
        'lblFocusValue
        '
        Me.lblFocusValue.DataIdent = ""
        Me.lblFocusValue.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblFocusValue.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFocusValue.Location = New System.Drawing.Point(276, 54)
        Me.lblFocusValue.Name = "lblFocusValue"
        Me.lblFocusValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFocusValue.RefreshWindow = Nothing
        Me.lblFocusValue.Size = New System.Drawing.Size(150, 25)
        Me.lblFocusValue.StopChangeEvent = True
        Me.lblFocusValue.TabIndex = 52
        Me.lblFocusValue.Text = "0.0000"
        Me.lblFocusValue.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFocusValue.TextIdent = ""
        Me.lblFocusValue.TransparentBackground = True
        Me.lblFocusValue.UnitNo = -1
        '
        'rdoTuneOff
        '
        Me.rdoTuneOff.DataIdent = "useDepthRenew"
        Me.rdoTuneOff.DataType = CType(CType(4, Short), FZ_CustomControl.DATATYPE)
        Me.rdoTuneOff.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoTuneOff.Location = New System.Drawing.Point(276, 25)
        Me.rdoTuneOff.Name = "rdoTuneOff"
        Me.rdoTuneOff.RefreshWindow = Nothing
        Me.rdoTuneOff.Size = New System.Drawing.Size(71, 21)
        Me.rdoTuneOff.TabIndex = 1
        Me.rdoTuneOff.TabStop = False
        Me.rdoTuneOff.Text = "OFF"
        Me.rdoTuneOff.TextIdent = "Off"
        Me.rdoTuneOff.TransparentBackground = True
        Me.rdoTuneOff.UnitNo = -1
        Me.rdoTuneOff.Value = CType(0, Short)
        '
        'valWorkHeight
        '
        Me.valWorkHeight.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Array_1D
        Me.valWorkHeight.DataIdent = "work_heightRenew"
        Me.valWorkHeight.DataType = CType(CType(4, Short), FZ_CustomControl.DATATYPE)
        Me.valWorkHeight.DecimalDigits = 4
        Me.valWorkHeight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.valWorkHeight.Interval = 100
        Me.valWorkHeight.Location = New System.Drawing.Point(240, 148)
        Me.valWorkHeight.MaxValue = 100
        Me.valWorkHeight.MinValue = -100
        Me.valWorkHeight.Name = "valWorkHeight"
        Me.valWorkHeight.PushChange = 1
        Me.valWorkHeight.PushMargin = 500
        Me.valWorkHeight.RefreshWindow = Nothing
        Me.valWorkHeight.Size = New System.Drawing.Size(156, 25)
        Me.valWorkHeight.StopChangeEvent = True
        Me.valWorkHeight.TabIndex = 93
        Me.valWorkHeight.Text = "ValueSetControl4"
        Me.valWorkHeight.TextIdent = ""
        Me.valWorkHeight.TransparentBackground = True
        Me.valWorkHeight.UnitNo = -1
        Me.valWorkHeight.Value = 0
        '
        'rdoTuneOn
        '
        Me.rdoTuneOn.Checked = True
        Me.rdoTuneOn.DataIdent = "useDepthRenew"
        Me.rdoTuneOn.DataType = CType(CType(4, Short), FZ_CustomControl.DATATYPE)
        Me.rdoTuneOn.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoTuneOn.Location = New System.Drawing.Point(25, 25)
        Me.rdoTuneOn.Name = "rdoTuneOn"
        Me.rdoTuneOn.RefreshWindow = Nothing
        Me.rdoTuneOn.Size = New System.Drawing.Size(59, 21)
        Me.rdoTuneOn.TabIndex = 0
        Me.rdoTuneOn.Text = "ON"
        Me.rdoTuneOn.TextIdent = "On"
        Me.rdoTuneOn.TransparentBackground = True
        Me.rdoTuneOn.UnitNo = -1
        Me.rdoTuneOn.Value = CType(1, Short)
        '
        'lblFocus
        '
        Me.lblFocus.DataIdent = ""
        Me.lblFocus.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblFocus.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblFocus.Location = New System.Drawing.Point(9, 54)
        Me.lblFocus.Name = "lblFocus"
        Me.lblFocus.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFocus.RefreshWindow = Nothing
        Me.lblFocus.Size = New System.Drawing.Size(169, 18)
        Me.lblFocus.StopChangeEvent = True
        Me.lblFocus.TabIndex = 89
        Me.lblFocus.Text = "レンズ焦点距離[mm] : "
        Me.lblFocus.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFocus.TextIdent = "PhisicalFocus"
        Me.lblFocus.TransparentBackground = True
        Me.lblFocus.UnitNo = -1
        '
        'lblWorkHeight
        '
        Me.lblWorkHeight.DataIdent = ""
        Me.lblWorkHeight.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblWorkHeight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblWorkHeight.Location = New System.Drawing.Point(9, 152)
        Me.lblWorkHeight.Name = "lblWorkHeight"
        Me.lblWorkHeight.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblWorkHeight.RefreshWindow = Nothing
        Me.lblWorkHeight.Size = New System.Drawing.Size(169, 18)
        Me.lblWorkHeight.StopChangeEvent = True
        Me.lblWorkHeight.TabIndex = 92
        Me.lblWorkHeight.Text = "ワーク高さ[mm] : "
        Me.lblWorkHeight.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblWorkHeight.TextIdent = "WorkHeight"
        Me.lblWorkHeight.TransparentBackground = True
        Me.lblWorkHeight.UnitNo = -1
        '
        'lblCCDSize
        '
        Me.lblCCDSize.DataIdent = ""
        Me.lblCCDSize.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblCCDSize.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblCCDSize.Location = New System.Drawing.Point(9, 87)
        Me.lblCCDSize.Name = "lblCCDSize"
        Me.lblCCDSize.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCCDSize.RefreshWindow = Nothing
        Me.lblCCDSize.Size = New System.Drawing.Size(169, 18)
        Me.lblCCDSize.StopChangeEvent = True
        Me.lblCCDSize.TabIndex = 90
        Me.lblCCDSize.Text = "CCD画素サイズ[μm] : "
        Me.lblCCDSize.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCCDSize.TextIdent = "CCDSize"
        Me.lblCCDSize.TransparentBackground = True
        Me.lblCCDSize.UnitNo = -1
        '
        'lblPlaneHeight
        '
        Me.lblPlaneHeight.DataIdent = ""
        Me.lblPlaneHeight.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblPlaneHeight.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblPlaneHeight.Location = New System.Drawing.Point(9, 120)
        Me.lblPlaneHeight.Name = "lblPlaneHeight"
        Me.lblPlaneHeight.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblPlaneHeight.RefreshWindow = Nothing
        Me.lblPlaneHeight.Size = New System.Drawing.Size(169, 18)
        Me.lblPlaneHeight.StopChangeEvent = True
        Me.lblPlaneHeight.TabIndex = 91
        Me.lblPlaneHeight.Text = "プレート高さ[mm] : "
        Me.lblPlaneHeight.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblPlaneHeight.TextIdent = "PlaneHeight"
        Me.lblPlaneHeight.TransparentBackground = True
        Me.lblPlaneHeight.UnitNo = -1
        '
        'cmbUnitNoCorrect
        '
        Me.cmbUnitNoCorrect.DataIdent = "unitNoCorrect"
        Me.cmbUnitNoCorrect.DataType = CType(CType(4, Short), FZ_CustomControl.DATATYPE)
        Me.cmbUnitNoCorrect.Location = New System.Drawing.Point(183, 56)
        Me.cmbUnitNoCorrect.Name = "cmbUnitNoCorrect"
        Me.cmbUnitNoCorrect.RefreshWindow = Nothing
        Me.cmbUnitNoCorrect.Size = New System.Drawing.Size(280, 23)
        Me.cmbUnitNoCorrect.TabIndex = 80
        Me.cmbUnitNoCorrect.UnitNo = -1
        '
        'cmbSceneNoCorrect
        '
        Me.cmbSceneNoCorrect.DataIdent = "sceneNoCorrect"
        Me.cmbSceneNoCorrect.DataType = CType(CType(4, Short), FZ_CustomControl.DATATYPE)
        Me.cmbSceneNoCorrect.Location = New System.Drawing.Point(183, 24)
        Me.cmbSceneNoCorrect.Name = "cmbSceneNoCorrect"
        Me.cmbSceneNoCorrect.RefreshWindow = Nothing
        Me.cmbSceneNoCorrect.Size = New System.Drawing.Size(280, 23)
        Me.cmbSceneNoCorrect.TabIndex = 79
        Me.cmbSceneNoCorrect.UnitNo = -1
        '
        'LabelEx2
        '
        Me.LabelEx2.DataIdent = ""
        Me.LabelEx2.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.LabelEx2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx2.Location = New System.Drawing.Point(13, 60)
        Me.LabelEx2.Name = "LabelEx2"
        Me.LabelEx2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx2.RefreshWindow = Nothing
        Me.LabelEx2.Size = New System.Drawing.Size(150, 25)
        Me.LabelEx2.StopChangeEvent = True
        Me.LabelEx2.TabIndex = 52
        Me.LabelEx2.Text = "参照ユニット番号 ："
        Me.LabelEx2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx2.TextIdent = "lblUnitNo"
        Me.LabelEx2.TransparentBackground = True
        Me.LabelEx2.UnitNo = -1
        '
        'LabelEx1
        '
        Me.LabelEx1.DataIdent = ""
        Me.LabelEx1.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.LabelEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx1.Location = New System.Drawing.Point(13, 28)
        Me.LabelEx1.Name = "LabelEx1"
        Me.LabelEx1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx1.RefreshWindow = Nothing
        Me.LabelEx1.Size = New System.Drawing.Size(150, 25)
        Me.LabelEx1.StopChangeEvent = True
        Me.LabelEx1.TabIndex = 51
        Me.LabelEx1.Text = "参照シーン番号 ："
        Me.LabelEx1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx1.TextIdent = "lblSceneNo"
        Me.LabelEx1.TransparentBackground = True
        Me.LabelEx1.UnitNo = -1
        '
        'valDataNoCorrect
        '
        Me.valDataNoCorrect.AdjustMode = FZ_CustomControl.ARRAYSTYLE.Array_1D
        Me.valDataNoCorrect.DataIdent = "dataNoCorrect"
        Me.valDataNoCorrect.DataType = CType(CType(1, Short), FZ_CustomControl.DATATYPE)
        Me.valDataNoCorrect.DecimalDigits = 0
        Me.valDataNoCorrect.Interval = 100
        Me.valDataNoCorrect.Location = New System.Drawing.Point(323, 88)
        Me.valDataNoCorrect.MaxValue = 7
        Me.valDataNoCorrect.MinValue = 0
        Me.valDataNoCorrect.Name = "valDataNoCorrect"
        Me.valDataNoCorrect.PushChange = 1
        Me.valDataNoCorrect.PushMargin = 500
        Me.valDataNoCorrect.RefreshWindow = Nothing
        Me.valDataNoCorrect.Size = New System.Drawing.Size(140, 25)
        Me.valDataNoCorrect.StopChangeEvent = True
        Me.valDataNoCorrect.TabIndex = 84
        Me.valDataNoCorrect.Text = "ValueSetControl1"
        Me.valDataNoCorrect.TextIdent = ""
        Me.valDataNoCorrect.TransparentBackground = True
        Me.valDataNoCorrect.UnitNo = -1
        Me.valDataNoCorrect.Value = 0
        '
        'lblDataNoCorrect
        '
        Me.lblDataNoCorrect.DataIdent = ""
        Me.lblDataNoCorrect.DataType = CType(CType(0, Short), FZ_CustomControl.DATATYPE)
        Me.lblDataNoCorrect.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblDataNoCorrect.Location = New System.Drawing.Point(13, 92)
        Me.lblDataNoCorrect.Name = "lblDataNoCorrect"
        Me.lblDataNoCorrect.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDataNoCorrect.RefreshWindow = Nothing
        Me.lblDataNoCorrect.Size = New System.Drawing.Size(150, 25)
        Me.lblDataNoCorrect.StopChangeEvent = True
        Me.lblDataNoCorrect.TabIndex = 83
        Me.lblDataNoCorrect.Text = "参照データ番号 ："
        Me.lblDataNoCorrect.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDataNoCorrect.TextIdent = "lblDataNo"
        Me.lblDataNoCorrect.TransparentBackground = True
        Me.lblDataNoCorrect.UnitNo = -1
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
        Me.grpSettingParam.ResumeLayout(False)
        Me.grpCalibData0.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpDistortionCorrect.ResumeLayout(False)
        Me.grpCorrectSetting.ResumeLayout(False)
        Me.grpLensTune.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
