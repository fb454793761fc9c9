' Handles the settings dialog for one processing unit. On load it fills every tab's controls from
' the unit's stored numeric and string settings (UnitDataN and UnitDataS), then responds to tab
' changes, buttons and host-driven refreshes. The image window, the OK and Cancel buttons and the
' image toolbar are shared by all tabs and are moved onto whichever tab becomes selected, and
' imgMain.subNo is switched to set what that window draws for the tab. The isDetailSetting field
' is shared state: the detailed-setting and back buttons write it, and the tab handler reads it to
' restore the same group layout when the measurement tab is reopened. UpdateTargetData, the
' measure button and the teaching button each reload detection results and detail data before
' refreshing what is shown.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "Form初期処理"
    '''<summary> フォームロード</summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '変数値設定
        imgMain.magnification = -1
        ' InitControl assigns magnification and unitNo again, so these lines and the ones in
        ' InitControl must be kept in agreement.
        imgMain.unitNo = Me.unitNo
        '画面初期化
        Call InitControl()
        tsbNormal.TabControl = tcNormal
        ' Format with "0" prints the read character count with no decimals, for example 12.0 is
        ' shown as "12".
        Me.lblReadStrNumOut.Text = Format(UnitDataN("decodeCharNum"), "0") '読み込み文字数
        Me.lblCompStrOut.Text = UnitDataS("decodeCharStr") '完了した文字列
        ' The quality score is shown with one decimal place, for example 87.26 becomes "87.3".
        Me.lblIntegratedQualityScore.Text = UnitDataN("overallQualityD").ToString("0.0") '統合品質
    End Sub

#End Region
#Region "OKボタン"
    ''' <summary>
    ''' OKボタン　
    ''' </summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOK.Click
        ' The code that opened the form reads DialogResult OK to learn that the settings were
        ' accepted, and Close then dismisses the form.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
#End Region
#Region "キャンセルボタン"
    ''' <summary> キャンセルボタン　</summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnCancel.Click
        ' The Cancel result lets the caller tell a dismissal apart from OK, and this handler
        ' itself writes no settings.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
#End Region
#Region "タブ選択処理"
    ''' <summary>
    ''' タブ選択処理
    ''' </summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no tab is selected, and the checks below then skip moving the
        ' shared controls.
        Dim iYTabCnt As Integer = tcNormal.SelectedIndex
        Dim i As Integer

        '基準面以外の場合は全体図をタブに貼りつける
        If iYTabCnt > 1 Then
            ' Every index from 2 up starts with SUBNO_COMMON. Index 2 is overwritten with
            ' SUBNO_POINT further down, so only indexes 3 and up keep this value.
            imgMain.subNo = SUBNO_COMMON
        ElseIf iYTabCnt = 0 Then
            ' Index 0 uses the same drawing mode, 10001, that InitControl sets, so the first tab
            ' draws the same on load and when revisited.
            imgMain.subNo = 10001
        End If
        If iYTabCnt >= 0 Then
            ' A WinForms control has only one parent, so adding these shared controls to the
            ' selected page removes them from the page they were on. Without this step the buttons
            ' and image window would stay on the previous tab.
            tcNormal.TabPages(iYTabCnt).Controls.Add(btnOK)
            tcNormal.TabPages(iYTabCnt).Controls.Add(btnCancel)
            tcNormal.TabPages(iYTabCnt).Controls.Add(imgMain)
            tcNormal.TabPages(iYTabCnt).Controls.Add(imgMainToolStrip)
        End If
        'フィグリセット
        If iYTabCnt = 1 Then
            ' The figure reset label is hidden by default and shown only when readMode is 0 and
            ' checkRegionArea is 1.
            lblFigureReset.Visible = False
            If CInt(UnitDataN("readMode")) = 0 AndAlso _
               CInt(UnitDataN("checkRegionArea")) = 1 Then
                lblFigureReset.Visible = True
            End If
            ' Index 1 is not greater than 1, so this is the only subNo assignment this tab
            ' receives.
            imgMain.subNo = SUBNO_MEASUREPARAM

            'Depending on whether or not in the detailed settings, the display of each groupbox is switched
            If isDetailSetting = True Then
                ' This gives the same layout that btnDetailedSetting_Click produces. Because
                ' isDetailSetting is set by that button and cleared by the back button, the tab
                ' reopens in whichever view the user last left.
                grpDetailsSetting.Location = New Point(13, 15)
                grpDetailsSetting.Visible = True
                grpMeasureParamSettig.Visible = False
                grpDispSetting.Visible = False
                grpMeasureExcute.Visible = False
                grpJudgeCondition.Visible = False
                grpReadMode.Visible = False
            Else
                grpDetailsSetting.Visible = False
                grpMeasureParamSettig.Visible = True
                grpDispSetting.Visible = True
                grpMeasureExcute.Visible = True
                grpJudgeCondition.Visible = True
                grpReadMode.Visible = True
            End If

            ' This runs in both views after visibility is decided, just as the detailed-setting
            ' button does.
            ChgCodeTypeOtherCtrlSetting()

        End If
        If iYTabCnt = 2 Then

            imgMain.subNo = SUBNO_POINT
        End If
        '基準位置－垂直基準用処理
        If iYTabCnt = 3 Then
            'Grgragicより垂直基準設定データ取り込み
            GraphicDataLoad()
            ' GraphicDataLoad runs first so the setting type read here is current. Type 0 also
            ' reloads the tab and draws the reference figure handle on the image, type 1 only
            ' refreshes the controls, and any other value does neither.
            If UnitDataN("VerRefSettingType") = 0 Then
                RefreshVerRefControl()
                loadVerRefSettingTab()
                imgMain.DrawFigureHandle(referenceFigure)
            ElseIf UnitDataN("VerRefSettingType") = 1 Then
                RefreshVerRefControl()
            End If
        End If
        '出力設定　
        If iYTabCnt = 4 Then
            ' Rows 1 to 35 are cleared by index, so listIndex must hold at least 36 rows or this
            ' loop throws. Row 0 is then selected and scrolled into view, which gives the same
            ' starting selection each time the tab opens.
            For i = 1 To 35
                listIndex.Items(i).Selected = False
                listIndex.Items(i).Focused = False
            Next
            listIndex.Focus()
            listIndex.Items(0).Selected = True
            listIndex.EnsureVisible(0)
        End If
        ' Refresh repaints the image window at once so it draws for the subNo chosen above.
        imgMain.Refresh()
    End Sub

#End Region

#Region "Form初期化"

    ''' <summary>
    ''' Form初期化
    ''' </summary>
    Private Sub InitControl()

        '変数値設定
        imgMain.subNo = 10001
        imgMain.unitNo = Me.unitNo
        imgMain.magnification = -1
        ' Gives the region-setting control the same image window, so the figures it edits are
        ' drawn on imgMain.
        figureRegionSetting.ImageWindow = imgMain

        '名称設定
        'タブ名称設定
        tabMenu1.Text = GetText("RegionSet")
        tabMenu2.Text = GetText("MeasureParam")
        tabMenu3.Text = GetText("ResultParam")
        tabMenu4.Text = GetText("OutputParam")

        'コンボボックスの内容をセット
        Call InitComboBox()

        '表示項目初期化
        cmbDMSizeRectangle.Location = New Point(188, 51)
        cmbQRShape.Visible = False
        lblSpeedMode.Visible = False
        cmbSpeedMode.Visible = False
        ' Index 0 is valid only because InitComboBox has already filled this list, and the same
        ' holds for every SelectedIndex set below.
        cmbSpeedMode.SelectedIndex = 0
        'TimeOut
        numTimeout.TransparentBackground = False
        '桁数
        numCodeLength.TransparentBackground = False
        '表示色
        cmbDispColor.SelectedIndex = 3
        '桁数自動
        If (UnitDataN("code_lengthAuto") = 1) Then
            ' When the length is decided automatically (code_lengthAuto is 1), the manual length
            ' field is locked.
            numCodeLength.Enabled = False
        Else
            numCodeLength.Enabled = True
        End If

        Call TransformIndex()

        'コード種別に応じて使用するコード枠を決定する
        If UnitDataN("code_type") = indexAuto Then
            ' For the auto code type, the shape lists are fixed at their first entries and both DM
            ' size lists are disabled, with only the square one visible.
            Me.cmbDMShape.SelectedIndex = 0   'QR・DM・バーコード「正方形」選択
            '■Timeに応じた表示
            With Me.cmbDMSizeSquare
                .SelectedIndex = 0            'DM　「34×14」選択
                .Enabled = False
                .Visible = True
            End With
            With Me.cmbDMSizeRectangle
                .SelectedIndex = 0            'DM　「34×14」選択
                .Enabled = False
                .Visible = False
            End With
            Me.cmbQRShape.SelectedIndex = 0   'QR　「Model2」選択
        ElseIf UnitDataN("code_type") = indexDM Then
            'データマトリックス
            If UnitDataN("dm_shape") = 0 Then
                ' dm_shape 0 matches the auto case: the square list is shown but locked at its
                ' first entry.
                With Me.cmbDMSizeSquare
                    .SelectedIndex = 0            'DM　「34×14」選択
                    .Enabled = False
                    .Visible = True
                End With
                With Me.cmbDMSizeRectangle
                    .SelectedIndex = 0            'DM　「8×8」選択
                    .Enabled = False
                    .Visible = False
                End With
            ElseIf UnitDataN("dm_shape") = 1 Then
                ' dm_shape 1 lets the user pick a square size and hides the rectangle list, and
                ' dm_shape 2 does the reverse. These two branches leave SelectedIndex as it was,
                ' and any other dm_shape value changes neither list.
                Me.cmbDMSizeSquare.Enabled = True
                Me.cmbDMSizeSquare.Visible = True
                Me.cmbDMSizeRectangle.Enabled = False
                Me.cmbDMSizeRectangle.Visible = False
            ElseIf UnitDataN("dm_shape") = 2 Then
                Me.cmbDMSizeSquare.Enabled = False
                Me.cmbDMSizeSquare.Visible = False
                Me.cmbDMSizeRectangle.Enabled = True
                Me.cmbDMSizeRectangle.Visible = True
            End If
            Me.cmbQRShape.SelectedIndex = 0   'QR　「Model2」選択
            'QR
        ElseIf UnitDataN("code_type") = indexQR Then
            Me.cmbDMShape.SelectedIndex = 0   'QR・DM・バーコード「正方形」選択
            With Me.cmbDMSizeSquare
                .SelectedIndex = 0            'DM　「34×14」選択
                .Enabled = False
                .Visible = True
            End With
            With Me.cmbDMSizeRectangle
                .SelectedIndex = 0            'DM　「8×8」選択
                .Enabled = False
                .Visible = False
            End With
            ' QR is the only branch that selects entry 1 of cmbQRShape, while the other branches
            ' select 0. A code_type that matches none of the three branches leaves all of these
            ' lists untouched.
            Me.cmbQRShape.SelectedIndex = 1
        End If

        'リストビュー初期化（出力設定）
        With Me.listIndex
            ' Clear removes both items and columns, so the two columns are rebuilt here before
            ' RefreshList fills the rows.
            .Clear()                                      'クリア
            .View = View.Details                          'ビュー選択
            .Columns.Add(GetText("Index") & ".", 104, HorizontalAlignment.Center)   'カラムセット
            .Columns.Add(GetText("CompStr"), 195, HorizontalAlignment.Center)   'カラムセット
            .FullRowSelect = True                         'フルカラムセレクト設定
        End With
        Call RefreshList()

        ' 外部[文字]出力　チェック
        If UnitDataN("out_char") = 1 Then
            ' The three output groups are enabled together only when out_char is 1.
            Me.grpCommunicationOutput.Enabled = True
            Me.grpReadCharOutput.Enabled = True
            Me.grpErrorOutput.Enabled = True
        Else
            Me.grpCommunicationOutput.Enabled = False
            Me.grpReadCharOutput.Enabled = False
            Me.grpErrorOutput.Enabled = False
        End If
        ' 外部[文字]出力　パラメータが[文字]以外
        If UnitDataN("outcharIOFlag") = 1 Then
            ' The range checkbox needs outcharIOFlag to be 1, and the range list also needs
            ' out_rng to be 1. Otherwise both stay disabled.
            Me.chkOutputRangeSpecify.Enabled = True
            If UnitDataN("out_rng") = 1 Then
                Me.lbxOutputRangeSpecify.Enabled = True
            Else
                Me.lbxOutputRangeSpecify.Enabled = False
            End If
        Else
            Me.chkOutputRangeSpecify.Enabled = False
            Me.lbxOutputRangeSpecify.Enabled = False
        End If
        '文字数チェック
        If UnitDataN("countCharFlag") > 0 Then
            Me.chkCharLength.Checked = True
            Me.cmbCharLength.Enabled = True
            ' A countCharFlag above 0 maps to a list position one lower, for example 2 selects
            ' index 1. A flag of 0 unchecks the box and resets the list to index 0.
            Me.cmbCharLength.SelectedIndex = CInt(UnitDataN("countCharFlag") - 1)
        Else
            Me.chkCharLength.Checked = False
            Me.cmbCharLength.Enabled = False
            Me.cmbCharLength.SelectedIndex = 0
        End If
        'エラーメッセージ　チェック
        If UnitDataN("errorOut") = 1 Then
            Me.skbErrorMessage.Enabled = True
        Else
            Me.skbErrorMessage.Enabled = False
        End If
        'コンボボックスの選択ステータスをセット（測定設定）
        Call TransformMode()
        Call CheckJudgeGrade()
        ' code_type is used directly as the list position, so the order of items in cmbCodeType
        ' must match the stored code_type numbers.
        Me.cmbCodeType.SelectedIndex = CInt(UnitDataN("code_type")) 'コード種別
        If UnitDataN("magnifyAuto") = 0 Then
            ' Manual magnification can be edited only when magnifyAuto is 0.
            Me.valMagnify.Enabled = True
        Else
            Me.valMagnify.Enabled = False
        End If
        If CInt(UnitDataN("readMode")) = 0 AndAlso (CInt(UnitDataN("code_type")) = 3 _
            Or CInt(UnitDataN("code_type")) = 4) Then
            ' With readMode 0 and code_type 3 or 4 the checkbox is disabled. Nothing here enables
            ' it again, so in every other case it keeps its prior state.
            Me.chkQZ.Enabled = False
        End If
        If UnitDataN("replaceGS") = 1 Then
            Me.grpReplaceGS.Enabled = True
        Else
            Me.grpReplaceGS.Enabled = False
        End If

        '＜Index＞

#Region "基準位置"
        '参照位置　参照種類
        Me.ucbRefUnit.NothingString = GetText("Nothing")

        '項目名称設定　（基準位置）
        Me.tabRefPoint.Text = GetText("RefPos")
        'インデックスクエア参照リフレッシュ
        '基準位置として使用するユニットのコンボボックスの更新
        Call RefreshRefControl()
        ' RefreshRefControl has just filled the unit list, so ItemNo can select the stored
        ' reference unit, and RefreshReferenceResult then handles a unit whose name was removed.
        Me.ucbRefUnit.ItemNo = CInt(UnitDataN("refUnitNo"))
        '基準位置として使用するユニット名が消去された時の処理
        Call RefreshReferenceResult()
#End Region


#Region "垂直基準位置"
        '垂直基準位置のデータをセット
        '処理内容；垂直基準１～４の項目にて前行程で測定された項目をセットする
        '垂直基準位置　ユニットコンボボックスのコンテンツセット
        '2重公開防止
        Me.ucbVerRefUnitA.NothingString = GetText("Nothing")            'コンボボックスのコンテンツセット
        Me.ucbVerRefUnitB.NothingString = GetText("Nothing")            'コンボボックスのコンテンツセット
        Me.ucbVerRefUnitC.NothingString = GetText("Nothing")            'コンボボックスのコンテンツセット
        Me.ucbVerRefUnitD.NothingString = GetText("Nothing")            'コンボボックスのコンテンツセット

        '項目名称設定　（垂直基準位置)
        Me.tabVerRefPoint.Text = GetText("VerRefPos")

        '基準位置として使用するユニットのコンボボックスの更新
        Me.ucbVerRefUnitA.ItemNo = CInt(UnitDataN("refAUnitNo"))
        ' Each of the four vertical reference combos gets its own stored unit number, refA through
        ' refD, after its NothingString was set above.
        Me.ucbVerRefUnitB.ItemNo = CInt(UnitDataN("refBUnitNo"))
        Me.ucbVerRefUnitC.ItemNo = CInt(UnitDataN("refCUnitNo"))
        Me.ucbVerRefUnitD.ItemNo = CInt(UnitDataN("refDUnitNo"))
        '基準位置として使用するユニット名が消去された時の処理
        Call RefreshVerReferenceResult()
        'Grgragicより垂直基準設定データ取り込み
        Call GraphicDataLoad()
        'リストビュー初期化
        Me.lvVerReferencePos.View = View.Details                                         'ビューの形態
        ' A width of -1 makes WinForms size each column to its longest item text.
        Me.lvVerReferencePos.Columns.Add(GetText("ListColumn0"), -1, HorizontalAlignment.Left)          'カラム生成
        Me.lvVerReferencePos.Columns.Add(GetText("ListColumn1"), -1, HorizontalAlignment.Left)          'カラム生成

        'リストビュー初期化
        Dim itemUpperLeft As New ListViewItem
        Dim itemLowerLeft As New ListViewItem
        Dim itemLowerRight As New ListViewItem
        Dim itemUpperRight As New ListViewItem

        itemUpperLeft.Text = GetText("UpperLeft")                                        '左上　の位置座標
        ' Each row shows a corner's stored X and Y joined by a comma, for example referencePosSXA
        ' 120 and referencePosSYA 45 give "120,45".
        itemUpperLeft.SubItems.Add(CStr(UnitDataN("referencePosSXA")) & "," & CStr(UnitDataN("referencePosSYA")))
        itemLowerLeft.Text = GetText("LowerLeft")                                        '左下　の位置座標
        itemLowerLeft.SubItems.Add(CStr(UnitDataN("referencePosSXB")) & "," & CStr(UnitDataN("referencePosSYB")))
        itemLowerRight.Text = GetText("LowerRight")                                      '右下　の位置座標
        itemLowerRight.SubItems.Add(CStr(UnitDataN("referencePosSXC")) & "," & CStr(UnitDataN("referencePosSYC")))
        itemUpperRight.Text = GetText("UpperRight")                                      '右上　の位置座標
        itemUpperRight.SubItems.Add(CStr(UnitDataN("referencePosSXD")) & "," & CStr(UnitDataN("referencePosSYD")))

        ' Rows are added as upper left, lower left, lower right, upper right, so item indexes 0 to
        ' 3 follow that order.
        Me.lvVerReferencePos.Items.Add(itemUpperLeft)                                  'リストビューへの追加
        Me.lvVerReferencePos.Items.Add(itemLowerLeft)                                  'リストビューへの追加
        Me.lvVerReferencePos.Items.Add(itemLowerRight)                                 'リストビューへの追加
        Me.lvVerReferencePos.Items.Add(itemUpperRight)                                 'リストビューへの追加
        ' 「垂直基準－基準設定」を更新する　
        Call ListRefresh()
#End Region

        'ドロップダウンスタイル設定
        Me.cmbDispColor.DropDownStyle = ComboBoxStyle.DropDownList                         '表示色
        ' DropDownList limits each of these combos to its listed entries, so the user cannot type
        ' a value that has no index.
        Me.cmbMicroQRSize.DropDownStyle = ComboBoxStyle.DropDownList                       'Micro QRコード　サイズ
        Me.cmbMicroQREccLevel.DropDownStyle = ComboBoxStyle.DropDownList                   'Micro QRコード　誤り訂正レベル
        Me.cmbQRShape.DropDownStyle = ComboBoxStyle.DropDownList                           'コード橋である場合　QR・データマトリックス　内の　QR指定
        Me.cmbQREccLevel.DropDownStyle = ComboBoxStyle.DropDownList                        'QRコード　誤り訂正レベル
        Me.cmbQRSize.DropDownStyle = ComboBoxStyle.DropDownList                            'QRコード　サイズ
        Me.cmbQRModel.DropDownStyle = ComboBoxStyle.DropDownList                           'QRコード　パターン
        Me.cmbDMSizeRectangle.DropDownStyle = ComboBoxStyle.DropDownList                   'コード種別である場合　QR・データマトリックス　内の　DM指定　長方形
        Me.cmbDMSizeSquare.DropDownStyle = ComboBoxStyle.DropDownList                      'コード種別である場合　QR・データマトリックス　内の　DM指定　正方形
        Me.cmbDMShape.DropDownStyle = ComboBoxStyle.DropDownList                           'DM・バーコード　形状
        Me.cmbCodeColor.DropDownStyle = ComboBoxStyle.DropDownList                         'コード色
        Me.cmbMirrorImage.DropDownStyle = ComboBoxStyle.DropDownList                       'ミラーイメージ
        Me.cmbCodeType.DropDownStyle = ComboBoxStyle.DropDownList                          'コード種別
        Me.cmbSpeedMode.DropDownStyle = ComboBoxStyle.DropDownList                         '速度重視時選択
        Me.cmbCharLength.DropDownStyle = ComboBoxStyle.DropDownList                        '文字数チェック
        Me.cmbRsFooter.DropDownStyle = ComboBoxStyle.DropDownList                          'Rs232C/485下部
        Me.cmbRsHeader.DropDownStyle = ComboBoxStyle.DropDownList                          'Rs232C/485上部
        ' Repaints the image window once all settings are in place.
        Call imgMain.Refresh()  '表示されていない部分のリフレッシュ

    End Sub

#End Region

#Region "画面更新(MOD)"
    ''' <summary> 
    ''' 画面更新(MOD)
    ''' </summary>
    ''' <remarks></remarks>
    Public Overrides Function UpdateTargetData() As Integer

        '検出結果　データロード
        Call detectionResultLoad()

        '詳細設定　データロード
        Call detailDataLoad()

        '「出力設定－出力index」を更新する
        Call RefreshList()

        '完了した文字列
        skbResultCompString.TextString = listIndex.Items(indexNo).SubItems(1).Text

        '参照位置のユニット名が消されているかを確認する
        '（消されていれば「無し」に変更する）
        Call RefreshReferenceResult()

        '垂直基準位置のユニット名が消されているかを確認する
        '（消されていれば「無し」に変更する）
        '2重公開防止
        Call RefreshVerReferenceResult()

        '垂直基準　基準位置4つのコントロールをデータ更新後の状態に更新する
        '(Grid入力内容をコントロール内へ入力)
        Call vscVerRefPosXRefresh()
        ' The X and Y refreshes run before GraphicDataLoad and ListRefresh. The function ends
        ' without a Return, so it yields Integer's default value of 0.
        Call vscVerRefPosYRefresh()

        'Grgragicより垂直基準設定データ取り込み
        Call GraphicDataLoad()

        ' 「垂直基準－基準設定」を更新する　
        Call ListRefresh()

        ' 文字数チェック
        If UnitDataN("countCharFlag") = 0 Then
            ' Only flag values 0, 1 and 2 are handled. 1 selects index 0 and 2 selects index 1,
            ' the same mapping InitControl uses, while any other value leaves the checkbox and
            ' list unchanged. Unlike InitControl, this code does not touch cmbCharLength.Enabled.
            chkCharLength.Checked = False
        ElseIf UnitDataN("countCharFlag") = 1 Then
            chkCharLength.Checked = True
            Me.cmbCharLength.SelectedIndex = 0
        ElseIf UnitDataN("countCharFlag") = 2 Then
            chkCharLength.Checked = True
            Me.cmbCharLength.SelectedIndex = 1
        End If

        '表示を更新
        imgMain.Invalidate()

    End Function

#End Region

#Region "位置をティーチング"
    ''' <summary>
    ''' 位置をティーチング
    ''' </summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    Private Sub btnTeaching_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnTeaching.Click

        'ティーチング実行フラグ設定
        UnitDataN("teachingExcute") = 0

        '検出結果　データロード
        Call detectionResultLoad()

        '詳細設定　データロード
        Call detailDataLoad()

        '基準位置（テキストボックス更新）
        Me.stdsetRefPos.StopChangeEvent = True
        ' StopChangeEvent is raised around the updates to the position and angle controls and
        ' lowered straight after, so the values loaded from UnitDataN are written while it is set.
        ' It must be reset to False afterwards, or later edits would run with it still set.
        Me.stdsetRefPos.PositionX = UnitDataN("referencePosX")
        Me.stdsetRefPos.PositionY = UnitDataN("referencePosY")
        Me.stdsetRefPos.StopChangeEvent = False
        Me.vscAngle.StopChangeEvent = True
        Me.vscAngle.Value = UnitDataN("referencePosAngle")
        Me.vscAngle.StopChangeEvent = False

        '再描画
        imgMain.Refresh()

    End Sub
#End Region

#Region "計測実行"
    ''' <summary>
    ''' 計測実行
    ''' </summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    Private Sub btnMeasureExcute_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnMeasureExcute.Click
        '自動計測用フラグ
        autoMeasureFlag = 1
        ' autoMeasureFlag is 1 only while the two loads run and is reset to 0 right after them.
        ' autoMeasure is cleared to 0 before the loads.
        UnitDataN("autoMeasure") = 0
        '検出結果　データロード
        Call detectionResultLoad()
        '詳細設定　データロード
        Call detailDataLoad()
        '自動計測用フラグ　無効（デフォルト状態）
        autoMeasureFlag = 0

        '計測時の撮像エラー
        If UnitDataN("Judge") = -12 Then
            ' Judge is tested only after the loads, so the value checked is the one produced by
            ' this measurement.
            Call FZ_CustomControl.MessageDialog.Show(GetText("MeasErrorMsg1"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

    End Sub

#End Region

#Region "詳細設定ボタン"
    ''' <summary>
    ''' 詳細設定ボタン
    ''' </summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    Private Sub btnDetailedSetting_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDetailedSetting.Click

        '詳細設定
        Me.grpDetailsSetting.Location = New Point(13, 15)
        ' The position (13, 15) matches the tab handler, so the group sits in the same place
        ' however it is opened.
        Me.grpDetailsSetting.Visible = True

        ' This runs before the other groups are hidden, and the tab handler also calls it when
        ' reopening in the detailed view.
        ChgCodeTypeOtherCtrlSetting()

        '計測設定
        Me.grpMeasureParamSettig.Visible = False
        '計測設定－表示設定
        Me.grpDispSetting.Visible = False
        '計測設定－計測実行
        Me.grpMeasureExcute.Visible = False
        '計測設定－判定条件
        Me.grpJudgeCondition.Visible = False
        '計測設定－リードモード
        Me.grpReadMode.Visible = False
        'リードモードの反転読み込みをしない場合にはGS置き換え設定、及び計測結果－チェックの項目を隠す
        If CInt(UnitDataN("readMode")) = 0 Then
            ' The GS replacement controls are hidden only when readMode is 0, and the back button
            ' re-shows them under the same test.
            Me.grpReplaceGS.Visible = False
            Me.chkReplaceGS.Visible = False
        End If
        ' This value lets the tab-change handler restore the detailed view when the measurement
        ' tab is selected again.
        isDetailSetting = True
    End Sub
#End Region

#Region "戻りボタン"
    ''' <summary>
    ''' 戻りボタン
    ''' </summary>
    ''' <param name="sender">イベントを発生させたオブジェクト</param>
    ''' <param name="e">イベントデータを格納しているオブジェクト</param>
    Private Sub btnDetailedSettingBack_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnDetailedSettingBack.Click
        '詳細設定
        Me.grpDetailsSetting.Visible = False
        '計測設定
        Me.grpMeasureParamSettig.Visible = True
        '計測設定－表示設定
        Me.grpDispSetting.Visible = True
        '計測設定－計測実行
        Me.grpMeasureExcute.Visible = True
        '計測設定－判定条件
        Me.grpJudgeCondition.Visible = True
        '計測設定－リードモード
        Me.grpReadMode.Visible = True
        'リードモードの反転読み込みをしない場合にはGS置き換え設定、及び計測結果－チェックの項目を再表示する
        If CInt(UnitDataN("readMode")) = 0 Then
            ' These controls are re-shown under the same readMode 0 test that hid them.
            Me.grpReplaceGS.Visible = True
            Me.chkReplaceGS.Visible = True
        End If
        ' Cleared so the tab handler shows the normal measurement groups the next time the tab is
        ' selected.
        isDetailSetting = False
    End Sub
#End Region

End Class
