' Sets up and drives the defect-inspection settings form: it initialises the controls from unit
' data, routes mouse input on the image window, and keeps the region figure and the mask figures
' in step with the stored unit figures. InitControl must run first; it fixes layout, captions and
' the figure limits that later handlers rely on. Tab index 1 switches behaviour throughout: mouse
' input there draws mask points, figure changes there are checked against unit figure 1, and
' ChangeMaskEditMode does nothing elsewhere. Mask seed figures are kept in figSetMask and unit
' figure 2 at the same time, so each add, remove or clear writes to both.
Option Strict On

Imports ProcItemForm
Imports FZ_FormBase.FZ_FormBase

Imports System.Threading.Thread

Imports FZ_CustomControl


Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "コントロール初期化処理関数宣言"
    ''' <summary>
    ''' コントロール初期設定処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        '2013/4/10 カラー/モノクロでGroupPanel1 に関する制御を追加 start
        Dim cameraColor As Double = GetImageFormat(0)
        ' The format code is cached in unit data, and only the value 1 shows the colour selector;
        ' any other value hides it and compacts the parameter group.
        UnitDataN("cameraColor") = cameraColor
        If CInt(UnitDataN("cameraColor")) = 1 Then
            lblcolor.Visible = True
            cmbColor.Visible = True
        Else
            lblcolor.Visible = False
            cmbColor.Visible = False
            ' buf is the gap between the colour label and the measure-area checkbox, taken before
            ' anything moves. For example, lblcolor.Top = 40 and chkMeasArea.Top = 70 give buf =
            ' 30, so the group shrinks by 30 and both controls move up 30 into the freed space.
            Dim buf As Int32 = chkMeasArea.Top - lblcolor.Top
            grpMeasParam.Height = grpMeasParam.Height - buf
            sldAreaJudge.Top = sldAreaJudge.Top - buf
            chkMeasArea.Top = chkMeasArea.Top - buf
        End If
        '2013/4/10 カラー/モノクロでGroupPanel1 に関する制御を追加 end

        lblMeasAreaCaution.Top = grpMeasParam.Bottom + 10
        '2012.12.21 閾値を面積使用時のバーを制御 start
        SetSldAreaJudgeEnable()
        '2012.12.21 閾値を面積使用時のバーを制御 end

        '2012/12/11 新担当提案項目③ Add Start.
        figRegion.FigureMax = 8         'スペックUP:4→8
        '2012/12/11 新担当提案項目③ Add End.

#Region "マスク"
        'マスク処理コントロールの設定
        btnFreeHandEdit.Enabled = True

        lblDynErrorMes.Visible = False
        lblStaticErrorMes.Visible = False
#End Region

#Region "画像表示パネル"
        GroupPanel4.Enabled = True
#End Region

#Region "マスクタブのサイズ設定"

        ' Several groups share the same spots (13,15), (13,77) and (2,48) because
        ' ChangeMaskEditMode shows only one of each set at a time. colorsetMaskMake is placed
        ' off-screen at x = -300.
        grpMask.Location = New Point(13, 15)
        grpDynMask.Location = New Point(13, 77)
        colorsetMaskMake.Location = New Point(-300, 15)
        grpShowSet.Location = New Point(13, 550)
        grpStaticMask.Location = New Point(13, 77)
        pnlFreeHandEdit.Location = New Point(13, 15)
        grpManualSet.Location = New Point(2, 48)
        grpStaticImgMask.Location = New Point(2, 48)
        figSetMask.Visible = False
        figSetMask.Location = New Point(13, 15)

#End Region

        '---------------------------------------------------
        'マスクタブの文字列設定
        '---------------------------------------------------

        '形状マスク選択タブの文字列設定
        rdDeleteOR.Checked = True
        figRegion.Visible = True
        ' figSetMask holds the mask seed figures as unit figure 2. The limit of 8 matches the
        ' count at which AddMaskSeedFigure stops adding, and the fig2 tables have one header per
        ' count.
        figSetMask.ImageWindow = imgMain
        figSetMask.FigureMax = 8
        figSetMask.DataIdentNum_Figure = 2
        figSetMask.DeleteDisable = False
        figSetMask.OrNotEnabled = True
        grpMask.TitleText = GetText("NoneMask")
        grpShowSet.TitleText = GetText("ShowSetting")
        lblSelectedRegionType.Text = GetText("SelectedRegionType")
        rdDeleteOR.Text = GetText("RadioOR")
        rdDeleteNOT.Text = GetText("RadioNOT")
        'マスクブロックの設定
        grpMaskSetting.TitleText = GetText("StaticMaskSetting")
        ucbDynMaskUnit.NothingString = GetText("Nothing")
        ucbStaticMaskUnit.NothingString = GetText("Nothing")
        lblRegionColor.Text = GetText("RegionColor")
        ' The list is cleared before the five colours are added, so running InitControl again does
        ' not duplicate the entries.
        cbRegionColor.Items.Clear()
        cbRegionColor.Items.Add(GetText("ColorBlack"))
        cbRegionColor.Items.Add(GetText("ColorWhite"))
        cbRegionColor.Items.Add(GetText("ColorRed"))
        cbRegionColor.Items.Add(GetText("ColorGreen"))
        cbRegionColor.Items.Add(GetText("ColorBlue"))

        'スクロールバーの初期値設定(Static用)
        MakeStaticFigureList(CInt(UnitDataN("staticUnitNo")), vscStaticImageNum)
        MakeDynFigureList(CInt(UnitDataN("dynUnitNo")), vscDynImageNum)

        'マスク反転のチェックボックスの文字列設定、初期値設定(TrackBarに数値を入れなくても自動で位置決めされる)
        Dim invertMask As Double = UnitDataN("invertMask")
        ' Any non-zero invertMask value counts as inverted, not just 1.
        If invertMask = 0 Then
            chkMaskReverse.Checked = False
        Else
            chkMaskReverse.Checked = True
        End If


        'スライドバーの設定
        sliDilateErosion.Measurement = UnitDataN("dilateErodeLevel")

        'フリーハンド描き込み用マスク処理のコントロールの初期値設定
        UnitDataN("paintSize") = 1
        ' The brush size is reset to 1 in both unit data and the control on every initialisation,
        ' so a previous size is not kept.
        ValSetFreeHandEdit.Value = 1

        ' Runs after the colour/monochrome layout has been applied, so the enable state is based
        ' on the final control set.
        SetChkMeasAreaEnable()

        'モデル画像のサイズを取得
        Dim intCamWidth As Int32
        Dim intCamHeight As Int32
        Dim defaultCamWidth As Int32
        Dim defaultCamHeight As Int32
        ' A non-zero return from GetImageSize is treated as no size, and a 640 x 480 fallback is
        ' stored, so cameraWidth and cameraHeight are always set after this step.
        If GetImageSize(0, intCamWidth, intCamHeight) = 0 Then
            UnitDataN("cameraWidth") = intCamWidth
            UnitDataN("cameraHeight") = intCamHeight
        Else
            defaultCamWidth = 640
            defaultCamHeight = 480
            UnitDataN("cameraWidth") = defaultCamWidth
            UnitDataN("cameraHeight") = defaultCamHeight
        End If


        '2015.07.27 ver4.0.0.0 start
        'タブ名の設定（日本語選択時に文字が入らないため）
        tabRegion.Text = GetText("tabRegion")
        tabParam.Text = GetText("tabParam")
        tabJudge.Text = GetText("tabJudge")
        tabOutput.Text = GetText("tabOutput")
        '2015.07.27 ver4.0.0.0 end

        '2016.03.15 ver4.1.0.0 Mod -S
        tabMask.Text = GetText("MaskSetting")
        '2016.03.15 ver4.1.0.0 Mod -E

        '2017.12.12 Mod Start.
        rdDynamicMask.Text = GetText("DynMask")
        rdStaticMask.Text = GetText("StaticMask")

        chkchoose.Items.Clear()
        chkchoose.Items.Add(GetText("MeasureImg"))        '"測定画像"
        chkchoose.Items.Add(GetText("BinaryImage"))       '"2値化画像"
        chkchoose.Items.Add(GetText("MaskAndImg"))        '"マスクと画像"

        lblStaticUnitNo.Text = GetText("MakeMaskUnit")
        lblDynUnitNo.Text = GetText("MakeMaskUnit")
        lalDynImgNo.Text = GetText("ImageNo")
        lalStaticImgNo.Text = GetText("ImageNo")
        grpDynMask.TitleText = GetText("UnitRef")
        btnMaskClear.Text = GetText("MaskClear")

        rdAnyMask.Text = GetText("RegionExtract")
        rdImgMask.Text = GetText("RegionOfImgRef")

        grpStaticMask.TitleText = GetText("StaticMaskSet")
        btnMaskUndo.Text = GetText("MaskUndo")
        btnMaskEdit.Text = GetText("MaskEdit")
        chkMaskReverse.Text = GetText("RegionReverse")
        sliDilateErosion.Title = GetText("DilateErodelevel")


        btnFreeHandEdit.Text = GetText("FreeHandInput")
        grpFreeHandEdit.TitleText = GetText("FreeHandInput")
        rdoFreeHandEditOR.Text = GetText("MaskMove")
        rdoFreeHandEditNOT.Text = GetText("MaskAdd")
        lblValFreeHandEdit.Text = GetText("DotSize")
        lblFreeHandEdit1.Text = GetText("FreeHandEditText1")
        lblFreeHandEdit2.Text = GetText("FreeHandEditText2")
        btnFreeHandEditFinish.Text = GetText("MaskFinish")
        ImageDisplay.Text = GetText("ImageDisplay")

        '2017.12.12 Mod End

        '2018.12.19 Mod Start.
        If UnitDataN("dispRegion") = 1 Then
            rdoDispRegionHigh.Enabled = True
            rdoDispRegionLow.Enabled = True
        Else
            rdoDispRegionHigh.Enabled = False
            rdoDispRegionLow.Enabled = False
        End If

        If UnitDataN("dispDefectKind") = 0 Then
            rdoDispRegionHigh.Checked = True
        Else
            rdoDispRegionLow.Checked = True
        End If

        ' A changeCheckMode of 0 locks the measure-mode group and also clears the check box.
        ' Clearing it can fire chkCheckMode_CheckStateChanged, which re-runs SetChkMeasAreaEnable.
        If UnitDataN("changeCheckMode") = 0 Then
            grpMeasureMode.Enabled = False
            chkCheckMode.Checked = False
        Else
            grpMeasureMode.Enabled = True
        End If
        '2018.12.19 Mod End

        'イメージをマスク用に設定
        imgMain.subNo = SUBNO_MASKIMAGE

        'DropDownListにする
        cbRegionColor.DropDownStyle = ComboBoxStyle.DropDownList
        chkchoose.DropDownStyle = ComboBoxStyle.DropDownList
        cmbColor.DropDownStyle = ComboBoxStyle.DropDownList

        lblMemoryError.Text = GetText("ImgMemoryError")

    End Sub

    'ユニットデータ(測定エリアの判定(フラグ))より測定エリアチェックボックスの活性・非活性設定
    Private Sub SetChkMeasAreaEnable()
        'ユニットデータ(測定エリアの判定(フラグ))より測定エリアチェックボックスの活性・非活性設定
        Dim measurementType As Double = UnitDataN("checkMeasurementType")
        ' With checkMeasurementType = 0, the checkbox is locked. Its tick follows the stored
        ' measArea only when SetUnitData returns -1; any other return leaves it unchecked.
        ' Changing Checked raises CheckStateChanged, so SetSldAreaJudgeEnable and SetSubNo can
        ' still run through that handler.
        If measurementType = 0 Then
            chkMeasArea.Enabled = False
            If SetUnitData("measArea", 0) = -1 Then
                chkMeasArea.Checked = CBool(IIf(UnitDataN("measArea") = 0, False, True))
            Else
                chkMeasArea.Checked = False
            End If
            sldAreaJudge.Enabled = False
        Else
            chkMeasArea.Enabled = True
            SetSldAreaJudgeEnable()
        End If
    End Sub
    '2012.12.21 閾値を面積使用時のバーを制御 start
    Private Sub SetSldAreaJudgeEnable()
        ' measArea = 1 and the region display are mutually exclusive. Area judging enables the
        ' slider and the area/count limits, and it also disables and unchecks the region display.
        ' Unchecking fires chkDispRegion_CheckStateChanged, which disables the high/low buttons.
        If CInt(UnitDataN("measArea")) = 1 Then
            sldAreaJudge.Enabled = True
            grpDispRegion.Enabled = False
            chkDispRegion.Checked = False
            limUpperAreaM.Enabled = True
            limDefNumM.Enabled = True
        Else
            sldAreaJudge.Enabled = False
            grpDispRegion.Enabled = True
            limUpperAreaM.Enabled = False
            limDefNumM.Enabled = False
        End If
    End Sub
#End Region

#Region "画像表示部のメソッド"
    ''' <summary>
    ''' Has no Handles clause and is reached only through the MouseDown/MouseMove handlers below. It
    ''' records a tap only while a mouse button is held, so moving the mouse without a button
    ''' pressed changes nothing.
    ''' </summary>
    Private Sub imagMain_Tap(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        If e.Button <> MouseButtons.None Then
            Dim pt As Point = imgMain.GetLawPoint(e.X, e.Y)
            ' The converted image coordinates go to unit data, and the refresh redraws the window
            ' from them.
            SetUnitData("tapX", pt.X)
            SetUnitData("tapY", pt.Y)
            imgMain.Refresh()
        End If
    End Sub
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgMain.MouseDown
        ' On tab index 1 a press starts a mask drag: DrawFlag stays True until MouseUp, and each
        ' point is recorded. On other tabs the press is handled as a tap.
        If Me.tcNormal.SelectedIndex = 1 Then
            DrawFlag = True
            '画面座標からイメージの実座標を取得して、ユニットデータに設定する
            setMaskDragedPoint(e.X, e.Y)
        Else
            imagMain_Tap(sender, e)
        End If
    End Sub
    Private Sub imgMain_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgMain.MouseMove
        If Me.tcNormal.SelectedIndex = 1 Then
            '画面座標からイメージの実座標を取得して、ユニットデータに設定する
            setMaskDragedPoint(e.X, e.Y)
        Else
            imagMain_Tap(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' DrawFlag is cleared on every button release, whichever tab is active. The memory error label
    ''' is only shown here, never hidden.
    ''' </summary>
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As MouseEventArgs) Handles imgMain.MouseUp
        DrawFlag = False
        If UnitDataN("modelMemoryError") = -1 Then
            lblMemoryError.Visible = True
        End If
    End Sub
#End Region

#Region "形状選択部のメソッド"
    ''' <summary>
    ''' Every figure edit is checked against unit data. Outside tab index 1 it is compared with unit
    ''' figure 0, and the tap point is reset to -1, -1. On tab index 1 it is compared with unit
    ''' figure 1.
    ''' </summary>
    Private Sub figRegion_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figRegion.FigureChanged

        If Me.tcNormal.SelectedIndex <> 1 Then
            CheckModelRegister(0)
            Dim modelFig(0) As Int32
            figRegion.GetFigureData(modelFig)

            SetChkMeasAreaEnable()

            '描画されているものはクリアされる
            SetUnitData("tapX", -1)
            SetUnitData("tapY", -1)
        Else
            CheckModelRegister(1)
            Dim modelFig(0) As Int32
            figRegion.GetFigureData(modelFig)
            ' When the upper 16 bits of the first data word are zero, the control is reloaded from
            ' unit figure 1 so that it does not stay empty.
            If (modelFig(0) And &HFFFF0000&) = 0 Then
                Dim setRegion As Double = UnitDataN("SetDefaultRegion")
                Dim UnitFig() As Int32 = New Int32(0) {}
                Dim figureKind As Int32
                GetUnitFigure(1, figureKind, UnitFig)
                figRegion.FigureKind = figureKind
                figRegion.SetFigureData(UnitFig)
            End If
        End If
        imgMain.Refresh()
    End Sub
    ''' <summary>
    ''' Compares the control's figure data with unit figure figureNo. Any mismatch rolls the control
    ''' back to the stored figure and shows a message. For figure 1, the mask seed figures are also
    ''' cleared.
    ''' </summary>
    Private Sub CheckModelRegister(ByVal figureNo As Int32)
        Dim modelFig(0) As Int32
        figRegion.GetFigureData(modelFig)


        Dim unitFig() As Int32 = New Int32(0) {}
        Dim figureKind As Int32
        GetUnitFigure(figureNo, figureKind, unitFig)


        Dim equLine As Boolean
        equLine = True

        Dim lastData As Int32
        Dim unitData As Int32
        ' Only the lower 16 bits of the first word are compared first. When they match, that value
        ' also sets how many words are compared: a value of 20 gives Ceiling(20 / 4) - 1 = 4, so
        ' words 0 to 4 are checked.
        lastData = (modelFig(0) And &HFFFF)
        unitData = (unitFig(0) And &HFFFF)
        If lastData = unitData Then
            For ii As Int32 = 0 To CInt(Math.Ceiling(unitData / 4) - 1)
                If modelFig(ii) <> unitFig(ii) Then
                    equLine = False
                    Exit For
                End If
            Next
        Else
            equLine = False
        End If
        If Not equLine Then
            If figureNo = 0 Then
                figRegion.FigureKind = figureKind
                figRegion.SetFigureData(unitFig)
                MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            ElseIf figureNo = 1 Then
                GetUnitFigure(figureNo, figureKind, unitFig)
                figRegion.FigureKind = figureKind
                figRegion.SetFigureData(unitFig)
                ClearMaskSeedFigure()
                MessageDialog.Show(GetText("MsgMaskError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        End If
    End Sub
#End Region

#Region "測定実行ボタン"
    '測定処理実行～照会(測定後、結果表示する欄)
    Private Sub btnMease_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMease.Click
        '結果表示
        UnitDataN("autoMeasure") = 0
        ' Shows the measured values with four decimal places (for example, 12.5 becomes "12.5000")
        ' and the defect count as a whole number. autoMeasure is set to 0 before the values are
        ' shown.
        lblCondDefValue.Text = Format(UnitDataN("defect"), "0.0000")
        lblCondAreaValue.Text = Format(UnitDataN("area"), "0.0000")
        lblLowerAreaValue.Text = Format(UnitDataN("minarea"), "0.0000")
        lblCondDefNum.Text = Format(UnitDataN("defectNum"), "0")
        '画像再表示
        imgMain.Refresh()

    End Sub

#End Region

#Region "閾値のスライダー"
    Private Sub SliderSet1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
#End Region

#Region "測定エリアチェックボックスチェックマーク変更時"
    ''' <summary>
    ''' The slider and limit enables are refreshed before SetSubNo, so the display sub-number is set
    ''' using the new measArea state.
    ''' </summary>
    Private Sub chkMeasArea_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkMeasArea.CheckStateChanged
        '2012.12.21 閾値を面積使用時のバーを制御 start
        SetSldAreaJudgeEnable()
        '2012.12.21 閾値を面積使用時のバーを制御 end
        SetSubNo()
    End Sub
#End Region

#Region "モデルの登録状況リセット"

    ''' <summary>
    ''' DataIdentNum_Figure is set to 0 before the read, so the data read is the model figure. An
    ''' empty figure, with the upper 16 bits of word 0 equal to zero, leaves without storing or
    ''' refreshing. Otherwise the figure is written to unit figure 0 and checked against it again.
    ''' </summary>
    Private Sub modelReset()
        Dim modelFig(0) As Int32
        figRegion.DataIdentNum_Figure = 0
        figRegion.GetFigureData(modelFig)
        If ((modelFig(0) And &HFFFF0000&)) = 0 Then
            Exit Sub
        Else
            SetUnitFigure(0, modelFig)
            CheckModelRegister(0)
            figRegion.GetFigureData(modelFig)
        End If
        imgMain.Refresh()
    End Sub


    'モデル登録状況リセットの呼び出し処理群
    '2018.09.26追加 Mod Start.
    Private Sub ElementState_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbdirectionX.CheckStateChanged,
         cbdirectionY.CheckStateChanged, vsxCompPitch.ValueChanged, vsxElmPitch.ValueChanged, vsxElmSize.ValueChanged, vsyCompPitch.ValueChanged, vsyElmPitch.ValueChanged, vsyElmSize.ValueChanged,
        cbdirection8.CheckStateChanged
        ' Any change to the element pitch, size or direction settings listed above resets the
        ' model registration through modelReset.
        modelReset()
    End Sub
    '2018.09.26追加 Mod End.

    Private Sub chkCheckMode_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCheckMode.CheckStateChanged
        '2012.12.21 閾値を面積使用時のバーを制御 start
        SetChkMeasAreaEnable()

        '2019.11.11 ver4.0.0.0
        'スイッチ変更をここで拾わないと測定条件(面積)の上下限・個数上下限が2度画像データに取り込まれてしまう問題があった為追加
        UnitDataN("changeCheckMode") = 0 '入力後まで測定処理を待たせるための処理で使用。
    End Sub
    Private Sub chkDispRegion_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDispRegion.CheckStateChanged
        ' The high/low region buttons are usable only while region display is ticked. SetSubNo
        ' then updates the display for the new state.
        If chkDispRegion.Checked Then
            rdoDispRegionHigh.Enabled = True
            rdoDispRegionLow.Enabled = True
        Else
            rdoDispRegionHigh.Enabled = False
            rdoDispRegionLow.Enabled = False
        End If
        SetSubNo()

    End Sub
#End Region

#Region "マスク処理"
    ''' <summary>
    ''' Lays out the mask tab for one of seven modes (0 to 6) and has no effect unless tab index 1
    ''' is selected. Modes 0 and 1 show the mask on/off and dynamic-source controls. Mode 2 is
    ''' static manual. Mode 3 is static from an image. Mode 4 is a single region figure. Mode 5
    ''' edits seed figures in figSetMask. Mode 6 shows only the freehand panel. Any other value
    ''' changes nothing.
    ''' </summary>
    Private Sub ChangeMaskEditMode(ByVal mode As Int32)

        If (Me.tcNormal.SelectedIndex <> 1) Then
            Exit Sub
        End If


        Select Case mode
            'マスク処理を行うかどうか選択
            Case 0
                ' Mode 0 is the only mode that disables the dynamic/static choice and shows the
                ' make-mask caution.
                grpMask.Visible = True
                rdDynamicMask.Enabled = False
                rdStaticMask.Enabled = False
                grpDynMask.Visible = False
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = False
                grpStaticMask.Visible = False
                grpMaskSetting.Visible = False
                pnlFreeHandEdit.Visible = False
                figRegion.Visible = False
                figSetMask.Visible = False

                btnMaskClear.Visible = False

                lblMakeMaskCaution.Visible = True

                'マスク処理を使う
            Case 1
                grpMask.Visible = True
                rdDynamicMask.Enabled = True
                rdStaticMask.Enabled = True

                'Dynamic
                grpDynMask.Visible = True
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = True
                grpStaticMask.Visible = False
                grpMaskSetting.Visible = False
                pnlFreeHandEdit.Visible = False
                figRegion.Visible = False
                figSetMask.Visible = False

                btnMaskClear.Visible = False

                lblMakeMaskCaution.Visible = False

                'Static
            Case 2
                grpMask.Visible = True
                rdDynamicMask.Enabled = True
                rdStaticMask.Enabled = True


                grpDynMask.Visible = False
                colorsetMaskMake.Visible = True
                grpShowSet.Visible = True
                grpStaticMask.Visible = True
                grpStaticMask.Height = 250

                'Staticから手動
                grpManualSet.Visible = True
                ' figRegion is moved into grpManualSet and limited to one figure under the
                ' "MaskSetting" identity. Its ImageWindow is removed, so it no longer draws on
                ' imgMain in this mode.
                grpManualSet.Controls.Add(figRegion)
                figRegion.Location = New Point(3, 25)
                figRegion.FigureMax = 1
                If Not (figRegion.DataIdentNum_Figure = 1) Then
                    figRegion.DataIdentNum_Figure = 1
                End If
                figRegion.DataIdent = "MaskSetting"
                figRegion.DeleteDisable = True
                figRegion.OrNotEnabled = False
                figRegion.ImageWindow = Nothing
                Me.grpStaticImgMask.Visible = False

                'Staticから画像
                Me.grpMaskSetting.Location = New Point(13, 330)
                grpMaskSetting.Visible = True
                pnlFreeHandEdit.Visible = False
                figRegion.Visible = True
                figSetMask.Visible = False

                ' flag is reset to 0 when entering static manual mode.
                flag = 0

                btnMaskClear.Visible = True
                btnMaskClear.Location = New Point(260, 510)

                lblMakeMaskCaution.Visible = False

                'フリーハンド描き込みでマスク処理
            Case 3
                grpMask.Visible = True
                rdDynamicMask.Enabled = True
                rdStaticMask.Enabled = True

                grpDynMask.Visible = False
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = True
                grpStaticMask.Visible = True
                ' Group heights and button positions differ between modes 2 and 3. In mode 3 the
                ' group is shorter (155 against 250), so the mask settings group and the clear
                ' button are placed higher (y 240 and 425 against 330 and 510).
                grpStaticMask.Height = 155


                grpManualSet.Visible = False
                grpStaticImgMask.Visible = True

                figRegion.Visible = False
                figSetMask.Visible = False

                grpMaskSetting.Visible = True
                grpMaskSetting.Location = New Point(13, 240)
                pnlFreeHandEdit.Visible = False

                btnMaskClear.Visible = True
                btnMaskClear.Location = New Point(260, 425)

                lblMakeMaskCaution.Visible = False

                '領域マスク処理を行うか選択
            Case 4
                grpMask.Visible = False
                grpDynMask.Visible = False
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = True
                grpStaticMask.Visible = False
                grpMaskSetting.Visible = False
                pnlFreeHandEdit.Visible = False
                figSetMask.Visible = False

                ' Mode 4 moves figRegion back onto tab page 1 with the same single-figure settings
                ' as mode 2, but reattached to imgMain so it draws on the image.
                Me.tcNormal.TabPages.Item(1).Controls.Add(figRegion)
                figRegion.Location = New Point(13, 15)
                figRegion.FigureMax = 1
                If Not (figRegion.DataIdentNum_Figure = 1) Then
                    figRegion.DataIdentNum_Figure = 1
                End If
                figRegion.DataIdent = "MaskSetting"
                figRegion.DeleteDisable = True
                figRegion.OrNotEnabled = False
                figRegion.ImageWindow = imgMain
                btnMaskClear.Visible = False
                figRegion.ImageWindow = imgMain

                lblMakeMaskCaution.Visible = False

            Case 5
                grpMask.Visible = False
                grpDynMask.Visible = False
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = True
                grpStaticMask.Visible = False
                grpMaskSetting.Visible = False
                pnlFreeHandEdit.Visible = False
                figRegion.Visible = False

                figSetMask.Visible = True
                btnMaskClear.Visible = False
                ' Puts figSetMask into edit mode as it becomes visible.
                figSetMask.SwitchEditMode()

                lblMakeMaskCaution.Visible = False

            Case 6
                grpMask.Visible = False
                grpDynMask.Visible = False
                colorsetMaskMake.Visible = False
                grpShowSet.Visible = False
                grpStaticMask.Visible = False
                grpMaskSetting.Visible = False
                pnlFreeHandEdit.Visible = True
                figRegion.Visible = False
                figSetMask.Visible = False

                btnMaskClear.Visible = False

                lblMakeMaskCaution.Visible = False
        End Select
    End Sub

    ''' <summary>
    ''' Writes an all-zero seven-word figure list to both figSetMask and unit figure 2, so the
    ''' control and unit data agree that there are no seed figures. Undo and the mask settings group
    ''' are disabled until a figure is added.
    ''' </summary>
    Private Sub ClearMaskSeedFigure()
        Dim lst(6) As Int32
        lst(0) = 0
        figSetMask.SetFigureData(lst)
        Call FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, 2, lst)
        btnMaskUndo.Enabled = False
        grpMaskSetting.Enabled = False
    End Sub

    ''' <summary>
    ''' Appends one five-word figure, fig(1) to fig(5), after the existing seed figures and stores
    ''' the result in the control and in unit figure 2. It returns 0 without adding once 8 figures
    ''' exist. It returns -1 after a message when the first figure would be a NOT figure.
    ''' </summary>
    Private Function AddMaskSeedFigure(ByRef fig() As Int32) As Int32
        Dim count As Int32 = figSetMask.FigCount
        Dim dataCount As Int32
        If count = 8 Then
            Return 0
        End If
        If count = 0 Then
            If rdDeleteNOT.Checked Then
                MessageDialog.Show(GetText("ErrorMessageMask"), GetText("ErrorTitle"))
                Return -1
            End If
        End If

        ' The header word for the new list is chosen from this table by the current count, with
        ' one entry per figure count from 1 to 8.
        Dim fig2(8) As Int32
        fig2(0) = &H10018
        fig2(1) = &H2002C
        fig2(2) = &H30040
        fig2(3) = &H40054
        fig2(4) = &H50068
        fig2(5) = &H6007C
        fig2(6) = &H70090
        fig2(7) = &H800A4

        Dim currentFig(0) As Int32

        figSetMask.GetFigureData(currentFig)

        '図形数*5+1で個数決定
        dataCount = count * 5 + 1

        Dim addDatas(dataCount + 4) As Int32
        addDatas(0) = fig2(count)
        For sNum As Int32 = 1 To dataCount - 1
            addDatas(sNum) = currentFig(sNum)
        Next

        ' The NOT choice is stored by adding &H10000 to the first word of the new figure. The OR
        ' choice keeps the word unchanged.
        If rdDeleteNOT.Checked Then
            addDatas(dataCount) = fig(1) + &H10000
        Else
            addDatas(dataCount) = fig(1)
        End If
        addDatas(dataCount + 1) = fig(2)
        addDatas(dataCount + 2) = fig(3)
        addDatas(dataCount + 3) = fig(4)
        addDatas(dataCount + 4) = fig(5)

        figSetMask.SetFigureData(addDatas)
        Call FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, 2, addDatas)

        Return 0
    End Function

    ''' <summary>
    ''' Drops the last seed figure, or all of them when allFlg is True. With one figure left, or
    ''' with allFlg set, it falls back to ClearMaskSeedFigure. With no figures it does nothing.
    ''' </summary>
    Private Sub ReduceMaskSeedFigure(ByVal allFlg As Boolean)
        figSetMask.DataIdentNum_Figure = 2
        Dim count As Int32 = figSetMask.FigCount
        Dim dataCount As Int32
        Dim allClear As Double
        If count = 0 Then
            Exit Sub
        End If

        If count = 1 Or allFlg = True Then
            allClear = UnitDataN("clearMask")
            ClearMaskSeedFigure()
            Exit Sub
        End If


        Dim fig2(8) As Int32
        fig2(0) = &H10018
        fig2(1) = &H2002C
        fig2(2) = &H30040
        fig2(3) = &H40054
        fig2(4) = &H50068
        fig2(5) = &H6007C
        fig2(6) = &H70090
        fig2(7) = &H800A4

        Dim currentFig(0) As Int32
        figSetMask.GetFigureData(currentFig)

        ' For example, count = 3 gives dataCount = 15. addDatas then has indices 0 to 10: word 0
        ' is fig2(1), the header for two figures, and words 1 to 10 keep the first two figures.
        ' The third figure's words are not copied.
        dataCount = count * 5
        Dim addDatas(dataCount - 5) As Int32
        addDatas(0) = fig2(count - 2)

        For sNum As Int32 = 1 To dataCount - 5
            addDatas(sNum) = currentFig(sNum)
        Next
        ' The shortened list is written to the control and to unit figure 2 together, as
        ' AddMaskSeedFigure does, so both stay the same.
        figSetMask.SetFigureData(addDatas)
        Call FZ_FormBase.FZ_FormBase.SetUnitFigure(unitNo, 2, addDatas)

    End Sub

#End Region

End Class
