Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart7()


        '
        'grpAxisX2
        '
        Me.grpAxisX2.TitleColor = System.Drawing.Color.Black
        Me.grpAxisX2.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisX2.TitleText = ""
        Me.grpAxisX2.TransparentBackground = False
        '
        'rdoNegativeX2
        '
        Me.rdoNegativeX2.DataIdent = "moveDirectionX"
        Me.rdoNegativeX2.DataType = FZ_CustomControl.DATATYPE.DT_LONG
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
        Me.rdoPositiveX2.DataType = FZ_CustomControl.DATATYPE.DT_LONG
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
        Me.numResolutionX2.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.numResolutionX2.DecimalDigits = 4
        Me.numResolutionX2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionX2.Location = New System.Drawing.Point(336, 63)
        Me.numResolutionX2.MaxValue = MAXMOVERANGE
        Me.numResolutionX2.Measurement = 0
        Me.numResolutionX2.MinValue = 0
        Me.numResolutionX2.Name = "numResolutionX2"
        Me.numResolutionX2.RefreshWindow = Nothing
        Me.numResolutionX2.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionX2.StopChangeEvent = True
        Me.numResolutionX2.TabIndex = 54
        Me.numResolutionX2.TextIdent = ""
        Me.numResolutionX2.TransparentBackground = False
        Me.numResolutionX2.UnitNo = -1
        Me.numResolutionX2.Value = 0
        '
        'numResolutionY2
        '
        Me.numResolutionY2.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionY2.DataIdent = "gearResolutionY"
        Me.numResolutionY2.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.numResolutionY2.DecimalDigits = 4
        Me.numResolutionY2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionY2.Location = New System.Drawing.Point(336, 94)
        Me.numResolutionY2.MaxValue = MAXMOVERANGE
        Me.numResolutionY2.Measurement = 0
        Me.numResolutionY2.MinValue = 0
        Me.numResolutionY2.Name = "numResolutionY2"
        Me.numResolutionY2.RefreshWindow = Nothing
        Me.numResolutionY2.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionY2.StopChangeEvent = True
        Me.numResolutionY2.TabIndex = 53
        Me.numResolutionY2.TextIdent = ""
        Me.numResolutionY2.TransparentBackground = False
        Me.numResolutionY2.UnitNo = -1
        Me.numResolutionY2.Value = 0
        '
        'lblAxisT
        '
        Me.lblAxisT.DataIdent = ""
        Me.lblAxisT.DataType = FZ_CustomControl.DATATYPE.DT_NONE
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
        Me.lblAxisY2.DataType = FZ_CustomControl.DATATYPE.DT_NONE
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
        Me.lblGearResolution2.DataType = FZ_CustomControl.DATATYPE.DT_NONE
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
        Me.lblMoveDirection2.DataType = FZ_CustomControl.DATATYPE.DT_NONE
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
        Me.lblAxisX2.DataType = FZ_CustomControl.DATATYPE.DT_NONE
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
        'grpAxisL
        '
        Me.grpAxisL.Controls.Add(Me.rdoNegativeTH)
        Me.grpAxisL.Controls.Add(Me.rdoPositiveTH)
        Me.grpAxisL.FrameColor = System.Drawing.SystemColors.Control
        Me.grpAxisL.FrameWidth = 0
        Me.grpAxisL.Location = New System.Drawing.Point(89, 122)
        Me.grpAxisL.Name = "grpAxisL"
        Me.grpAxisL.Size = New System.Drawing.Size(215, 25)
        Me.grpAxisL.TextIdent = ""
        Me.grpAxisL.TitleColor = System.Drawing.Color.Black
        Me.grpAxisL.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.grpAxisL.TitleText = ""
        Me.grpAxisL.TransparentBackground = False
        '
        'rdoNegativeTH
        '
        Me.rdoNegativeTH.DataIdent = "moveDirectionLinearTheta"
        Me.rdoNegativeTH.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.rdoNegativeTH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoNegativeTH.Location = New System.Drawing.Point(113, 3)
        Me.rdoNegativeTH.Name = "rdoNegativeTH"
        Me.rdoNegativeTH.RefreshWindow = Nothing
        Me.rdoNegativeTH.Size = New System.Drawing.Size(100, 20)
        Me.rdoNegativeTH.TabIndex = 11
        Me.rdoNegativeTH.TabStop = False
        Me.rdoNegativeTH.Text = "負方向"
        Me.rdoNegativeTH.TextIdent = "rdoDirNegative"
        Me.rdoNegativeTH.TransparentBackground = True
        Me.rdoNegativeTH.UnitNo = -1
        Me.rdoNegativeTH.Value = 1
        '
        'rdoPositiveTH
        '
        Me.rdoPositiveTH.DataIdent = "moveDirectionLinearTheta"
        Me.rdoPositiveTH.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.rdoPositiveTH.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.rdoPositiveTH.Location = New System.Drawing.Point(3, 3)
        Me.rdoPositiveTH.Name = "rdoPositiveTH"
        Me.rdoPositiveTH.RefreshWindow = Nothing
        Me.rdoPositiveTH.Size = New System.Drawing.Size(100, 20)
        Me.rdoPositiveTH.TabIndex = 10
        Me.rdoPositiveTH.TabStop = False
        Me.rdoPositiveTH.Text = "正方向"
        Me.rdoPositiveTH.TextIdent = "rdoDirPositive"
        Me.rdoPositiveTH.TransparentBackground = True
        Me.rdoPositiveTH.UnitNo = -1
        Me.rdoPositiveTH.Value = 0
        '
        'numResolutionL
        '
        Me.numResolutionL.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionL.DataIdent = "gearResolutionLinearTheta"
        Me.numResolutionL.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.numResolutionL.DecimalDigits = 4
        Me.numResolutionL.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionL.Location = New System.Drawing.Point(336, 125)
        Me.numResolutionL.MaxValue = MAXMOVERANGE
        Me.numResolutionL.Measurement = 0
        Me.numResolutionL.MinValue = 0
        Me.numResolutionL.Name = "numResolutionL"
        Me.numResolutionL.RefreshWindow = Nothing
        Me.numResolutionL.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionL.StopChangeEvent = True
        Me.numResolutionL.TabIndex = 55
        Me.numResolutionL.TextIdent = ""
        Me.numResolutionL.TransparentBackground = False
        Me.numResolutionL.UnitNo = -1
        Me.numResolutionL.Value = 0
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
        Me.rdoNegativeT.DataType = FZ_CustomControl.DATATYPE.DT_LONG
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
        Me.rdoPositiveT.DataType = FZ_CustomControl.DATATYPE.DT_LONG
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
        'numResolutionT
        '
        Me.numResolutionT.BackColor = System.Drawing.SystemColors.Window
        Me.numResolutionT.DataIdent = "gearResolutionTheta"
        Me.numResolutionT.DataType = FZ_CustomControl.DATATYPE.DT_LONG
        Me.numResolutionT.DecimalDigits = 4
        Me.numResolutionT.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.numResolutionT.Location = New System.Drawing.Point(336, 125)
        Me.numResolutionT.MaxValue = MAXMOVEANGLERANGE
        Me.numResolutionT.Measurement = 0
        Me.numResolutionT.MinValue = 0
        Me.numResolutionT.Name = "numResolutionT"
        Me.numResolutionT.RefreshWindow = Nothing
        Me.numResolutionT.Size = New System.Drawing.Size(115, 20)
        Me.numResolutionT.StopChangeEvent = True
        Me.numResolutionT.TabIndex = 53
        Me.numResolutionT.TextIdent = ""
        Me.numResolutionT.TransparentBackground = False
        Me.numResolutionT.UnitNo = -1
        Me.numResolutionT.Value = 0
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
        Me.tabDataSetting.ResumeLayout(False)
        Me.grpXorYStage.ResumeLayout(False)
        Me.grpXorYCoordinate.ResumeLayout(False)
        Me.grpXorYMoveAxis.ResumeLayout(False)
        Me.grpXTStage.ResumeLayout(False)
        Me.grpThetaKind.ResumeLayout(False)
        Me.grpCoordinate.ResumeLayout(False)
        Me.grpMoveAxis.ResumeLayout(False)
        Me.grpXYStage.ResumeLayout(False)
        Me.grpXYLStage.ResumeLayout(False)
        Me.grpUVWRStage.ResumeLayout(False)
        Me.grpSlideControl.ResumeLayout(False)
        Me.grpDirectSet.ResumeLayout(False)
        Me.grpCoordinateSet.ResumeLayout(False)
        Me.grpStageSetting.ResumeLayout(False)
        Me.tabDetailSetting.ResumeLayout(False)
        Me.grpBacklashXorY.ResumeLayout(False)
        Me.grpXorYAxisY.ResumeLayout(False)
        Me.grpXorYAxisX.ResumeLayout(False)
        Me.grpBacklashXT.ResumeLayout(False)
        Me.grpAxisX5.ResumeLayout(False)
        Me.grpAxisL5.ResumeLayout(False)
        Me.grpAxisT5.ResumeLayout(False)
        Me.grpAxisY5.ResumeLayout(False)
        Me.grpBacklashUVWR.ResumeLayout(False)
        Me.grpAxisW2.ResumeLayout(False)
        Me.grpAxisV2.ResumeLayout(False)
        Me.grpAxisU2.ResumeLayout(False)
        Me.grpAxisR.ResumeLayout(False)
        Me.grpBacklashUVW.ResumeLayout(False)
        Me.grpAxisW1.ResumeLayout(False)
        Me.grpAxisV1.ResumeLayout(False)
        Me.grpAxisU1.ResumeLayout(False)
        Me.grpBacklashXY.ResumeLayout(False)
        Me.grpAxisY1.ResumeLayout(False)
        Me.grpAxisX1.ResumeLayout(False)
        Me.grpBacklashXYT.ResumeLayout(False)
        Me.grpAxisY2.ResumeLayout(False)
        Me.grpAxisX2.ResumeLayout(False)
        Me.grpAxisL.ResumeLayout(False)
        Me.grpAxisT.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
