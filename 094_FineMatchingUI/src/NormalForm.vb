' Provides a settings dialog that reads and writes unit data by key, localizes its captions
' through GetText, and shows images in imgMain, whose subNo chooses which image is displayed. Load
' wires the figure editor to imgMain, runs InitControl and only then sets bInit, so change
' handlers ignore events raised while controls are being set up. Switching tabs moves the shared
' buttons and image window onto the visible page and picks the image sub number. UpdateTargetData
' and the measure button copy result values from unit data into the read-only labels.
' CheckModelRegister and UpdateMessage keep the figure editor and its caution text in step with
' the stored model.
Option Explicit On
Imports FZ_CustomControl

Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm
    Private Const HELPFILE As String = "msr_fine.html"

    ''' <summary>
    ''' Stays False until Load finishes, so that range, item and value changes made during
    ''' InitControl do not trigger refreshes or cautions.
    ''' </summary>
    Private bInit As Boolean = False
    ''' <summary>
    ''' Image sub number shown on the model tab and on any tab other than 1 or 2.
    ''' </summary>
    Private Const SUBNO_COMMON As Integer = 10000
    Private Const SUBNO_COMMON_REGION As Integer = 10004

    ''' <summary>
    ''' SetSubNo adds the flag values below to this base; for example, normalization and
    ''' perturbation on tab 2 give 40000 + 256 + 512 + 32 = 40800.
    ''' </summary>
    Private Const SUBNO_OUTPUTIMAGE As Integer = 40000
    Private Const SUBNO_OUTPUTIMAGE_NORMAL As Integer = 256
    Private Const SUBNO_OUTPUTIMAGE_PERTURB As Integer = 512
    Private Const SUBNO_OUTPUTIMAGE_RESULT As Integer = 32

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        imgMain.magnification = -1
        imgMain.unitNo = Me.UnitNo
        imgMain.subNo = SUBNO_COMMON

        ' The figure editor starts attached to imgMain because the dialog opens on the first tab.
        figsetModel.ImageWindow = imgMain

        Call InitControl()

        tsbNormal.TabControl = tcNormal
        Call UpdateMessage()

        ' Set last so that the guarded handlers only act on user changes.
        bInit = True

    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK

        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel

        Me.Close()

    End Sub


    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        If bInit = False Then Exit Sub
        'ＯＫボタン・キャンセルボタン・表示パネルの表示位置をコントロール
        Dim no As Integer
        no = tcNormal.SelectedIndex
        If no >= 0 Then
            'tabPage切替時、ボタンとパネルの位置がずれるのを修正
            tcNormal.TabPages(no).Controls.Add(btnOK)
            tcNormal.TabPages(no).Controls.Add(btnCancel)
            tcNormal.TabPages(no).Controls.Add(imgMain)
            tcNormal.TabPages(no).Controls.Add(imgMainToolStrip)
        End If


        ' Only tab 0 lets the figure editor draw on the image; on every other tab it is detached
        ' by setting ImageWindow to Nothing.
        If no = 0 Then
            figsetModel.ImageWindow = imgMain
            If figsetModel.FigCount = 0 Then
            Else

            End If

        Else
            figsetModel.ImageWindow = Nothing
        End If
        ' Tabs 1 and 2 show processed output images, with tab 2 adding the result flag; every
        ' other index falls back to the common image.
        If no = 1 Then
            Call SetSubNo(1)
        ElseIf no = 2 Then
            Call SetSubNo(2)
        Else
            imgMain.subNo = SUBNO_COMMON
        End If
    End Sub

    ''' <summary>
    ''' Handles both inspection-method radio buttons. The label number, sort order and label-area
    ''' limit are enabled only when labeling is chosen.
    ''' </summary>
    Private Sub rdoInspection_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoMenseki.CheckedChanged, rdoLaleling.CheckedChanged
        If bInit = False Then Exit Sub
        If rdoLaleling.Checked = True Then
            'ラベル選択時は全てのパラメータを表示
            numLabelNo.Enabled = True
            cmbSort.Enabled = True
            limLabelMenseki.Enabled = True
        Else
            numLabelNo.Enabled = False
            cmbSort.Enabled = False
            limLabelMenseki.Enabled = False
        End If
        imgMain.Refresh()

    End Sub


    ''' <summary>
    ''' Records the camera format and size, localizes every caption, and sets input ranges. Load
    ''' calls it before bInit is set.
    ''' </summary>
    Private Sub InitControl()
        'openimageの最初の画像のカラーフォーマットを取得し、以降はこの設定を使い続ける
        set_UnitDataN("cameraColor", GetImageFormat(0))

        Me.btnOK.Text = GetText("OK")                           'OKボタン
        Me.btnCancel.Text = GetText("Cancel")                   'キャンセルボタン
        Me.rdoDo.Text = GetText("Do")                         '「する」ラジオボタン
        Me.rdoUndo.Text = GetText("DoNot")                       '「しない」ラジオボタン
        Me.grpTotalJudge.TitleText = GetText("Reflect")        '「総合判定反映」グループボックス
        Me.TabPage1.Text = GetText("OutputParam")              '「出力パラメータ」タブ
        Me.tabParameter.Text = GetText("MessureParam")          '「計測パラメータ」タブ
        Me.grpModel.TitleText = GetText("ModelParam")         '「モデルパラメータ」グループボックス
        Me.tabModel.Text = GetText("ModelRegist")                '「モデル登録」タブ
        Me.grpParam2.TitleText = GetText("JudgeCond")          '「判定条件」グループボックス
        Me.tabDiffImage.Text = GetText("DiffImageDisp")        '「差分画像表示」タブ
        Me.lblNo.Text = GetText("LabelNo")        '「ラベル番号」ラベル
        Me.rdoLaleling.Text = GetText("Labeling")        '「ラベリング」ラジオボタン
        Me.lblKensa.Text = GetText("Inspection")        '「検査方法」ラベル
        Me.lblSortCondition.Text = GetText("SortCondition")        '「ラベルソート条件」ラベル
        Me.chkAriaKensa.Text = GetText("BoundaryInspec")        '「境界検査」チェックボックス
        Me.chkSeikika.Text = GetText("Normalization")        '「正規化」チェックボックス
        Me.LabelEx2.Text = GetText("Boundarylevel")        '「境界レベル」ラベル
        Me.chkperturbation.Text = GetText("Perturbation")        '「摂動処理」ラベル
        Me.lblKPosXTitle.Text = GetText("DefectCoordX")        '「欠陥座標X」ラベル
        Me.lblKPosYTitle.Text = GetText("DefectCoordY")        '「欠陥座標Y」ラベル
        Me.lblMensekiTitle.Text = GetText("Area")        '「面積」ラベル
        Me.lblCountTitle.Text = GetText("Quantity")        '「個数」ラベル
        Me.sldDiff.Title = GetText("Difference")        '「差分判定値」スライダー
        Me.grpParameter.TitleText = GetText("MesCond")        '「計測条件」グループボックス
        Me.grpHosei.TitleText = GetText("RevisionProcess")        '「補正処理」グループボックス
        Me.grpDiffParameter.TitleText = GetText("DiffParam")        '「差分パラメータ」グループボックス
        Me.LabelEx1.Text = GetText("LabelArea")        '「ラベル面積」ラベル
        Me.rdoMenseki.Text = GetText("TwoValueArea")        '「２値面積」ラジオボタン
        Me.lblMeassurement.Text = GetText("MeasureMsg")       '「この項目をテスト」ラベル
        Me.btnMeassure.Text = GetText("Measure")       '「計測」ボタン

        '図形登録
        figsetModel.FigureMax = 8
        With valLevel
            .MinValue = 0
            .MaxValue = 9
            .DecimalDigits = 0
            .Interval = 1
        End With
        With sldDiff
            .MinValue = 0
            .MaxValue = 255
        End With
        With numLabelNo
            .DecimalDigits = 0
            .MinValue = 0
            ' Label numbers are limited to 0 through 2499, whole numbers only.
            .MaxValue = 2499
            .Enabled = False
        End With
        With cmbSort
            .Items.Clear()
            .BeginUpdate()
            ' Items are added in a fixed order, so indices 0 to 5 are area ascending/descending, X
            ' ascending/descending, then Y ascending/descending.
            .Items.Add(GetText("AreaAsc"))
            .Items.Add(GetText("AreaDesc"))
            .Items.Add(GetText("XAsc"))
            .Items.Add(GetText("XDesc"))
            .Items.Add(GetText("YAsc"))
            .Items.Add(GetText("YDesc"))
            .EndUpdate()
            .Enabled = False
        End With

        With limLabelMenseki
            .MinValue = 0
            .MaxValue = 999999999
            .DecimalDigits = 0
            .Enabled = False
        End With


        With lblCount
            .Text = ""
        End With

        With lblMenseki
            .Text = ""
        End With

        With lblKPosX
            .Text = ""
        End With

        With lblKPosY
            .Text = ""
        End With


        With limCount
            .MinValue = 0
            .MaxValue = 9999
            .DecimalDigits = 0
        End With

        With limMenseki
            .MinValue = 0
            .MaxValue = 999999999.9999
            .DecimalDigits = 4
        End With

        With limKPosX
            .MinValue = -99999.9999
            .MaxValue = 99999.9999
            .DecimalDigits = 4
        End With

        With limKPosY
            .MinValue = -99999.9999
            .MaxValue = 99999.9999
            .DecimalDigits = 4
        End With

        coorsetParam.CalibrationModeSupport = True
        coorsetParam.ScrollModeSupport = True


        'イニットファイルの幅と高さを取得
        Dim width As Integer
        Dim height As Integer
        ' A return of 0 is taken as success; otherwise 640 x 480 is stored as the camera size
        ' instead.
        If GetImageSize(0, width, height) = 0 Then
            set_UnitDataN("cameraWidth", width)
            set_UnitDataN("cameraHeight", height)
        Else
            width = 640
            height = 480
            set_UnitDataN("cameraWidth", width)
            set_UnitDataN("cameraHeight", height)
        End If


        ' DropDownList lets the user pick only one of the listed sort items, not type free text.
        cmbSort.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub


    ''' <summary>
    ''' Refreshes the form from stored unit data. It applies the same enable rule as the radio
    ''' handler, using the stored inspection value (1 means labeling), then fills the result labels
    ''' and sets the editor's figure kind from unit figure 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer

        If get_UnitDataN("inspection") = 1 Then
            'ラベル選択時は全てのパラメータを表示
            numLabelNo.Enabled = True
            cmbSort.Enabled = True
            limLabelMenseki.Enabled = True
        Else
            numLabelNo.Enabled = False
            cmbSort.Enabled = False
            limLabelMenseki.Enabled = False
        End If

        ' The label count is shown as an integer, while area and coordinates are formatted with
        ' "f4"; for example, 12.5 becomes "12.5000".
        lblCount.Text = CStr(CInt(get_UnitDataN("numOfLabels")))       'ラベル数

        lblMenseki.Text = get_UnitDataN("areaValue").ToString("f4")        '面積
        lblKPosX.Text = get_UnitDataN("defectX").ToString("f4")      'xの座標
        lblKPosY.Text = get_UnitDataN("defectY").ToString("f4")      'yの座標


        ''図形初期表示
        Dim nFigID As Integer
        Dim delta() As Integer = New Integer() {0}
        GetUnitFigure(0, nFigID, delta)
        figsetModel.FigureKind = nFigID
        If (delta(0) And &HFFFF0000) = 0 Then

        End If

        Call UpdateMessage()
        'ImgMainの再描画
        imgMain.Refresh()
        Return 0
    End Function

    Private Sub sldDiff_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldDiff.ValueChanged  ' カウンタのスライダーの値を変更したとき

        If bInit = False Then Exit Sub
        imgMain.Refresh()

    End Sub

    Private Sub rdoCorr_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If bInit = False Then Exit Sub

        imgMain.Refresh()

    End Sub
    Private Sub rdoSearch_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If bInit = False Then Exit Sub

        imgMain.Refresh()

    End Sub

    Private Sub numLabelNo_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numLabelNo.ValueChanged
        If bInit = False Then Exit Sub

        imgMain.Refresh()

    End Sub

    Private Sub cmbSort_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbSort.SelectedValueChanged
        If bInit = False Then Exit Sub

        imgMain.Refresh()
    End Sub


    Private Sub limLabelMenseki_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles limLabelMenseki.ValueChanged
        If bInit = False Then Exit Sub
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Runs on every figure edit, including the overwrite that CheckModelRegister itself can make,
    ''' and then re-evaluates the caution text.
    ''' </summary>
    Private Sub figsetModel_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetModel.FigureChanged

        Call CheckModelRegister()  '図形が登録されているかを調べる。
        Dim delta() As Integer = New Integer() {0}
        figsetModel.GetFigureData(delta)
        If (delta(0) And &HFFFF0000) = 0 Then

        End If


        Call UpdateMessage()
    End Sub

    Private Sub valLevel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valLevel.ValueChanged
        If bInit = False Then Exit Sub
        ' Shows the same caution text that UpdateMessage uses when no model is registered.
        figsetModel.CautionMessage = GetText("Message1")
        figsetModel.Caution()

    End Sub

    Private Function GetModelState() As Boolean
        'モデルステートの状態を返す関数
        If get_UnitDataN("modelState") = 0 Then
            Return False
        End If
        Return True
    End Function

    Private Sub UpdateMessage()
        '図形が登録されているか
        If Not GetModelState() Then
            figsetModel.CautionMessage = GetText("Message1")
            figsetModel.Caution()
        Else
            figsetModel.CautionMessage = ""
        End If
    End Sub
    ''' <summary>
    ''' Compares the editor's figure data with unit figure 0. The low 16 bits of the first word hold
    ''' a length, and Ceiling(length / 4) Integer words are compared; for example, a length of 10
    ''' compares indices 0 to 2.
    ''' </summary>
    Private Sub CheckModelRegister()

        Dim aryDlgFig As Integer() = New Integer() {0}
        Dim delta As Integer() = New Integer() {0}
        figsetModel.GetFigureData(aryDlgFig)
        '図形が変化したときの処理

        '登録されている図形があるか調べる
        Dim nFigID As Integer
        Dim i As Integer
        Dim len0 As Integer
        Dim len1 As Integer
        GetUnitFigure(0, nFigID, delta)
        Dim bSucceed As Boolean = True

        len0 = aryDlgFig(0) And &HFFFF
        len1 = delta(0) And &HFFFF
        ' 図形の長さが等しい場合
        If len0 = len1 Then
            For i = 0 To CInt(System.Math.Ceiling(len1 / 4)) - 1
                ' どれか一つでも異なる場合
                If aryDlgFig(i) <> delta(i) Then
                    ' 不一致
                    bSucceed = False
                    Exit For
                End If
            Next i

        Else
            ' 長さが異なる場合は、不一致
            bSucceed = False
        End If
        ' On any mismatch, the editor is overwritten with the unit's stored figure and kind, and
        ' Message2 is shown.
        If bSucceed = False Then
            'パラメータ上に図形を登録する。
            figsetModel.FigureKind = nFigID
            figsetModel.SetFigureData(delta)
            MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If


    End Sub

    Private Sub btnMeassure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeassure.Click

        ' Writes autoMeasure as 0, then reads the count, area and defect coordinates back into the
        ' same labels that UpdateTargetData fills.
        set_UnitDataN("autoMeasure", 0)

        lblCount.Text = CStr(CInt(get_UnitDataN("numOfLabels")))       'ラベル数
        lblMenseki.Text = get_UnitDataN("areaValue").ToString("f4")        '面積
        lblKPosX.Text = get_UnitDataN("defectX").ToString("f4")      'xの座標
        lblKPosY.Text = get_UnitDataN("defectY").ToString("f4")      'yの座標

        imgMain.Refresh()

    End Sub


    ''' <summary>
    ''' Toggling boundary inspection shows the same caution text as a level change.
    ''' </summary>
    Private Sub chkAriaKensa_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAriaKensa.CheckStateChanged
        If bInit = False Then Exit Sub
        figsetModel.CautionMessage = GetText("Message1")
        figsetModel.Caution()

    End Sub

    Private Sub chkSeikika_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSeikika.CheckStateChanged
        If bInit = False Then Exit Sub
        ' Recomputes the sub number in the tab-1 form (no result flag), whichever tab is currently
        ' selected.
        SetSubNo(1)

        imgMain.Refresh()

    End Sub

    Private Sub chkperturbation_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkperturbation.CheckStateChanged
        If bInit = False Then Exit Sub
        ' Same recomputation as for the normalization checkbox, so the perturbation flag is
        ' reflected in the displayed image.
        SetSubNo(1)

        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Ignores any index other than 1 or 2. Otherwise it builds the sub number from the base plus
    ''' the normalization, perturbation and, on tab 2, result flags.
    ''' </summary>
    Private Sub SetSubNo(ByVal tabIndex As Integer)
        If tabIndex <> 1 And tabIndex <> 2 Then Exit Sub

        Dim subNo As Integer
        subNo = SUBNO_OUTPUTIMAGE

        If chkSeikika.Checked = True Then subNo = subNo + SUBNO_OUTPUTIMAGE_NORMAL
        If chkperturbation.Checked = True Then subNo = subNo + SUBNO_OUTPUTIMAGE_PERTURB
        If tabIndex = 2 Then subNo = subNo + SUBNO_OUTPUTIMAGE_RESULT

        imgMain.subNo = subNo

    End Sub

End Class
