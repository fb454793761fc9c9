' Drives a classification settings dialog with a model-registration tab, a full-screen area tab
' and a teaching tab. On load it sets up the two image windows, localizes and bounds the controls,
' reads camera format and size, then fills the index list and model list. Registration state comes
' from a per-slot string of "1" flags read through GetUnitData(SUBNO_COMMON_REGION) and from
' per-slot numeric model flags. Both are cached in bFigureCheck and bModelCheck, and UpdateMessage
' turns them into the status text. Slot numbers use index*NumModel+model, and some unit-data
' writes add 1 when the page number is above 1.
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "プロパティ"

#End Region


#Region "フォームロード関連"
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Both windows get magnification -1 and the same unitNo, but different subNo values, so
        ' each shows different unit data.
        imgMain.magnification = -1
        imgModel.magnification = -1

        imgMain.unitNo = unitNo
        imgModel.unitNo = unitNo

        imgMain.subNo = SUBNO_COMMON
        imgModel.subNo = SUBNO_MODELMAGE

        figsetSetting.ImageWindow = imgMain

        ' InitControl must run before the bColorVGA test, because it is where bColorVGA can be set
        ' from the camera format and size.
        InitControl()

        tsbNormal.TabControl = tcNormal
        If bColorVGA Then
            rdoSou1.Enabled = True
            rdoKei1.Enabled = True
        Else
            rdoSou1.Enabled = True
            rdoKei1.Enabled = False
            ' Without a colour VGA camera only the CR search is offered, so the stored search mode
            ' is forced back to 0 to match.
            UnitDataN("searchMode") = 0
        End If

        ' InitControl clears listIndex, including its rows, so RefreshList must follow it to
        ' rebuild the rows before Items(0) is used below.
        RefreshList()

        RefreshModelList(0)

        grppnlRegister.Visible = False
        grppnlIndex.Visible = True
        grppnlIndex.Enabled = True
        imgMain.Visible = False
        imgModel.Visible = True

        grpPage.Visible = True

        btnEntry.Enabled = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False

        listIndex.Items(0).Focused = True
        listIndex.Items(0).Selected = True
        listModel.Items(0).Focused = True
        listModel.Items(0).Selected = True

        indexNo = 0
        modelNo = 0

        ' indexNo is 0 and modelNo is 0 here, so this stores 0. As a worked case, indexNo 37 with
        ' modelNo 2 would give 1*SELECTMODEL_DIVISION+2.
        Dim tmp As Integer = indexNo Mod 36
        UnitDataN("indexNoInPage") = tmp * SELECTMODEL_DIVISION + modelNo

        ' An empty second column in the first model row means nothing is registered there, so only
        ' Entry is enabled; otherwise Edit and Delete are enabled.
        If listModel.Items(0).SubItems(1).Text = "" Then
            btnEntry.Enabled = True
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        Else
            btnEntry.Enabled = False
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        End If

        ' bInit is set last, once every control holds its initial state.
        bInit = True

    End Sub

    ''' <summary>
    ''' インデックスリストのデータをリフレッシュする
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RefreshList()

        ' Rows are only created when the list is empty, so later calls just rewrite the count
        ' column of existing rows.
        If listIndex.Items.Count = 0 Then

            For j As Integer = 0 To NumIndex - 1
                Dim li As New System.Windows.Forms.ListViewItem(GetText("Index") & j.ToString)
                li.SubItems.Add("")
                listIndex.Items.Add(li)
            Next
        End If

        bRegist = False

        Dim strTmp As String = ""
        ' The string holds one character per index/model slot at position i*NumModel+j. It must be
        ' at least NumIndex*NumModel long, or the indexing below throws.
        GetUnitData(SUBNO_COMMON_REGION, strTmp)

        Dim cnt As Integer
        For i As Integer = 0 To NumIndex - 1

            cnt = 0
            For j As Integer = 0 To NumModel - 1
                ' With NumModel 8, index 2 model 3 is read from character 19. Each "1" adds to
                ' that index's count, and any "1" at all sets bRegist.
                If strTmp(i * NumModel + j) = "1" Then
                    cnt += 1
                    bRegist = True
                End If
            Next
            listIndex.Items(i).SubItems(1).Text = cnt.ToString

        Next

    End Sub

    'EOF Sub RefreshList


    'OKボタン
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' A nonzero checkMemory blocks OK: the message is shown and the dialog stays open with no
        ' DialogResult set.
        If UnitDataN("checkMemory") <> 0 Then

            Dim strMsg As String
            strMsg = GetText("MessageMemoryNG1") & vbCrLf & _
                        GetText("MessageMemoryNG2") & vbCrLf & _
                        GetText("MessageMemoryNG3") & vbCrLf & _
                        GetText("MessageMemoryNG4")
            Dim strCaption As String
            strCaption = GetText("MsgboxTitle")

            MessageDialog.Show(strMsg, strCaption, MessageBoxButtons.OK)

            Return

        End If

        Me.DialogResult = DialogResult.OK
        Me.Close()

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "タブ関連"

    ''' <summary>
    ''' タブページの切り替えイベント
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim nTabID As Integer
        nTabID = tcNormal.SelectedIndex

        If nTabID >= 0 Then
            ' Adding a control to another page's Controls moves it there, so the shared buttons,
            ' image window and tool strip follow whichever tab is selected.
            tcNormal.TabPages(nTabID).Controls.Add(btnOK)
            tcNormal.TabPages(nTabID).Controls.Add(btnCancel)
        End If

        tcNormal.TabPages(nTabID).Controls.Add(imgMain)

        tcNormal.TabPages(nTabID).Controls.Add(imgMainToolStrip)

        ' Tab 0 shows the model thumbnail window and the page group; the other tabs show the main
        ' image window instead.
        If nTabID = 0 Then
            imgMain.Visible = False
            imgModel.Visible = True
            grpPage.Visible = True
        Else
            imgMain.Visible = True
            imgModel.Visible = False
            grpPage.Visible = False
        End If

        '登録タブ

        If nTabID = 0 Then

            '既設定エリアに表示
            grppnlRegister.Controls.Add(figsetSetting)
            ' On the registration tab the figure setter sits inside the register panel and works
            ' on per-model figures.
            figsetSetting.DataIdent = "ModelRegist"
            figsetSetting.UnregisteredMessage = "#Unregistered"

            '全画面エリア
        ElseIf nTabID = 1 Then

            ' On the full-screen area tab the setter moves onto the page itself and allows only
            ' one figure. It is bound to slot 36*NumModel, which is past the per-model range used
            ' by the registration tab.
            tcNormal.TabPages(nTabID).Controls.Add(figsetSetting)
            figsetSetting.DataIdent = "areaFigureGroup"

            figsetSetting.DeleteDisable = False
            figsetSetting.FigureMax = 1
            figsetSetting.DataIdentNum_Figure = 36 * NumModel
            figsetSetting.OrNotEnabled = False
            figsetSetting.UnregisteredMessage = "#FullScreen"

        End If

        'ティーチングタブ

        If nTabID = 2 Then

            '判定詳細ウィンドウ
            imgMain.subNo = SUBNO_COMMON_JUDGE

        ElseIf nTabID = 1 Then

            '認識結果表示用ウィンドウ
            imgMain.subNo = SUBNO_COMMON_REGION

        Else
            imgMain.subNo = SUBNO_COMMON
        End If

        imgMain.Refresh()

    End Sub

    'EOF Event tcNormal_SelectedIndexChanged

#End Region

#Region "ローカル関数"

    ''' <summary>
    ''' コントロールの初期化処理
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub InitControl()

        Dim bVga As Boolean = False
        ' Image format 2 is the only case where bVga is set. bColorVGA also needs a 640x480 size,
        ' and this method only ever sets it to True, never back to False.
        UnitDataN("cameraColor") = GetImageFormat(0)
        If GetImageFormat(0) = 2 Then
            bVga = True
        End If

        coorsetPoint.CalibrationModeSupport = True
        coorsetPoint.ScrollModeSupport = True

        rdoDo.Text = GetText("Do")
        rdoUndo.Text = GetText("DoNot")

        grpTotalJudge.TitleText = GetText("Reflect")
        tabMenu4.Text = GetText("OutputParam")
        lblSerchX.Text = GetText("SearchX")
        lblSerchY.Text = GetText("SearchY")
        lblSerchAngle.Text = GetText("SearchAngle")
        lblSoukanTitle.Text = GetText("Correlation")
        grpJudgeCondition.TitleText = GetText("JudgeCond")
        tabMenu3.Text = GetText("MessureParam")
        tabMenu2.Text = GetText("RegionSet")

        btnEntry.Text = GetText("Regist")
        btnEdit.Text = GetText("Edit")
        btnDelete.Text = GetText("Delete")

        pnlModel.TitleText = GetText("SetModel")

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")


        figsetSetting.CautionMessage = GetText("Message1")
        tabMenu1.Text = GetText("ModelRegist")

        lblSearchMode1.Text = GetText("CullNum")
        lblSearchMode2.Text = GetText("CullNum")

        rdoSou1.Text = GetText("CR")
        rdoSou2.Text = GetText("CR")

        rdoKei1.Text = GetText("PT")
        rdoKei2.Text = GetText("PT")

        grpTurn1.TitleText = GetText("Rotation")
        grpTurn2.TitleText = GetText("Rotation")
        lblTurnRange1.Text = GetText("RotationAngle")
        lblTurnRange2.Text = GetText("RotationAngle")
        chkSerch1.Text = GetText("Robust")
        chkSubPix.Text = GetText("SubPix")
        lblSeido1.Text = GetText("Precision")
        lblSeido2.Text = GetText("Stability")
        lblHighSpeed1.Text = GetText("HighSp")
        lblHighSpeed1A.Text = GetText("HighSp")
        lblHighSpeed2.Text = GetText("HighSp")
        lblHighSeido1.Text = GetText("HighPrecision")
        lblHighSeido2.Text = GetText("Stab")
        lblAntei1.Text = GetText("Stability")

        lblStab.Text = GetText("Stab")

        lblCandidateLv.Text = GetText("CandidateLv")
        lblMeassurement.Text = GetText("MeasureMsg")

        btnMeassure.Text = GetText("Measure")

        lblChopAngle.Text = GetText("ChoppingAngle")

        grpPanelPage1.TitleText = GetText("ModelParam")
        grpPanelPage2.TitleText = GetText("ModelParam")
        GroupPanel3.TitleText = GetText("MeasureCond")

        grpPanelPage1.Location = New System.Drawing.Point(13, 15)
        grpPanelPage2.Location = New System.Drawing.Point(13, 15)
        grpPage.Location = New System.Drawing.Point(373, 505)
        lblMessage2.Text = GetText("Message4")

        Dim i As Integer
        For i = 0 To NumModel - 1
            listModel.Items(i).SubItems(0).Text = GetText("Model") & i
        Next

        clmModel.Text = GetText("Model")
        clmCenter.Text = GetText("Center")

        With listIndex
            ' Clear removes columns as well as rows, so both columns are re-added here.
            ' RefreshList writes counts into the second column.
            .Clear()

            .View = System.Windows.Forms.View.Details           '表示方式
            .Columns.Add(GetText("No") & ".", 115, Windows.Forms.HorizontalAlignment.Center)
            .Columns.Add(GetText("Count"), 48, Windows.Forms.HorizontalAlignment.Center)
            .FullRowSelect = True
        End With

        With limTurnRange
            .MinValue = -180
            .MaxValue = 180
            .DecimalDigits = 0
        End With

        With limCorr
            .MinValue = 0
            .MaxValue = 100
            .DecimalDigits = 0
        End With

        With limSerchX
            ' Search X and Y allow four decimals within ±99999.9999, while the angles are whole
            ' degrees in ±180.
            .MinValue = -99999.9999
            .MaxValue = 99999.9999
            .DecimalDigits = 4
        End With

        With limSerchY
            .MinValue = -99999.9999
            .MaxValue = 99999.9999
            .DecimalDigits = 4
        End With

        With limSerchAngle
            .MinValue = -180
            .MaxValue = 180
            .DecimalDigits = 0
        End With

        'カメラサイズを取得
        Dim nWidth As Integer
        Dim nHeight As Integer
        If GetImageSize(0, nWidth, nHeight) = 0 Then
            UnitDataN("cameraWidth") = nWidth
            UnitDataN("cameraHeight") = nHeight
            If bVga = True And nWidth = 640 And nHeight = 480 Then
                bColorVGA = True
            End If
        Else
            'カメラが繋がっていないときは虚構データをセット
            nWidth = 640
            nHeight = 480
            UnitDataN("cameraWidth") = nWidth
            UnitDataN("cameraHeight") = nHeight
        End If

        ' The model flags are loaded before UpdateMessage runs, because it reads both cached
        ' arrays.
        UpdateAllModelState()
        UpdateAllFigureState()

        UpdateMessage()

    End Sub

    ''' <summary>
    ''' インデックスパットを書き込む
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function UpdateTargetData() As Integer

        ' _updateFlag stays 1 while controls are being set from unit data and is reset to 0 only
        ' at the end of this method.
        _updateFlag = 1

        ' searchMode 0 shows the CR parameter page. Any other value shows the PT page, loaded with
        ' the stored start and end angles.
        If UnitDataN("searchMode") = 0 Then
            rdoSou1.Checked = True
            grpPanelPage1.Visible = True
            grpPanelPage2.Visible = False
        Else
            limTurnRange2.LowValue = UnitDataN("startAngle")
            limTurnRange2.UppValue = UnitDataN("endAngle")

            If UnitDataN("rotation") = 1 Then
                chkTurn2.Checked = True
            Else
                chkTurn2.Checked = False
            End If

            rdoKei2.Checked = True
            grpPanelPage1.Visible = False
            grpPanelPage2.Visible = True
            ' Whatever rotation held, the PT page's rotation box ends up checked and locked.
            chkTurn2.Checked = True
            chkTurn2.Enabled = False

        End If

        ' The CR page's rotation group is enabled only when the stored rotation value is exactly
        ' 1.
        If CInt(UnitDataN("rotation")) = 1 Then
            chkTurn1.Checked = True
            grpTurn1.Enabled = True
        Else
            chkTurn1.Checked = False
            grpTurn1.Enabled = False
        End If

        RefreshList()

        ' This needs a focused row in listIndex; the model list is rebuilt for that index.
        RefreshModelList(listIndex.FocusedItem.Index)

        ' Measured correlation, position and angle are shown with four decimals.
        lblMeasCorr.Text = Format(UnitDataN("correlation"), "0.0000")
        lblMeasX.Text = Format(UnitDataN("x"), "0.0000")
        lblMeasY.Text = Format(UnitDataN("y"), "0.0000")
        lblMeasAngle.Text = Format(UnitDataN("angle"), "0.0000")

        UpdateAllModelState()
        UpdateAllFigureState()

        UpdateMessage()

        imgModel.Refresh()

        _updateFlag = 0

    End Function

#End Region

#Region "既設定領域パーツ関連"

    ''' <summary>
    ''' 領域の新規登録ボタン押下
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub btnInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEdit.Click, btnEntry.Click

        ' Entry and Edit share this handler. Both switch the setter into edit mode on the selected
        ' slot, allowing up to 8 figures with OR/NOT enabled.
        figsetSetting.SwitchEditMode()

        figsetSetting.DeleteDisable = False
        figsetSetting.FigureMax = 8
        figsetSetting.OrNotEnabled = True
        ' With NumModel 8, index 1 model 3 gives slot 11, or 12 when the page number is above 1.
        ' The cached flag arrays below, in btnDelete_Click, are always indexed without this
        ' offset.
        If numPageNo.Value > 1 Then
            figsetSetting.DataIdentNum_Figure = indexNo * NumModel + modelNo + 1
        Else
            figsetSetting.DataIdentNum_Figure = indexNo * NumModel + modelNo
        End If

        grppnlRegister.Visible = True
        grppnlIndex.Visible = False
        grppnlIndex.Enabled = False
        imgMain.Visible = True

        imgModel.Visible = False
        grpPage.Visible = False
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click

        ' modelVector(4) is five zeros; writing it to the slot clears the stored figure.
        Dim modelVector(4) As Integer
        If numPageNo.Value > 1 Then
            SetUnitFigure(indexNo * NumModel + modelNo + 1, modelVector)
        Else
            SetUnitFigure(indexNo * NumModel + modelNo, modelVector)
        End If

        ' The cached flags are cleared directly, so the message and list refresh at once without
        ' rereading unit data.
        bFigureCheck(indexNo * NumModel + modelNo) = False
        bModelCheck(indexNo * NumModel + modelNo) = False

        UpdateMessage()

        RefreshModelList(indexNo)

        imgModel.Refresh()

        btnEntry.Enabled = True
        btnEdit.Enabled = False
        btnDelete.Enabled = False

    End Sub

    'モデルの登録状況を返す
    Private Function UpdateModelState(ByVal modelNo As Integer) As Boolean
        ' The parameter modelNo hides the form's field of the same name. The slot counts as
        ' registered only when the stored value is exactly 1.
        Dim bModel As Double
        GetUnitData(modelStateNo + modelNo, bModel)
        If bModel = 1 Then
            Return True
        Else
            Return False
        End If
    End Function

    Private Sub UpdateAllModelState()
        For i As Integer = 0 To NumIndex * NumModel - 1
            bModelCheck(i) = UpdateModelState(i)
        Next
    End Sub

    Private Sub UpdateAllFigureState()
        Dim strTmp As String = ""
        GetUnitData(SUBNO_COMMON_REGION, strTmp)
        For i As Integer = 0 To NumIndex * NumModel - 1
            ' Uses the same flag string and the same slot layout as RefreshList, one character per
            ' slot.
            If strTmp(i) = "1" Then
                bFigureCheck(i) = True
            Else
                bFigureCheck(i) = False
            End If
        Next
    End Sub

    Private Sub UpdateMessage()

        ' unreg is 0 when no slot has a figure and 1 when every slot with a figure also has a
        ' model. It is 2 at the first slot that has a figure but no model, which ends the scan so
        ' that state wins.
        Dim unreg As Integer = 0

        '未設定ありの場合は未設定を優先して表示
        For i As Integer = 0 To NumIndex * NumModel - 1
            If bFigureCheck(i) = True Then
                unreg = 1
                If bModelCheck(i) = False Then
                    unreg = 2
                    Exit For
                End If
            End If
        Next

        ' Only state 1 shows the regular-weight message with the second label; both other states
        ' show a bold red warning and hide it.
        If unreg = 0 Then
            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message1")
            lblMessage.Font = Me.fontBold
            lblMessage2.Visible = False
        ElseIf unreg = 1 Then
            lblMessage.ForeColor = Color.Black
            lblMessage.Text = GetText("Message3")
            lblMessage.Font = Me.fontRegular
            lblMessage2.Visible = True
        ElseIf unreg = 2 Then
            lblMessage.ForeColor = Color.Red
            lblMessage.Text = GetText("Message5")
            lblMessage.Font = Me.fontBold
            lblMessage2.Visible = False
        End If

    End Sub

#End Region

End Class
