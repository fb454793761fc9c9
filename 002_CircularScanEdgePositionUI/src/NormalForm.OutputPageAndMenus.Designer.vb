Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "Windows フォーム デザイナで生成されたコード "

    '----------フォームデザイン部分----------
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponentPart4()
        '
        'lblMeasMaxRadius
        '
        Me.lblMeasMaxRadius.RefreshWindow = Nothing
        Me.lblMeasMaxRadius.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasMaxRadius.StopChangeEvent = True
        Me.lblMeasMaxRadius.TabIndex = 2
        Me.lblMeasMaxRadius.Text = "0"
        Me.lblMeasMaxRadius.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasMaxRadius.TextIdent = ""
        Me.lblMeasMaxRadius.TransparentBackground = True
        Me.lblMeasMaxRadius.UnitNo = -1
        '
        'lblMeasCenterY
        '
        Me.lblMeasCenterY.DataIdent = ""
        Me.lblMeasCenterY.DataType = FZ_CustomControl.DATATYPE.DataTypeNone
        Me.lblMeasCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeasCenterY.Location = New System.Drawing.Point(200, 75)
        Me.lblMeasCenterY.Name = "lblMeasCenterY"
        Me.lblMeasCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeasCenterY.RefreshWindow = Nothing
        Me.lblMeasCenterY.Size = New System.Drawing.Size(120, 17)
        Me.lblMeasCenterY.StopChangeEvent = True
        Me.lblMeasCenterY.TabIndex = 5
        Me.lblMeasCenterY.Text = "0"
        Me.lblMeasCenterY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeasCenterY.TextIdent = ""
        Me.lblMeasCenterY.TransparentBackground = True
        Me.lblMeasCenterY.UnitNo = -1
        '
        'lblCenterY
        '
        Me.lblCenterY.DataIdent = ""
        Me.lblCenterY.DataType = FZ_CustomControl.DATATYPE.DataTypeNone
        Me.lblCenterY.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblCenterY.Location = New System.Drawing.Point(17, 75)
        Me.lblCenterY.Name = "lblCenterY"
        Me.lblCenterY.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblCenterY.RefreshWindow = Nothing
        Me.lblCenterY.Size = New System.Drawing.Size(140, 17)
        Me.lblCenterY.StopChangeEvent = True
        Me.lblCenterY.TabIndex = 4
        Me.lblCenterY.Text = "中心座標Y : "
        Me.lblCenterY.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblCenterY.TextIdent = "lCenterY"
        Me.lblCenterY.TransparentBackground = True
        Me.lblCenterY.UnitNo = -1
        '
        'tabMenuOutput
        '
        Me.tabMenuOutput.Controls.Add(Me.coorsetOutput)
        Me.tabMenuOutput.Controls.Add(Me.grpTotalJudge)
        Me.tabMenuOutput.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuOutput.Name = "tabMenuOutput"
        Me.tabMenuOutput.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuOutput.TabIndex = 6
        Me.tabMenuOutput.Text = "出力パラメータ"
        '
        'coorsetOutput
        '
        Me.coorsetOutput.CalibrationMode = 0
        Me.coorsetOutput.CalibrationModeSupport = False
        Me.coorsetOutput.CoordinateData = 0
        Me.coorsetOutput.DataIdent = ""
        Me.coorsetOutput.DataIdentCalibrationMode = "calibration"
        Me.coorsetOutput.DataIdentPositionMode = "outputCoordinate"
        Me.coorsetOutput.DataType = FZ_CustomControl.DATATYPE.DataTypeInteger
        Me.coorsetOutput.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.coorsetOutput.ForeColor = System.Drawing.Color.Black
        Me.coorsetOutput.Location = New System.Drawing.Point(13, 15)
        Me.coorsetOutput.Name = "coorsetOutput"
        Me.coorsetOutput.RefreshWindow = Nothing
        Me.coorsetOutput.ScrollMode = 0
        Me.coorsetOutput.ScrollModeSupport = False
        Me.coorsetOutput.Size = New System.Drawing.Size(341, 145)
        Me.coorsetOutput.StopChangeEvent = True
        Me.coorsetOutput.TabIndex = 13
        Me.coorsetOutput.TextIdent = ""
        Me.coorsetOutput.TransparentBackground = True
        Me.coorsetOutput.UnitNo = -1
        '
        'grpTotalJudge
        '
        Me.grpTotalJudge.Controls.Add(Me.rdoDoNot)
        Me.grpTotalJudge.Controls.Add(Me.rdoDo)
        Me.grpTotalJudge.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpTotalJudge.FrameWidth = 2
        Me.grpTotalJudge.Location = New System.Drawing.Point(13, 166)
        Me.grpTotalJudge.Name = "grpTotalJudge"
        Me.grpTotalJudge.Size = New System.Drawing.Size(341, 78)
        Me.grpTotalJudge.TabIndex = 14
        Me.grpTotalJudge.TextIdent = "Reflect"
        Me.grpTotalJudge.TitleColor = System.Drawing.Color.Black
        Me.grpTotalJudge.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpTotalJudge.TitleText = "総合判定反映"
        Me.grpTotalJudge.TransparentBackground = False
        '
        'rdoDoNot
        '
        Me.rdoDoNot.Checked = True
        Me.rdoDoNot.DataIdent = "overallJudge"
        Me.rdoDoNot.DataType = FZ_CustomControl.DATATYPE.DataTypeInteger
        Me.rdoDoNot.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDoNot.Location = New System.Drawing.Point(199, 34)
        Me.rdoDoNot.Name = "rdoDoNot"
        Me.rdoDoNot.RefreshWindow = Nothing
        Me.rdoDoNot.Size = New System.Drawing.Size(80, 25)
        Me.rdoDoNot.TabIndex = 21
        Me.rdoDoNot.TabStop = True
        Me.rdoDoNot.Text = "しない"
        Me.rdoDoNot.TextIdent = "DoNot"
        Me.rdoDoNot.TransparentBackground = True
        Me.rdoDoNot.UnitNo = -1
        Me.rdoDoNot.Value = 1
        '
        'rdoDo
        '
        Me.rdoDo.Checked = True
        Me.rdoDo.DataIdent = "overallJudge"
        Me.rdoDo.DataType = FZ_CustomControl.DATATYPE.DataTypeInteger
        Me.rdoDo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDo.Location = New System.Drawing.Point(15, 34)
        Me.rdoDo.Name = "rdoDo"
        Me.rdoDo.RefreshWindow = Nothing
        Me.rdoDo.Size = New System.Drawing.Size(80, 25)
        Me.rdoDo.TabIndex = 20
        Me.rdoDo.TabStop = True
        Me.rdoDo.Text = "する"
        Me.rdoDo.TextIdent = "Do"
        Me.rdoDo.TransparentBackground = True
        Me.rdoDo.UnitNo = -1
        Me.rdoDo.Value = 0
        '
        'ContextAreaEnabled
        '
        Me.ContextAreaEnabled.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.MenuItemTitle, Me.MenuItemOff, Me.MenuItemOn})
        '
        'MenuItemTitle
        '
        Me.MenuItemTitle.Enabled = False
        Me.MenuItemTitle.Index = 0
        Me.MenuItemTitle.Text = "エッジ計測"
        '
        'MenuItemOff
        '
        Me.MenuItemOff.Index = 1
        Me.MenuItemOff.Text = "計測無効"
        '
        'MenuItemOn
        '
        Me.MenuItemOn.Index = 2
        Me.MenuItemOn.Text = "計測有効"
        '
        'ContextAreaEnabled2
        '
        Me.ContextAreaEnabled2.MenuItems.AddRange(New System.Windows.Forms.MenuItem() {Me.paramName})
        '
        'paramName
        '
        Me.paramName.Index = 0
        Me.paramName.Text = "paramName"
        '
        'imgMainToolStrip
        '
        Me.imgMainToolStrip.DataIdent = ""
        Me.imgMainToolStrip.DataType = FZ_CustomControl.DATATYPE.DataTypeNone
        Me.imgMainToolStrip.HandMode = False
        Me.imgMainToolStrip.ImageWindow = Me.imgMain
        Me.imgMainToolStrip.Location = New System.Drawing.Point(373, 483)
        Me.imgMainToolStrip.Margin = New System.Windows.Forms.Padding(48, 24, 48, 24)
        Me.imgMainToolStrip.MoveLength = 20
        Me.imgMainToolStrip.MoveMode = False
        Me.imgMainToolStrip.Name = "imgMainToolStrip"
        Me.imgMainToolStrip.RefreshWindow = Nothing
        Me.imgMainToolStrip.Size = New System.Drawing.Size(640, 31)
        Me.imgMainToolStrip.StopChangeEvent = True
        Me.imgMainToolStrip.TabIndex = 7
        Me.imgMainToolStrip.TextIdent = ""
        Me.imgMainToolStrip.ThumbnailVisible = False
        Me.imgMainToolStrip.TransparentBackground = True
        Me.imgMainToolStrip.UnitNo = -1
        Me.imgMainToolStrip.ZoomMax = 16.0R
        Me.imgMainToolStrip.ZoomMin = 0.01R
        Me.imgMainToolStrip.ZoomRatio = 0.1R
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
        Me.tabMenuArea.ResumeLayout(False)
        CType(Me.picLine1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpMeasureAreaSet.ResumeLayout(False)
        CType(Me.picLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpRegionSet.ResumeLayout(False)
        Me.grpDisplay.ResumeLayout(False)
        Me.grpBeforeMeasure.ResumeLayout(False)
        Me.grpAreaSet.ResumeLayout(False)
        CType(Me.picStartLine, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpDirection.ResumeLayout(False)
        Me.tabMenuColor.ResumeLayout(False)
        Me.grpEdgeColor.ResumeLayout(False)
        Me.grpDetection.ResumeLayout(False)
        Me.tabMenuStdPos.ResumeLayout(False)
        Me.grpRefType.ResumeLayout(False)
        Me.grpOutPutValue.ResumeLayout(False)
        Me.grpRefUnit.ResumeLayout(False)
        Me.grpStandard.ResumeLayout(False)
        Me.tabMenuParaC.ResumeLayout(False)
        Me.grpRegionData.ResumeLayout(False)
        Me.grpDispArea.ResumeLayout(False)
        Me.grpNoise.ResumeLayout(False)
        CType(Me.picNoise, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpParameter.ResumeLayout(False)
        Me.grpColorDif.ResumeLayout(False)
        CType(Me.picEdge, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tabMenuParaM.ResumeLayout(False)
        Me.grpParameterM.ResumeLayout(False)
        Me.grpDiff.ResumeLayout(False)
        Me.grpProj.ResumeLayout(False)
        Me.grpMeasureType.ResumeLayout(False)
        Me.tabMenuJudge.ResumeLayout(False)
        Me.grpCenterCalc.ResumeLayout(False)
        Me.grpJudge.ResumeLayout(False)
        Me.tabMenuOutput.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
