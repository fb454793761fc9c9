''' <summary>
''' A settings dialog for an image-saving unit: on load it fills captions from looked-up text and
''' binds the image window and tab strip to this unit. UpdateTargetData copies the measurement, save
''' mode and folder from unit data into the controls. The save-mode radio buttons, folder browser
''' and format buttons write back to unit data or enable dependent controls. The save mode goes both
''' to unit data as imageSaveMode and to CameraControlSetting, which enables the judgement controls
''' only for mode 1. OK and Cancel set the dialog result and close, and they move onto whichever tab
''' is selected.
''' </summary>
Public Class NormalForm

#Region "Constants"

    '-------------------------------------------------------------------------------
    '	定数定義
    '-------------------------------------------------------------------------------
    Private Const SUBNO_COMMON As Integer = 10000   '共通

#End Region

    ''' <summary>
    ''' InitControl runs first, so the image window already has its subNo when it receives the unit
    ''' number.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControl()

        '描画を実行するにはユニット№を指定します。
        SetupImageWindow1.unitNo = Me.unitNo

        '画面下部のタブをタブコントロールにセット
        tsbNormal.TabControl = tcNormal
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        'タブコントロールのタブが切り替わった時に呼ばれます
        Dim pageIdx As Integer = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no tab is selected, and indexing TabPages with it would throw.
        If pageIdx < 0 Then Exit Sub

        'OK,Cancelボタンを選択中のタブに表示
        tcNormal.TabPages(pageIdx).Controls.Add(btnOK)
        ' Adding a control to another parent's Controls takes it out of its old parent, so the
        ' buttons move from tab to tab rather than being copied.
        tcNormal.TabPages(pageIdx).Controls.Add(btnCancel)
    End Sub

    Private Sub rdoImgHowToSave_CheckedChanged(ByVal sender As System.Object, _
    ByVal e As System.EventArgs) Handles rdoImgSaveAll0.CheckedChanged, rdoImgCaseNG0.CheckedChanged, rdoImgNotSave0.CheckedChanged
        'ラジオボタンがチェックされた時にUnitDataにラジオボタンのValue値をセットする。
        If CType(sender, System.Windows.Forms.RadioButton).Checked Then
            ' CheckedChanged fires for the button losing its check as well as the one gaining it,
            ' so only the checked one writes. Mod 3 folds the Value into 0..2; for example, a
            ' Value of 4 gives mode 1.
            Dim data As Integer = CType(sender, FZ_CustomControl.RadioButtonEx).Value
            Dim imageLogging As Integer = data Mod 3
            'カメラ制御を設定
            CameraControlSetting(imageLogging)
            set_UnitDataN("imageSaveMode", imageLogging)
        End If
    End Sub

    Private Sub InitControl()
        ' If this changes the check state, the radio handler runs and writes mode 0 to unit data.
        Me.rdoImgNotSave0.Checked = True

        '描画を実行するにはユニット№を指定します。
        SetupImageWindow1.subNo = SUBNO_COMMON + 1
        '各タブページにホントの値を設定'
        TabPage1.Text = GetText("SaveConditionTitle")
        TabPage2.Text = GetText("DestinationTitle")
        TabPage3.Text = GetText("AreaSettingTitle")

        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")

        calcboxEdit0.Caption = GetText("SaveConditionTitle")
        skbImagePrefix.Caption = GetText("Prefix")

        FolderBrowser1.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.RELATIVE)
        grpImageFormat.TitleText = GetText("ImageFormat")
        rdImgTypeBmp.Text = GetText("TypeBitmap")
        rdImgTypeJpeg.Text = GetText("TypeJpeg")
        rdImgTypePng.Text = GetText("TypePng")
        lblImageQuality.Text = GetText("ImageQuarity")
        lblCompressionLevel.Text = GetText("PngCompressionLevel")

        figsetSaveArea.DeleteDisable = False
        figsetSaveArea.FigureMax = 1
        figsetSaveArea.DataIdentNum_Figure = 0
        figsetSaveArea.OrNotEnabled = False
        figsetSaveArea.CautionMessage = ""

        ' A stored imageFormat of 1 enables the JPEG quality slider and 2 enables the PNG level
        ' slider; any other value disables both.
        sldJpegQuality.Enabled = IIf(get_UnitDataN("imageFormat") = 1, True, False)
        sldPNGLevel.Enabled = IIf(get_UnitDataN("imageFormat") = 2, True, False)

    End Sub

    Public Overrides Function UpdateTargetData() As Integer
        '演算結果'
        lblResultValue0.Text = Format(get_UnitDataN("measurement"), "0.0000")

        ' Setting Checked can fire the radio handler, which writes the mode back. A value outside
        ' 0..2 leaves the selection as it was, yet it is still passed on below.
        Select Case get_UnitDataN("imageSaveMode")
            Case 0
                rdoImgNotSave0.Checked = True
            Case 1
                rdoImgCaseNG0.Checked = True
            Case 2
                rdoImgSaveAll0.Checked = True
        End Select

        'カメラ制御を設定
        CameraControlSetting(CInt(get_UnitDataN("imageSaveMode")))

        FolderBrowser1.FolderName = get_UnitDataS("saveFolder")
    End Function

    ''' <summary>
    ''' カメラ制御を設定します
    ''' </summary>
    ''' <param name="imageLogging">カメラ制御</param>
    ''' <remarks></remarks>
    Private Sub CameraControlSetting(ByVal imageLogging As Integer)

        'カメラ制御を設定

        Dim checkValue As Boolean = imageLogging = 1

        ' checkValue is true only for mode 1, so the calculation and limit controls are usable
        ' only in that mode.
        lblCalculate0.Enabled = checkValue          'ラベル
        calcboxEdit0.Enabled = checkValue           '計算式エディットボックス
        lblResultCaption0.Enabled = checkValue      'ラベル
        lblResultValue0.Enabled = checkValue        'ｴﾘｱ判定結果ラベル
        lblJudgePara0.Enabled = checkValue          'ラベル
        limitJudge0.Enabled = checkValue            'エリア判定設定値リミットボックス

    End Sub

    'フォルダー設定が変わった時の動作を追加'
    Private Sub FolderBrowser1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles FolderBrowser1.ValueChanged
        ' Writes to the same saveFolder key that UpdateTargetData reads.
        set_UnitDataS("saveFolder", FolderBrowser1.FolderName)
    End Sub

    Private Sub rdImgTypeJpeg_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdImgTypeJpeg.CheckedChanged
        'JPEG選択時はボリューム有効
        sldJpegQuality.Enabled = rdImgTypeJpeg.Checked And rdImgTypeJpeg.Enabled
    End Sub

    Private Sub rdImgTypePng_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdImgTypePng.CheckedChanged
        'PNG選択時は圧縮設定ボリューム有効
        sldPNGLevel.Enabled = rdImgTypePng.Checked And rdImgTypePng.Enabled
    End Sub
End Class
