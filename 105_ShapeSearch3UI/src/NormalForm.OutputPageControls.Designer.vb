Imports ProcItemForm
Imports FZ_CustomControl
Partial Public Class NormalForm : Inherits ProcItemForm.ProcItemForm

	<System.Diagnostics.DebuggerStepThrough()>
	Private Sub InitializeComponentPart6()

		'
		'lblSearchXVal
		'
		Me.lblSearchXVal.StopChangeEvent = True
		Me.lblSearchXVal.TabIndex = 7
		Me.lblSearchXVal.Text = "-99999.9999"
		Me.lblSearchXVal.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblSearchXVal.TextIdent = ""
		Me.lblSearchXVal.TransparentBackground = True
		Me.lblSearchXVal.UnitNo = -1
		'
		'limSearchAngle
		'
		Me.limSearchAngle.ArrayMode = FZ_CustomControl.ARRAYSTYLE.スカラー値
		Me.limSearchAngle.DataIdent = ""
		Me.limSearchAngle.DataIdentLow = "lowerAngle"
		Me.limSearchAngle.DataIdentUpp = "upperAngle"
		Me.limSearchAngle.DataType = FZ_CustomControl.DATATYPE.変数
		Me.limSearchAngle.DecimalDigits = 0
		Me.limSearchAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.limSearchAngle.Location = New System.Drawing.Point(111, 181)
		Me.limSearchAngle.LowValue = -180.0R
		Me.limSearchAngle.MaxValue = 180.0R
		Me.limSearchAngle.MinValue = -180.0R
		Me.limSearchAngle.Name = "limSearchAngle"
		Me.limSearchAngle.RefreshWindow = Nothing
		Me.limSearchAngle.Size = New System.Drawing.Size(217, 20)
		Me.limSearchAngle.StopChangeEvent = True
		Me.limSearchAngle.TabIndex = 6
		Me.limSearchAngle.TextIdent = ""
		Me.limSearchAngle.TransparentBackground = True
		Me.limSearchAngle.UnitNo = -1
		Me.limSearchAngle.UppValue = 180.0R
		'
		'limSearchY
		'
		Me.limSearchY.ArrayMode = FZ_CustomControl.ARRAYSTYLE.スカラー値
		Me.limSearchY.DataIdent = ""
		Me.limSearchY.DataIdentLow = "lowerY"
		Me.limSearchY.DataIdentUpp = "upperY"
		Me.limSearchY.DataType = FZ_CustomControl.DATATYPE.変数
		Me.limSearchY.DecimalDigits = 4
		Me.limSearchY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.limSearchY.Location = New System.Drawing.Point(111, 133)
		Me.limSearchY.LowValue = -99999.9999R
		Me.limSearchY.MaxValue = 99999.9999R
		Me.limSearchY.MinValue = -99999.9999R
		Me.limSearchY.Name = "limSearchY"
		Me.limSearchY.RefreshWindow = Nothing
		Me.limSearchY.Size = New System.Drawing.Size(217, 20)
		Me.limSearchY.StopChangeEvent = True
		Me.limSearchY.TabIndex = 5
		Me.limSearchY.Text = "LimitBox2"
		Me.limSearchY.TextIdent = ""
		Me.limSearchY.TransparentBackground = True
		Me.limSearchY.UnitNo = -1
		Me.limSearchY.UppValue = 99999.9999R
		'
		'limSearchX
		'
		Me.limSearchX.ArrayMode = FZ_CustomControl.ARRAYSTYLE.スカラー値
		Me.limSearchX.DataIdent = ""
		Me.limSearchX.DataIdentLow = "lowerX"
		Me.limSearchX.DataIdentUpp = "upperX"
		Me.limSearchX.DataType = FZ_CustomControl.DATATYPE.変数
		Me.limSearchX.DecimalDigits = 4
		Me.limSearchX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.limSearchX.Location = New System.Drawing.Point(111, 83)
		Me.limSearchX.LowValue = -99999.9999R
		Me.limSearchX.MaxValue = 99999.9999R
		Me.limSearchX.MinValue = -99999.9999R
		Me.limSearchX.Name = "limSearchX"
		Me.limSearchX.RefreshWindow = Nothing
		Me.limSearchX.Size = New System.Drawing.Size(217, 20)
		Me.limSearchX.StopChangeEvent = True
		Me.limSearchX.TabIndex = 4
		Me.limSearchX.Text = "LimitBox1"
		Me.limSearchX.TextIdent = ""
		Me.limSearchX.TransparentBackground = True
		Me.limSearchX.UnitNo = -1
		Me.limSearchX.UppValue = 99999.9999R
		'
		'lblSerchAngle
		'
		Me.lblSerchAngle.DataIdent = ""
		Me.lblSerchAngle.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblSerchAngle.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblSerchAngle.Location = New System.Drawing.Point(9, 160)
		Me.lblSerchAngle.Name = "lblSerchAngle"
		Me.lblSerchAngle.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblSerchAngle.RefreshWindow = Nothing
		Me.lblSerchAngle.Size = New System.Drawing.Size(117, 18)
		Me.lblSerchAngle.StopChangeEvent = True
		Me.lblSerchAngle.TabIndex = 3
		Me.lblSerchAngle.Text = "検出角度 : "
		Me.lblSerchAngle.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblSerchAngle.TextIdent = "SearchAngle"
		Me.lblSerchAngle.TransparentBackground = True
		Me.lblSerchAngle.UnitNo = -1
		'
		'lblSerchY
		'
		Me.lblSerchY.DataIdent = ""
		Me.lblSerchY.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblSerchY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblSerchY.Location = New System.Drawing.Point(9, 111)
		Me.lblSerchY.Name = "lblSerchY"
		Me.lblSerchY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblSerchY.RefreshWindow = Nothing
		Me.lblSerchY.Size = New System.Drawing.Size(117, 18)
		Me.lblSerchY.StopChangeEvent = True
		Me.lblSerchY.TabIndex = 2
		Me.lblSerchY.Text = "検出点座標Y : "
		Me.lblSerchY.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblSerchY.TextIdent = "SearchY"
		Me.lblSerchY.TransparentBackground = True
		Me.lblSerchY.UnitNo = -1
		'
		'lblSerchX
		'
		Me.lblSerchX.DataIdent = ""
		Me.lblSerchX.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblSerchX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblSerchX.Location = New System.Drawing.Point(9, 63)
		Me.lblSerchX.Name = "lblSerchX"
		Me.lblSerchX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblSerchX.RefreshWindow = Nothing
		Me.lblSerchX.Size = New System.Drawing.Size(117, 18)
		Me.lblSerchX.StopChangeEvent = True
		Me.lblSerchX.TabIndex = 1
		Me.lblSerchX.Text = "検出点座標X : "
		Me.lblSerchX.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblSerchX.TextIdent = "SearchX"
		Me.lblSerchX.TransparentBackground = True
		Me.lblSerchX.UnitNo = -1
		'
		'tabOutput
		'
		Me.tabOutput.Controls.Add(Me.coordSet)
		Me.tabOutput.Controls.Add(Me.grpTotalJudge)
		Me.tabOutput.Location = New System.Drawing.Point(4, 23)
		Me.tabOutput.Name = "tabOutput"
		Me.tabOutput.Size = New System.Drawing.Size(1016, 701)
		Me.tabOutput.TabIndex = 5
		Me.tabOutput.Text = "出力パラメータ"
		'
		'coordSet
		'
		Me.coordSet.CalibrationMode = ProcItemForm.CoordinateCalibration.Pixel
		Me.coordSet.CalibrationModeSupport = False
		Me.coordSet.CoordinateData = ProcItemForm.CoordinateSelect.Default
		Me.coordSet.DataIdent = ""
		Me.coordSet.DataIdentCalibrationMode = "calibration"
		Me.coordSet.DataIdentPositionMode = "outputCoordinate"
		Me.coordSet.DataType = FZ_CustomControl.DATATYPE.変数
		Me.coordSet.Location = New System.Drawing.Point(13, 15)
		Me.coordSet.Name = "coordSet"
		Me.coordSet.RefreshWindow = Nothing
		Me.coordSet.ScrollMode = ProcItemForm.CoordinateScroll.Unuse
		Me.coordSet.ScrollModeSupport = False
		Me.coordSet.Size = New System.Drawing.Size(341, 145)
		Me.coordSet.StopChangeEvent = True
		Me.coordSet.TabIndex = 17
		Me.coordSet.Text = "CoordinateSetControl1"
		Me.coordSet.TextIdent = ""
		Me.coordSet.TransparentBackground = True
		Me.coordSet.UnitNo = -1
		'
		'grpTotalJudge
		'
		Me.grpTotalJudge.Controls.Add(Me.rdoUndo)
		Me.grpTotalJudge.Controls.Add(Me.rdoDo)
		Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
		Me.grpTotalJudge.FrameWidth = 2
		Me.grpTotalJudge.Location = New System.Drawing.Point(13, 166)
		Me.grpTotalJudge.Name = "grpTotalJudge"
		Me.grpTotalJudge.Size = New System.Drawing.Size(341, 74)
		Me.grpTotalJudge.TabIndex = 18
		Me.grpTotalJudge.TextIdent = "Reflect"
		Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
		Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.grpTotalJudge.TitleText = "総合判定反映"
		Me.grpTotalJudge.TransparentBackground = False
		'
		'rdoUndo
		'
		Me.rdoUndo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.rdoUndo.DataIdent = "overallJudge"
		Me.rdoUndo.DataType = FZ_CustomControl.DATATYPE.変数
		Me.rdoUndo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.rdoUndo.Location = New System.Drawing.Point(199, 34)
		Me.rdoUndo.Name = "rdoUndo"
		Me.rdoUndo.RefreshWindow = Nothing
		Me.rdoUndo.Size = New System.Drawing.Size(70, 22)
		Me.rdoUndo.TabIndex = 6
		Me.rdoUndo.Text = "しない"
		Me.rdoUndo.TextIdent = "DoNot"
		Me.rdoUndo.TransparentBackground = True
		Me.rdoUndo.UnitNo = -1
		Me.rdoUndo.UseVisualStyleBackColor = False
		Me.rdoUndo.Value = 1
		'
		'rdoDo
		'
		Me.rdoDo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.rdoDo.Checked = True
		Me.rdoDo.DataIdent = "overallJudge"
		Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.変数
		Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.rdoDo.Location = New System.Drawing.Point(15, 34)
		Me.rdoDo.Name = "rdoDo"
		Me.rdoDo.RefreshWindow = Nothing
		Me.rdoDo.Size = New System.Drawing.Size(78, 22)
		Me.rdoDo.TabIndex = 5
		Me.rdoDo.TabStop = True
		Me.rdoDo.Text = "する"
		Me.rdoDo.TextIdent = "Do"
		Me.rdoDo.TransparentBackground = True
		Me.rdoDo.UnitNo = -1
		Me.rdoDo.UseVisualStyleBackColor = False
		Me.rdoDo.Value = 0
		'
		'lblMidLenX
		'
		Me.lblMidLenX.DataIdent = ""
		Me.lblMidLenX.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblMidLenX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblMidLenX.Location = New System.Drawing.Point(50, 102)
		Me.lblMidLenX.Name = "lblMidLenX"
		Me.lblMidLenX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMidLenX.RefreshWindow = Nothing
		Me.lblMidLenX.Size = New System.Drawing.Size(15, 20)
		Me.lblMidLenX.StopChangeEvent = True
		Me.lblMidLenX.TabIndex = 70
		Me.lblMidLenX.Text = "X"
		Me.lblMidLenX.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMidLenX.TextIdent = "X"
		Me.lblMidLenX.TransparentBackground = True
		Me.lblMidLenX.UnitNo = -1
		'
		'lblOutLenX
		'
		Me.lblOutLenX.DataIdent = ""
		Me.lblOutLenX.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblOutLenX.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblOutLenX.Location = New System.Drawing.Point(50, 31)
		Me.lblOutLenX.Name = "lblOutLenX"
		Me.lblOutLenX.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblOutLenX.RefreshWindow = Nothing
		Me.lblOutLenX.Size = New System.Drawing.Size(15, 20)
		Me.lblOutLenX.StopChangeEvent = True
		Me.lblOutLenX.TabIndex = 68
		Me.lblOutLenX.Text = "X"
		Me.lblOutLenX.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblOutLenX.TextIdent = "X"
		Me.lblOutLenX.TransparentBackground = True
		Me.lblOutLenX.UnitNo = -1
		'
		'lblMidLenY
		'
		Me.lblMidLenY.DataIdent = ""
		Me.lblMidLenY.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblMidLenY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblMidLenY.Location = New System.Drawing.Point(180, 102)
		Me.lblMidLenY.Name = "lblMidLenY"
		Me.lblMidLenY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMidLenY.RefreshWindow = Nothing
		Me.lblMidLenY.Size = New System.Drawing.Size(15, 20)
		Me.lblMidLenY.StopChangeEvent = True
		Me.lblMidLenY.TabIndex = 63
		Me.lblMidLenY.Text = "Y"
		Me.lblMidLenY.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMidLenY.TextIdent = "Y"
		Me.lblMidLenY.TransparentBackground = True
		Me.lblMidLenY.UnitNo = -1
		'
		'lblMidLen
		'
		Me.lblMidLen.DataIdent = ""
		Me.lblMidLen.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblMidLen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblMidLen.Location = New System.Drawing.Point(5, 102)
		Me.lblMidLen.Name = "lblMidLen"
		Me.lblMidLen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMidLen.RefreshWindow = Nothing
		Me.lblMidLen.Size = New System.Drawing.Size(45, 20)
		Me.lblMidLen.StopChangeEvent = True
		Me.lblMidLen.TabIndex = 61
		Me.lblMidLen.Text = "長さ :"
		Me.lblMidLen.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMidLen.TextIdent = "Len"
		Me.lblMidLen.TransparentBackground = True
		Me.lblMidLen.UnitNo = -1
		'
		'lblOutLenY
		'
		Me.lblOutLenY.DataIdent = ""
		Me.lblOutLenY.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblOutLenY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblOutLenY.Location = New System.Drawing.Point(187, 31)
		Me.lblOutLenY.Name = "lblOutLenY"
		Me.lblOutLenY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblOutLenY.RefreshWindow = Nothing
		Me.lblOutLenY.Size = New System.Drawing.Size(15, 20)
		Me.lblOutLenY.StopChangeEvent = True
		Me.lblOutLenY.TabIndex = 53
		Me.lblOutLenY.Text = "Y"
		Me.lblOutLenY.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblOutLenY.TextIdent = "Y"
		Me.lblOutLenY.TransparentBackground = True
		Me.lblOutLenY.UnitNo = -1
		'
		'lblOutLen
		'
		Me.lblOutLen.DataIdent = ""
		Me.lblOutLen.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblOutLen.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblOutLen.Location = New System.Drawing.Point(5, 31)
		Me.lblOutLen.Name = "lblOutLen"
		Me.lblOutLen.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblOutLen.RefreshWindow = Nothing
		Me.lblOutLen.Size = New System.Drawing.Size(45, 20)
		Me.lblOutLen.StopChangeEvent = True
		Me.lblOutLen.TabIndex = 50
		Me.lblOutLen.Text = "長さ :"
		Me.lblOutLen.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblOutLen.TextIdent = "Len"
		Me.lblOutLen.TransparentBackground = True
		Me.lblOutLen.UnitNo = -1
		'
		'lblMidSide
		'
		Me.lblMidSide.DataIdent = ""
		Me.lblMidSide.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblMidSide.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblMidSide.Location = New System.Drawing.Point(5, 78)
		Me.lblMidSide.Name = "lblMidSide"
		Me.lblMidSide.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblMidSide.RefreshWindow = Nothing
		Me.lblMidSide.Size = New System.Drawing.Size(55, 15)
		Me.lblMidSide.StopChangeEvent = True
		Me.lblMidSide.TabIndex = 59
		Me.lblMidSide.Text = "中抜き :"
		Me.lblMidSide.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblMidSide.TextIdent = "MidSide"
		Me.lblMidSide.TransparentBackground = True
		Me.lblMidSide.UnitNo = -1
		'
		'lblOutSide
		'
		Me.lblOutSide.DataIdent = ""
		Me.lblOutSide.DataType = FZ_CustomControl.DATATYPE.定数
		Me.lblOutSide.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
		Me.lblOutSide.Location = New System.Drawing.Point(5, 7)
		Me.lblOutSide.Name = "lblOutSide"
		Me.lblOutSide.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
		Me.lblOutSide.RefreshWindow = Nothing
		Me.lblOutSide.Size = New System.Drawing.Size(55, 15)
		Me.lblOutSide.StopChangeEvent = True
		Me.lblOutSide.TabIndex = 58
		Me.lblOutSide.Text = "外枠 :"
		Me.lblOutSide.TextAlign = System.Drawing.ContentAlignment.TopLeft
		Me.lblOutSide.TextIdent = "OutSide"
		Me.lblOutSide.TransparentBackground = True
		Me.lblOutSide.UnitNo = -1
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
		Me.tabModel.ResumeLayout(False)
		Me.grpColorSet.ResumeLayout(False)
		Me.grpInputType.ResumeLayout(False)
		Me.grpShowSetting.ResumeLayout(False)
		Me.grpModelDetail.ResumeLayout(False)
		Me.GroupPanel4.ResumeLayout(False)
		Me.GroupPanel3.ResumeLayout(False)
		Me.GroupPanel1.ResumeLayout(False)
		Me.grpImageRegist.ResumeLayout(False)
		Me.grpModelCreate.ResumeLayout(False)
		Me.grpMidPositionSet.ResumeLayout(False)
		Me.grpColour.ResumeLayout(False)
		Me.grpGraphicType.ResumeLayout(False)
		Me.grpDiamond.ResumeLayout(False)
		Me.grpRectangle.ResumeLayout(False)
		Me.grpCircle.ResumeLayout(False)
		Me.grpCross.ResumeLayout(False)
		Me.grpFigsetModel.ResumeLayout(False)
		Me.tabRegion.ResumeLayout(False)
		Me.tabDetectPoint.ResumeLayout(False)
		Me.grpDetUnit.ResumeLayout(False)
		Me.grpDetType.ResumeLayout(False)
		Me.grpPos.ResumeLayout(False)
		Me.tabRefPoint.ResumeLayout(False)
		Me.grpOutPutValue.ResumeLayout(False)
		Me.grpRefUnit.ResumeLayout(False)
		Me.grpRefType.ResumeLayout(False)
		Me.grpRefPos.ResumeLayout(False)
		Me.tabMeasParam.ResumeLayout(False)
		Me.grpMeasShowSetting.ResumeLayout(False)
		Me.grpDetailCondition.ResumeLayout(False)
		Me.GroupPanel2.ResumeLayout(False)
		Me.grpJudgeCondition.ResumeLayout(False)
		Me.tabOutput.ResumeLayout(False)
		Me.grpTotalJudge.ResumeLayout(False)
		Me.ResumeLayout(False)

	End Sub

End Class
