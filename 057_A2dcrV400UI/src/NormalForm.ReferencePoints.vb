Option Strict Off
Option Explicit On

Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "プライベートメソッド"

	'''<summary>計測領域（基準点登録を試みるエリア)が規定外の大きさの場合に登録を制限するメソッド</summary>
	'''<param name="figureNo">計測領域の初期図形番号。計測領域がEllipseの場合は注意。</param>
	'''<param name="figsetTarget">計測領域を参照するFigureSetControl</param>
	'''<param name="message">表示するメッセージ</param>
	Private Function CheckFigureRegister(ByVal figureNo As Integer, ByRef figsetTarget As FZ_CustomControl.FigureSetControl, ByVal message As String) As Boolean
		'計測領域の領域保存変数を宣言
		Dim dataFig(0) As Integer
		 'アクティブな計測領域の領域座標データを宣言
		Dim lData(0) As Integer

		'図形情報を取得
		figsetTarget.GetFigureData(dataFig)

		'計測領域の初期領域データを取得
		Dim typeFig As Integer
		' Loads the initial figure for figureNo into lData. typeFig is filled but not read
		' afterwards.
		GetUnitFigure(figureNo, typeFig, lData)

		'登録判定
		Dim isMatchFigure As Boolean = True			'一致判定
		' The low 16 bits of the first word hold the vertex count for both figures, so any higher
		' bits are masked off before the counts are compared.
		Dim figureLength As Integer = dataFig(0) And CInt(((2 ^ 16) - 1))	'初期の頂点数
		Dim targetLength As Integer = lData(0) And CInt(((2 ^ 16) - 1))		'規定外の頂点数
		If figureLength = targetLength Then
			' Only the first Ceiling(count/4) words are compared. For example, with 5 vertices on
			' both sides, Ceiling(1.25) = 2, so words 0 and 1 decide the match, and word 0 is the
			' header already partly checked.
			For offset As Integer = 0 To CInt(Math.Ceiling(targetLength / 4)) - 1
				If dataFig(offset) <> lData(offset) Then
					isMatchFigure = False
					Exit For
				End If
			Next offset
		Else
			isMatchFigure = False
		End If

		' Automatic reference is reset and the reference display refreshed whether or not the
		' figure matched, so every call clears earlier measurement state.
		UnitDataN("autoReference") = 0		'自動で設定する。
		resetRefPoints()			'基準点の設定を初期値に戻す(基準点設定タブを開いた形のみでよい）
		RefreshReferenceResult()	'演算後データ結果を更新する(基準点設定画面を開いている時はlblOutPutValueXs Refresh())

		' On a mismatch the region control is overwritten with the initial figure data before the
		' message is shown. The caller then gets False and can block the registration.
		If Not isMatchFigure Then
			figureRegionSetting.SetFigureData(lData)	'計測領域の修正
			MessageDialog.Show(message, GetText("MsgboxTitle"), Windows.Forms.MessageBoxButtons.OK)	'表示するメッセージ
		End If

		' True only when the vertex counts and all compared words are equal.
		Return isMatchFigure
	End Function

#End Region


#Region "パーツイベントハンドラ"

	''' <summary>
	''' The manual magnification value is enabled exactly when automatic magnification is unchecked.
	''' </summary>
	Private Sub chkMagnifyAuto_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkMagnifyAuto.CheckStateChanged
		'自動倍率設定にチェックが付いていたら設定値は入力できない
		valMagnify.Enabled = Not chkMagnifyAuto.Checked
	End Sub

	''' <summary>
	''' 読取モードの選択が変更された時の処理
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub rdoMode_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoDPM.CheckedChanged, rdoNormal.CheckedChanged
		'初めに共通の使い回しセルを使った処理を行う。
		Call TransformMode()	'共通部分へのセル配置

		' TransformIndex must run after TransformMode because both read readMode, and the index
		' fields must match the item list just rebuilt in cmbCodeType.
		Call TransformIndex()   '共通部分へのリリース情報対応付け

		'コードタイプの選択状況クリア
		cmbCodeType.SelectedIndex = 0

		'7.02 コードタイプにより「モデル情報の設定」ボタン表示非表示
		lblFigureReset.Visible = False
		' The model-reset label is shown only in normal reading (readMode 0) when checkRegionArea
		' is 1, and hidden in every other case.
		If (CInt(UnitDataN("readMode")) = 0 AndAlso CInt(UnitDataN("checkRegionArea")) = 1) Then
			lblFigureReset.Visible = True
		End If

	End Sub

	''' <summary>
	''' Rebuilds the code-type combo and moves, resizes, shows or hides the parameter groups for the
	''' current readMode. It also clamps the stored code_type so that it still fits the new item
	''' list.
	''' </summary>
	Private Sub TransformMode()
		Dim preSelectedCode As Integer
		preSelectedCode = CInt(UnitDataN("code_type"))

		' readMode 1 offers three items (codeType0 to codeType2). Any other value offers five
		' (codeType1 to codeType5), so the same stored code_type can name a different entry in
		' each mode.
		If CInt(UnitDataN("readMode")) = 1 Then	'高度読取
			Dim cmbTarget As FZ_CustomControl.ComboBoxEx
			cmbTarget = cmbCodeType
			With cmbTarget
				.Items.Clear()
				' Clearing happens before BeginUpdate, so only the adds are batched.
				.BeginUpdate()
				.Items.Add(GetText("codeType0"))
				.Items.Add(GetText("codeType1"))
				.Items.Add(GetText("codeType2"))
				.EndUpdate()
			End With
			cmbTarget = Nothing

			'4.02 高度読取モード時に非表示にする
			'4.06 位置調整を追加
			lblMagnify.Visible = False
			chkMagnifyAuto.Visible = False
			valMagnify.Visible = False
			chkQZ.Visible = False
			lblIntegratedQuality.Visible = False
			lblIntegratedQualityScore.Visible = False
			' In this mode the magnification, quality-zone and integrated-quality controls are
			' hidden, and the groups shrink to the _OLD heights and positions so the remaining
			' layout closes up.
			vscJudgeGrade0NS.Visible = False

			grpMeasureParamSettig.Height = HEIGHT_GRPMEASUREPARAMSETTIG_OLD
			grpJudgeCondition.Height = HEIGHT_GRPJUDGECONDITION_OLD

			'10.09 置換文字追加　高度読取モードでは非表示
			'画像置換 2013/09/11〜
			grpReplaceGS.Visible = False
			chkReplaceGS.Visible = False
			'〜 2013/09/11
			'画像置換 2013/09/11〜
			grpDispSetting.Location = New Point(13, LOCATIONY_GRPDISPSETTING_OLD)
			grpMeasureExcute.Location = New Point(13, LOCATIONY_GRPMEASUREEXCUTE_OLD)
			grpJudgeCondition.Location = New Point(13, LOCATIONY_GRPJUDGECONDITION_OLD)
			grpDetailsSetting.Height = HEIGHT_GRPDETAILSSETTING_OLD
			grpCommon.Height = HEIGHT_GRPCOMMON_OLD
			grpDataMatrix.Location = New Point(10, LOCATIONY_GRPDATAMATRIX_OLD)
			grpQRCode.Location = New Point(10, LOCATIONY_GRPQRCODE_OLD)
			btnDetailedSettingBack.Location = New Point(236, LOCATIONY_BTNDETAILEDSETTINGBACK_OLD)
			'〜 2013/09/11
			'PDF417 2012/01/26
			grpMicroQR.Visible = False
			' Code-quality output can be edited only in this mode, and is disabled in the normal
			' branch below.
			chkCodeQualityOutput.Enabled = True

			' With three items, a stored code_type above 2 is reset to 0. For example, 4 from
			' normal mode becomes 0 here.
			If preSelectedCode > 2 Then
				preSelectedCode = 0
			End If
		Else             '通常の読取
			Dim cmbTarget As FZ_CustomControl.ComboBoxEx
			cmbTarget = cmbCodeType
			With cmbTarget
				.Items.Clear()
				.BeginUpdate()
				' The normal list starts at codeType1, so combo index 0 here stands for what index
				' 1 is in the other mode.
				.Items.Add(GetText("codeType1"))		'通常読取モード用はインデックスがずれる
				.Items.Add(GetText("codeType2"))
				.Items.Add(GetText("codeType3"))
				.Items.Add(GetText("codeType4"))
				'PDF417
				.Items.Add(GetText("codeType5"))
				.EndUpdate()
			End With
			cmbTarget = Nothing

			'4.02 移動のため表示
			'4.06 位置調整を追加
			lblMagnify.Visible = True
			chkMagnifyAuto.Visible = True
			valMagnify.Visible = True

			chkQZ.Visible = True
			lblIntegratedQuality.Visible = True
			lblIntegratedQualityScore.Visible = True
			vscJudgeGrade0NS.Visible = True

			grpMeasureParamSettig.Height = HEIGHT_GRPMEASUREPARAMSETTIG_NEW
			grpJudgeCondition.Height = HEIGHT_GRPJUDGECONDITION_NEW

			'10.09 置換文字追加　通常読込時には表示
			'画像置換 2013/09/11〜
			grpReplaceGS.Visible = True
			chkReplaceGS.Visible = True
			'〜 2013/09/11

			'画像置換 2013/09/11〜
			grpDispSetting.Location = New Point(13, LOCATIONY_GRPDISPSETTING_NEW)
			grpMeasureExcute.Location = New Point(13, LOCATIONY_GRPMEASUREEXCUTE_NEW)
			grpJudgeCondition.Location = New Point(13, LOCATIONY_GRPJUDGECONDITION_NEW)
			grpDetailsSetting.Height = HEIGHT_GRPDETAILSSETTING_NEW
			grpCommon.Height = HEIGHT_GRPCOMMON_NEW
			grpDataMatrix.Location = New Point(10, LOCATIONY_GRPDATAMATRIX_NEW)
			grpQRCode.Location = New Point(10, LOCATIONY_GRPQRCODE_NEW)
			btnDetailedSettingBack.Location = New Point(236, LOCATIONY_BTNDETAILEDSETTINGBACK_NEW)
			'〜 2013/09/11
			'PDF417 2012/01/26
			grpMicroQR.Visible = True
			chkCodeQualityOutput.Enabled = False

			' The normal list has five entries. Only negative values are reset, so a value above 4
			' is kept as is.
			If preSelectedCode < 0 Then
				preSelectedCode = 0
			End If

		End If
		' The clamped value is written back to UnitDataN so later readers, such as
		' CheckJudgeGrade, see a valid code type.
		UnitDataN("code_type") = preSelectedCode
	End Sub

	''' <summary>
	''' Sets, for each code kind, its position in cmbCodeType under the current readMode. A value of
	''' -1 means the kind is not offered in that mode, for example Micro QR and both PDF kinds in
	''' readMode 1.
	''' </summary>
	Private Sub TransformIndex()
		'リリース情報の再割り振りによって生じたインデックスのずれをまとめて対応
		If CInt(UnitDataN("readMode")) = 1 Then	'高度読取
			indexAuto = 0
			indexDM = 1
			indexQR = 2
			indexMicroQR = -1
			indexPDF417 = -1
			indexMicroPDF = -1
		Else
			indexAuto = -1
			indexDM = 0
			indexQR = 1
			indexMicroQR = 2
			indexPDF417 = 3
			indexMicroPDF = 4
		End If
	End Sub

	''' <summary>
	''' Grade enabling depends on the quality-display flag, so it is checked again each time that
	''' box changes.
	''' </summary>
	Private Sub chkCodeQualityDisp_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkCodeQualityDisp.CheckStateChanged
		'まとめる前はcmbJudgeGrade0NS_SelectedIndexChangedに記載
		CheckJudgeGrade()

	End Sub

	''' <summary>
	''' 評価表示に連動するセル：判定グレードの設定を行う
	''' </summary>
	''' <remarks>ここで表示等の設定を行うべきではないかもしれない。</remarks>
	Private Sub CheckJudgeGrade()
		' The grade control starts disabled and is enabled only when every condition below holds.
		vscJudgeGrade0NS.Enabled = False
		' The plain And evaluates both comparisons, and both must be true: quality display on (1)
		' and normal reading (0).
		If CInt(UnitDataN("DispqualityFlag")) = 1 And CInt(UnitDataN("readMode")) = 0 Then 'ID / /QRの場合は選択不能
			' The code_type values 1 and 2 keep the grade disabled. For example, code_type 3
			' enables it and code_type 2 leaves it disabled.
			If Not (CInt(UnitDataN("code_type")) = 1) And Not (CInt(UnitDataN("code_type")) = 2) Then
				vscJudgeGrade0NS.Enabled = True
			End If
		End If
	End Sub

	'17.01'画像置換 Start 16/10/20
	Private Sub chkReplaceGS_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkReplaceGS.CheckStateChanged
		' The replacement group's enabled state follows the stored replaceGS value rather than the
		' checkbox state directly.
		If UnitDataN("replaceGS") = 1 Then
			grpReplaceGS.Enabled = True
		Else
			grpReplaceGS.Enabled = False
		End If

		'↓画像置換 2012/12/21 Start
		With DirectCast(skbReplaceString.Controls(1), ImageButton)
			.DataIdent = "replaceString"
			.DataType = DATATYPE.STRING
		End With
		' ↑画像置換 2012/12/21 End
	End Sub
	' 17.01'画像置換 End 16/10/20

	''' <summary>
	''' 角度変更時に配置基準点座標をとりまとめる
	''' </summary>
	Private Sub vscAngle_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles vscAngle.ValueChanged
		' 成功していれば一旦結果を出力する
		RefreshReferenceResult()
	End Sub


#Region "配置基準点の動的な座標変換に対する処理"
	''' <summary>配置基準点を直接指定するイベント</summary>
	Private Sub btnMeasureRef_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMeasureRef.Click
		' 自動実行判定を行ってから実行し、現在セットされている座標で変数を更新する
		UnitDataN("measureReference") = 0

		' Change events are suppressed while the stored coordinates are loaded back into the
		' position control, so the load does not start another refresh cycle.
		stdsetRefPos.StopChangeEvent = True

		stdsetRefPos.PositionX = UnitDataN("referencePosX")
		stdsetRefPos.PositionY = UnitDataN("referencePosY")
		' DataIdent is emptied while the angle is assigned and then set back to referencePosAngle,
		' so the value is loaded while the control is not tied to that key.
		vscAngle.DataIdent = ""
		vscAngle.Value = UnitDataN("referencePosAngle")
		vscAngle.DataIdent = "referencePosAngle"

		' 成功していれば一旦結果を出力する
		RefreshReferenceResult()

		' Events are re-enabled only after the labels are refreshed, and the image is repainted
		' last.
		stdsetRefPos.StopChangeEvent = False

		' 表示も更新する
		imgMain.Refresh()
	End Sub

	''' <summary>配置基準点設定方法の選択変更に対する処理</summary>
	Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoRefUnitType.CheckedChanged, rdoRefDirectType.CheckedChanged
		' Both radio buttons share this handler, so either one changing re-applies the visibility
		' rules.
		RefreshRefControl()
	End Sub

	''' <summary>基準点計測結果の表示を更新する</summary>
	Private Sub RefreshReferenceResult()
		' 表示を設定する
		Me.lblOutPutValueX.Text = Format(UnitDataN("beforeScrollRefPosX"), "0.0000")
		Me.lblOutPutValueY.Text = Format(UnitDataN("beforeScrollRefPosY"), "0.0000")

		Me.lblOutPutValueTH.Text = Format(UnitDataN("beforeScrollRefAngle"), "0.0000")
	End Sub

	''' <summary>配置基準点の設定方法の状態に応じたコントロールの有効／無効</summary>
	Public Sub RefreshRefControl()
		' 直接指定の場合
		If UnitDataN("refSettingType") = 0 Then
			grpRefPos.Visible = True

			chkRefDataSetting.Visible = True
			btnMeasureRef.Visible = True

			chkOutPutCoordinate.Visible = True
			grpOutPutValue.Visible = True

			grpRefUnit.Visible = False

			' ユニット・図形指定の場合
		Else
			grpRefPos.Visible = False

			chkRefDataSetting.Visible = False
			btnMeasureRef.Visible = False

			chkOutPutCoordinate.Visible = False
			grpOutPutValue.Visible = False

			grpRefUnit.Visible = True
		End If
	End Sub


	''' <summary>基準位置の計測状態をリセットする</summary>
	Public Sub resetRefPoints()
		' Writes the same key that CheckFigureRegister also clears, so callers of this method
		' alone still get automatic reference switched off.
		UnitDataN("autoReference") = 0

		' ひとまずコントロール上の値に基づく値に更新し、コントロールの表示を抑止する
		stdsetRefPos.StopChangeEvent = True

		stdsetRefPos.PositionX = UnitDataN("referencePosX")
		stdsetRefPos.PositionY = UnitDataN("referencePosY")

		' Angle and position events are suppressed separately. The angle flag is cleared before
		' the outer position flag, so both controls hold stored values before any event can fire.
		vscAngle.StopChangeEvent = True
		vscAngle.Value = UnitDataN("referencePosAngle")
		vscAngle.StopChangeEvent = False

		stdsetRefPos.StopChangeEvent = False

	End Sub

	''' <summary>
	''' Every position change refreshes only the result labels. Stored keys are not touched here.
	''' </summary>
	Private Sub stdsetRefPos_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles stdsetRefPos.ValueChanged
		' 成功していれば一旦結果を出力する
		RefreshReferenceResult()
	End Sub


#End Region

#Region "縦倍率基準点"
	'******************************************************************************************************************************
	'*	縦倍率用基準点の計測を行う
	'*	
	'*	従来は縦倍率基準点ユニット配置フォーム表示の際に行っていたが、単純な使用であり配置フォームを定期表示する必要も無いため、
	'*	こちらに移行した
	'*	・計測に関するコードは    フォーム：オンライン計測項目選択フォーム　　メニュー：マニュアル操作　　計測実行　縦倍率基準点計測
	'******************************************************************************************************************************
	'↓6.01
	''' <summary>縦倍率基準点を直接指定するイベント</summary>
	Private Sub btnMeasureVerRef_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnMeasureVerRef.Click
		' Holds the selected row 0 to 3, or -1 when none is selected. In that case neither
		' scroller is loaded.
		Dim setRefNo As Integer
		' 自動実行判定を行ってから実行し、現在セットされている座標で変数を更新する
		UnitDataN("measureVerReference") = 0

		' The selection is read before ListRefresh, so the scrollers below show the point that was
		' selected when the button was pressed.
		setRefNo = SelectListIndexNo()

		ListRefresh()

		' Both scrollers stop raising change events while they are loaded. Otherwise refPosChange
		' would write the same values back.
		vscVerRefPosX.StopChangeEvent = True
		vscVerRefPosY.StopChangeEvent = True
		If setRefNo = 0 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXA")
			vscVerRefPosY.Value = UnitDataN("referencePosSYA")
		ElseIf setRefNo = 1 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXB")
			vscVerRefPosY.Value = UnitDataN("referencePosSYB")
		ElseIf setRefNo = 2 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXC")
			vscVerRefPosY.Value = UnitDataN("referencePosSYC")
		ElseIf setRefNo = 3 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXD")
			vscVerRefPosY.Value = UnitDataN("referencePosSYD")
		End If

		' 成功していれば一旦結果を出力する
		RefreshVerReferenceResult()

		vscVerRefPosX.StopChangeEvent = False
		vscVerRefPosY.StopChangeEvent = False

		' 表示も更新する
		referenceFigure.Polygon.x(0) = CInt(UnitDataN("referencePosSXA"))
		referenceFigure.Polygon.y(0) = CInt(UnitDataN("referencePosSYA"))

		referenceFigure.Polygon.x(1) = CInt(UnitDataN("referencePosSXB"))
		referenceFigure.Polygon.y(1) = CInt(UnitDataN("referencePosSYB"))

		referenceFigure.Polygon.x(2) = CInt(UnitDataN("referencePosSXC"))
		referenceFigure.Polygon.y(2) = CInt(UnitDataN("referencePosSYC"))

		referenceFigure.Polygon.x(3) = CInt(UnitDataN("referencePosSXD"))
		referenceFigure.Polygon.y(3) = CInt(UnitDataN("referencePosSYD"))

		imgMain.Refresh()
	End Sub
	'↑6.01

	'************************************************************of Program******
	'	Function name	:	loadVerRefSettingTab
	'	Outline			:	縦倍率基準点設定のためのタブを開く場合、ここに入る。
	'	Argument		:	
	'	Return			:	
	'	Date			:	05.25.2005
	'	Caution			:	
	'************************************************************************/
	Private Sub loadVerRefSettingTab()
		Dim setRefNo As Integer
		setRefNo = SelectListIndexNo()
		' With no row selected, row 0 is focused and selected so that later scroller loads have a
		' point to show.
		If setRefNo = -1 Then
			Me.lvVerReferencePos.Items(0).Focused = True
			Me.lvVerReferencePos.Items(0).Selected = True
		End If

		' 選択前のグレーアウトを機能させる
		' 地はちゃんとあとで白に戻る
		referenceFigure.Polygon.selectedPoint = 0

		' 先にリストを更新してしまう
		ListRefresh()

		' Refresh order: list rows, then result labels, then the X and Y scrollers, which also set
		' selectedPoint to the current row.
		RefreshVerReferenceResult()

		vscVerRefPosXRefresh()
		vscVerRefPosYRefresh()
	End Sub

	'************************************************************of Program******
	'	Function name	:	ListRefresh
	'	Outline			:	AリストのX,Y上にデータを出力する
	'	Argument		:	
	'	Return			:	
	'	Date			:	05.25.2005
	'	Caution			:	
	'************************************************************************/
	Private Sub ListRefresh()
		'************************************************************/
		lvVerReferencePos.Items(0).SubItems(1).Text = Format(UnitDataN("referencePosSXA"), "0.0000") & "," & Format(UnitDataN("referencePosSYA"), "0.0000")
		' Each row's second column shows "x,y" with four decimals. For example, 10 and 2.5 become
		' "10.0000,2.5000".
		lvVerReferencePos.Items(1).SubItems(1).Text = Format(UnitDataN("referencePosSXB"), "0.0000") & "," & Format(UnitDataN("referencePosSYB"), "0.0000")
		lvVerReferencePos.Items(2).SubItems(1).Text = Format(UnitDataN("referencePosSXC"), "0.0000") & "," & Format(UnitDataN("referencePosSYC"), "0.0000")
		lvVerReferencePos.Items(3).SubItems(1).Text = Format(UnitDataN("referencePosSXD"), "0.0000") & "," & Format(UnitDataN("referencePosSYD"), "0.0000")
		'************************************************************/

		'************************************************************/
		'リストの色変え
		If (isVariableSet("referencePosSXA") Or isVariableSet("referencePosSYA")) Then
			' A row is shown in cyan when isVariableSet reports either of its two keys, and
			' transparent otherwise.
			lvVerReferencePos.Items(0).BackColor = Color.Cyan
		Else
			lvVerReferencePos.Items(0).BackColor = Color.Transparent
		End If
		If (isVariableSet("referencePosSXB") Or isVariableSet("referencePosSYB")) Then
			lvVerReferencePos.Items(1).BackColor = Color.Cyan
		Else
			lvVerReferencePos.Items(1).BackColor = Color.Transparent
		End If
		If (isVariableSet("referencePosSXC") Or isVariableSet("referencePosSYC")) Then
			lvVerReferencePos.Items(2).BackColor = Color.Cyan
		Else
			lvVerReferencePos.Items(2).BackColor = Color.Transparent
		End If
		If (isVariableSet("referencePosSXD") Or isVariableSet("referencePosSYD")) Then
			lvVerReferencePos.Items(3).BackColor = Color.Cyan
		Else
			lvVerReferencePos.Items(3).BackColor = Color.Transparent
		End If
	End Sub

	'************************************************************of Program******
	'	Function name	:   vscVerRefPosXRefresh
	'	Outline			:
	'	Argument		:	
	'	Return			:	
	'	Date			:	
	'	Caution			:	
	'************************************************************************/
	Private Sub vscVerRefPosXRefresh()
		' RemoveHandler detaches the Handles-bound method while Value is assigned, so loading a
		' stored value does not call refPosChange and write it back. It is reattached afterwards.
		Dim index As Integer
		index = SelectListIndexNo()
		RemoveHandler vscVerRefPosX.ValueChanged, AddressOf vscVerRefPosXs_ValueChanged

		If index = 0 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXA")
		ElseIf index = 1 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXB")
		ElseIf index = 2 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXC")
		ElseIf index = 3 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXD")
		End If

		AddHandler vscVerRefPosX.ValueChanged, AddressOf vscVerRefPosXs_ValueChanged
		' With no row selected, no value is loaded and selectedPoint becomes -1.
		referenceFigure.Polygon.selectedPoint = index
	End Sub


	'************************************************************of Program******
	'	Function name	:   vscVerRefPosYRefresh
	'	Outline			:
	'	Argument		:	
	'	Return			:	
	'	Date			:	05.25.2005
	'	Caution			:	
	'************************************************************************/
	Private Sub vscVerRefPosYRefresh()
		Dim index As Integer
		index = SelectListIndexNo()
		RemoveHandler vscVerRefPosY.ValueChanged, AddressOf vscVerRefPosY_ValueChanged
		If index = 0 Then
			vscVerRefPosY.Value = UnitDataN("referencePosSYA")
		ElseIf index = 1 Then
			vscVerRefPosY.Value = UnitDataN("referencePosSYB")
		ElseIf index = 2 Then
			vscVerRefPosY.Value = UnitDataN("referencePosSYC")
		ElseIf index = 3 Then
			vscVerRefPosY.Value = UnitDataN("referencePosSYD")
		End If

		AddHandler vscVerRefPosY.ValueChanged, AddressOf vscVerRefPosY_ValueChanged
		referenceFigure.Polygon.selectedPoint = index
	End Sub

	''' <summary>
	''' When direct entry is chosen with no row selected, the tab setup runs so the first point is
	''' selected and loaded.
	''' </summary>
	Private Sub rdoVerRefDirectType_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rdoVerRefUnitType.CheckedChanged, rdoVerRefDirectType.CheckedChanged
		RefreshVerRefControl()
		'各点の座標のコントロールの有効無効変更。
		If rdoVerRefDirectType.Checked AndAlso Me.lvVerReferencePos.SelectedIndices.Count <= 0 Then
			loadVerRefSettingTab()
		End If
	End Sub

	''' <summary>縦倍率基準点設定方法の状態に応じたコントロールの有効／無効</summary>
	Private Sub RefreshVerRefControl()
		' 直接指定の場合
		If rdoVerRefDirectType.Checked Then
			' Direct entry draws the polygon handles and switches imgMain to SUBNO_COMMON. Unit
			' mode switches it to SUBNO_POINTREGION instead.
			imgMain.DrawFigureHandle(referenceFigure)
			imgMain.subNo = SUBNO_COMMON	'2012/03/01

			btnMeasureVerRef.Visible = True

			chkVerOutPutCoordinate.Visible = True
			grpOutPutVerValue.Visible = True

			grpVerRefPos.Visible = True

			grpVerRefUnit.Visible = False

			' ユニット・図形指定の場合
		Else
			imgMain.subNo = SUBNO_POINTREGION 'MAGNIFY	'2012/03/01
			btnMeasureVerRef.Visible = False

			chkVerOutPutCoordinate.Visible = False
			grpOutPutVerValue.Visible = False

			grpVerRefUnit.Visible = True

			grpVerRefPos.Visible = False

		End If
		' Repaints in both branches so the change of handles and mode is shown at once.
		imgMain.Refresh()
	End Sub


	''' <summary>基準点計測結果の表示を更新する</summary>
	Private Sub RefreshVerReferenceResult()
		' 表示を設定する
		Me.lblOutPutValueSXA.Text = Format(UnitDataN("beforeScrollRefPosSXA"), "0.0000")
		Me.lblOutPutValueSYA.Text = Format(UnitDataN("beforeScrollRefPosSYA"), "0.0000")
		Me.lblOutPutValueSXB.Text = Format(UnitDataN("beforeScrollRefPosSXB"), "0.0000")
		Me.lblOutPutValueSYB.Text = Format(UnitDataN("beforeScrollRefPosSYB"), "0.0000")
		Me.lblOutPutValueSXC.Text = Format(UnitDataN("beforeScrollRefPosSXC"), "0.0000")
		Me.lblOutPutValueSYC.Text = Format(UnitDataN("beforeScrollRefPosSYC"), "0.0000")
		Me.lblOutPutValueSXD.Text = Format(UnitDataN("beforeScrollRefPosSXD"), "0.0000")
		Me.lblOutPutValueSYD.Text = Format(UnitDataN("beforeScrollRefPosSYD"), "0.0000")

	End Sub

	'************************************************************of Program******
	'	Function name	:   RefreshVerRefList
	'	Outline			:
	'	Argument		:   
	'	Return			:	
	'	Date			:	05.27.2005
	'	Caution			:
	'************************************************************************/
	Private Sub RefreshVerRefList()
		' Holds SelectListIndexNo's result. Rows are changed only when it is 0 or more.
		Dim selectindex As Integer
		selectindex = SelectListIndexNo()
		If selectindex >= 0 Then
			With lvVerReferencePos
				.Items(indexNo).SubItems(1).Text = CType(Double.Parse(CStr(vscVerRefPosX.Value)), String) & "," & CType(Double.Parse(CStr(vscVerRefPosY.Value)), String)
			End With
		End If
	End Sub

	''' <summary>
	''' 一点についての基準点を更新する。
	''' </summary>
	''' <param name="RefPosIdent"></param>
	''' <param name="refPos"></param>
	''' <remarks></remarks>
	Private Sub refPosChange(ByVal RefPosIdent As String, ByVal refPos As Double)

		' Without a selected row there is no point to update, so the change is dropped.
		If lvVerReferencePos.SelectedIndices.Count = 0 Then
			Return
		End If

		Dim posNo As Integer
		Dim setString As String
		Dim setString2 As String
		posNo = SelectListIndexNo()

		' Defaults to point A. Because the SelectedIndices guard above has passed, posNo is
		' normally 0 to 3 here.
		setString = "referencePosSXA"
		setString2 = "referencePosSYA"
		If posNo = 0 Then
			setString = "referencePosSXA"
			setString2 = "referencePosSYA"
		ElseIf posNo = 1 Then
			setString = "referencePosSXB"
			setString2 = "referencePosSYB"
		ElseIf posNo = 2 Then
			setString = "referencePosSXC"
			setString2 = "referencePosSYC"
		ElseIf posNo = 3 Then
			setString = "referencePosSXD"
			setString2 = "referencePosSYD"
		End If

		' Only the named axis is written, both to UnitDataN and to the polygon vertex. For
		' example, posNo 2 with setDataRefY and 45.6 sets referencePosSYC to 45.6 and y(2) to 46.
		If RefPosIdent = "setDataRefX" Then
			UnitDataN(setString) = refPos
			referenceFigure.Polygon.x(posNo) = CInt(refPos)
		ElseIf RefPosIdent = "setDataRefY" Then
			UnitDataN(setString2) = refPos
			referenceFigure.Polygon.y(posNo) = CInt(refPos)
		End If

		' Both stored coordinates are re-read for the row text, so the row stays correct whichever
		' axis changed.
		lvVerReferencePos.Items(posNo).SubItems(1).Text = Format(UnitDataN(setString), "0.0000") & "," & Format(UnitDataN(setString2), "0.0000")

		RefreshVerReferenceResult()
		imgMain.Refresh()
	End Sub

#Region "基準点登録のためのコントロール"

	''' <summary>
	''' Each user change to X is stored through refPosChange. The Refresh methods above detach this
	''' handler while they load values.
	''' </summary>
	Private Sub vscVerRefPosXs_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles vscVerRefPosX.ValueChanged

		refPosChange("setDataRefX", Me.vscVerRefPosX.Value)


	End Sub
	''' <summary>
	''' Same as the X handler, but stores the Y axis.
	''' </summary>
	Private Sub vscVerRefPosY_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles vscVerRefPosY.ValueChanged
		refPosChange("setDataRefY", Me.vscVerRefPosY.Value)
	End Sub

	''' <summary>選択点のlvVerReferencePoseListでのシリアルナンバーを取得する。</summary>
	''' <returns>選択されていた項目のlistでのナンバー</returns>
	''' <remarks>what is the element found to be selected?</remarks>
	Private Function SelectListIndexNo() As Integer

		' Scans rows 0 to 3 and returns the first selected index. For example, if rows 1 and 2 are
		' selected it returns 1, and if none are selected it returns -1.
		Dim selectNo As Integer = 0

		Dim intIndex As Integer = 0
		Do
			If lvVerReferencePos.Items(intIndex).Selected Then
				selectNo = intIndex
				Exit Do

			Else
				' -1 is set only when row 3 is also unselected. The loop then ends because
				' intIndex passes 3.
				If intIndex = 3 Then
					selectNo = -1
				End If
			End If
			intIndex = intIndex + 1
		Loop While intIndex <= 3

		Return selectNo

	End Function

	''' <summary>
	''' Uses the focused row rather than SelectedIndices to pick the label and scroller values. Any
	''' exception inside, such as FocusedItem being Nothing, is caught and the method just ends.
	''' </summary>
	Private Overloads Sub SelectChangeVerRefPos()

		Try
			Dim selectCommandNo As Integer

			If lvVerReferencePos.SelectedIndices.Count <> 0 Then
				selectCommandNo = (lvVerReferencePos.FocusedItem.Index)
			Else
				Exit Sub
			End If

			' Rows 4 and above leave the label unchanged. Rows 0 to 3 show their first-column
			' text.
			If selectCommandNo >= 4 Then
			Else
				lblRefSetNoVal.Text = lvVerReferencePos.Items(selectCommandNo).SubItems(0).Text
			End If
			vscVerRefPosXRefresh()
			vscVerRefPosYRefresh()
		Catch exc As Exception

		End Try

	End Sub

	Private Sub lvVerReferencePos_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles lvVerReferencePos.SelectedIndexChanged
		SelectChangeVerRefPos()

		' Defaults to 0, so if FocusedItem cannot be read the scrollers are bound to point A's
		' keys.
		Dim selectNo As Integer = 0
		Try
			selectNo = (lvVerReferencePos.FocusedItem.Index)
		Catch exc As Exception

		End Try

		' Rebinds both scrollers' DataIdent to the focused point's keys. An index outside 0 to 3
		' leaves the current binding unchanged.
		Select Case selectNo
			Case 0
				'X座標変数の設定をリセットする
				Me.vscVerRefPosX.DataIdent = "referencePosSXA"
				'Y座標変数の設定をリセットする
				Me.vscVerRefPosY.DataIdent = "referencePosSYA"

			Case 1

				'X座標変数の設定をリセットする
				Me.vscVerRefPosX.DataIdent = "referencePosSXB"
				'Y座標変数の設定をリセットする
				Me.vscVerRefPosY.DataIdent = "referencePosSYB"
			Case 2
				'X座標変数の設定をリセットする
				Me.vscVerRefPosX.DataIdent = "referencePosSXC"
				'Y座標変数の設定をリセットする
				Me.vscVerRefPosY.DataIdent = "referencePosSYC"
			Case 3
				'X座標変数の設定をリセットする
				Me.vscVerRefPosX.DataIdent = "referencePosSXD"
				'Y座標変数の設定をリセットする
				Me.vscVerRefPosY.DataIdent = "referencePosSYD"
		End Select

	End Sub

	''' <summary>
	''' Repaints when a scroller loses focus, so the polygon shows the last value entered.
	''' </summary>
	Private Sub vscVerRefPosX_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles vscVerRefPosX.LostFocus
		imgMain.Refresh()
	End Sub
	Private Sub vscVerRefPosY_LostFocus(ByVal sender As Object, ByVal e As EventArgs) Handles vscVerRefPosY.LostFocus
		imgMain.Refresh()
	End Sub


#End Region

#End Region


	''' <summary>
	'''  画像が更新された時に情報を測る
	''' </summary>
	''' <param name="sender"></param>
	''' <param name="e"></param>
	''' <remarks></remarks>
	Private Sub imgMain_DisplayUpdate(ByVal sender As Object, ByVal e As EventArgs) Handles imgMain.DisplayUpdate
		'↓6.10 判定明細を表示中の場合ハンドルは表示しない
		If Me.tcNormal.SelectedIndex = 3 Then
			' The reference polygon is drawn only on tab index 3 with VerRefSettingType 0. Its
			' handles are added only while mouseFlag is False.
			If UnitDataN("VerRefSettingType") = 0 Then
				imgMain.DrawFigure(referenceFigure)

				If mouseFlag = False Then
					imgMain.DrawFigureHandle(referenceFigure)
				End If

			End If
		End If
	End Sub
#End Region

End Class
