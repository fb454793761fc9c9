' Sets up and refreshes a settings form for an edge-measurement unit. The load handler fills
' captions from GetText and records which image sub number each tab shows. It reads unit values
' through UnitDataN to set the ranges and data bindings of the edge-level sliders and limit
' controls, and to show or hide the noise-removal fields. UpdateTargetData rebinds the same
' controls for a colour or mono image while _updateFlag is 1, then redraws through the area-number
' handlers and SetMeasureData. On each tab change, the shared OK/Cancel buttons and image window
' move onto the new page and imgMain.subNo is chosen from SubNo. The figure-edit handlers save the
' scan-width checkbox state when editing starts and restore it if the edit is cancelled.
Option Strict Off
Option Explicit On

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     ロード時イベント</summary>
    '''-------------------------------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' One-element buffer that GetUnitFigure fills below; only element 0 is read.
        Dim figContainer(0) As Integer  'OCX取得データ格納変数

        ' 画像窓の表示対象を設定
        imgMain.subNo = SUBNO_COMMON_REGION
        ' The image window starts on SUBNO_COMMON_REGION, the same value given to SubNo(0) below,
        ' so it matches the first tab before any tab change happens.
        imgMain.unitNo = unitNo

        ' テキストの設定
        tabMenuArea.Text = GetText("MEASAREA")
        tabMenuColor.Text = GetText("EDGECOLOR")
        TabPageStdPos.Text = GetText("RefPosTab")
        TabPageParaC.Text = GetText("MeasParameter")
        TabPageParaM.Text = GetText("MeasParameter")
        TabPageJudge.Text = GetText("JudgementPara")
        TabPageOutput.Text = GetText("OutputParam")
        grpAreaSet.TitleText = GetText("AREADEVIDE")
        grpDispArea.TitleText = GetText("DisplayArea")
        grpNoise.TitleText = GetText("Noiseremoval")
        grpDispAreaM.TitleText = GetText("DisplayArea")
        grpParameterM.TitleText = GetText("MeasParameter")
        grpParameter.TitleText = GetText("MeasParameter")
        grpNoiseM.TitleText = GetText("Noiseremoval")
        grpJudge.TitleText = GetText("JudgementPara")
        grpTotalJudge.TitleText = GetText("Reflect")
        grpStandard.TitleText = GetText("ReferensePosision")

        coorsetOutput.CalibrationModeSupport = True
        coorsetOutput.ScrollModeSupport = True

        '画像を使うコントロールと対象画像を設定する
        tsbNormal.TabControl = Me.tcNormal

        lblWarningMessage1.Text = GetText("WarningMessage1")
        lblWarningMessage2.Text = GetText("WarningMessage2")

        '該当サブNoの設定
        SubNo(0) = SUBNO_COMMON_REGION
        ' SubNo is indexed by tcNormal tab index, and tcNormal_SelectedIndexChanged reads
        ' SubNo(index) to pick the image shown. Indexes 3 and 4 both map to SUBNO_ORIGINAL.
        SubNo(1) = SUBNO_COMMON
        SubNo(2) = SUBNO_COMMON_REF
        SubNo(3) = SUBNO_ORIGINAL
        SubNo(4) = SUBNO_ORIGINAL
        SubNo(5) = SUBNO_COMMON_JUDGE
        SubNo(6) = SUBNO_COMMON

        ' 境界色設定の追加
        ContextAreaEnabled.MenuItems(1).Text = GetText("DISABLED")
        ' Only menu items 1 and 2 get new captions here; item 0 keeps the text it already has.
        ContextAreaEnabled.MenuItems(2).Text = GetText("ENABLED")

        '測定種別
        lblMeasureMode.Text = GetText("MeasureType")
        rdoProj.Text = GetText("projection")
        rdoDiff.Text = GetText("derivation")

        ' OCXデータ取得
        GetUnitFigure(0, False, figContainer)
        If (figContainer(0) And &HFFFF0000) = 0 Then
        End If

        ' データ設定
        SetMeasureData()

        '進行方向設定
        If UnitDataN("edgeLevelKind") = 0 Then
            ' edgeLevelKind 0 puts every slider and limit control on a 0–100 scale bound to
            ' edgeLevel/edgeLevelUpper. Both the colour and mono sets are bound at this point.
            ' UpdateTargetData later clears the bindings of whichever set does not match
            ' MonoColor.
            sldEdgeLevel.MaxValue = 100
            sldEdgeLevel.MinValue = 0
            sldEdgeLevel.TickFrequency = 20
            sldEdgeLevel.DataIdent = "edgeLevel"        '白黒（白黒） OK NG 100*0
            sldEdgeLevelMono.MaxValue = 100
            sldEdgeLevelMono.MinValue = 0
            sldEdgeLevelMono.TickFrequency = 20
            sldEdgeLevelMono.DataIdent = "edgeLevel"    '白黒（黒白） OK NG 100*0
            limEdgeLevelMono.MaxValue = 100
            limEdgeLevelMono.MinValue = 0
            limEdgeLevelMono.DataIdentUpp = "edgeLevelUpper"
            limEdgeLevelMono.DataIdentLow = "edgeLevel"
            ' Here the upper value is always written before the lower one. UpdateTargetData
            ' instead picks the order by comparing against the control's current upper value.
            limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpper")
            limEdgeLevelMono.LowValue = UnitDataN("edgeLevel")
            limEdgeLevel.MaxValue = 100
            limEdgeLevel.MinValue = 0
            limEdgeLevel.DataIdentUpp = "edgeLevelUpper"
            limEdgeLevel.DataIdentLow = "edgeLevel"
            limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
            limEdgeLevel.LowValue = UnitDataN("edgeLevel")
        Else
            ' Any non-zero edgeLevelKind selects the Abs keys. The colour controls span 0–442 and
            ' the mono controls span 0–255, both with a tick step of 50.
            sldEdgeLevel.MaxValue = 442
            sldEdgeLevel.MinValue = 0
            sldEdgeLevel.TickFrequency = 50
            sldEdgeLevel.DataIdent = "edgeLevelAbs"     '白黒（白黒） OK NG 100*0
            sldEdgeLevelMono.MaxValue = 255
            sldEdgeLevelMono.MinValue = 0
            sldEdgeLevelMono.TickFrequency = 50
            sldEdgeLevelMono.DataIdent = "edgeLevelAbs" '白黒（黒白） OK NG 100*0
            limEdgeLevel.MaxValue = 442
            limEdgeLevel.MinValue = 0
            limEdgeLevel.TickFrequency = 50
            limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs"
            limEdgeLevel.DataIdentLow = "edgeLevelAbs"
            limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
            limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
            limEdgeLevelMono.MaxValue = 255
            limEdgeLevelMono.MinValue = 0
            limEdgeLevelMono.TickFrequency = 50
            limEdgeLevelMono.DataIdentUpp = "edgeLevelUpperAbs"
            limEdgeLevelMono.DataIdentLow = "edgeLevelAbs"
            limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpperAbs")
            limEdgeLevelMono.LowValue = UnitDataN("edgeLevelAbs")
        End If

        ' colorSpecification 1 replaces the two-sided limit control with the single slider and
        ' sets isCheckState. It then shrinks grpParameter by 45 and moves the controls below it up
        ' by 45 to close the gap. These are relative shifts, so each run of this code moves them
        ' again.
        If UnitDataN("colorSpecification") = 1 Then
            isCheckState = True
            limEdgeLevel.Visible = False        '境界値スケール
            lblLower.Visible = False            '暗側の内容
            lblUpper.Visible = False            '明側の内容
            sldEdgeLevel.Visible = True         '境界値スライドスケール

            grpParameter.Height -= 45
            LabelEx10.Top -= 45
            sldColorLevel.Top -= 45
            grpNoise.Top -= 45
            grpNoiseCancel.Top -= 45
        End If

        ' Same swap for the mono tab: measureType 0 shows the single slider instead of the limit
        ' control and lifts the noise groups by 45.
        If UnitDataN("measureType") = 0 Then
            limEdgeLevelMono.Visible = False            '境界値スケール
            lblUpperMono.Visible = False                '暗側の内容
            lblLowerMono.Visible = False                '明側の内容
            sldEdgeLevelMono.Visible = True             '境界値スライドスケール

            grpParameterM.Height -= 45
            grpNoiseM.Top -= 45
            grpNoiseCanselM.Top -= 45
        End If

        '画像フォーマットのセット
        UnitDataN("cameraColor") = GetImageFormat(0)
        ' The image format read from GetImageFormat(0) is stored back into
        ' UnitDataN("cameraColor"). A value of 1 gives MonoColor 1 and any other value gives 0.
        ' MonoColor decides which control set UpdateTargetData binds.
        If CInt(UnitDataN("cameraColor")) = 1 Then
            ' 白黒画像
            MonoColor = 1
        Else
            MonoColor = 0
        End If

        'ノイズ除去方法
        Select Case CInt(UnitDataN("noisePointCut"))
            ' noisePointCut 0 disables the FNC ratio, the inlier distance and the comp-mode
            ' checkboxes on both tabs; the inlier distance stays visible but disabled. Values
            ' other than 0 and 1 match no case and leave the controls as they were.
            Case 0          '0:しない
                rdoDoNot.Checked = True
                valFncRata.Enabled = False
                rdoDoNotM.Checked = True
                valFncRataM.Enabled = False
                valBrusacInlierDist.Enabled = False
                valBrusacInlierDistM.Enabled = False

                lblFncRata.Visible = False
                valFncRata.Visible = False
                lblBrusacInlierDist.Visible = True
                valBrusacInlierDist.Visible = True
                lblFncRataM.Visible = False
                valFncRataM.Visible = False
                lblBrusacInlierDistM.Visible = True
                valBrusacInlierDistM.Visible = True
                chkCompMode.Enabled = False
                chkCompModeM.Enabled = False
            Case 1          '1:FNC
                rdoFNC.Checked = True
                valFncRata.Enabled = True
                rdoFNCM.Checked = True
                valFncRataM.Enabled = True
                chkCompMode.Enabled = True
                chkCompModeM.Enabled = True
                ' With FNC selected, compMode 0 shows the editable inlier-distance field, and any
                ' other compMode shows the FNC ratio field and hides the inlier distance.
                If UnitDataN("compMode") = 0 Then
                    valBrusacInlierDist.Enabled = True
                    valBrusacInlierDistM.Enabled = True
                    lblFncRata.Visible = False
                    valFncRata.Visible = False
                    lblBrusacInlierDist.Visible = True
                    valBrusacInlierDist.Visible = True
                    lblFncRataM.Visible = False
                    valFncRataM.Visible = False
                    lblBrusacInlierDistM.Visible = True
                    valBrusacInlierDistM.Visible = True
                Else
                    valBrusacInlierDist.Enabled = False
                    valBrusacInlierDistM.Enabled = False
                    lblFncRata.Visible = True
                    valFncRata.Visible = True
                    lblBrusacInlierDist.Visible = False
                    valBrusacInlierDist.Visible = False
                    lblFncRataM.Visible = True
                    valFncRataM.Visible = True
                    lblBrusacInlierDistM.Visible = False
                    valBrusacInlierDistM.Visible = False
                End If
        End Select

        ' 無指定のコンボボックスを設定
        ucbRefUnit.NothingString = GetText("Nothing")

        ' 共通参照ユニットを設定
        ucbRefUnit.ItemNo = UnitDataN("refUnitNo")

        ' SelectedIndexChangeイベントが発行されないから、ここで呼び出す
        RefreshRefControl()

        ' 警告メッセージの内容を更新
        DispWarningMsg(0)

        ' 参照ユニットの結果を更新
        RefreshReferenceResult()
    End Sub

    '''-------------------------------------------------------------------------------
    ''' <summary>
    '''     データ更新</summary>
    '''-------------------------------------------------------------------------------
    Public Overrides Function UpdateTargetData() As Integer

        ' 更新フラグセット
        _updateFlag = 1

        'カラー設定されているか
        CheckSpecColor()

        'データ設定
        If UnitDataN("edgeLevelKind") = 0 Then               ' 進行方向（白黒）
            ' MonoColor 0 binds the colour controls (sldEdgeLevel/limEdgeLevel) and clears
            ' DataIdent on the mono controls, so only one set stays tied to the unit keys.
            ' MonoColor 1 does the reverse.
            If (MonoColor = 0) Then
                '白黒　カラー（白黒）OK NG 0-100
                'データの設定
                sldEdgeLevelMono.DataIdent = ""
                limEdgeLevelMono.DataIdentUpp = ""
                limEdgeLevelMono.DataIdentLow = ""
                sldEdgeLevel.MaxValue = 100
                sldEdgeLevel.MinValue = 0
                sldEdgeLevel.TickFrequency = 20
                sldEdgeLevel.DataIdent = "edgeLevel"
                limEdgeLevel.MaxValue = 100
                limEdgeLevel.MinValue = 0
                limEdgeLevel.DataIdentUpp = "edgeLevelUpper"
                limEdgeLevel.DataIdentLow = "edgeLevel"
                ' The write order depends on the stored lower value. Example: current UppValue 60
                ' and stored edgeLevel 40 writes the lower value first. A stored edgeLevel of 70
                ' writes the upper value first, so the lower value is assigned only after the
                ' upper has moved.
                If UnitDataN("edgeLevel") < limEdgeLevel.UppValue Then
                    limEdgeLevel.LowValue = UnitDataN("edgeLevel")
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                Else
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                    limEdgeLevel.LowValue = UnitDataN("edgeLevel")
                End If
                ' The radio pair records edgeLevelKind on the colour tab: rdoSou for 0 and rdoZet
                ' otherwise. rdoEdgeModeM0/M1 do the same on the mono tab.
                rdoSou.Checked = True
                rdoZet.Checked = False
            Else
                '白黒　カラー（白黒）OK NG 0-100
                'スライダー
                sldEdgeLevel.DataIdent = ""
                limEdgeLevel.DataIdentUpp = ""
                limEdgeLevel.DataIdentLow = ""
                sldEdgeLevelMono.MaxValue = 100
                sldEdgeLevelMono.MinValue = 0
                sldEdgeLevelMono.TickFrequency = 20
                sldEdgeLevelMono.DataIdent = "edgeLevel"
                limEdgeLevelMono.MaxValue = 100
                limEdgeLevelMono.MinValue = 0
                ' Same ordering rule as for the colour limit control, compared against
                ' limEdgeLevelMono's current upper value.
                If UnitDataN("edgeLevel") < limEdgeLevelMono.UppValue Then
                    limEdgeLevelMono.LowValue = UnitDataN("edgeLevel")
                    limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpper")
                Else
                    limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpper")
                    limEdgeLevelMono.LowValue = UnitDataN("edgeLevel")
                End If
                limEdgeLevelMono.DataIdentUpp = "edgeLevelUpper"
                limEdgeLevelMono.DataIdentLow = "edgeLevel"
                rdoEdgeModeM0.Checked = True
                rdoEdgeModeM1.Checked = False
            End If
        Else
            If (MonoColor = 0) Then
                '白黒　カラー（白黒）OK NG 0-442
                'データの設定
                sldEdgeLevelMono.DataIdent = ""
                limEdgeLevelMono.DataIdentUpp = ""
                limEdgeLevelMono.DataIdentLow = ""
                sldEdgeLevel.MaxValue = 442
                sldEdgeLevel.MinValue = 0
                sldEdgeLevel.TickFrequency = 50
                sldEdgeLevel.DataIdent = "edgeLevelAbs"
                limEdgeLevel.MaxValue = 442
                limEdgeLevel.MinValue = 0
                limEdgeLevel.TickFrequency = 20
                ' The Abs keys use the same ordering rule, within a 0–442 range for the colour
                ' controls.
                If UnitDataN("edgeLevelAbs") < limEdgeLevel.UppValue Then
                    limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
                Else
                    limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
                    limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
                End If

                limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs"
                limEdgeLevel.DataIdentLow = "edgeLevelAbs"
                rdoSou.Checked = False
                rdoZet.Checked = True
            Else
                '白黒　カラー（白黒）OK NG 0-442
                'スライダー
                sldEdgeLevel.DataIdent = ""
                limEdgeLevel.DataIdentUpp = ""
                limEdgeLevel.DataIdentLow = ""
                ' With an Abs kind the mono controls are capped at 255, while the colour controls
                ' allow up to 442.
                sldEdgeLevelMono.MaxValue = 255
                sldEdgeLevelMono.MinValue = 0
                sldEdgeLevelMono.TickFrequency = 50
                sldEdgeLevelMono.DataIdent = "edgeLevelAbs"
                limEdgeLevelMono.MaxValue = 255
                limEdgeLevelMono.MinValue = 0
                limEdgeLevelMono.TickFrequency = 50
                If UnitDataN("edgeLevelAbs") < limEdgeLevelMono.UppValue Then
                    limEdgeLevelMono.LowValue = UnitDataN("edgeLevelAbs")
                    limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpperAbs")
                Else
                    limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpperAbs")
                    limEdgeLevelMono.LowValue = UnitDataN("edgeLevelAbs")
                End If

                limEdgeLevelMono.DataIdentUpp = "edgeLevelUpperAbs"
                limEdgeLevelMono.DataIdentLow = "edgeLevelAbs"
                rdoEdgeModeM0.Checked = False
                rdoEdgeModeM1.Checked = True
            End If
        End If

        ' OCX再描画
        valAreaNoC_ValueChanged(valAreaNoC, New System.EventArgs())
        valAreaNoM_ValueChanged(valAreaNoM, New System.EventArgs())
        SetMeasureData()

        ' 更新フラグリセット
        _updateFlag = 0

    End Function

    ''' <summary>
    ''' Setting DialogResult before Close lets a caller of ShowDialog read OK.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' OKボタン押下時の処理
        DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Setting DialogResult before Close lets a caller of ShowDialog read Cancel.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'キャンセルボタン押下時の処理
        DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' The buttons and image window are single instances. Adding them to the selected page's
    ''' Controls reparents them, taking them off the page that held them before. A SelectedIndex of
    ''' -1 skips this move.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim index As Integer                'タブページインデックス

        index = tcNormal.SelectedIndex
        If index >= 0 Then
            ' ボタンの移動
            tcNormal.TabPages(index).Controls.Add(btnOK)
            tcNormal.TabPages(index).Controls.Add(btnCancel)
            tcNormal.TabPages(index).Controls.Add(imgMain)
            tcNormal.TabPages(index).Controls.Add(imgMainToolStrip)
        End If

        '領域色設定？
        If index = 3 Then               '対象領域
            ' Tab 3 reruns the colour area-number handler so the drawn area matches the current
            ' area number.
            valAreaNoC_ValueChanged(sender, e)
        End If

        ' Tab 4 shows the projection or derivative parameter group according to rdoProj, then
        ' reruns the mono area and edge-mode handlers to bring the display up to date.
        If index = 4 Then               '対象領域
            If rdoProj.Checked Then
                '射影
                grpProj.Visible = True
                grpDiff.Visible = False
            Else
                '微分
                grpProj.Visible = False
                grpDiff.Visible = True
            End If
            valAreaNoM_ValueChanged(sender, e)
            rdoEdgeModeM_CheckedChanged(sender, e)
        End If

        '基準データ登録座標表示を設定する
        If index = 1 Then
            ' The colour setter is given the image window only on tab 1 and is detached on every
            ' other tab.
            colsetEdge.ImageWindow = imgMain    ' 色検出器
        Else
            colsetEdge.ImageWindow = Nothing
        End If

        ' 画像窓の表示対象を設定
        If index <> 0 Then   '最初のタブでない場合
            ' Tabs other than 0 use SubNo(index). Tab 0 shows the mask image when chkTransImage is
            ' checked and SubNo(0) otherwise, the same rule the edit-mode handler uses.
            imgMain.subNo = SubNo(index)
        ElseIf chkTransImage.Checked = True Then
            'マスク画像を使用する設定でマスク画像を表示する場合
            imgMain.subNo = SUBNO_MASKIMAGE
        Else    '最初のタブの場合
            imgMain.subNo = SubNo(0)
        End If

        ' 警告メッセージの内容を更新
        DispWarningMsg(index)
    End Sub

    ''' <summary>
    ''' Escape cancels the figure edit, so the checkbox goes back to the value saved in
    ''' isFixScanLine when the edit began in figsetArea_ModeChanged.
    ''' </summary>
    Private Sub figsetArea_FigureCanceled(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetArea.FigureCanceled
        ' Escapeキーでデータ作成のキャンセルが実施された場合のスキャン幅固定チェック初期化処理
        chkFixScanWidth.Checked = isFixScanLine
    End Sub

    ''' <summary>
    ''' Entering Edit saves the checkbox state, shows the checkbox, disables the area and display
    ''' groups and shows SUBNO_COMMON. Any other mode hides the checkbox, re-enables the groups and
    ''' picks the mask image or SubNo(0).
    ''' </summary>
    Private Sub figsetArea_ModeChanged(ByVal sender As System.Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetArea.ModeChanged
        ' 編集モード変化時のスキャン幅固定チェックボックスの表示、選択画面の有効、無効チェック処理

        If e.Mode = FZ_CustomControl.FigEditMode.Edit Then
            '領域データ変更中
            isFixScanLine = chkFixScanWidth.Checked
            chkFixScanWidth.Visible = True
            grpAreaSet.Enabled = False

            ' 画像窓の表示対象を設定
            imgMain.subNo = SUBNO_COMMON

            'マスク画像使用無効
            grpDisplay.Enabled = False
        Else
            '変更していない
            chkFixScanWidth.Visible = False
            grpAreaSet.Enabled = True

            ' 画像窓の表示対象を設定
            If chkTransImage.Checked = True Then
                'マスク画像を使用する設定でマスク画像を表示する場合
                imgMain.subNo = SUBNO_MASKIMAGE
            Else
                imgMain.subNo = SubNo(0)
            End If

            'マスク画像使用有効
            grpDisplay.Enabled = True
        End If

        ' The explicit Refresh makes the new subNo show at once in either mode.
        imgMain.Refresh()

    End Sub

End Class
