' Prepares the edge-position settings form when it loads: it ties the image window to the figure
' model, fills captions from the text table, records camera format and size in UnitDataN, and
' tightens the parameter panels when sliders replace limit controls. The Load handler configures
' imgMain and figsetModel, then calls InitControl, then reads colorSpecification and measureType
' from UnitDataN to choose which edge-level controls show. InitControl writes cameraColor,
' cameraWidth and cameraHeight into UnitDataN before it selects the reference unit from refUnitNo.
' imgMain.subNo is assigned last, after all layout changes.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        imgMain.magnification = -1
        imgMain.unitNo = unitNo
        ' figsetModel receives imgMain as its window before InitControl sets FigureMax on it.
        figsetModel.ImageWindow = imgMain

        Me.InitControl()

        tsbNormal.TabControl = tcNormal

        'カラー仕様が有効な場合には
        If Me.UnitDataN("colorSpecification") = 1 Then
            ' With colorSpecification 1 the single slider replaces the lower/upper limit pair, so
            ' grpParameter shrinks by 45 and each control below it moves up 45, e.g. a 300-high
            ' group becomes 255.
            limEdgeLevel.Visible = False
            lblLower.Visible = False
            lblUpper.Visible = False
            sldEdgeLevel.Visible = True

            '高さの調整
            grpParameter.Height = grpParameter.Height - 45

            ' Each control under the removed limits shifts by the same 45 the group lost; one left
            ' out would overlap or leave a gap.
            LabelEx10.Top = LabelEx10.Top - 45
            sldColorLevel.Top = sldColorLevel.Top - 45
            GroupPanel2.Top = GroupPanel2.Top - 45
        End If

        'モノクロ仕様が無効な場合には
        If Me.UnitDataN("measureType") = 0 Then
            ' When measureType is 0 the monochrome tab gets the same swap: sldEdgeLevelMono
            ' replaces the limit pair, grpParameter2 loses 45 and the panels and button below it
            ' move up 45.
            limEdgeLevelMono.Visible = False
            lblUpperMono.Visible = False
            lblLowerMono.Visible = False
            sldEdgeLevelMono.Visible = True


            grpParameter2.Height = grpParameter2.Height - 45

            GroupPanel5.Top = GroupPanel5.Top - 45

            lblMeassurementMono.Top = lblMeassurementMono.Top - 45

            btnMeassureMono.Top = btnMeassureMono.Top - 45

            GroupPanel3.Top = GroupPanel3.Top - 45
        End If

        imgMain.subNo = Me.SUBNO_COMMON

    End Sub

    Private Sub InitControl()

        '図形パラメータ
        figsetModel.FigureMax = 1 '設定可能図形最大数

        '画像フォーマット（モノクロorカラー）－－－－－－－－－－－－－－－－－－－－
        Me.UnitDataN("cameraColor") = Me.GetImageFormat(0) 'モノクロorカラーを取得（手動）
        '"０"が白黒 "１"がカラー

        If CInt(Me.UnitDataN("cameraColor")) = 1 Then '画像がカラー
            ' Any cameraColor other than 1 falls to the Else branch, so MonoColor only ever takes
            ' 0 or 1.
            Me.MonoColor = 1
            btnMonoColor.Text = "カラーに変更"
        Else '画像がモノクロ
            Me.MonoColor = 0
            btnMonoColor.Text = "モノクロに変更"

        End If

        rdoDo.Text = Me.GetText("Do")
        rdoUndo.Text = Me.GetText("DoNot")
        grpTotalJudge.TitleText = Me.GetText("Reflect")
        tabMenu6.Text = Me.GetText("OutputParam")
        LabelEx7.Text = Me.GetText("EdgeNo")
        rdoMonoDetectMode1.Text = Me.GetText("lightdark")
        rdoMonoDetectMode2.Text = Me.GetText("darklight")
        LabelEx6.Text = Me.GetText("DensityChg")

        rdoSouMono.Text = Me.GetText("PosMeassure2")
        rdoZetMono.Text = Me.GetText("Max255Meassure")

        LabelEx9.Text = Me.GetText("EdgeLevel")
        grpParameter.TitleText = Me.GetText("MessureCond")

        grpParameter2.TitleText = Me.GetText("MessureCond")
        LabelEx5.Text = Me.GetText("EdgePosX")
        LabelEx4.Text = Me.GetText("EdgePosY")
        GroupPanel3.TitleText = Me.GetText("JudgeCond")
        LabelEx8.Text = Me.GetText("NoiseWidth")
        LabelEx12.Text = Me.GetText("NoiseLevel")
        GroupPanel5.TitleText = Me.GetText("Noiseremoval")
        chkGraphExpand.Text = Me.GetText("Enlargeind")
        grpProfile.TitleText = Me.GetText("ProfileInd")
        ' This tab caption alone is padded with one space on each side.
        tabMenu5.Text = " " & Me.GetText("MessureParam") & " "
        lblEdgeNo.Text = Me.GetText("EdgeNo")
        rdoSou.Text = Me.GetText("PosMeassure")
        rdoZet.Text = Me.GetText("Max442Meassure")

        LabelEx3.Text = Me.GetText("EdgeLevel")
        LabelEx10.Text = Me.GetText("EdgeColorLevel")
        lblEdgeX.Text = Me.GetText("EdgePosX")
        lblEdgeY.Text = Me.GetText("EdgePosY")
        grpJudge.TitleText = Me.GetText("JudgeCond")
        LabelEx2.Text = Me.GetText("NoiseWidth")
        LabelEx11.Text = Me.GetText("NoiseLevel")
        GroupPanel2.TitleText = Me.GetText("Noiseremoval")
        tabMenu4.Text = Me.GetText("MessureParam")
        grpReference.TitleText = Me.GetText("RefCoord")
        tabMenu3.Text = Me.GetText("RefPos")
        rdoIN.Text = Me.GetText("ColorIN")
        rdoOut.Text = Me.GetText("ColorOUT")
        chkSpec.Text = Me.GetText("EdgeColorSp")
        LabelEx1.Text = Me.GetText("DetectMode")
        grpEdgeColor.TitleText = Me.GetText("ColordesignSet")
        tabMenu2.Text = Me.GetText("EdgeColorappoint")
        btnOK.Text = Me.GetText("OK")
        btnCancel.Text = Me.GetText("Cancel")
        figsetModel.CautionMessage = Me.GetText("Message1")
        tabMenu1.Text = Me.GetText("RegionSet")
        btnMeasureRef.Text = Me.GetText("Reflection")
        grpAreaPara.TitleText = Me.GetText("RegionParam")
        chkCounterclockwise.Text = Me.GetText("Counterclockwise")
        lblMeassurement.Text = Me.GetText("MeasureMsg")
        btnMeassure.Text = Me.GetText("Measure")
        lblMeasureMode.Text = Me.GetText("MeasureType")

        rdoProj.Text = Me.GetText("projection")
        rdoDiff.Text = Me.GetText("derivation")

        rdoMonoDetectMode3.Text = Me.GetText("Absolute")
        rdoMonoDetectMode4.Text = Me.GetText("darklight")
        rdoMonoDetectMode5.Text = Me.GetText("lightdark")


        sldEdgeLevelMono.Title = Me.GetText("EdgeLower")
        sldEdgeLevel.Title = Me.GetText("EdgeLower")

        'カメラサイズ
        Dim cameraWidth As Integer, cameraHeight As Integer
        ' A nonzero return from GetImageSize counts as failure and both sizes fall back to
        ' 640x480; otherwise the values left in cameraWidth and cameraHeight are used.
        If Me.GetImageSize(0, cameraWidth, cameraHeight) <> 0 Then
            cameraWidth = 640 'エラー時はデフォルトサイズ640x480
            cameraHeight = 480
        End If
        ' Reference coordinates are limited to 0 through 99999.9999 and noise width to 0 through
        ' 9999 on both the colour and monochrome tabs.
        stdsetReference.MinX = 0.0
        stdsetReference.MinY = 0.0
        valNoiseWidth.MinValue = 0.0
        valNoiseWidthMono.MinValue = 0.0
        stdsetReference.MaxX = 99999.9999
        stdsetReference.MaxY = 99999.9999
        valNoiseWidth.MaxValue = 9999
        valNoiseWidthMono.MaxValue = 9999

        ' The stored size is whatever the step above settled on, including the 640x480 fallback.
        Me.UnitDataN("cameraWidth") = cameraWidth
        Me.UnitDataN("cameraHeight") = cameraHeight

        ucbRefUnit.NothingString = Me.GetText("Nothing")
        ' RefreshRefControl runs before ItemNo is set from refUnitNo, and RefreshReferenceResult
        ' runs after it, so the result refresh follows the unit just selected.
        RefreshRefControl()
        ucbRefUnit.ItemNo = CInt(Me.UnitDataN("refUnitNo"))
        Me.RefreshReferenceResult()
    End Sub
End Class
'End of File
