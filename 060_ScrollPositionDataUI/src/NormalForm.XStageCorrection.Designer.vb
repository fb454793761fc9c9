Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()

        Me.calBoxSrcAxisYaw.Size = New System.Drawing.Size(174, 20)
        Me.calBoxSrcAxisYaw.StopChangeEvent = True
        Me.calBoxSrcAxisYaw.TabIndex = 76
        Me.calBoxSrcAxisYaw.TextIdent = ""
        Me.calBoxSrcAxisYaw.TransparentBackground = False
        Me.calBoxSrcAxisYaw.UnitNo = -1
        '
        'lblBFAxisYaw
        '
        Me.lblBFAxisYaw.DataIdent = ""
        Me.lblBFAxisYaw.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblBFAxisYaw.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBFAxisYaw.Location = New System.Drawing.Point(14, 82)
        Me.lblBFAxisYaw.Name = "lblBFAxisYaw"
        Me.lblBFAxisYaw.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBFAxisYaw.RefreshWindow = Nothing
        Me.lblBFAxisYaw.Size = New System.Drawing.Size(80, 16)
        Me.lblBFAxisYaw.StopChangeEvent = True
        Me.lblBFAxisYaw.TabIndex = 5
        Me.lblBFAxisYaw.Text = "Yaw軸："
        Me.lblBFAxisYaw.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBFAxisYaw.TextIdent = "AxisYaw"
        Me.lblBFAxisYaw.TransparentBackground = True
        Me.lblBFAxisYaw.UnitNo = -1
        '
        'calBoxSrcAxisY3
        '
        Me.calBoxSrcAxisY3.CalculateStr = ""
        Me.calBoxSrcAxisY3.DataIdent = "srcAxisY"
        Me.calBoxSrcAxisY3.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxSrcAxisY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxSrcAxisY3.Location = New System.Drawing.Point(141, 51)
        Me.calBoxSrcAxisY3.MaxLength = 256
        Me.calBoxSrcAxisY3.Name = "calBoxSrcAxisY3"
        Me.calBoxSrcAxisY3.RefreshWindow = Nothing
        Me.calBoxSrcAxisY3.Size = New System.Drawing.Size(174, 20)
        Me.calBoxSrcAxisY3.StopChangeEvent = True
        Me.calBoxSrcAxisY3.TabIndex = 75
        Me.calBoxSrcAxisY3.TextIdent = ""
        Me.calBoxSrcAxisY3.TransparentBackground = False
        Me.calBoxSrcAxisY3.UnitNo = -1
        '
        'lblBFAxisY3
        '
        Me.lblBFAxisY3.DataIdent = ""
        Me.lblBFAxisY3.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblBFAxisY3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBFAxisY3.Location = New System.Drawing.Point(14, 56)
        Me.lblBFAxisY3.Name = "lblBFAxisY3"
        Me.lblBFAxisY3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBFAxisY3.RefreshWindow = Nothing
        Me.lblBFAxisY3.Size = New System.Drawing.Size(80, 16)
        Me.lblBFAxisY3.StopChangeEvent = True
        Me.lblBFAxisY3.TabIndex = 4
        Me.lblBFAxisY3.Text = "Y軸："
        Me.lblBFAxisY3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBFAxisY3.TextIdent = "AxisY"
        Me.lblBFAxisY3.TransparentBackground = True
        Me.lblBFAxisY3.UnitNo = -1
        '
        'calBoxSrcAxisX3
        '
        Me.calBoxSrcAxisX3.CalculateStr = ""
        Me.calBoxSrcAxisX3.DataIdent = "srcAxisX"
        Me.calBoxSrcAxisX3.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxSrcAxisX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxSrcAxisX3.Location = New System.Drawing.Point(141, 25)
        Me.calBoxSrcAxisX3.MaxLength = 256
        Me.calBoxSrcAxisX3.Name = "calBoxSrcAxisX3"
        Me.calBoxSrcAxisX3.RefreshWindow = Nothing
        Me.calBoxSrcAxisX3.Size = New System.Drawing.Size(174, 20)
        Me.calBoxSrcAxisX3.StopChangeEvent = True
        Me.calBoxSrcAxisX3.TabIndex = 74
        Me.calBoxSrcAxisX3.TextIdent = ""
        Me.calBoxSrcAxisX3.TransparentBackground = False
        Me.calBoxSrcAxisX3.UnitNo = -1
        '
        'lblBFAxisX3
        '
        Me.lblBFAxisX3.DataIdent = ""
        Me.lblBFAxisX3.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblBFAxisX3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBFAxisX3.Location = New System.Drawing.Point(14, 30)
        Me.lblBFAxisX3.Name = "lblBFAxisX3"
        Me.lblBFAxisX3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBFAxisX3.RefreshWindow = Nothing
        Me.lblBFAxisX3.Size = New System.Drawing.Size(80, 16)
        Me.lblBFAxisX3.StopChangeEvent = True
        Me.lblBFAxisX3.TabIndex = 3
        Me.lblBFAxisX3.Text = "X軸："
        Me.lblBFAxisX3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBFAxisX3.TextIdent = "AxisX"
        Me.lblBFAxisX3.TransparentBackground = True
        Me.lblBFAxisX3.UnitNo = -1
        '
        'grpafAmendXorY
        '
        Me.grpafAmendXorY.Controls.Add(Me.calAFAxisXorYX)
        Me.grpafAmendXorY.Controls.Add(Me.lblAFAxisXorYX)
        Me.grpafAmendXorY.Controls.Add(Me.lblAFAxisXorYY)
        Me.grpafAmendXorY.Controls.Add(Me.calAFAxisXorYY)
        Me.grpafAmendXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpafAmendXorY.FrameWidth = 2
        Me.grpafAmendXorY.Location = New System.Drawing.Point(748, 643)
        Me.grpafAmendXorY.Name = "grpafAmendXorY"
        Me.grpafAmendXorY.Size = New System.Drawing.Size(341, 55)
        Me.grpafAmendXorY.TextIdent = "grpafAmendXYθ"
        Me.grpafAmendXorY.TitleColor = System.Drawing.Color.Black
        Me.grpafAmendXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpafAmendXorY.TitleText = "補正後の軸位置"
        Me.grpafAmendXorY.TransparentBackground = False
        '
        'calAFAxisXorYX
        '
        Me.calAFAxisXorYX.CalculateStr = ""
        Me.calAFAxisXorYX.DataIdent = "destAxisX"
        Me.calAFAxisXorYX.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calAFAxisXorYX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calAFAxisXorYX.Location = New System.Drawing.Point(145, 25)
        Me.calAFAxisXorYX.MaxLength = 256
        Me.calAFAxisXorYX.Name = "calAFAxisXorYX"
        Me.calAFAxisXorYX.RefreshWindow = Nothing
        Me.calAFAxisXorYX.Size = New System.Drawing.Size(174, 20)
        Me.calAFAxisXorYX.StopChangeEvent = True
        Me.calAFAxisXorYX.TabIndex = 77
        Me.calAFAxisXorYX.TextIdent = ""
        Me.calAFAxisXorYX.TransparentBackground = False
        Me.calAFAxisXorYX.UnitNo = -1
        '
        'lblAFAxisXorYX
        '
        Me.lblAFAxisXorYX.DataIdent = ""
        Me.lblAFAxisXorYX.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblAFAxisXorYX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisXorYX.Location = New System.Drawing.Point(14, 29)
        Me.lblAFAxisXorYX.Name = "lblAFAxisXorYX"
        Me.lblAFAxisXorYX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisXorYX.RefreshWindow = Nothing
        Me.lblAFAxisXorYX.Size = New System.Drawing.Size(80, 16)
        Me.lblAFAxisXorYX.StopChangeEvent = True
        Me.lblAFAxisXorYX.TabIndex = 3
        Me.lblAFAxisXorYX.Text = "X軸："
        Me.lblAFAxisXorYX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisXorYX.TextIdent = "AxisX"
        Me.lblAFAxisXorYX.TransparentBackground = True
        Me.lblAFAxisXorYX.UnitNo = -1
        '
        'lblAFAxisXorYY
        '
        Me.lblAFAxisXorYY.DataIdent = ""
        Me.lblAFAxisXorYY.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblAFAxisXorYY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisXorYY.Location = New System.Drawing.Point(14, 29)
        Me.lblAFAxisXorYY.Name = "lblAFAxisXorYY"
        Me.lblAFAxisXorYY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisXorYY.RefreshWindow = Nothing
        Me.lblAFAxisXorYY.Size = New System.Drawing.Size(47, 16)
        Me.lblAFAxisXorYY.StopChangeEvent = True
        Me.lblAFAxisXorYY.TabIndex = 4
        Me.lblAFAxisXorYY.Text = "Y軸："
        Me.lblAFAxisXorYY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisXorYY.TextIdent = "AxisY"
        Me.lblAFAxisXorYY.TransparentBackground = True
        Me.lblAFAxisXorYY.UnitNo = -1
        '
        'calAFAxisXorYY
        '
        Me.calAFAxisXorYY.CalculateStr = ""
        Me.calAFAxisXorYY.DataIdent = "destAxisY"
        Me.calAFAxisXorYY.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calAFAxisXorYY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calAFAxisXorYY.Location = New System.Drawing.Point(145, 25)
        Me.calAFAxisXorYY.MaxLength = 256
        Me.calAFAxisXorYY.Name = "calAFAxisXorYY"
        Me.calAFAxisXorYY.RefreshWindow = Nothing
        Me.calAFAxisXorYY.Size = New System.Drawing.Size(174, 20)
        Me.calAFAxisXorYY.StopChangeEvent = True
        Me.calAFAxisXorYY.TabIndex = 77
        Me.calAFAxisXorYY.TextIdent = ""
        Me.calAFAxisXorYY.TransparentBackground = False
        Me.calAFAxisXorYY.UnitNo = -1
        '
        'grpbfAmendXorY
        '
        Me.grpbfAmendXorY.Controls.Add(Me.calBFAxisXorYX)
        Me.grpbfAmendXorY.Controls.Add(Me.lblBFAxisXorYX)
        Me.grpbfAmendXorY.Controls.Add(Me.lblBFAxisXorYY)
        Me.grpbfAmendXorY.Controls.Add(Me.calBFAxisXorYY)
        Me.grpbfAmendXorY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpbfAmendXorY.FrameWidth = 2
        Me.grpbfAmendXorY.Location = New System.Drawing.Point(382, 643)
        Me.grpbfAmendXorY.Name = "grpbfAmendXorY"
        Me.grpbfAmendXorY.Size = New System.Drawing.Size(341, 55)
        Me.grpbfAmendXorY.TextIdent = "grpbfAmendXYθ"
        Me.grpbfAmendXorY.TitleColor = System.Drawing.Color.Black
        Me.grpbfAmendXorY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpbfAmendXorY.TitleText = "補正前の軸位置"
        Me.grpbfAmendXorY.TransparentBackground = False
        '
        'calBFAxisXorYX
        '
        Me.calBFAxisXorYX.CalculateStr = ""
        Me.calBFAxisXorYX.DataIdent = "srcAxisX"
        Me.calBFAxisXorYX.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBFAxisXorYX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBFAxisXorYX.Location = New System.Drawing.Point(141, 25)
        Me.calBFAxisXorYX.MaxLength = 256
        Me.calBFAxisXorYX.Name = "calBFAxisXorYX"
        Me.calBFAxisXorYX.RefreshWindow = Nothing
        Me.calBFAxisXorYX.Size = New System.Drawing.Size(174, 20)
        Me.calBFAxisXorYX.StopChangeEvent = True
        Me.calBFAxisXorYX.TabIndex = 74
        Me.calBFAxisXorYX.TextIdent = ""
        Me.calBFAxisXorYX.TransparentBackground = False
        Me.calBFAxisXorYX.UnitNo = -1
        '
        'lblBFAxisXorYX
        '
        Me.lblBFAxisXorYX.DataIdent = ""
        Me.lblBFAxisXorYX.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblBFAxisXorYX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBFAxisXorYX.Location = New System.Drawing.Point(14, 29)
        Me.lblBFAxisXorYX.Name = "lblBFAxisXorYX"
        Me.lblBFAxisXorYX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBFAxisXorYX.RefreshWindow = Nothing
        Me.lblBFAxisXorYX.Size = New System.Drawing.Size(80, 16)
        Me.lblBFAxisXorYX.StopChangeEvent = True
        Me.lblBFAxisXorYX.TabIndex = 3
        Me.lblBFAxisXorYX.Text = "X軸："
        Me.lblBFAxisXorYX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBFAxisXorYX.TextIdent = "AxisX"
        Me.lblBFAxisXorYX.TransparentBackground = True
        Me.lblBFAxisXorYX.UnitNo = -1
        '
        'lblBFAxisXorYY
        '
        Me.lblBFAxisXorYY.DataIdent = ""
        Me.lblBFAxisXorYY.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblBFAxisXorYY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBFAxisXorYY.Location = New System.Drawing.Point(14, 29)
        Me.lblBFAxisXorYY.Name = "lblBFAxisXorYY"
        Me.lblBFAxisXorYY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBFAxisXorYY.RefreshWindow = Nothing
        Me.lblBFAxisXorYY.Size = New System.Drawing.Size(47, 16)
        Me.lblBFAxisXorYY.StopChangeEvent = True
        Me.lblBFAxisXorYY.TabIndex = 4
        Me.lblBFAxisXorYY.Text = "Y軸："
        Me.lblBFAxisXorYY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBFAxisXorYY.TextIdent = "AxisY"
        Me.lblBFAxisXorYY.TransparentBackground = True
        Me.lblBFAxisXorYY.UnitNo = -1
        '
        'calBFAxisXorYY
        '
        Me.calBFAxisXorYY.CalculateStr = ""
        Me.calBFAxisXorYY.DataIdent = "srcAxisY"
        Me.calBFAxisXorYY.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBFAxisXorYY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBFAxisXorYY.Location = New System.Drawing.Point(141, 25)
        Me.calBFAxisXorYY.MaxLength = 256
        Me.calBFAxisXorYY.Name = "calBFAxisXorYY"
        Me.calBFAxisXorYY.RefreshWindow = Nothing
        Me.calBFAxisXorYY.Size = New System.Drawing.Size(174, 20)
        Me.calBFAxisXorYY.StopChangeEvent = True
        Me.calBFAxisXorYY.TabIndex = 75
        Me.calBFAxisXorYY.TextIdent = ""
        Me.calBFAxisXorYY.TransparentBackground = False
        Me.calBFAxisXorYY.UnitNo = -1
        '
        'grpafAmendXT
        '
        Me.grpafAmendXT.Controls.Add(Me.calBoxTHdestAxisAngle2)
        Me.grpafAmendXT.Controls.Add(Me.lblAFAxisAngle2)
        Me.grpafAmendXT.Controls.Add(Me.calBoxTHdestAxisX2)
        Me.grpafAmendXT.Controls.Add(Me.lblAFAxisX2)
        Me.grpafAmendXT.Controls.Add(Me.lblAFAxisY2)
        Me.grpafAmendXT.Controls.Add(Me.calBoxTHdestAxisY2)
        Me.grpafAmendXT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpafAmendXT.FrameWidth = 2
        Me.grpafAmendXT.Location = New System.Drawing.Point(748, 541)
        Me.grpafAmendXT.Name = "grpafAmendXT"
        Me.grpafAmendXT.Size = New System.Drawing.Size(341, 90)
        Me.grpafAmendXT.TextIdent = "grpafAmendXYθ"
        Me.grpafAmendXT.TitleColor = System.Drawing.Color.Black
        Me.grpafAmendXT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpafAmendXT.TitleText = "補正後の軸位置"
        Me.grpafAmendXT.TransparentBackground = False
        '
        'calBoxTHdestAxisAngle2
        '
        Me.calBoxTHdestAxisAngle2.CalculateStr = ""
        Me.calBoxTHdestAxisAngle2.DataIdent = "destAxisAngle"
        Me.calBoxTHdestAxisAngle2.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxTHdestAxisAngle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxTHdestAxisAngle2.Location = New System.Drawing.Point(145, 56)
        Me.calBoxTHdestAxisAngle2.MaxLength = 256
        Me.calBoxTHdestAxisAngle2.Name = "calBoxTHdestAxisAngle2"
        Me.calBoxTHdestAxisAngle2.RefreshWindow = Nothing
        Me.calBoxTHdestAxisAngle2.Size = New System.Drawing.Size(174, 20)
        Me.calBoxTHdestAxisAngle2.StopChangeEvent = True
        Me.calBoxTHdestAxisAngle2.TabIndex = 77
        Me.calBoxTHdestAxisAngle2.TextIdent = ""
        Me.calBoxTHdestAxisAngle2.TransparentBackground = False
        Me.calBoxTHdestAxisAngle2.UnitNo = -1
        '
        'lblAFAxisAngle2
        '
        Me.lblAFAxisAngle2.DataIdent = ""
        Me.lblAFAxisAngle2.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblAFAxisAngle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisAngle2.Location = New System.Drawing.Point(14, 60)
        Me.lblAFAxisAngle2.Name = "lblAFAxisAngle2"
        Me.lblAFAxisAngle2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisAngle2.RefreshWindow = Nothing
        Me.lblAFAxisAngle2.Size = New System.Drawing.Size(80, 16)
        Me.lblAFAxisAngle2.StopChangeEvent = True
        Me.lblAFAxisAngle2.TabIndex = 5
        Me.lblAFAxisAngle2.Text = "θ軸："
        Me.lblAFAxisAngle2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisAngle2.TextIdent = "AxisAngle"
        Me.lblAFAxisAngle2.TransparentBackground = True
        Me.lblAFAxisAngle2.UnitNo = -1
        '
        'calBoxTHdestAxisX2
        '
        Me.calBoxTHdestAxisX2.CalculateStr = ""
        Me.calBoxTHdestAxisX2.DataIdent = "destAxisX"
        Me.calBoxTHdestAxisX2.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxTHdestAxisX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxTHdestAxisX2.Location = New System.Drawing.Point(145, 25)
        Me.calBoxTHdestAxisX2.MaxLength = 256
        Me.calBoxTHdestAxisX2.Name = "calBoxTHdestAxisX2"
        Me.calBoxTHdestAxisX2.RefreshWindow = Nothing
        Me.calBoxTHdestAxisX2.Size = New System.Drawing.Size(174, 20)
        Me.calBoxTHdestAxisX2.StopChangeEvent = True
        Me.calBoxTHdestAxisX2.TabIndex = 77
        Me.calBoxTHdestAxisX2.TextIdent = ""
        Me.calBoxTHdestAxisX2.TransparentBackground = False
        Me.calBoxTHdestAxisX2.UnitNo = -1
        '
        'lblAFAxisX2
        '
        Me.lblAFAxisX2.DataIdent = ""
        Me.lblAFAxisX2.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblAFAxisX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisX2.Location = New System.Drawing.Point(14, 29)
        Me.lblAFAxisX2.Name = "lblAFAxisX2"
        Me.lblAFAxisX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisX2.RefreshWindow = Nothing
        Me.lblAFAxisX2.Size = New System.Drawing.Size(80, 16)
        Me.lblAFAxisX2.StopChangeEvent = True
        Me.lblAFAxisX2.TabIndex = 3
        Me.lblAFAxisX2.Text = "X軸："
        Me.lblAFAxisX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisX2.TextIdent = "AxisX"
        Me.lblAFAxisX2.TransparentBackground = True
        Me.lblAFAxisX2.UnitNo = -1
        '
        'lblAFAxisY2
        '
        Me.lblAFAxisY2.DataIdent = ""
        Me.lblAFAxisY2.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblAFAxisY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisY2.Location = New System.Drawing.Point(14, 29)
        Me.lblAFAxisY2.Name = "lblAFAxisY2"
        Me.lblAFAxisY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisY2.RefreshWindow = Nothing
        Me.lblAFAxisY2.Size = New System.Drawing.Size(47, 16)
        Me.lblAFAxisY2.StopChangeEvent = True
        Me.lblAFAxisY2.TabIndex = 4
        Me.lblAFAxisY2.Text = "Y軸："
        Me.lblAFAxisY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisY2.TextIdent = "AxisY"
        Me.lblAFAxisY2.TransparentBackground = True
        Me.lblAFAxisY2.UnitNo = -1
        '
        'calBoxTHdestAxisY2
        '
        Me.calBoxTHdestAxisY2.CalculateStr = ""
        Me.calBoxTHdestAxisY2.DataIdent = "destAxisY"
        Me.calBoxTHdestAxisY2.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxTHdestAxisY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxTHdestAxisY2.Location = New System.Drawing.Point(145, 25)
        Me.calBoxTHdestAxisY2.MaxLength = 256
        Me.calBoxTHdestAxisY2.Name = "calBoxTHdestAxisY2"
        Me.calBoxTHdestAxisY2.RefreshWindow = Nothing
        Me.calBoxTHdestAxisY2.Size = New System.Drawing.Size(174, 20)
        Me.calBoxTHdestAxisY2.StopChangeEvent = True
        Me.calBoxTHdestAxisY2.TabIndex = 77
        Me.calBoxTHdestAxisY2.TextIdent = ""
        Me.calBoxTHdestAxisY2.TransparentBackground = False
        Me.calBoxTHdestAxisY2.UnitNo = -1
        '
        'grpbfAmendXT
        '
        Me.grpbfAmendXT.Controls.Add(Me.calBoxTHsrcAxisAngle2)
        Me.grpbfAmendXT.Controls.Add(Me.lblBFAxisAngle2)
        Me.grpbfAmendXT.Controls.Add(Me.calBoxTHsrcAxisX2)
        Me.grpbfAmendXT.Controls.Add(Me.lblBFAxisX2)
        Me.grpbfAmendXT.Controls.Add(Me.lblBFAxisY2)
        Me.grpbfAmendXT.Controls.Add(Me.calBoxTHsrcAxisY2)
        Me.grpbfAmendXT.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpbfAmendXT.FrameWidth = 2
        Me.grpbfAmendXT.Location = New System.Drawing.Point(748, 431)
        Me.grpbfAmendXT.Name = "grpbfAmendXT"
        Me.grpbfAmendXT.Size = New System.Drawing.Size(341, 90)
        Me.grpbfAmendXT.TextIdent = "grpbfAmendXYθ"
        Me.grpbfAmendXT.TitleColor = System.Drawing.Color.Black
        Me.grpbfAmendXT.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpbfAmendXT.TitleText = "補正前の軸位置"
        Me.grpbfAmendXT.TransparentBackground = False
        '
        'calBoxTHsrcAxisAngle2
        '
        Me.calBoxTHsrcAxisAngle2.CalculateStr = ""
        Me.calBoxTHsrcAxisAngle2.DataIdent = "srcAxisAngle"
        Me.calBoxTHsrcAxisAngle2.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxTHsrcAxisAngle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxTHsrcAxisAngle2.Location = New System.Drawing.Point(141, 56)
        Me.calBoxTHsrcAxisAngle2.MaxLength = 256
        Me.calBoxTHsrcAxisAngle2.Name = "calBoxTHsrcAxisAngle2"
        Me.calBoxTHsrcAxisAngle2.RefreshWindow = Nothing
        Me.calBoxTHsrcAxisAngle2.Size = New System.Drawing.Size(174, 20)
        Me.calBoxTHsrcAxisAngle2.StopChangeEvent = True
        Me.calBoxTHsrcAxisAngle2.TabIndex = 76
        Me.calBoxTHsrcAxisAngle2.TextIdent = ""
        Me.calBoxTHsrcAxisAngle2.TransparentBackground = False
        Me.calBoxTHsrcAxisAngle2.UnitNo = -1
        '
        'lblBFAxisAngle2
        '
        Me.lblBFAxisAngle2.DataIdent = ""
        Me.lblBFAxisAngle2.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblBFAxisAngle2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBFAxisAngle2.Location = New System.Drawing.Point(14, 60)
        Me.lblBFAxisAngle2.Name = "lblBFAxisAngle2"
        Me.lblBFAxisAngle2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBFAxisAngle2.RefreshWindow = Nothing
        Me.lblBFAxisAngle2.Size = New System.Drawing.Size(80, 16)
        Me.lblBFAxisAngle2.StopChangeEvent = True
        Me.lblBFAxisAngle2.TabIndex = 5
        Me.lblBFAxisAngle2.Text = "θ軸："
        Me.lblBFAxisAngle2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBFAxisAngle2.TextIdent = "AxisAngle"
        Me.lblBFAxisAngle2.TransparentBackground = True
        Me.lblBFAxisAngle2.UnitNo = -1
        '
        'calBoxTHsrcAxisX2
        '
        Me.calBoxTHsrcAxisX2.CalculateStr = ""
        Me.calBoxTHsrcAxisX2.DataIdent = "srcAxisX"
        Me.calBoxTHsrcAxisX2.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxTHsrcAxisX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxTHsrcAxisX2.Location = New System.Drawing.Point(141, 25)
        Me.calBoxTHsrcAxisX2.MaxLength = 256
        Me.calBoxTHsrcAxisX2.Name = "calBoxTHsrcAxisX2"
        Me.calBoxTHsrcAxisX2.RefreshWindow = Nothing
        Me.calBoxTHsrcAxisX2.Size = New System.Drawing.Size(174, 20)
        Me.calBoxTHsrcAxisX2.StopChangeEvent = True
        Me.calBoxTHsrcAxisX2.TabIndex = 74
        Me.calBoxTHsrcAxisX2.TextIdent = ""
        Me.calBoxTHsrcAxisX2.TransparentBackground = False
        Me.calBoxTHsrcAxisX2.UnitNo = -1
        '
        'lblBFAxisX2
        '
        Me.lblBFAxisX2.DataIdent = ""
        Me.lblBFAxisX2.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblBFAxisX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBFAxisX2.Location = New System.Drawing.Point(14, 29)
        Me.lblBFAxisX2.Name = "lblBFAxisX2"
        Me.lblBFAxisX2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBFAxisX2.RefreshWindow = Nothing
        Me.lblBFAxisX2.Size = New System.Drawing.Size(80, 16)
        Me.lblBFAxisX2.StopChangeEvent = True
        Me.lblBFAxisX2.TabIndex = 3
        Me.lblBFAxisX2.Text = "X軸："
        Me.lblBFAxisX2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBFAxisX2.TextIdent = "AxisX"
        Me.lblBFAxisX2.TransparentBackground = True
        Me.lblBFAxisX2.UnitNo = -1
        '
        'lblBFAxisY2
        '
        Me.lblBFAxisY2.DataIdent = ""
        Me.lblBFAxisY2.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblBFAxisY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblBFAxisY2.Location = New System.Drawing.Point(14, 29)
        Me.lblBFAxisY2.Name = "lblBFAxisY2"
        Me.lblBFAxisY2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblBFAxisY2.RefreshWindow = Nothing
        Me.lblBFAxisY2.Size = New System.Drawing.Size(47, 16)
        Me.lblBFAxisY2.StopChangeEvent = True
        Me.lblBFAxisY2.TabIndex = 4
        Me.lblBFAxisY2.Text = "Y軸："
        Me.lblBFAxisY2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblBFAxisY2.TextIdent = "AxisY"
        Me.lblBFAxisY2.TransparentBackground = True
        Me.lblBFAxisY2.UnitNo = -1
        '
        'calBoxTHsrcAxisY2
        '
        Me.calBoxTHsrcAxisY2.CalculateStr = ""
        Me.calBoxTHsrcAxisY2.DataIdent = "srcAxisY"
        Me.calBoxTHsrcAxisY2.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxTHsrcAxisY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxTHsrcAxisY2.Location = New System.Drawing.Point(141, 25)
        Me.calBoxTHsrcAxisY2.MaxLength = 256
        Me.calBoxTHsrcAxisY2.Name = "calBoxTHsrcAxisY2"
        Me.calBoxTHsrcAxisY2.RefreshWindow = Nothing
        Me.calBoxTHsrcAxisY2.Size = New System.Drawing.Size(174, 20)
        Me.calBoxTHsrcAxisY2.StopChangeEvent = True
        Me.calBoxTHsrcAxisY2.TabIndex = 75
        Me.calBoxTHsrcAxisY2.TextIdent = ""
        Me.calBoxTHsrcAxisY2.TransparentBackground = False
        Me.calBoxTHsrcAxisY2.UnitNo = -1
        '
        'grpafAmendXY
        '
        Me.grpafAmendXY.Controls.Add(Me.calBoxdestAxisY)
        Me.grpafAmendXY.Controls.Add(Me.lblafAxisY)
        Me.grpafAmendXY.Controls.Add(Me.calBoxdestAxisX)
        Me.grpafAmendXY.Controls.Add(Me.lblafAxisX)
        Me.grpafAmendXY.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpafAmendXY.FrameWidth = 2
        Me.grpafAmendXY.Location = New System.Drawing.Point(748, 322)
        Me.grpafAmendXY.Name = "grpafAmendXY"
        Me.grpafAmendXY.Size = New System.Drawing.Size(341, 90)
        Me.grpafAmendXY.TextIdent = "grpafAmendXY"
        Me.grpafAmendXY.TitleColor = System.Drawing.Color.Black
        Me.grpafAmendXY.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpafAmendXY.TitleText = "補正後の軸位置"
        Me.grpafAmendXY.TransparentBackground = False
        '
        'calBoxdestAxisY
        '
        Me.calBoxdestAxisY.CalculateStr = ""
        Me.calBoxdestAxisY.DataIdent = "destAxisY"
        Me.calBoxdestAxisY.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxdestAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxdestAxisY.Location = New System.Drawing.Point(145, 56)
        Me.calBoxdestAxisY.MaxLength = 256
        Me.calBoxdestAxisY.Name = "calBoxdestAxisY"
        Me.calBoxdestAxisY.RefreshWindow = Nothing
        Me.calBoxdestAxisY.Size = New System.Drawing.Size(174, 20)
        Me.calBoxdestAxisY.StopChangeEvent = True
        Me.calBoxdestAxisY.TabIndex = 74
        Me.calBoxdestAxisY.TextIdent = ""
        Me.calBoxdestAxisY.TransparentBackground = False
        Me.calBoxdestAxisY.UnitNo = -1
        '
        'lblafAxisY
        '
        Me.lblafAxisY.DataIdent = ""
        Me.lblafAxisY.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblafAxisY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblafAxisY.Location = New System.Drawing.Point(14, 60)
        Me.lblafAxisY.Name = "lblafAxisY"
        Me.lblafAxisY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblafAxisY.RefreshWindow = Nothing
        Me.lblafAxisY.Size = New System.Drawing.Size(80, 16)
        Me.lblafAxisY.StopChangeEvent = True
        Me.lblafAxisY.TabIndex = 4
        Me.lblafAxisY.Text = "Y軸："
        Me.lblafAxisY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblafAxisY.TextIdent = "AxisY"
        Me.lblafAxisY.TransparentBackground = True
        Me.lblafAxisY.UnitNo = -1
        '
        'calBoxdestAxisX
        '
        Me.calBoxdestAxisX.CalculateStr = ""
        Me.calBoxdestAxisX.DataIdent = "destAxisX"
        Me.calBoxdestAxisX.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxdestAxisX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxdestAxisX.Location = New System.Drawing.Point(145, 25)
        Me.calBoxdestAxisX.MaxLength = 256
        Me.calBoxdestAxisX.Name = "calBoxdestAxisX"
        Me.calBoxdestAxisX.RefreshWindow = Nothing
        Me.calBoxdestAxisX.Size = New System.Drawing.Size(174, 20)
        Me.calBoxdestAxisX.StopChangeEvent = True
        Me.calBoxdestAxisX.TabIndex = 74
        Me.calBoxdestAxisX.TextIdent = ""
        Me.calBoxdestAxisX.TransparentBackground = False
        Me.calBoxdestAxisX.UnitNo = -1
        '
        'lblafAxisX
        '
        Me.lblafAxisX.DataIdent = ""
        Me.lblafAxisX.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblafAxisX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblafAxisX.Location = New System.Drawing.Point(14, 29)
        Me.lblafAxisX.Name = "lblafAxisX"
        Me.lblafAxisX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblafAxisX.RefreshWindow = Nothing
        Me.lblafAxisX.Size = New System.Drawing.Size(80, 16)
        Me.lblafAxisX.StopChangeEvent = True
        Me.lblafAxisX.TabIndex = 3
        Me.lblafAxisX.Text = "X軸："
        Me.lblafAxisX.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblafAxisX.TextIdent = "AxisX"
        Me.lblafAxisX.TransparentBackground = True
        Me.lblafAxisX.UnitNo = -1
        '
        'grpafAmendUVW
        '
        Me.grpafAmendUVW.Controls.Add(Me.calBoxUVWdestW)
        Me.grpafAmendUVW.Controls.Add(Me.lblAFAxisW)
        Me.grpafAmendUVW.Controls.Add(Me.calBoxUVWdestV)
        Me.grpafAmendUVW.Controls.Add(Me.lblAFAxisV)
        Me.grpafAmendUVW.Controls.Add(Me.calBoxUVWdestU)
        Me.grpafAmendUVW.Controls.Add(Me.lblAFAxisU)
        Me.grpafAmendUVW.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpafAmendUVW.FrameWidth = 2
        Me.grpafAmendUVW.Location = New System.Drawing.Point(382, 522)
        Me.grpafAmendUVW.Name = "grpafAmendUVW"
        Me.grpafAmendUVW.Size = New System.Drawing.Size(341, 115)
        Me.grpafAmendUVW.TextIdent = "grpafAmendUVW"
        Me.grpafAmendUVW.TitleColor = System.Drawing.Color.Black
        Me.grpafAmendUVW.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpafAmendUVW.TitleText = "補正後の軸位置"
        Me.grpafAmendUVW.TransparentBackground = False
        '
        'calBoxUVWdestW
        '
        Me.calBoxUVWdestW.CalculateStr = ""
        Me.calBoxUVWdestW.DataIdent = "destAxisW"
        Me.calBoxUVWdestW.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxUVWdestW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxUVWdestW.Location = New System.Drawing.Point(145, 85)
        Me.calBoxUVWdestW.MaxLength = 256
        Me.calBoxUVWdestW.Name = "calBoxUVWdestW"
        Me.calBoxUVWdestW.RefreshWindow = Nothing
        Me.calBoxUVWdestW.Size = New System.Drawing.Size(174, 20)
        Me.calBoxUVWdestW.StopChangeEvent = True
        Me.calBoxUVWdestW.TabIndex = 106
        Me.calBoxUVWdestW.TextIdent = ""
        Me.calBoxUVWdestW.TransparentBackground = False
        Me.calBoxUVWdestW.UnitNo = -1
        '
        'lblAFAxisW
        '
        Me.lblAFAxisW.DataIdent = ""
        Me.lblAFAxisW.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblAFAxisW.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisW.Location = New System.Drawing.Point(14, 89)
        Me.lblAFAxisW.Name = "lblAFAxisW"
        Me.lblAFAxisW.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisW.RefreshWindow = Nothing
        Me.lblAFAxisW.Size = New System.Drawing.Size(47, 16)
        Me.lblAFAxisW.StopChangeEvent = True
        Me.lblAFAxisW.TabIndex = 5
        Me.lblAFAxisW.Text = "W軸："
        Me.lblAFAxisW.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisW.TextIdent = "AxisW"
        Me.lblAFAxisW.TransparentBackground = True
        Me.lblAFAxisW.UnitNo = -1
        '
        'calBoxUVWdestV
        '
        Me.calBoxUVWdestV.CalculateStr = ""
        Me.calBoxUVWdestV.DataIdent = "destAxisV"
        Me.calBoxUVWdestV.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxUVWdestV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxUVWdestV.Location = New System.Drawing.Point(145, 54)
        Me.calBoxUVWdestV.MaxLength = 256
        Me.calBoxUVWdestV.Name = "calBoxUVWdestV"
        Me.calBoxUVWdestV.RefreshWindow = Nothing
        Me.calBoxUVWdestV.Size = New System.Drawing.Size(174, 20)
        Me.calBoxUVWdestV.StopChangeEvent = True
        Me.calBoxUVWdestV.TabIndex = 105
        Me.calBoxUVWdestV.TextIdent = ""
        Me.calBoxUVWdestV.TransparentBackground = False
        Me.calBoxUVWdestV.UnitNo = -1
        '
        'lblAFAxisV
        '
        Me.lblAFAxisV.DataIdent = ""
        Me.lblAFAxisV.DataType = FZ_CustomControl.DATATYPE.StringData
        Me.lblAFAxisV.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.lblAFAxisV.Location = New System.Drawing.Point(14, 58)
        Me.lblAFAxisV.Name = "lblAFAxisV"
        Me.lblAFAxisV.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblAFAxisV.RefreshWindow = Nothing
        Me.lblAFAxisV.Size = New System.Drawing.Size(47, 16)
        Me.lblAFAxisV.StopChangeEvent = True
        Me.lblAFAxisV.TabIndex = 4
        Me.lblAFAxisV.Text = "V軸："
        Me.lblAFAxisV.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAFAxisV.TextIdent = "AxisV"
        Me.lblAFAxisV.TransparentBackground = True
        Me.lblAFAxisV.UnitNo = -1
        '
        'calBoxUVWdestU
        '
        Me.calBoxUVWdestU.CalculateStr = ""
        Me.calBoxUVWdestU.DataIdent = "destAxisU"
        Me.calBoxUVWdestU.DataType = FZ_CustomControl.DATATYPE.DBDecimal
        Me.calBoxUVWdestU.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.calBoxUVWdestU.Location = New System.Drawing.Point(145, 23)
        Me.calBoxUVWdestU.MaxLength = 256
        Me.calBoxUVWdestU.Name = "calBoxUVWdestU"
        Me.calBoxUVWdestU.RefreshWindow = Nothing
        Me.calBoxUVWdestU.Size = New System.Drawing.Size(174, 20)
        Me.calBoxUVWdestU.StopChangeEvent = True
        Me.calBoxUVWdestU.TabIndex = 89
        Me.calBoxUVWdestU.TextIdent = ""

    End Sub

End Class
