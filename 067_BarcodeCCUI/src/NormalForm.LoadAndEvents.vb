' Runs the load-time setup and the UI events of a four-tab settings dialog for a code-reading
' measurement unit. Nearly every control reads its state from the unit data through
' get_UnitDataN/get_UnitDataS, and its handlers write back through set_UnitDataN/set_UnitDataS.
' The measurement buttons follow the same pattern: they write a command key, then read the results
' back from unit data. The list of classification strings shares indexNo and _updateFlag with
' RefreshList, UpdateTargetData and the selection and edit handlers, so the row being edited stays
' in step with the row shown as selected.
Imports FZ_FormBase.FZ_FormBase
Imports FZ_CustomControl


Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm


    ''' <summary>
    ''' フォームのロード処理
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' イメージウィンドウの倍率を「-1」にして自動倍率にする
        imgMain.magnification = -1
        ' キャプションの表示
        imgMain.subNo = SUBNO_COMMON
        ' InitControl below overwrites subNo with 10001, so after load the caption is the first
        ' page's one, not SUBNO_COMMON.
        imgMain.unitNo = unitNo


        ' コントロールの初期化を行う
        InitControl()


        ' 初期エラーフラグに０を設定
        set_UnitDataN("initErrorCode", 0)


        tsbNormal.TabControl = tcNormal

        ' The detail group starts hidden; btnMeasureDetailSet_Click and btnMeasureReturn_Click
        ' switch between it and the normal groups.
        grpMeasureDetailSet.Visible = False
        grpMeasureParam.Visible = True
        grpDispSetting.Visible = True


    End Sub


    ''' <summary>
    ''' コントロールの初期化<br/>
    ''' </summary>
    Private Sub InitControl()

        '1ページ
        imgMain.subNo = 10001
        imgMain.unitNo = unitNo
        imgMain.magnification = -1
        ' Binds the figure-setting control to the image window so that figures set on the first
        ' page are drawn on imgMain.
        figsetSetting.ImageWindow = imgMain

        '2ページ
        With listIndex
            ' Clear removes columns as well as items, so a repeated call does not stack duplicate
            ' columns.
            .Clear()
            .View = View.Details
            ' These widths and header texts are provisional; RefreshList resets the header text
            ' and sizes the columns from the client width.
            .Columns.Add(GetText("listColumnsIndex") & ".", 105, HorizontalAlignment.Center)
            .Columns.Add(GetText("listColumnsStr"), 105, HorizontalAlignment.Center)
            '全列選択
            .FullRowSelect = True
        End With
        ' Unless _updateFlag is 1, RefreshList only fills the rows and does not select or focus
        ' one.
        RefreshList()

        '3ページ
        '測定パラメータ
        grpMeasureParam.Visible = True
        grpJudgeCond.Visible = True
        ' The error-output checkbox is enabled only when outputFlag is 1, and the message key only
        ' when both outputFlag and errorOut are 1; chkOutputFlag_CheckStateChanged repeats this
        ' rule.
        If get_UnitDataN("outputFlag") = 1 Then
            chkErrorOut.Enabled = True
            If get_UnitDataN("errorOut") = 1 Then
                sftkeyErrorMessage.Enabled = True
            Else
                sftkeyErrorMessage.Enabled = False
            End If
        Else
            chkErrorOut.Enabled = False
            sftkeyErrorMessage.Enabled = False
        End If

        'タブページのテキスト
        tabMenu1.Text = GetText("RegionSet")
        tabMenu2.Text = GetText("MessureParam")
        tabMenu3.Text = GetText("ResultSet")
        tabMenu4.Text = GetText("OutputParam")

        'コンボボックス
        With cmbDispColor
            .Items.Clear()
            .BeginUpdate()
            .Items.Add(GetText("DispColor0"))
            .Items.Add(GetText("DispColor1"))
            .Items.Add(GetText("DispColor2"))
            .Items.Add(GetText("DispColor3"))
            .Items.Add(GetText("DispColor4"))
            .EndUpdate()
        End With

        ' Item positions must match the stored codeType, because btnDetectType_Click assigns
        ' codeType directly to SelectedIndex; a value outside 0 to 7 would throw there.
        With cmbCodeType
            .Items.Clear()
            .BeginUpdate()
            .Items.Add(GetText("CodeType0"))
            .Items.Add(GetText("CodeType1"))
            .Items.Add(GetText("CodeType2"))
            .Items.Add(GetText("CodeType3"))
            .Items.Add(GetText("CodeType4"))
            .Items.Add(GetText("CodeType5"))
            .Items.Add(GetText("CodeType6"))
            .Items.Add(GetText("CodeType7"))
            .EndUpdate()
        End With

        '測定結果一致
        sftKeyJudgeCompString.Caption = GetText("CompStrDialog")
        '分類文字列
        sftKeyResultCompString.Caption = GetText("ClassificationStrDialog")

        ' These are only defaults; they are set before the DropDownList style, which afterwards
        ' limits the boxes to picking listed items.
        cmbDispColor.SelectedIndex = 3
        cmbCodeType.SelectedIndex = 0

        lblErrorMessage.Text = ""

        ' The magnification scroll bar is editable only when automatic magnification is off (0);
        ' chkAuto_CheckStateChanged keeps the same rule.
        If get_UnitDataN("magnifyAuto") = 0 Then
            vscScrollSize.Enabled = True
        Else
            vscScrollSize.Enabled = False
        End If

        cmbDispColor.DropDownStyle = ComboBoxStyle.DropDownList
        cmbCodeType.DropDownStyle = ComboBoxStyle.DropDownList


        '判定等級
        CheckJudgeGrade()

        '置換GS
        If get_UnitDataN("replaceGS") = 1 Then
            grpReplaceGS.Enabled = True
        Else
            grpReplaceGS.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' リストの更新
    ''' </summary>
    Private Sub RefreshList()
        ' The rows are rebuilt from unit data on every call, one row per index from 0 to numIndex
        ' - 1.
        listIndex.Items.Clear()
        listIndex.Columns(0).Text = GetText("listColumnsIndex")
        listIndex.Columns(1).Text = GetText("listColumnsStr")

        ' Worked example: with a client width of 300, column 0 gets 100 and column 1 gets 300 / 3
        ' * 2 - 20 = 180.
        listIndex.Columns(0).Width = listIndex.ClientSize.Width / 3
        listIndex.Columns(1).Width = listIndex.ClientSize.Width / 3 * 2 - 20

        Dim i As Integer

        For i = 0 To numIndex - 1
            ' The empty subitem is added first so that SubItems(1) exists when its text is
            ' assigned. Keys are zero-padded, so row 3 reads "compString03".
            Dim lvi As New ListViewItem(i.ToString)
            lvi.SubItems.Add("")
            listIndex.Items.Add(lvi)
            listIndex.Items(i).SubItems(1).Text = get_UnitDataS("compString" & i.ToString("00"))               ' 分類文字列
            '分類文字列が設定されているならば背景色をシアンに
            If isVariableSet("compString" & i.ToString("00")) = True Then
                listIndex.Items(i).BackColor = Color.Cyan
            End If
        Next i

        ' The previously chosen row indexNo is reselected and focused only when the call comes
        ' from UpdateTargetData; indexNo must be below numIndex.
        If _updateFlag = 1 Then
            'リストのアイテムに焦点を与える
            listIndex.Items(indexNo).Focused = True
            listIndex.Items(indexNo).Selected = True
            listIndex.Focus()
        End If

    End Sub


    ''' <summary>
    ''' Reloads the result labels and the list from unit data. It raises _updateFlag around
    ''' RefreshList so the current row stays selected. No value is assigned to the function, so it
    ''' returns 0.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        ' データ読み込み

        _updateFlag = 1

        lblDecodeCharNum.Text = get_UnitDataN("decodeCharNum").ToString
        lbCompStrOut.Text = get_UnitDataS("decodeCharStr")
        lblIntegratedQualityScore.Text = get_UnitDataN("overallQuality").ToString("0.0")

        RefreshList()

        ' Puts the current row's string into the soft key so that the editor matches the refreshed
        ' list.
        sftKeyResultCompString.TextString = listIndex.Items(indexNo).SubItems(1).Text

        _updateFlag = 0

    End Function

    'タブ切替時処理
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim Index As Integer

        ' SelectedIndex is -1 when no tab is selected, and then the shared controls are not moved.
        Index = tcNormal.SelectedIndex

        If (Index >= 0) Then
            imgMain.subNo = SUBNO_COMMON
            ' Adding a control to another page's Controls takes it off its previous page, so one
            ' OK and Cancel pair and one image window follow whichever tab is open.
            tcNormal.TabPages(Index).Controls.Add(btnOK)
            tcNormal.TabPages(Index).Controls.Add(btnCancel)
            tcNormal.TabPages(Index).Controls.Add(imgMain)
            tcNormal.TabPages(Index).Controls.Add(imgMainToolStrip)
        End If

        'タブ１
        If Index = 0 Then
            ' Tab index 3 keeps SUBNO_COMMON; only tabs 0 and 1 get their own caption.
            imgMain.subNo = 10001                  ' キャプションの表示「基準領域設定」
        End If

        'タブ２
        If Index = 1 Then
            imgMain.subNo = SUBNO_MEASUREPARAM
            'エラーメッセージの初期化
            lblErrorMessage.Text = ""
        End If

        'タブ３
        If Index = 2 Then
            ' Focus comes first because listIndex_SelectedIndexChanged updates indexNo only while
            ' the list is focused. Items(0) requires numIndex to be at least 1.
            listIndex.Focus()
            If listIndex.SelectedIndices.Count = 0 Then
                listIndex.Items(0).Selected = True
            End If

            ' Re-applies the enabled state of the grade checkboxes each time the result tab opens.
            resultSettingTabRefreshed()

        End If

    End Sub


    '終了処理
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' ダイアログの終了処理を行う
        Me.DialogResult = DialogResult.OK
        Me.Close()                                  ' ダイアログの終了
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' ダイアログの終了処理を行う
        Me.DialogResult = DialogResult.Cancel
        Me.Close()                                  ' ダイアログの終了
    End Sub


    ''' <summary>
    ''' Runs a measurement with code detection, shows the results, and reloads the detection-related
    ''' controls from the values the unit now holds.
    ''' </summary>
    Private Sub btnDetectType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDetectType.Click
        Dim errcode As Integer

        ' Writing this key requests the measurement; getErrorCode and the result values are read
        ' straight after it.
        set_UnitDataN("excuteMeasureWithDetectCode", 0)
        errcode = get_UnitDataN("getErrorCode")
        If errcode = 0 Then
            lblErrorMessage.Text = ""
        Else
            lblErrorMessage.Text = GetText("MeasErrorMsg3")
        End If

        lblDecodeCharNum.Text = get_UnitDataN("decodeCharNum").ToString
        lbCompStrOut.Text = get_UnitDataS("decodeCharStr").ToString
        lblIntegratedQualityScore.Text = get_UnitDataN("overallQuality").ToString("0.0")


        ' データ反映

        cmbCodeType.DataType = FZ_CustomControl.DATATYPE.FORMBASE_TYPE
        chkComposite.DataType = FZ_CustomControl.DATATYPE.FORMBASE_TYPE
        chkCheckDigit.DataType = FZ_CustomControl.DATATYPE.FORMBASE_TYPE
        chkRevrse.DataType = FZ_CustomControl.DATATYPE.FORMBASE_TYPE
        chkDirectPharma.DataType = FZ_CustomControl.DATATYPE.FORMBASE_TYPE
        chkReversePharma.DataType = FZ_CustomControl.DATATYPE.FORMBASE_TYPE
        chkAuto.DataType = FZ_CustomControl.DATATYPE.FORMBASE_TYPE
        vscScrollSize.StopChangeEvent = True

        ' The stored flags are compared as integers, and any value other than 1 leaves the
        ' checkbox unchecked.
        If CInt(get_UnitDataN("composite")) = 1 Then
            chkComposite.Checked = True
        Else
            chkComposite.Checked = False
        End If

        cmbCodeType.SelectedIndex = get_UnitDataN("codeType")

        If CInt(get_UnitDataN("magnifyAuto")) = 1 Then
            chkAuto.Checked = True
        Else
            chkAuto.Checked = False
        End If


        ' magnifyLevel must lie within the scroll bar's Minimum to Maximum range.
        vscScrollSize.Value = CInt(get_UnitDataN("magnifyLevel"))

        cmbCodeType.DataType = FZ_CustomControl.DATATYPE.FormBase_And_File
        chkComposite.DataType = FZ_CustomControl.DATATYPE.FormBase_And_File
        chkCheckDigit.DataType = FZ_CustomControl.DATATYPE.FormBase_And_File
        chkRevrse.DataType = FZ_CustomControl.DATATYPE.FormBase_And_File
        chkDirectPharma.DataType = FZ_CustomControl.DATATYPE.FormBase_And_File
        chkReversePharma.DataType = FZ_CustomControl.DATATYPE.FormBase_And_File
        chkAuto.DataType = FZ_CustomControl.DATATYPE.FormBase_And_File
        vscScrollSize.StopChangeEvent = False


        ' イメージキャプチャの関係でワークリーフレッシュする
        imgMain.Refresh()

        ' 測定判定が検出エラーの場合、メッセージ・ボックスを表示する
        If get_UnitDataN("Judge") = -12 Then
            ' Only a Judge value of -12 brings up this dialog; other values leave only the labels
            ' updated.
            MessageDialog.Show(GetText("MeasErrorMsg1"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

        ' エラーフラグを初期化
        set_UnitDataN("initErrorCode", 0)

    End Sub


    ''' <summary>
    ''' Switches the measurement tab into detail view by placing the detail group at the top left
    ''' and hiding all the other groups there.
    ''' </summary>
    Private Sub btnMeasureDetailSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureDetailSet.Click

        grpMeasureDetailSet.Location = New Point(13, 5)
        grpMeasureDetailSet.Visible = True
        grpMeasureExcute.Visible = False
        grpMeasureParam.Visible = False
        grpJudgeCond.Visible = False
        grpDispSetting.Visible = False
        grpReplaceGS.Visible = False
        chkReplaceGS.Visible = False

    End Sub
    ''' <summary>
    ''' Runs a measurement without code detection. Unlike btnDetectType_Click, it neither touches
    ''' lblErrorMessage nor reloads the code-type controls.
    ''' </summary>
    Private Sub ibMeasureExcute_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ibMeasureExcute.Click

        set_UnitDataN("excuteMeasureWithNoDetectCode", 0)

        lblDecodeCharNum.Text = get_UnitDataN("decodeCharNum").ToString
        lbCompStrOut.Text = get_UnitDataS("decodeCharStr").ToString
        lblIntegratedQualityScore.Text = get_UnitDataN("overallQuality").ToString("0.0")

        ' イメージキャプチャの関係でワークリーフレッシュする
        imgMain.Refresh()

        ' 測定判定が検出エラーの場合、メッセージ・ボックスを表示する
        If get_UnitDataN("Judge") = -12 Then
            MessageDialog.Show(GetText("MeasErrorMsg1"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

    End Sub

    ''' <summary>
    ''' Reverses btnMeasureDetailSet_Click. The replace-GS group becomes visible again, but its
    ''' Enabled state is left as it was.
    ''' </summary>
    Private Sub btnMeasureReturn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureReturn.Click

        grpMeasureDetailSet.Visible = False
        grpMeasureParam.Visible = True
        grpJudgeCond.Visible = True
        grpMeasureExcute.Visible = True
        grpDispSetting.Visible = True
        grpReplaceGS.Visible = True
        chkReplaceGS.Visible = True

    End Sub

    Private Sub listIndex_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles listIndex.SelectedIndexChanged

        ' Only a user selection while the list has focus changes indexNo, which keeps the
        ' programmatic selection in RefreshList from overwriting it.
        If listIndex.Focused AndAlso listIndex.SelectedIndices.Count <> 0 Then
            indexNo = listIndex.SelectedIndices(0)
            lblIndex.Text = indexNo.ToString

            sftKeyResultCompString.TextString = listIndex.Items(indexNo).SubItems(1).Text
        End If
        ' This runs even without a selection, keeping the last indexNo; for indexNo 5 the soft key
        ' edits "compString05".
        sftKeyResultCompString.DataIdent = "compString" & indexNo.ToString("00")

    End Sub


    'キーボード関連
    Private Sub sftKeyResultCompString_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sftKeyResultCompString.ValueChanged

        ' With no row selected the edited text is not stored anywhere.
        If listIndex.SelectedIndices.Count <= 0 Then
            Exit Sub
        End If

        indexNo = listIndex.SelectedIndices(0)
        lblIndex.Text = indexNo.ToString

        ' The list cell and the unit data key are updated together, so the list shows the stored
        ' string.
        listIndex.Items(indexNo).SubItems(1).Text = sftKeyResultCompString.TextString   'リスト更新

        set_UnitDataS("compString" & indexNo.ToString("00"), sftKeyResultCompString.TextString)

    End Sub

    Private Sub chkErrorOut_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkErrorOut.CheckStateChanged
        If chkErrorOut.Checked Then
            sftkeyErrorMessage.Enabled = True
        Else
            sftkeyErrorMessage.Enabled = False
        End If
        'ボタンのデータ設定（キーボード表示に必要）
        Dim targetButton As FZ_CustomControl.ImageButton
        ' The soft key's second child control must be an ImageButton, otherwise CType throws an
        ' InvalidCastException.
        targetButton = CType(sftkeyErrorMessage.Controls(1), FZ_CustomControl.ImageButton)
        targetButton.DataIdent = "errorMessage"
        targetButton.DataType = FZ_CustomControl.DATATYPE.FormBase_And_File
    End Sub

    ''' <summary>
    ''' Repeats the InitControl rule, but it reads errorOut from unit data rather than from
    ''' chkErrorOut.Checked.
    ''' </summary>
    Private Sub chkOutputFlag_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkOutputFlag.CheckStateChanged
        If chkOutputFlag.Checked Then
            chkErrorOut.Enabled = True
            If get_UnitDataN("errorOut") = 1 Then
                sftkeyErrorMessage.Enabled = True
            Else
                sftkeyErrorMessage.Enabled = False
            End If
            'ボタンのデータ設定（キーボード表示に必要）
            Dim targetButton As FZ_CustomControl.ImageButton
            targetButton = CType(sftkeyErrorMessage.Controls(1), FZ_CustomControl.ImageButton)
            targetButton.DataIdent = "errorMessage"
            targetButton.DataType = FZ_CustomControl.DATATYPE.FormBase_And_File
        Else
            chkErrorOut.Enabled = False
            sftkeyErrorMessage.Enabled = False
        End If

    End Sub

    '結果設定タブ
    Private Sub cbIntegratedQuality_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbIntegratedQuality.CheckStateChanged
        resultSettingTabRefreshed()
        CheckJudgeGrade()
    End Sub
    ''' <summary>
    ''' Unchecking the overall-quality option clears all nine grade checkboxes and disables their
    ''' group; checking it only enables the group.
    ''' </summary>
    Private Sub resultSettingTabRefreshed()
        If cbIntegratedQuality.Checked Then
            gpDispSetting.Enabled = True
        ElseIf cbIntegratedQuality.Checked = False Then
            cbDecodeGrade.Checked = False
            cbSymbolContrastGrade.Checked = False
            cbReflectMinGrade.Checked = False
            cbEdgeContrastGrade.Checked = False
            cbModulationGrade.Checked = False
            cbDefectGrade.Checked = False
            cbDecodabilityGrade.Checked = False
            cbAdditionalGrade.Checked = False
            cbLowerOverallGrade.Checked = False
            gpDispSetting.Enabled = False
        End If
    End Sub


    '履歴から参照を設定
    Private Sub CheckModelRegister()
        ' Compares the figure currently being edited with registered unit figure 0 and, if they
        ' differ, puts the registered figure back into the editor.
        Dim currentModelFiguireData() As Integer
        Dim registedModelFiguireData() As Integer
        Dim fgNum As Integer

        ReDim currentModelFiguireData(0)
        figsetSetting.GetFigureData(currentModelFiguireData)

        ReDim registedModelFiguireData(0)

        GetUnitFigure(0, fgNum, registedModelFiguireData)

        Dim isSameData As Boolean = True
        ' Only the low 16 bits of the first element are compared; they also set how many elements
        ' are checked below.
        Dim ui32Current As Integer = currentModelFiguireData(0) And 65535
        Dim ui32Register As Integer = registedModelFiguireData(0) And 65535

        If ui32Current = ui32Register Then

            Dim len As Integer
            ' Worked example: a low word of 10 gives Math.Ceiling(2.5) = 3, so elements 0 to 2 are
            ' compared.
            len = Math.Ceiling(ui32Register / 4)

            For i As Integer = 0 To len - 1
                If currentModelFiguireData(i) <> registedModelFiguireData(i) Then
                    isSameData = False
                    Exit For
                End If
            Next i

        Else
            isSameData = False
        End If

        '参照判定を自動または手動から手動に変更する
        Me.set_UnitDataN("autoReference", 0)

        'データが異なっていたらセットデータとフォーム内データを入れ替える
        If isSameData = False Then
            Me.figsetSetting.SetFigureData(registedModelFiguireData)

            MessageDialog.Show(GetText("Message1"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    '図形データが現在のデータと異なる場合にメッセージを表示
    '参照自動・手動を手動に設定する
    Private Sub figureRegionSetting_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figsetSetting.FigureChanged
        CheckModelRegister()
    End Sub

    'チェックボックスのチェックが外されたら、スクロール幅指定バーをグレーアウト
    Private Sub chkAuto_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkAuto.CheckStateChanged
        ' The decision reads the stored magnifyAuto rather than chkAuto.Checked, so it depends on
        ' the value having been stored when this event fires.
        If Me.get_UnitDataN("magnifyAuto") = 0 Then
            vscScrollSize.Enabled = True
        Else
            vscScrollSize.Enabled = False
        End If
    End Sub

    '総合品質スコア表示設定の選択によって総合品質スコアの判定等級の値入力欄をグレーアウト
    Private Sub CheckJudgeGrade()
        '表示設定が選択されている場合
        If CInt(Me.get_UnitDataN("integratedQualityDispSet")) = 1 Then
            ' It is called from InitControl and from the overall-quality checkbox handler, so the
            ' grade input follows integratedQualityDispSet.
            vscJudgeGrade0NS.Enabled = True
        Else
            vscJudgeGrade0NS.Enabled = False
        End If
    End Sub

    '置換するGS文字列の入力欄をグレーアウト
    Private Sub chkReplaceGS_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReplaceGS.CheckStateChanged
        ' The enabled state follows the stored replaceGS value rather than the checkbox itself.
        If Me.get_UnitDataN("replaceGS") = 1 Then
            grpReplaceGS.Enabled = True
        Else
            grpReplaceGS.Enabled = False
        End If
        'ボタンのデータ設定（キーボード表示に必要）
        Dim targetButton As FZ_CustomControl.ImageButton
        ' The replace-string soft key's second child must be an ImageButton; DataIdent binds it to
        ' replaceString.
        targetButton = CType(skbReplaceString.Controls(1), FZ_CustomControl.ImageButton)
        targetButton.DataIdent = "replaceString"
        targetButton.DataType = FZ_CustomControl.DATATYPE.FormBase_And_File
    End Sub

    '指定された変数が使われているか
    Private Function isVariableSet(ByVal Ident As String) As Boolean

        Dim paramstr As String = ""
        Dim [paramarray]() As String
        ' inputAssignment is read directly through GetUnitData for this form's unitNo.
        FZ_FormBase.FZ_FormBase.GetUnitData(MyBase.unitNo, "inputAssignment", paramstr)
        [paramarray] = paramstr.Split(";")
        Dim paramstr2 As String = ""
        Dim paramarray2() As String
        '1段ずつ当たる
        For Each paramstr2 In [paramarray]
            ' Each ";"-separated entry is split on ":" and its first part is compared exactly with
            ' Ident; for example, "compString03:x;a:b" matches "compString03".
            paramarray2 = paramstr2.Split(":")
            If paramarray2(0) = Ident Then
                Return True
            End If
        Next
        Return False

    End Function

End Class
