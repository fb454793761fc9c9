' Builds and drives a multi-tab settings dialog for one code-reading unit, mirroring values held
' in the unit's UnitDataN/UnitDataS stores into combo boxes, lists and labels, and writing some
' edits back. Load runs InitControl once and then detailDataLoad. After that, tab switches
' re-parent the shared OK/Cancel buttons, image window and its tool strip, and select what the
' image shows. Button handlers and UpdateTargetData re-read the stores through
' detectionResultLoad, detailDataLoad and the list refresh routines. The fields isDetailSetting,
' IsJudgeCompStr and indexNo carry view and selection state between handlers.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '画面の初期設定
        imgMain.magnification = -1
        imgMain.unitNo = unitNo

        ' InitControl must run before the tab strip is attached and before detailDataLoad, because
        ' it builds the list columns and rows that later handlers index into.
        InitControl()
        tsbNormal.TabControl = tcNormal
        '制御セルなどの読込データ
        lblReadStrNumOut.Text = Format(UnitDataN("decodeCharNum"), "0")
        lblCompStrOut.Text = UnitDataS("decodeCharStr")
        '詳細設定データ取得
        detailDataLoad()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim selectedTabIndex As Integer = tcNormal.SelectedIndex 'タブのインデックス
        'キャプチャー画像の切替え
        Select Case selectedTabIndex
            Case Is > 1
                imgMain.subNo = SUBNO_COMMON
            Case 0
                imgMain.subNo = 10001
        End Select
        'フォームのボタンコントロールを切り離して配置し直す
        If selectedTabIndex >= 0 Then
            ' Adding a WinForms control to another Controls collection removes it from its old
            ' parent, so these four controls move onto whichever tab is now selected instead of
            ' being duplicated.
            tcNormal.TabPages(selectedTabIndex).Controls.Add(btnOK)
            tcNormal.TabPages(selectedTabIndex).Controls.Add(btnCancel)
            tcNormal.TabPages(selectedTabIndex).Controls.Add(imgMain)
            tcNormal.TabPages(selectedTabIndex).Controls.Add(imgMainToolStrip)
        End If
        If selectedTabIndex = 1 Then 'タブ2が選択された時
            'タブページ切替え後、画像に表示される図形を変更
            lblFigureReset.Visible = False
            imgMain.subNo = SUBNO_MEASUREPARAM 'キャプチャー画像の切替え
            ' Both panels are placed at the same point (13,15). When either flag is set, the five
            ' normal parameter groups are hidden below so that only the panel shows.
            If (isDetailSetting = True) Then
                grpDetailsSetting.Location = New Point(13, 15)
                grpDetailsSetting.Visible = True
            Else
                grpDetailsSetting.Visible = False
            End If
            If (IsJudgeCompStr = True) Then
                grpCompSetting.Visible = True
                grpCompSetting.Location = New Point(13, 15)
            Else
                grpCompSetting.Visible = False

            End If
            If (isDetailSetting = True) Or (IsJudgeCompStr = True) Then
                grpMeasureParamSettig.Visible = False
                grpReplaceGS.Visible = False
                grpGradeSetting.Visible = False
                grpMeasureExcute.Visible = False
                grpJudgeCondition.Visible = False
            Else
                grpMeasureParamSettig.Visible = True
                grpReplaceGS.Visible = True
                grpGradeSetting.Visible = True
                grpMeasureExcute.Visible = True
                grpJudgeCondition.Visible = True
            End If
        End If
        ' 割込みエラーメッセージの修正 2015.03.10
        If selectedTabIndex = 2 Then 'タブ3が選択された時
            imgMain.subNo = SUBNO_POINT
        End If

        '2013/02/27 校正用基準点を選択可能にする
        If selectedTabIndex = 3 Then 'タブ4が選択された時
            'グラフィックデータの読込
            GraphicDataLoad()
            ' With type 0 the standalone reference settings are reloaded and the reference
            ' figure's handle is drawn. With type 1 only the controls are refreshed. Any other
            ' value leaves this tab untouched apart from the graphic reload.
            If UnitDataN("VerRefSettingType") = 0 Then
                'スタンドアロンコード選択時
                RefreshVerRefControl()
                loadVerRefSettingTab()
                imgMain.DrawFigureHandle(referenceFigure)
            ElseIf UnitDataN("VerRefSettingType") = 1 Then
                'テンプレートマッチング選択時はテンプレート選択可能とする
                RefreshVerRefControl()
            End If
        End If

        If selectedTabIndex = 4 Then 'タブ5が選択された時
            'リストの選択状態をクリア
            Dim i As Integer
            ' Clears rows 1 to 35; row 0 is selected right after. This relies on RefreshList
            ' having created 36 rows.
            For i = 1 To 35
                listIndex.Items(i).Selected = False
                listIndex.Items(i).Focused = False
            Next
            'リストを選択状態にする(初期設定：1行目を選択)
            listIndex.Focus()
            listIndex.Items(0).Selected = True
            listIndex.EnsureVisible(0)
        End If
        imgMain.Refresh()
    End Sub

    '画面の初期設定
    Private Sub InitControl()
        imgMain.subNo = 10001
        imgMain.unitNo = unitNo
        imgMain.magnification = -1

        ' Links the region-setting control to the same image window that the tab handler moves
        ' between pages.
        figureRegionSetting.ImageWindow = imgMain

        '//// タブの初期設定 ////
        tabMenu1.Text = GetText("RegionSet")      '読取領域設定
        tabMenu2.Text = GetText("MeasureParam")   '検出パラメータ
        tabMenu3.Text = GetText("ResultParam")    '基準点補正
        tabMenu4.Text = GetText("OutputParam")    '結果登録

        'コンボボックスの初期化
        InitComboBox()

        'ボタン～の初期設定
        numTimeout.TransparentBackground = False
        ' Index 3 is a fixed default. It assumes InitComboBox has already filled at least four
        ' entries.
        cmbDispColor.SelectedIndex = 3

        '結果登録 -> 登録リストの初期設定 -> 
        With listIndex
            .Clear()
            .View = View.Details
            ' The two columns must exist before RefreshList, which renames Columns(0) and
            ' Columns(1) and fills SubItems(1).
            .Columns.Add(GetText("Index") + ".", 104, HorizontalAlignment.Center)
            .Columns.Add(GetText("CompStr"), 195, HorizontalAlignment.Center)
            .FullRowSelect = True

        End With

        Call RefreshList()

        '出力文字数範囲指定チェック
        If UnitDataN("outcharIOFlag") = 1 Then
            ' The range checkbox is enabled only when outcharIOFlag is 1. The range list box is
            ' enabled only when out_rng is also 1, so any other outcharIOFlag disables both.
            chkOutputRangeSpecify.Enabled = True
            If UnitDataN("out_rng") = 1 Then
                lbxOutputRangeSpecify.Enabled = True
            Else
                lbxOutputRangeSpecify.Enabled = False
            End If
        Else
            chkOutputRangeSpecify.Enabled = False
            lbxOutputRangeSpecify.Enabled = False
        End If
        If UnitDataN("countCharFlag") > 0 Then
            chkCharLength.Checked = True
            cmbCharLength.Enabled = True
            ' The stored flag is one-based against the combo. For example, countCharFlag 2 selects
            ' index 1, and 0 unchecks and disables it at index 0.
            cmbCharLength.SelectedIndex = UnitDataN("countCharFlag") - 1
        Else
            chkCharLength.Checked = False
            cmbCharLength.Enabled = False
            cmbCharLength.SelectedIndex = 0
        End If

        '総合評価設定
        If UnitDataN("errorOut") = 1 Then
            skbErrorMessage.Enabled = True
        Else
            skbErrorMessage.Enabled = False
        End If
        '文字列置換え
        If UnitDataN("replaceGS") = 1 Then
            skbReplaceString.Enabled = True
        Else
            skbReplaceString.Enabled = False
        End If
        cmbGradeType.SelectedIndex = UnitDataN("gradeSetting")
        vscJudgeGrade0NS.Enabled = True
        chkCodeQualityOutput.Enabled = True
        ' With setting 0 there is no score: the label reads "0.0" and the grade scroll and
        ' quality-output checkbox are disabled. With 1 or 2 the matching stored score is shown
        ' with one decimal, e.g. 3.46 becomes "3.5".
        If CInt(UnitDataN("gradeSetting")) = 0 Then
            lblIntegratedQualityScore.Text = "0.0"
            vscJudgeGrade0NS.Enabled = False
            chkCodeQualityOutput.Enabled = False
        ElseIf CInt(UnitDataN("gradeSetting")) = 1 Then
            lblIntegratedQualityScore.Text = UnitDataN("overallQualityISO15415").ToString("0.0")
        ElseIf CInt(UnitDataN("gradeSetting")) = 2 Then
            lblIntegratedQualityScore.Text = UnitDataN("overallQualityISOTR29158").ToString("0.0")
        End If
        '********GC追加 基準点補正の開始
        '基準点補正 -> 基準点登録 初期値設定
        ucbRefUnit.NothingString = getText("Nothing")
        tabRefPoint.Text = getText("RefPos")

        ' Reference controls are refreshed before ItemNo is assigned from refUnitNo, and the
        ' result display is refreshed after it.
        RefreshRefControl()

        '基準点補正設定タブの画像ユニットの設定
        ucbRefUnit.ItemNo = UnitDataN("refUnitNo")
        '登録した基準点の表示
        RefreshReferenceResult()

        ' 2013/02/05   校正用基準点の追加
        '基準点補正 -> 基準点登録 初期値設定
        ucbVerRefUnitA.NothingString = getText("Nothing")
        ucbVerRefUnitB.NothingString = getText("Nothing")
        ucbVerRefUnitC.NothingString = getText("Nothing")
        ucbVerRefUnitD.NothingString = getText("Nothing")
        tabVerRefPoint.Text = getText("VerRefPos")

        RefreshVerRefControl()

        '基準点補正設定タブの画像ユニットの設定
        ucbVerRefUnitA.ItemNo = UnitDataN("refAUnitNo")
        ucbVerRefUnitB.ItemNo = UnitDataN("refBUnitNo")
        ucbVerRefUnitC.ItemNo = UnitDataN("refCUnitNo")
        ucbVerRefUnitD.ItemNo = UnitDataN("refDUnitNo")
        '登録した基準点の表示
        RefreshVerReferenceResult()

        Call GraphicDataLoad()

        '登録した基準点の表示
        lvVerReferencePos.View = View.Details
        ' Width -1 lets WinForms size each column to its longest item text.
        lvVerReferencePos.Columns.Add(getText("ListColumn0"), -1, HorizontalAlignment.Left)
        lvVerReferencePos.Columns.Add(getText("ListColumn1"), -1, HorizontalAlignment.Left)
        Dim lvi1 As New ListViewItem()
        Dim lvi2 As New ListViewItem()
        Dim lvi3 As New ListViewItem()
        Dim lvi4 As New ListViewItem()
        lvi1.Text = getText("UpperLeft")
        ' Rows are added in the order A upper-left, B lower-left, C lower-right, D upper-right.
        ' UpdateTargetData rewrites Items(0) to Items(3) by this same order, so the four rows must
        ' stay in place.
        lvi1.SubItems.Add(UnitDataN("referencePosSXA") & "," & UnitDataN("referencePosSYA"))
        lvi2.Text = getText("LowerLeft")
        lvi2.SubItems.Add(UnitDataN("referencePosSXB") & "," & UnitDataN("referencePosSYB"))
        lvi3.Text = getText("LowerRight")
        lvi3.SubItems.Add(UnitDataN("referencePosSXC") & "," & UnitDataN("referencePosSYC"))
        lvi4.Text = getText("UpperRight")
        lvi4.SubItems.Add(UnitDataN("referencePosSXD") & "," & UnitDataN("referencePosSYD"))

        lvVerReferencePos.Items.Add(lvi1)
        lvVerReferencePos.Items.Add(lvi2)
        lvVerReferencePos.Items.Add(lvi3)
        lvVerReferencePos.Items.Add(lvi4)

        'コードモデルの初期設定
        Call ListRefresh()

        ' DropDownList restricts each combo to its listed entries, so the SelectedIndex values
        ' taken from the stores always refer to existing items.
        cmbDispColor.DropDownStyle = ComboBoxStyle.DropDownList
        cmbDMSize.DropDownStyle = ComboBoxStyle.DropDownList
        cmbDMShape.DropDownStyle = ComboBoxStyle.DropDownList
        cmbCodeColor.DropDownStyle = ComboBoxStyle.DropDownList
        cmbMirrorImage.DropDownStyle = ComboBoxStyle.DropDownList
        cmbCodeType.DropDownStyle = ComboBoxStyle.DropDownList
        cmbCharLength.DropDownStyle = ComboBoxStyle.DropDownList
        cmbRsFooter.DropDownStyle = ComboBoxStyle.DropDownList
        cmbRsHeader.DropDownStyle = ComboBoxStyle.DropDownList
        cmbGradeType.DropDownStyle = ComboBoxStyle.DropDownList
        '通信情報の表示を消す　20111007
        grpCommunicationOutput.Visible = False

        imgMain.Refresh()
    End Sub

    '教示実行ボタンの処理
    Private Sub btnTeaching_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTeaching.Click
        ' Clears teachingExcute, then reloads results and parameters so the reference point below
        ' is taken from the fresh analysis.
        UnitDataN("teachingExcute") = 0 '再検出フラグ（教示実行）
        Call detectionResultLoad()   '検出結果データの読込み
        Call detailDataLoad()   '検出パラメータデータの読込み
        ' The position and angle assignments are bracketed by StopChangeEvent True and False on
        ' each control. The flag must be reset afterward so that user edits behave normally again.
        stdsetRefPos.StopChangeEvent = True
        stdsetRefPos.PositionX = UnitDataN("referencePosX")   '基準点の初期値は解析結果から取得
        stdsetRefPos.PositionY = UnitDataN("referencePosY")
        stdsetRefPos.StopChangeEvent = False

        vscAngle.StopChangeEvent = True
        vscAngle.Value = UnitDataN("referencePosAngle")
        vscAngle.StopChangeEvent = False
        imgMain.Refresh()
    End Sub

    '位置決め再検出実行ボタンの処理
    Private Sub btnMeasureExcute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasureExcute.Click
        ' Clears autoMeasure and reloads results before testing Judge.
        UnitDataN("autoMeasure") = 0   '再検出フラグ（再検出実行）
        Call detectionResultLoad()   '検出結果データの読込み
        detailDataLoad()    '検出パラメータデータの読込み
        ' When the stored Judge value is -12 after the reload, a message box is shown; otherwise
        ' nothing more happens.
        If UnitDataN("Judge") = -12 Then
            FZ_CustomControl.MessageDialog.Show(getText("MeasErrorMsg1"), getText("MsgboxTitle"), MessageBoxButtons.OK)
            Exit Sub
        End If
    End Sub

    '詳細設定へ遷移
    Private Sub btnDetailedSetting_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetailedSetting.Click
        grpDetailsSetting.Location = New Point(13, 15)
        grpDetailsSetting.Visible = True
        grpMeasureParamSettig.Visible = False
        grpReplaceGS.Visible = False
        grpGradeSetting.Visible = False
        grpMeasureExcute.Visible = False
        grpJudgeCondition.Visible = False
        ' Rebuilds the size combo for the current shape before the detail panel is used.
        ' isDetailSetting keeps this view when the user leaves tab 1 and returns.
        Call DMSizeChange()
        isDetailSetting = True
    End Sub

    '詳細設定からの戻り処理
    Private Sub btnDetailedSettingBack_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetailedSettingBack.Click
        grpDetailsSetting.Visible = False
        grpMeasureParamSettig.Visible = True
        grpReplaceGS.Visible = True
        grpGradeSetting.Visible = True
        grpMeasureExcute.Visible = True
        grpJudgeCondition.Visible = True
        ' Clearing the flag makes the tab handler show the normal groups again on the next visit
        ' to tab 1.
        isDetailSetting = False
    End Sub

    Private Sub cmbDMShape_SelectedValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cmbDMShape.SelectedValueChanged
        '検出図形が正方形選択可の場合にはサイズコンボを変更
        Call DMSizeChange()
    End Sub
    '検出図形が矩形(正方形選択不可)の場合にはサイズコンボを変更
    Private Sub DMSizeChange()
        Dim i, j As Integer
        ' Branches on the stored dm_shape value, not the combo's own selection. Shape 0 gets one
        ' fixed, disabled entry with no DataIdent. Shape 1 gets squareMax entries bound to
        ' dm_squSize. Shape 2 gets six fixed entries when DMRE_Reading is 0, or rectangleMax
        ' entries when it is 1, both bound to dm_recSize. Any other combination leaves the combo
        ' unchanged.
        If UnitDataN("dm_shape") = 0 Then
            cmbDMSize.Items.Clear()
            Call cmbDMSize.BeginUpdate()
            Call cmbDMSize.Items.Add(getText("size0"))
            Call cmbDMSize.EndUpdate()
            cmbDMSize.DataIdent = ""
            cmbDMSize.DataType = FZ_CustomControl.DATATYPE.NORMAL
            ' Each branch sets DataType to NORMAL, which is why detailDataLoad does not restore
            ' cmbDMSize's type itself.
            cmbDMSize.SelectedIndex = 0
            cmbDMSize.Enabled = False
        ElseIf UnitDataN("dm_shape") = 1 Then
            cmbDMSize.Items.Clear()
            Call cmbDMSize.BeginUpdate()
            For i = 0 To squareMax - 1
                Call cmbDMSize.Items.Add(getText("square" & i))
            Next i
            Call cmbDMSize.EndUpdate()
            cmbDMSize.Enabled = True
            cmbDMSize.DataIdent = "dm_squSize"
            cmbDMSize.DataType = FZ_CustomControl.DATATYPE.NORMAL
            cmbDMSize.SelectedIndex = UnitDataN("dm_squSize")
        ElseIf UnitDataN("dm_shape") = 2 And UnitDataN("DMRE_Reading") = 0 Then
            cmbDMSize.Items.Clear()
            Call cmbDMSize.BeginUpdate()
            Call cmbDMSize.Items.Add(getText("rectangle0"))
            Call cmbDMSize.Items.Add(getText("rectangle1"))
            Call cmbDMSize.Items.Add(getText("rectangle2"))
            Call cmbDMSize.Items.Add(getText("rectangle3"))
            Call cmbDMSize.Items.Add(getText("rectangle4"))
            Call cmbDMSize.Items.Add(getText("rectangle5"))
            Call cmbDMSize.EndUpdate()
            cmbDMSize.Enabled = True
            cmbDMSize.DataIdent = "dm_recSize"
            cmbDMSize.DataType = FZ_CustomControl.DATATYPE.NORMAL
            cmbDMSize.SelectedIndex = UnitDataN("dm_recSize")
        ElseIf UnitDataN("dm_shape") = 2 And UnitDataN("DMRE_Reading") = 1 Then
            cmbDMSize.Items.Clear()
            Call cmbDMSize.BeginUpdate()
            For j = 0 To rectangleMax - 1
                Call cmbDMSize.Items.Add(getText("rectangle" & j))
            Next j
            Call cmbDMSize.EndUpdate()
            cmbDMSize.Enabled = True
            cmbDMSize.DataIdent = "dm_recSize"
            cmbDMSize.DataType = FZ_CustomControl.DATATYPE.NORMAL
            cmbDMSize.SelectedIndex = UnitDataN("dm_recSize")
        End If
    End Sub

    '結果登録リストの選択時処理
    Private Sub listIndex_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles listIndex.SelectedIndexChanged
        ' indexNo changes only while the list has focus and something is selected. Otherwise the
        ' DataIdent lines below rebind to the previous indexNo.
        If listIndex.FocusedItem Is Nothing Then
            Exit Sub
        End If
        If listIndex.Focused = True AndAlso listIndex.SelectedIndices.Count <> 0 Then
            indexNo = listIndex.SelectedIndices(0)
            '選択されたインデックスのコード内容をフィールドに反映
            lblIndex.Text = indexNo.ToString()
            skbResultCompString.TextString = listIndex.Items(indexNo).SubItems(1).Text
        End If
        ' Two-digit key, e.g. row 7 gives "compString07", which matches the keys RefreshList
        ' reads.
        skbResultCompString.DataIdent = "compString" & indexNo.ToString("00")
        btnResultCompString.DataIdent = "compString" & indexNo.ToString("00")
    End Sub

    '登録リストの更新
    Private Sub RefreshList()
        listIndex.Items.Clear()
        listIndex.Columns(0).Text = GetText("Index")     'リスト列名
        listIndex.Columns(1).Text = GetText("CompStr")   'リスト列名

        ' Creates 36 rows, 0 to 35, each with an empty second cell that is immediately filled from
        ' the matching compStringNN entry.
        For i As Integer = 0 To 35 Step 1
            Dim lvi As New ListViewItem(i.ToString) '行名
            lvi.SubItems.Add("")
            listIndex.Items.Add(lvi)
            listIndex.Items(i).SubItems(1).Text = UnitDataS("compString" & i.ToString("00")) 'コード名(文字列)
            '変数設定されていた場合、背景色を変更する
            If isVariableSet("compString" & i.ToString("00")) Then
                listIndex.Items(i).BackColor = Color.Cyan
            End If
        Next i
    End Sub

    '検出結果データの読込み
    Private Sub detectionResultLoad()
        lblReadStrNumOut.Text = Format(UnitDataN("decodeCharNum"), "0")
        lblCompStrOut.Text = UnitDataS("decodeCharStr")
        ' Same three-way score display as in InitControl. Values other than 0, 1 and 2 leave the
        ' label as it was.
        If CInt(UnitDataN("gradeSetting")) = 0 Then
            lblIntegratedQualityScore.Text = "0.0"
        ElseIf CInt(UnitDataN("gradeSetting")) = 1 Then
            lblIntegratedQualityScore.Text = UnitDataN("overallQualityISO15415").ToString("0.0")
        ElseIf CInt(UnitDataN("gradeSetting")) = 2 Then
            lblIntegratedQualityScore.Text = UnitDataN("overallQualityISOTR29158").ToString("0.0")
        End If
    End Sub

    '測定パラメータデータの読込み
    Private Sub detailDataLoad()


        numTimeout.Value = UnitDataN("timeout")

        ' Code colour, mirror image, shape and size take their SelectedIndex while DataType is
        ' STRING, and the first three are switched back to NORMAL afterward.
        cmbCodeColor.DataType = FZ_CustomControl.DATATYPE.STRING
        cmbMirrorImage.DataType = FZ_CustomControl.DATATYPE.STRING
        cmbDMShape.DataType = FZ_CustomControl.DATATYPE.STRING
        cmbDMSize.DataType = FZ_CustomControl.DATATYPE.STRING

        cmbCodeType.SelectedIndex = UnitDataN("code_type")
        cmbCodeColor.SelectedIndex = UnitDataN("code_color")             'コードカラーの表示レコード読込
        cmbGradeType.SelectedIndex = UnitDataN("gradeSetting")
        cmbMirrorImage.SelectedIndex = UnitDataN("mirrorimage")          '反転画像コンボボックス表示レコード読込
        ' A stored cell size of 0 is shown as "-". Otherwise it is shown with two decimals, e.g.
        ' 0.4 becomes "0.40".
        Dim dTemp As Double = UnitDataN("cell_size")
        If dTemp <> 0 Then
            lblCellSizeValue.Text = Format(dTemp, "0.00")
        Else
            lblCellSizeValue.Text = "-"
        End If
        cmbDMShape.SelectedIndex = UnitDataN("dm_shape")                 '検出図形(正方形/長方形)を示す変数
        ' Runs after the shape index is set so the size combo's list and binding match the stored
        ' shape.
        Call DMSizeChange()     '検出図形／サイズコンボの更新

        cmbCodeColor.DataType = FZ_CustomControl.DATATYPE.NORMAL
        cmbMirrorImage.DataType = FZ_CustomControl.DATATYPE.NORMAL
        cmbDMShape.DataType = FZ_CustomControl.DATATYPE.NORMAL

        imgMain.Refresh()
    End Sub

    Public Overrides Function UpdateTargetData() As Integer
        Call detectionResultLoad()   '検出結果データの読込み
        Call detailDataLoad()        '検出パラメータデータの読込み
        RefreshList()
        ' Relies on RefreshList having just rebuilt all 36 rows so that Items(indexNo) exists for
        ' the kept index.
        skbResultCompString.TextString = listIndex.Items(indexNo).SubItems(1).Text
        Call ListRefresh()
        RefreshReferenceResult()
        RefreshVerReferenceResult()

        vscVerRefPosXRefresh()
        vscVerRefPosYRefresh()


        '登録した基準点の表示
        Dim strVerRefX, strVerRefY As String

        strVerRefX = "referencePosSXA"
        strVerRefY = "referencePosSYA"
        ' Maps i 0 to 3 onto corners A to D in the row order built by InitControl, writing four
        ' decimals, e.g. 12.5 becomes "12.5000".
        For i As Integer = 0 To 3 Step 1
            If i = 0 Then
                strVerRefX = "referencePosSXA"
                strVerRefY = "referencePosSYA"
            ElseIf i = 1 Then
                strVerRefX = "referencePosSXB"
                strVerRefY = "referencePosSYB"

            ElseIf i = 2 Then
                strVerRefX = "referencePosSXC"
                strVerRefY = "referencePosSYC"
            ElseIf i = 3 Then
                strVerRefX = "referencePosSXD"
                strVerRefY = "referencePosSYD"
            End If
            lvVerReferencePos.Items(i).SubItems(1).Text = Format(UnitDataN(strVerRefX), "0.0000") & "," & Format(UnitDataN(strVerRefY), "0.0000")
        Next


        GraphicDataLoad()
        ' Same one-based mapping as InitControl, but only flags 0, 1 and 2 are handled; any other
        ' value leaves the checkbox and combo as they were.
        If UnitDataN("countCharFlag") = 0 Then
            chkCharLength.Checked = False
        ElseIf UnitDataN("countCharFlag") = 1 Then
            chkCharLength.Checked = True
            cmbCharLength.SelectedIndex = 0
        ElseIf UnitDataN("countCharFlag") = 2 Then
            chkCharLength.Checked = True
            cmbCharLength.SelectedIndex = 1
        End If

        ' Invalidate queues a repaint rather than painting at once as Refresh does.
        imgMain.Invalidate()
    End Function

    '結果登録リストコード名(文字列)入力コントロールの変更処理
    Private Sub skbResultCompString_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles skbResultCompString.ValueChanged
        ' Writes the edited text to both the visible row and the compStringNN store for the
        ' current indexNo.
        listIndex.Items(indexNo).SubItems(1).Text = skbResultCompString.TextString
        UnitDataS("compString" & indexNo.ToString("00")) = skbResultCompString.TextString
        ' Gives focus back to the list and reselects the row, since listIndex_SelectedIndexChanged
        ' updates indexNo only while the list is focused.
        listIndex.Focus()
        listIndex.Items(indexNo).Selected = True
    End Sub

End Class
