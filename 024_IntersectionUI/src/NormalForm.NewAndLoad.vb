' Prepares the form for one measurement unit. The constructor builds the designer controls. The
' Load handler then sets the captions from GetText and fills the sub-number table. It picks the
' active line from the figure-enable words of figures 0 and 2, then lays out, shows or hides the
' parameter controls to suit the camera image format and the stored settings of that line.
' Per-line settings are read through keys that end in the current "lineNo" value, so "lineNo" must
' be stored before any of those reads. Loading ends by showing the chosen line, choosing the
' reference group and refreshing the reference displays.
Imports FZ_Setup
Partial Public Class NormalForm
	Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Load fills slots 1 to 6. Slot 0 is not assigned in this file, but Load passes it to
    ''' imgMain.subNo once the line has been chosen.
    ''' </summary>
    Private SubNo(10) As Integer
    Private IsFixScanLine As Boolean = True
    ''' <summary>
    ''' Load sets this False when figure 0 or figure 2 selects a line, and True when neither does.
    ''' </summary>
    Private IsFigFlag As Boolean = True
    Private IsLinesFlag As Boolean = False

    Public Sub New()
        MyBase.New()

        'この呼び出しは Windows フォーム デザイナーで必要です。
        InitializeComponent()

        '初期化を InitializeComponent() 呼び出しの後で追加します。

    End Sub

#Region " Windows フォーム デザイナーで生成されたコード "

	'注意: 以下のプロシージャは Windows フォーム デザイナーで必要です。
    '変更するには、Windows フォーム デザイナーを使用します。  
    'コード エディタを使って変更しないでください。

#End Region

#Region "NormalFormUntion"

    '========================================================================================
    '   Function    : 初期化処理
    '   Parameter   : None
    '   Return      : None
    '----------------------------------------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

		' The image control gets the unit number before any settings are read or passed to it.
		imgMain.unitNo = unitNo
        '================================================================================
        '   言語による文字設定
		'--------------------------------------------------------------------------------
		tabMenuArea.Text = GetText("MEASAREA")
		tabMenuColor.Text = GetText("EDGECOLOR")
		tabMenuStdPos.Text = GetText("RefPosTab")
		tabMenuParaC.Text = GetText("MeasParameter")
		tabMenuParaM.Text = GetText("MeasParameter")
		tabMenuJudge.Text = GetText("JudgementPara")
		tabMenuOutput.Text = GetText("OutputParam")

		'================================================================================
		'   異常表示針定設定
		'--------------------------------------------------------------------------------
		ContextAreaEnabled.MenuItems(1).Text = GetText("DISABLED")
		ContextAreaEnabled.MenuItems(2).Text = GetText("ENABLED")
        lblWarningMessage1.Text = GetText("WarningMessage1")
        lblWarningMessage2.Text = GetText("WarningMessage2")

		'================================================================================
		'   ComboBox 初期設定
		'--------------------------------------------------------------------------------
		SubNo(1) = SUBNO_COMMON
		SubNo(2) = SUBNO_COMMON_REF
		SubNo(3) = SUBNO_ORIGINAL_REGION0
		SubNo(4) = SUBNO_ORIGINAL_REGION0								' カラー
		SubNo(5) = SUBNO_COMMON_JUDGE
		SubNo(6) = SUBNO_COMMON

		'座標設定項目では直交／極座標系の選択を有効にする
		coorsetOutput.CalibrationModeSupport = True
		coorsetOutput.ScrollModeSupport = True							'スクロールモード対応

		'タブ初期設定
        tsbNormal.TabControl = tcNormal

		'================================================================================
		'	各種初期設定
        '--------------------------------------------------------------------------------
		Dim Life(0) As Integer	'フィギュア有効無効の保存配列
        Dim Life1(0) As Integer 'フィギュア有効無効の取得配列
        Dim ret As Integer
        Dim tmpSub As Integer
        GetUnitFigure(0, tmpSub, Life)
        GetUnitFigure(2, tmpSub, Life1)
		If ((Life(0) And &HFFFF0000) = 0) Then
			rdoLine0.Checked = True
			SetUnitData("lineNo", 0)
            SetSubNoL(0)
            rdoLines_CheckedChanged(rdoLine0, Nothing)
            IsFigFlag = False
        ElseIf ((Life1(0) And &HFFFF0000) = 0) Then
            rdoLine1.Checked = True
            SetUnitData("lineNo", 1)
            SetSubNoL(1)
            rdoLines_CheckedChanged(rdoLine1, Nothing)
            IsFigFlag = False
        Else
            SetUnitData("lineNo", 0)
            SetSubNoL(0)
            IsFigFlag = True
		End If
		' This is read after SetSubNoL and before SetMeasureData, so both the image and the
		' measurement data use the chosen line.
		imgMain.subNo = SubNo(0)
		SetMeasureData()

		UnitDataN("cameraColor") = GetImageFormat(0)
		'モノカラーが選択された場合
		Select Case GetImageFormat(0)
			' Format 1 moves the display and noise groups into the measurement tab. It nests the
			' colour-difference group in grpParameterM and stacks each group directly below the
			' one before it. For example, grpNoise.Top becomes grpParameterM.Top plus
			' grpParameterM.Height.
			Case 1
				'モノクロカメラ
				'画像表示項目の移動
				'===============================================================
                tabMenuParaM.Controls.Add(Me.grpDispArea)
                tabMenuParaM.Controls.Add(Me.grpNoise)
                tabMenuParaM.Controls.Add(Me.grpNoiseCansel)
                '=============================================================
                grpParameterM.Controls.Add(Me.grpColorDif)
                grpColorDif.Location = New System.Drawing.Point(5, grpDiff.Top + grpDiff.Height)
                grpColorDif.Height = limEdgeLevel.Top + limEdgeLevel.Height
                grpParameterM.Height = grpColorDif.Top + grpColorDif.Height + 5
                grpNoise.Top = grpParameterM.Top + grpParameterM.Height
                grpNoiseCansel.Top = grpNoise.Top + grpNoise.Height
                sldNoiseLevel.MaxValue = 255
                sldEdgeLevel.MaxValue = 255
                limEdgeLevel.MaxValue = 255

                sldNoiseLevel.MaxValue = 255
                sldEdgeLevel.MaxValue = 255
                ' A measureType of 0 swaps the lower/upper range for the single edge slider. It
                ' shrinks both groups to fit, lifts the colour-level controls by 45, and stacks
                ' the noise groups again under the new height.
                If UnitDataN("measureType" & UnitDataN("lineNo").ToString) = 0 Then
                    limEdgeLevel.Visible = False
                    lblLower.Visible = False
                    lblUpper.Visible = False
                    sldEdgeLevel.Visible = True
                    grpColorDif.Height = sldEdgeLevel.Top + sldEdgeLevel.Height
                    grpParameterM.Height = grpColorDif.Top + grpColorDif.Height + 5
                    lblColorLevel.Top = lblColorLevel.Top - 45
                    sldColorLevel.Top = sldColorLevel.Top - 45
                    grpNoise.Top = grpParameterM.Top + grpParameterM.Height
                    grpNoiseCansel.Top = grpNoise.Top + grpNoise.Height
                End If
            Case Else
                ' For other formats, colorSpecification 1 hides the same range controls. Here it
                ' subtracts a fixed 45 pixels from the heights and tops instead of recomputing the
                ' stack.
                If UnitDataN("colorSpecification" & UnitDataN("lineNo").ToString) = 1 Then
                limEdgeLevel.Visible = False
                lblLower.Visible = False
                lblUpper.Visible = False
                sldEdgeLevel.Visible = True
                grpParameter.Height = grpParameter.Height - 45
                grpColorDif.Height = grpColorDif.Height - 45
                lblColorLevel.Top = lblColorLevel.Top - 45
                sldColorLevel.Top = sldColorLevel.Top - 45
                    grpNoise.Top = grpNoise.Top - 45
                    grpNoiseCansel.Top = grpNoiseCansel.Top - 45
                End If
                ' カラーカメラ
        End Select
		' The key is built from the line, for example "noisePointCut1" when lineNo is 1. Values
		' other than 0 or 1 leave these controls as the designer set them.
		ret = CType(Me.UnitDataN("noisePointCut" & UnitDataN("lineNo").ToString), Integer)
        Select Case ret
            'ノイズ点数除去がOFFの場合
            Case 0
                ' With noise cut off, the inlier-distance field is shown but disabled, and the
                ' comp-mode box is disabled.
                rdoNoiseCutOFF.Checked = True
                valFncRata.Enabled = False
                valBrusacInlierDist.Enabled = False
                lblFncRata.Visible = False
                valFncRata.Visible = False
                lblBrusacInlierDist.Visible = True
                valBrusacInlierDist.Visible = True
                chkCompMode.Enabled = False
            'ノイズ点数除去がONの場合
            Case 1
                rdoNoiseCutFNC.Checked = True
                valFncRata.Enabled = True
                chkCompMode.Enabled = True
                valBrusacInlierDist.Enabled = True
                ' compMode 0 shows the inlier distance; any other value shows the rate field. Only
                ' one of the two is ever visible.
                If Me.UnitDataN("compMode" & UnitDataN("lineNo").ToString) = 0 Then
                    lblFncRata.Visible = False
                    valFncRata.Visible = False
                    lblBrusacInlierDist.Visible = True
                    valBrusacInlierDist.Visible = True
                Else
                    lblFncRata.Visible = True
                    valFncRata.Visible = True
                    lblBrusacInlierDist.Visible = False
                    valBrusacInlierDist.Visible = False
                End If

        End Select

        ' The check box reflects compMode even when noise cut is off and the box is disabled.
        If Me.UnitDataN("compMode" & UnitDataN("lineNo").ToString) = 0 Then
            chkCompMode.Checked = False
        Else
            chkCompMode.Checked = True
        End If


        ' This receives the string form of the line number stored above.
        ShowSettingLine(UnitDataS("lineNo"))

		'ucbRefUnit初期設定
        '----------------------------------------------------------
        ucbRefUnit.NothingString = GetText("Nothing")

        ' refSettingType 0 shows the standard-position group and its button. Any other value shows
        ' the reference-unit selector.
        If UnitDataN("refSettingType") = 0 Then
            grpStandard.Visible = True
            btnSetStdPos.Visible = True
            grpRefUnit.Visible = False
        Else
            grpStandard.Visible = False
            btnSetStdPos.Visible = False
            grpRefUnit.Visible = True
        End If

        ucbRefUnit.ItemNo = CInt(UnitDataN("refUnitNo"))

        ' The warning message, the reference result and the reference controls are refreshed last,
        ' after every setting above is in place.
        DispWarningMsg(0)

        RefreshReferenceResult()

        RefreshRefControl()

	End Sub

#End Region
End Class
