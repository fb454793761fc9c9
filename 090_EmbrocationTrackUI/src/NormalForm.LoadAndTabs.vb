' Drives the settings dialog of this inspection item: on load it labels the controls through
' GetText, fills the combo boxes, and stores the camera format and image size in unit data. It
' also picks the image sub-number that imgMain shows. One set of shared controls (OK, Cancel,
' imgMain, its tool strip and grpDispSetting) is moved into whichever tab page is selected,
' because a control can have only one parent. Load must run InitControl before it sets bInit, and
' the change handlers that check bInit do nothing until then. UpdateTargetData copies the measured
' widths and lengths from unit data into the labels and redraws the image.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region "イベント（フォーム）"

    ''' --------------------------------------------------------
    ''' <summary>
    ''' ロード処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        '初期化
        Call InitControl()

        ' 登録アイテムの初期化

        'モデル登録を初期化する
        figsetEmbrocationTrack.ImageWindow = Nothing
        '表示する画像の設定
        Select Case Me.GetImageFormat(0)
            ' Only formats 1 and 2 select the extracted-image sub-number; any other value, 0
            ' included, falls to the common image.
            Case 1, 2       '抽出画像
                imgMain.subNo = Me.SUBNO_EXTRACTIMAGE
            Case Else       '通常画像
                imgMain.subNo = Me.SUBNO_COMMON
        End Select

        '画面初期化済み
        Me.bInit = True

    End Sub

    ''' --------------------------------------------------------
    ''' <summary>
    ''' 初期化処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------
    Private Sub InitControl()
        ' 設定を取得
        Me.imgMain.magnification = -1 '表示倍率
        Me.imgMain.unitNo = Me.unitNo '操作対象ユニット
        ' The color extractor draws on imgMain only while the first page is selected; the tab
        ' handler keeps this link in step later.
        If Me.tcNormal.SelectedIndex = 0 Then
            Me.colextEmbrocationTrack.ImageWindow = Me.imgMain
        End If
        Me.coorsetOutput.CalibrationModeSupport = True '座標校正条件を使用
        Me.coorsetOutput.ScrollModeSupport = True

        ' Stores the raw format. Only 1 takes the color branch below, so format 2 selects the
        ' extracted image at load but still sets MonoColor to 0.
        Me.UnitDataN("cameraColor") = Me.GetImageFormat(0) ''1:モノカラー設定 0:２値表示

        If CInt(Me.UnitDataN("cameraColor")) = 1 Then '0:２値　1　カラー
            ' Jumps to page 1 and then adds the shared controls to it explicitly, so they end up
            ' there even before any tab change has moved them.
            Me.tcNormal.SelectedIndex = 1
            ' モノカラー表示切り替えがある場合
            Me.MonoColor = 1

            'ボタンをｺﾋﾟｰする
            Me.tcNormal.TabPages(1).Controls.Add(Me.btnCancel)
            Me.tcNormal.TabPages(1).Controls.Add(Me.btnOK)
            Me.tcNormal.TabPages(1).Controls.Add(Me.imgMain)
            Me.tcNormal.TabPages(1).Controls.Add(Me.imgMainToolStrip)
            Me.tcNormal.TabPages(1).Controls.Add(Me.grpDispSetting)
            ' Same position that the tab handler uses when page 1 is selected.
            Me.grpDispSetting.Location = New System.Drawing.Point(13, 381)
            Me.CheckBoxEx10.Checked = Me.UnitDataN("binaryImage") <> 0
        Else
            Me.MonoColor = 0
        End If


        ' The figure setting accepts at most 8 figures.
        Me.figsetEmbrocationTrack.FigureMax = 8

        Me.rdoDo.Text = Me.GetText("Do")
        Me.rdoUndo.Text = Me.GetText("DoNot")
        Me.GroupPanel1.TitleText = Me.GetText("Reflect")
        Me.TabPage1.Text = Me.GetText("OutputParam")
        Me.chkAreaInv.Text = Me.GetText("Areainv")
        Me.grpMessureParam.TitleText = Me.GetText("MessureCond")
        Me.lblMinWidth.Text = Me.GetText("MinWidth")
        Me.lblMaxWidth.Text = Me.GetText("MaxWidth")
        Me.lblAveWidth.Text = Me.GetText("AveWidth")
        Me.grpJudgeCond.TitleText = Me.GetText("JudgeCond")
        Me.tabMenu5.Text = Me.GetText("MessureParam")

        Me.tabMenu3.Text = Me.GetText("RegionSet")
        Me.chkTwoReverse.Text = Me.GetText("twoturnover")
        Me.btnAutoSetting.Text = Me.GetText("AutoSet")
        Me.grptwoValSet.TitleText = Me.GetText("twovalSet")
        Me.tabMenu2.Text = Me.GetText("twoval")
        Me.lblBackColor.Text = Me.GetText("BGColor")
        ' The list is cleared before it is filled, so running this again does not add duplicates.
        ' The order of the items fixes their indexes: 0 black, 1 white, 2 red, 3 green, 4 blue.
        Me.cmbBackground.Items.Clear()
        Me.cmbBackground.Items.Add(Me.GetText("LabelBlack"))
        Me.cmbBackground.Items.Add(Me.GetText("LabelWhite"))
        Me.cmbBackground.Items.Add(Me.GetText("LabelRed"))
        Me.cmbBackground.Items.Add(Me.GetText("LabelGreen"))
        Me.cmbBackground.Items.Add(Me.GetText("LabelBlue"))
        Me.grpDispSetting.TitleText = Me.GetText("DispSet")
        Me.grpColorSelect.TitleText = Me.GetText("colorSpSetting")
        Me.btnOK.Text = Me.GetText("OK")
        Me.btnCancel.Text = Me.GetText("Cancel")
        Me.tabMenu1.Text = Me.GetText("colorSp")
        Me.chkImageSelect.Text = Me.GetText("AutoSet")
        Me.lblEdgeFill.Text = Me.GetText("FillProfileProc")

        Me.rdoNothing.Text = Me.GetText("None")
        Me.rdoEdgefill.Text = Me.GetText("Edgefill")
        Me.rdoStopgap.Text = Me.GetText("Stopgap")

        Me.lblMeassurement.Text = Me.GetText("MeasureMsg")
        Me.btnMeassure.Text = Me.GetText("Measure")
        Me.GroupPanel2.TitleText = Me.GetText("ColorSelect")

        Dim imgHeight As Integer
        Dim imgWidth As Integer
        Dim err As Integer = 0

        '画像のサイズをパラメータにセット、なければデフォルト値を入れる
        err = Me.GetImageSize(0, imgWidth, imgHeight)
        ' A return of 0 from GetImageSize means success. Any other code falls back to 640 × 480,
        ' so cameraWidth and cameraHeight are always set after init.
        If err = 0 Then
            Me.UnitDataN("cameraWidth") = imgWidth
            Me.UnitDataN("cameraHeight") = imgHeight
        Else
            imgWidth = 640
            imgHeight = 480
            Me.UnitDataN("cameraWidth") = imgWidth
            Me.UnitDataN("cameraHeight") = imgHeight
        End If

        Me.chkImageSelect.Checked = False
        Me.tsbNormal.TabControl = Me.tcNormal


        ' The item order maps to imageKind: 0 measure image, 1 extracted, 2 extracted (select), 3
        ' extracted (binary).
        Me.cmbImageKind.Items.Clear()
        Me.cmbImageKind.Items.Add(Me.GetText("MeasureImage"))
        Me.cmbImageKind.Items.Add(Me.GetText("ExtractImage"))
        Me.cmbImageKind.Items.Add(Me.GetText("ExtractImage_Select"))
        Me.cmbImageKind.Items.Add(Me.GetText("ExtractImage_Bin"))
        ' The stored imageKind must be between 0 and 3, or setting SelectedIndex throws
        ' ArgumentOutOfRangeException.
        Me.cmbImageKind.SelectedIndex = CInt(Me.UnitDataN("imageKind"))

        ' colorSetArea is reset to 0 before ColorUpdate and ColorSelectSetting run.
        Me.SetUnitData("colorSetArea", 0) 'カラーエリアセット（表示用）

        'モノカラー用背景色初期化
        ColorUpdate()
        'カラーエリア設定
        ColorSelectSetting()


        '選択不可へ変更
        Me.cmbImageKind.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbBackground.DropDownStyle = ComboBoxStyle.DropDownList
        Me.cmbInspectionKind.DropDownStyle = ComboBoxStyle.DropDownList

        ' Brings the message area up to date with the state that was just loaded.
        Call UpdateMessage()

    End Sub

    ''' --------------------------------------------------------
    ''' <summary>
    ''' 項目ターゲット更新処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------
    Public Overrides Function UpdateTargetData() As Integer
        ' "f4" gives four fixed decimals, so 1.5 shows as "1.5000".
        Me.lblMaxWidthValue.Text = Me.UnitDataN("maxWidth").ToString("f4")
        Me.lblMinWidthValue.Text = Me.UnitDataN("minWidth").ToString("f4")
        Me.lblAveWidthValue.Text = Me.UnitDataN("aveWidth").ToString("f4")
        Me.lblLackWidthValue.Text = Me.UnitDataN("lackWidth").ToString("f4")
        Me.lblLenLongValue.Text = Me.UnitDataN("lenLong").ToString("f4")
        Me.lblLenShortValue.Text = Me.UnitDataN("lenShort").ToString("f4")
        ' The stored inspectionKind is converted to Integer to choose which judge controls are
        ' shown.
        Me.UpdateJudgeControl(CInt(Me.UnitDataN("inspectionKind")))
        Call UpdateMessage()

        Me.imgMain.Refresh()

    End Function
    ''' --------------------------------------------------------
    ''' <summary>
    ''' OKボタン押下処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' Setting DialogResult lets a caller that used ShowDialog read OK after Close.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' --------------------------------------------------------
    ''' <summary>
    ''' キャンセルボタン押下処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' --------------------------------------------------------
    ''' <summary>
    ''' タブ選択変更処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no page is selected, which is why the move below is guarded by
        ' >= 0.
        Dim intSelectedIndex As Integer = Me.tcNormal.SelectedIndex
        '登録アイテムの表示有無を処理する
        If intSelectedIndex >= 0 Then
            '登録アイテムを親タブに移す
            Me.tcNormal.TabPages(intSelectedIndex).Controls.Add(Me.btnOK)
            ' Controls.Add on the new page takes each control away from its old page, so the one
            ' set follows the selected tab.
            Me.tcNormal.TabPages(intSelectedIndex).Controls.Add(Me.btnCancel)
            Me.tcNormal.TabPages(intSelectedIndex).Controls.Add(Me.imgMainToolStrip)
            Me.tcNormal.TabPages(intSelectedIndex).Controls.Add(Me.imgMain)
        End If
        ' The color extractor is attached only on page 0 and is detached on every other page.
        If intSelectedIndex = 0 Then    '領域設定
            '登録アイテムの表示有無を処理する
            Me.colextEmbrocationTrack.ImageWindow = Me.imgMain
        Else
            '登録アイテムの表示有無を処理する
            Me.colextEmbrocationTrack.ImageWindow = Nothing
        End If
        ' grpDispSetting moves with the selection, with a Y position for each page: 381 on page 1,
        ' 560 on page 2 and 248 on page 3. On page 0 it stays where it was.
        If intSelectedIndex = 1 Then
            '表示設定
            Me.tcNormal.TabPages(1).Controls.Add(Me.grpDispSetting)
            Me.grpDispSetting.Location = New System.Drawing.Point(13, 381)
            Me.CheckBoxEx10.Checked = Me.UnitDataN("binaryImage") <> 0
        End If

        If intSelectedIndex = 2 Then
            '表示設定
            Me.tcNormal.TabPages(2).Controls.Add(Me.grpDispSetting)
            Me.grpDispSetting.Location = New System.Drawing.Point(13, 560)
            Me.CheckBoxEx10.Checked = Me.UnitDataN("binaryImage") <> 0
        Else
            ' On every page except 2, the figure setting is detached from the image window.
            Me.figsetEmbrocationTrack.ImageWindow = Nothing
        End If
        If intSelectedIndex = 3 Then '計測
            '表示設定
            Me.tcNormal.TabPages(3).Controls.Add(Me.grpDispSetting)
            Me.grpDispSetting.Location = New System.Drawing.Point(13, 248)
            ' The limit box is enabled only when labelingOnOff is nonzero.
            Me.LimitBox1.Enabled = (Me.UnitDataN("labelingOnOff") <> 0)
            Me.CheckBoxEx10.Checked = Me.UnitDataN("binaryImage") <> 0
        End If
        ' SetSubNo runs last, after the controls have been moved and the image windows assigned
        ' for the new page.
        Call SetSubNo(intSelectedIndex)
    End Sub


    ''' --------------------------------------------------------
    ''' <summary>
    ''' 背景色選択変更処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------
    Private Sub cmbBackground_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBackground.SelectedIndexChanged
        '初期化チェック
        If Me.bInit = False Then Exit Sub
        ' The bInit guard skips calls made while InitControl fills cmbBackground; InitControl
        ' calls ColorUpdate once itself.
        ColorUpdate()
    End Sub

    ''' --------------------------------------------------------
    ''' <summary>
    ''' 抽出画像確認判定 チェック変更処理
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------
    Private Sub chkExtractImage_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        '初期化チェック
        If Me.bInit = False Then Exit Sub
        ' Redraws only after init, so a change made during setup does not repaint the image.
        Me.imgMain.Refresh()
    End Sub

    Private Sub colextEmbrocationTrack_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles colextEmbrocationTrack.ValueChanged
        ' Unlike the other handlers there is no bInit check here, so this also runs if the
        ' extractor raises ValueChanged during init.
        ColorUpdate()
        Me.imgMain.Refresh()

    End Sub

    ''' --------------------------------------------------------
    ''' <summary>
    ''' モデル登録／アルゴリズム領域登録イベント
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    ''' --------------------------------------------------------
    Private Sub figsetEmbrocationTrack_FigureChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles figsetEmbrocationTrack.FigureChanged
        ' Any exception from CheckModelRegister is swallowed, and the message and redraw below
        ' still run. Exit Sub inside the Try leaves the whole method, so before init those two
        ' lines are skipped too.
        Try
            '初期化チェック
            If Me.bInit = False Then Exit Sub

            'モデルをチェックする
            Call CheckModelRegister()
        Catch ex As Exception

        End Try
        Call Me.UpdateMessage()
        Me.imgMain.Refresh()
    End Sub

#End Region


End Class
