' Drives the edit dialog for a circular edge-scan unit. On load it sets the captions, maps each
' tab to an image sub-screen and sizes the edge-level controls for percentage or absolute mode.
' For monochrome cameras it also rearranges the parameter groups. Unit values are read through
' UnitDataN and written through UnitDataN or SetUnitData, and UpdateTargetData and SetMeasureData
' copy them back into the controls. Tab switches move the shared OK, Cancel and image controls
' onto the visible page and pick the image sub-screen from SubNo. Figure editors collapse or
' restore the panel layout, and image clicks or the reverse button switch individual areas on and
' off.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Event handler "
    '=========================================================================
    '   機　能： フォームロード処理
    '   変　更：
    '=========================================================================
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '親のサブ画面の種類を更新
        imgMain.subNo = SUBNO_COMMON_REGION

        '使用するユニット番号を設定
        imgMain.unitNo = unitNo

        'タブの名前設定
        tabMenuArea.Text = GetText("MEASAREA")
        ' Tabs ParaC and ParaM get the same caption, and only the monochrome branch further down
        ' moves parameter groups onto ParaM.
        tabMenuColor.Text = GetText("EDGECOLOR")
        tabMenuStdPos.Text = GetText("RefPosTab")
        tabMenuParaC.Text = GetText("MeasParameter")
        tabMenuParaM.Text = GetText("MeasParameter")
        tabMenuJudge.Text = GetText("JudgementPara")
        tabMenuOutput.Text = GetText("OutputParam")

        'エリア設定リストの設定（領域・解析1解析2解析3）
        listIndex.Columns(1).Text = GetText("DIVMEAS")
        ' Columns 1 to 3 are captioned here and column 0 keeps its designer text. Column 1 is also
        ' the sub-item that btnReverse_Click rewrites with ON or OFF.
        listIndex.Columns(2).Text = GetText("DIVANGL2")
        listIndex.Columns(3).Text = GetText("DIVMIEAS2")

        'エリア有効無効選択の表示
        ContextAreaEnabled.MenuItems(1).Text = GetText("DISABLED")
        ' Only menu items 1 and 2 get captions here. MenuItemTitle's text is set on each click in
        ' imgMain_MouseUp, and the Off and On handlers later parse the area number out of it.
        ContextAreaEnabled.MenuItems(2).Text = GetText("ENABLED")

        'サークルタイプコンボボックス
        cmbCircleType.Items.Clear()
        ' Tab 5 treats SelectedIndex 0 as the first circle type and any other index as the second
        ' when it chooses which fitting options to show.
        cmbCircleType.Items.Add(GetText("ITEM1"))
        cmbCircleType.Items.Add(GetText("ITEM2"))

        '======================
        '   OK キャンセルボタン
        '----------------------
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")

        '=================================================
        '   タブのIndexのサブ画面のIndexの配列の定義
        '-------------------------------------------------
        SubNo(0) = SUBNO_COMMON_REGION
        ' SubNo maps a tab index to the image sub-screen shown for that tab. Entry 7 is also read
        ' while the measure area is being edited, and entry 8 supplies the transformed view on tab
        ' 0.
        SubNo(1) = SUBNO_COMMON
        SubNo(2) = SUBNO_COMMON_REF
        SubNo(3) = SUBNO_ORIGINAL
        SubNo(4) = SUBNO_ORIGINAL

        SubNo(5) = SUBNO_COMMON_JUDGE
        SubNo(6) = SUBNO_COMMON
        SubNo(7) = SUBNO_COMMON_REGION
        SubNo(8) = SUBNO_MASKIMAGE

        '===================================================
        '   コントロールの初期化
        '---------------------------------------------------
        '座標設定コントロールにキャリブレーションと、スクロールをサポート
        coorsetOutput.CalibrationModeSupport = True
        coorsetOutput.ScrollModeSupport = True

        '画面切り替えコントロールにタブコントロールを設定
        tsbNormal.TabControl = tcNormal

        '===================================================
        '   図形設定コントロールの初期化 (図形モード設定)
        '---------------------------------------------------
        'indexの初期化
        ' 画像が1枚しかないため、indexは常に0にします
        '  領域図形設定
        Dim FigType(9) As Integer

        ' Only figure slot 0 is queried, and the code below reads FigType(0) and FigType(1) from
        ' the filled array.
        Dim index1 As Integer
        GetUnitFigure(0, index1, FigType)

        figsetArea.OrNotEnabled = False

        ' 部品未登録時
        If (FigType(0) And &HFFFF0000) = 0 Then
            ' The unregistered case is detected when the upper 16 bits of FigType(0) are zero. For
            ' example, &H00010005 has an upper half of 1, so the measure-area controls are
            ' enabled.
            MeasureAreaSetEnable(False)

        Else
            '補正矩形セット
            MeasureAreaSetEnable(True)
        End If

        ' A measureRangeFlg of exactly 1 enables the measure-area figure editor, and any other
        ' value, including 0, leaves it disabled.
        If UnitDataN("measureRangeFlg") = 1 Then
            '補正矩形がある
            figsetMeasureArea.Enabled = True
        Else
            figsetMeasureArea.Enabled = False
        End If

        '矩形変形チェックボックスの有効無効化
        If FigType.Length > 2 Then
            ' When figure 1 is a circumference, the transform checkbox is forced off and disabled.
            ' The tab and area-figure handlers repeat this test, so a circumference figure never
            ' gets SubNo(8) through those paths.
            If FigType(1) = FIGURE_KIND_CIRCUMFERENCE Then
                '無効化
                chkTransImage.Enabled = False
                chkTransImage.Checked = False
            Else
                '有効化
                chkTransImage.Enabled = True
            End If
        Else
            '有効化
            chkTransImage.Enabled = True
        End If

        '値の設定
        SetMeasureData()

        '判定データのデフォルト設定
        If UnitDataN("edgeLevelKind") = 0 Then
            '割合表示の場合
            sldEdgeLevel.MaxValue = 100
            sldEdgeLevel.MinValue = 0
            sldEdgeLevel.TickFrequency = 20
            ' The slider and the lower bound of the limit both bind to edgeLevel, so either one
            ' edits the same lower value, while the upper bound has its own key.
            sldEdgeLevel.DataIdent = "edgeLevel"

            limEdgeLevel.MaxValue = 100
            limEdgeLevel.MinValue = 0
            limEdgeLevel.DataIdentUpp = "edgeLevelUpper"
            limEdgeLevel.DataIdentLow = "edgeLevel"
            ' The limit values are loaded straight from unit data here. UpdateTargetData reloads
            ' them later from the key pair chosen by rdoSou.
            limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
            limEdgeLevel.LowValue = UnitDataN("edgeLevel")

        Else
            '絶対値表示の場合
            sldEdgeLevel.MaxValue = 442
            sldEdgeLevel.MinValue = 0
            sldEdgeLevel.TickFrequency = 50
            ' The absolute scale uses the Abs keys and a 0 to 442 range with ticks every 50.
            ' chkSpec_CheckStateChanged resets the absolute upper value to this same 442.
            sldEdgeLevel.DataIdent = "edgeLevelAbs"

            limEdgeLevel.MaxValue = 442
            limEdgeLevel.MinValue = 0
            limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs"
            limEdgeLevel.DataIdentLow = "edgeLevelAbs"
            limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
            limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
        End If

        ' The image format is stored as cameraColor before the layout branch. Format 1 takes the
        ' monochrome layout and every other value takes the colour layout.
        UnitDataN("cameraColor") = GetImageFormat(0)
        If GetImageFormat(0) = 1 Then
            'モノクロ

            tabMenuParaM.Controls.Add(grpDispArea)
            tabMenuParaM.Controls.Add(grpNoise)
            tabMenuParaM.Controls.Add(grpRegionData)

            grpParameterM.Controls.Add(grpColorDif)
            grpColorDif.Location = New Point(5, 96)
            grpNoise.Top += 9
            grpRegionData.Top += 7


            ' A monochrome camera caps the noise slider, edge slider and limit at 255, which
            ' overrides the 100 or 442 maximum chosen above.
            sldNoiseLevel.MaxValue = 255
            sldEdgeLevel.MaxValue = 255
            limEdgeLevel.MaxValue = 255

            ' With measureType 0 only the single slider remains, so everything below it shifts up
            ' 45 pixels and the groups shrink by the same amount. Combined with the earlier
            ' nudges, grpNoise ends 36 pixels higher and grpRegionData 38 pixels higher.
            If UnitDataN("measureType") = 0 Then
                limEdgeLevel.Visible = False
                lblLower.Visible = False
                lblUpper.Visible = False
                sldEdgeLevel.Visible = True
                grpParameterM.Height -= 45
                grpColorDif.Height -= 45
                lblColorLevel.Top -= 45
                sldColorLevel.Top -= 45
                grpNoise.Top -= 45
                grpRegionData.Top -= 45
            End If
        Else
            '板上

            If UnitDataN("colorSpecification") = 1 Then
                ' Colour cameras apply the same 45-pixel collapse when colorSpecification is 1,
                ' but they shrink grpParameter rather than grpParameterM.
                limEdgeLevel.Visible = False
                lblLower.Visible = False
                lblUpper.Visible = False
                sldEdgeLevel.Visible = True
                grpParameter.Height -= 45
                grpColorDif.Height -= 45
                lblColorLevel.Top -= 45
                sldColorLevel.Top -= 45
                grpNoise.Top -= 45
                grpRegionData.Top -= 45

            End If

        End If

        '参照ユニットコントロールの設定
        ucbRefUnit.NothingString = GetText("Nothing")
        ' refUnitNo is converted with CInt and set before the reference refresh calls below run.
        ucbRefUnit.ItemNo = CInt(UnitDataN("refUnitNo"))

        '参照ユニットに関するGUI設定の更新
        RefreshRefControl()

        '基準点からの距離と角度のリストの表示を更新
        RefreshReferenceResult()

        'エッジ角度情報のリストの更新
        RefreshStartAngle()

        'サークルタイプの最初の表示
        cmbCircleType.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub
#End Region

#Region " Override interface from Anchor.ItemFrame "
    '======================================================================
    '   機　能： ユニットデータ->コントロールの変換関数
    '   備　考：
    '   変　更：
    '======================================================================
    Public Overrides Function UpdateTargetData() As Integer

        ' _updateFlag stays 1 while the controls are refilled from unit data and goes back to 0 at
        ' the end. The function has no Return, so it yields the Integer default of 0.
        _updateFlag = 1


        '判定すべきデータと対になるコントロールに値を設定します。
        If rdoSou.Checked = True Then
            '領域

            '判定レベル
            limEdgeLevel.LowValue = UnitDataN("edgeLevel")
            ' rdoSou chooses which key pair feeds the limit: the relative edgeLevel pair when
            ' checked and the absolute pair otherwise. The limit's range is not changed here.
            limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
        Else
            '絶対値

            '判定レベル
            limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
            limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
        End If

        ' scan_num fills the scan-line count and notch_angle fills valScanWidth. SetMeasureData
        ' and the row-0 edge display then follow.
        valScanLine.Value = UnitDataN("scan_num")
        valScanWidth.Value = UnitDataN("notch_angle")

        '値の設定
        SetMeasureData()

        'edgeのlistのindex 0の値を更新する。
        DisplayLstEdgeInfo(0)

        _updateFlag = 0

    End Function

#End Region

#Region "OKボタンイベント (/W+e+)"
    '======================================================================
    '   機　能： OKボタンのイベント処理
    '   備　考：
    '   変　更：
    '======================================================================
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '入力値をコマンドに渡して終了
        Me.DialogResult = DialogResult.OK
        ' DialogResult is set before Close, so the caller that showed the dialog receives OK.
        Me.Close()
    End Sub
#End Region

#Region "キャンセルボタンイベント (/W+e+)"
    '======================================================================
    '   機　能： キャンセルボタンのイベント処理
    '   備　考：
    '   変　更：
    '======================================================================
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'キャンセルでコマンドに通知
        Me.DialogResult = DialogResult.Cancel
        ' Cancel is reported the same way, and this handler restores no unit values.
        Me.Close()
    End Sub
#End Region

#Region "タブインデックス変更時の処理 (/W+e+)"
    '======================================================================
    '   機　能： タブインデックス変更時の処理
    '   備　考：
    '   変　更：
    '======================================================================
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no page is selected, and the range check below then skips
        ' moving the shared controls.
        Dim newIndex As Integer = tcNormal.SelectedIndex

        '===================================================
        '   OK,キャンセルボタンの処理
        '---------------------------------------------------

        'タブコントロールの選択インデックスの範囲チェック
        If newIndex >= 0 Then

            'タブページコントロール上にOK,Cancelボタンを張り付ける
            tcNormal.TabPages(newIndex).Controls.Add(btnOK)
            ' Adding the buttons, image window and tool strip to the new page moves them off the
            ' previous page, because a control has one parent. One shared set therefore follows
            ' the user across tabs.
            tcNormal.TabPages(newIndex).Controls.Add(btnCancel)

            tcNormal.TabPages(newIndex).Controls.Add(imgMain)
            tcNormal.TabPages(newIndex).Controls.Add(imgMainToolStrip)
        End If

        Select Case newIndex
            ' Tab 1 hands the image window to the colour picker, and both colour controls are
            ' enabled only while chkSpec is checked.
            Case 1
                '色抽出の顔料タブ
                colsetEdge.ImageWindow = imgMain

                colsetEdge.Enabled = chkSpec.Checked
                grpDetection.Enabled = chkSpec.Checked

            Case 3
                'パラメーターの板上タブ
                sldColorLevel.Enabled = chkSpec.Checked
                ' On tab 3 the colour-level slider and the edge slider follow chkSpec. The
                ' measure-type handler is called with Nothing arguments only when chkSpec is
                ' checked, to reapply its enabling rules.
                sldEdgeLevel.Visible = chkSpec.Checked
                If (chkSpec.Checked) Then
                    'コントロールの有効無効の設定
                    rdoMeasureType_CheckedChanged(Nothing, Nothing)
                End If

                ' IsLoadFlag is held False around the list refresh and set True afterwards. While
                ' a measure area is in use, the per-area checkboxes and the reverse controls are
                ' switched off; otherwise they are switched on.
                IsLoadFlag = False
                If chkMeasureArea.Checked = True Then
                    listIndex.CheckBoxes = False
                    limReverse.Enabled = False
                    btnReverse.Enabled = False
                Else
                    listIndex.CheckBoxes = True
                    limReverse.Enabled = True
                    btnReverse.Enabled = True
                End If

                ' Only row 0 of the edge list is redisplayed.
                DisplayLstEdgeInfo(0)

                IsLoadFlag = True

            ' Tab 4 always reapplies the measure-type rules. It then shows the projection group
            ' when rdoProj is checked and the difference group otherwise, and recaptions the two
            ' edge-level radio buttons.
            Case 4
                'パラメーターのモノタブ

                'コントロールの有効無効の設定
                rdoMeasureType_CheckedChanged(Nothing, Nothing)
                If rdoProj.Checked = True Then
                    grpProj.Visible = True
                    grpDiff.Visible = False
                Else
                    grpProj.Visible = False
                    grpDiff.Visible = True
                End If
                rdoSou.Text = GetText("PosMeassure2")
                rdoZet.Text = GetText("Max255Meassure")


                IsLoadFlag = False
                If chkMeasureArea.Checked = True Then
                    listIndex.CheckBoxes = False
                    limReverse.Enabled = False
                    btnReverse.Enabled = False
                Else
                    listIndex.CheckBoxes = True
                    limReverse.Enabled = True
                    btnReverse.Enabled = True
                End If
                DisplayLstEdgeInfo(0)

                IsLoadFlag = True
            ' On tab 5, circle type 0 hides the speed and accuracy choice and the warnings and
            ' shows the comp-mode checkbox. A comp-mode value of 0 shows the inlier distance and
            ' any other value shows the ignore setting. Other circle types always show the ignore
            ' setting and then call DispWarningMsg.
            Case 5
                '設定タブ
                If cmbCircleType.SelectedIndex = 0 Then
                    rdoSpeed.Visible = False
                    rdoAccuracy.Visible = False
                    lblWarning1.Visible = False
                    lblWarning2.Visible = False
                    chkCompMode.Visible = True
                    If chkCompMode.Value = 0 Then
                        lblIgnor.Visible = False
                        valIgnor.Visible = False
                        lblInlierDist.Visible = True
                        valInlierDist.Visible = True
                    Else
                        lblIgnor.Visible = True
                        valIgnor.Visible = True
                        lblInlierDist.Visible = False
                        valInlierDist.Visible = False
                    End If
                Else
                    rdoSpeed.Visible = True
                    rdoAccuracy.Visible = True
                    chkCompMode.Visible = False
                    lblIgnor.Visible = True
                    valIgnor.Visible = True
                    lblInlierDist.Visible = False
                    valInlierDist.Visible = False
                    DispWarningMsg()
                End If
        End Select

        '===================================================
        '   画像の表示サブ画面の設定
        '---------------------------------------------------

        'タブ変更時
        ' インデックスをもとに画像のサブ画面を設定する
        If newIndex <> 0 Then
            ' Tabs other than 0 take their sub-screen straight from SubNo.
            imgMain.subNo = SubNo(newIndex)
        Else
            '0番の場合、矩形変形が必要
            Dim FigType(9) As Integer

            ' Tab 0 rereads figure 0 on every visit. bFlg becomes True only when the array holds
            ' more than two entries and figure 1 is not a circumference.
            Dim bFlg As Boolean = False
            Dim index As Integer
            GetUnitFigure(0, index, FigType)
            If FigType.Length > 2 Then
                If FigType(1) <> FIGURE_KIND_CIRCUMFERENCE Then
                    bFlg = True
                End If
            End If

            'CheckBoxがチェックされているかつ0番目の図形がコンパウンド図形ではない場合
            '矩形変形した画像を表示する
            If chkTransImage.Checked And bFlg Then
                ' The transformed view, entry 8, needs both the checkbox and bFlg. For example, a
                ' checked box with a circumference figure falls back to entry 0.
                imgMain.subNo = SubNo(8)
            Else
                imgMain.subNo = SubNo(0)
            End If
        End If

    End Sub
#End Region

    '======================================================================
    '   基準位置画像図形変更イベント処理
    '======================================================================
    Private Sub figsetArea_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetArea.FigureChanged
        Dim FigType(9) As Integer

        ' A changed area figure clears autoReference. The reference position is then reread and
        ' written into stdReferencePos with StopChangeEvent raised around both writes.
        UnitDataN("autoReference") = 0

        'GetResultの再表示
        stdReferencePos.StopChangeEvent = True
        stdReferencePos.PositionX = UnitDataN("referencePosX")
        stdReferencePos.PositionY = UnitDataN("referencePosY")
        stdReferencePos.StopChangeEvent = False


        '基準点からの距離と角度のリストの表示を更新
        RefreshReferenceResult()
        'エッジ角度情報のリストの更新
        RefreshStartAngle()


        ' coupleRegionParam runs after both reference lists are refreshed and before the transform
        ' checkbox is re-evaluated for the new figure.
        Call coupleRegionParam()

        '矩形変形チェックボックスの有効無効化
        Dim bFlg As Boolean = False

        Dim index As Integer
        GetUnitFigure(0, index, FigType)

        If FigType.Length > 2 Then
            If FigType(1) = FIGURE_KIND_CIRCUMFERENCE Then
                '無効化
                chkTransImage.Enabled = False
                chkTransImage.Checked = False
            Else
                '有効化
                chkTransImage.Enabled = True
                ' bFlg marks a non-circumference figure, which allows the transformed view chosen
                ' below.
                bFlg = True
            End If
        Else
            '有効化
            chkTransImage.Enabled = True
        End If

        ' This repeats tab 0's view choice, so the image matches the new figure without a tab
        ' change.
        If chkTransImage.Checked And bFlg Then
            imgMain.subNo = SubNo(8)
        Else
            imgMain.subNo = SubNo(0)
        End If

        '再描画
        imgMain.Refresh()

    End Sub

    Private Sub figsetArea_FigureCanceled(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetArea.FigureCanceled
        ' Cancelling a figure edit restores the fixed-scan-width checkbox to the state saved in
        ' isFixScanLine when edit mode began.
        chkFixScanWidth.Checked = isFixScanLine

    End Sub


    Private Sub figsetArea_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetArea.ModeChanged
        Dim FigType(9) As Integer
        Dim index As Integer
        ' FigType is read before the mode test so that both branches can check figure 1.
        GetUnitFigure(0, index, FigType)
        GetUnitFigure(0, index, FigType)

        ' Entering edit mode gives the image to the figure editor and saves the fixed-width state
        ' for FigureCanceled. It also collapses the panel to the region-setting group, enlarged to
        ' 341 by 450.
        If e.Mode = FZ_CustomControl.FigEditMode.FigEditMode Then
            '図形設定モード
            figsetArea.ImageWindow = imgMain
            isFixScanLine = chkFixScanWidth.Checked
            chkFixScanWidth.Visible = True
            picLine.Visible = False
            ' 操作パネル
            grpAreaSet.Visible = False

            grpRegionData.Visible = False
            grpRegionSet.Size = New Size(341, 450)

            ' During editing the measure-area controls and the display group are disabled, and the
            ' view uses SUBNO_COMMON directly instead of a SubNo entry.
            MeasureAreaSetEnable(False)
            grpBeforeMeasure.Visible = False
            '矩形変形チェックを外す
            If FigType.Length > 2 Then
                If FigType(1) = FIGURE_KIND_CIRCUMFERENCE Then
                    chkTransImage.Checked = False
                End If
            End If
            '画像コントロールの無効化
            grpDisplay.Enabled = False

            imgMain.subNo() = SUBNO_COMMON
            ' Setting IsFigFlag to False blocks the area on/off popup in imgMain_MouseUp while
            ' editing, and GetRadius is written as 1 at the same time.
            IsFigFlag = False
            SetUnitData("GetRadius", 1)
        Else
            ' Leaving edit mode detaches the image and restores the panel, with grpRegionSet back
            ' at 341 by 120. It then recomputes the transformed-view choice as tab 0 does before
            ' setting IsFigFlag True again.
            figsetArea.ImageWindow = Nothing
            chkFixScanWidth.Visible = False
            ' 操作パネル

            grpAreaSet.Visible = True
            grpRegionData.Visible = True
            grpRegionSet.Size = New Size(341, 120)
            picLine.Visible = True
            MeasureAreaSetEnable(True)
            grpBeforeMeasure.Visible = True
            ' 画像コントロールの有効化
            grpDisplay.Enabled = True

            Dim bFlg As Boolean = False
            If FigType.Length > 2 Then
                If FigType(1) = FIGURE_KIND_CIRCUMFERENCE Then
                    chkTransImage.Checked = False
                Else
                    bFlg = True
                End If
            End If

            If chkTransImage.Checked And bFlg Then
                imgMain.subNo = SubNo(8)
            Else
                imgMain.subNo = SubNo(0)
            End If
            IsFigFlag = True
        End If
        ' A single refresh at the end draws whichever sub-screen the chosen branch set.
        imgMain.Refresh()
    End Sub

    Private Sub figsetMeasureArea_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetMeasureArea.ModeChanged
        ' Editing the measure area hides every other panel group and moves grpMeasureAreaSet to
        ' the top at (13, 8), sized 341 by 450, with the edit-mode title. The image switches to
        ' SubNo(7).
        If e.Mode = FZ_CustomControl.FigEditMode.FigEditMode Then
            '図形設定モード
            picLine.Visible = False
            picLine1.Visible = False
            grpAreaSet.Visible = False
            grpRegionData.Visible = False
            grpRegionSet.Visible = False
            chkMeasureArea.Visible = False
            grpBeforeMeasure.Visible = False
            ' 画像コントロールの無効化
            grpDisplay.Enabled = False
            grpMeasureAreaSet.Size = New Size(341, 450)
            grpMeasureAreaSet.Location = New Point(13, 8)
            grpMeasureAreaSet.TitleText = GetText("grpMeasureAreaSet1")
            imgMain.subNo() = SubNo(7)
            IsFigFlag = False
        Else
            ' Restoring puts the group back at (13, 380) with a height of 120 and its normal
            ' title.
            picLine.Visible = True
            picLine1.Visible = True
            grpAreaSet.Visible = True
            grpRegionData.Visible = True
            grpRegionSet.Visible = True
            chkMeasureArea.Visible = True
            grpBeforeMeasure.Visible = True
            ' 画像コントロールの有効化
            grpDisplay.Enabled = True
            grpBeforeMeasure.Visible = True
            grpDisplay.Enabled = True

            grpMeasureAreaSet.Size = New Size(341, 120)
            grpMeasureAreaSet.Location = New Point(13, 380)
            grpMeasureAreaSet.TitleText = GetText("grpMeasureAreaSet0")

            ' This choice tests only the checkbox, whereas the area-figure handlers also check the
            ' figure type.
            If chkTransImage.Checked Then
                imgMain.subNo = SubNo(8)
            Else
                imgMain.subNo = SubNo(0)
            End If
            IsFigFlag = True
        End If
        imgMain.Refresh()
    End Sub

#Region "自動測定ボタンイベント (/W+e+)"
    '======================================================================
    '   機　能： 自動測定ボタンのイベント処理
    '   備　考：
    '   変　更：
    '======================================================================
    Private Sub btnMeasure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasure.Click
        ' autoMeasure is set to 1 before SetMeasureData copies values into the controls, and the
        ' image is redrawn afterwards.
        UnitDataN("autoMeasure") = 1
        '値の設定
        SetMeasureData()

        '再描画
        imgMain.Refresh()
    End Sub
#End Region

#Region "基準位置設定ボタンイベント (/W+e+)"
    '======================================================================
    '   機　能： 基準位置設定ボタンのイベント処理
    '   備　考：
    '   変　更：
    '======================================================================
    Private Sub btnSetStdPos_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSetStdPos.Click

        ' AutoReference is written as 1 before the reference position is read back and the
        ' distance and angle list is refreshed.
        UnitDataN("AutoReference") = 1

        'GetResultの再表示
        stdReferencePos.StopChangeEvent = True
        stdReferencePos.PositionX = UnitDataN("referencePosX")
        stdReferencePos.PositionY = UnitDataN("referencePosY")
        stdReferencePos.StopChangeEvent = False

        '基準点からの距離と角度のリストの表示を更新
        RefreshReferenceResult()


        '再描画
        imgMain.Refresh()
    End Sub
#End Region

    Private Sub btnReverse_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReverse.Click
        Dim i As Integer
        ' IsImgUpdataFlag is lowered for the whole loop, and the image is refreshed once at the
        ' end.
        IsImgUpdataFlag = False

        For i = 0 To listIndex.Items.Count - 1

            ' Rows whose index lies in the limReverse range, inclusive at both ends, are flipped.
            ' For example, Low 2 and Upp 4 flip rows 2, 3 and 4 whatever their current state.
            If limReverse.LowValue <= i And limReverse.UppValue >= i Then
                If listIndex.Items(i).Checked Then
                    listIndex.Items(i).Checked = False
                    listIndex.Items(i).SubItems(1).Text = "OFF"
                    ' The area number is parsed from the row text and placed in the upper 16 bits,
                    ' with the state in the lower bits. Area 3 disabled sends 3 * 65536 + 0 =
                    ' 196608, and enabled sends 196609.
                    SetUnitData("SetAreaEnabled", CInt(listIndex.Items(i).Text) * &H10000 + 0)
                Else
                    listIndex.Items(i).Checked = True
                    listIndex.Items(i).SubItems(1).Text = "ON"
                    SetUnitData("SetAreaEnabled", CInt(listIndex.Items(i).Text) * &H10000 + 1)
                End If
            End If
        Next

        IsImgUpdataFlag = True
        imgMain.Refresh()
    End Sub

    Private Sub imgMain_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        Dim newIndex As Integer = tcNormal.SelectedIndex
        ' The popup appears only on tab 0, outside figure editing, and when no measure area is in
        ' use.
        If newIndex = 0 And IsFigFlag = True And chkMeasureArea.Checked = False Then
            '領域有効無効にする
            Dim pt As Point
            ' Window coordinates are converted to image coordinates and packed as X * 65536 + Y,
            ' so (100, 50) becomes 6553650. The point is stored before Position2AreaNo is read.
            pt = imgMain.GetLawPoint(e.X, e.Y)

            SetUnitData("tmpPointData", pt.X * &H10000 + pt.Y)

            Dim areaNo As Integer
            areaNo = CInt(UnitDataN("Position2AreaNo"))

            ' A negative area number shows no menu.
            If areaNo >= 0 Then
                MenuItemTitle.Text = GetText("AREA") & areaNo.ToString()
                ' tmpAreaNo is stored before GetAreaEnabled is read. A value of 0 checks Off and
                ' any other value checks On.
                SetUnitData("tmpAreaNo", areaNo)


                If UnitDataN("GetAreaEnabled") = 0 Then
                    MenuItemOff.Checked = True
                    MenuItemOn.Checked = False
                Else
                    MenuItemOff.Checked = False
                    MenuItemOn.Checked = True
                End If

                ContextAreaEnabled.Show(imgMain, New Point(e.X, e.Y))
            End If
        End If

    End Sub

    Private Sub MenuItemOff_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemOff.Click
        Dim s As String = MenuItemTitle.Text
        ' The area number is the segment after the first colon of the title written in
        ' imgMain_MouseUp. The AREA caption must therefore end with its only colon, so that a
        ' caption followed by 5 yields 5.
        Dim areaNo As Integer = Integer.Parse(s.Split(":"c)(1))
        ' A low word of 0 disables the area, and MenuItemOn_Click sends the same packing with 1.
        SetUnitData("SetAreaEnabled", areaNo * &H10000 + 0)

        '再描画
        imgMain.Refresh()
    End Sub

    Private Sub MenuItemOn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles MenuItemOn.Click
        Dim s As String = MenuItemTitle.Text
        Dim areaNo As Integer = Integer.Parse(s.Split(":"c)(1))
        SetUnitData("SetAreaEnabled", areaNo * &H10000 + 1)

        '再描画
        imgMain.Refresh()
    End Sub

    '======================================================================
    '   機　能： 色設定フォームで色が抽出されたときの処理
    '   備　考：
    '   変　更：
    '======================================================================
    Private Sub colsetEdge_ColorExtracted(ByVal sender As Object, ByVal e As System.EventArgs) Handles colsetEdge.ColorExtracted
        ' Extracted colours are ignored unless colour specification is checked.
        If chkSpec.Checked = False Then
            Exit Sub
        End If

        ' A one-element array receives the picked colour and is passed to figure slot 1.
        Dim p(0) As Integer

        colsetEdge.GetFigureColor(p)

        '  色の設定

        Dim rc As Integer = SetUnitFigure(1, p)

        ' A nonzero return code leaves the displayed channel values unchanged.
        If rc <> 0 Then
            Exit Sub
        End If

        ' Color and colorDev are packed as &HRRGGBB, so &H123456 gives R 18, G 52 and B 86. Each
        ' masked value is an exact multiple of its divisor, so CInt of the division loses nothing.
        Dim RGBData As Integer
        Dim RGBDev As Integer
        RGBData = CInt(UnitDataN("Color"))

        RGBDev = CInt(UnitDataN("colorDev"))

        colsetEdge.R = CInt((RGBData And &HFF0000) / &H10000)
        colsetEdge.G = CInt((RGBData And &HFF00) / &H100)

        colsetEdge.B = RGBData And &HFF

        ' The colorDev value is split the same way into the three deviation channels.
        colsetEdge.GR = CInt((RGBDev And &HFF0000) / &H10000)
        colsetEdge.GG = CInt((RGBDev And &HFF00) / &H100)
        colsetEdge.GB = RGBDev And &HFF

    End Sub

    '色抽出有効チェックボックスイベント処理
    Private Sub chkSpec_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSpec.CheckStateChanged

        ' 色設定ボタン
        colsetEdge.Enabled = chkSpec.Checked
        grpDetection.Enabled = chkSpec.Checked
        ' Checking the box hides the limit, shows the single slider and moves the groups to fixed
        ' positions. Unchecking restores the taller layout. In both cases the edge-level keys are
        ' reset to defaults, discarding earlier values.
        If chkSpec.Checked = True Then
            limEdgeLevel.Visible = False
            lblLower.Visible = False
            lblUpper.Visible = False
            sldEdgeLevel.Visible = True
            grpParameter.Height = 212
            grpColorDif.Height = 137
            lblColorLevel.Location = New Point(9, 146)
            sldColorLevel.Location = New Point(18, 163)
            grpNoise.Location = New Point(13, 315)
            grpRegionData.Location = New Point(13, 400)
            'データのリフレッシュ
            UnitDataN("edgeLevel") = 50

            ' Only the lower values 50 and 20 are reset here, because the single slider binds to a
            ' lower key only.
            UnitDataN("edgeLevelAbs") = 20
            '値の設定
            If rdoSou.Checked = True Then
                ' rdoSou picks the relative key with a maximum of 100 or the absolute key with a
                ' maximum of 442.
                sldEdgeLevel.DataIdent = "edgeLevel"
                sldEdgeLevel.MaxValue = 100
            Else
                sldEdgeLevel.DataIdent = "edgeLevelAbs"
                sldEdgeLevel.MaxValue = 442
            End If
        Else
            limEdgeLevel.Visible = True
            lblLower.Visible = True
            lblUpper.Visible = True
            sldEdgeLevel.Visible = False
            grpParameter.Height = 315
            grpColorDif.Height = 172
            lblColorLevel.Location = New Point(9, 191)
            sldColorLevel.Location = New Point(18, 208)
            grpNoise.Location = New Point(13, 301)
            grpRegionData.Location = New Point(13, 445)
            'データのリフレッシュ
            UnitDataN("edgeLevel") = 50
            ' The upper values are reset to 100 and 442, the top of each scale, and the limit is
            ' reloaded from them.
            UnitDataN("edgeLevelUpper") = 100
            UnitDataN("edgeLevelAbs") = 20
            UnitDataN("edgeLevelUpperAbs") = 442
            '値の設定
            If rdoSou.Checked = True Then
                limEdgeLevel.MinValue = 0
                limEdgeLevel.MaxValue = 100
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                limEdgeLevel.LowValue = UnitDataN("edgeLevel")
            Else
                limEdgeLevel.MinValue = 0
                limEdgeLevel.MaxValue = 442
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
                limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
            End If
        End If
    End Sub

    Private Sub chkMeasureArea_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkMeasureArea.CheckStateChanged

        ' figsetMeasureArea follows the checkbox. SetMeasureArea is written as 1 whether the box
        ' was checked or cleared, and then the image is redrawn.
        If chkMeasureArea.Checked = True Then
            figsetMeasureArea.Enabled = True
        Else
            figsetMeasureArea.Enabled = False
        End If

        UnitDataN("SetMeasureArea") = 1

        imgMain.Refresh()
    End Sub
End Class
