' Handles the model-registration tab of a partial form. When the figure-setting control reports a
' finished figure, the stored figure is compared with the drawn one; the drawn figure is kept, or
' the stored one is put back and a message shown, and state that depends on registration is reset.
' Other handlers switch panels between the list view, figure editing, model detail, color setting,
' reference point and detection point. They also page through models, write list edits back to the
' unit, and flag that the model must be re-registered after a parameter changes. Most handlers key
' unit data by the flat model number indexNo * NumModel + modelNo, and listFlg stops list events
' from writing while it is set.
Option Explicit On
Imports ProcItemForm
Imports FZ_CustomControl
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "サイズ処理"
    ''' <summary>
    ''' Acts only on tab 0, where it restores the figure-editing layout: the index panel is hidden
    ''' and disabled, and the main image and zoom are shown. chkImageKind takes the place of
    ''' chkShowInputImage, and chkImageKind2 goes 22 px below it. grpShowSetting then ends 30 px
    ''' below chkImageKind2's top. For example, with chkShowInputImage at Y=20, chkImageKind2 lands
    ''' at Y=42 and the group height becomes 72. Other tab indexes do nothing.
    ''' </summary>
    Private Sub figsetModel_FigureCanceled(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetModel.FigureCanceled
        Select Case tcNormal.SelectedIndex()

            Case 0

                grppnlIndex.Enabled = False
                grppnlIndex.Visible = False
                grpShowSetting.Visible = True
                grpFigsetModel.Visible = True
                figsetModel.Visible = True
                grpModelDetail.Visible = False
                grpColorSet.Visible = False
                grpModelCreate.Visible = False
                chkShowInputImage.Visible = False
                chkImageKind.Location = chkShowInputImage.Location
                chkImageKind2.Location = New Point(chkShowInputImage.Location.X, chkShowInputImage.Location.Y + 22)
                grpShowSetting.Height = chkImageKind2.Location.Y + 30
                btnReturn.Visible = True
                imgMain.Visible = True
                zoomMain.Visible = True
                imgModel.Visible = False
                grpPage.Visible = False

            Case 1

        End Select
    End Sub

    ''' <summary>
    ''' Acts only on tab 0. It checks the new figure against the unit, updates the
    ''' pending-registration flags, and clears reference, edge-threshold and sub-pixel state that
    ''' depends on the old model.
    ''' </summary>
    Private Sub figsetModel_FigureChanged(ByVal sender As Object, ByVal e As EventArgs) Handles figsetModel.FigureChanged
        Select Case tcNormal.SelectedIndex()
            Case 0

                ' The figure number passed on pages after the first is one higher than the flat
                ' model number. With NumModel 10, indexNo 2 and modelNo 3, figure 23 is checked on
                ' page 1 and figure 24 on later pages. bRegistCheck and autoReference below always
                ' use the unshifted 23.
                If numPageNo.Value > 1 Then
                    Call CheckFigureRegisterModel(indexNo * NumModel + modelNo + 1)
                Else
                    Call CheckFigureRegisterModel(indexNo * NumModel + modelNo)
                End If
                ' Clears this model's pending flag before RegistCheck decides whether the
                ' "registered" message can be shown.
                bRegistCheck(indexNo * NumModel + modelNo) = False
                Call RegistCheck()
                UnitDataN("autoReference") = indexNo * NumModel + modelNo

                UnitDataN("inputTypeFlag") = 0  '登録フラグクリア

                '参照点をクリアする。
                Call resetRefPoints()
                '参照点結果をクリアする。
                Call RefreshReferenceResult()

                'モデルエッジのしきい値をクリア
                resetEdgeLevelModel()
                'モデル登録時にエッジ強調レベルをリセットする(自動設定を実行中の時のみ）
                resetSubPixelLevel()

                ' With no figure drawn, or when the unit reports the model data as invalid, the
                ' control goes back to edit mode so the user keeps editing. Otherwise the warning
                ' labels and caution text set by registerModelMessage are cleared.
                If figsetModel.FigCount = 0 Then
                    figsetModel.SwitchEditMode()
                ElseIf checkModelData() = False Then
                    figsetModel.SwitchEditMode()
                Else
                    lblModelRegWarnMsg.Visible = False
                    lblModelRegWarnMsg2.Visible = False
                    figsetModel.CautionMessage = ""
                End If

                imgModel.Refresh()


            Case 1

        End Select
    End Sub
    ''' <summary>
    ''' Turns the unit's "checkModelData" value into a Boolean: True when that value holds as a
    ''' condition, False otherwise. CheckFigureRegisterModel and figsetModel_FigureChanged both rely
    ''' on it.
    ''' </summary>
    Private Function checkModelData() As Boolean
        Dim result As Boolean
        If UnitDataN("checkModelData") Then
            result = True
        Else
            result = False
        End If
        Return (result)
    End Function

    '*******************************************************
    '*　機能：現在のFIGSETコントロールの座標とモデル登録座標を比較（ピクセル数比較）
    '*　機能：一緒なら登録、異なれば元に戻す
    '*　引数：figureNo --> 登録する図形番号
    '*******************************************************
    Private Sub CheckFigureRegisterModel(ByVal figureNo As Integer)
        ' figureData2 holds the figure now drawn in the control, and figureData1 holds the figure
        ' stored in the unit under figureNo. Both arrays start with one element before their Get
        ' calls fill them.
        Dim figureData1() As Integer
        Dim figureData2() As Integer
        Dim dataIndex As Integer
        Dim dataSize As Integer
        Dim pixNumMem As Integer
        Dim pixNumFig As Integer
        Dim figType As Integer
        Dim ret As Boolean = True

        ReDim figureData2(0)                '現在のFIGSET座標
        Call figsetModel.GetFigureData(figureData2)    '現在のFIGSET座標

        ReDim figureData1(0)                '登録座標
        Call GetUnitFigure(figureNo, figType, figureData1)  '保存座標

        ' Only the low 16 bits of element 0 are taken as the count. Any upper bits of element 0
        ' still take part in the element-by-element comparison below.
        pixNumFig = figureData2(0) And &HFFFF
        pixNumMem = figureData1(0) And &HFFFF

        '域数が同じでなければエラー
        If pixNumFig = pixNumMem Then
            '座標配列数を求める
            dataSize = Math.Ceiling(pixNumMem / 4)
            '座標data
            For dataIndex = 0 To dataSize - 1
                If figureData2(dataIndex) <> figureData1(dataIndex) Then
                    ret = False
                    Exit For
                End If
            Next dataIndex
        Else
            ret = False
        End If
        '図形座標一致かつ2000モデルでない
        If ret = True Then
            ' A figure that matches is still rejected when the unit reports the model data as
            ' invalid.
            ret = checkModelData()
        End If
        '2000モデルの場合
        If ret = True Then
            ' A zero subPixelAvailable only produces a warning. ret is unchanged, so the figure is
            ' still kept.
            Dim subPixelAvailable As Integer
            subPixelAvailable = UnitDataN("subPixelAvailable")
            '不足している場合
            If subPixelAvailable = 0 Then
                Dim msg As String
                Dim title As String
                msg = GetText("MessageHighPrecModelError1") + vbNewLine + GetText("MessageHighPrecModelError2") + vbNewLine + GetText("MessageHighPrecModelError3") + vbNewLine + GetText("MessageHighPrecModelError4") + vbNewLine + GetText("MessageHighPrecModelError5") + vbNewLine + " "
                title = GetText("MsgboxTitleWarning")
                Dim cre As DialogResult
                cre = MessageDialog.Show(msg, title, MessageBoxButtons.OK)
            End If

        End If
        '上のエラー
        If ret = False Then
            '元に戻す
            Dim setRet As Integer
            ' On a mismatch or invalid data, the unit's registration result is read first. The
            ' stored figure is then written back into the control, so the drawing returns to the
            ' last registered shape.
            setRet = UnitDataN("modelRegistorResult")
            Call figsetModel.SetFigureData(figureData1)
            ' modelRegistorResult picks the message. ERROR_MEMORY and ERROR_2000MODEL each have their own
            ' text, and any other value gets the general registration error.
            If setRet = ERROR_MEMORY Then
                Dim msg As String
                Dim title As String
                msg = GetText("MessageModelErrorMemory1") + vbNewLine + GetText("MessageModelErrorMemory2") + vbNewLine + GetText("MessageModelErrorMemory3") + vbNewLine + GetText("MessageModelErrorMemory4")
                title = GetText("MsgboxTitle")
                Dim cre As DialogResult
                cre = MessageDialog.Show(msg, title, MessageBoxButtons.OK)
            ElseIf setRet = ERROR_2000MODEL Then
                Dim cre As DialogResult
                cre = MessageDialog.Show(GetText("MessageSize2000ModelError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            Else
                Dim cre As DialogResult
                cre = MessageDialog.Show(GetText("MessageModelRegisterError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)

            End If
        End If
        ' Runs on every outcome, so the sub-pixel checkbox always follows the unit's current
        ' subPixelAvailable.
        Call SetChkSubPixEnable()
    End Sub

    '*******************************************************
    '*　機能：現在のFIGSETコントロールの座標とモデル登録座標を比較（ピクセル数比較）
    '*　機能：一緒なら登録、異なれば元に戻す
    '*　引数：figureNo --> 登録する図形番号
    '*******************************************************
    Private Sub CheckFigureRegisterRegion(ByVal figureNo As Integer)
        ' Uses the same count and element comparison as CheckFigureRegisterModel, but skips the
        ' model-validity and sub-pixel checks. On any mismatch it restores the stored figure and
        ' shows a single region error. The two figures are read in the reverse order, which does
        ' not affect the comparison.
        Dim figureData1() As Integer
        Dim figureData2() As Integer
        Dim dataIndex As Integer
        Dim dataSize As Integer
        Dim pixNumMem As Integer
        Dim pixNumFig As Integer
        Dim figType As Integer
        Dim ret As Boolean = True

        ReDim figureData1(0)                '登録座標
        Call GetUnitFigure(figureNo, figType, figureData1)  '保存座標
        ReDim figureData2(0)                '現在のFIGSET座標
        Call figsetModel.GetFigureData(figureData2)    '現在のFIGSET座標

        pixNumFig = figureData2(0) And &HFFFF
        pixNumMem = figureData1(0) And &HFFFF

        '域数が同じでなければエラー
        If pixNumFig = pixNumMem Then
            '座標配列数を求める
            dataSize = Math.Ceiling(pixNumMem / 4)
            '座標data
            For dataIndex = 0 To dataSize - 1
                If figureData2(dataIndex) <> figureData1(dataIndex) Then
                    ret = False
                    Exit For
                End If
            Next dataIndex
        Else
            ret = False
        End If
        '上のエラー
        If ret = False Then
            '元に戻す
            Call figsetModel.SetFigureData(figureData1)
            MessageDialog.Show(GetText("MessageReigionRegisterError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    '*******************************************************
    '*　機能：同時登録チェック
    '*******************************************************
    Private Sub RegistCheck()
        ' Decides whether the "registered" message can be shown, based on models still waiting for
        ' a simultaneous registration.
        Dim pixNum() As Integer         '図形占有配列数
        Dim flg As String = "" '同時登録フラグ
        Dim i As Integer

        ReDim pixNum(0)

        ' Unit item 10001 yields a string where character i being "1" marks flat model number i
        ' for simultaneous registration.
        Call GetUnitData(10001, flg)

        ' If any model is both pending in bRegistCheck and flagged, the sub returns at once,
        ' leaving every flag and the message untouched. For example, flags "0100" with
        ' bRegistCheck(1) True exits here.
        For i = 0 To NumIndex * NumModel - 1
            '登録チェックフラグセット
            If bRegistCheck(i) And flg(i) = "1" Then
                Exit Sub
            End If
        Next

        ' No flagged model is pending, so all pending flags are cleared and the black regular-font
        ' completion message is shown.
        For i = 0 To NumIndex * NumModel - 1
            '登録チェックフラグクリア
            bRegistCheck(i) = False
        Next

        lblMessage.ForeColor = Color.Black
        lblMessage.Text = GetText("Message3")
        lblMessage.Font = fontRegular
        lblMessage2.Visible = True

    End Sub

#Region "図形編集モード変更"
    ''' <summary>
    ''' Acts only on tab 0, setting which buttons are usable as the figure control changes mode.
    ''' </summary>
    Private Sub figsetModel_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetModel.ModeChanged
        Select Case tcNormal.SelectedIndex()

            Case 0
                ' On entering Setting mode, prevSaveModelFlag records whether saveModelimage was 1
                ' at that moment. The input-type group is locked when inputType is 0.
                If e.Mode = FigEditMode.Setting Then

                    btnModelDeteil.Enabled = False
                    If UnitDataN("saveModelimage") = 1 Then
                        prevSaveModelFlag = True
                    Else
                        prevSaveModelFlag = False
                    End If

                    If UnitDataN("inputType") = 0 Then
                        grpInputType.Enabled = False
                    End If
                Else
                    btnModelDeteil.Enabled = True

                    chkImageKind.Enabled = True
                    grpInputType.Enabled = True
                End If
                ' This block overrides the one above. In any mode other than Normal, the detail,
                ' return and input-type controls end up disabled, so the enables above take effect
                ' only in Normal.
                If e.Mode = FigEditMode.Normal Then
                    btnModelDeteil.Enabled = True

                    btnReturn.Enabled = True
                    grpInputType.Enabled = True
                Else
                    btnModelDeteil.Enabled = False

                    btnReturn.Enabled = False
                    grpInputType.Enabled = False
                End If
                imgModel.Refresh()
                'PageList教示モード---------------------------------------------------
                If listModel.Items(modelNo).SubItems.Item(2).Text = "" Then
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

            Case 1


        End Select

    End Sub
    'モデルエッジのしきい値をクリア
    Public Sub resetEdgeLevelModel()
        ' Only while automatic edge level is checked does the slider take the unit's current
        ' edgeLevelModel. A manual value is left as the user set it.
        Dim edgeLevelModel As Double
        If chkModelEdgeAuto.Checked Then
            Call GetUnitData("edgeLevelModel", edgeLevelModel)
            sldEdgeLevelModel.Measurement = edgeLevelModel
        End If
    End Sub
    'モデル登録時にエッジ強調レベルをリセットする(自動設定を実行中の時のみ）
    Public Sub resetSubPixelLevel()
        ' Same rule for the sub-pixel level: the slider is refreshed from the unit only while
        ' chkSubPixelAuto is checked.
        Dim subPixelLevel As Double
        If chkSubPixelAuto.Checked Then
            Call GetUnitData("subPixelLevel", subPixelLevel)
            sldSubPixelLevel.Measurement = subPixelLevel
        End If
    End Sub
#End Region


#End Region
#Region "RefreshList"

#End Region

#Region "ページNoボタンClickイベントハンドラ"
    ''' <summary>
    ''' pageChangeFlg is set while the page changes and RefreshDisp runs, and reset afterwards. If
    ''' the value really changes, numPageNo_ValueChanged also calls RefreshDisp before the explicit
    ''' call here.
    ''' </summary>
    Private Sub btnLL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLL.Click
        pageChangeFlg = True
        numPageNo.Value = 1
        RefreshDisp()
        pageChangeFlg = False
    End Sub

    Private Sub btnL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnL.Click
        pageChangeFlg = True
        ' Steps back one page. numPageNo_ValueChanged disables this button at MinValue.
        numPageNo.Value = numPageNo.Value - 1
        RefreshDisp()
        pageChangeFlg = False
    End Sub

    Private Sub btnR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnR.Click
        pageChangeFlg = True
        numPageNo.Value = numPageNo.Value + 1
        RefreshDisp()
        pageChangeFlg = False
    End Sub
    Private Sub btnRR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRR.Click
        pageChangeFlg = True
        numPageNo.Value = numPageNo.MaxValue
        RefreshDisp()
        pageChangeFlg = False
    End Sub
#End Region
    Private Sub numPageNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numPageNo.ValueChanged
        ' The first and previous buttons are disabled on the first page, and the next and last
        ' buttons on the last page. Both pairs are disabled when MinValue equals MaxValue.
        btnLL.Enabled = Not numPageNo.Value = numPageNo.MinValue
        btnL.Enabled = Not numPageNo.Value = numPageNo.MinValue
        btnR.Enabled = Not numPageNo.Value = numPageNo.MaxValue
        btnRR.Enabled = Not numPageNo.Value = numPageNo.MaxValue

        ' The model image's sub number is the page number plus a fixed offset made of the two hex
        ' constants, so each page maps to its own sub number.
        imgModel.subNo = numPageNo.Value + &H270F + &H186A0
        RefreshDisp()
    End Sub
#Region "ListChanged"

    ''' <summary>
    ''' Skipped while listFlg is set. Otherwise the index name is stored under a three-digit key,
    ''' for example indexNo 5 gives "IndexName005", and shown in column 1 of that row.
    ''' </summary>
    Private Sub skbIndex_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skbIndex.ValueChanged
        If listFlg = False Then
            UnitDataS("IndexName" + indexNo.ToString("000")) = skbIndex.TextString
            listIndex.Items(indexNo).SubItems(1).Text = skbIndex.TextString
            listIndex.Focus()
        End If
    End Sub

    ''' <summary>
    ''' The key uses the flat model number. With NumModel 10, index 1 and model 4 gives
    ''' "ModelName014". For index 0 both branches produce the same key, modelNo.
    ''' </summary>
    Private Sub skbModel_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skbModel.ValueChanged
        If listFlg = False Then
            If indexNo = 0 Then
                UnitDataS("ModelName" + modelNo.ToString("000")) = skbModel.TextString
            Else
                UnitDataS("ModelName" + (indexNo * NumModel + modelNo).ToString("000")) = skbModel.TextString
            End If
            listModel.Items(modelNo).SubItems(1).Text = skbModel.TextString
            listModel.Focus()
        End If
    End Sub

    ''' <summary>
    ''' ItemCheck is raised before the check state changes, so Checked still shows the old state. An
    ''' item being unchecked writes "0" and one being checked writes "1".
    ''' </summary>
    Private Sub listIndex_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles listIndex.ItemCheck
        If listFlg = False Then
            If listIndex.Items(e.Index).Checked = True Then
                UnitDataS("exeSearch" + e.Index.ToString("000")) = "0"
            Else
                UnitDataS("exeSearch" + e.Index.ToString("000")) = "1"
            End If
        End If
    End Sub
#End Region
    ''' <summary>
    ''' The sub-pixel checkbox is usable only while the unit reports a non-zero subPixelAvailable.
    ''' </summary>
    Private Sub SetChkSubPixEnable()
        Dim subPixelAvailable As Integer
        subPixelAvailable = UnitDataN("subPixelAvailable")
        If subPixelAvailable = 0 Then
            chkSubPic.Enabled = False
        Else
            chkSubPic.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' The sub-pixel slider can be moved only in manual mode, when the unit's subPixelLevelAuto is
    ''' 0.
    ''' </summary>
    Private Sub SetSubPixelLevelEnable()

        'チェック状態に応じてEDGE選択バーの使用不可／使用可を設定
        Dim subPixelLevelAuto As Integer
        subPixelLevelAuto = UnitDataN("subPixelLevelAuto")
        If subPixelLevelAuto = 0 Then
            sldSubPixelLevel.Enabled = True
        Else
            sldSubPixelLevel.Enabled = False
        End If

    End Sub
#Region "モデル詳細ボタンClickイベントハンドラ"

    ''' <summary>
    ''' Shared by the model detail and image detail buttons. For inputType 1 the figure group is
    ''' shown but the figure control inside it stays hidden. modelDetailView is set before
    ''' setControlSetting, which reads it to lock the image-kind checkboxes.
    ''' </summary>
    Private Sub btnModelDeteil_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModelDeteil.Click, btnImageDetail.Click
        If UnitDataN("inputType") = 1 Then
            grpModelCreate.Visible = False
            grpFigsetModel.Visible = True
            figsetModel.Visible = False
        End If
        grpInputType.Visible = False
        btnReturn.Visible = False
        modelDetailView = True
        grpModelDetail.Visible = True
        btnModelStandard.Visible = True
        Call setImageSubNo()
        Call setControlSetting()
    End Sub
#End Region

#Region "モデル標準ボタンClickイベントハンドラ"
    ''' <summary>
    ''' Reverses btnModelDeteil_Click, clearing modelDetailView so setControlSetting unlocks the
    ''' image-kind checkboxes on tab 0.
    ''' </summary>
    Private Sub btnModelStandard_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnModelStandard.Click
        If UnitDataN("inputType") = 1 Then
            grpModelCreate.Visible = True
            figsetModel.Visible = True
            grpFigsetModel.Visible = False
        End If
        grpInputType.Visible = True
        btnReturn.Visible = True
        modelDetailView = False
        grpModelDetail.Visible = False
        btnModelStandard.Visible = False
        Call setImageSubNo()
        Call setControlSetting()
    End Sub
#End Region
    ''' <summary>
    ''' On tab 0 the image-kind checkboxes follow modelDetailView. Tab 2 always enables them, and
    ''' tabs 1 and 3 leave them as they are.
    ''' </summary>
    Private Sub setControlSetting()
        Select Case tcNormal.SelectedIndex
            Case 0

                If modelDetailView = False Then
                    chkImageKind.Enabled = True
                    chkImageKind2.Enabled = True
                Else
                    chkImageKind.Enabled = False
                    chkImageKind2.Enabled = False
                End If
            Case 1

            Case 2
                chkImageKind.Enabled = True
                chkImageKind2.Enabled = True

            Case 3

        End Select
    End Sub
#Region "一覧へ戻るボタンClickイベントハンドラ"
    ''' <summary>
    ''' Returns to the list view, hides the reference and detection panels, and clears their flags.
    ''' Which editing groups are hidden depends on the unit's inputType.
    ''' </summary>
    Private Sub btnReturn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnReturn.Click
        grppnlIndex.Visible = True
        grppnlIndex.Enabled = True
        grpInputType.Visible = True
        grpShowSetting.Visible = False
        grpModelDetail.Visible = False
        btnReturn.Visible = False
        grpRefPoint.Visible = False
        grpDetectPoint.Visible = False
        detectPointFlag = False
        refPointFlag = False
        If UnitDataN("inputType") = 0 Then
            grpFigsetModel.Visible = False
        Else
            grpModelCreate.Visible = False
            grpColorSet.Visible = False
        End If
        imgMain.Visible = False
        imgModel.Visible = True
        zoomMain.Visible = False
        grpPage.Visible = True
        ' The model list is rebuilt before its row is read, so the button states below follow the
        ' refreshed registration column.
        RefreshModelList(indexNo)
        'PageList一覧モード---------------------------------------------------
        If listModel.Items(modelNo).SubItems.Item(2).Text = "" Then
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
        ' The input-type radio buttons are set to match the unit's inputType: 0 selects the input
        ' image and anything else the created image.
        If UnitDataN("inputType") = 0 Then
            rdoInputImage.Checked = True
            rdoCreateImage.Checked = False
        Else
            rdoInputImage.Checked = False
            rdoCreateImage.Checked = True
        End If
    End Sub
#End Region
#Region "モデル変更警告メッセージを登録する。"
    ''' <summary>
    ''' One handler for every model parameter control. Any change marks the current model as needing
    ''' registration again.
    ''' </summary>
    Private Sub registerModelMessage(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldSubPixelLevel.ValueChanged, sldEdgeLengthLevel.ValueChanged, cmbMaskSize.SelectedIndexChanged, chkModelEdgeAuto.CheckStateChanged, sldEdgeLevelModel.ValueChanged, chkHighSpeed.CheckStateChanged, limScale.ValueChanged, chkReverse.CheckStateChanged

        Call registerModelMessage()

    End Sub
    ''' <summary>
    ''' Sets the caution text on the figure control and shows both warning labels.
    ''' figsetModel_FigureChanged clears all three after a valid registration.
    ''' </summary>
    Private Sub registerModelMessage()
        figsetModel.CautionMessage = GetText("MessageModelRegister")
        figsetModel.Caution()
        lblModelRegWarnMsg.Visible = True
        lblModelRegWarnMsg2.Visible = True
    End Sub
#End Region
#Region "チェックボックスChanged 登録メッセージor同時登録"

    ''' <summary>
    ''' limScale follows the unit's changeSize value, not the checkbox state. The complex-background
    ''' warning appears only when both unit values are 1 and the platform is not Windows CE.
    ''' </summary>
    Private Sub chkScale_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkScale.CheckStateChanged
        If UnitDataN("changeSize") = 0 Then
            limScale.Enabled = False
        Else
            limScale.Enabled = True
        End If
        If CInt(UnitDataN("complexBackGround")) = 1 And CInt(UnitDataN("changeSize")) = 1 And Environment.OSVersion.Platform <> PlatformID.WinCE Then
            Dim msg, title As String
            msg = GetText("ComplexBackGroundMessage0") + vbNewLine + GetText("ComplexBackGroundMessage2") + vbNewLine + GetText("ComplexBackGroundMessage3") + vbNewLine + GetText("ComplexBackGroundMessage4") + vbNewLine + GetText("ComplexBackGroundMessage5") + vbNewLine + " "
            title = GetText("MsgboxTitleWarning")
            MessageDialog.Show(msg, title, MessageBoxButtons.OK)
        End If


        Call registerModelMessage()
    End Sub
    ''' <summary>
    ''' Updates the slider lock from the unit's auto flag, then raises the re-registration warning.
    ''' </summary>
    Private Sub chkSubPixelAuto_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkSubPixelAuto.CheckStateChanged
        Call SetSubPixelLevelEnable()

        Call registerModelMessage()

    End Sub

#End Region
#Region "モデル登録 前景 背景numChanged"

    ''' <summary>
    ''' Shows only the first warning label. The companion display takes the unit's frontViewValue,
    ''' not this control's value.
    ''' </summary>
    Private Sub numFrontViewValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numFrontViewValue.ValueChanged
        lblModelRegWarnMsg.Visible = True
        Dim fillColor As Double
        Call GetUnitData("frontViewValue", fillColor)
        numFrontViewValue2.Value = fillColor
    End Sub
    ''' <summary>
    ''' Same as the front handler, for the background value.
    ''' </summary>
    Private Sub numBackViewValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles numBackViewValue.ValueChanged
        lblModelRegWarnMsg.Visible = True
        Dim fillColor As Double
        Call GetUnitData("backViewValue", fillColor)
        numBackViewValue2.Value = fillColor
    End Sub


    ''' <summary>
    ''' Switches to the color panel and loads both gray levels from the unit. Each value becomes a
    ''' gray with equal RGB, so 128 gives (128,128,128); Color.FromArgb throws for values outside 0
    ''' to 255. Assigning the numeric controls raises their ValueChanged handlers when the values
    ''' differ, which shows the warning label.
    ''' </summary>
    Private Sub btnColorSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorSet.Click
        Dim backColor As Double
        Dim frontColor As Double
        grpModelCreate.Visible = False
        ColorSetCreateImage.Enabled = True
        grpInputType.Visible = False
        grpColorSet.Visible = True
        btnReturn.Visible = False

        Call GetUnitData("frontViewValue", frontColor)
        colorFront.FrameColor = Color.FromArgb(CInt(frontColor), CInt(frontColor), CInt(frontColor))
        Call GetUnitData("backViewValue", backColor)
        colorBack.FrameColor = Color.FromArgb(CInt(backColor), CInt(backColor), CInt(backColor))
        numBackViewValue.Value = backColor
        numFrontViewValue.Value = frontColor
    End Sub

    ''' <summary>
    ''' Leaves the color panel, disabling color extraction and showing the create-image controls
    ''' again.
    ''' </summary>
    Private Sub btnColorBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnColorBack.Click
        stdsetMidPosition.Visible = True
        stdsetMidPosition.Enabled = True

        grpModelCreate.Visible = True
        ColorSetCreateImage.Enabled = False
        grpInputType.Visible = True
        grpColorSet.Visible = False
        btnReturn.Visible = True
    End Sub

    ''' <summary>
    ''' The extracted color figure is stored as unit figure 1001. SetPixelValue is 0 when the front
    ''' radio is selected and 1 otherwise. Both gray levels are read back only after these writes,
    ''' so the numeric controls and swatches show what the unit holds afterwards.
    ''' </summary>
    Private Sub ColorSetCreateImage_ColorExtracted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorSetCreateImage.ColorExtracted
        Dim backColor As Double
        Dim figData2() As Integer
        Dim pat As Integer
        Dim frontColor As Double

        ReDim figData2(0)
        Call ColorSetCreateImage.GetFigureColor(figData2)

        pat = SetUnitFigure(1001, figData2)
        If rdoFrontViewSet.Checked Then
            Call SetUnitData("SetPixelValue", 0)
        Else
            Call SetUnitData("SetPixelValue", 1)
        End If
        Call imgMain.Refresh()
        Call GetUnitData("frontViewValue", frontColor)
        numFrontViewValue.Value = frontColor
        numFrontViewValue2.Value = frontColor
        colorFront.FrameColor = Color.FromArgb(CInt(frontColor), CInt(frontColor), CInt(frontColor))
        Call GetUnitData("backViewValue", backColor)
        numBackViewValue.Value = backColor
        numBackViewValue2.Value = backColor
        colorBack.FrameColor = Color.FromArgb(CInt(backColor), CInt(backColor), CInt(backColor))
    End Sub
#End Region
#Region "画像種類セレクトChanged"

    ''' <summary>
    ''' Both image-kind checkboxes share this handler, and any change only recomputes the image sub
    ''' number.
    ''' </summary>
    Private Sub chkImageKind_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkImageKind2.CheckStateChanged, chkImageKind.CheckStateChanged
        setImageSubNo()
    End Sub

#End Region

#Region "参照検出ボタンクリックイベントハンドラ"
    ''' <summary>
    ''' targetInnerNo is set to the flat model number before any detection values are read below.
    ''' </summary>
    Private Sub btnDetectPoint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetectPoint.Click
        UnitDataN("targetInnerNo") = indexNo * NumModel + modelNo

        grpInputType.Visible = False
        grppnlIndex.Visible = False
        grpShowSetting.Visible = False
        grpRefPoint.Visible = False
        grpDetectPoint.Visible = True
        ' The detection panel is placed at the index panel's X and 42 px above its Y.
        grpDetectPoint.Location = New Point(grppnlIndex.Location.X, grppnlIndex.Location.Y - 42)

        btnReturn.Visible = True
        imgMain.Visible = True
        zoomMain.Visible = True
        imgModel.Visible = False
        grpPage.Visible = False

        detectPointFlag = True

        ' StopChangeEvent is raised while the stored position is loaded and lowered afterwards.
        stdsetPos.StopChangeEvent = True
        stdsetPos.PositionX = UnitDataN("detectionPosX")
        stdsetPos.PositionY = UnitDataN("detectionPosY")
        stdsetPos.StopChangeEvent = False

        ucbDetUnit.ItemNo = UnitDataN("detUnitNo")
        ' A detSettingType of 0 selects direct entry with the position group; any other value
        ' selects the unit group. This matches rdoDetDirectType_CheckedChanged.
        If UnitDataN("detSettingType") = 0 Then
            rdoDetDirectType.Checked = True
            rdoDetUnitType.Checked = False
            grpPos.Visible = True
            grpDetUnit.Visible = False
        Else
            rdoDetDirectType.Checked = False
            rdoDetUnitType.Checked = True
            grpPos.Visible = False

            grpDetUnit.Visible = True
        End If

        Call setImageSubNo()

    End Sub
#End Region

#Region "参照点ボタンクリックイベントハンドラ"
    ''' <summary>
    ''' As with detection, targetInnerNo is written first. The angle scrollbar sits outside
    ''' stdsetRefPos, so its own ValueChanged can run RefreshReferenceResult during loading.
    ''' </summary>
    Private Sub btnRefPoint_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefPoint.Click
        UnitDataN("targetInnerNo") = indexNo * NumModel + modelNo

        grpInputType.Visible = False
        grppnlIndex.Visible = False
        grpShowSetting.Visible = False
        grpDetectPoint.Visible = False
        grpRefPoint.Visible = True
        grpRefPoint.Location = New Point(grppnlIndex.Location.X, grppnlIndex.Location.Y - 42)
        btnReturn.Visible = True
        imgMain.Visible = True
        zoomMain.Visible = True
        imgModel.Visible = False
        grpPage.Visible = False
        refPointFlag = True
        stdsetRefPos.StopChangeEvent = True
        stdsetRefPos.PositionX = UnitDataN("referencePosX")
        stdsetRefPos.PositionY = UnitDataN("referencePosY")
        vscAngle.Value = UnitDataN("referencePosAngle")
        stdsetRefPos.StopChangeEvent = False
        '角度を保存する
        If UnitDataN("updateAngleFlg") = 0 Then
            'マニュアル
            chkRefDataSetting.Checked = False
        Else
            '自動登録
            chkRefDataSetting.Checked = True
        End If

        '---------------------------------------
        '座標出力切替を確認
        If UnitDataN("beforeScrollRefMode") = 0 Then
            chkOutPutCoordinate.Checked = False
        Else
            chkOutPutCoordinate.Checked = True
        End If
        ucbRefUnit.ItemNo = UnitDataN("refUnitNo")

        ' Runs before the radio buttons are set. Changing them afterwards raises
        ' rdoRefDirectType_CheckedChanged, which calls RefreshRefControl again.
        Call RefreshRefControl()

        If UnitDataN("refSettingType") = 0 Then
            rdoRefDirectType.Checked = True
            rdoRefUnitType.Checked = False
        Else
            rdoRefDirectType.Checked = False
            rdoRefUnitType.Checked = True
        End If
        RefreshReferenceResult()
        Call setImageSubNo()
    End Sub
#End Region


#Region "参照タイプ変更時イベントハンドラ"

#End Region

#Region "直接入力、参照ユニット指定切替"
    ''' <summary>
    ''' Both radios share this handler, so one switch raises it twice. Each call reads only
    ''' rdoDetDirectType, so both calls produce the same layout.
    ''' </summary>
    Private Sub rdoDetDirectType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDetUnitType.CheckedChanged, rdoDetDirectType.CheckedChanged
        If rdoDetDirectType.Checked = True Then
            grpPos.Visible = True
            grpDetUnit.Visible = False
        Else
            grpPos.Visible = False
            grpDetUnit.Visible = True
        End If
    End Sub
#End Region
#Region "参照点用 direct参照のラジオボタン変更"
    ''' <summary>
    ''' Either reference radio changing rebuilds the reference controls through RefreshRefControl.
    ''' </summary>
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoRefUnitType.CheckedChanged, rdoRefDirectType.CheckedChanged
        Call RefreshRefControl()
    End Sub
#End Region
#Region "参照座標、角度チェンジ"
    ''' <summary>
    ''' Moving the reference position recomputes the shown reference result.
    ''' </summary>
    Private Sub stdsetRefPos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stdsetRefPos.ValueChanged
        Call RefreshReferenceResult()
    End Sub

    ''' <summary>
    ''' Changing the reference angle also recomputes the shown reference result.
    ''' </summary>
    Private Sub vscAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscAngle.ValueChanged
        Call RefreshReferenceResult()
    End Sub
#End Region

End Class
