<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ModelParamSetting
    Inherits System.Windows.Forms.UserControl

    'UserControl はコンポーネント一覧をクリーンアップするために dispose をオーバーライドします。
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
        Me.valSetRotationStep = New FZ_CustomControl.ValueSetControl()
        Me.lblRotationStep = New FZ_CustomControl.LabelEx()
        Me.grpModelParam = New FZ_CustomControl.GroupPanel()
        Me.chkRotationStepMode = New FZ_CustomControl.CheckBoxEx()
        Me.panelSimpleSetting = New System.Windows.Forms.Panel()
        Me.sliderSetActually = New FZ_CustomControl.SliderSet()
        Me.lblAntei1 = New FZ_CustomControl.LabelEx()
        Me.lblHighSeido1 = New FZ_CustomControl.LabelEx()
        Me.lblSeidoValue = New FZ_CustomControl.LabelEx()
        Me.lblHighSpeed1A = New FZ_CustomControl.LabelEx()
        Me.lblStabValue = New FZ_CustomControl.LabelEx()
        Me.lblHighSpeed1 = New FZ_CustomControl.LabelEx()
        Me.sliderSetStability = New FZ_CustomControl.SliderSet()
        Me.lblStab = New FZ_CustomControl.LabelEx()
        Me.lblSeido1 = New FZ_CustomControl.LabelEx()
        Me.grpModelParam.SuspendLayout()
        Me.panelSimpleSetting.SuspendLayout()
        Me.SuspendLayout()
        '
        'valSetRotationStep
        '
        Me.valSetRotationStep.AdjustMode = FZ_CustomControl.ARRAYSTYLE.SINGLE
        Me.valSetRotationStep.DataIdent = "rotationStep"
        Me.valSetRotationStep.DataType = FZ_CustomControl.DATATYPE.IMG
        Me.valSetRotationStep.DecimalDigits = 0
        Me.valSetRotationStep.Interval = 1
        Me.valSetRotationStep.Location = New System.Drawing.Point(138, 117)
        Me.valSetRotationStep.MaxValue = 30
        Me.valSetRotationStep.MinValue = 1
        Me.valSetRotationStep.Name = "valSetRotationStep"
        Me.valSetRotationStep.PushChange = 1
        Me.valSetRotationStep.PushMargin = 500
        Me.valSetRotationStep.RefreshWindow = Nothing
        Me.valSetRotationStep.Size = New System.Drawing.Size(140, 25)
        Me.valSetRotationStep.StopChangeEvent = True
        Me.valSetRotationStep.TabIndex = 57
        Me.valSetRotationStep.Text = "ValueSetControl2"
        Me.valSetRotationStep.TextIdent = ""
        Me.valSetRotationStep.TransparentBackground = True
        Me.valSetRotationStep.UnitNo = -1
        Me.valSetRotationStep.Value = 1
        '
        'lblRotationStep
        '
        Me.lblRotationStep.DataIdent = ""
        Me.lblRotationStep.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblRotationStep.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblRotationStep.Location = New System.Drawing.Point(8, 96)
        Me.lblRotationStep.Name = "lblRotationStep"
        Me.lblRotationStep.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblRotationStep.RefreshWindow = Nothing
        Me.lblRotationStep.Size = New System.Drawing.Size(161, 20)
        Me.lblRotationStep.StopChangeEvent = True
        Me.lblRotationStep.TabIndex = 56
        Me.lblRotationStep.Text = "刻み角度："
        Me.lblRotationStep.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblRotationStep.TextIdent = ""
        Me.lblRotationStep.TransparentBackground = True
        Me.lblRotationStep.UnitNo = -1
        '
        'grpModelParam
        '
        Me.grpModelParam.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.grpModelParam.Controls.Add(Me.chkRotationStepMode)
        Me.grpModelParam.Controls.Add(Me.panelSimpleSetting)
        Me.grpModelParam.Controls.Add(Me.lblRotationStep)
        Me.grpModelParam.Controls.Add(Me.valSetRotationStep)
        Me.grpModelParam.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpModelParam.FrameWidth = 2
        Me.grpModelParam.Location = New System.Drawing.Point(3, 3)
        Me.grpModelParam.Name = "grpModelParam"
        Me.grpModelParam.Size = New System.Drawing.Size(341, 155)
        Me.grpModelParam.TextIdent = ""
        Me.grpModelParam.TitleColor = System.Drawing.Color.Black
        Me.grpModelParam.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpModelParam.TitleText = "モデル登録パラメータ"
        Me.grpModelParam.TransparentBackground = False
        '
        'chkRotationStepMode
        '
        Me.chkRotationStepMode.DataIdent = "rotationStepSettingMode"
        Me.chkRotationStepMode.DataType = FZ_CustomControl.DATATYPE.IMG
        Me.chkRotationStepMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.chkRotationStepMode.Location = New System.Drawing.Point(138, 94)
        Me.chkRotationStepMode.Name = "chkRotationStepMode"
        Me.chkRotationStepMode.RefreshWindow = Nothing
        Me.chkRotationStepMode.Size = New System.Drawing.Size(100, 20)
        Me.chkRotationStepMode.TabIndex = 58
        Me.chkRotationStepMode.Text = "自動"
        Me.chkRotationStepMode.TextIdent = ""
        Me.chkRotationStepMode.UnitNo = -1
        Me.chkRotationStepMode.ValueOff = 0
        Me.chkRotationStepMode.ValueOn = 1
        '
        'panelSimpleSetting
        '
        Me.panelSimpleSetting.Controls.Add(Me.sliderSetActually)
        Me.panelSimpleSetting.Controls.Add(Me.lblAntei1)
        Me.panelSimpleSetting.Controls.Add(Me.lblHighSeido1)
        Me.panelSimpleSetting.Controls.Add(Me.lblSeidoValue)
        Me.panelSimpleSetting.Controls.Add(Me.lblHighSpeed1A)
        Me.panelSimpleSetting.Controls.Add(Me.lblStabValue)
        Me.panelSimpleSetting.Controls.Add(Me.lblHighSpeed1)
        Me.panelSimpleSetting.Controls.Add(Me.sliderSetStability)
        Me.panelSimpleSetting.Controls.Add(Me.lblStab)
        Me.panelSimpleSetting.Controls.Add(Me.lblSeido1)
        Me.panelSimpleSetting.Location = New System.Drawing.Point(5, 27)
        Me.panelSimpleSetting.Name = "panelSimpleSetting"
        Me.panelSimpleSetting.Size = New System.Drawing.Size(330, 63)
        '
        'sliderSetActually
        '
        Me.sliderSetActually.DataIdent = "accuracy"
        Me.sliderSetActually.DataType = FZ_CustomControl.DATATYPE.IMG
        Me.sliderSetActually.DecimalDigits = 0
        Me.sliderSetActually.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sliderSetActually.Interval = 100
        Me.sliderSetActually.LargeChange = 1
        Me.sliderSetActually.Location = New System.Drawing.Point(143, 30)
        Me.sliderSetActually.MaxValue = 10
        Me.sliderSetActually.Measurement = 2.0R
        Me.sliderSetActually.MinValue = 1
        Me.sliderSetActually.Name = "sliderSetActually"
        Me.sliderSetActually.PushMargin = 500
        Me.sliderSetActually.RefreshWindow = Nothing
        Me.sliderSetActually.Size = New System.Drawing.Size(131, 45)
        Me.sliderSetActually.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.sliderSetActually.SmallChange = 1
        Me.sliderSetActually.StopChangeEvent = True
        Me.sliderSetActually.TabIndex = 45
        Me.sliderSetActually.TabStop = False
        Me.sliderSetActually.TextIdent = ""
        Me.sliderSetActually.TickFrequency = 1
        Me.sliderSetActually.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sliderSetActually.Title = "label"
        Me.sliderSetActually.TrackBarOnly = True
        Me.sliderSetActually.TransparentBackground = True
        Me.sliderSetActually.UnitNo = -1
        '
        'lblAntei1
        '
        Me.lblAntei1.DataIdent = ""
        Me.lblAntei1.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblAntei1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAntei1.Location = New System.Drawing.Point(3, 7)
        Me.lblAntei1.Name = "lblAntei1"
        Me.lblAntei1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAntei1.RefreshWindow = Nothing
        Me.lblAntei1.Size = New System.Drawing.Size(63, 18)
        Me.lblAntei1.StopChangeEvent = True
        Me.lblAntei1.TabIndex = 40
        Me.lblAntei1.Text = "安定度 : "
        Me.lblAntei1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAntei1.TextIdent = ""
        Me.lblAntei1.TransparentBackground = True
        Me.lblAntei1.UnitNo = -1
        '
        'lblHighSeido1
        '
        Me.lblHighSeido1.DataIdent = ""
        Me.lblHighSeido1.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblHighSeido1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblHighSeido1.Location = New System.Drawing.Point(276, 34)
        Me.lblHighSeido1.Name = "lblHighSeido1"
        Me.lblHighSeido1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHighSeido1.RefreshWindow = Nothing
        Me.lblHighSeido1.Size = New System.Drawing.Size(48, 18)
        Me.lblHighSeido1.StopChangeEvent = True
        Me.lblHighSeido1.TabIndex = 42
        Me.lblHighSeido1.Text = "高精度"
        Me.lblHighSeido1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHighSeido1.TextIdent = ""
        Me.lblHighSeido1.TransparentBackground = True
        Me.lblHighSeido1.UnitNo = -1
        '
        'lblSeidoValue
        '
        Me.lblSeidoValue.DataIdent = ""
        Me.lblSeidoValue.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblSeidoValue.Location = New System.Drawing.Point(67, 34)
        Me.lblSeidoValue.Name = "lblSeidoValue"
        Me.lblSeidoValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSeidoValue.RefreshWindow = Nothing
        Me.lblSeidoValue.Size = New System.Drawing.Size(25, 20)
        Me.lblSeidoValue.StopChangeEvent = True
        Me.lblSeidoValue.TabIndex = 47
        Me.lblSeidoValue.Text = "00"
        Me.lblSeidoValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblSeidoValue.TextIdent = ""
        Me.lblSeidoValue.TransparentBackground = True
        Me.lblSeidoValue.UnitNo = -1
        '
        'lblHighSpeed1A
        '
        Me.lblHighSpeed1A.DataIdent = ""
        Me.lblHighSpeed1A.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblHighSpeed1A.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblHighSpeed1A.Location = New System.Drawing.Point(97, 7)
        Me.lblHighSpeed1A.Name = "lblHighSpeed1A"
        Me.lblHighSpeed1A.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHighSpeed1A.RefreshWindow = Nothing
        Me.lblHighSpeed1A.Size = New System.Drawing.Size(40, 18)
        Me.lblHighSpeed1A.StopChangeEvent = True
        Me.lblHighSpeed1A.TabIndex = 43
        Me.lblHighSpeed1A.Text = "高速"
        Me.lblHighSpeed1A.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHighSpeed1A.TextIdent = ""
        Me.lblHighSpeed1A.TransparentBackground = True
        Me.lblHighSpeed1A.UnitNo = -1
        '
        'lblStabValue
        '
        Me.lblStabValue.DataIdent = ""
        Me.lblStabValue.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblStabValue.Location = New System.Drawing.Point(67, 6)
        Me.lblStabValue.Name = "lblStabValue"
        Me.lblStabValue.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStabValue.RefreshWindow = Nothing
        Me.lblStabValue.Size = New System.Drawing.Size(25, 18)
        Me.lblStabValue.StopChangeEvent = True
        Me.lblStabValue.TabIndex = 46
        Me.lblStabValue.Text = "00"
        Me.lblStabValue.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.lblStabValue.TextIdent = ""
        Me.lblStabValue.TransparentBackground = True
        Me.lblStabValue.UnitNo = -1
        '
        'lblHighSpeed1
        '
        Me.lblHighSpeed1.DataIdent = ""
        Me.lblHighSpeed1.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblHighSpeed1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblHighSpeed1.Location = New System.Drawing.Point(97, 36)
        Me.lblHighSpeed1.Name = "lblHighSpeed1"
        Me.lblHighSpeed1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblHighSpeed1.RefreshWindow = Nothing
        Me.lblHighSpeed1.Size = New System.Drawing.Size(40, 18)
        Me.lblHighSpeed1.StopChangeEvent = True
        Me.lblHighSpeed1.TabIndex = 41
        Me.lblHighSpeed1.Text = "高速"
        Me.lblHighSpeed1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblHighSpeed1.TextIdent = ""
        Me.lblHighSpeed1.TransparentBackground = True
        Me.lblHighSpeed1.UnitNo = -1
        '
        'sliderSetStability
        '
        Me.sliderSetStability.DataIdent = "stability"
        Me.sliderSetStability.DataType = FZ_CustomControl.DATATYPE.IMG
        Me.sliderSetStability.DecimalDigits = 0
        Me.sliderSetStability.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.sliderSetStability.Interval = 100
        Me.sliderSetStability.LargeChange = 1
        Me.sliderSetStability.Location = New System.Drawing.Point(143, 1)
        Me.sliderSetStability.MaxValue = 10
        Me.sliderSetStability.Measurement = 10.0R
        Me.sliderSetStability.MinValue = 1
        Me.sliderSetStability.Name = "sliderSetStability"
        Me.sliderSetStability.PushMargin = 500
        Me.sliderSetStability.RefreshWindow = Nothing
        Me.sliderSetStability.Size = New System.Drawing.Size(131, 45)
        Me.sliderSetStability.SliderStyle = FZ_CustomControl.ARRAYSTYLE.NONE
        Me.sliderSetStability.SmallChange = 1
        Me.sliderSetStability.StopChangeEvent = True
        Me.sliderSetStability.TabIndex = 38
        Me.sliderSetStability.TabStop = False
        Me.sliderSetStability.TextIdent = ""
        Me.sliderSetStability.TickFrequency = 1
        Me.sliderSetStability.TickStyle = System.Windows.Forms.TickStyle.BottomRight
        Me.sliderSetStability.Title = "label"
        Me.sliderSetStability.TrackBarOnly = True
        Me.sliderSetStability.TransparentBackground = True
        Me.sliderSetStability.UnitNo = -1
        '
        'lblStab
        '
        Me.lblStab.DataIdent = ""
        Me.lblStab.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblStab.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblStab.Location = New System.Drawing.Point(276, 7)
        Me.lblStab.Name = "lblStab"
        Me.lblStab.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblStab.RefreshWindow = Nothing
        Me.lblStab.Size = New System.Drawing.Size(45, 18)
        Me.lblStab.StopChangeEvent = True
        Me.lblStab.TabIndex = 44
        Me.lblStab.Text = "安定"
        Me.lblStab.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStab.TextIdent = ""
        Me.lblStab.TransparentBackground = True
        Me.lblStab.UnitNo = -1
        '
        'lblSeido1
        '
        Me.lblSeido1.DataIdent = ""
        Me.lblSeido1.DataType = FZ_CustomControl.DATATYPE.NONE
        Me.lblSeido1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblSeido1.Location = New System.Drawing.Point(3, 36)
        Me.lblSeido1.Name = "lblSeido1"
        Me.lblSeido1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSeido1.RefreshWindow = Nothing
        Me.lblSeido1.Size = New System.Drawing.Size(63, 18)
        Me.lblSeido1.StopChangeEvent = True
        Me.lblSeido1.TabIndex = 39
        Me.lblSeido1.Text = "精度 : "
        Me.lblSeido1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSeido1.TextIdent = ""
        Me.lblSeido1.TransparentBackground = True
        Me.lblSeido1.UnitNo = -1
        '
        'ModelParamSetting
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(96.0!, 96.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Dpi
        Me.Controls.Add(Me.grpModelParam)
        Me.Name = "ModelParamSetting"
        Me.Size = New System.Drawing.Size(864, 468)
        Me.grpModelParam.ResumeLayout(False)
        Me.panelSimpleSetting.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents valSetRotationStep As FZ_CustomControl.ValueSetControl
    Friend WithEvents lblRotationStep As FZ_CustomControl.LabelEx
    Friend WithEvents grpModelParam As FZ_CustomControl.GroupPanel
    Friend WithEvents lblSeidoValue As FZ_CustomControl.LabelEx
    Friend WithEvents lblStabValue As FZ_CustomControl.LabelEx
    Friend WithEvents sliderSetStability As FZ_CustomControl.SliderSet
    Friend WithEvents sliderSetActually As FZ_CustomControl.SliderSet
    Friend WithEvents lblSeido1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblAntei1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblStab As FZ_CustomControl.LabelEx
    Friend WithEvents lblHighSpeed1 As FZ_CustomControl.LabelEx
    Friend WithEvents lblHighSpeed1A As FZ_CustomControl.LabelEx
    Friend WithEvents lblHighSeido1 As FZ_CustomControl.LabelEx
    Friend WithEvents panelSimpleSetting As System.Windows.Forms.Panel
    Friend WithEvents chkRotationStepMode As FZ_CustomControl.CheckBoxEx

End Class
