' Sets up the form's controls on load, keeps the index list and its per-index model counts in step
' with unit data, and moves shared controls onto whichever tab is selected. On load, InitControl
' runs first to set captions, list columns, and camera format and size. RefreshList then fills the
' index list, and RefreshModelList fills the model list, before the first row of each is selected
' and the buttons are enabled by whether that model has a Center value. A tab change moves the
' OK/Cancel buttons, the main image and the zoom onto the new page, reconfigures figsetModel for
' that tab, and lets setImageSubNo pick the sub image to show. UpdateTargetData re-reads flags and
' list values from unit data, and listFlg is held True around programmatic list and text changes.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "IProsessControl実装部"


    ''' <summary>
    ''' フォームのロード処理
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        imgMain.magnification = -1
        imgModel.magnification = -1     'ScrollModeで親の大きさに合わせるために設定

        ' Both image windows share the form's unit number. imgModel gets a fixed sub number here,
        ' while imgMain's sub number is chosen later by setImageSubNo.
        imgMain.unitNo = unitNo
        imgModel.unitNo = unitNo
        imgModel.subNo = SUBNO_MODELIMAGE_MULT1

        'ズームコントロール初期設定
        zoomMain.ImageWindow = imgMain

        'モデル登録枠
        figsetModel.ImageWindow = imgMain

        'コントロールの初期化
        Call InitControl()

        tsbNormal.TabControl = tcNormal

        ' Must run before the Item(0) accesses below, because after InitControl clears listIndex
        ' the rows exist only once RefreshList adds them. The listModel Item(0) reads likewise
        ' depend on RefreshModelList(0) having added rows.
        Call Me.RefreshList()   ''List一覧の整合性を図る
        Call Me.RefreshModelList(0)  ''右上のModel一覧の整合性を図る

        ' listFlg stays True only while the two captions are assigned from code. They show the
        ' names stored under the "000" keys, matching index 0 and model 0 selected below.
        listFlg = True
        skbIndex.TextString = get_UnitDataS("IndexName000")
        skbModel.TextString = get_UnitDataS("ModelName000")
        listFlg = False

        grppnlIndex.Visible = True
        grppnlIndex.Enabled = True

        imgMain.Visible = False
        zoomMain.Visible = False
        imgModel.Visible = True
        grpPage.Visible = True

        btnEntry.Enabled = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False

        ' Selects the first row of both lists and resets indexNo and modelNo to 0, so the
        ' selection agrees with the captions set above.
        listIndex.Items.Item(0).Focused = True
        listIndex.Items.Item(0).Selected = True
        listModel.Items.Item(0).Focused = True
        listModel.Items.Item(0).Selected = True
        indexNo = 0
        modelNo = 0

        ' With indexNo just set to 0, pageNo is 0 and the stored indexNoInPage equals modelNo,
        ' which is 0. For indexNo 37 and modelNo 2, pageNo would be 1 and the stored value
        ' SELECTMODEL_DIVISION + 2.
        Dim pageNo As Integer = indexNo Mod 36
        Call set_UnitDataN("indexNoInPage", pageNo * SELECTMODEL_DIVISION + modelNo)

        ' SubItems(2) is the Center column added in InitControl. When it is empty, model 0 counts
        ' as unregistered and only Entry is enabled. Otherwise Edit, Delete and both point buttons
        ' are enabled and Entry is disabled. This overrides the three button states set just
        ' above.
        If listModel.Items.Item(0).SubItems.Item(2).Text = "" Then
            btnEntry.Enabled = True
            btnEdit.Enabled = False
            btnDelete.Enabled = False
            btnRefPoint.Enabled = False
            btnDetectPoint.Enabled = False
        Else
            btnEntry.Enabled = False
            btnEdit.Enabled = True
            btnDelete.Enabled = True
            btnRefPoint.Enabled = True
            btnDetectPoint.Enabled = True
        End If

        ' Leaves the form in its list view: the index panel and model image are shown, and the
        ' creation, figure, detail, color and display-setting groups and the return button are
        ' hidden.
        grppnlIndex.Visible = True

        grpModelCreate.Visible = False
        grpFigsetModel.Visible = False
        btnReturn.Visible = False
        grpModelDetail.Visible = False
        grpColorSet.Visible = False
        grpShowSetting.Visible = False

        imgModel.Visible = True
        imgMain.Visible = False

        ' Set last, so bInit becomes True only after every step of the load has run.
        bInit = True


    End Sub


    ''' <summary>
    ''' Runs in two stages. The first call adds NumIndex rows holding a number, a name and an empty
    ''' count. Every call then recounts the registered models per index from the string read under
    ''' unit data 10002, and sets bRegist if any model is registered at all.
    ''' </summary>
    Private Sub RefreshList()
        Dim iIndex As Integer
        Dim it As ListViewItem
        Dim modelIndex As Integer
        Dim IndexString As String
        Dim registFlags As String = ""
        Dim cnt As Integer

        ' Rows are created only while the list is empty, so later calls update the existing rows
        ' in place. Row texts come out as " 0", " 1" and so on.
        If Me.listIndex.Items.Count = 0 Then
            ''一旦個数分、空の項目を追加しておく
            For iIndex = 0 To NumIndex - 1
                it = New ListViewItem
                Me.listIndex.Items.Add(it)
                Me.listIndex.Items.Item(iIndex).Text = " " & iIndex
                IndexString = get_UnitDataS("IndexName" & iIndex.ToString("000"))
                it.SubItems.Add(IndexString)
                it.SubItems.Add("")
            Next iIndex
        End If

        bRegist = False
        listFlg = True
        ' The flag string is read index-major, with one character per model. Its length must be at
        ' least NumIndex*NumModel, or the indexing below throws.
        Call GetUnitData(10002, registFlags)

        For iIndex = 0 To NumIndex - 1
            cnt = 0

            For modelIndex = 0 To NumModel - 1
                ' Character iIndex*NumModel+modelIndex marks one model. For example, with NumModel
                ' 4, index 2 model 1 is character 9, and a "1" there adds 1 to index 2's count.
                If registFlags(iIndex * NumModel + modelIndex) = "1" Then
                    cnt = cnt + 1
                    bRegist = True
                End If
            Next

            listIndex.Items(iIndex).SubItems(2).Text = cnt.ToString
            ' The string value is converted to Boolean implicitly, so "True" or "False" work, and
            ' a string that cannot be converted throws InvalidCastException.
            listIndex.Items(iIndex).Checked = get_UnitDataS("exeSearch" & iIndex.ToString("000"))
        Next iIndex
        listFlg = False
    End Sub


    ''' <summary>
    ''' DialogResult is set before Close so that a caller using ShowDialog receives OK. The Cancel
    ''' handler below mirrors this with Cancel.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub


    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' 選択フォーカスが色彩設定タブから移動していた場合にコントロールを色彩設定から消し去る
    ''' 色彩設定タブをアクティブにしていた場合に登録形状をコントロールする枠を追加
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim nSelectTab As Integer


        ' SelectedIndex is -1 when no tab is selected.
        nSelectTab = tcNormal.SelectedIndex

        If nSelectTab >= 0 Then
            ' A control has only one parent, so adding it to the selected page's Controls moves it
            ' from the previous page. In this way the single OK/Cancel pair, imgMain and zoomMain
            ' follow the active tab.
            tcNormal.TabPages.Item(nSelectTab).Controls.Add(btnOK)
            tcNormal.TabPages.Item(nSelectTab).Controls.Add(btnCancel)
        End If

        tcNormal.TabPages(nSelectTab).Controls.Add(imgMain)
        tcNormal.TabPages(nSelectTab).Controls.Add(zoomMain)

        ' The model tab with the index panel visible shows the model image and page group. Every
        ' other case shows the main image and zoom.
        If nSelectTab = TAB_MODEL And grppnlIndex.Visible Then
            imgMain.Visible = False
            zoomMain.Visible = False
            imgModel.Visible = True
            grpPage.Visible = True
        Else
            imgMain.Visible = True
            zoomMain.Visible = True
            imgModel.Visible = False
            grpPage.Visible = False
        End If

        ' In this branch figsetModel sits inside grpFigsetModel. When the index panel is hidden,
        ' up to 8 figures are allowed, and the ident number is indexNo*NumModel+modelNo, plus 1
        ' when numPageNo is above 1. For example, with NumModel 4, indexNo 2 and modelNo 1, it is
        ' 9 on page 1 and 10 on later pages.
        If nSelectTab = TAB_MODEL Then
            grpFigsetModel.Controls.Add(figsetModel)

            If grppnlIndex.Visible = False Then
                figsetModel.FigureMax = 8
                figsetModel.OrNotEnabled = True

                If numPageNo.Value > 1 Then
                    figsetModel.DataIdentNum_Figure = indexNo * NumModel + modelNo + 1
                Else
                    figsetModel.DataIdentNum_Figure = indexNo * NumModel + modelNo

                End If

            End If

            figsetModel.DataIdent = ""
            figsetModel.UnregisteredMessage = "#Unregistered"

        ElseIf nSelectTab = TAB_REGION Then

            ' On the region tab, figsetModel is moved onto the page itself and limited to one
            ' figure. Its ident number is 36*NumModel, which is 144 when NumModel is 4.
            tcNormal.TabPages(nSelectTab).Controls.Add(figsetModel)
            figsetModel.Visible = True
            figsetModel.FigureMax = 1
            figsetModel.DataIdentNum_Figure = 36 * NumModel
            figsetModel.OrNotEnabled = False
            figsetModel.DataIdent = "areaFigure180"
            figsetModel.UnregisteredMessage = "#FullScreen"
            figsetModel.CautionMessage = ""

        End If

        ' Runs after the controls are moved, so imgMain is already on the new page when its sub
        ' number changes.
        Call setImageSubNo()

        If nSelectTab = TAB_MEAS Then
            Call Me.memoryErrorDisp()
        End If

        imgMain.Refresh()


    End Sub

    ''' <summary>
    ''' 表示するサブ画像を選択する
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub setImageSubNo()
        ' The cases go by tab position 0 to 3, not by the TAB_ constants used in the handler
        ' above.
        Select Case tcNormal.SelectedIndex
            Case 0  ''モデル登録
                Dim subNo As Integer

                '入力画像を取得
                If get_UnitDataN("inputType") = 0 Then    ''オフラインのとき
                    subNo = SUBNO_OFFSET
                Else
                    subNo = 100002
                End If

                ' In detail view the edge offset is added, and the two registered-model overlays
                ' are skipped.
                If modelDetailView Then
                    subNo = subNo + SUBNO_MODELEDGE
                End If

                imgMain.subNo = subNo
                If Not modelDetailView Then
                    'サブ1、サブ2モデルを左上に表示
                    If chkImageKind.Checked Then
                        ' The checkbox states come from searchModelImage and searchSubModelImage
                        ' in UpdateTargetData.
                        imgMain.subNo = imgMain.subNo + SUBNO_MODELREGISTORED1
                    End If
                    If chkImageKind2.Checked Then
                        imgMain.subNo = imgMain.subNo + SUBNO_MODELREGISTORED2
                    End If
                End If

                ' These two flags replace the whole value rather than add to it. refPointFlag is
                ' tested last, so it wins when both flags are set.
                If detectPointFlag Then
                    imgMain.subNo = 100006
                End If
                If refPointFlag Then
                    imgMain.subNo = 100007
                End If

            Case 1  ''出力座標設定
                imgMain.subNo = SUBNO_OFFSET

            Case 2  ''判定条件設定
                ' The sub number for the judge condition tab follows whether the detail condition
                ' group is visible.
                If Not grpDetailCondition.Visible Then
                    imgMain.subNo = 100016
                Else
                    imgMain.subNo = 100032
                End If

            Case 3  ''計測パラメータ
                imgMain.subNo = SUBNO_OFFSET
            Case Else
                imgMain.subNo = SUBNO_OFFSET

        End Select

        imgMain.Refresh()

    End Sub


    ''' <summary>
    ''' 全体コントロールの初期化
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()
        ' cameraColor becomes True only when image format 2 is reported, and it is used only in
        ' the VGA test below.
        Dim cameraColor As Boolean

        'タブコントロール以下の表示部品の初期化
        coorsetPoint.CalibrationModeSupport = True
        coorsetPoint.ScrollModeSupport = True

        rdoDo.Text = GetText("Do")
        rdoUndo.Text = GetText("DoNot")
        grpTotalJudge.TitleText = GetText("Reflect")
        tabMenu4.Text = GetText("OutputParam")

        lblSerchX.Text = GetText("SearchX")
        lblSerchY.Text = GetText("SearchY")
        lblSerchAngle.Text = GetText("SearchAngle")

        grpJudgeCondition.TitleText = GetText("JudgeCond")
        tabMenu3.Text = GetText("MessureParam")

        'タブコントロール以下の表示部品の初期化

        tabMenu2.Text = GetText("RegionSet")

        btnEntry.Text = GetText("ModelRegist")
        btnEdit.Text = GetText("Edit")
        btnDelete.Text = GetText("Delete")
        pnlModel.TitleText = GetText("SetModel")

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")

        figsetModel.CautionMessage = GetText("Message1") '設定は必ず２点以上必ず設定してください

        '全体モデル登録

        tabMenu1.Text = GetText("ModelRegist")

        '全体モデル登録
        lblRegInfo.Text = GetText("RegistInfo")
        lblNo.Text = GetText("No") & " ： "
        lblTurnRange1.Text = GetText("RotationAngle")
        lblCandidateLv.Text = GetText("CandidateLv")
        lblMeassurement.Text = GetText("MeasureMsg")
        btnMeassure.Text = GetText("Measure")
        GroupPanel3.TitleText = GetText("MeasureCond")

        ' Fixed position for the page group, which Load and tab changes show or hide.
        grpPage.Location = New Point(373, 505)

        lblMessage.Text = GetText("Message3")
        lblMessage2.Text = GetText("Message4")
        lblIndex.Text = GetText("lblIndex")  ''項目一覧
        lblModel.Text = GetText("lblModel")  ''モデル一覧
        lblOutSide.Text = GetText("OutSide")
        lblMidSide.Text = GetText("MidSide")
        lblOutLen.Text = GetText("Len")
        lblMidLen.Text = GetText("Len")
        btnReturn.Text = GetText("ReturnSetting")
        skbIndex.Caption = GetText("lblIndex")
        skbModel.Caption = GetText("lblModel")
        ''リストビュー
        With listModel
            ' Clear removes both columns and items, so the columns are added afresh on each call
            ' instead of piling up. On listIndex, this also empties the rows that RefreshList then
            ' rebuilds.
            .Clear()
            .View = View.Details ' アイテムを詳細表示表示にセット

            ' ヘッダー設定
            .Columns.Add(GetText("No") & ".", 40, HorizontalAlignment.Left)
            .Columns.Add(GetText("Model"), 62, HorizontalAlignment.Left)
            ' This third column is the one Load reads to decide whether model 0 is registered.
            .Columns.Add(GetText("Center"), 70, HorizontalAlignment.Left)

            '行選択にする
            .FullRowSelect = True
        End With

        ' ヘッダー設定
        With listIndex
            .Clear()
            .View = View.Details ' アイテムを詳細表示表示にセット

            ' The row check boxes are filled from the exeSearch keys in RefreshList and
            ' UpdateTargetData.
            .CheckBoxes = True ' チェックボックス付きにセット

            '" No "
            .Columns.Add(GetText("No") & ".", 50, HorizontalAlignment.Center)
            '項目
            .Columns.Add(GetText("Index"), 118, HorizontalAlignment.Left)
            'モデル数
            .Columns.Add(GetText("Count"), 48, HorizontalAlignment.Center)

            '行選択にする
            .FullRowSelect = True
        End With


        btnDetectPoint.Text = GetText("DetectionPoint")
        btnRefPoint.Text = GetText("RefPos")

        cameraColor = False
        '2010.02.16 Purpose:カメラの撮像フォーマットを設定する。
        Call Me.set_UnitDataN("cameraColor", GetImageFormat(0))
        ' Format value 2 is the only one treated as color.
        If GetImageFormat(0) = 2 Then
            cameraColor = True
        End If


        grpShowSetting.Visible = False
        Dim colWidth As Integer
        Dim colHeight As Integer

        figsetModel.DataIdentNum_Figure = 0
        figsetModel.FigureMax = 8

        '2010.02.16 Purpose:カメラの画像サイズを設定する。
        If GetImageSize(0, colWidth, colHeight) = 0 Then

            ' A return of 0 means the size was read. bColorVGA is set only for color at 640x480,
            ' and the fallback branch never sets it.
            Call set_UnitDataN("cameraWidth", colWidth)
            Call set_UnitDataN("cameraHeight", colHeight)

            ''カラー記録でVGAの場合
            If cameraColor = True And colWidth = 640 And colHeight = 480 Then
                bColorVGA = True
            End If
        Else
            '2010.02.16 Purpose:カメラの撮像サイズの取得に失敗した場合、
            '                                                   デフォルトの値を設定する。
            colWidth = 640
            colHeight = 480
            Call set_UnitDataN("cameraWidth", colWidth)
            Call set_UnitDataN("cameraHeight", colHeight)
        End If

        tsbNormal.TabControl = tcNormal


        ' After this line figsetModel's caution text is empty, replacing the Message1 text
        ' assigned above.
        figsetModel.CautionMessage = ""


        'タブコントロール以下の表示部品の初期化
        coorsetPoint.CalibrationModeSupport = True
        coorsetPoint.ScrollModeSupport = True

        grpRefPoint.Visible = False
        grpDetectPoint.Visible = False

        '単位選択にない項目の表記
        ucbRefUnit.NothingString = GetText("Nothing")
        ucbDetUnit.NothingString = GetText("Nothing")

        'コントロールの使用可不可の設定

        SetControlStatus()

        ' The detail and color groups take grpInputType's position, and the detail condition group
        ' takes GroupPanel3's, so each set overlaps at one spot.
        grpModelDetail.Location = grpInputType.Location
        grpColorSet.Location = grpInputType.Location
        grpColorSet.Visible = False
        grpDetailCondition.Location = GroupPanel3.Location

        ' DropDownList lets the user only pick listed items, with no typed text.
        cmbMaskSize.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxEx1.DropDownStyle = ComboBoxStyle.DropDownList

    End Sub

    ''' <summary>
    ''' Reloads the control states from unit data. Nothing is assigned to the result, so it returns
    ''' 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer

            Dim flagValue As Double

            Call GetUnitData("changeSize", flagValue)
            ' For changeSize and rotation, 0 disables the matching limit control.
            If flagValue = 0 Then
                limScale.Enabled = False
            Else
                limScale.Enabled = True
            End If

            Call GetUnitData("rotation", flagValue)
            If flagValue = 0 Then
                limTurnRange.Enabled = False
            Else
                limTurnRange.Enabled = True
            End If

            Call GetUnitData("edgeLevelMeasAuto", flagValue)
            ' The Auto flags work the other way round: 0 enables the manual slider or value, and a
            ' nonzero value disables it.
            If flagValue = 0 Then
                sldEdgeLevelMeas.Enabled = True
            Else
                sldEdgeLevelMeas.Enabled = False
            End If

            Call GetUnitData("edgeLevelModelAuto", flagValue)
            If flagValue = 0 Then
                sldEdgeLevelModel.Enabled = True
            Else
                sldEdgeLevelModel.Enabled = False
            End If

            Call GetUnitData("candidateLevelRoughAuto", flagValue)
            If flagValue = 0 Then
                valCandidateLvRough.Enabled = True
            Else
                valCandidateLvRough.Enabled = False
            End If


            Call GetUnitData("changeSize", flagValue)
            If flagValue = 0 Then
                limScale.Enabled = False
            Else
                limScale.Enabled = True
            End If


            ' These checkbox states feed the overlay additions in setImageSubNo.
            Call GetUnitData("searchModelImage", flagValue)
            If flagValue = 0 Then
                chkImageKind.Checked = False
            Else
                chkImageKind.Checked = True
            End If

            Call GetUnitData("searchSubModelImage", flagValue)
            If flagValue = 0 Then
                chkImageKind2.Checked = False
            Else
                chkImageKind2.Checked = True
            End If

            btnImageDetail.Focus()

            Call Me.RefreshRefControl()

            ' detSettingType 0 shows the position group. Any other value shows the unit selection
            ' group instead.
            If get_UnitDataN("detSettingType") = 0 Then
                grpPos.Visible = True
                grpDetUnit.Visible = False
            Else
                grpPos.Visible = False
                grpDetUnit.Visible = True
            End If

            ucbRefUnit.ItemNo = get_UnitDataN("refUnitNo")
            ucbDetUnit.ItemNo = get_UnitDataN("detUnitNo")

            Call RefreshReferenceResult()

            listFlg = True

            Dim i As Integer

            ' Refreshes each row's name and check state.
            For i = 0 To NumIndex - 1
                listIndex.Items(i).SubItems(1).Text = get_UnitDataS("IndexName" & i.ToString("000"))
                listIndex.Items(i).Checked = get_UnitDataS("exeSearch" & i.ToString("000"))

                ' A row is painted cyan when its exeSearch key is named in inputAssignment. With
                ' UseItemStyleForSubItems False, the color applies to the first cell only.
                If isVariableSet("exeSearch" & i.ToString("000")) Then
                    listIndex.Items(i).UseItemStyleForSubItems = False
                    listIndex.Items(i).BackColor = Color.Cyan
                Else
                    listIndex.Items(i).UseItemStyleForSubItems = True
                    listIndex.Items(i).BackColor = Color.Transparent
                End If
            Next

            ' indexNo must lie within 0 to NumIndex-1 for this lookup.
            skbIndex.TextString = listIndex.Items(indexNo).SubItems(1).Text

            listFlg = False

            SetChkSubPixEnable()    'sub画素検出適用の有効無効を切り替える
            SetSubPixelLevelEnable()    'sub画素検出適用の有効無効を切り替える
            RefreshMeasureResult()      '計測結果の表示

    End Function

#End Region

    ''' <summary>
    ''' オーバルの検査可否を判定する条件式
    ''' </summary>
    ''' <param name="Ident">オーバル検査</param>
    ''' <remarks>変数の定義条件で書き換ええること</remarks>
    Private Function isVariableSet(ByVal Ident As String) As Boolean

        ' inputAssignment is split on ";" into entries, and each entry is split on ":". The result
        ' is True when the part before the first colon exactly matches Ident, including case. For
        ' example, "exeSearch003:x;a:b" gives True for exeSearch003. An entry without a colon is
        ' compared as a whole.
        Dim VariableCondition As String = ""
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "inputAssignment", VariableCondition)
        Dim SplitString As String() = VariableCondition.Split(";")
        Dim m_VariableName As String = ""
        Dim SplitAssignment As String()

        For Each m_VariableName In SplitString
            SplitAssignment = m_VariableName.Split(":")
            If SplitAssignment(0) = Ident Then

                Return True
            End If
        Next

        Return False
    End Function


End Class
