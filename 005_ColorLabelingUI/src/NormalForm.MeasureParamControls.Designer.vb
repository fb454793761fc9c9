Imports FZ_CustomControl.UnitConverter
Imports FZ_CustomControl.FzUtil
Imports FZ_CustomControl.FileUtil
Imports System.Math

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    'メモ: 以下のプロシージャは Windows フォーム デザイナで必要です。
    'Windows フォーム デザイナを使用して変更できます。  
    'コード エディタを使って変更しないでください。
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'btnPage20
        '
        Me.btnPage20.TextIdent = "JudgePage0"
        Me.btnPage20.TransparentBackground = False
        Me.btnPage20.UnitNo = -1
        '
        'cmbExtJudge4
        '
        Me.cmbExtJudge4.DataIdent = "testDispCond3"
        Me.cmbExtJudge4.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.cmbExtJudge4.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtJudge4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtJudge4.Location = New System.Drawing.Point(47, 105)
        Me.cmbExtJudge4.Name = "cmbExtJudge4"
        Me.cmbExtJudge4.RefreshWindow = Me.imgMain
        Me.cmbExtJudge4.Size = New System.Drawing.Size(217, 21)
        Me.cmbExtJudge4.TabIndex = 66
        Me.cmbExtJudge4.UnitNo = -1
        '
        'cmbExtJudge3
        '
        Me.cmbExtJudge3.DataIdent = "testDispCond2"
        Me.cmbExtJudge3.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.cmbExtJudge3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtJudge3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtJudge3.Location = New System.Drawing.Point(47, 78)
        Me.cmbExtJudge3.Name = "cmbExtJudge3"
        Me.cmbExtJudge3.RefreshWindow = Me.imgMain
        Me.cmbExtJudge3.Size = New System.Drawing.Size(217, 21)
        Me.cmbExtJudge3.TabIndex = 65
        Me.cmbExtJudge3.UnitNo = -1
        '
        'cmbExtJudge2
        '
        Me.cmbExtJudge2.DataIdent = "testDispCond1"
        Me.cmbExtJudge2.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.cmbExtJudge2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtJudge2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtJudge2.Location = New System.Drawing.Point(47, 51)
        Me.cmbExtJudge2.Name = "cmbExtJudge2"
        Me.cmbExtJudge2.RefreshWindow = Me.imgMain
        Me.cmbExtJudge2.Size = New System.Drawing.Size(217, 21)
        Me.cmbExtJudge2.TabIndex = 64
        Me.cmbExtJudge2.UnitNo = -1
        '
        'cmbExtJudge1
        '
        Me.cmbExtJudge1.DataIdent = "testDispCond0"
        Me.cmbExtJudge1.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.cmbExtJudge1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtJudge1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtJudge1.Location = New System.Drawing.Point(47, 24)
        Me.cmbExtJudge1.Name = "cmbExtJudge1"
        Me.cmbExtJudge1.RefreshWindow = Me.imgMain
        Me.cmbExtJudge1.Size = New System.Drawing.Size(217, 21)
        Me.cmbExtJudge1.TabIndex = 63
        Me.cmbExtJudge1.UnitNo = -1
        '
        'chkJudge2
        '
        Me.chkJudge2.DataIdent = "testDispFlag1"
        Me.chkJudge2.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.chkJudge2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkJudge2.Location = New System.Drawing.Point(16, 49)
        Me.chkJudge2.Name = "chkJudge2"
        Me.chkJudge2.RefreshWindow = Me.imgMain
        Me.chkJudge2.Size = New System.Drawing.Size(25, 25)
        Me.chkJudge2.TabIndex = 62
        Me.chkJudge2.TextIdent = ""
        Me.chkJudge2.UnitNo = -1
        Me.chkJudge2.ValueOff = 0
        Me.chkJudge2.ValueOn = 1
        '
        'chkJudge3
        '
        Me.chkJudge3.DataIdent = "testDispFlag2"
        Me.chkJudge3.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.chkJudge3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkJudge3.Location = New System.Drawing.Point(16, 76)
        Me.chkJudge3.Name = "chkJudge3"
        Me.chkJudge3.RefreshWindow = Me.imgMain
        Me.chkJudge3.Size = New System.Drawing.Size(25, 25)
        Me.chkJudge3.TabIndex = 61
        Me.chkJudge3.TextIdent = ""
        Me.chkJudge3.UnitNo = -1
        Me.chkJudge3.ValueOff = 0
        Me.chkJudge3.ValueOn = 1
        '
        'chkJudge4
        '
        Me.chkJudge4.DataIdent = "testDispFlag3"
        Me.chkJudge4.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.chkJudge4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkJudge4.Location = New System.Drawing.Point(16, 103)
        Me.chkJudge4.Name = "chkJudge4"
        Me.chkJudge4.RefreshWindow = Me.imgMain
        Me.chkJudge4.Size = New System.Drawing.Size(25, 25)
        Me.chkJudge4.TabIndex = 60
        Me.chkJudge4.TextIdent = ""
        Me.chkJudge4.UnitNo = -1
        Me.chkJudge4.ValueOff = 0
        Me.chkJudge4.ValueOn = 1
        '
        'chkJudge1
        '
        Me.chkJudge1.DataIdent = "testDispFlag0"
        Me.chkJudge1.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.chkJudge1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.chkJudge1.Location = New System.Drawing.Point(16, 22)
        Me.chkJudge1.Name = "chkJudge1"
        Me.chkJudge1.RefreshWindow = Me.imgMain
        Me.chkJudge1.Size = New System.Drawing.Size(25, 25)
        Me.chkJudge1.TabIndex = 59
        Me.chkJudge1.TextIdent = ""
        Me.chkJudge1.UnitNo = -1
        Me.chkJudge1.ValueOff = 0
        Me.chkJudge1.ValueOn = 1
        '
        'btnMeassure2
        '
        Me.btnMeassure2.BorderColor = System.Drawing.Color.Empty
        Me.btnMeassure2.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnMeassure2.DataIdent = "autoMeasure"
        Me.btnMeassure2.DataType = FZ_CustomControl.DATATYPE.CTRL
        Me.btnMeassure2.DropDownMenu = Nothing
        Me.btnMeassure2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeassure2.Icon = Nothing
        Me.btnMeassure2.IconDisabled = Nothing
        Me.btnMeassure2.ImageDisabled = Nothing
        Me.btnMeassure2.ImageEnabledOFF = Nothing
        Me.btnMeassure2.ImageEnabledON = Nothing
        Me.btnMeassure2.Location = New System.Drawing.Point(236, 261)
        Me.btnMeassure2.Name = "btnMeassure2"
        Me.btnMeassure2.RefreshWindow = Nothing
        Me.btnMeassure2.Size = New System.Drawing.Size(110, 24)
        Me.btnMeassure2.StopChangeEvent = True
        Me.btnMeassure2.TabIndex = 56
        Me.btnMeassure2.Text = "計測"
        Me.btnMeassure2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeassure2.TextIdent = ""
        Me.btnMeassure2.TransparentBackground = False
        Me.btnMeassure2.UnitNo = -1
        '
        'lblMeassurement2
        '
        Me.lblMeassurement2.DataIdent = ""
        Me.lblMeassurement2.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMeassurement2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMeassurement2.Location = New System.Drawing.Point(13, 267)
        Me.lblMeassurement2.Name = "lblMeassurement2"
        Me.lblMeassurement2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMeassurement2.RefreshWindow = Nothing
        Me.lblMeassurement2.Size = New System.Drawing.Size(241, 18)
        Me.lblMeassurement2.StopChangeEvent = True
        Me.lblMeassurement2.TabIndex = 55
        Me.lblMeassurement2.Text = "この処理項目をテスト計測する"
        Me.lblMeassurement2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMeassurement2.TextIdent = ""
        Me.lblMeassurement2.TransparentBackground = True
        Me.lblMeassurement2.UnitNo = -1
        '
        'grpExtConSpec
        '
        Me.grpExtConSpec.Controls.Add(Me.rbtExtOR)
        Me.grpExtConSpec.Controls.Add(Me.rbtExtAND)
        Me.grpExtConSpec.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpExtConSpec.FrameWidth = 2
        Me.grpExtConSpec.Location = New System.Drawing.Point(13, 551)
        Me.grpExtConSpec.Name = "grpExtConSpec"
        Me.grpExtConSpec.Size = New System.Drawing.Size(351, 45)
        Me.grpExtConSpec.TabIndex = 57
        Me.grpExtConSpec.TextIdent = "ExtCondSetting"
        Me.grpExtConSpec.TitleColor = System.Drawing.Color.Black
        Me.grpExtConSpec.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpExtConSpec.TitleText = "ExtCondSetting"
        Me.grpExtConSpec.TransparentBackground = False
        '
        'rbtExtOR
        '
        Me.rbtExtOR.DataIdent = "filterCondSetting"
        Me.rbtExtOR.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.rbtExtOR.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtExtOR.Location = New System.Drawing.Point(201, 20)
        Me.rbtExtOR.Name = "rbtExtOR"
        Me.rbtExtOR.RefreshWindow = Nothing
        Me.rbtExtOR.Size = New System.Drawing.Size(89, 21)
        Me.rbtExtOR.TabIndex = 0
        Me.rbtExtOR.Text = "OR"
        Me.rbtExtOR.TextIdent = "Or"
        Me.rbtExtOR.TransparentBackground = True
        Me.rbtExtOR.UnitNo = -1
        Me.rbtExtOR.Value = 1
        '
        'rbtExtAND
        '
        Me.rbtExtAND.DataIdent = "filterCondSetting"
        Me.rbtExtAND.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.rbtExtAND.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rbtExtAND.Location = New System.Drawing.Point(14, 20)
        Me.rbtExtAND.Name = "rbtExtAND"
        Me.rbtExtAND.RefreshWindow = Nothing
        Me.rbtExtAND.Size = New System.Drawing.Size(104, 21)
        Me.rbtExtAND.TabIndex = 0
        Me.rbtExtAND.Text = "AND"
        Me.rbtExtAND.TextIdent = "And"
        Me.rbtExtAND.TransparentBackground = True
        Me.rbtExtAND.UnitNo = -1
        Me.rbtExtAND.Value = 0
        '
        'grpExtCondition
        '
        Me.grpExtCondition.Controls.Add(Me.cmbExtCondition3)
        Me.grpExtCondition.Controls.Add(Me.cmbExtCondition2)
        Me.grpExtCondition.Controls.Add(Me.cmbExtCondition1)
        Me.grpExtCondition.Controls.Add(Me.lbxExtV3)
        Me.grpExtCondition.Controls.Add(Me.lbxExtV2)
        Me.grpExtCondition.Controls.Add(Me.lbxExtV1)
        Me.grpExtCondition.Controls.Add(Me.lblMinNum3)
        Me.grpExtCondition.Controls.Add(Me.lblMinNum2)
        Me.grpExtCondition.Controls.Add(Me.lblMaxNum3)
        Me.grpExtCondition.Controls.Add(Me.lblMaxNum2)
        Me.grpExtCondition.Controls.Add(Me.lblMinNum1)
        Me.grpExtCondition.Controls.Add(Me.lblMaxNum1)
        Me.grpExtCondition.Controls.Add(Me.lblMinV3)
        Me.grpExtCondition.Controls.Add(Me.lblMinV2)
        Me.grpExtCondition.Controls.Add(Me.lblMaxV3)
        Me.grpExtCondition.Controls.Add(Me.lblMaxV2)
        Me.grpExtCondition.Controls.Add(Me.lblMinV1)
        Me.grpExtCondition.Controls.Add(Me.lblMaxV1)
        Me.grpExtCondition.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpExtCondition.FrameWidth = 2
        Me.grpExtCondition.Location = New System.Drawing.Point(13, 291)
        Me.grpExtCondition.Name = "grpExtCondition"
        Me.grpExtCondition.Size = New System.Drawing.Size(351, 254)
        Me.grpExtCondition.TabIndex = 58
        Me.grpExtCondition.TextIdent = "grpExtCondition"
        Me.grpExtCondition.TitleColor = System.Drawing.Color.Black
        Me.grpExtCondition.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpExtCondition.TitleText = "grpExtCondition"
        Me.grpExtCondition.TransparentBackground = False
        '
        'cmbExtCondition3
        '
        Me.cmbExtCondition3.DataIdent = "filterCond2"
        Me.cmbExtCondition3.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.cmbExtCondition3.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtCondition3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtCondition3.Location = New System.Drawing.Point(10, 182)
        Me.cmbExtCondition3.Name = "cmbExtCondition3"
        Me.cmbExtCondition3.RefreshWindow = Nothing
        Me.cmbExtCondition3.Size = New System.Drawing.Size(165, 21)
        Me.cmbExtCondition3.TabIndex = 0
        Me.cmbExtCondition3.UnitNo = -1
        '
        'cmbExtCondition2
        '
        Me.cmbExtCondition2.DataIdent = "filterCond1"
        Me.cmbExtCondition2.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.cmbExtCondition2.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtCondition2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtCondition2.Location = New System.Drawing.Point(10, 102)
        Me.cmbExtCondition2.Name = "cmbExtCondition2"
        Me.cmbExtCondition2.RefreshWindow = Nothing
        Me.cmbExtCondition2.Size = New System.Drawing.Size(165, 21)
        Me.cmbExtCondition2.TabIndex = 0
        Me.cmbExtCondition2.UnitNo = -1
        '
        'cmbExtCondition1
        '
        Me.cmbExtCondition1.DataIdent = "filterCond0"
        Me.cmbExtCondition1.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.cmbExtCondition1.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbExtCondition1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbExtCondition1.Location = New System.Drawing.Point(10, 22)
        Me.cmbExtCondition1.Name = "cmbExtCondition1"
        Me.cmbExtCondition1.RefreshWindow = Nothing
        Me.cmbExtCondition1.Size = New System.Drawing.Size(165, 21)
        Me.cmbExtCondition1.TabIndex = 0
        Me.cmbExtCondition1.UnitNo = -1
        '
        'lbxExtV3
        '
        Me.lbxExtV3.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPLETE
        Me.lbxExtV3.DataIdent = ""
        Me.lbxExtV3.DataIdentLow = "lowerFilter2"
        Me.lbxExtV3.DataIdentUpp = "upperFilter2"
        Me.lbxExtV3.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.lbxExtV3.DecimalDigits = 4
        Me.lbxExtV3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxExtV3.Location = New System.Drawing.Point(56, 227)
        Me.lbxExtV3.LowValue = -9999999.999R
        Me.lbxExtV3.MaxValue = 999999999.9999R
        Me.lbxExtV3.MinValue = -999999999.9999R
        Me.lbxExtV3.Name = "lbxExtV3"
        Me.lbxExtV3.RefreshWindow = Nothing
        Me.lbxExtV3.Size = New System.Drawing.Size(280, 20)
        Me.lbxExtV3.StopChangeEvent = True
        Me.lbxExtV3.TabIndex = 2
        Me.lbxExtV3.Text = "LimitBox1"
        Me.lbxExtV3.TextIdent = ""
        Me.lbxExtV3.TransparentBackground = True
        Me.lbxExtV3.UnitNo = -1
        Me.lbxExtV3.UppValue = 999999999.9999R
        '
        'lbxExtV2
        '
        Me.lbxExtV2.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPLETE
        Me.lbxExtV2.DataIdent = ""
        Me.lbxExtV2.DataIdentLow = "lowerFilter1"
        Me.lbxExtV2.DataIdentUpp = "upperFilter1"
        Me.lbxExtV2.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.lbxExtV2.DecimalDigits = 4
        Me.lbxExtV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxExtV2.Location = New System.Drawing.Point(56, 147)
        Me.lbxExtV2.LowValue = -9999999.999R
        Me.lbxExtV2.MaxValue = 999999999.9999R
        Me.lbxExtV2.MinValue = -999999999.9999R
        Me.lbxExtV2.Name = "lbxExtV2"
        Me.lbxExtV2.RefreshWindow = Nothing
        Me.lbxExtV2.Size = New System.Drawing.Size(280, 20)
        Me.lbxExtV2.StopChangeEvent = True
        Me.lbxExtV2.TabIndex = 2
        Me.lbxExtV2.Text = "LimitBox1"
        Me.lbxExtV2.TextIdent = ""
        Me.lbxExtV2.TransparentBackground = True
        Me.lbxExtV2.UnitNo = -1
        Me.lbxExtV2.UppValue = 999999999.9999R
        '
        'lbxExtV1
        '
        Me.lbxExtV1.ArrayMode = FZ_CustomControl.ARRAYSTYLE.COMPLETE
        Me.lbxExtV1.DataIdent = ""
        Me.lbxExtV1.DataIdentLow = "lowerFilter0"
        Me.lbxExtV1.DataIdentUpp = "upperFilter0"
        Me.lbxExtV1.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.lbxExtV1.DecimalDigits = 4
        Me.lbxExtV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lbxExtV1.Location = New System.Drawing.Point(56, 67)
        Me.lbxExtV1.LowValue = -9999999.999R
        Me.lbxExtV1.MaxValue = 999999999.9999R
        Me.lbxExtV1.MinValue = -999999999.9999R
        Me.lbxExtV1.Name = "lbxExtV1"
        Me.lbxExtV1.RefreshWindow = Nothing
        Me.lbxExtV1.Size = New System.Drawing.Size(280, 20)
        Me.lbxExtV1.StopChangeEvent = True
        Me.lbxExtV1.TabIndex = 2
        Me.lbxExtV1.Text = "LimitBox1"
        Me.lbxExtV1.TextIdent = ""
        Me.lbxExtV1.TransparentBackground = True
        Me.lbxExtV1.UnitNo = -1
        Me.lbxExtV1.UppValue = 999999999.9999R
        '
        'lblMinNum3
        '
        Me.lblMinNum3.DataIdent = ""
        Me.lblMinNum3.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMinNum3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinNum3.Location = New System.Drawing.Point(238, 206)
        Me.lblMinNum3.Name = "lblMinNum3"
        Me.lblMinNum3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinNum3.RefreshWindow = Nothing
        Me.lblMinNum3.Size = New System.Drawing.Size(106, 19)
        Me.lblMinNum3.StopChangeEvent = True
        Me.lblMinNum3.TabIndex = 2
        Me.lblMinNum3.Text = "-999999999.9999"
        Me.lblMinNum3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinNum3.TextIdent = ""
        Me.lblMinNum3.TransparentBackground = True
        Me.lblMinNum3.UnitNo = -1
        '
        'lblMinNum2
        '
        Me.lblMinNum2.DataIdent = ""
        Me.lblMinNum2.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMinNum2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinNum2.Location = New System.Drawing.Point(238, 126)
        Me.lblMinNum2.Name = "lblMinNum2"
        Me.lblMinNum2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinNum2.RefreshWindow = Nothing
        Me.lblMinNum2.Size = New System.Drawing.Size(106, 19)
        Me.lblMinNum2.StopChangeEvent = True
        Me.lblMinNum2.TabIndex = 2
        Me.lblMinNum2.Text = "-999999999.9999"
        Me.lblMinNum2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinNum2.TextIdent = ""
        Me.lblMinNum2.TransparentBackground = True
        Me.lblMinNum2.UnitNo = -1
        '
        'lblMaxNum3
        '
        Me.lblMaxNum3.DataIdent = ""
        Me.lblMaxNum3.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMaxNum3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxNum3.Location = New System.Drawing.Point(238, 184)
        Me.lblMaxNum3.Name = "lblMaxNum3"
        Me.lblMaxNum3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxNum3.RefreshWindow = Nothing
        Me.lblMaxNum3.Size = New System.Drawing.Size(106, 19)
        Me.lblMaxNum3.StopChangeEvent = True
        Me.lblMaxNum3.TabIndex = 2
        Me.lblMaxNum3.Text = "999999999.9999"
        Me.lblMaxNum3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxNum3.TextIdent = ""
        Me.lblMaxNum3.TransparentBackground = True
        Me.lblMaxNum3.UnitNo = -1
        '
        'lblMaxNum2
        '
        Me.lblMaxNum2.DataIdent = ""
        Me.lblMaxNum2.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMaxNum2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxNum2.Location = New System.Drawing.Point(238, 104)
        Me.lblMaxNum2.Name = "lblMaxNum2"
        Me.lblMaxNum2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxNum2.RefreshWindow = Nothing
        Me.lblMaxNum2.Size = New System.Drawing.Size(106, 19)
        Me.lblMaxNum2.StopChangeEvent = True
        Me.lblMaxNum2.TabIndex = 2
        Me.lblMaxNum2.Text = "999999999.9999"
        Me.lblMaxNum2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxNum2.TextIdent = ""
        Me.lblMaxNum2.TransparentBackground = True
        Me.lblMaxNum2.UnitNo = -1
        '
        'lblMinNum1
        '
        Me.lblMinNum1.DataIdent = ""
        Me.lblMinNum1.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMinNum1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinNum1.Location = New System.Drawing.Point(238, 46)
        Me.lblMinNum1.Name = "lblMinNum1"
        Me.lblMinNum1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinNum1.RefreshWindow = Nothing
        Me.lblMinNum1.Size = New System.Drawing.Size(106, 19)
        Me.lblMinNum1.StopChangeEvent = True
        Me.lblMinNum1.TabIndex = 2
        Me.lblMinNum1.Text = "-999999999.9999"
        Me.lblMinNum1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinNum1.TextIdent = ""
        Me.lblMinNum1.TransparentBackground = True
        Me.lblMinNum1.UnitNo = -1
        '
        'lblMaxNum1
        '
        Me.lblMaxNum1.DataIdent = ""
        Me.lblMaxNum1.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMaxNum1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxNum1.Location = New System.Drawing.Point(238, 24)
        Me.lblMaxNum1.Name = "lblMaxNum1"
        Me.lblMaxNum1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxNum1.RefreshWindow = Nothing
        Me.lblMaxNum1.Size = New System.Drawing.Size(106, 19)
        Me.lblMaxNum1.StopChangeEvent = True
        Me.lblMaxNum1.TabIndex = 2
        Me.lblMaxNum1.Text = "999999999.9999"
        Me.lblMaxNum1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxNum1.TextIdent = ""
        Me.lblMaxNum1.TransparentBackground = True
        Me.lblMaxNum1.UnitNo = -1
        '
        'lblMinV3
        '
        Me.lblMinV3.DataIdent = ""
        Me.lblMinV3.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMinV3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinV3.Location = New System.Drawing.Point(185, 206)
        Me.lblMinV3.Name = "lblMinV3"
        Me.lblMinV3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinV3.RefreshWindow = Nothing
        Me.lblMinV3.Size = New System.Drawing.Size(67, 18)
        Me.lblMinV3.StopChangeEvent = True
        Me.lblMinV3.TabIndex = 1
        Me.lblMinV3.Text = "Min:"
        Me.lblMinV3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinV3.TextIdent = "MinValue"
        Me.lblMinV3.TransparentBackground = True
        Me.lblMinV3.UnitNo = -1
        '
        'lblMinV2
        '
        Me.lblMinV2.DataIdent = ""
        Me.lblMinV2.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMinV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinV2.Location = New System.Drawing.Point(185, 126)
        Me.lblMinV2.Name = "lblMinV2"
        Me.lblMinV2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinV2.RefreshWindow = Nothing
        Me.lblMinV2.Size = New System.Drawing.Size(67, 18)
        Me.lblMinV2.StopChangeEvent = True
        Me.lblMinV2.TabIndex = 1
        Me.lblMinV2.Text = "Min:"
        Me.lblMinV2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinV2.TextIdent = "MinValue"
        Me.lblMinV2.TransparentBackground = True
        Me.lblMinV2.UnitNo = -1
        '
        'lblMaxV3
        '
        Me.lblMaxV3.DataIdent = ""
        Me.lblMaxV3.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMaxV3.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxV3.Location = New System.Drawing.Point(185, 184)
        Me.lblMaxV3.Name = "lblMaxV3"
        Me.lblMaxV3.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxV3.RefreshWindow = Nothing
        Me.lblMaxV3.Size = New System.Drawing.Size(67, 18)
        Me.lblMaxV3.StopChangeEvent = True
        Me.lblMaxV3.TabIndex = 1
        Me.lblMaxV3.Text = "Max:"
        Me.lblMaxV3.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxV3.TextIdent = "MaxValue"
        Me.lblMaxV3.TransparentBackground = True
        Me.lblMaxV3.UnitNo = -1
        '
        'lblMaxV2
        '
        Me.lblMaxV2.DataIdent = ""
        Me.lblMaxV2.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMaxV2.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxV2.Location = New System.Drawing.Point(185, 104)
        Me.lblMaxV2.Name = "lblMaxV2"
        Me.lblMaxV2.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxV2.RefreshWindow = Nothing
        Me.lblMaxV2.Size = New System.Drawing.Size(67, 18)
        Me.lblMaxV2.StopChangeEvent = True
        Me.lblMaxV2.TabIndex = 1
        Me.lblMaxV2.Text = "Max:"
        Me.lblMaxV2.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxV2.TextIdent = "MaxValue"
        Me.lblMaxV2.TransparentBackground = True
        Me.lblMaxV2.UnitNo = -1
        '
        'lblMinV1
        '
        Me.lblMinV1.DataIdent = ""
        Me.lblMinV1.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMinV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMinV1.Location = New System.Drawing.Point(185, 46)
        Me.lblMinV1.Name = "lblMinV1"
        Me.lblMinV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMinV1.RefreshWindow = Nothing
        Me.lblMinV1.Size = New System.Drawing.Size(67, 18)
        Me.lblMinV1.StopChangeEvent = True
        Me.lblMinV1.TabIndex = 1
        Me.lblMinV1.Text = "Min:"
        Me.lblMinV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMinV1.TextIdent = "MinValue"
        Me.lblMinV1.TransparentBackground = True
        Me.lblMinV1.UnitNo = -1
        '
        'lblMaxV1
        '
        Me.lblMaxV1.DataIdent = ""
        Me.lblMaxV1.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMaxV1.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxV1.Location = New System.Drawing.Point(185, 24)
        Me.lblMaxV1.Name = "lblMaxV1"
        Me.lblMaxV1.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxV1.RefreshWindow = Nothing
        Me.lblMaxV1.Size = New System.Drawing.Size(67, 18)
        Me.lblMaxV1.StopChangeEvent = True
        Me.lblMaxV1.TabIndex = 1
        Me.lblMaxV1.Text = "Max:"
        Me.lblMaxV1.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxV1.TextIdent = "MaxValue"
        Me.lblMaxV1.TransparentBackground = True
        Me.lblMaxV1.UnitNo = -1
        '
        'grpMeasurePara
        '
        Me.grpMeasurePara.Controls.Add(Me.btnMeasureDetail)
        Me.grpMeasurePara.Controls.Add(Me.grpNeighborhoodMode)
        Me.grpMeasurePara.Controls.Add(Me.cmbSortCondition)
        Me.grpMeasurePara.Controls.Add(Me.rdoAscend)
        Me.grpMeasurePara.Controls.Add(Me.lblNeighborhoodMode)
        Me.grpMeasurePara.Controls.Add(Me.lblSortOrder)
        Me.grpMeasurePara.Controls.Add(Me.rdoDescend)
        Me.grpMeasurePara.Controls.Add(Me.lblMaxNum)
        Me.grpMeasurePara.Controls.Add(Me.lblMaxN)
        Me.grpMeasurePara.Controls.Add(Me.chkTrimming)
        Me.grpMeasurePara.Controls.Add(Me.chkFillingUpHoles)
        Me.grpMeasurePara.Controls.Add(Me.lblSort)
        Me.grpMeasurePara.Controls.Add(Me.numLabelNo)
        Me.grpMeasurePara.Controls.Add(Me.lblNumber)
        Me.grpMeasurePara.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpMeasurePara.FrameWidth = 2
        Me.grpMeasurePara.Location = New System.Drawing.Point(13, 15)
        Me.grpMeasurePara.Name = "grpMeasurePara"
        Me.grpMeasurePara.Size = New System.Drawing.Size(351, 240)
        Me.grpMeasurePara.TabIndex = 59
        Me.grpMeasurePara.TextIdent = ""
        Me.grpMeasurePara.TitleColor = System.Drawing.Color.Black
        Me.grpMeasurePara.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpMeasurePara.TitleText = "ラベリング条件"
        Me.grpMeasurePara.TransparentBackground = False
        '
        'btnMeasureDetail
        '
        Me.btnMeasureDetail.BorderColor = System.Drawing.Color.Empty
        Me.btnMeasureDetail.ButtonStyle = FZ_CustomControl.ButtonStyle.Standard
        Me.btnMeasureDetail.DataIdent = ""
        Me.btnMeasureDetail.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.btnMeasureDetail.DropDownMenu = Nothing
        Me.btnMeasureDetail.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.btnMeasureDetail.Icon = Nothing
        Me.btnMeasureDetail.IconDisabled = Nothing
        Me.btnMeasureDetail.ImageDisabled = Nothing
        Me.btnMeasureDetail.ImageEnabledOFF = Nothing
        Me.btnMeasureDetail.ImageEnabledON = Nothing
        Me.btnMeasureDetail.Location = New System.Drawing.Point(223, 205)
        Me.btnMeasureDetail.Name = "btnMeasureDetail"
        Me.btnMeasureDetail.RefreshWindow = Nothing
        Me.btnMeasureDetail.Size = New System.Drawing.Size(110, 24)
        Me.btnMeasureDetail.StopChangeEvent = True
        Me.btnMeasureDetail.TabIndex = 64
        Me.btnMeasureDetail.Text = "詳細設定"
        Me.btnMeasureDetail.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btnMeasureDetail.TextIdent = "DetailSetting"
        Me.btnMeasureDetail.TransparentBackground = True
        Me.btnMeasureDetail.UnitNo = -1
        '
        'grpNeighborhoodMode
        '
        Me.grpNeighborhoodMode.Controls.Add(Me.rdoNeighborhoodMode8)
        Me.grpNeighborhoodMode.Controls.Add(Me.rdoNeighborhoodMode4)
        Me.grpNeighborhoodMode.FrameColor = System.Drawing.Color.RoyalBlue
        Me.grpNeighborhoodMode.FrameWidth = 0
        Me.grpNeighborhoodMode.Location = New System.Drawing.Point(93, 51)
        Me.grpNeighborhoodMode.Name = "grpNeighborhoodMode"
        Me.grpNeighborhoodMode.Size = New System.Drawing.Size(254, 28)
        Me.grpNeighborhoodMode.TabIndex = 0
        Me.grpNeighborhoodMode.TextIdent = ""
        Me.grpNeighborhoodMode.TitleColor = System.Drawing.Color.Black
        Me.grpNeighborhoodMode.TitleFont = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.grpNeighborhoodMode.TitleText = ""
        Me.grpNeighborhoodMode.TransparentBackground = False
        '
        'rdoNeighborhoodMode8
        '
        Me.rdoNeighborhoodMode8.DataIdent = "neighborhoodMode"
        Me.rdoNeighborhoodMode8.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.rdoNeighborhoodMode8.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoNeighborhoodMode8.Location = New System.Drawing.Point(130, 3)
        Me.rdoNeighborhoodMode8.Name = "rdoNeighborhoodMode8"
        Me.rdoNeighborhoodMode8.RefreshWindow = Nothing
        Me.rdoNeighborhoodMode8.Size = New System.Drawing.Size(115, 22)
        Me.rdoNeighborhoodMode8.TabIndex = 65
        Me.rdoNeighborhoodMode8.Text = "8近傍"
        Me.rdoNeighborhoodMode8.TextIdent = "NeighborhoodMode8"
        Me.rdoNeighborhoodMode8.TransparentBackground = True
        Me.rdoNeighborhoodMode8.UnitNo = -1
        Me.rdoNeighborhoodMode8.Value = 1
        '
        'rdoNeighborhoodMode4
        '
        Me.rdoNeighborhoodMode4.Checked = True
        Me.rdoNeighborhoodMode4.DataIdent = "neighborhoodMode"
        Me.rdoNeighborhoodMode4.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.rdoNeighborhoodMode4.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoNeighborhoodMode4.Location = New System.Drawing.Point(14, 3)
        Me.rdoNeighborhoodMode4.Name = "rdoNeighborhoodMode4"
        Me.rdoNeighborhoodMode4.RefreshWindow = Nothing
        Me.rdoNeighborhoodMode4.Size = New System.Drawing.Size(115, 22)
        Me.rdoNeighborhoodMode4.TabIndex = 64
        Me.rdoNeighborhoodMode4.TabStop = True
        Me.rdoNeighborhoodMode4.Text = "4近傍"
        Me.rdoNeighborhoodMode4.TextIdent = "NeighborhoodMode4"
        Me.rdoNeighborhoodMode4.TransparentBackground = True
        Me.rdoNeighborhoodMode4.UnitNo = -1
        Me.rdoNeighborhoodMode4.Value = 0
        '
        'cmbSortCondition
        '
        Me.cmbSortCondition.DataIdent = "sortCondition"
        Me.cmbSortCondition.DataType = FZ_CustomControl.DATATYPE.CTRL
        Me.cmbSortCondition.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.cmbSortCondition.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.cmbSortCondition.Location = New System.Drawing.Point(120, 85)
        Me.cmbSortCondition.Name = "cmbSortCondition"
        Me.cmbSortCondition.RefreshWindow = Nothing
        Me.cmbSortCondition.Size = New System.Drawing.Size(213, 21)
        Me.cmbSortCondition.TabIndex = 18
        Me.cmbSortCondition.UnitNo = -1
        '
        'rdoAscend
        '
        Me.rdoAscend.Checked = True
        Me.rdoAscend.DataIdent = "sortCondition"
        Me.rdoAscend.DataType = FZ_CustomControl.DATATYPE.CTRL
        Me.rdoAscend.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoAscend.Location = New System.Drawing.Point(107, 116)
        Me.rdoAscend.Name = "rdoAscend"
        Me.rdoAscend.RefreshWindow = Nothing
        Me.rdoAscend.Size = New System.Drawing.Size(104, 21)
        Me.rdoAscend.TabIndex = 61
        Me.rdoAscend.TabStop = True
        Me.rdoAscend.Text = "昇順"
        Me.rdoAscend.TextIdent = "Ascending"
        Me.rdoAscend.TransparentBackground = True
        Me.rdoAscend.UnitNo = -1
        Me.rdoAscend.Value = 0
        '
        'lblNeighborhoodMode
        '
        Me.lblNeighborhoodMode.DataIdent = ""
        Me.lblNeighborhoodMode.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblNeighborhoodMode.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblNeighborhoodMode.Location = New System.Drawing.Point(9, 57)
        Me.lblNeighborhoodMode.Name = "lblNeighborhoodMode"
        Me.lblNeighborhoodMode.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblNeighborhoodMode.RefreshWindow = Nothing
        Me.lblNeighborhoodMode.Size = New System.Drawing.Size(122, 16)
        Me.lblNeighborhoodMode.StopChangeEvent = True
        Me.lblNeighborhoodMode.TabIndex = 63
        Me.lblNeighborhoodMode.Text = "処理モード : "
        Me.lblNeighborhoodMode.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblNeighborhoodMode.TextIdent = "LabelNeighborhoodMode"
        Me.lblNeighborhoodMode.TransparentBackground = True
        Me.lblNeighborhoodMode.UnitNo = -1
        '
        'lblSortOrder
        '
        Me.lblSortOrder.DataIdent = ""
        Me.lblSortOrder.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblSortOrder.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblSortOrder.Location = New System.Drawing.Point(9, 119)
        Me.lblSortOrder.Name = "lblSortOrder"
        Me.lblSortOrder.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblSortOrder.RefreshWindow = Nothing
        Me.lblSortOrder.Size = New System.Drawing.Size(122, 14)
        Me.lblSortOrder.StopChangeEvent = True
        Me.lblSortOrder.TabIndex = 60
        Me.lblSortOrder.Text = "ソート順序 : "
        Me.lblSortOrder.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblSortOrder.TextIdent = "SortOrder"
        Me.lblSortOrder.TransparentBackground = True
        Me.lblSortOrder.UnitNo = -1
        '
        'rdoDescend
        '
        Me.rdoDescend.DataIdent = "sortCondition"
        Me.rdoDescend.DataType = FZ_CustomControl.DATATYPE.CTRL
        Me.rdoDescend.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.rdoDescend.Location = New System.Drawing.Point(224, 116)
        Me.rdoDescend.Name = "rdoDescend"
        Me.rdoDescend.RefreshWindow = Nothing
        Me.rdoDescend.Size = New System.Drawing.Size(89, 21)
        Me.rdoDescend.TabIndex = 62
        Me.rdoDescend.Text = "降順"
        Me.rdoDescend.TextIdent = "Descending"
        Me.rdoDescend.TransparentBackground = True
        Me.rdoDescend.UnitNo = -1
        Me.rdoDescend.Value = 1
        '
        'lblMaxNum
        '
        Me.lblMaxNum.BackColor = System.Drawing.SystemColors.Window
        Me.lblMaxNum.DataIdent = "labelMaxNum"
        Me.lblMaxNum.DataType = FZ_CustomControl.DATATYPE.PARAM
        Me.lblMaxNum.DecimalDigits = 0
        Me.lblMaxNum.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxNum.ForeColor = System.Drawing.Color.Black
        Me.lblMaxNum.Location = New System.Drawing.Point(224, 177)
        Me.lblMaxNum.MaxValue = 10000.0R
        Me.lblMaxNum.Measurement = 1.0R
        Me.lblMaxNum.MinValue = 1.0R
        Me.lblMaxNum.Name = "lblMaxNum"
        Me.lblMaxNum.RefreshWindow = Nothing
        Me.lblMaxNum.Size = New System.Drawing.Size(109, 20)
        Me.lblMaxNum.StopChangeEvent = True
        Me.lblMaxNum.TabIndex = 60
        Me.lblMaxNum.TextIdent = ""
        Me.lblMaxNum.TransparentBackground = False
        Me.lblMaxNum.UnitNo = -1
        Me.lblMaxNum.Value = 1.0R
        '
        'lblMaxN
        '
        Me.lblMaxN.DataIdent = ""
        Me.lblMaxN.DataType = FZ_CustomControl.DATATYPE.STATIC
        Me.lblMaxN.Font = New System.Drawing.Font("ＭＳ ゴシック", 10.0!)
        Me.lblMaxN.Location = New System.Drawing.Point(9, 181)
        Me.lblMaxN.Name = "lblMaxN"
        Me.lblMaxN.PasswordChar = Global.Microsoft.VisualBasic.ChrW(0)
        Me.lblMaxN.RefreshWindow = Nothing
        Me.lblMaxN.Size = New System.Drawing.Size(168, 16)
        Me.lblMaxN.StopChangeEvent = True
        Me.lblMaxN.TabIndex = 59
        Me.lblMaxN.Text = "ラベル最大数:"
        Me.lblMaxN.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblMaxN.TextIdent = "LabelMaxNum"
        Me.lblMaxN.TransparentBackground = True
        '
    End Sub

End Class
