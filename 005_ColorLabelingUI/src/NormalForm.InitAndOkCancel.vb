' Sets up a colour-labeling settings form. InitControl fills every caption and drop-down from
' GetText keys, stores the camera's image format and size in UnitDataN, lays out the mask panels
' and then runs the refresh routines. UpdateTargetData copies the stored sort, image-number and
' mask-choice values into those controls and refreshes the extraction and judgement tabs. The OK
' and Cancel handlers only set DialogResult and close the form. The lists must be filled before
' UpdateTargetData sets a SelectedIndex, because an index of 0 or more on an empty ComboBox
' throws.
Option Strict Off
Option Explicit On

Imports FZ_CustomControl
Imports VB = Microsoft.VisualBasic

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    '=========================================================================
    '  クラス:NormalForm
    '
    '  機能:初期設定ウィンドウを表示します.
    '
    '  注意:
    '
    '  備考:
    '=========================================================================

#Region "初期化処理"
    ''' <summary>
    ''' Runs setup in a fixed order: camera format, captions, list items, layout, stored values,
    ''' then the refresh calls. Later steps select entries in lists built earlier, so new list items
    ''' belong before the refresh block near the end.
    ''' </summary>
    Private Sub InitControl()

        ''-------------------------------------
        ''⓪コントロール初期化
        ''-------------------------------------
        imgMain.magnification = -1
        imgMain.unitNo = unitNo
        ' The colour extraction control and, further down, figSetMask are both given imgMain as
        ' their image window, so both work on the same displayed image.
        colextColorArea.ImageWindow = imgMain

        ''-------------------------------------------------------
        ''①ユニットのパラメータ－データから撮像画像取得設定を取得し、もし白黒カメラならタブコントロールへ
        ''---------------------------------------------------------------------
        UnitDataN("cameraColor") = GetImageFormat(0)
        ' The GetImageFormat(0) result is first stored in UnitDataN and then read back. Only a
        ' value of exactly 1 takes the monochrome branch; any other value is handled as colour.
        If CInt(UnitDataN("cameraColor")) = 1 Then
            '白黒カメラの場合
            tcNormal.SelectedIndex = 1
            ' A WinForms control has a single parent, so adding these controls to tab page 1's
            ' collection moves them off their current page. The OK, Cancel, image window, toolbar
            ' and toggle buttons then appear beside the monochrome settings on the page just
            ' selected.
            MonoColor = 1
            btnMonoColor.Text = "カラーに変更"
            Me.tcNormal.TabPages.Item(1).Controls.Add(btnCancel)
            Me.tcNormal.TabPages.Item(1).Controls.Add(btnOK)
            Me.tcNormal.TabPages.Item(1).Controls.Add(imgMain)
            Me.tcNormal.TabPages.Item(1).Controls.Add(imgMainToolStrip)
            Me.tcNormal.TabPages.Item(1).Controls.Add(btnMonoColor)
            Me.tcNormal.TabPages.Item(1).Controls.Add(btnMonoColor)
            Me.tcNormal.TabPages.Item(1).Controls.Add(btnDispAllTab)
        Else
            'カラーカメラの場合
            MonoColor = 0
            ' MonoColor is assigned in both branches, so the If that follows always matches the
            ' camera format just read, not an earlier saved mode. The button caption offers the
            ' opposite mode.
            btnMonoColor.Text = "モノクロに変更"
        End If
        '前回はモノクロで保存していた場合
        If MonoColor = 1 Then
            ' The monochrome pair of extract-image checkboxes gets the binaryImage DataIdent and
            ' the colour pair gets extractImage. Both checkboxes are changed together so they
            ' never carry different identifiers.
            chkExtractImage.Text = GetText("BinaryImg")
            chkExtractImage.DataIdent = "binaryImage"
            chkExtractImg.Text = GetText("BinaryImg")
            chkExtractImg.DataIdent = "binaryImage"
            '前回はカラーで保存していた場合
        Else
            chkExtractImage.Text = GetText("ExtractImg")
            chkExtractImage.DataIdent = "extractImage"
            chkExtractImg.Text = GetText("ExtractImg")
            chkExtractImg.DataIdent = "extractImage"
        End If
        
        ''-------------------------------------
        ''②カラー選択タブ
        ''--------------------------------------
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        Me.GroupPanel1.TitleText = GetText("ColorSelect")
        grpDispSet.TitleText = GetText("DispSet") '2010.07.07 grpDispSet追加
        tabMenu1.Text = GetText("colorSp")
        chkTwoReverse.Text = GetText("twoturnover")       '追加（090818）
        grpTwovalue.TitleText = GetText("twovalSet")      '追加（090818）
        btnAutoSetting.Text = GetText("AutoSet")
        tabMenu2.Text = GetText("twoval")
        'グローバル座標設定コントロール
        figsetColorArea.CautionMessage = GetText("Message1")
        tabMenu3.Text = GetText("RegionSet")
        lblReferencePos.Text = GetText("RefPos2")         '2010.07.27 変更
        lblReferenceArea.Text = GetText("RefAria")
        grpPosSet.TitleText = GetText("RefCoordSet")      '2010.07.07 追加
        tabMenu4.Text = GetText("RefPosTab")

        ''-------------------------------------
        ''③抽出条件タブ
        ''--------------------------------------
        ''------------------------------------------------------
        ''①二値化設定タブ
        ''------------------------------------------------------
        chkFillingUpHoles.Text = GetText("FillingHoles") '追加（090824）

        'ラベル番号
        lblNumber.Text = GetText("LabelNum")
        'タブコントロール内にあるコントロールにて文字列表示をここで実施。モーダルではIniFile_InitialSettingで
        'コントロールCtrl_FigSelect3.vbにて.designerに書いているタブコントロールを表示するために一度表示しているのが原因？
        'iniファイルから文字列を呼ぶ際の設定前 '2010.07.13
        lblSort.Text = GetText("Sort")

        'ソート項目
        cmbSortCondition.Items.Clear()
        ' Items are appended in a fixed order, so each item's position is its SelectedIndex.
        ' UpdateTargetData turns the stored sortCondition into this index, so inserting or
        ' reordering entries changes which key a saved value selects.
        cmbSortCondition.Items.Add(GetText("Area"))                  '面積
        cmbSortCondition.Items.Add(GetText("X"))                     'X座標
        cmbSortCondition.Items.Add(GetText("Y"))                     'Y座標
        cmbSortCondition.Items.Add(GetText("AxisLong"))              '楕円主軸長さ
        cmbSortCondition.Items.Add(GetText("AxisShort"))             '楕円主軸短さ
        cmbSortCondition.Items.Add(GetText("AxisRatio"))             '楕円主軸比率
        cmbSortCondition.Items.Add(GetText("Width"))                 '長方形幅
        cmbSortCondition.Items.Add(GetText("Height"))                '長方形高さ
        cmbSortCondition.Items.Add(GetText("X1"))                    '長方形座標X
        cmbSortCondition.Items.Add(GetText("Y1"))                    '長方形座標Y
        cmbSortCondition.Items.Add(GetText("ContLength"))            '周囲線長
        cmbSortCondition.Items.Add(GetText("Circularity"))           '円形度
        cmbSortCondition.Items.Add(GetText("SmallestRect2Length1"))  '最小外接四角2辺長A
        cmbSortCondition.Items.Add(GetText("SmallestRect2Length2"))  '最小外接四角2辺長B
        cmbSortCondition.Items.Add(GetText("SmallestRect2Ratio"))    '最小外接四角2辺比率
        cmbSortCondition.Items.Add(GetText("InnerCircleCol"))        '最大内接円中心座標X
        cmbSortCondition.Items.Add(GetText("InnerCircleRow"))        '最大内接円中心座標Y
        cmbSortCondition.Items.Add(GetText("InnerCircleRadius"))     '最大内接円半径
        cmbSortCondition.Items.Add(GetText("SmallestCircleCol"))     '最小外接円中心座標X
        cmbSortCondition.Items.Add(GetText("SmallestCircleRow"))     '最小外接円中心座標Y
        cmbSortCondition.Items.Add(GetText("SmallestCircleRadius"))  '最小外接円半径
        cmbSortCondition.Items.Add(GetText("ConnectAndHoles"))    '連結数＆穴数

        '抽出条件
        Dim cmbThis As ComboBox = Nothing

        '抽出条件１
        '抽出条件２
        '抽出条件３
        For i As Integer = 0 To 2
            ' The Select maps loop index 0, 1 and 2 onto the three extraction-condition combos so
            ' one With block fills all of them the same way. cmbThis is always assigned because i
            ' never leaves 0 to 2.
            Select Case i
                Case 0
                    cmbThis = cmbExtCondition1
                Case 1
                    cmbThis = cmbExtCondition2
                Case 2
                    cmbThis = cmbExtCondition3
            End Select
            With cmbThis
                ' Clear runs before BeginUpdate and EndUpdate closes the pair, so redrawing is
                ' held off only while the list is rebuilt. Index 0 is the not-selected entry and
                ' 17 measurement items follow it.
                .Items.Clear()                                              '選択項目クリア
                .BeginUpdate()
                .Items.Add(GetText("NonSelected"))                          '未選択
                .Items.Add(GetText("Area"))                                 '面積
                .Items.Add(GetText("GravityX"))                             '重心X座標
                .Items.Add(GetText("GravityY"))                             '重心Y座標
                .Items.Add(GetText("EllipticAxisRa"))                       '楕円主軸長さ
                .Items.Add(GetText("EllipticAxisRb"))                       '楕円主軸短さ
                .Items.Add(GetText("EllipticAxisRatio"))                    '楕円主軸比率
                .Items.Add(GetText("SmallestRectWidth"))                    '長方形幅
                .Items.Add(GetText("SmallestRectHeight"))                   '長方形高さ
                .Items.Add(GetText("SmallestRectCol1"))                     '長方形座標X
                .Items.Add(GetText("SmallestRectRow1"))                     '長方形座標Y
                .Items.Add(GetText("ContLength"))                           '周囲線長
                .Items.Add(GetText("Circularity"))                          '円形度
                .Items.Add(GetText("SmallestRect2Length1"))                 '最小外接四角2辺長A
                .Items.Add(GetText("SmallestRect2Length2"))                 '最小外接四角2辺長B
                .Items.Add(GetText("InnerCircleRadius"))                    '最大内接円半径
                .Items.Add(GetText("SmallestCircleRadius"))                 '最小外接円半径
                .Items.Add(GetText("ConnectAndHoles"))                    '連結数＆穴数

                .EndUpdate()
            End With
        Next


        '-------------------------------------
        '④判定条件タブ
        '--------------------------------------
        '抽出条件１
        '抽出条件２
        For i As Integer = 0 To 7
            ' Uses the same mapping for the eight judgement-condition combos. Each gets an
            ' identical 37-item list starting with the not-selected entry, including items the
            ' extraction lists do not have, such as label count, total area, angles and the
            ' rectangle corner coordinates.
            Select Case i
                Case 0
                    cmbThis = cbxJudgeCondition1
                Case 1
                    cmbThis = cbxJudgeCondition2
                Case 2
                    cmbThis = cbxJudgeCondition3
                Case 3
                    cmbThis = cbxJudgeCondition4
                Case 4
                    cmbThis = cbxJudgeCondition5
                Case 5
                    cmbThis = cbxJudgeCondition6
                Case 6
                    cmbThis = cbxJudgeCondition7
                Case 7
                    cmbThis = cbxJudgeCondition8
            End Select
            With cmbThis
                .Items.Clear()
                .BeginUpdate()
                .Items.Add(GetText("NonSelected"))        '未選択
                .Items.Add(GetText("LabelCount"))         'ラベル数
                .Items.Add(GetText("TotalArea"))          '総面積
                .Items.Add(GetText("Area"))               '面積
                .Items.Add(GetText("GravityX"))           '重心X座標
                .Items.Add(GetText("GravityY"))           '重心Y座標
                .Items.Add(GetText("EllipticAxisPhi"))    '楕円主軸角度
                .Items.Add(GetText("EllipticAxisRa"))     '楕円主軸長さ
                .Items.Add(GetText("EllipticAxisRb"))     '楕円主軸短さ
                .Items.Add(GetText("EllipticAxisRatio"))  '楕円主軸比率
                .Items.Add(GetText("SmallestRectWidth"))  '長方形幅
                .Items.Add(GetText("SmallestRectHeight")) '長方形高さ
                .Items.Add(GetText("SmallestRectCol1"))   '長方形座標X
                .Items.Add(GetText("SmallestRectRow1"))   '長方形座標Y
                .Items.Add(GetText("ContLength"))         '周囲線長
                .Items.Add(GetText("Circularity"))        '円形度
                .Items.Add(GetText("SmallestRect2Length1"))  '最小外接四角2辺長A
                .Items.Add(GetText("SmallestRect2Length2"))  '最小外接四角2辺長B
                .Items.Add(GetText("SmallestRect2Ratio"))    '最小外接四角2辺比率
                .Items.Add(GetText("InnerCircleCol"))        '最大内接円中心座標X
                .Items.Add(GetText("InnerCircleRow"))        '最大内接円中心座標Y
                .Items.Add(GetText("InnerCircleRadius"))     '最大内接円半径
                .Items.Add(GetText("SmallestCircleCol"))     '最小外接円中心座標X
                .Items.Add(GetText("SmallestCircleRow"))     '最小外接円中心座標Y
                .Items.Add(GetText("SmallestCircleRadius"))  '最小外接円半径
                .Items.Add(GetText("ConnectAndHoles"))    '連結数＆穴数
                .Items.Add(GetText("SmallestRect2Angle"))    '最小外接四角長軸角度
                .Items.Add(GetText("SmallestRectCentreX"))   '長方形座標X中心
                .Items.Add(GetText("SmallestRectCentreY"))   '長方形座標Y中心
                .Items.Add(GetText("SmallestRectLUX"))       '長方形座標X1左上
                .Items.Add(GetText("SmallestRectLUY"))       '長方形座標Y1左上
                .Items.Add(GetText("SmallestRectLDX"))       '長方形座標X2左下
                .Items.Add(GetText("SmallestRectLDY"))       '長方形座標Y2左下
                .Items.Add(GetText("SmallestRectRDX"))       '長方形座標X3右下
                .Items.Add(GetText("SmallestRectRDY"))       '長方形座標Y3右下
                .Items.Add(GetText("SmallestRectRUX"))       '長方形座標X4右上
                .Items.Add(GetText("SmallestRectRUY"))       '長方形座標Y4右上
                .EndUpdate()
            End With
        Next

        'タブ　抽出判定コンボボックス
        'タブ　抽出判定１
        'タブ　抽出判定２
        'タブ　抽出判定３
        'タブ　抽出判定４
        'タブ　抽出判定５
        'タブ　抽出判定６
        'タブ　抽出判定７
        'タブ　抽出判定８
        For i As Integer = 0 To 7
            ' Unlike the loops above, each Case clears its own combo, opens BeginUpdate and adds
            ' its own first entry, JudgeSameTest0 to JudgeSameTest7. Position 0 therefore differs
            ' per combo while positions 1 to 25 are shared; for example, cmbExtJudge3 gets
            ' JudgeSameTest2 at 0 and LabelCountTest at 1.
            Select Case i
                Case 0
                    cmbThis = cmbExtJudge1
                    cmbThis.Items.Clear()                  '前の項目クリア
                    cmbThis.BeginUpdate()                  '設定開始
                    cmbThis.Items.Add(GetText("JudgeSameTest0"))  '同一項目
                Case 1
                    cmbThis = cmbExtJudge2
                    cmbThis.Items.Clear()
                    cmbThis.BeginUpdate()                  '設定開始
                    cmbThis.Items.Add(GetText("JudgeSameTest1"))
                Case 2
                    cmbThis = cmbExtJudge3
                    cmbThis.Items.Clear()
                    cmbThis.BeginUpdate()                  '設定開始
                    cmbThis.Items.Add(GetText("JudgeSameTest2"))
                Case 3
                    cmbThis = cmbExtJudge4
                    cmbThis.Items.Clear()
                    cmbThis.BeginUpdate()                  '設定開始
                    cmbThis.Items.Add(GetText("JudgeSameTest3"))
                Case 4
                    cmbThis = cmbExtJudge5
                    cmbThis.Items.Clear()
                    cmbThis.BeginUpdate()                  '設定開始
                    cmbThis.Items.Add(GetText("JudgeSameTest4"))
                Case 5
                    cmbThis = cmbExtJudge6
                    cmbThis.Items.Clear()
                    cmbThis.BeginUpdate()                  '設定開始
                    cmbThis.Items.Add(GetText("JudgeSameTest5"))
                Case 6
                    cmbThis = cmbExtJudge7
                    cmbThis.Items.Clear()
                    cmbThis.BeginUpdate()                  '設定開始
                    cmbThis.Items.Add(GetText("JudgeSameTest6"))
                Case 7
                    cmbThis = cmbExtJudge8
                    cmbThis.Items.Clear()
                    cmbThis.BeginUpdate()                  '設定開始
                    cmbThis.Items.Add(GetText("JudgeSameTest7"))
            End Select
            ' This shared block closes the BeginUpdate opened in whichever Case ran, so any added
            ' Case must also open it to keep the calls paired. These lists have no not-selected
            ' entry.
            With cmbThis
                .Items.Add(GetText("LabelCountTest"))         'ラベル数
                .Items.Add(GetText("TotalAreaTest"))          '総面積
                .Items.Add(GetText("AreaTest"))               '面積
                .Items.Add(GetText("GravityXTest"))           '重心X座標
                .Items.Add(GetText("GravityYTest"))           '重心Y座標
                .Items.Add(GetText("EllipticAxisPhiTest"))    '楕円主軸角度
                .Items.Add(GetText("EllipticAxisRaTest"))     '楕円主軸長さ
                .Items.Add(GetText("EllipticAxisRbTest"))     '楕円主軸短さ
                .Items.Add(GetText("EllipticAxisRatioTest"))  '楕円主軸比率
                .Items.Add(GetText("SmallestRectWidthTest"))  '長方形幅
                .Items.Add(GetText("SmallestRectHeightTest")) '長方形高さ
                .Items.Add(GetText("SmallestRectCol1Test"))   '長方形座標X
                .Items.Add(GetText("SmallestRectRow1Test"))   '長方形座標Y
                .Items.Add(GetText("ContLengthTest"))         '周囲線長
                .Items.Add(GetText("CircularityTest"))            '円形度
                .Items.Add(GetText("SmallestRect2Length1Test"))   '最小外接四角2辺長A
                .Items.Add(GetText("SmallestRect2Length2Test"))   '最小外接四角2辺長B
                .Items.Add(GetText("SmallestRect2RatioTest"))     '最小外接四角2辺比率
                .Items.Add(GetText("InnerCircleColTest"))         '最大内接円中心座標X
                .Items.Add(GetText("InnerCircleRowTest"))         '最大内接円中心座標Y
                .Items.Add(GetText("InnerCircleRadiusTest"))      '最大内接円半径
                .Items.Add(GetText("SmallestCircleColTest"))      '最小外接円中心座標X
                .Items.Add(GetText("SmallestCircleRowTest"))      '最小外接円中心座標Y
                .Items.Add(GetText("SmallestCircleRadiusTest"))   '最小外接円半径
                .Items.Add(GetText("ConnectAndHolesTest"))    '連結数＆穴数
                .EndUpdate()
            End With
        Next

        'タブ　検査条件タブ
        grpMeasurePara.TitleText = GetText("labCond")  '2010.04.16追加
        tabMenu5.Text = GetText("MessureParam")        '2010.04.27 IniFile_InitialSetting()へ戻り

        'タブ　機能
        rdoDo.Text = GetText("Do")
        rdoUndo.Text = GetText("DoNot")
        grpTotalJudge.TitleText = GetText("Reflect")
        '-------------------------------------
        'タブ　出力条件
        '-------------------------------------
        tabMenu7.Text = GetText("OutputParam")
        chkTrimming.Text = GetText("OutsideTrim")   '追加(090827)
        tabMenuJudege.Text = GetText("Judge")      '判定　2010.05.10追加

        '-------------------------------------
        'タブ　計測機能
        '-------------------------------------
        lblMeassurement.Text = GetText("MeasureMsg")  '2010.04.16
        btnMeassure.Text = GetText("Measure")
        lblMeassurement2.Text = GetText("MeasureMsg") '2010.04.16
        btnMeassure2.Text = GetText("Measure")

        lblRefAreaUnit.Text = GetText("RefAria")

        lblRefUnit.Text = GetText("RefUnit") & " :"       '追加（091009）

        'タブ　マスク設定タブ
        tabMenu6.Text = GetText("MaskSetting")
        rdDynamicMask.Text = GetText("DynMask")
        rdStaticMask.Text = GetText("StaticMask")
        grpMask.TitleText = GetText("MaskSet")
        'タブ　マスク選択
        chkchoose.Items.Clear()
        ' chkchoose gets three entries here and is set to DropDownList later. UpdateTargetData
        ' sets its SelectedIndex from the stored ChkChoose value, so that value has to be -1, 0, 1
        ' or 2.
        chkchoose.Items.Add(GetText("MeasureImg"))
        chkchoose.Items.Add(GetText("BinaryImage"))
        chkchoose.Items.Add(GetText("MaskAndImg"))

        'タブ　動的マスク設定タブ
        lblStaticUnitNo.Text = GetText("MakeMaskUnit")
        lblDynUnitNo.Text = GetText("MakeMaskUnit")
        lalDynImgNo.Text = GetText("ImageNo")
        lalStaticImgNo.Text = GetText("ImageNo")
        grpDynMask.TitleText = GetText("UnitRef")
        btnMaskClear.Text = GetText("MaskClear")
        rdAnyMask.Text = GetText("RegionExtract")
        rdImgMask.Text = GetText("RegionOfImgRef")

        ''静的マスク設定タブ
        grpStaticMask.TitleText = GetText("StaticMaskSet")
        btnMaskUndo.Text = GetText("MaskUndo")
        btnMaskEdit.Text = GetText("MaskEdit")
        chkMaskReverse.Text = GetText("RegionReverse")
        sliDilateErosion.Title = GetText("DilateErodelevel")

        'フリーハンド修正
        btnFreeHandEdit.Text = GetText("FreeHandInput")
        grpFreeHandEdit.TitleText = GetText("FreeHandInput")
        rdoFreeHandEditOR.Text = GetText("MaskMove")
        rdoFreeHandEditNOT.Text = GetText("MaskAdd")
        lblValFreeHandEdit.Text = GetText("DotSize")
        lblFreeHandEdit1.Text = GetText("FreeHandEditText1")
        lblFreeHandEdit2.Text = GetText("FreeHandEditText2")
        btnFreeHandEditFinish.Text = GetText("MaskFinish")

        'タブ　色選択タブ
        ImageDisplay.Text = GetText("ImageDisplay")

        ' Up to eight figures can be drawn for the colour area; figSetMask gets the same limit
        ' below.
        figsetColorArea.FigureMax = 8 '最大図形数を8つとする
        btnFreeHandEdit.Enabled = True
        lblDynErrorMes.Visible = False
        lblStaticErrorMes.Visible = False
        GroupPanel3.Enabled = True

        ' Several mask panels share one position: grpMask, pnlFreeHandEdit and figSetMask all sit
        ' at (13, 15), and grpManualSet and grpStaticImgMask share (2, 48), so visibility and
        ' stacking order decide which one shows. colorsetMaskMake at x = -300 starts left of its
        ' container's edge and is out of view unless it is wider than 300 pixels.
        grpMask.Location = New System.Drawing.Point(13, 15)
        grpDynMask.Location = New System.Drawing.Point(13, 77)
        colorsetMaskMake.Location = New System.Drawing.Point(-300, 15)
        grpShowSet.Location = New System.Drawing.Point(13, 550)
        grpStaticMask.Location = New System.Drawing.Point(13, 73)
        pnlFreeHandEdit.Location = New System.Drawing.Point(13, 15)
        grpManualSet.Location = New System.Drawing.Point(2, 48)
        grpStaticImgMask.Location = New System.Drawing.Point(2, 48)
        ' figSetMask starts hidden but is already tied to imgMain, with an eight-figure limit,
        ' OR/NOT modes enabled and deletion allowed.
        figSetMask.Visible = False
        figSetMask.Location = New System.Drawing.Point(13, 15)
        rdDeleteOR.Checked = True
        figsetColorArea.Visible = True
        figSetMask.ImageWindow = imgMain
        figSetMask.FigureMax = 8
        figSetMask.DataIdentNum_Figure = 2
        figSetMask.DeleteDisable = False
        figSetMask.OrNotEnabled = True

        'タイトルテキスト設定
        grpMask.TitleText = GetText("NoneMask")
        grpShowSet.TitleText = GetText("ShowSetting")
        lblSelectedRegionType.Text = GetText("SelectedRegionType")
        rdDeleteOR.Text = GetText("RadioOR")
        rdDeleteNOT.Text = GetText("RadioNOT")
        grpMaskSetting.TitleText = GetText("StaticMaskSetting")

        'ユニットコンボボックス「なし」表示文言
        ucbDynMaskUnit.NothingString = GetText("Nothing")
        ucbStaticMaskUnit.NothingString = GetText("Nothing")
        '領域色選択コントローラー追加
        lblRegionColor.Text = GetText("RegionColor")

        ' The five region colours are added in a fixed order, so SelectedIndex 0 means black and 4
        ' means blue.
        cbRegionColor.Items.Clear()
        cbRegionColor.Items.Add(GetText("ColorBlack"))           '黒
        cbRegionColor.Items.Add(GetText("ColorWhite"))           '白
        cbRegionColor.Items.Add(GetText("ColorRed"))             '赤
        cbRegionColor.Items.Add(GetText("ColorGreen"))           '緑
        cbRegionColor.Items.Add(GetText("ColorBlue"))            '青


        ''初期画面設定
        MakeStaticFigureList(CInt(UnitDataN("StaticUnitNo")), vscStaticImageNum)
        MakeDynFigureList(CInt(UnitDataN("DynUnitNo")), vscDynImageNum)
        Dim invertMask As Double
        invertMask = UnitDataN("InvertMask")
        ' Any nonzero InvertMask value, positive or negative, checks the reverse box; only exactly
        ' 0 leaves it clear.
        If invertMask = 0 Then
            chkMaskReverse.Checked = False
        Else
            chkMaskReverse.Checked = True
        End If
        sliDilateErosion.Measurement = UnitDataN("dilateErodeLevel")
        ' The free-hand brush size is overwritten with 1, in both the unit data and the value
        ' control, each time this runs, whatever paintSize held before.
        UnitDataN("paintSize") = 1
        ValSetFreeHandEdit.Value = 1
        coorsetColorArea.CalibrationModeSupport = True
        coorsetColorArea.ScrollModeSupport = True

        'カメラのサイズを格納
        Dim imgWidth As Integer
        Dim imgHeight As Integer
        ' Only a return of 0 keeps the sizes GetImageSize wrote into imgWidth and imgHeight; any
        ' other result stores 640 by 480 instead. Either way, cameraWidth and cameraHeight are
        ' always written.
        If GetImageSize(0, imgWidth, imgHeight) = 0 Then
            UnitDataN("cameraWidth") = imgWidth
            UnitDataN("cameraHeight") = imgHeight
        Else
            imgWidth = 640
            imgHeight = 480
            UnitDataN("cameraWidth") = imgWidth
            UnitDataN("cameraHeight") = imgHeight
        End If
        '座標設定コントロールの範囲を設定 2010.09.07
        stdsetColorArea.MinX = 0
        stdsetColorArea.MinY = 0
        stdsetColorArea.MaxX = 99999.9999
        stdsetColorArea.MaxY = 99999.9999
        chkAutomatic.Checked = False
        '------------------------------------------
        '自動抽出分割
        '---------------------------------------------------
        tsbNormal.TabControl = tcNormal

        '画像種別選択
        cmbImageKind.Items.Clear()
        cmbImageKind.Items.Add(GetText("MeasureImage"))
        cmbImageKind.Items.Add(GetText("ExtractImage"))
        cmbImageKind.Items.Add(GetText("ExtractImage_Select"))
        cmbImageKind.Items.Add(GetText("ExtractImage_Bin"))

        ' The stored imageKind must be -1 to 3 to match the four entries just added. ComboBox
        ' throws ArgumentOutOfRangeException for any other index, so this line must stay after the
        ' Add calls.
        cmbImageKind.SelectedIndex = CInt(UnitDataN("imageKind"))

        ' The refresh routines run only after every list above is filled and after colorSetArea is
        ' reset to 0, so they see the new list contents and that reset value.
        SetUnitData("colorSetArea", 0)
        ColorUpdate()
        ExtractionTabRefresh()
        JudgeTabRefresh()
        ColorSelectSetting()

        '座標系選択ボックス（基準座標設定） 2010.06.10
        ucbRefUnit.NothingString = GetText("Nothing")
        ' The reference-unit selector gets its NothingString before ItemNo is set from refUnitNo.
        ' The two reference refresh calls follow so they run with that selection already in place.
        ucbRefUnit.ItemNo = CInt(UnitDataN("refUnitNo"))
        RefreshRefControl()
        RefreshReferenceResult()

        ' DropDownList limits each combo to its listed items, with no free text entry. It is
        ' applied after the lists are built, and the order of these assignments among themselves
        ' does not matter.
        cmbExtCondition3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbExtCondition2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbExtCondition1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbSortCondition.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbImageKind.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbBackground.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList   '背景補正設定 2010.09.27
        cbRegionColor.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList          '領域色コンボボックス 2010.11.12
        chkchoose.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList

        '2010.11.19 ドロップダウン変更
        cbxJudgeCondition4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbxJudgeCondition3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbxJudgeCondition2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbxJudgeCondition1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbxJudgeCondition8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbxJudgeCondition7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbxJudgeCondition6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cbxJudgeCondition5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbExtJudge1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbExtJudge2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbExtJudge3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbExtJudge4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbExtJudge5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbExtJudge6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbExtJudge7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        cmbExtJudge8.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList            'Add 2011/03/01

        lblMemoryError.Text = GetText("ImgMemoryError")  ' 2010.10.18

        ''2010.10.05 追加
        grpMeasureParaDetail.Location = grpMeasurePara.Location
        grpMeasureParaDetail.Visible = False

    End Sub

#End Region


    'iniファイルからの読み込み(UpdateTargetData)
    Public Overrides Function UpdateTargetData() As Integer
        ' Copies stored settings from UnitDataN into controls that InitControl has already filled.
        ' _updateFlag stays 1 from here until the last line, so any code that reads it during
        ' these assignments, including change events they raise, sees an update in progress.
        Dim i As Integer
        _updateFlag = 1

        '③　抽出条件設定
        '-------------------------------------------------
        '昇順　降順　の区別を行う
        i = CInt(UnitDataN("sortCondition"))
        ' sortCondition packs direction and key into one number: even means ascending, odd means
        ' descending, and half of the even part is the key index. For example, 5 is odd, so
        ' descending, and (5 - 1) / 2 = 2 selects the third key, Y; 4 is ascending with the same
        ' key index 2.
        If i Mod 2 = 0 Then
            rdoAscend.Checked = True
            rdoDescend.Checked = False
        Else
            rdoAscend.Checked = False
            rdoDescend.Checked = True
        End If
        ' Subtracting the remainder first makes the division exact, so CInt does no rounding.
        ' Stored values 0 to 43 map onto the 22 sort keys; 44 or more gives an index past the
        ' list, and setting SelectedIndex then throws.
        i = CInt((i - (i Mod 2)) / 2)

        cmbSortCondition.SelectedIndex = i

        vscDynImageNum.Value = CInt(UnitDataN("DynImageNo")) '追加(090826)

        ' _activateFlag is set to 1 at the end, so if it is 0 on entry the mask-choice selection
        ' is skipped on this call and restored only on later calls.
        If _activateFlag <> 0 Then
            chkchoose.SelectedIndex = CInt(UnitDataN("ChkChoose"))
        End If

        ' The tab refresh routines run after the sort and image-number controls are set, and
        ' imgMain is repainted last so it reflects the restored state.
        rbtJudgeExtDisp()
        ExtractionTabRefresh()
        JudgeTabRefresh()

        imgMain.Refresh()

        _activateFlag = 1
        _updateFlag = 0

    End Function

#Region "btnOK_Click イベントプロシージャ"
    '-----------------------------------------------------------------------------
    'btnOK_Click()
    '
    '機能：OKボタン押し
    '      Form終了
    '引数：sender  (Object)    : 呼び元のオブジェクト
    '　　　e       (EventArgs) : 
    '
    '戻値： なし
    '-----------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult lets a caller that used ShowDialog read OK, and Close then ends the
        ' form. No settings are written in this handler.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region

#Region "btnCancel_Click イベントプロシージャ"
    '-----------------------------------------------------------------------------
    'btnCancel_Click()
    '
    '機能：キャンセルボタン押し
    '      Form終了
    '引数：sender  (Object)    : 呼び元のオブジェクト
    '　　　e       (EventArgs) : 
    '
    '戻値： なし
    '-----------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Mirrors btnOK_Click with Cancel. Neither handler saves or reverts any settings itself;
        ' each only sets the result and closes.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub
#End Region

End Class
