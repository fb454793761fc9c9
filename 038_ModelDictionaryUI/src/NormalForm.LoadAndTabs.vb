' Prepares the model registration dialog on load and rearranges its shared controls whenever the
' tab changes. Load binds both image windows to the unit and fills the lists. It copies the stored
' thresholds into the scroll controls, selects the first index and model, and then clears the auto
' selection keys in UnitDataN. The tab handler moves one shared set of controls onto the selected
' page: OK and Cancel, imgMain and its toolstrip. It also moves figsetSetting between the register
' panel and the auto registration page, switching sub numbers, figure slots and button states. OK
' asks for confirmation when checkMemory is nonzero.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "フォームロード"

    ''' <summary>
    ''' Steps run in a fixed order: unit numbers are set before figsetSetting is bound to imgMain,
    ''' and the lists are filled before their first rows are selected.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'ズーム初期化
        imgMain.magnification = -1
        imgModel.magnification = -1

        'ユニット設定
        Dim unitNos As Integer()
        Dim unitCam() As Integer
        ReDim unitCam(0 To 0)
        imgMain.unitNo = unitNo
        imgModel.unitNo = unitNo
        imgModel.subNo = SUBNO_MODELIMAGE
        'モデル1と2両方につける
        figsetSetting.ImageWindow = imgMain

        'コントロールの初期化
        InitControl()

        'ツールバーのタブコントロール設定
        tsbNormal.TabControl = tcNormal

        'リスト表示更新
        RefreshList()

        'リスト表示更新
        RefreshListParam()

        'Index操作(0:登録モデル選択、1:登録モデル選択解除）
        UnitDataN("operateIndexNo") = 0 'モデル選択

        '下部相関値
        vsCorr.Value = UnitDataN("lowerCorrelation")
        '粗探索候補
        vsRCand.Value = UnitDataN("roughCandidate")
        '詳細候補
        vsDCand.Value = UnitDataN("detailCandidate")

        'モデルのリスト表示
        RefreshModelList(0)

        '前回復帰しないように表示設定
        grppnlRegister.Visible = False
        grppnlIndex.Visible = True
        imgMain.Visible = False

        '各種選択処理追加
        btnEntry.Enabled = False
        btnEdit.Enabled = False
        btnDelete.Enabled = False

        '１つ目を選択
        listIndex.Items(0).Focused = True
        listIndex.Items(0).Selected = True
        listModel.Items(0).Focused = True
        listModel.Items(0).Selected = True


        '追加：各種編集ボタン制御用
        indexNo = 0
        modelNo = 0

        'リストの条件で、ボタンの使用可能を決定
        If listModel.Items(0).SubItems(1).Text = "" Then
            'リスト空の場合、新規のそのモデルの登録は可のみ。
            btnEntry.Enabled = True
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        Else
            ' A non-empty second column means model 0 is already registered, so only edit and
            ' delete are offered.
            btnEntry.Enabled = False
            btnEdit.Enabled = True
            btnDelete.Enabled = True
        End If

        'ｸｴｽﾞａ範囲の条件で各オートモデルボタンの制御

        ReDim unitNos(0)

        ' These are the two figure slots just past the per-model range. With NumIndex 4 and
        ' NumModel 2, the auto region uses slot 8 and the auto model uses slot 9, matching the
        ' slots chosen on tab 2.
        SetUnitFigure(NumIndex * NumModel, unitNos) 'オートモデル1
        SetUnitFigure(NumIndex * NumModel + 1, unitNos) 'オートモデル2

        'Index操作(0:登録モデル選択、1:登録モデル選択解除）
        UnitDataN("operateAutoNo") = -1 'モデル選択解除
        'ｵｰﾄをとるインデックスの機能番号
        UnitDataN("autoIndex") = -1 '機能番号解除
        ' Set last, after every initial value above has been written.
        bInit = True


    End Sub


#End Region

#Region "Using設定"
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        '確認ダイアログを表示
        If UnitDataN("checkMemory") <> 0 Then
            Dim msg As String = GetText("MessageMemoryNG1")
            Dim caption As String = GetText("MsgboxTitleWarning")
            ' Answering No returns before DialogResult is set, so the form stays open.
            If FZ_CustomControl.MessageDialog.Show(msg, caption, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

        'ダイアログの結果を設定
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Closes without the memory check that OK performs.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        'ダイアログの結果を設定
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

#End Region

#Region "モデル登録タブON-OFF"

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        'タブ制御変更

        'タブインデックスの取得
        Dim tabindex As Integer = tcNormal.SelectedIndex

        'OKボタン・キャンセルボタンを選択タブに配置
        If tabindex >= 0 Then
            'タブの各配置変更

            tcNormal.TabPages(tabindex).Controls.Add(btnOK)
            tcNormal.TabPages(tabindex).Controls.Add(btnCancel)
        End If

        ' In WinForms, adding a control to another page's collection removes it from its old
        ' parent, so one imgMain, toolstrip and button pair follow the user across tabs.
        tcNormal.TabPages(tabindex).Controls.Add(imgMain)

        'ツールストリップ　登録画面にも拡大などを持たさせる
        tcNormal.TabPages(tabindex).Controls.Add(imgMainToolStrip)

        If tabindex = 0 Then
            'オートモデル画面
            figsetSetting.Location = New Point(13, 15)
            figsetSetting.OrNotEnabled = True
            ' Returns figsetSetting to the register panel with OrNotEnabled on, undoing tab 2's
            ' placement and settings.
            grppnlRegister.Controls.Add(figsetSetting)

            imgMain.subNo = SUBNO_COMMON
            imgMain.Visible = False
            imgModel.Visible = True
            SetWindowToFigure(True)

            ' Refreshes the lists and restores the stored indexNo and modelNo selection once after
            ' an auto model change, then clears the flag.
            If autoModelChanged Then
                RefreshList()
                autoModelChanged = False
                listModel.Items(modelNo).Focused = True
                listModel.Items(modelNo).Selected = True
                listIndex.Items(indexNo).Focused = True
                listIndex.Items(indexNo).Selected = True

            End If

        ElseIf tabindex = 1 Then
            'パターンマッチング設定
            imgMain.Visible = True
            imgMain.subNo = SUBNO_COMMON
            imgModel.Visible = False
            imgMain.subNo = SUBNO_COMMON
            SetWindowToFigure(True)
            '下位候補・探索候補（パラメータ設定）
            RefreshListParam()

        ElseIf tabindex = 2 Then
            'オートモデル登録　クエスタブルエリアに追加
            imgMain.Visible = True

            imgModel.Visible = False
            figsetSetting.Location = New Point(13, 55)
            figsetSetting.OrNotEnabled = False
            figsetSetting.DataIdent = "autoModelRegist"

            tcNormal.TabPages(tabindex).Controls.Add(figsetSetting)

            ' Region mode allows one figure in slot NumIndex*NumModel, and the region button is
            ' enabled only once that figure exists. Otherwise up to NumIndex figures go in the
            ' next slot, and the model and clear buttons are enabled when any exist. For example,
            ' with NumIndex 4 and NumModel 2, region mode uses slot 8 with at most 1 figure, and
            ' model mode uses slot 9 with at most 4.
            If rbRegion.Checked Then
                figsetSetting.FigureMax = 1
                figsetSetting.DataIdentNum_Figure = NumIndex * NumModel
                imgMain.subNo = SUBNO_AUTREGION
                If figsetSetting.FigCount > 0 Then
                    btnAutoRegion.Enabled = True
                Else
                    btnAutoRegion.Enabled = False
                End If

                btnAutoModel.Enabled = False
                btnClearModel.Enabled = False
            Else
                figsetSetting.FigureMax = NumIndex
                figsetSetting.DataIdentNum_Figure = NumIndex * NumModel + 1
                imgMain.subNo = SUBNO_AUTOMODEL
                btnAutoRegion.Enabled = False
                If figsetSetting.FigCount > 0 Then
                    btnAutoModel.Enabled = True
                    btnClearModel.Enabled = True
                Else
                    btnAutoModel.Enabled = False
                    btnClearModel.Enabled = False
                End If
            End If
            SetWindowToFigure(False)

        End If

    End Sub


#End Region

End Class
