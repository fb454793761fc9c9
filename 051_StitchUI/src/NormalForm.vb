' A settings dialog for image stitching and position adjustment that localizes its captions on
' load and keeps the correlation-search controls enabled to match the chosen adjustment mode. It
' also decides which image the shared preview control imgMain draws by setting its subNo from the
' selected tab and the extract-image checkbox. The OK and Cancel buttons, the preview and its tool
' strip exist once and are moved into whichever tab page becomes active. Most value changes end
' with an imgMain refresh so the preview redraws.
Imports FZ_FormBase.LanguageForm
Imports FZ_CustomControl.ControlBase
Imports ProcItemForm

Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' These base numbers are assigned to imgMain.subNo to choose the image the preview draws; the
    ''' second tab uses a base plus 1.
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000
    Private Const SUBNO_OUTPUTIMAGE As Integer = 40000
    Private Const SUBNO_MESUREIMAGE As Integer = 100000
    Private Const SUBNO_EXTRACTIMAGE As Integer = 110000
    Private Const SUBNO_SMALLDRAWFIGURE As Integer = 1
    Private Const SUBNO_SMOOTHING_RANGE As Integer = 2

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' subNo and unitNo are set before InitControl and the first Refresh, so the first drawing
        ' shows this unit's measure image.
        imgMain.magnification = -1
        imgMain.subNo = SUBNO_MESUREIMAGE
        imgMain.unitNo = unitNo
        InitControl()
        'タブスイッチボタンのタブコントロール設定
        tsbNormal.TabControl = tcNormal
        imgMain.Refresh()
    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no page is selected, so the guard below skips the move in that
        ' case.
        Dim selectedPage As Integer = tcNormal.SelectedIndex
        'タブコントロールの選択イメージを常に保持するようにする
        '--画像系コントロール--------------------------------
        If selectedPage >= 0 Then
            ' Adding a control to another container in Windows Forms removes it from its old
            ' parent, so this one set of controls follows the active page.
            tcNormal.TabPages(selectedPage).Controls.Add(btnOK)
            tcNormal.TabPages(selectedPage).Controls.Add(btnCancel)
            tcNormal.TabPages(selectedPage).Controls.Add(imgMain)
            tcNormal.TabPages(selectedPage).Controls.Add(imgMainToolStrip)
        End If
        '----------------------------------------------------

        Select Case selectedPage
            ' Page 0 always shows the measure image, 100000. On page 1 an unchecked box gives
            ' 100001 and a checked one gives 110001. Any other page keeps the current subNo.
            Case Is = 0
                imgMain.subNo = SUBNO_MESUREIMAGE
            Case Is = 1
                If chkExtractImage.CheckState = CheckState.Unchecked Then
                    imgMain.subNo = SUBNO_MESUREIMAGE + 1
                Else
                    imgMain.subNo = SUBNO_EXTRACTIMAGE + 1
                End If
        End Select
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Captions come from GetText by resource key. After that, the saved adjustment mode sets which
    ''' controls are enabled.
    ''' </summary>
    Private Sub InitControl()
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        tabMenu1.Text = GetText("tabStitchSetting")
        tabMenu2.Text = GetText("tabPositionAdjustment")
        grpImageStitchSetting.TitleText = GetText("grpImageStitchSetting")
        lblTotalStitchCount.Text = GetText("lblTotalStitchCount")
        lblStitchDirection.Text = GetText("lblStitchDirection")
        rdoHorizontal.Text = GetText("rdoHorizontal")
        rdoVertical.Text = GetText("rdoVertical")
        grpPositionAdjustment.TitleText = GetText("grpPositionAdjustmentSetting")
        rdoNone.Text = GetText("rdoNoAdjust")
        rdoAdjustHorizontal.Text = GetText("rdoAdjustHorizontal")
        rdoAdjustVertical.Text = GetText("rdoAdjustVertical")
        rdoAdjustHorizontalAndVertical.Text = GetText("rdoAdjustHorizontalAndVertical")
        lblAutoPosAdjust.Text = GetText("AutoPosAdjust")

        grpCorrelationSearchRange.TitleText = GetText("grpCorrelationSearchRange")
        lblCorrelationCalculationBrightness.Text = GetText("lblCorrelationCalculationBrightness")
        lblPosAdjustLimit.Text = GetText("lblPosAdjustLimit")
        lblPosAdjustLimitH.Text = GetText("lblPosAdjustLimitH")
        lblPosAdjustLimitV.Text = GetText("lblPosAdjustLimitV")
        lblStartPos.Text = GetText("lblStartPos")
        lblEndPos.Text = GetText("lblEndPos")

        grpDispSetting.TitleText = GetText("DispSet")
        chkExtractImage.Text = GetText("ExtractImg")
        lblBackGround.Text = GetText("lblBackGround")
        'ラジオボタンによるコントロール
        Dim chkVal As Double = UnitDataN("autoPosAdjust")
        If chkVal = 0 Then
            grpCorrelationSearchRange.Enabled = False
            lmsCorrelationBright.Enabled = False
            valPosAdjustLimitH.Enabled = False
            valPosAdjustLimitV.Enabled = False
            grpDispSetting.Enabled = False
        ElseIf chkVal = 1 Then
            grpCorrelationSearchRange.Enabled = True
            lmsCorrelationBright.Enabled = True
            valPosAdjustLimitH.Enabled = True
            valPosAdjustLimitV.Enabled = False
            grpDispSetting.Enabled = True
        ElseIf chkVal = 2 Then
            grpCorrelationSearchRange.Enabled = True
            lmsCorrelationBright.Enabled = True
            valPosAdjustLimitH.Enabled = False
            valPosAdjustLimitV.Enabled = True
            grpDispSetting.Enabled = True
        ElseIf chkVal = 3 Then
            grpCorrelationSearchRange.Enabled = True
            lmsCorrelationBright.Enabled = True
            valPosAdjustLimitH.Enabled = True
            valPosAdjustLimitV.Enabled = True
            grpDispSetting.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' データを更新する
    ''' </summary>
    ''' <remarks>継承先がオーバーライドする</remarks>
    Public Overrides Function UpdateTargetData() As Integer
        ' Only asks for a repaint. The function has no Return, so it returns 0, the Integer
        ' default.
        imgMain.Invalidate()
    End Function

    ''' <summary>
    ''' This handler is wired to lmtCorrelationSearchRange despite its name. Refresh redraws at once
    ''' rather than waiting for the next paint.
    ''' </summary>
    Private Sub lmtAdjustRange_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lmtCorrelationSearchRange.ValueChanged
        '本アプリ側でイベントを上げてないため最新の値は反映しない、下記で更新する
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' No adjustment, so the search range, brightness, both limits and the display settings are all
    ''' disabled, as for mode 0 in InitControl.
    ''' </summary>
    Private Sub rdoNone_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNone.CheckedChanged
        grpCorrelationSearchRange.Enabled = False
        lmsCorrelationBright.Enabled = False
        valPosAdjustLimitH.Enabled = False
        valPosAdjustLimitV.Enabled = False
        grpDispSetting.Enabled = False

    End Sub

    ''' <summary>
    ''' Horizontal only: the horizontal limit is enabled and the vertical limit is disabled.
    ''' </summary>
    Private Sub rdoAdjustHorizontal_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAdjustHorizontal.CheckedChanged
        grpCorrelationSearchRange.Enabled = True
        lmsCorrelationBright.Enabled = True
        valPosAdjustLimitH.Enabled = True
        valPosAdjustLimitV.Enabled = False
        grpDispSetting.Enabled = True
    End Sub

    ''' <summary>
    ''' Vertical only: the mirror of the horizontal case.
    ''' </summary>
    Private Sub rdoAdjustVertical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAdjustVertical.CheckedChanged
        grpCorrelationSearchRange.Enabled = True
        lmsCorrelationBright.Enabled = True
        valPosAdjustLimitH.Enabled = False
        valPosAdjustLimitV.Enabled = True
        grpDispSetting.Enabled = True
    End Sub

    ''' <summary>
    ''' Both directions: every dependent control is enabled, as for mode 3.
    ''' </summary>
    Private Sub rdoAdjustHorizontalAndVertical_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoAdjustHorizontalAndVertical.CheckedChanged
        grpCorrelationSearchRange.Enabled = True
        lmsCorrelationBright.Enabled = True
        valPosAdjustLimitH.Enabled = True
        valPosAdjustLimitV.Enabled = True
        grpDispSetting.Enabled = True
    End Sub


    ''' <summary>
    ''' Only page 1 depends on the checkbox. On other pages the change is ignored, and
    ''' tcNormal_SelectedIndexChanged reads the checkbox again when page 1 is selected.
    ''' </summary>
    Private Sub chkExtractImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExtractImage.CheckedChanged
        If Not tcNormal.SelectedIndex = 1 Then Exit Sub

        If chkExtractImage.Checked Then
            ' Checked gives 110001, the extract image. Unchecked gives 100001, the measure image.
            imgMain.subNo = SUBNO_EXTRACTIMAGE + 1
        Else
            imgMain.subNo = SUBNO_MESUREIMAGE + 1
        End If
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' The preview is redrawn so it reflects the new correlation brightness.
    ''' </summary>
    Private Sub lmsCorrelationBright_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lmsCorrelationBright.ValueChanged
        imgMain.Refresh()
    End Sub

End Class
