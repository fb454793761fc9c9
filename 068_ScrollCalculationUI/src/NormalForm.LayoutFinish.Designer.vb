Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart12()
        '
        'LabelEx7
        '
        Me.LabelEx7.DataType = FZ_CustomControl.DATATYPE.STR_X
        Me.LabelEx7.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx7.Location = New System.Drawing.Point(13, 159)
        Me.LabelEx7.Name = "LabelEx7"
        Me.LabelEx7.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx7.RefreshWindow = Nothing
        Me.LabelEx7.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx7.StopChangeEvent = True
        Me.LabelEx7.TabIndex = 29
        Me.LabelEx7.Text = "R軸移動量 ："
        Me.LabelEx7.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx7.TextIdent = "MovedR"
        Me.LabelEx7.TransparentBackground = True
        Me.LabelEx7.UnitNo = -1
        '
        'LabelEx8
        '
        Me.LabelEx8.DataIdent = ""
        Me.LabelEx8.DataType = FZ_CustomControl.DATATYPE.STR_X
        Me.LabelEx8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx8.Location = New System.Drawing.Point(13, Me.LOCATION_T)
        Me.LabelEx8.Name = "LabelEx8"
        Me.LabelEx8.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx8.RefreshWindow = Nothing
        Me.LabelEx8.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx8.StopChangeEvent = True
        Me.LabelEx8.TabIndex = 27
        Me.LabelEx8.Text = "W軸移動量 ："
        Me.LabelEx8.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx8.TextIdent = "MovedW"
        Me.LabelEx8.TransparentBackground = True
        Me.LabelEx8.UnitNo = -1
        '
        'LabelEx9
        '
        Me.LabelEx9.DataIdent = ""
        Me.LabelEx9.DataType = FZ_CustomControl.DATATYPE.STR_X
        Me.LabelEx9.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx9.Location = New System.Drawing.Point(13, Me.LOCATION_Y)
        Me.LabelEx9.Name = "LabelEx9"
        Me.LabelEx9.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx9.RefreshWindow = Nothing
        Me.LabelEx9.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx9.StopChangeEvent = True
        Me.LabelEx9.TabIndex = 26
        Me.LabelEx9.Text = "V軸移動量 ："
        Me.LabelEx9.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx9.TextIdent = "MovedV"
        Me.LabelEx9.TransparentBackground = True
        Me.LabelEx9.UnitNo = -1
        '
        'LabelEx10
        '
        Me.LabelEx10.DataIdent = ""
        Me.LabelEx10.DataType = FZ_CustomControl.DATATYPE.STR_X
        Me.LabelEx10.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx10.Location = New System.Drawing.Point(13, 29)
        Me.LabelEx10.Name = "LabelEx10"
        Me.LabelEx10.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx10.RefreshWindow = Nothing
        Me.LabelEx10.Size = New System.Drawing.Size(121, 20)
        Me.LabelEx10.StopChangeEvent = True
        Me.LabelEx10.TabIndex = 25
        Me.LabelEx10.Text = "U軸移動量 ："
        Me.LabelEx10.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx10.TextIdent = "MovedU"
        Me.LabelEx10.TransparentBackground = True
        Me.LabelEx10.UnitNo = -1
        '
        'CheckBoxEx1
        '
        Me.CheckBoxEx1.DataIdent = "referenceSetting"
        Me.CheckBoxEx1.DataType = FZ_CustomControl.DATATYPE.LONG_DATA
        Me.CheckBoxEx1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.CheckBoxEx1.Location = New System.Drawing.Point(119, 277)
        Me.CheckBoxEx1.Name = "CheckBoxEx1"
        Me.CheckBoxEx1.RefreshWindow = Nothing
        Me.CheckBoxEx1.Size = New System.Drawing.Size(235, 21)
        Me.CheckBoxEx1.TabIndex = 34
        Me.CheckBoxEx1.Text = "外部機器の可動範囲を参照する"
        Me.CheckBoxEx1.TextIdent = "chkRefData"
        Me.CheckBoxEx1.UnitNo = -1
        Me.CheckBoxEx1.ValueOff = 0
        Me.CheckBoxEx1.ValueOn = 1
        '
        'ImageButton1
        '
        Me.ImageButton1.BorderColor = System.Drawing.Color.Empty
        Me.ImageButton1.ButtonStyle = FZ_CustomControl.ButtonStyle.NORMAL_BUTTON
        Me.ImageButton1.DataIdent = ""
        Me.ImageButton1.DataType = FZ_CustomControl.DATATYPE.STR_X
        Me.ImageButton1.DropDownMenu = Nothing
        Me.ImageButton1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.ImageButton1.Icon = Nothing
        Me.ImageButton1.IconDisabled = Nothing
        Me.ImageButton1.ImageDisabled = Nothing
        Me.ImageButton1.ImageEnabledOFF = Nothing
        Me.ImageButton1.ImageEnabledON = Nothing
        Me.ImageButton1.Location = New System.Drawing.Point(286, 15)
        Me.ImageButton1.Name = "ImageButton1"
        Me.ImageButton1.RefreshWindow = Nothing
        Me.ImageButton1.Size = New System.Drawing.Size(68, 25)
        Me.ImageButton1.StopChangeEvent = True
        Me.ImageButton1.TabIndex = 32
        Me.ImageButton1.Text = "計測"
        Me.ImageButton1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ImageButton1.TextIdent = "Measure"
        Me.ImageButton1.TransparentBackground = False
        Me.ImageButton1.UnitNo = -1
        '
        'LabelEx75
        '
        Me.LabelEx75.DataIdent = ""
        Me.LabelEx75.DataType = FZ_CustomControl.DATATYPE.STR_X
        Me.LabelEx75.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!, System.Drawing.FontStyle.Regular)
        Me.LabelEx75.Location = New System.Drawing.Point(26, 20)
        Me.LabelEx75.Name = "LabelEx75"
        Me.LabelEx75.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.LabelEx75.RefreshWindow = Nothing
        Me.LabelEx75.Size = New System.Drawing.Size(258, 20)
        Me.LabelEx75.StopChangeEvent = True
        Me.LabelEx75.TabIndex = 31
        Me.LabelEx75.Text = "この処理項目をテスト計測する"
        Me.LabelEx75.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.LabelEx75.TextIdent = "CalcInfo"
        Me.LabelEx75.TransparentBackground = True
        Me.LabelEx75.UnitNo = -1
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
        Me.grpDataXYZWPR.ResumeLayout(False)
        Me.grpParamXYZWPR.ResumeLayout(False)
        Me.grpDataXorY.ResumeLayout(False)
        Me.grpDataXT.ResumeLayout(False)
        Me.grpDataXYL.ResumeLayout(False)
        Me.grpParam1.ResumeLayout(False)
        Me.grpDataXYT.ResumeLayout(False)
        Me.grpMachineSetting.ResumeLayout(False)
        Me.grpDataXYZR.ResumeLayout(False)
        Me.grpPickPlaceParamXYZR.ResumeLayout(False)
        Me.grpGripCorrectParamXYZR.ResumeLayout(False)
        Me.grpDataXYZ.ResumeLayout(False)
        Me.grpDataXY.ResumeLayout(False)
        Me.grpDataXL.ResumeLayout(False)
        Me.grpParam7.ResumeLayout(False)
        Me.grpDataUVW.ResumeLayout(False)
        Me.grpAxisKind1.ResumeLayout(False)
        Me.grpAxisSetting1.ResumeLayout(False)
        Me.grpCoordSetting1.ResumeLayout(False)
        Me.grpDataUVWR.ResumeLayout(False)
        Me.grpAxisKind2.ResumeLayout(False)
        Me.grpAxisSetting2.ResumeLayout(False)
        Me.grpCoordSetting2.ResumeLayout(False)
        Me.tabMenu2.ResumeLayout(False)
        Me.grpCurrentSettingXYZWPR.ResumeLayout(False)
        Me.grpCurrentSettingXorY.ResumeLayout(False)
        Me.grpCurrentSettingXT.ResumeLayout(False)
        Me.grpMeasOffsetSetting.ResumeLayout(False)
        Me.grpStdOffsetSetting.ResumeLayout(False)
        Me.grpCurrentSettingXY.ResumeLayout(False)
        Me.grpCurrentSettingXYT.ResumeLayout(False)
        Me.grpCurrentSettingUVW.ResumeLayout(False)
        Me.grpCurrentSettingUVWR.ResumeLayout(False)
        Me.grpMeasOffsetSettingXY.ResumeLayout(False)
        Me.grpStdOffsetSettingXY.ResumeLayout(False)
        Me.grpStdSettingXY.ResumeLayout(False)
        Me.grpMeasSettingXY.ResumeLayout(False)
        Me.grpStdSetting.ResumeLayout(False)
        Me.grpMeasSetting.ResumeLayout(False)
        Me.tabJudge.ResumeLayout(False)
        Me.grpJudgeXYZWPR.ResumeLayout(False)
        Me.grpJudgeXY.ResumeLayout(False)
        Me.grpJudgeXYL.ResumeLayout(False)
        Me.grpJudgeXYT.ResumeLayout(False)
        Me.grpJudgeUVW.ResumeLayout(False)
        Me.grpJudgeUVWR.ResumeLayout(False)
        Me.tabMenu3.ResumeLayout(False)
        Me.grpOutPara.ResumeLayout(False)
        Me.grpTotalJudge.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

End Class
