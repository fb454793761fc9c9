' Loads and initialises a color/mono inspection settings form and keeps its controls in step with
' the unit's shared data in `UnitDataN`. On load it reads the camera image format, picks mono or
' color mode and runs `InitControl`, which sets ranges, layout, localized captions and camera
' size. Only after that does it set `bInit`, which the tab-change handler needs before it does
' anything. Changing tabs moves the shared OK/Cancel buttons, image window and toolstrip onto the
' visible page and chooses which image `imgMain` shows. `UpdateTargetData` refreshes the
' measurement labels, and the mono/color and all-tab toggles re-run setup or rebind the tab strip.
Partial Public Class NormalForm
Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Wires `imgMain` into the figure control before `InitControl` runs, so figure settings made
    ''' during init already target the image window.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.imgMain.magnification = -1

        Me.imgMain.unitNo = Me.unitNo
        Me.figsetAria.ImageWindow = Me.imgMain

        ' ユニット間共有データの初期化
        Me.UnitDataN("cameraColor") = Me.GetImageFormat(0)
        ' A `cameraColor` of 1 is treated as mono: `cbStandard` is hidden and the button offers a
        ' switch to color. Any other value is treated as color.
        If CInt(Me.UnitDataN("cameraColor")) = 1 Then
            MonoColor = 1
            Me.cbStandard.Visible = False
            Me.btnMonoColor.Text = "カラーに変更"
        Else
            MonoColor = 0
            Me.cbStandard.Visible = True
            Me.btnMonoColor.Text = "モノクロに変更"
        End If

        ' `InitControl` leaves `imgMain.subNo` at `SUBNO_MASKIMG`, the same view the first tab
        ' selects. The tab strip is attached only afterwards.
        Call InitControl()
        tsbNormal.TabControl = Me.tcNormal
        ' Until this flag is set, `tcNormal_SelectedIndexChanged` returns at once, so tab events
        ' raised while the form is being built are ignored.
        bInit = True
        Me.imgMain.Refresh()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' `DialogResult` is set before `Close` so the caller can tell OK from Cancel.
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim tabNo As Integer

        ' Ignores tab changes that happen before `NormalForm_Load` has finished.
        If Not bInit Then Return

        tabNo = Me.tcNormal.SelectedIndex

        ' A control has only one parent, so adding these to the selected page's `Controls` moves
        ' them off the previous page. `SelectedIndex` is -1 when no page is selected, hence the
        ' guard.
        If tabNo >= 0 Then
            Me.tcNormal.TabPages(tabNo).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(tabNo).Controls.Add(Me.btnCancel)
            Me.tcNormal.TabPages(tabNo).Controls.Add(Me.imgMain)
            Me.tcNormal.TabPages(tabNo).Controls.Add(Me.imgMainToolStrip)
        End If

        If tabNo = 0 Then
            ' Tab 0 takes back `figsetAria` and resets its identity to "areaFigure" with up to 8
            ' figures. This undoes the "MaskSetting" ident that tab 1 assigns.
            Me.tcNormal.TabPages(tabNo).Controls.Add(Me.figsetAria)

            Me.figsetAria.Location = New System.Drawing.Point(13, 15)
            Me.figsetAria.DataIdentNum_Figure = 0
            Me.figsetAria.DataIdent = "areaFigure"
            Me.figsetAria.FigureMax = 8
            Me.figsetAria.DeleteDisable = False
            Me.figsetAria.OrNotEnabled = True
            Me.figsetAria.Visible = True
            Me.figsetAria.ImageWindow = Me.imgMain
            If Me.figsetAria.FigCount = 0 Then
            End If
        End If

        ' Tabs 2–4 show the measure-result masked image, tab 0 the masked image and tab 5 the
        ' common image. Tab 1 is handled below, and any other index keeps the previous `subNo`.
        If tabNo = 2 Or tabNo = 3 Or tabNo = 4 Then
            Me.imgMain.subNo = Me.SUBNO_MASKIMG_MEASURERESULT
        ElseIf tabNo = 0 Then
            Me.imgMain.subNo = Me.SUBNO_MASKIMG
        ElseIf tabNo = 5 Then
            Me.imgMain.subNo = SUBNO_COMMON
        End If

        If tabNo = 3 Then
            Me.ColorExtractControl1.ImageWindow = Me.imgMain
        End If

        ' `flag` is reset to -1 on every tab change, whichever tab is chosen.
        flag = -1
        If tabNo = 1 Then

            ' Restores the display choice from `ChkChoose`: 0 shows the common image with mask
            ' figures, 1 the binary mask image and 2 the mask image with figures.
            Me.chkchoose.SelectedIndex = Me.UnitDataN("ChkChoose")
            If Me.chkchoose.SelectedIndex = 0 Then
                Me.imgMain.subNo = Me.SUBNO_COMMON_MASKFIG
            ElseIf Me.chkchoose.SelectedIndex = 1 Then
                Me.imgMain.subNo = Me.SUBNO_MASKTWOVALUEIMG_MASKFIG
            ElseIf Me.chkchoose.SelectedIndex = 2 Then
                Me.imgMain.subNo = Me.SUBNO_MASKIMG_MASKFIG
            End If
            Me.figsetAria.DataIdent = "MaskSetting"
            Call RefreshMask()
        End If
        Me.imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Runs on load and again on each mono/color toggle, so it must survive repeated calls. Combo
    ''' lists are cleared before items are added, and the result labels, free-hand dot size and
    ''' `paintSize` are reset each time.
    ''' </summary>
    Private Sub InitControl()

        Dim i As Integer
        Dim value As Double

        Dim caminWidth As Integer
        Dim caminHeight As Integer

        Me.lblAverage.Text = ""
        Me.lblColorVal.Text = ""

        Me.figsetAria.FigureMax = 8
        Me.chkSeikiUmu.Checked = False

        With Me.limAveColor
            ' Fixed limits for the four judgement sliders; every minimum is 0.
            .MaxValue = 442
            .MinValue = 0
        End With
        With Me.limColorVal
            .MaxValue = 221
            .MinValue = 0
        End With
        With Me.limAveDiff
            .MaxValue = 255
            .MinValue = 0
        End With
        With Me.limDiffDev
            .MaxValue = 127
            .MinValue = 0
        End With

        btnFreeHandEdit.Enabled = True
        lblDynErrorMes.Visible = False
        lblStaticErrorMes.Visible = False

        grpMask.Location = New System.Drawing.Point(13, 15)
        grpDynMask.Location = New System.Drawing.Point(13, 77)
        ' A negative x places `colorsetMaskMake` left of its container's visible area.
        colorsetMaskMake.Location = New System.Drawing.Point(-300, 15)
        grpShowSet.Location = New System.Drawing.Point(13, 550)
        grpStaticMask.Location = New System.Drawing.Point(13, 77)
        pnlFreeHandEdit.Location = New System.Drawing.Point(13, 15)
        grpManualSet.Location = New System.Drawing.Point(2, 48)
        grpStaticImgMask.Location = New System.Drawing.Point(2, 48)
        ' `rdDeleteOR` is the default selection on every init.
        rdDeleteOR.Checked = True


        GroupPanel1.Enabled = True
        figsetAria.Visible = True
        Me.figSetMask.ImageWindow = Me.imgMain
        Me.figSetMask.FigureMax = 8
        Me.figSetMask.DataIdentNum_Figure = 3
        Me.figSetMask.DataIdent = "MaskSetting"
        Me.figSetMask.DeleteDisable = False
        Me.figSetMask.OrNotEnabled = True
        Me.figSetMask.Visible = False
        Me.figSetMask.Location = New System.Drawing.Point(13, 15)

        Me.grpMask.TitleText = Me.GetText("NoneMask")
        Me.grpShowSet.TitleText = Me.GetText("ShowSetting")
        lblSelectedRegionType.Text = Me.GetText("SelectedRegionType")
        Me.rdDeleteOR.Text = Me.GetText("RadioOR")
        Me.rdDeleteNOT.Text = Me.GetText("RadioNOT")

        Me.grpMaskSetting.TitleText = Me.GetText("StaticMaskSetting")
        Me.ucbDynMaskUnit.NothingString = Me.GetText("Nothing")
        Me.ucbStaticMaskUnit.NothingString = Me.GetText("Nothing")

        Me.lblRegionColor.Text = Me.GetText("RegionColor")
        With cbRegionColor
            .Items.Clear()
            .Items.Add(Me.GetText("ColorBlack"))
            .Items.Add(Me.GetText("ColorWhite"))
            .Items.Add(Me.GetText("ColorRed"))
            .Items.Add(Me.GetText("ColorGreen"))
            .Items.Add(Me.GetText("ColorBlue"))
        End With

        ' `value` is a `Double`, so comparing it with `False` compares with 0. Any nonzero
        ' `InvertMask`, for example 1 or -1, checks the reverse box.
        value = Me.UnitDataN("InvertMask")
        If value = False Then
            Me.chkMaskReverse.Checked = False
        Else
            Me.chkMaskReverse.Checked = True
        End If

        Me.sliDilateErosion.Measurement = Me.UnitDataN("dilateErodeLevel")
        ' The dot size is forced to 1 in both the shared data and the control, so earlier edits
        ' are discarded on re-init.
        Me.UnitDataN("paintSize") = 1
        Me.ValSetFreeHandEdit.Value = 1

        i = Me.figSetMask.FigCount
        ' Starts with the masked image, the view used by tab 0.
        Me.imgMain.subNo = SUBNO_MASKIMG

        Me.tabMenu1.Text = Me.GetText("RegionSet")
        Me.tabMenu2.Text = Me.GetText("MessureParam")
        Me.tabMenu3.Text = Me.GetText("Judge")
        ' The trailing space gives `tabMenu4` a caption that differs from `tabMenu3`'s, although
        ' both use the same text key.
        Me.tabMenu4.Text = Me.GetText("Judge") + " "
        Me.tabMenu5.Text = Me.GetText("OutputParam")

        Me.chkAutomatic.Text = Me.GetText("Automatic")
        Me.rdoDo.Text = Me.GetText("Do")
        Me.rdoUndo.Text = Me.GetText("DoNot")
        Me.grpTotalJudge.TitleText = Me.GetText("Reflect")

        Me.lblDiffAveTitle.Text = Me.GetText("DensityAve")
        Me.lblDiffDevTitle.Text = Me.GetText("DensityDeviation")
        Me.grpJudgeCondMono.TitleText = Me.GetText("JudgeCond")
        Me.chkSeikiUmu.Text = Me.GetText("Normalize")

        Me.grpParam.TitleText = Me.GetText("RevisionCond")
        Me.lblAverageColor.Text = Me.GetText("ColorDiff")
        Me.lblColor.Text = Me.GetText("ColorDeviation")
        Me.grpReference.TitleText = Me.GetText("ReferenceColor")
        Me.btnReference.Text = Me.GetText("AutoSet")

        Me.btnOK.Text = Me.GetText("OK")
        Me.btnCancel.Text = Me.GetText("Cancel")

        Me.figsetAria.CautionMessage = Me.GetText("Message1")

        Me.lblMeassurement.Text = Me.GetText("MeasureMsg")
        Me.btnMeassure.Text = Me.GetText("Measure")

        Me.lblMeassurementMono.Text = Me.GetText("MeasureMsg")
        Me.btnMeassureMono.Text = Me.GetText("Measure")

        Me.tabMenu6.Text = Me.GetText("MaskSetting")
        Me.rdDynamicMask.Text = Me.GetText("DynMask")
        Me.rdStaticMask.Text = Me.GetText("StaticMask")
        Me.chkchoose.Items.Clear()
        Me.chkchoose.Items.Add(GetText("MeasureImg"))
        Me.chkchoose.Items.Add(GetText("BinaryImage"))
        Me.chkchoose.Items.Add(GetText("MaskAndImg"))

        Me.lblStaticUnitNo.Text = Me.GetText("MakeMaskUnit")
        Me.lblDynUnitNo.Text = Me.GetText("MakeMaskUnit")
        Me.lalDynImgNo.Text = Me.GetText("ImageNo")
        Me.lalStaticImgNo.Text = Me.GetText("ImageNo")
        Me.grpDynMask.TitleText = Me.GetText("UnitRef")

        Me.btnMaskClear.Text = Me.GetText("MaskClear")
        Me.rdAnyMask.Text = Me.GetText("RegionExtract")
        Me.rdImgMask.Text = Me.GetText("RegionOfImgRef")

        Me.grpStaticMask.TitleText = Me.GetText("StaticMaskSet")
        Me.btnMaskUndo.Text = Me.GetText("MaskUndo")
        Me.btnMaskEdit.Text = Me.GetText("MaskEdit")
        Me.chkMaskReverse.Text = Me.GetText("RegionReverse")
        Me.sliDilateErosion.Title = Me.GetText("DilateErodelevel")

        Me.btnFreeHandEdit.Text = Me.GetText("FreeHandInput")
        Me.grpFreeHandEdit.TitleText = Me.GetText("FreeHandInput")
        Me.rdoFreeHandEditOR.Text = Me.GetText("MaskMove")
        Me.rdoFreeHandEditNOT.Text = Me.GetText("MaskAdd")
        Me.lblValFreeHandEdit.Text = Me.GetText("DotSize")
        Me.lblFreeHandEdit1.Text = Me.GetText("FreeHandEditText1")
        Me.lblFreeHandEdit2.Text = Me.GetText("FreeHandEditText2")
        Me.btnFreeHandEditFinish.Text = Me.GetText("MaskFinish")
        Me.ImageDisplay.Text = Me.GetText("ImageDisplay")

        ' Fills the two image-number scroll controls from the unit numbers stored for static and
        ' dynamic masks.
        Me.MakeStaticFigureList(Me.UnitDataN("StaticUnitNo"), Me.vscStaticImageNum)
        Me.MakeDynFigureList(Me.UnitDataN("DynUnitNo"), Me.vscDynImageNum)

        ' A return of 0 is taken as success and the reported size is stored. Otherwise 640×480 is
        ' stored, so `cameraWidth` and `cameraHeight` are set on both paths.
        If Me.GetImageSize(0, caminWidth, caminHeight) = 0 Then
            Me.UnitDataN("cameraWidth") = caminWidth
            Me.UnitDataN("cameraHeight") = caminHeight
        Else
            caminWidth = 640
            caminHeight = 480
            Me.UnitDataN("cameraWidth") = caminWidth
            Me.UnitDataN("cameraHeight") = caminHeight
        End If

        ' `DropDownList` stops typing into these combos, so `SelectedIndex` is always one of the
        ' added items or -1.
        Me.cbRegionColor.DropDownStyle = ComboBoxStyle.DropDownList
        Me.chkchoose.DropDownStyle = ComboBoxStyle.DropDownList

        Me.lblMemoryError.Text = Me.GetText("ImgMemoryError")
    End Sub

    ''' <summary>
    ''' Shows seven stored results with four decimals (for example, 12.5 becomes "12.5000") and
    ''' copies the kind of unit figure 0 into `figsetAria`. It then restores the display choice and
    ''' the dynamic image number. No value is assigned, so the function returns `Integer`'s default
    ''' of 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        Dim i As Integer
        Dim figDat() As Integer

        Me.lblAverage.Text = Format(Me.UnitDataN("difference"), "0.0000")
        Me.lblColorVal.Text = Format(Me.UnitDataN("deviation"), "0.0000")
        Me.lblDiffAve.Text = Format(Me.UnitDataN("monoAverage"), "0.0000")
        Me.lblDiffDev.Text = Format(Me.UnitDataN("monoDeviation"), "0.0000")
        Me.lblJudgeNumH.Text = Format(Me.UnitDataN("averageH"), "0.0000")
        Me.lblJudgeNumS.Text = Format(Me.UnitDataN("averageS"), "0.0000")
        Me.lblJudgeNumV.Text = Format(Me.UnitDataN("averageV"), "0.0000")

        ' Gives `GetUnitFigure` a one-element array to fill.
        ReDim figDat(0)
        Me.GetUnitFigure(0, i, figDat)
        Me.figsetAria.FigureKind = i
        If ((figDat(0) And &HFFFF0000) = 0) Then
        End If

        Me.chkchoose.SelectedIndex = Me.UnitDataN("ChkChoose")

        ' `CInt` rounds the stored value to the nearest integer (half to even) before it goes to
        ' the scroll control.
        Me.vscDynImageNum.Value = CInt(Me.UnitDataN("DynImageNo"))

    End Function

    ''' <summary>
    ''' Tab 1 is the mask tab; every other tab re-registers model 0 and may reload the reference
    ''' color.
    ''' </summary>
    Private Sub figsetAria_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetAria.FigureChanged
        Dim tabNo As Integer
        Dim figDat() As Integer
        Dim defFlg As Double
        Dim defData() As Integer
        Dim figKind As Integer

        tabNo = Me.tcNormal.SelectedIndex
        If tabNo <> 1 Then
            Call CheckModelRegister(0)
            ReDim figDat(0)
            Me.figsetAria.GetFigureData(figDat)
            If ((figDat(0) And &HFFFF0000) = 0) Then
            End If

            ' Applies only in color mode with `cbStandard` checked: automatic reference is turned
            ' off and the stored R, G and B values are written into `colsetReference`.
            If MonoColor = 0 And cbStandard.Checked = True Then
                UnitDataN("autoReference") = 0
                Me.colsetReference.DataType = FZ_CustomControl.DATATYPE.Pow4
                ' `StopChangeEvent` is held true while G, B and R are written under the `Pow4`
                ' data type, so these writes raise no change events. The type is then set back to
                ' `RGB`.
                Me.colsetReference.StopChangeEvent = True
                Me.colsetReference.G = UnitDataN("referenceG")
                Me.colsetReference.B = UnitDataN("referenceB")
                Me.colsetReference.R = UnitDataN("referenceR")
                Me.colsetReference.StopChangeEvent = False
                Me.colsetReference.DataType = FZ_CustomControl.DATATYPE.RGB
            End If
        Else
            Call CheckModelRegister(2)
            ReDim figDat(0)
            Me.figsetAria.GetFigureData(figDat)
            ' The `And` keeps only the upper 16 bits of the first figure word. When they are zero
            ' (for example, `figDat(0)` = `&H3`), the figure is replaced by unit figure 2 together
            ' with its kind.
            If ((figDat(0) And &HFFFF0000) = 0) Then
                defFlg = Me.UnitDataN("SetDefaultRegion")
                ReDim defData(0)
                Me.GetUnitFigure(2, figKind, defData)
                Me.figsetAria.FigureKind = figKind
                Me.figsetAria.SetFigureData(defData)
            End If
        End If
    End Sub

    Private Sub btnMonoColor_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMonoColor.Click

        ' Writes 1 for mono and 2 for color into `cameraColor`, matching the load rule that only 1
        ' means mono.
        If MonoColor = 0 Then
            MonoColor = 1
            Me.UnitDataN("cameraColor") = 1
        Else
            MonoColor = 0
            Me.UnitDataN("cameraColor") = 2
        End If
        ' Re-running `InitControl` resets labels, limits, captions and the dot size. Visibility
        ' and caption are set after it, based on the new mode.
        Call InitControl()
        If MonoColor = 0 Then
            Me.cbStandard.Visible = True
            Me.btnMonoColor.Text = "モノクロに変更"
        Else
            Me.cbStandard.Visible = False
            Me.btnMonoColor.Text = "カラーに変更"
        End If
    End Sub

    Private Sub btnDispAllTab_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDispAllTab.Click

        ' When showing all tabs, the tags of tabs 2–4 are cleared. Otherwise they are tagged
        ' "COLOR", "COLOR" and "MONO".
        dispAllTab = Not dispAllTab
        If dispAllTab Then
            Me.btnDispAllTab.Text = "全タブ表示解除"
            Me.tabMenu2.Tag = ""
            Me.tabMenu3.Tag = ""
            Me.tabMenu4.Tag = ""
        Else
            Me.btnDispAllTab.Text = "全タブ表示"
            Me.tabMenu2.Tag = "COLOR"
            Me.tabMenu3.Tag = "COLOR"
            Me.tabMenu4.Tag = "MONO"
        End If

        ' The tab control is detached and re-attached so that `tsbNormal` takes up the pages'
        ' changed `Tag` values.
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabControl = Me.tcNormal

    End Sub

End Class
