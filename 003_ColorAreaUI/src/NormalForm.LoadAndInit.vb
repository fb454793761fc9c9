' Initializes a color-area settings form and keeps its one shared image window, imgMain, in step
' with the selected tab. The Load handler runs InitControl first, which reads the input image
' format, localizes texts, places groups and pushes stored unit data into the controls. Only after
' that is bInit set to True, so every handler that checks bInit ignores the change events raised
' during setup. Switching tabs moves OK/Cancel, the toolstrip and imgMain into the active page,
' and sets imgMain.subNo from GetSubNo plus an overlay offset. The figure, color and reference
' editors are attached to imgMain only while their own tab is shown; figure edits go back through
' unit data and then redraw.
Imports FZ_CustomControl.DrawCommon

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' chkExtractImg mirrors chkExtractImage (see chkExtractImage_CheckStateChanged), and
    ''' InitControl gives it the same text and DataIdent, so both boxes always show and bind the
    ''' same image kind.
    ''' </summary>
    Private WithEvents chkExtractImg As FZ_CustomControl.CheckBoxEx

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControl()

        ' These two editors start detached from any window and are attached by
        ' tcNormal_SelectedIndexChanged only while tab 2 or tab 4 is selected.
        stdsetColorArea.ImageWindow = Nothing
        figsetColorArea.ImageWindow = Nothing

        'イン・メモリにイメージが取り込まれている場合は前回保存時の状態復元のため
        Select Case GetImageFormat(0)
            ' For monochrome input InitControl selects tab 1, so the window takes that tab's sub
            ' number; color input opens on tab 0, the color-selection tab.
            Case 1      '白黒
                imgMain.subNo = GetSubNo(1)
            Case 2      'カラー
                imgMain.subNo = GetSubNo(0)
            Case Else
                imgMain.subNo = SUBNO_COMMON
        End Select
        imgMain.Refresh()
        ' chkchoose is filled with its three items inside InitControl, so restoring the stored
        ' index only works after InitControl has run.
        chkchoose.SelectedIndex = UnitDataN("ChkChoose")

        ' bInit is set last so the handlers guarded by it skip the CheckStateChanged and
        ' FigureChanged events fired by the assignments above.
        bInit = True

    End Sub

    ''
    '' フォーム初期化
    ''
    Private Sub InitControl()

        imgMain.magnification = -1
        imgMain.unitNo = unitNo

        coorsetOutput.CalibrationModeSupport = True
        coorsetOutput.ScrollModeSupport = True

        '入力画像形式を調べる（ｴﾝｼﾞﾝ側からこの定数名でﾒｿｯﾄﾞが提供されている）
        UnitDataN("cameraColor") = GetImageFormat(0)

        ' cameraColor is written just above from GetImageFormat(0); the value 1 means monochrome,
        ' and MonoColor set here drives the text and visibility branch further down.
        If CInt(UnitDataN("cameraColor")) = 1 Then
            'モノクロの場合

            tcNormal.SelectedIndex = 1

            'モノカラー切り替えボタンの表示テキストを"カラーに変更"にする
            MonoColor = 1
            btnMonoColor.Text = "カラーに変更"

            'モノクロの場合、カラー設定画面は表示されないため、「キャンセル・OKボタン」「ウィンドウ」を
            '仮に表示側に移す
            tcNormal.TabPages(1).Controls.Add(btnCancel)   'キャンセルボタン
            ' In WinForms a control has only one parent, so adding these shared controls to tab 1
            ' takes them off their design-time page. That page is the color page, which is not
            ' used for monochrome input.
            tcNormal.TabPages(1).Controls.Add(btnOK)       'OKボタン
            tcNormal.TabPages(1).Controls.Add(imgMain)    'メインウィンドウ
            tcNormal.TabPages(1).Controls.Add(imgMainToolStrip)
            tcNormal.TabPages(1).Controls.Add(btnMonoColor)    'モノクロに変更ボタン
            tcNormal.TabPages(1).Controls.Add(btnMonoColor)    'モノクロに変更ボタン
            tcNormal.TabPages(1).Controls.Add(btnDispAllTab)    '全てのタブを表示

            colextColorArea.ImageWindow = imgMain
        Else
            'カラーの場合

            'モノクロカラー切り替えボタンの表示テキストを"モノクロに変更"にする
            MonoColor = 0
            btnMonoColor.Text = "モノクロに変更"

            colextColorArea.ImageWindow = imgMain
        End If


        ' Monochrome binds both extract-image check boxes to "binaryImage" and hides the
        ' background combo; color input binds them to "extractImage" and shows it.
        If MonoColor = 1 Then
            cmbBackground.Visible = False
            'モノクロ表示なら,２値画像という文字表示にする
            Me.chkExtractImage.Text = GetText("BinaryImg")
            Me.chkExtractImage.DataIdent = "binaryImage"       '"抽出画像"のチェックボックス
            Me.chkExtractImg.Text = GetText("BinaryImg")
            Me.chkExtractImg.DataIdent = "binaryImage"        '"抽出画像"表示チェックボックス
        Else
            cmbBackground.Visible = True
            'モノクロ表示以外なら、抽出画像という文字表示にする
            Me.chkExtractImage.Text = GetText("ExtractImg")
            Me.chkExtractImage.DataIdent = "extractImage"      '"抽出画像"のチェックボックス
            Me.chkExtractImg.Text = GetText("ExtractImg")
            Me.chkExtractImg.DataIdent = "extractImage"        '"抽出画像"表示チェックボックス
        End If

        figsetColorArea.FigureMax = 8

        btnFreeHandEdit.Enabled = True

        lblDynErrorMes.Visible = False
        lblStaticErrorMes.Visible = False

        GroupPanel3.Enabled = True      'マスク画像の作成モデルユニット設定を「有効」にする
        ' Fixed layout positions. A negative X puts colorsetMaskMake left of its container's
        ' client area, so it is not visible.
        grpMask.Location = New System.Drawing.Point(13, 15)
        grpDynMask.Location = New System.Drawing.Point(13, 77)
        colorsetMaskMake.Location = New System.Drawing.Point(-300, 15)
        grpShowSet.Location = New System.Drawing.Point(13, 550)
        grpStaticMask.Location = New System.Drawing.Point(13, 73)
        pnlFreeHandEdit.Location = New System.Drawing.Point(13, 15)
        grpManualSet.Location = New System.Drawing.Point(2, 48)
        grpStaticImgMask.Location = New System.Drawing.Point(2, 48)
        figSetMask.Visible = False
        figSetMask.Location = New System.Drawing.Point(13, 15)
        rdDeleteOR.Checked = True
        figsetColorArea.Visible = True
        figSetMask.ImageWindow = imgMain
        figSetMask.FigureMax = 8
        figSetMask.DataIdentNum_Figure = 2  ' Not含め図形数を+2
        figSetMask.DeleteDisable = False
        figSetMask.OrNotEnabled = True

        'NONEマスク設定
        grpMask.TitleText = GetText("NoneMask")

        '表示設定
        grpShowSet.TitleText = GetText("ShowSetting")

        '削除領域種別
        lblSelectedRegionType.Text = GetText("SelectedRegionType")
        rdDeleteOR.Text = GetText("RadioOR")
        rdDeleteNOT.Text = GetText("RadioNOT")

        'スタティックマスク
        grpMaskSetting.TitleText = GetText("StaticMaskSetting")

        ucbDynMaskUnit.NothingString = GetText("Nothing")
        ucbStaticMaskUnit.NothingString = GetText("Nothing")

        '領域の色
        lblRegionColor.Text = GetText("RegionColor")
        ' Clearing first keeps the list at exactly five entries if InitControl runs again; a
        ' stored selection index follows this order: black, white, red, green, blue.
        cbRegionColor.Items.Clear()    '残っていたら消す
        cbRegionColor.Items.Add(GetText("ColorBlack"))
        cbRegionColor.Items.Add(GetText("ColorWhite"))
        cbRegionColor.Items.Add(GetText("ColorRed"))
        cbRegionColor.Items.Add(GetText("ColorGreen"))
        cbRegionColor.Items.Add(GetText("ColorBlue"))

        'ユニット番号の設定
        MakeStaticFigureList(UnitDataN("StaticUnitNo"), vscStaticImageNum)
        MakeDynFigureList(UnitDataN("DynUnitNo"), vscDynImageNum)

        '反転処理を行うかの設定
        Dim wNum As Double
        ' Any nonzero InvertMask value counts as on, so 0 leaves the reverse box unchecked and 1
        ' or -1 checks it.
        wNum = UnitDataN("InvertMask")
        If wNum = 0 Then
            chkMaskReverse.Checked = False
        Else
            chkMaskReverse.Checked = True
        End If

        'スライダー初期設定
        sliDilateErosion.Measurement = UnitDataN("dilateErodeLevel")
        ' The paint size is forced to 1 both in unit data and in the control, whatever was saved
        ' before.
        UnitDataN("paintSize") = 1        'ﾌﾟﾚﾋﾞｭｰ時は固定
        ValSetFreeHandEdit.Value = 1        'ﾌﾟﾚﾋﾞｭｰ時は固定

        'テキストの設定
        rdoDo.Text = GetText("Do")
        rdoUndo.Text = GetText("DoNot")

        '反転
        Me.GroupPanel1.TitleText = GetText("Reflect")

        '色選択設定
        TabPage1.Text = GetText("OutputParam")
        GroupPanel2.TitleText = GetText("ColorSelect")

        '測定条件設定
        grpMessureParam.TitleText = GetText("MessureCond")

        '面積
        Me.LabelEx1.Text = GetText("Area")

        '重心位置X
        Me.LabelEx4.Text = GetText("GravityX")

        '重心位置Y
        Me.LabelEx6.Text = GetText("GravityY")

        grpJudgeCond.TitleText = GetText("JudgeCond")
        tabMenu5.Text = GetText("MessureParam")

        lblReferencePos.Text = GetText("RefPos2")
        lblReferenceArea.Text = GetText("RefAria")
        grpPosSet.TitleText = GetText("RefCoordSet")

        tabMenu4.Text = GetText("RefPosTab")
        figsetColorArea.CautionMessage = GetText("Message1")
        tabMenu3.Text = GetText("RegionSet")

        chkTwoReverse.Text = GetText("twoturnover")
        btnAutoSetting.Text = GetText("AutoSet")
        grptwoValSet.TitleText = GetText("twovalSet")
        tabMenu2.Text = GetText("twoval")

        btnOK.Text = GetText("OK")  '文字が反映されない為
        btnCancel.Text = GetText("Cancel")  '文字が反映されない為
        tabMenu1.Text = GetText("colorSp")

        ''画像処理方法
        lblEdgeFill.Text = GetText("FillProfileProc")
        Me.rdoNothing.Text = GetText("None")
        Me.rdoEdgefill.Text = GetText("Edgefill")
        Me.rdoStopgap.Text = GetText("Stopgap")


        '0070:計測値出力
        lblMeassurement.Text = GetText("MeasureMsg")
        btnMeassure.Text = GetText("Measure")

        'ユニット番号
        lblRefAreaUnit.Text = GetText("RefAria")
        lblRefUnit.Text = GetText("RefUnit") & " :"

        tabMenu6.Text = GetText("MaskSetting")

        rdDynamicMask.Text = GetText("DynMask")                       'ダイナミックマスク
        rdStaticMask.Text = GetText("StaticMask")                      'スタティックマスク
        ' Index order matters: 1 is the binary image, which disables chkExtractImg on the mask tab
        ' (see tcNormal_SelectedIndexChanged); 0 and 2 leave it enabled.
        chkchoose.Items.Clear()                         '選択ボックス
        chkchoose.Items.Add(GetText("MeasureImg"))       '処理済み画像
        chkchoose.Items.Add(GetText("BinaryImage"))    '設定画像
        chkchoose.Items.Add(GetText("MaskAndImg"))  '設定画像+マスク
        lblStaticUnitNo.Text = GetText("MakeMaskUnit")
        lblDynUnitNo.Text = GetText("MakeMaskUnit")
        lalDynImgNo.Text = GetText("ImageNo")
        lalStaticImgNo.Text = GetText("ImageNo")

        '要素マスク
        grpDynMask.TitleText = GetText("UnitRef")

        'マスクをクリアするボタン
        btnMaskClear.Text = GetText("MaskClear")      'クリア
        rdAnyMask.Text = GetText("RegionExtract")
        rdImgMask.Text = GetText("RegionOfImgRef")

        'マスク設定
        grpStaticMask.TitleText = GetText("StaticMaskSet")
        btnMaskUndo.Text = GetText("MaskUndo")
        btnMaskEdit.Text = GetText("MaskEdit")
        chkMaskReverse.Text = GetText("RegionReverse")

        '膨張収縮Bar
        sliDilateErosion.Title = GetText("DilateErodelevel")

        'フリーハンド入力タブ
        btnFreeHandEdit.Text = GetText("FreeHandInput")

        'フリーハンド入力設定
        grpFreeHandEdit.TitleText = GetText("FreeHandInput")
        rdoFreeHandEditOR.Text = GetText("MaskMove")
        rdoFreeHandEditNOT.Text = GetText("MaskAdd")

        '大きさ
        lblValFreeHandEdit.Text = GetText("DotSize")

        'フリーハンド入力テキスト
        lblFreeHandEdit1.Text = GetText("FreeHandEditText1")
        lblFreeHandEdit2.Text = GetText("FreeHandEditText2")

        'マスク入力確定ボタン
        btnFreeHandEditFinish.Text = GetText("MaskFinish")


        ImageDisplay.Text = GetText("ImageDisplay")           '画像表示

        lblMemoryError.Text = GetText("ImgMemoryError")       '画像メモリ不足


        Dim width As Integer
        Dim height As Integer


        ' GetImageSize returns 0 on success. On any other result the size falls back to 640 x 480,
        ' so cameraWidth and cameraHeight are set in both cases.
        If GetImageSize(0, width, height) = 0 Then
            UnitDataN("cameraWidth") = width
            UnitDataN("cameraHeight") = height
        Else
            width = 640
            height = 480
            UnitDataN("cameraWidth") = width
            UnitDataN("cameraHeight") = height
        End If

        stdsetColorArea.MinX = 0
        stdsetColorArea.MinY = 0
        ' The reference position editor accepts X and Y from 0 up to 99999.9999.
        stdsetColorArea.MaxX = 99999.9999
        stdsetColorArea.MaxY = 99999.9999

        tsbNormal.TabControl = tcNormal

        ' Four entries, so the stored imageKind restored two lines below must be in the range 0 to
        ' 3.
        cmbImageKind.Items.Clear()

        cmbImageKind.Items.Add(GetText("MeasureImage"))
        cmbImageKind.Items.Add(GetText("ExtractImage"))     '選択
        cmbImageKind.Items.Add(GetText("ExtractImage_Select"))     '選択
        cmbImageKind.Items.Add(GetText("ExtractImage_Bin"))     '選択
        cmbImageKind.SelectedIndex = UnitDataN("imageKind")

        ' colorSetArea is reset to 0 before ColorUpdate refreshes the color extraction range from
        ' unit data.
        SetUnitData("colorSetArea", 0)
        ColorUpdate()                   'カラー抽出範囲設定を更新

        ColorSelectSetting()

        'ユニット参照
        ucbRefUnit.NothingString = GetText("Nothing")
        ' refUnitNo must be restored before the two Refresh calls below, since they set the
        ' reference controls and results from the current unit state.
        ucbRefUnit.ItemNo = UnitDataN("refUnitNo")                     '参照Unit No.

        'ユニット参照コントロールの有効/無効制御
        RefreshRefControl()

        '参照Unit処理結果設定
        RefreshReferenceResult()

        ' DropDownList limits each combo to its listed items, so SelectedIndex always points into
        ' the lists built above.
        cmbBackground.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbImageKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbRegionColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        chkchoose.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbImageKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

    End Sub

    'データ→コントロール
    'ﾕﾆｯﾄのﾃﾞｰﾀを
    'ｺﾝﾄﾛｰﾙへ設定する関数
    '戻値:0 (常に正常)
    Public Overrides Function UpdateTargetData() As Integer
        '計測データ出力値
        lblMeasArea.Text = UnitDataN("area").ToString("f4")
        ' "f4" gives four decimal places, e.g. an area of 12.5 shows as "12.5000".
        lblMeasX.Text = UnitDataN("gravityX").ToString("f4")
        lblMeasY.Text = UnitDataN("gravityY").ToString("f4")

        '要素設定
        vscDynImageNum.Value = CInt(UnitDataN("DynImageNo"))

    End Function

    ''' <summary>
    ''' Setting DialogResult before Close hands OK to whoever opened the form with ShowDialog; the
    ''' Cancel button does the same with Cancel.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        '確定処理
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        'キャンセル
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim index As Integer
        Dim p As System.Drawing.Point

        index = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no tab is selected; the guard then skips moving the shared
        ' controls.
        If (index >= 0) Then
            tcNormal.TabPages(index).Controls.Add(Me.btnOK)    'OKボタン
            tcNormal.TabPages(index).Controls.Add(Me.btnCancel)    'キャンセルボタン
            tcNormal.TabPages(index).Controls.Add(Me.imgMainToolStrip)
            tcNormal.TabPages(index).Controls.Add(Me.imgMain)    'ウィンドウ
        End If

        ' Example: on tab 4, subNo is GetSubNo(4) + SUBNO_REF. Tab 3 drops to SUBNO_COMMON here,
        ' but that is replaced further down by GetSubNo(3).
        Select Case index
            Case 0      '色選択タブ
                imgMain.subNo = GetSubNo(index)

            Case 1, 2   '2値化、領域設定タブ
                imgMain.subNo = GetSubNo(index)

            Case 4       '参照用位置参照
                imgMain.subNo = GetSubNo(index) + SUBNO_REF

            Case 5       '位置計測条件
                imgMain.subNo = GetSubNo(index) + SUBNO_MEASURERESULT

            Case Else   '上記以外のタブ
                imgMain.subNo = SUBNO_COMMON

        End Select

        ' The color extraction editor is tied to the window only on tab 0, so it does not react to
        ' the window on other tabs.
        If (index = 0) Then
            colextColorArea.ImageWindow = imgMain
        Else
            colextColorArea.ImageWindow = Nothing

        End If

        If index = 1 Then   '抽出条件タブ
            ' grpDispSetting is moved into each tab that shows it, at a different Y: 381 on tab 1,
            ' 445 on tab 2, 381 or 178 on tab 4, 127 on tab 5. On tabs 0 and 3 it stays where it
            ' was last placed.
            tcNormal.TabPages(index).Controls.Add(Me.grpDispSetting)             '出力範囲設定グループBOX
            p = New System.Drawing.Point(13, 381)
            grpDispSetting.Location = p


        End If

        If index = 2 Then   '図形設定タブ

            '出力範囲設定グループBOXの位置を変更

            tcNormal.TabPages(index).Controls.Add(Me.grpDispSetting)             '出力範囲設定グループBOXの位置を変更
            p = New System.Drawing.Point(12, 445)
            grpDispSetting.Location = p
            ' figsetColorArea is set up again each time tab 2 is entered, because the mask tab
            ' changes its DataIdent to "MaskSetting".
            tcNormal.TabPages(index).Controls.Add(Me.figsetColorArea)           'タブ領域設定追加
            p = New System.Drawing.Point(13, 15)
            figsetColorArea.Location = p
            figsetColorArea.DataIdentNum_Figure = 0         '図形設定
            figsetColorArea.DataIdent = "areaFigure"
            figsetColorArea.FigureMax = 8               '図形設定数
            figsetColorArea.DeleteDisable = False       '削除機能
            figsetColorArea.OrNotEnabled = True        '新規図形追加機能
            figsetColorArea.Visible = True
            figsetColorArea.ImageWindow = imgMain
            '図形登録数が０であれば図形未登録フラグを設定
            If figsetColorArea.FigCount = 0 Then
                flag = -1           '図形未登録フラグを設定
            End If
        Else
            figsetColorArea.ImageWindow = Nothing
        End If

        If index = 4 Then       '位置参照設定

            tcNormal.TabPages(index).Controls.Add(Me.grpDispSetting)             '出力範囲設定グループBOXの位置を変更

            ' With refSettingType 0 the settings panel sits lower, at Y 381 as in RefreshRefControl;
            ' any other type places it at Y 178.
            If UnitDataN("refSettingType") = 0 Then
                p = New System.Drawing.Point(13, 381)
                grpDispSetting.Location = p

            Else
                '画像タブ選択時

                p = New System.Drawing.Point(13, 178)
                grpDispSetting.Location = p

            End If

            ' The reference position editor uses the window only on tab 4 and is detached on every
            ' other tab.
            stdsetColorArea.ImageWindow = imgMain

        Else
            stdsetColorArea.ImageWindow = Nothing

        End If

        If index = 5 Then       '測定パラメタタブの場合
            tcNormal.TabPages(index).Controls.Add(Me.grpDispSetting)             '出力範囲設定グループBOXの位置を変更
            p = New System.Drawing.Point(13, 127)
            grpDispSetting.Location = p

        End If

        ' flag is cleared on every tab change, whatever was set for tab 2 above.
        flag = -1               'マスク座標識別用ｸﾘｱ

        If index = 3 Then   'マスク設定タブなら

            figsetColorArea.DataIdent = "MaskSetting"
            ' With the binary image chosen (index 1), the extract-image display box is disabled.
            If chkchoose.SelectedIndex = 1 Then
                chkExtractImg.Enabled = False          '2値画像を選択時
            Else
                chkExtractImg.Enabled = True
            End If
            ' This replaces the SUBNO_COMMON given to tab 3 by the Select Case above, so the mask
            ' tab uses its own sub number.
            imgMain.subNo = GetSubNo(index)

            '==================================
            ''マスクパターンの再設定
            '==================================
            RefreshMask()

        End If

        imgMain.Refresh()      'メインイメージウィンドウのRefreshメソッドを呼び出す（＊要素でSetSubNoメソッドを実行済み）


    End Sub

    ''
    '' 画像抽出表示チェックボックスがクリックされたら
    ''
    Private Sub chkExtractImage_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkExtractImage.CheckStateChanged

        ' The mirror copy runs before the bInit check, so the two boxes stay equal even during
        ' initialization.
        chkExtractImg.Checked = chkExtractImage.Checked

        '画像表示
        If bInit = False Then Exit Sub

        ' Same subNo mapping as the tab-change handler, with tab 3 listed here as well; the two
        ' must be kept in step.
        Select Case tcNormal.SelectedIndex
            ' Tab 4 shows the reference overlay and tab 5 the measurement-result overlay.
            Case 4
                imgMain.subNo = GetSubNo(tcNormal.SelectedIndex) + SUBNO_REF
            Case 5
                imgMain.subNo = GetSubNo(tcNormal.SelectedIndex) + SUBNO_MEASURERESULT
            Case 0, 1, 2, 3
                imgMain.subNo = GetSubNo(tcNormal.SelectedIndex)
            Case Else
                imgMain.subNo = SUBNO_COMMON
        End Select

        imgMain.Refresh()

    End Sub

    ''
    '' 処理①の設定図形が画面操作(図形設定、追加、削除、回転、移動などにより 図形数や図形IDが変わった場合)
    ''
    Private Sub figsetColorArea_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetColorArea.FigureChanged
        Try
            Dim autoFig As Double
            Dim nowFig As Integer

            Dim nowTab As Integer

            ' On the mask tab the figure check runs in mode 1; on all other tabs it runs in mode 0
            ' (see the Else branch).
            nowTab = tcNormal.SelectedIndex
            If (nowTab = 3) Then

                '=======================
                'マスク設定タブの場合
                '=======================

                CheckModelRegister(1)       '図形チェック処理のみ行う。基準領域はマスク判定以外では使用していない

                '図形のＩＤ、座標をメモリにセット
                Dim newFigureData(0) As Integer

                figsetColorArea.GetFigureData(newFigureData)
                ' If the upper 16 bits of the first figure word are zero, the editor's figure is
                ' replaced. The figure kind and data are read back with GetUnitFigure(1, ...) and
                ' pushed into figsetColorArea.
                If (newFigureData(0) And &HFFFF0000) = 0 Then
                    autoFig = UnitDataN("SetDefaultRegion")

                    Dim num(0) As Integer

                    GetUnitFigure(1, nowFig, num)           '現在表示中の図形を取得

                    figsetColorArea.FigureKind = nowFig        '現在表示中の図形を設定
                    figsetColorArea.SetFigureData(num)
                End If

            Else

                '===========================
                '～領域設定タブの場合
                '===========================
                '図形のＩＤ、座標をメモリにセット
                Dim newFigureData(0) As Integer

                ' Only this branch waits for bInit; the mask branch above also runs during
                ' initialization.
                If bInit = False Then Exit Sub

                CheckModelRegister(0)

                figsetColorArea.GetFigureData(newFigureData)
                If (newFigureData(0) And &HFFFF0000) = 0 Then
                End If

                ' Any figure edit outside the mask tab clears autoReference to 0, then the
                ' reference results are recalculated and shown.
                UnitDataN("autoReference") = 0

                '基準設定は再描画する
                RefreshReferenceResult()

                ' Both reference-area controls take the same stored referenceArea after
                ' RefreshReferenceResult has updated unit data.
                numRefAreaUnit.Measurement = UnitDataN("referenceArea")

                ' StopChangeEvent is set around each assignment so the editors do not raise change
                ' events while stored values are pushed into them. It is reset right after so
                ' later user edits are reported again.
                stdsetColorArea.StopChangeEvent = True
                stdsetColorArea.PositionX = UnitDataN("referencePosX")
                stdsetColorArea.PositionY = UnitDataN("referencePosY")
                stdsetColorArea.StopChangeEvent = False
                numRefArea.StopChangeEvent = True
                numRefArea.Measurement = UnitDataN("referenceArea")
                numRefArea.StopChangeEvent = False

                imgMain.Refresh()      'メインイメージウィンドウのRefreshメソッドを呼び出す（＊要素でSetSubNoメソッドを実行済み）
            End If


        Catch ex As Exception

        End Try
    End Sub

    Private Sub figSetColor_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If bInit = False Then Exit Sub

            ' The stored upper and lower H, S and V limits are copied into the color extractor
            ' before redrawing.
            colextColorArea.H_Upp = UnitDataN("upperH")
            colextColorArea.H_Low = UnitDataN("lowerH")
            colextColorArea.S_Upp = UnitDataN("upperS")
            colextColorArea.S_Low = UnitDataN("lowerS")
            colextColorArea.V_Upp = UnitDataN("upperV")
            colextColorArea.V_Low = UnitDataN("lowerV")


            imgMain.Refresh()      'メインイメージウィンドウのRefreshメソッドを呼び出す（＊要素でSetSubNoメソッドを実行済み）

        Catch ex As Exception

        End Try
    End Sub

    Private Sub limTwoValLevel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limTwoValLevel.ValueChanged
        ' Before bInit is set, value changes during setup cause no redraw; afterward each change
        ' only refreshes imgMain.
        If bInit = False Then Exit Sub

        imgMain.Refresh()      'メインイメージウィンドウのRefreshメソッドを呼び出す（＊要素でSetSubNoメソッドを実行済み）

    End Sub

    Private Sub chkTwoReverse_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkTwoReverse.CheckStateChanged
        ' As with the level slider, toggling reverse only redraws the window, and only after
        ' initialization.
        If bInit = False Then Exit Sub

        imgMain.Refresh()      'メインイメージウィンドウのRefreshメソッドを呼び出す（＊要素でSetSubNoメソッドを実行済み）

    End Sub
End Class
