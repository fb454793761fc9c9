' Event handlers and loaders for a camera settings form, which keep its controls and the keyed
' unit data stores UnitDataN and UnitDataS in step. Switching a tab in tcNormal or tcFilter moves
' one shared set of controls (buttons, the main image window and its tool strip) into the selected
' page and fixes their positions. It then sets the display image kind and the through-display
' mode, and for the outer tab calls DataLoad. Value handlers snap and clamp exposure time, gain
' and the vertical partial range before writing them to unit data, and they detach themselves
' while they rewrite their own control. Loaders parse comma-separated limit strings to set control
' ranges and enabled states. Most handlers do nothing until bInit is true, and the bThFreDiv flag
' set by btnViewChange is reapplied on every tab switch.
Option Explicit On
Option Strict On

Imports System.Text
Imports FZ_FormBase
Imports FZ_CustomControl
Imports CameraImageSupport
Imports CameraImageFHV_Support
Imports ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "タブ選択/フィルタ 選択処理"

    ''' <summary>
    ''' タブコントロール選択時イベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' Returns until bInit is set, so a tab change raised while the form is still being built
        ' moves no controls and writes no unit data.
        If Not bInit Then Return
        Dim tabIndex As Integer = tcNormal.SelectedIndex

        'タブに画面部品を追加(両方のフォームのコントロールを有効にするため)
        tcNormal.TabPages(tabIndex).Controls.Add(CType(btnOK, Control))
        tcNormal.TabPages(tabIndex).Controls.Add(CType(btnCancel, Control))
        tcNormal.TabPages(tabIndex).Controls.Add(CType(btnHelp, Control))
        tcNormal.TabPages(tabIndex).Controls.Add(CType(imgMain, Control))
        tcNormal.TabPages(tabIndex).Controls.Add(CType(imgMainToolStrip, Control))
        tcNormal.TabPages(tabIndex).Controls.Add(CType(btn1Shot, Control))
        tcNormal.TabPages(tabIndex).Controls.Add(CType(btnViewChange, Control))
        ' Adding a control to another page's Controls collection reparents it in WinForms, so the
        ' single instance of each shared control follows whichever tab is selected, and its
        ' position is then set again for this layout.
        btnHelp.Location = New System.Drawing.Point(3, 659)
        btnOK.Location = New System.Drawing.Point(201, 659)
        btnCancel.Location = New System.Drawing.Point(287, 659)
        imgMain.Location = New System.Drawing.Point(373, 13)
        ' grpInformation is repositioned for every tab but reparented into the page only in cases
        ' 0 and 1 below.
        grpInformation.Location = New System.Drawing.Point(3, 610)

        'ラインブライト中のカメラ切替に備え設定と表示を更新
        If tabIndex <> 0 Then
            ' Any tab other than 0 hides the line-bright group and sets "dispLineBright" to 0;
            ' this method never makes the group visible again.
            ChangeVisibleLineBright(False)
        End If

        'ホワイトバランスの場合
        If tabIndex = 4 Then
            '表示するカメラの情報更新
            UnitDataN("whiteBalanceFlag") = 1.0
            ' Entering tab 4 sets the flag before refreshing the white-balance state and starting
            ' the timer; any other tab stops the timer first and then clears the flag.
            Call UpdateWhiteBalanceState()
            tmrWhiteBalance.Enabled = True
        Else
            tmrWhiteBalance.Enabled = False
            UnitDataN("whiteBalanceFlag") = 0
        End If

        ' Cases 0 and 1 reparent the same nine small image windows, the information group and the
        ' view-selection group, then call rdoViewMode_CheckedChanged directly with a Nothing
        ' sender to reapply the view layout.
        Select Case tabIndex
            Case 0
                tcNormal.TabPages(tabIndex).Controls.Add(CType(grpInformation, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img1, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img2, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img3, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img4, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img5, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img6, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img7, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img8, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img9, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(grpSelectView, Control))
                rdoViewMode_CheckedChanged(Nothing, EventArgs.Empty)
            Case 1
                tcNormal.TabPages(tabIndex).Controls.Add(CType(grpInformation, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img1, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img2, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img3, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img4, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img5, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img6, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img7, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img8, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(img9, Control))
                tcNormal.TabPages(tabIndex).Controls.Add(CType(grpSelectView, Control))
                rdoViewMode_CheckedChanged(Nothing, EventArgs.Empty)
            ' Tab 2 hands off to the filter handler, which places the shared controls inside the
            ' selected filter subpage that sits within this tab.
            Case 2
                'フィルタタブコントロール選択イベントハンドラ
                tcFilter_SelectedIndexChanged(Nothing, EventArgs.Empty)
            Case 3  'テクスチャタブ
                ' Each label shows the on or off text according to whether its shape or texture
                ' checkbox is checked.
                lblOutImageShape1.Text = If(ckbEnableShape1.Checked, strOutImageOnText, strOutImageOffText)
                lblOutImageShape2.Text = If(ckbEnableShape2.Checked, strOutImageOnText, strOutImageOffText)
                lblOutImageShape3.Text = If(ckbEnableShape3.Checked, strOutImageOnText, strOutImageOffText)
                lblOutImageTexture.Text = If(ckbEnableTexture.Checked, strOutImageOnText, strOutImageOffText)

                ' The combo index comes from both the stored output image value and the input
                ' pattern. The selection handler is then called explicitly so that its effects run
                ' even when the index is unchanged.
                Dim vInputPattern As Double = UnitDataN("inputPattern")
                Dim vOutputID As Double = UnitDataN("outputImage")
                Dim vOutImageListIndex As Integer = clsTypeOutImageManager.GetIndexFromValue(vOutputID, vInputPattern)
                cmbOutImage.SelectedIndex = vOutImageListIndex
                cmbOutImage_SelectedIndexChanged(Nothing, EventArgs.Empty)
                '表示するカメラの情報更新
                Call ChangeThroughDisp(bThFreDiv)
            Case 4   'ホワイトバランス
                ' Tabs 4 to 7 each select their own display image kind and then reapply the
                ' through-display mode from bThFreDiv.
                SetDispImageSetting(TypeCommonMacro.DispImageKind.WHITEBALANCE)
                '表示するカメラの情報更新
                Call ChangeThroughDisp(bThFreDiv)
            Case 5  'キャリブレーション
                SetDispImageSetting(TypeCommonMacro.DispImageKind.CALIBRATION)
                Call ChangeThroughDisp(bThFreDiv)
            Case 6   'レンズ設定
                SetDispImageSetting(TypeCommonMacro.DispImageKind.LENS_SET)
                Call ChangeThroughDisp(bThFreDiv)
            Case 7   'カメラ選択
                SetDispImageSetting(TypeCommonMacro.DispImageKind.CAMERASELECT)
                Call ChangeThroughDisp(bThFreDiv)
        End Select
        'Called by Unit.LoadData. Any properties of the Items on the tab is load.
        DataLoad()
        ' After the per-tab setup and DataLoad, the main window is repainted and DispCommonParam
        ' runs for every tab index.
        imgMain.Refresh()
        DispCommonParam()
        ' "operateSamplingNo" is 0 only on the calibration tab (5) with the sampling radio
        ' checked; every other tab or radio state writes -1.
        If tabIndex = 5 Then
            If rdoSampling.Checked Then
                UnitDataN("operateSamplingNo") = 0
            Else
                UnitDataN("operateSamplingNo") = -1
            End If
        Else
            UnitDataN("operateSamplingNo") = -1
        End If
    End Sub

    ''' <summary>
    ''' フィルタ タブコントロール選択時イベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tcFilter_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcFilter.SelectedIndexChanged
        ' Same initialization guard as the outer tab handler, which also calls this one directly
        ' for tab 2.
        If Not bInit Then Return
        Dim tabIndex As Integer
        tabIndex = tcFilter.SelectedIndex

        'タブに画面部品を追加
        tcFilter.TabPages(tabIndex).Controls.Add(CType(btnHelp, Control))
        ' Only help, the main image window, its tool strip, view change and one-shot are moved
        ' here; OK and Cancel stay on whichever page last received them.
        tcFilter.TabPages(tabIndex).Controls.Add(CType(imgMain, Control))
        tcFilter.TabPages(tabIndex).Controls.Add(CType(imgMainToolStrip, Control))

        ' This nested layout puts help at y 629 and the information group at y 580, instead of 659
        ' and 610 in tcNormal.
        btnHelp.Location = New System.Drawing.Point(3, 629)
        grpInformation.Location = New System.Drawing.Point(3, 580)

        tcFilter.TabPages(tabIndex).Controls.Add(CType(btnViewChange, Control))
        tcFilter.TabPages(tabIndex).Controls.Add(CType(btn1Shot, Control))

        '表示するカメラの情報更新
        Call ChangeThroughDisp(bThFreDiv)

        ' Every filter subtab writes the filter-setup acquire mode, whichever index is selected.
        UnitDataN("setupFilterFlag") = CommonDefine.eAcquireModeKind.eAcquireFilterSetup

        Select Case tabIndex
            ' Subtabs 0 to 2 share one grpViewSetting group and reapply its checkbox state through
            ' a direct handler call. Subtabs 3 and 4 switch the display image kind, and any other
            ' index gets only the common steps above.
            Case 0, 1, 2 '移動平均(輪郭強調), 低域通過フィルタ(ガウシアン), メディアンフィルタ
                tcFilter.TabPages(tabIndex).Controls.Add(CType(grpViewSetting, Control))
                ckbViewGrad_CheckStateChanged(Nothing, EventArgs.Empty)
            Case 3 ' テクスチャ画像作成
                SetDispImageSetting(TypeCommonMacro.DispImageKind.FILTER_SET_TEXTURE)
            Case 4 ' 全光(反射率)画像作成
                SetDispImageSetting(TypeCommonMacro.DispImageKind.FILTER_SET_FULLLIGHT)
        End Select
    End Sub

    ''' <summary>
    ''' スルー画像表示
    ''' </summary>
    ''' <param name="mode">スルー画フラグがONの場合　1 全画素　OFF 間引き処理</param>
    ''' <remarks></remarks>
    Private Sub ChangeThroughDisp(ByVal mode As Boolean)
        ' Only windows whose throughDisp differs from mode are touched. After init, the change is
        ' wrapped in BeginUpdate/EndUpdate, and on the calibration tab the main window is
        ' repainted when switching to the thinned (False) mode.
        For Each img As SetupImageWindow In ImageWindowMap.Values
            If img.throughDisp <> mode Then
                If bInit Then img.BeginUpdate()
                img.throughDisp = mode
                If bInit Then img.EndUpdate()
                If img Is imgMain AndAlso tcNormal.SelectedIndex = 5 Then
                    If Not mode Then imgMain.Refresh()
                End If
            End If
        Next
        ' In full-pixel mode (True) the one-shot button is disabled and greyed. In thinned mode it
        ' is enabled with a near-white background, and the view-change icon shows the current
        ' mode.
        If mode Then
            btnViewChange.Image = My.Resources.Through1
            btn1Shot.Enabled = False
            btn1Shot.BackColor = Color.LightGray
        Else
            btnViewChange.Image = My.Resources.Through2
            btn1Shot.Enabled = True
            btn1Shot.BackColor = Color.FromArgb(&HF8, &HF8, &HF8)
        End If
    End Sub

    ''' <summary>
    ''' 選択中のカメラが変わった場合の処理
    ''' </summary>
    ''' <param name="afterCameraNo"></param>
    ''' <remarks></remarks>
    Private Sub SelectedCameraChanged(ByVal afterCameraNo As Integer)
        ' The Static local keeps its value across calls, starts at -1 and is updated only for
        ' camera numbers in range.
        Static prevCameraNo As Integer = -1
        Select Case afterCameraNo
            ' Numbers from 0 to maxCameraCount - 1 are handled; any other value falls through with
            ' no effect.
            Case 0 To (maxCameraCount - 1)
                ' The first time a camera is selected the main window zooms to fit and the camera
                ' is marked. Later selections restore that camera's entries from the magnification
                ' and pointOrigin arrays.
                If Not bSetMagnification(afterCameraNo) Then
                    imgMain.SetZoomFit()
                    bSetMagnification(afterCameraNo) = True
                Else
                    imgMain.magnification = magnification(afterCameraNo)
                    imgMain.origin = pointOrigin(afterCameraNo)
                End If
                prevCameraNo = afterCameraNo
            Case Else
        End Select
    End Sub

    ''' <summary>
    ''' 露光時間変更イベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numExposureTimeDirect_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numExposureTimeDirect.ValueChanged
        ' The handler detaches itself while it rewrites Value, so its own assignment does not
        ' re-enter it. Value is rounded to the nearest step above MinValue with Min + step ×
        ' Floor((Value − Min + step/2) / step). For example, with Min 10, step 5 and Value 23: (13
        ' + 2.5)/5 = 3.1, floor 3, giving 25; Value 22 gives 2.9, floor 2, giving 20. The result
        ' is then clamped to the range.
        If bInit Then
            RemoveHandler numExposureTimeDirect.ValueChanged, AddressOf numExposureTimeDirect_ValueChanged
            numExposureTimeDirect.Value = numExposureTimeDirect.MinValue + shtSpdSmallChg * _
                                    Math.Floor((numExposureTimeDirect.Value - numExposureTimeDirect.MinValue + shtSpdSmallChg / 2) / shtSpdSmallChg)
            If numExposureTimeDirect.Value > numExposureTimeDirect.MaxValue Then numExposureTimeDirect.Value = numExposureTimeDirect.MaxValue
            If numExposureTimeDirect.Value < numExposureTimeDirect.MinValue Then numExposureTimeDirect.Value = numExposureTimeDirect.MinValue
            UnitDataN("exposureTime") = numExposureTimeDirect.Value
            AddHandler numExposureTimeDirect.ValueChanged, AddressOf numExposureTimeDirect_ValueChanged
        End If
    End Sub

    ''' <summary>
    ''' ゲイン変更イベントハンドラ
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sldCameraGain_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldCameraGain.ValueChanged
        ' Gain is clamped to the slider range with no step rounding, and the handler is detached
        ' while Measurement is rewritten.
        If bInit Then
            RemoveHandler sldCameraGain.ValueChanged, AddressOf sldCameraGain_ValueChanged
            If sldCameraGain.Measurement > sldCameraGain.MaxValue Then sldCameraGain.Measurement = sldCameraGain.MaxValue
            If sldCameraGain.Measurement < sldCameraGain.MinValue Then sldCameraGain.Measurement = sldCameraGain.MinValue
            UnitDataN("gain") = sldCameraGain.Measurement
            AddHandler sldCameraGain.ValueChanged, AddressOf sldCameraGain_ValueChanged
        End If
    End Sub

    ''' <summary>
    ''' 縦部分高さを変化するイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub limsldPartial_ValueChangedLow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limsldPartial.ValueChangedLow
        ' When the camera's Y size for iCameraNo is 0 the handler exits, and the moved thumb is
        ' neither corrected nor stored.
        If bInit Then
            If CameraImageFHV_Support.Common.GetCameraYSize(Me, iCameraNo) = 0 Then
                Exit Sub
            End If
            RemoveHandler limsldPartial.ValueChangedLow, AddressOf limsldPartial_ValueChangedLow
            With limsldPartial
                Dim startY As Integer = CInt(.LowValue)
                Dim endY As Integer = CInt(.UppValue)
                ' The start is rounded to a multiple of SmallChange counted from MinValue. With
                ' MinValue 0 and step 4, start 10 gives 2.5 + 0.5 = 3, so 12; start 9 gives 2.75,
                ' so 8.
                startY = CInt(Fix((startY - limsldPartial.MinValue) / limsldPartial.SmallChange + 0.5) * limsldPartial.SmallChange)
                ' If the band is narrower than minPartialWidth, the start is pulled down to keep
                ' that width. For example, end 99 with width 16 gives start 84.
                If endY - startY + 1 < minPartialWidth Then
                    startY = endY - minPartialWidth + 1
                End If
                ' The start limits are applied after the width rule, so they override it when the
                ' two conflict.
                If startY < startYMin Then
                    startY = startYMin
                ElseIf startYMax < startY Then
                    startY = startYMax
                End If
                .LowValue = startY
                UnitDataN("startY") = .LowValue
            End With
            AddHandler limsldPartial.ValueChangedLow, AddressOf limsldPartial_ValueChangedLow
        End If
    End Sub

    ''' <summary>
    ''' 縦部分高さを変化するイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub limsldPartial_ValueChangedUpp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limsldPartial.ValueChangedUpp
        If bInit Then
            If CameraImageFHV_Support.Common.GetCameraYSize(Me, iCameraNo) = 0 Then
                Exit Sub
            End If
            RemoveHandler limsldPartial.ValueChangedUpp, AddressOf limsldPartial_ValueChangedUpp
            With limsldPartial
                Dim startY As Integer = CInt(.LowValue)
                Dim endY As Integer = CInt(.UppValue)
                ' The end is rounded the same way and, for steps above 1, lowered by one so it
                ' falls on the last row of a step block. With MinValue 0 and step 4, end 13 gives
                ' 3.75, so 3, then 12, then 11.
                endY = CInt(Fix((endY - limsldPartial.MinValue) / limsldPartial.SmallChange + 0.5) * limsldPartial.SmallChange)
                If limsldPartial.SmallChange > 1 Then endY -= 1
                ' A band narrower than minPartialWidth is widened by raising the end. The
                ' endYMin/endYMax clamp that follows takes precedence.
                If endY - startY + 1 < minPartialWidth Then
                    endY = startY + minPartialWidth - 1
                End If
                If endY < endYMin Then
                    endY = endYMin
                ElseIf endYMax < endY Then
                    endY = endYMax
                End If
                .UppValue = endY
                UnitDataN("endY") = .UppValue
            End With
            AddHandler limsldPartial.ValueChangedUpp, AddressOf limsldPartial_ValueChangedUpp
        End If
    End Sub

    ''' <summary>
    ''' STGOUT カメラ変更コンボボックス
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub cmbSTGOUTCameraNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSTGOUTCameraNo.SelectedIndexChanged
        If Not bInit Then Return
        ' Stores the combo's SelectedValue converted to Integer; the conversion runs only after
        ' init.
        UnitDataN("stgoutSelect") = CType(cmbSTGOUTCameraNo.SelectedValue, Integer)
    End Sub

    ''' <summary>
    ''' 遅延数値が変化した時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numStepDelay_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numStepDelay.ValueChanged
        ' After init, the μsec label is Measurement × 30 + 90, so 2 shows 150. The value itself is
        ' not written to unit data here.
        If Not bInit Then Return
        '「μsec」の欄を更新
        lblStepDelayValue.Text = CInt((numStepDelay.Measurement * 30 + 90)).ToString
    End Sub

    ''' <summary>
    ''' パルス幅が変化した時
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub numPulseWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPulseWidth.ValueChanged
        If Not bInit Then Return
        ' The pulse-width label is Measurement × 30 with no offset, so 3 shows 90.
        lblPulseWidthValue.Text = CInt((numPulseWidth.Measurement * 30)).ToString
    End Sub

    ''' <summary>
    ''' 照明Gainレベル　ValueChangedイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sldLightGain_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sldLightGain.ValueChanged
        ' There is no bInit check here, so this also runs whenever assigning Measurement raises
        ' ValueChanged, as in LoadLight. Any exception from saving is swallowed and does not reach
        ' the slider.
        Try
            SaveLightGain()
        Catch ex As Exception
            'Sliderに""は渡せない。捕捉した場合特になにもしない。
        End Try
    End Sub

    ''' <summary>
    ''' 照明Gainレベルの値をHEX値に変換し、パラメータに保存します。
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub SaveLightGain()
        Dim strHex As String = ""
        ' The value is stored per camera under "lightGain" plus the camera number. LoadLight reads
        ' back only the first two characters as hexadecimal, so the stored text must start with
        ' two hex digits.
        Dim value As Integer = CInt(sldLightGain.Measurement.ToString)
        strHex = HexStr(value)
        UnitDataS("lightGain" & iCameraNo.ToString) = strHex
    End Sub

    ''' <summary>
    ''' 基準からのオフセット　ValueChangedイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub sldChannelOffset_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sldChannelOffset.ValueChanged
        ' The label follows the stored "channelOffset" value, not the slider's own position: the
        ' value is mapped to an index and then to a display name.
        Dim offsetValue As Double = UnitDataN("channelOffset")
        Dim indexOffset As Integer = clsTypeOffsetManager.GetIndexFromValue(offsetValue)
        lblChannelOffsetValue.Text = clsTypeOffsetManager.GetImageNameFromIndex(indexOffset)
    End Sub

    ''' <summary>
    '''  よく使う設定内画面Lightタブを初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadLight()
        ' isLoadLight starts from "isLightPhotometricStereo" being 1. When "lightMode" for this
        ' camera is 1 the per-camera information is read; otherwise the shared "_lightGain" limits
        ' are read.
        Dim isLoadLight As Boolean = (UnitDataN("isLightPhotometricStereo") = 1.0)
        Dim bIsChannelOffsetEnable As Boolean = False
        '照明共通化有効／無効
        lightMode = CInt(UnitDataN("lightMode" & iCameraNo.ToString))
        If lightMode = 1 Then
            Dim strInternalLightPSInfo As String
            '照明の各カメラ情報を読込
            strInternalLightPSInfo = UnitDataS("internalLightPSInfo" & iCameraNo.ToString)
            If Not strInternalLightPSInfo = "" Then
                ' Field 3 of the per-camera info decides the warning: "0" shows it and anything
                ' else hides it. An info string with fewer than four fields throws here.
                Dim strPsInfo As String() = strInternalLightPSInfo.Split(",".ToCharArray)
                Dim psInfoAdjustType As String = strPsInfo(3)
                If Not psInfoAdjustType = "0" Then bIsChannelOffsetEnable = False Else bIsChannelOffsetEnable = True
            End If
            Dim strLightGain As String = UnitDataS("lightGain" & iCameraNo.ToString)
            If Not strLightGain = "" Then
                ' The first two characters are parsed as base 16, so "1F…" gives 31. A stored
                ' string shorter than two characters throws.
                Dim HexStr As String = strLightGain.Substring(0, 2)
                Dim value As Integer = System.Convert.ToInt32(HexStr, 16)
                sldLightGain.Measurement = value
            End If
            lblTypeWarnMsg.Visible = bIsChannelOffsetEnable
        Else
            Dim strLightInfo As String
            '照明共通の情報を読込
            strLightInfo = UnitDataS("_lightGain")
            If Not strLightInfo = "" Then
                Dim strLInfo As String() = strLightInfo.Split(",".ToCharArray)
                ' A nonzero field 3 applies fields 1 and 2 as the slider limits, so "x,0,255,1"
                ' gives 0 to 255. A field of "0", empty info or an empty stored gain marks the
                ' light as not loaded.
                If Not strLInfo(3) = "0" Then
                    sldLightGain.MinValue = CInt(strLInfo(1)) 'MinValue設定。
                    sldLightGain.MaxValue = CInt(strLInfo(2)) 'MaxValue設定
                Else
                    isLoadLight = False
                End If
            Else
                isLoadLight = False
            End If
            Dim strLightGain As String = UnitDataS("lightGain" & iCameraNo.ToString)
            If Not strLightGain = "" Then
                Dim HexStr As String = strLightGain.Substring(0, 2)
                Dim value As Integer = System.Convert.ToInt32(HexStr, 16)
                sldLightGain.Measurement = value
            Else
                isLoadLight = False
            End If
            ' In shared mode the warning is shown whenever any of the checks above failed or
            ' isLoadLight began false.
            lblTypeWarnMsg.Visible = Not isLoadLight
        End If
        '差異化/平均化レベル初期表示
        sldChannelOffset_ValueChanged(Nothing, EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' 基準点をセット
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub chkLineBright_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkLineBright.CheckStateChanged
        ' The checkbox drives stdPosition. When it is enabled, the marker is attached to the main
        ' window and the display flag set to 1; otherwise it is detached and the flag set to 0.
        ' The window is then redrawn either way.
        stdPosition.Enabled = chkLineBright.Checked
        If stdPosition.Enabled Then
            UnitDataN("dispLineBright") = 1.0
            stdPosition.ImageWindow = imgMain
        Else
            UnitDataN("dispLineBright") = 0.0
            stdPosition.ImageWindow = Nothing
        End If
        imgMain.Redraw()
    End Sub

    ''' <summary>
    ''' 基準点変更イベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub stdPosition_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stdPosition.ValueChanged
        ' Both coordinates are copied into unit data on every marker change.
        UnitDataN("lineBrightX") = stdPosition.PositionX
        UnitDataN("lineBrightY") = stdPosition.PositionY
    End Sub

    ''' <summary>
    ''' ラインブライトの表示基準の初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControlLineBright()
        ' Sets the form colour and the localized texts, then zeroes all line-bright unit values so
        ' no stale marker or window size remains.
        Me.BackColor = Color.FromArgb(230, 230, 225)
        grpLineBright.TitleText = GetText("LineBright")
        chkLineBright.Text = GetText("DispLineBright")
        UnitDataN("dispLineBright") = 0.0
        UnitDataN("lineBrightX") = 0
        UnitDataN("lineBrightY") = 0
        UnitDataN("windowWidth") = 0
        UnitDataN("windowHeight") = 0
    End Sub

    ''' <summary>
    ''' ラインブライトのデータセット処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub DataLoadLineBright()
        ' Records the main window's current size under the same keys that InitControlLineBright
        ' zeroes.
        UnitDataN("windowWidth") = imgMain.Width
        UnitDataN("windowHeight") = imgMain.Height
    End Sub

    ''' <summary>
    ''' ラインブライト設定表示変更
    ''' </summary>
    ''' <param name="isVisible"></param>
    ''' <remarks></remarks>
    Private Sub ChangeVisibleLineBright(ByVal isVisible As Boolean)
        ' The display flag is 1 only when the group is shown and the marker is enabled; both
        ' operands are Boolean, so And acts as a logical and.
        grpLineBright.Visible = isVisible
        If isVisible And stdPosition.Enabled Then
            UnitDataN("dispLineBright") = 1.0
        Else
            UnitDataN("dispLineBright") = 0.0
        End If
    End Sub

    ''' <summary>
    ''' カメラごとにexposureTime,gainのMax/Min,最小値設定
    ''' exposureTimeの最大最小値直接入力可能設定、ゲイン値いらない
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitByCameraInfo()
        ' "_exposureTime" is comma-separated, with field 1 the minimum, field 2 the maximum and
        ' field 3 the step, parsed with ci. An empty or "0" step disables the control. The handler
        ' is detached while the limits change, so a Value pushed into the new range is not snapped
        ' with the old step.
        Dim strExposureTime As String = UnitDataS("_exposureTime")
        If Not strExposureTime = "" Then
            Dim strInfo As String() = strExposureTime.Split(",".ToCharArray)
            If (Not strInfo(3) = "0") And (Not strInfo(3) = "") Then
                RemoveHandler numExposureTimeDirect.ValueChanged, AddressOf numExposureTimeDirect_ValueChanged
                numExposureTimeDirect.MinValue = Double.Parse(strInfo(1), ci)
                numExposureTimeDirect.MaxValue = Double.Parse(strInfo(2), ci)
                AddHandler numExposureTimeDirect.ValueChanged, AddressOf numExposureTimeDirect_ValueChanged
                shtSpdSmallChg = Short.Parse(strInfo(3), ci)
                numExposureTimeDirect.Enabled = True
            Else
                numExposureTimeDirect.Enabled = False
            End If
        Else
            numExposureTimeDirect.Enabled = False
        End If
        ' "_gain" uses the same layout, but only the limits are applied; field 3 serves solely as
        ' the enable test.
        strExposureTime = UnitDataS("_gain")
        If Not strExposureTime = "" Then
            Dim strInfo As String() = strExposureTime.Split(",".ToCharArray)
            If (Not strInfo(3) = "0") And (Not strInfo(3) = "") Then
                RemoveHandler sldCameraGain.ValueChanged, AddressOf sldCameraGain_ValueChanged
                sldCameraGain.MinValue = Double.Parse(strInfo(1), ci) 'MinValue設定
                sldCameraGain.MaxValue = Double.Parse(strInfo(2), ci) 'MaxValue設定
                AddHandler sldCameraGain.ValueChanged, AddressOf sldCameraGain_ValueChanged
                sldCameraGain.Enabled = True
            Else
                sldCameraGain.Enabled = False
            End If
        Else
            sldCameraGain.Enabled = False
        End If
    End Sub

    ''' <summary>
    ''' 縦部分高さを読込
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub LoadPartial()
        ' The stored end and start are read first, then clamped against the limits parsed below.
        Dim iHeight As Double = UnitDataN("endY")
        Dim istartY As Double = UnitDataN("startY")
        Dim bLimsldPartialEvent As Boolean
        Dim strPartial As String = UnitDataS("_partial")
        If Not strPartial = "" Then
            'Y方向パーシャルの取得
            Dim strInfo As String() = strPartial.Split("/".ToCharArray)
            Dim strStartInfo As String() = strInfo(3).Split(",".ToCharArray)
            Dim strEndInfo As String() = strInfo(4).Split(",".ToCharArray)
            If (Not strStartInfo(3) = "0") And (Not strStartInfo(3) = "") Then
                startYMin = CInt(strStartInfo(1))
                startYMax = CInt(strStartInfo(2))
                endYMin = CInt(strEndInfo(1))
                endYMax = CInt(strEndInfo(2))
                minPartialWidth = CInt(strInfo(5))
                limsldPartial.SmallChange = Double.Parse(strStartInfo(3), ci)
                limsldPartial.Enabled = True
            Else
                limsldPartial.Enabled = False
            End If
        Else
            limsldPartial.Enabled = False
        End If
        ' The previous StopChangeEvent state is saved and change events are suppressed while the
        ' range and thumbs are rewritten, then the state is restored at the end.
        With limsldPartial
            bLimsldPartialEvent = .StopChangeEvent
            .StopChangeEvent = True
            '値設定中にコントロールイベント起動を避ける
            .MinValue = startYMin '開始縦位置へ
            '(0)の場合 不適切設定なので最小値設定を継続
            If endYMax > 0 Then .MaxValue = endYMax Else .MaxValue = .MinValue
            '終了縦位置へ
            If iHeight > .MaxValue Then iHeight = .MaxValue
            ' The end is clamped into Min..Max, where a non-positive endYMax collapses Max onto
            ' Min.
            If iHeight < .MinValue Then iHeight = .MinValue
            '開始縦位置へ
            If istartY > (iHeight - minPartialWidth + 1) Then istartY = iHeight - minPartialWidth + 1
            ' The start is kept at least minPartialWidth below the end and not under Min. For
            ' example, with Min 0, Max 479, width 16, end 600 and start 470, the end becomes 479
            ' and the start 464.
            If istartY < .MinValue Then istartY = .MinValue
            ' Both thumbs are first pushed to the outer limits, and then the loaded end and start
            ' are applied, in that order.
            .UppValue = .MaxValue
            .LowValue = .MinValue
            .UppValue = iHeight
            .LowValue = istartY
            .StopChangeEvent = bLimsldPartialEvent
        End With
    End Sub

    ''' <summary>
    ''' シェーディング：閾値調整・シェイプサイズ・幅強調を表示する
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnShape1Detail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShape1Detail.Click, btnShape2Detail.Click, btnShape3Detail.Click
        'BaseShapeのコントロールを表示する
        Me.sldClipping1.Visible = True
        ' All three Detail buttons share this handler, so clicking any one of them expands all
        ' three shape groups together. Each group shows its clipping, size-margin and XY-rate
        ' controls, swaps Detail for Return, and grows from 272 to 485 pixels high.
        lblClipping1.Visible = True
        lblShapeSizeMargin1.Visible = True
        Me.sldShapeSizeMargin1.Visible = True
        lblShapeRateXY1.Visible = True
        lblShapeRateX1.Visible = True
        lblShapeRateY1.Visible = True
        Me.sldShapeRateXY1.Visible = True

        'Modify1のコントロールを表示する
        Me.sldClipping2.Visible = True
        lblClipping2.Visible = True
        lblShapeSizeMargin2.Visible = True
        Me.sldShapeSizeMargin2.Visible = True
        lblShapeRateXY2.Visible = True
        lblShapeRateX2.Visible = True
        lblShapeRateY2.Visible = True
        Me.sldShapeRateXY2.Visible = True

        'Modify2のコントロールを表示する
        Me.sldClipping3.Visible = True
        lblClipping3.Visible = True
        lblShapeSizeMargin3.Visible = True
        Me.sldShapeSizeMargin3.Visible = True
        lblShapeRateXY3.Visible = True
        lblShapeRateX3.Visible = True
        lblShapeRateY3.Visible = True
        Me.sldShapeRateXY3.Visible = True

        '表示戻しボタンを表示する
        Me.btnShape1Return.Visible = True
        Me.btnShape1Detail.Visible = False
        Me.btnShape2Return.Visible = True
        Me.btnShape2Detail.Visible = False
        Me.btnShape3Return.Visible = True
        Me.btnShape3Detail.Visible = False

        'Shape1のグループコントロールサイズを変更する
        Me.grpShape1Param.Size = New System.Drawing.Size(361, 485)
        'Shape2のグループコントロールサイズを変更する
        Me.grpShape2Param.Size = New System.Drawing.Size(361, 485)
        'Shape3のグループコントロールサイズを変更する
        Me.grpShape3Param.Size = New System.Drawing.Size(361, 485)
    End Sub

    ''' <summary>
    ''' シェーディング：閾値調整・シェイプサイズ・幅強調を非表示にする
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnShape1Return_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShape1Return.Click, btnShape2Return.Click, btnShape3Return.Click
        'BaseShapeのコントロールを非表示にする
        Me.sldClipping1.Visible = False
        ' All three Return buttons share this handler, which reverses the expansion for every
        ' shape group and restores the 272-pixel height.
        lblClipping1.Visible = False
        lblShapeSizeMargin1.Visible = False
        Me.sldShapeSizeMargin1.Visible = False
        lblShapeRateXY1.Visible = False
        lblShapeRateX1.Visible = False
        lblShapeRateY1.Visible = False
        Me.sldShapeRateXY1.Visible = False

        'Modify1のコントロールを非表示にする
        Me.sldClipping2.Visible = False
        lblClipping2.Visible = False
        lblShapeSizeMargin2.Visible = False
        Me.sldShapeSizeMargin2.Visible = False
        lblShapeRateXY2.Visible = False
        lblShapeRateX2.Visible = False
        lblShapeRateY2.Visible = False
        Me.sldShapeRateXY2.Visible = False

        'Modify2のコントロールを非表示にする
        Me.sldClipping3.Visible = False
        lblClipping3.Visible = False
        lblShapeSizeMargin3.Visible = False
        Me.sldShapeSizeMargin3.Visible = False
        lblShapeRateXY3.Visible = False
        lblShapeRateX3.Visible = False
        lblShapeRateY3.Visible = False
        Me.sldShapeRateXY3.Visible = False

        '表示戻しボタンを非表示にする
        Me.btnShape1Return.Visible = False
        Me.btnShape1Detail.Visible = True
        Me.btnShape2Return.Visible = False
        Me.btnShape2Detail.Visible = True
        Me.btnShape3Return.Visible = False
        Me.btnShape3Detail.Visible = True

        'グループコントロールのサイズを元に戻す
        'Shape1のグループコントロールサイズを変更する
        Me.grpShape1Param.Size = New System.Drawing.Size(361, 272)
        'Shape2のグループコントロールサイズを変更する
        Me.grpShape2Param.Size = New System.Drawing.Size(361, 272)
        'Shape3のグループコントロールサイズを変更する
        Me.grpShape3Param.Size = New System.Drawing.Size(361, 272)
    End Sub

#End Region

#Region "高速/詳細 切り替えイベント"

    Private Sub btnViewChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnViewChange.Click
        ' Toggles the shared through-display flag and applies it to all image windows. The tab
        ' handlers reuse the same flag, so the chosen mode persists across tab changes.
        bThFreDiv = Not bThFreDiv
        Call ChangeThroughDisp(bThFreDiv)
    End Sub

#End Region

End Class
