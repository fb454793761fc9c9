Option Strict Off
Option Explicit On 

Imports System.Math

Imports FZ_CustomControl
Imports FZ_Common.FzConst
Imports FZ_CommonDataManager
Imports FZ_CommonError.ErrorUtility

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'rdDynamicMask
        '
        Me.rdDynamicMask.RefreshWindow = Nothing
        Me.rdDynamicMask.Size = New System.Drawing.Size(116, 21)
        Me.rdDynamicMask.TabIndex = 13
        Me.rdDynamicMask.Text = "動的マスク"
        Me.rdDynamicMask.TextIdent = ""
        Me.rdDynamicMask.TransparentBackground = True
        Me.rdDynamicMask.UnitNo = -1
        Me.rdDynamicMask.Value = 1
        '
        'grpDynMask
        '
        Me.grpDynMask.Controls.Add(Me.lblDynErrorMes)
        Me.grpDynMask.Controls.Add(Me.vscDynImageNum)
        Me.grpDynMask.Controls.Add(Me.lblDynUnitNo)
        Me.grpDynMask.Controls.Add(Me.lalDynImgNo)
        Me.grpDynMask.Controls.Add(Me.ucbDynMaskUnit)
        Me.grpDynMask.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpDynMask.FrameWidth = 2
        Me.grpDynMask.Location = New System.Drawing.Point(13, 77)
        Me.grpDynMask.Name = "grpDynMask"
        Me.grpDynMask.Size = New System.Drawing.Size(341, 118)
        Me.grpDynMask.TabIndex = 33
        Me.grpDynMask.TextIdent = ""
        Me.grpDynMask.TitleColor = System.Drawing.Color.Black
        Me.grpDynMask.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpDynMask.TitleText = "ユニット参照"
        Me.grpDynMask.TransparentBackground = False
        '
        'lblDynErrorMes
        '
        Me.lblDynErrorMes.DataIdent = ""
        Me.lblDynErrorMes.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblDynErrorMes.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDynErrorMes.Location = New System.Drawing.Point(12, 92)
        Me.lblDynErrorMes.Name = "lblDynErrorMes"
        Me.lblDynErrorMes.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDynErrorMes.RefreshWindow = Nothing
        Me.lblDynErrorMes.Size = New System.Drawing.Size(300, 20)
        Me.lblDynErrorMes.StopChangeEvent = True
        Me.lblDynErrorMes.TabIndex = 24
        Me.lblDynErrorMes.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDynErrorMes.TextIdent = ""
        Me.lblDynErrorMes.TransparentBackground = True
        Me.lblDynErrorMes.UnitNo = -1
        '
        'vscDynImageNum
        '
        Me.vscDynImageNum.AdjustMode = FZ_CustomControl.ARRAYSTYLE.NOTARRAY
        Me.vscDynImageNum.DataIdent = "DynImageNo"
        Me.vscDynImageNum.DataType = FZ_CustomControl.DATATYPE.RadioButton
        Me.vscDynImageNum.DecimalDigits = 0
        Me.vscDynImageNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.vscDynImageNum.Interval = 100
        Me.vscDynImageNum.Location = New System.Drawing.Point(189, 55)
        Me.vscDynImageNum.MaxValue = 20.0R
        Me.vscDynImageNum.MinValue = 0.0R
        Me.vscDynImageNum.Name = "vscDynImageNum"
        Me.vscDynImageNum.PushChange = 1.0R
        Me.vscDynImageNum.PushMargin = 500
        Me.vscDynImageNum.RefreshWindow = Nothing
        Me.vscDynImageNum.Size = New System.Drawing.Size(132, 25)
        Me.vscDynImageNum.StopChangeEvent = True
        Me.vscDynImageNum.TabIndex = 23
        Me.vscDynImageNum.Text = "ValueSetControl2"
        Me.vscDynImageNum.TextIdent = ""
        Me.vscDynImageNum.TransparentBackground = True
        Me.vscDynImageNum.UnitNo = -1
        Me.vscDynImageNum.Value = 0.0R
        '
        'lblDynUnitNo
        '
        Me.lblDynUnitNo.DataIdent = ""
        Me.lblDynUnitNo.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblDynUnitNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblDynUnitNo.Location = New System.Drawing.Point(12, 29)
        Me.lblDynUnitNo.Name = "lblDynUnitNo"
        Me.lblDynUnitNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblDynUnitNo.RefreshWindow = Nothing
        Me.lblDynUnitNo.Size = New System.Drawing.Size(120, 20)
        Me.lblDynUnitNo.StopChangeEvent = True
        Me.lblDynUnitNo.TabIndex = 18
        Me.lblDynUnitNo.Text = "ユニット番号 :"
        Me.lblDynUnitNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblDynUnitNo.TextIdent = ""
        Me.lblDynUnitNo.TransparentBackground = True
        Me.lblDynUnitNo.UnitNo = -1
        '
        'lalDynImgNo
        '
        Me.lalDynImgNo.DataIdent = ""
        Me.lalDynImgNo.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lalDynImgNo.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lalDynImgNo.Location = New System.Drawing.Point(12, 61)
        Me.lalDynImgNo.Name = "lalDynImgNo"
        Me.lalDynImgNo.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lalDynImgNo.RefreshWindow = Nothing
        Me.lalDynImgNo.Size = New System.Drawing.Size(138, 20)
        Me.lalDynImgNo.StopChangeEvent = True
        Me.lalDynImgNo.TabIndex = 14
        Me.lalDynImgNo.Text = "画像データ番号 :"
        Me.lalDynImgNo.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lalDynImgNo.TextIdent = ""
        Me.lalDynImgNo.TransparentBackground = True
        Me.lalDynImgNo.UnitNo = -1
        '
        'ucbDynMaskUnit
        '
        Me.ucbDynMaskUnit.DataIdent = "DynUnitNo"
        Me.ucbDynMaskUnit.DataType = FZ_CustomControl.DATATYPE.COMBOBOX
        Me.ucbDynMaskUnit.FilterCategories = New Integer() {2}
        Me.ucbDynMaskUnit.FilterCategory = 0
        Me.ucbDynMaskUnit.FilterItemName = "FineMatchingAnalysisAI"
        Me.ucbDynMaskUnit.ItemNo = -1
        Me.ucbDynMaskUnit.Location = New System.Drawing.Point(147, 25)
        Me.ucbDynMaskUnit.MaxUnitNo = -1
        Me.ucbDynMaskUnit.MinUnitNo = -1
        Me.ucbDynMaskUnit.Name = "ucbDynMaskUnit"
        Me.ucbDynMaskUnit.NothingString = ""
        Me.ucbDynMaskUnit.RefreshEnabled = True
        Me.ucbDynMaskUnit.RefreshWindow = Me.imgMain
        Me.ucbDynMaskUnit.Size = New System.Drawing.Size(174, 22)
        Me.ucbDynMaskUnit.StopChangeEvent = True
        Me.ucbDynMaskUnit.SupportNothing = True
        Me.ucbDynMaskUnit.TabIndex = 12
        Me.ucbDynMaskUnit.TextIdent = ""
        Me.ucbDynMaskUnit.TransparentBackground = True
        Me.ucbDynMaskUnit.UnitNo = -1
        '
        'colorsetMaskMake
        '
        Me.colorsetMaskMake.B = 0
        Me.colorsetMaskMake.ColorRangeSupport = True
        Me.colorsetMaskMake.CompactMode = False
        Me.colorsetMaskMake.DataIdent = ""
        Me.colorsetMaskMake.DataIdent_B = ""
        Me.colorsetMaskMake.DataIdent_G = ""
        Me.colorsetMaskMake.DataIdent_GB = ""
        Me.colorsetMaskMake.DataIdent_GG = ""
        Me.colorsetMaskMake.DataIdent_GR = ""
        Me.colorsetMaskMake.DataIdent_R = ""
        Me.colorsetMaskMake.DataType = FZ_CustomControl.DATATYPE.Label
        Me.colorsetMaskMake.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.colorsetMaskMake.G = 0
        Me.colorsetMaskMake.GB = 0
        Me.colorsetMaskMake.GG = 0
        Me.colorsetMaskMake.GR = 0
        Me.colorsetMaskMake.ImageWindow = Me.imgMain
        Me.colorsetMaskMake.Location = New System.Drawing.Point(13, 203)
        Me.colorsetMaskMake.Name = "colorsetMaskMake"
        Me.colorsetMaskMake.R = 0
        Me.colorsetMaskMake.RefreshWindow = Me.imgMain
        Me.colorsetMaskMake.Size = New System.Drawing.Size(225, 360)
        Me.colorsetMaskMake.StopChangeEvent = True
        Me.colorsetMaskMake.TabIndex = 27
        Me.colorsetMaskMake.Text = "ColorSetControl1"
        Me.colorsetMaskMake.TextIdent = ""
        Me.colorsetMaskMake.TransparentBackground = True
        Me.colorsetMaskMake.UnitNo = -1
        '
        'tabMenuJudege
        '
        Me.tabMenuJudege.Controls.Add(Me.btnMeassure)
        Me.tabMenuJudege.Controls.Add(Me.lblMeassurement)
        Me.tabMenuJudege.Controls.Add(Me.grpJudgeCondition)
        Me.tabMenuJudege.Controls.Add(Me.grpJudgeCondition2)
        Me.tabMenuJudege.Location = New System.Drawing.Point(4, 23)
        Me.tabMenuJudege.Name = "tabMenuJudege"
        Me.tabMenuJudege.Size = New System.Drawing.Size(1016, 701)
        Me.tabMenuJudege.TabIndex = 6
        Me.tabMenuJudege.Text = "判定条件"
        '
        'btnMeassure
        '
        Me.btnMeassure.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassure.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnMeassure.DataIdent = "autoMeasure"
        Me.btnMeassure.DataType = FZ_CustomControl.DATATYPE.RadioButton
        Me.btnMeassure.DropDownMenu = Nothing
        Me.btnMeassure.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeassure.Icon = Nothing
        Me.btnMeassure.IconDisabled = Nothing
        Me.btnMeassure.ImageDisabled = Nothing
        Me.btnMeassure.ImageEnabledOFF = Nothing
        Me.btnMeassure.ImageEnabledON = Nothing
        Me.btnMeassure.Location = New System.Drawing.Point(226, 14)
        Me.btnMeassure.Name = "btnMeassure"
        Me.btnMeassure.RefreshWindow = Nothing
        Me.btnMeassure.Size = New System.Drawing.Size(94, 24)
        Me.btnMeassure.StopChangeEvent = True
        Me.btnMeassure.TabIndex = 54
        Me.btnMeassure.Text = "計測"
        Me.btnMeassure.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeassure.TextIdent = ""
        Me.btnMeassure.TransparentBackground = False
        Me.btnMeassure.UnitNo = -1
        '
        'lblMeassurement
        '
        Me.lblMeassurement.DataIdent = ""
        Me.lblMeassurement.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblMeassurement.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeassurement.Location = New System.Drawing.Point(13, 20)
        Me.lblMeassurement.Name = "lblMeassurement"
        Me.lblMeassurement.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurement.RefreshWindow = Nothing
        Me.lblMeassurement.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurement.StopChangeEvent = True
        Me.lblMeassurement.TabIndex = 53
        Me.lblMeassurement.Text = "この処理項目をテスト計測する"
        Me.lblMeassurement.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurement.TextIdent = ""
        Me.lblMeassurement.TransparentBackground = True
        Me.lblMeassurement.UnitNo = -1
        '
        'grpJudgeCondition
        '
        Me.grpJudgeCondition.Controls.Add(Me.cbxJudgeCondition4)
        Me.grpJudgeCondition.Controls.Add(Me.cbxJudgeCondition3)
        Me.grpJudgeCondition.Controls.Add(Me.cbxJudgeCondition2)
        Me.grpJudgeCondition.Controls.Add(Me.cbxJudgeCondition1)
        Me.grpJudgeCondition.Controls.Add(Me.lblFeat3)
        Me.grpJudgeCondition.Controls.Add(Me.lblFeat2)
        Me.grpJudgeCondition.Controls.Add(Me.lblFeat1)
        Me.grpJudgeCondition.Controls.Add(Me.lblFeat0)
        Me.grpJudgeCondition.Controls.Add(Me.btnPage00)
        Me.grpJudgeCondition.Controls.Add(Me.btnPage01)
        Me.grpJudgeCondition.Controls.Add(Me.rbtJudgeExtDispPanel4)
        Me.grpJudgeCondition.Controls.Add(Me.rbtJudgeExtDispPanel3)
        Me.grpJudgeCondition.Controls.Add(Me.rbtJudgeExtDispPanel2)
        Me.grpJudgeCondition.Controls.Add(Me.rbtJudgeExtDispPanel1)
        Me.grpJudgeCondition.Controls.Add(Me.lbxJudgeV4)
        Me.grpJudgeCondition.Controls.Add(Me.lbxJudgeV3)
        Me.grpJudgeCondition.Controls.Add(Me.lbxJudgeV2)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMinNum4)
        Me.grpJudgeCondition.Controls.Add(Me.lbxJudgeV1)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMinNum3)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMinNum2)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMaxNum4)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMaxNum3)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMaxNum2)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeNum4)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMinNum1)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeNum3)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeNum2)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMinV4)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMaxNum1)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMinV3)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMinV2)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMaxV4)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeNum1)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMaxV3)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMaxV2)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMeasureV4)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMinV1)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMeasureV3)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMeasureV2)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMaxV1)
        Me.grpJudgeCondition.Controls.Add(Me.lblJudgeMeasureV1)
        Me.grpJudgeCondition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpJudgeCondition.FrameWidth = 2
        Me.grpJudgeCondition.Location = New System.Drawing.Point(13, 44)
        Me.grpJudgeCondition.Name = "grpJudgeCondition"
        Me.grpJudgeCondition.Size = New System.Drawing.Size(351, 540)
        Me.grpJudgeCondition.TabIndex = 55
        Me.grpJudgeCondition.TextIdent = "JudgeParam"
        Me.grpJudgeCondition.TitleColor = System.Drawing.Color.Black
        Me.grpJudgeCondition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpJudgeCondition.TitleText = "JudgeParam"
        Me.grpJudgeCondition.TransparentBackground = False
        '
        'cbxJudgeCondition4
        '
        Me.cbxJudgeCondition4.DataIdent = "featCond3"
        Me.cbxJudgeCondition4.DataType = FZ_CustomControl.DATATYPE.COMBOBOX
        Me.cbxJudgeCondition4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbxJudgeCondition4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbxJudgeCondition4.Location = New System.Drawing.Point(21, 372)
        Me.cbxJudgeCondition4.Name = "cbxJudgeCondition4"
        Me.cbxJudgeCondition4.RefreshWindow = Nothing
        Me.cbxJudgeCondition4.Size = New System.Drawing.Size(165, 21)
        Me.cbxJudgeCondition4.TabIndex = 0
        Me.cbxJudgeCondition4.UnitNo = -1
        '
        'cbxJudgeCondition3
        '
        Me.cbxJudgeCondition3.DataIdent = "featCond2"
        Me.cbxJudgeCondition3.DataType = FZ_CustomControl.DATATYPE.COMBOBOX
        Me.cbxJudgeCondition3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbxJudgeCondition3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbxJudgeCondition3.Location = New System.Drawing.Point(21, 256)
        Me.cbxJudgeCondition3.Name = "cbxJudgeCondition3"
        Me.cbxJudgeCondition3.RefreshWindow = Nothing
        Me.cbxJudgeCondition3.Size = New System.Drawing.Size(165, 21)
        Me.cbxJudgeCondition3.TabIndex = 0
        Me.cbxJudgeCondition3.UnitNo = -1
        '
        'cbxJudgeCondition2
        '
        Me.cbxJudgeCondition2.DataIdent = "featCond1"
        Me.cbxJudgeCondition2.DataType = FZ_CustomControl.DATATYPE.COMBOBOX
        Me.cbxJudgeCondition2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbxJudgeCondition2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbxJudgeCondition2.Location = New System.Drawing.Point(21, 143)
        Me.cbxJudgeCondition2.Name = "cbxJudgeCondition2"
        Me.cbxJudgeCondition2.RefreshWindow = Nothing
        Me.cbxJudgeCondition2.Size = New System.Drawing.Size(165, 21)
        Me.cbxJudgeCondition2.TabIndex = 0
        Me.cbxJudgeCondition2.UnitNo = -1
        '
        'cbxJudgeCondition1
        '
        Me.cbxJudgeCondition1.DataIdent = "featCond0"
        Me.cbxJudgeCondition1.DataType = FZ_CustomControl.DATATYPE.COMBOBOX
        Me.cbxJudgeCondition1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cbxJudgeCondition1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cbxJudgeCondition1.Location = New System.Drawing.Point(21, 28)
        Me.cbxJudgeCondition1.Name = "cbxJudgeCondition1"
        Me.cbxJudgeCondition1.RefreshWindow = Nothing
        Me.cbxJudgeCondition1.Size = New System.Drawing.Size(165, 21)
        Me.cbxJudgeCondition1.TabIndex = 0
        Me.cbxJudgeCondition1.UnitNo = -1
        '
        'lblFeat3
        '
        Me.lblFeat3.DataIdent = ""
        Me.lblFeat3.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblFeat3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat3.Location = New System.Drawing.Point(5, 376)
        Me.lblFeat3.Name = "lblFeat3"
        Me.lblFeat3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat3.RefreshWindow = Nothing
        Me.lblFeat3.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat3.StopChangeEvent = True
        Me.lblFeat3.TabIndex = 62
        Me.lblFeat3.Text = "3."
        Me.lblFeat3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat3.TextIdent = "Number3"
        Me.lblFeat3.TransparentBackground = True
        Me.lblFeat3.UnitNo = -1
        '
        'lblFeat2
        '
        Me.lblFeat2.DataIdent = ""
        Me.lblFeat2.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblFeat2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat2.Location = New System.Drawing.Point(5, 261)
        Me.lblFeat2.Name = "lblFeat2"
        Me.lblFeat2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat2.RefreshWindow = Nothing
        Me.lblFeat2.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat2.StopChangeEvent = True
        Me.lblFeat2.TabIndex = 61
        Me.lblFeat2.Text = "2."
        Me.lblFeat2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat2.TextIdent = "Number2"
        Me.lblFeat2.TransparentBackground = True
        Me.lblFeat2.UnitNo = -1
        '
        'lblFeat1
        '
        Me.lblFeat1.DataIdent = ""
        Me.lblFeat1.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblFeat1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat1.Location = New System.Drawing.Point(5, 147)
        Me.lblFeat1.Name = "lblFeat1"
        Me.lblFeat1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat1.RefreshWindow = Nothing
        Me.lblFeat1.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat1.StopChangeEvent = True
        Me.lblFeat1.TabIndex = 60
        Me.lblFeat1.Text = "1."
        Me.lblFeat1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat1.TextIdent = "Number1"
        Me.lblFeat1.TransparentBackground = True
        Me.lblFeat1.UnitNo = -1
        '
        'lblFeat0
        '
        Me.lblFeat0.DataIdent = ""
        Me.lblFeat0.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblFeat0.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblFeat0.Location = New System.Drawing.Point(5, 32)
        Me.lblFeat0.Name = "lblFeat0"
        Me.lblFeat0.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblFeat0.RefreshWindow = Nothing
        Me.lblFeat0.Size = New System.Drawing.Size(23, 18)
        Me.lblFeat0.StopChangeEvent = True
        Me.lblFeat0.TabIndex = 59
        Me.lblFeat0.Text = "0."
        Me.lblFeat0.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFeat0.TextIdent = "Number0"
        Me.lblFeat0.TransparentBackground = True
        Me.lblFeat0.UnitNo = -1
        '
        'btnPage00
        '
        Me.btnPage00.BorderColor = System.Drawing.Color.Empty
        Me.btnPage00.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnPage00.DataIdent = ""
        Me.btnPage00.DataType = FZ_CustomControl.DATATYPE.Label
        Me.btnPage00.DropDownMenu = Nothing
        Me.btnPage00.Enabled = False
        Me.btnPage00.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPage00.Icon = Nothing
        Me.btnPage00.IconDisabled = Nothing
        Me.btnPage00.ImageDisabled = Nothing
        Me.btnPage00.ImageEnabledOFF = Nothing
        Me.btnPage00.ImageEnabledON = Nothing
        Me.btnPage00.Location = New System.Drawing.Point(20, 490)
        Me.btnPage00.Name = "btnPage00"
        Me.btnPage00.RefreshWindow = Nothing
        Me.btnPage00.Size = New System.Drawing.Size(140, 35)
        Me.btnPage00.StopChangeEvent = True
        Me.btnPage00.TabIndex = 58
        Me.btnPage00.Text = "JudgePage00"
        Me.btnPage00.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPage00.TextIdent = "JudgePage0"
        Me.btnPage00.TransparentBackground = False
        Me.btnPage00.UnitNo = -1
        '
        'btnPage01
        '
        Me.btnPage01.BorderColor = System.Drawing.Color.Empty
        Me.btnPage01.ButtonStyle = FZ_CustomControl.ButtonStyle.Normal
        Me.btnPage01.DataIdent = ""
        Me.btnPage01.DataType = FZ_CustomControl.DATATYPE.Label
        Me.btnPage01.DropDownMenu = Nothing
        Me.btnPage01.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnPage01.Icon = Nothing
        Me.btnPage01.IconDisabled = Nothing
        Me.btnPage01.ImageDisabled = Nothing
        Me.btnPage01.ImageEnabledOFF = Nothing
        Me.btnPage01.ImageEnabledON = Nothing
        Me.btnPage01.Location = New System.Drawing.Point(193, 490)
        Me.btnPage01.Name = "btnPage01"
        Me.btnPage01.RefreshWindow = Nothing
        Me.btnPage01.Size = New System.Drawing.Size(140, 35)
        Me.btnPage01.StopChangeEvent = True
        Me.btnPage01.TabIndex = 58
        Me.btnPage01.Text = "JudgePage01"
        Me.btnPage01.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnPage01.TextIdent = "JudgePage1"
        Me.btnPage01.TransparentBackground = False
        Me.btnPage01.UnitNo = -1
        '
        'rbtJudgeExtDispPanel4
        '
        Me.rbtJudgeExtDispPanel4.Controls.Add(Me.rbtJudgeExtDisp4)
        Me.rbtJudgeExtDispPanel4.Location = New System.Drawing.Point(37, 420)
        Me.rbtJudgeExtDispPanel4.Name = "rbtJudgeExtDispPanel4"
        Me.rbtJudgeExtDispPanel4.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDispPanel4.TabIndex = 3
        '
        'rbtJudgeExtDisp4
        '
        Me.rbtJudgeExtDisp4.DataIdent = "featDisp3"
        Me.rbtJudgeExtDisp4.DataType = FZ_CustomControl.DATATYPE.RadioButton
        Me.rbtJudgeExtDisp4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtJudgeExtDisp4.Location = New System.Drawing.Point(0, 0)
        Me.rbtJudgeExtDisp4.Name = "rbtJudgeExtDisp4"
        Me.rbtJudgeExtDisp4.RefreshWindow = Nothing
        Me.rbtJudgeExtDisp4.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDisp4.TabIndex = 3
        Me.rbtJudgeExtDisp4.Text = "Disp"
        Me.rbtJudgeExtDisp4.TextIdent = "Disp"
        Me.rbtJudgeExtDisp4.TransparentBackground = True
        Me.rbtJudgeExtDisp4.UnitNo = -1
        Me.rbtJudgeExtDisp4.Value = 1
        '
        'rbtJudgeExtDispPanel3
        '
        Me.rbtJudgeExtDispPanel3.Controls.Add(Me.rbtJudgeExtDisp3)
        Me.rbtJudgeExtDispPanel3.Location = New System.Drawing.Point(37, 304)
        Me.rbtJudgeExtDispPanel3.Name = "rbtJudgeExtDispPanel3"
        Me.rbtJudgeExtDispPanel3.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDispPanel3.TabIndex = 3
        '
        'rbtJudgeExtDisp3
        '
        Me.rbtJudgeExtDisp3.DataIdent = "featDisp2"
        Me.rbtJudgeExtDisp3.DataType = FZ_CustomControl.DATATYPE.RadioButton
        Me.rbtJudgeExtDisp3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtJudgeExtDisp3.Location = New System.Drawing.Point(0, 0)
        Me.rbtJudgeExtDisp3.Name = "rbtJudgeExtDisp3"
        Me.rbtJudgeExtDisp3.RefreshWindow = Nothing
        Me.rbtJudgeExtDisp3.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDisp3.TabIndex = 3
        Me.rbtJudgeExtDisp3.Text = "Disp"
        Me.rbtJudgeExtDisp3.TextIdent = "Disp"
        Me.rbtJudgeExtDisp3.TransparentBackground = True
        Me.rbtJudgeExtDisp3.UnitNo = -1
        Me.rbtJudgeExtDisp3.Value = 1
        '
        'rbtJudgeExtDispPanel2
        '
        Me.rbtJudgeExtDispPanel2.Controls.Add(Me.rbtJudgeExtDisp2)
        Me.rbtJudgeExtDispPanel2.Location = New System.Drawing.Point(37, 191)
        Me.rbtJudgeExtDispPanel2.Name = "rbtJudgeExtDispPanel2"
        Me.rbtJudgeExtDispPanel2.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDispPanel2.TabIndex = 3
        '
        'rbtJudgeExtDisp2
        '
        Me.rbtJudgeExtDisp2.DataIdent = "featDisp1"
        Me.rbtJudgeExtDisp2.DataType = FZ_CustomControl.DATATYPE.RadioButton
        Me.rbtJudgeExtDisp2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtJudgeExtDisp2.Location = New System.Drawing.Point(0, 0)
        Me.rbtJudgeExtDisp2.Name = "rbtJudgeExtDisp2"
        Me.rbtJudgeExtDisp2.RefreshWindow = Nothing
        Me.rbtJudgeExtDisp2.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDisp2.TabIndex = 3
        Me.rbtJudgeExtDisp2.Text = "Disp"
        Me.rbtJudgeExtDisp2.TextIdent = "Disp"
        Me.rbtJudgeExtDisp2.TransparentBackground = True
        Me.rbtJudgeExtDisp2.UnitNo = -1
        Me.rbtJudgeExtDisp2.Value = 1
        '
        'rbtJudgeExtDispPanel1
        '
        Me.rbtJudgeExtDispPanel1.Controls.Add(Me.rbtJudgeExtDisp1)
        Me.rbtJudgeExtDispPanel1.Location = New System.Drawing.Point(37, 76)
        Me.rbtJudgeExtDispPanel1.Name = "rbtJudgeExtDispPanel1"
        Me.rbtJudgeExtDispPanel1.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDispPanel1.TabIndex = 3
        '
        'rbtJudgeExtDisp1
        '
        Me.rbtJudgeExtDisp1.DataIdent = "featDisp0"
        Me.rbtJudgeExtDisp1.DataType = FZ_CustomControl.DATATYPE.RadioButton
        Me.rbtJudgeExtDisp1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtJudgeExtDisp1.Location = New System.Drawing.Point(0, 0)
        Me.rbtJudgeExtDisp1.Name = "rbtJudgeExtDisp1"
        Me.rbtJudgeExtDisp1.RefreshWindow = Nothing
        Me.rbtJudgeExtDisp1.Size = New System.Drawing.Size(120, 18)
        Me.rbtJudgeExtDisp1.TabIndex = 3
        Me.rbtJudgeExtDisp1.Text = "Disp"
        Me.rbtJudgeExtDisp1.TextIdent = "Disp"
        Me.rbtJudgeExtDisp1.TransparentBackground = True
        Me.rbtJudgeExtDisp1.UnitNo = -1
        Me.rbtJudgeExtDisp1.Value = 1
        '
        'lbxJudgeV4
        '
        Me.lbxJudgeV4.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NOTARRAY
        Me.lbxJudgeV4.DataIdent = ""
        Me.lbxJudgeV4.DataIdentLow = "lowerFeat3"
        Me.lbxJudgeV4.DataIdentUpp = "upperFeat3"
        Me.lbxJudgeV4.DataType = FZ_CustomControl.DATATYPE.COMBOBOX
        Me.lbxJudgeV4.DecimalDigits = 4
        Me.lbxJudgeV4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV4.Location = New System.Drawing.Point(60, 444)
        Me.lbxJudgeV4.LowValue = -9999999.999R
        Me.lbxJudgeV4.MaxValue = 999999999.9999R
        Me.lbxJudgeV4.MinValue = -999999999.9999R
        Me.lbxJudgeV4.Name = "lbxJudgeV4"
        Me.lbxJudgeV4.RefreshWindow = Nothing
        Me.lbxJudgeV4.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV4.StopChangeEvent = True
        Me.lbxJudgeV4.TabIndex = 2
        Me.lbxJudgeV4.Text = "LimitBox1"
        Me.lbxJudgeV4.TextIdent = ""
        Me.lbxJudgeV4.TransparentBackground = True
        Me.lbxJudgeV4.UnitNo = -1
        Me.lbxJudgeV4.UppValue = 999999999.9999R
        '
        'lbxJudgeV3
        '
        Me.lbxJudgeV3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NOTARRAY
        Me.lbxJudgeV3.DataIdent = ""
        Me.lbxJudgeV3.DataIdentLow = "lowerFeat2"
        Me.lbxJudgeV3.DataIdentUpp = "upperFeat2"
        Me.lbxJudgeV3.DataType = FZ_CustomControl.DATATYPE.COMBOBOX
        Me.lbxJudgeV3.DecimalDigits = 4
        Me.lbxJudgeV3.Location = New System.Drawing.Point(60, 328)
        Me.lbxJudgeV3.LowValue = -9999999.999R
        Me.lbxJudgeV3.MaxValue = 999999999.9999R
        Me.lbxJudgeV3.MinValue = -999999999.9999R
        Me.lbxJudgeV3.Name = "lbxJudgeV3"
        Me.lbxJudgeV3.RefreshWindow = Nothing
        Me.lbxJudgeV3.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV3.StopChangeEvent = True
        Me.lbxJudgeV3.TabIndex = 2
        Me.lbxJudgeV3.Text = "LimitBox1"
        Me.lbxJudgeV3.TextIdent = ""
        Me.lbxJudgeV3.TransparentBackground = True
        Me.lbxJudgeV3.UnitNo = -1
        Me.lbxJudgeV3.UppValue = 999999999.9999R
        '
        'lbxJudgeV2
        '
        Me.lbxJudgeV2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NOTARRAY
        Me.lbxJudgeV2.DataIdent = ""
        Me.lbxJudgeV2.DataIdentLow = "lowerFeat1"
        Me.lbxJudgeV2.DataIdentUpp = "upperFeat1"
        Me.lbxJudgeV2.DataType = FZ_CustomControl.DATATYPE.COMBOBOX
        Me.lbxJudgeV2.DecimalDigits = 4
        Me.lbxJudgeV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV2.Location = New System.Drawing.Point(60, 215)
        Me.lbxJudgeV2.LowValue = -9999999.999R
        Me.lbxJudgeV2.MaxValue = 999999999.9999R
        Me.lbxJudgeV2.MinValue = -999999999.9999R
        Me.lbxJudgeV2.Name = "lbxJudgeV2"
        Me.lbxJudgeV2.RefreshWindow = Nothing
        Me.lbxJudgeV2.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV2.StopChangeEvent = True
        Me.lbxJudgeV2.TabIndex = 2
        Me.lbxJudgeV2.Text = "LimitBox1"
        Me.lbxJudgeV2.TextIdent = ""
        Me.lbxJudgeV2.TransparentBackground = True
        Me.lbxJudgeV2.UnitNo = -1
        Me.lbxJudgeV2.UppValue = 999999999.9999R
        '
        'lblJudgeMinNum4
        '
        Me.lblJudgeMinNum4.DataIdent = ""
        Me.lblJudgeMinNum4.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblJudgeMinNum4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinNum4.Location = New System.Drawing.Point(242, 421)
        Me.lblJudgeMinNum4.Name = "lblJudgeMinNum4"
        Me.lblJudgeMinNum4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinNum4.RefreshWindow = Nothing
        Me.lblJudgeMinNum4.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMinNum4.StopChangeEvent = True
        Me.lblJudgeMinNum4.TabIndex = 2
        Me.lblJudgeMinNum4.Text = "-999999999.9999"
        Me.lblJudgeMinNum4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinNum4.TextIdent = ""
        Me.lblJudgeMinNum4.TransparentBackground = True
        Me.lblJudgeMinNum4.UnitNo = -1
        '
        'lbxJudgeV1
        '
        Me.lbxJudgeV1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.NOTARRAY
        Me.lbxJudgeV1.DataIdent = ""
        Me.lbxJudgeV1.DataIdentLow = "lowerFeat0"
        Me.lbxJudgeV1.DataIdentUpp = "upperFeat0"
        Me.lbxJudgeV1.DataType = FZ_CustomControl.DATATYPE.COMBOBOX
        Me.lbxJudgeV1.DecimalDigits = 4
        Me.lbxJudgeV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxJudgeV1.Location = New System.Drawing.Point(60, 100)
        Me.lbxJudgeV1.LowValue = -9999999.999R
        Me.lbxJudgeV1.MaxValue = 999999999.9999R
        Me.lbxJudgeV1.MinValue = -999999999.9999R
        Me.lbxJudgeV1.Name = "lbxJudgeV1"
        Me.lbxJudgeV1.RefreshWindow = Nothing
        Me.lbxJudgeV1.Size = New System.Drawing.Size(280, 20)
        Me.lbxJudgeV1.StopChangeEvent = True
        Me.lbxJudgeV1.TabIndex = 2
        Me.lbxJudgeV1.Text = "LimitBox1"
        Me.lbxJudgeV1.TextIdent = ""
        Me.lbxJudgeV1.TransparentBackground = True
        Me.lbxJudgeV1.UnitNo = -1
        Me.lbxJudgeV1.UppValue = 999999999.9999R
        '
        'lblJudgeMinNum3
        '
        Me.lblJudgeMinNum3.DataIdent = ""
        Me.lblJudgeMinNum3.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblJudgeMinNum3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinNum3.Location = New System.Drawing.Point(242, 305)
        Me.lblJudgeMinNum3.Name = "lblJudgeMinNum3"
        Me.lblJudgeMinNum3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinNum3.RefreshWindow = Nothing
        Me.lblJudgeMinNum3.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMinNum3.StopChangeEvent = True
        Me.lblJudgeMinNum3.TabIndex = 2
        Me.lblJudgeMinNum3.Text = "-999999999.9999"
        Me.lblJudgeMinNum3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinNum3.TextIdent = ""
        Me.lblJudgeMinNum3.TransparentBackground = True
        Me.lblJudgeMinNum3.UnitNo = -1
        '
        'lblJudgeMinNum2
        '
        Me.lblJudgeMinNum2.DataIdent = ""
        Me.lblJudgeMinNum2.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblJudgeMinNum2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinNum2.Location = New System.Drawing.Point(242, 192)
        Me.lblJudgeMinNum2.Name = "lblJudgeMinNum2"
        Me.lblJudgeMinNum2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMinNum2.RefreshWindow = Nothing
        Me.lblJudgeMinNum2.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMinNum2.StopChangeEvent = True
        Me.lblJudgeMinNum2.TabIndex = 2
        Me.lblJudgeMinNum2.Text = "-999999999.9999"
        Me.lblJudgeMinNum2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMinNum2.TextIdent = ""
        Me.lblJudgeMinNum2.TransparentBackground = True
        Me.lblJudgeMinNum2.UnitNo = -1
        '
        'lblJudgeMaxNum4
        '
        Me.lblJudgeMaxNum4.DataIdent = ""
        Me.lblJudgeMaxNum4.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblJudgeMaxNum4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxNum4.Location = New System.Drawing.Point(242, 396)
        Me.lblJudgeMaxNum4.Name = "lblJudgeMaxNum4"
        Me.lblJudgeMaxNum4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxNum4.RefreshWindow = Nothing
        Me.lblJudgeMaxNum4.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMaxNum4.StopChangeEvent = True
        Me.lblJudgeMaxNum4.TabIndex = 2
        Me.lblJudgeMaxNum4.Text = "999999999.9999"
        Me.lblJudgeMaxNum4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxNum4.TextIdent = ""
        Me.lblJudgeMaxNum4.TransparentBackground = True
        Me.lblJudgeMaxNum4.UnitNo = -1
        '
        'lblJudgeMaxNum3
        '
        Me.lblJudgeMaxNum3.DataIdent = ""
        Me.lblJudgeMaxNum3.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblJudgeMaxNum3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxNum3.Location = New System.Drawing.Point(242, 280)
        Me.lblJudgeMaxNum3.Name = "lblJudgeMaxNum3"
        Me.lblJudgeMaxNum3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxNum3.RefreshWindow = Nothing
        Me.lblJudgeMaxNum3.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMaxNum3.StopChangeEvent = True
        Me.lblJudgeMaxNum3.TabIndex = 2
        Me.lblJudgeMaxNum3.Text = "999999999.9999"
        Me.lblJudgeMaxNum3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxNum3.TextIdent = ""
        Me.lblJudgeMaxNum3.TransparentBackground = True
        Me.lblJudgeMaxNum3.UnitNo = -1
        '
        'lblJudgeMaxNum2
        '
        Me.lblJudgeMaxNum2.DataIdent = ""
        Me.lblJudgeMaxNum2.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblJudgeMaxNum2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMaxNum2.Location = New System.Drawing.Point(242, 167)
        Me.lblJudgeMaxNum2.Name = "lblJudgeMaxNum2"
        Me.lblJudgeMaxNum2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeMaxNum2.RefreshWindow = Nothing
        Me.lblJudgeMaxNum2.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeMaxNum2.StopChangeEvent = True
        Me.lblJudgeMaxNum2.TabIndex = 2
        Me.lblJudgeMaxNum2.Text = "999999999.9999"
        Me.lblJudgeMaxNum2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeMaxNum2.TextIdent = ""
        Me.lblJudgeMaxNum2.TransparentBackground = True
        Me.lblJudgeMaxNum2.UnitNo = -1
        '
        'lblJudgeNum4
        '
        Me.lblJudgeNum4.DataIdent = ""
        Me.lblJudgeNum4.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblJudgeNum4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeNum4.Location = New System.Drawing.Point(242, 372)
        Me.lblJudgeNum4.Name = "lblJudgeNum4"
        Me.lblJudgeNum4.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblJudgeNum4.RefreshWindow = Nothing
        Me.lblJudgeNum4.Size = New System.Drawing.Size(106, 19)
        Me.lblJudgeNum4.StopChangeEvent = True
        Me.lblJudgeNum4.TabIndex = 2
        Me.lblJudgeNum4.Text = "999999999.9999"
        Me.lblJudgeNum4.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblJudgeNum4.TextIdent = ""
        Me.lblJudgeNum4.TransparentBackground = True
        Me.lblJudgeNum4.UnitNo = -1
        '
        'lblJudgeMinNum1
        '
        Me.lblJudgeMinNum1.DataIdent = ""
        Me.lblJudgeMinNum1.DataType = FZ_CustomControl.DATATYPE.Label
        Me.lblJudgeMinNum1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblJudgeMinNum1.Location = New System.Drawing.Point(242, 77)
        Me.lblJudgeMinNum1.Name = "lblJudgeMinNum1"
        Me.lblJudgeMinNum1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
    End Sub

End Class
