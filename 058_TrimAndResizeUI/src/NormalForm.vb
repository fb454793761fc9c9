''' <summary>
''' Drives a dialog for setting image trimming: it shows the trim options, picks which image layer
''' the shared image window shows, and closes with OK or Cancel. On load it sets up the image
''' window, chooses the layer with SetSubNo, then fills the captions in InitControl. SetSubNo works
''' from the stored values "displayImage" and "trimSettingType". Each change to the radio buttons or
''' the figure edit mode calls it again, so imgMain.subNo stays in step with the current choice.
''' While a figure is being edited, the plain common layer is shown instead and the related groups
''' are locked.
''' </summary>
Public Class NormalForm
    '========================================================================================
    '   Description :   トリミング/拡大縮小 画面
    '   ProcessName :  TrimAndResize_UI
    '   FileName    :   NormalForm.vb
    '   Date        :   2011-09-12
    '========================================================================================

    'サブNo定義
    Private Const SUBNO_COMMON As Integer = 10000               '共通サブムナンバー定義
    Private Const SUBNO_OUTPUTIMAGE As Integer = 40000          '変換後画像
    ''' <summary>
    ''' These offsets are added to SUBNO_COMMON, giving 10001 for the region figure and 10032
    ''' (&amp;H20 = 32) for the measure result points.
    ''' </summary>
    Private Const SUBNO_REGIONFIGURE As Integer = &H1           '選択範囲編集画面図形表示
    Private Const SUBNO_MEASURERESULT As Integer = &H20         '計測結果　点

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.imgMain.magnification = -1
        Me.imgMain.unitNo = unitNo
        ' The layer is chosen before the captions and panels are set up, so the first paint
        ' already shows the stored display choice.
        Call SetSubNo()
        '
        Call InitControl()
        '
        Me.tsbNormal.TabControl = Me.tcNormal
    End Sub

    'OKボタン
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        Me.DialogResult = Windows.Forms.DialogResult.OK
        Close()
    End Sub

    'キャンセルボタン
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' 画面の配置制御
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim iIdx As Integer

        iIdx = tcNormal.SelectedIndex
        If iIdx >= 0 Then

            ' A WinForms control has only one parent, so Controls.Add moves these shared controls
            ' off the previous tab page. One set of buttons, image window, tool strip and display
            ' group then follows whichever tab is selected.
            Me.tcNormal.TabPages(iIdx).Controls.Add(btnOK)
            Me.tcNormal.TabPages(iIdx).Controls.Add(btnCancel)
            Me.tcNormal.TabPages(iIdx).Controls.Add(imgMain)
            Me.tcNormal.TabPages(iIdx).Controls.Add(imgMainToolStrip)
            Me.tcNormal.TabPages(iIdx).Controls.Add(grpDisplay)
        End If
    End Sub

    '画面項目初期化
    Private Sub InitControl()
        'タイトル
        tabTrim.Text = GetText("tabTrim")
        'トリミング方法　起動条件
        grpTrimSettingType.TitleText = GetText("grpTrimSettingType")
        rdoTrimSettingFigure.Text = GetText("rdoTrimSettingFigure")
        rdoTrimSettingExp.Text = GetText("rdoTrimSettingExp")
        'トリミング範囲
        grpTrimSettingExp.TitleText = GetText("grpTrimSettingExp")
        lblStandard.Text = GetText("lblStandard")
        rdoStandardLT.Text = GetText("rdoStandardLT")
        rdoStandardCenter.Text = GetText("rdoStandardCenter")
        lblStandardX.Text = GetText("lblStandardX")
        lblStandardY.Text = GetText("lblStandardY")
        lblWidth.Text = GetText("lblWidth")
        lblHeight.Text = GetText("lblHeight")
        '表示設定
        grpDisplay.Text = GetText("grpDisplay")
        rdoMeasureImage.Text = GetText("rdoMeasureImage")
        rdoTrimImage.Text = GetText("rdoTrimImage")
        '
        If UnitDataN("trimSettingType") = 0 Then
            ' A stored trim setting type of 0 shows the figure panel; any other value shows the
            ' expression panel.
            Me.pnlTrimSettingFigure.BringToFront()
        Else
            Me.pnlTrimSettingExp.BringToFront()
        End If
    End Sub

    '領域設定用　図形編集選択
    Private Sub fscRect_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles fscRect.ModeChanged
        '
        If e.Mode = FZ_CustomControl.FigEditMode.Use Then   '選択範囲指定で使用するのか
            '登録/使用 自身のメソッドで処理を行う
            fscRect.ImageWindow = imgMain                   '描画ウインドウセット
            '関連コントロール操作不可
            grpTrimSettingType.Enabled = False
            grpDisplay.Enabled = False
            ' During figure editing the window shows the bare common layer (10000), not one of the
            ' offset layers. Leaving the mode restores the layer through SetSubNo.
            imgMain.subNo = SUBNO_COMMON
        Else
            '基本処理に任せる
            fscRect.ImageWindow = Nothing
            grpTrimSettingType.Enabled = True
            grpDisplay.Enabled = True
            Call SetSubNo()
        End If
        '
        Call imgMain.Invalidate()
    End Sub

    '画像表示選択ラジオボタン(SubNo変更)
    Private Sub rdoTrimSettingFigure_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTrimSettingFigure.CheckedChanged, rdoTrimSettingExp.CheckedChanged
        '
        Dim rdoC As FZ_CustomControl.RadioButtonEx

        rdoC = DirectCast(sender, FZ_CustomControl.RadioButtonEx)
        ' CheckedChanged fires both for the button being cleared and for the one being set. Only
        ' the checked one switches panels, but SetSubNo runs for each, so it runs twice per
        ' switch.
        If rdoC.Checked Then
            If rdoC.Value = 0 Then
                Me.pnlTrimSettingFigure.BringToFront()
            Else
                Me.pnlTrimSettingExp.BringToFront()
            End If
        End If
        '
        Call SetSubNo()
    End Sub

    '画像表示選択ラジオボタン(SubNo変更)
    Private Sub rdoMeasureImage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTrimImage.CheckedChanged, rdoMeasureImage.CheckedChanged

        ' Switching between the measure image and the trim image changes only the displayed layer.
        Call SetSubNo()
    End Sub

    'SubNoの設定
    Private Sub SetSubNo()
        ' A display value of 1 shows the converted image at 40000. Otherwise a trim type of 1
        ' gives 10000 + 32 = 10032, and any other value gives 10000 + 1 = 10001.
        If UnitDataN("displayImage") = 1 Then '変換後画像
            '最大0x1000
            Me.imgMain.subNo = SUBNO_OUTPUTIMAGE
        Else
            If UnitDataN("trimSettingType") = 1 Then
                Me.imgMain.subNo = SUBNO_COMMON + SUBNO_MEASURERESULT
            Else
                Me.imgMain.subNo = SUBNO_COMMON + SUBNO_REGIONFIGURE
            End If
        End If
    End Sub


End Class
