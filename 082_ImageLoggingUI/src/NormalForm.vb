''' <summary>
''' Shows and edits a unit's image-logging settings. UpdateTargetData loads the stored measurement
''' and logging mode (0, 1 or 2) into the controls, and checking a mode radio button writes the mode
''' back with set_UnitDataN. CameraControlSetting enables the judgement controls only for mode 1.
''' One OK/Cancel pair follows the selected tab, and each button closes the form with its result.
''' </summary>
Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        InitControl()
        tsbNormal.TabControl = tcNormal
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim tabIndex As Integer = tcNormal.SelectedIndex
        If tabIndex < 0 Then
            Exit Sub
        End If
        ' Adding the buttons to the selected page moves them there, so one pair of buttons serves
        ' every tab.
        tcNormal.TabPages(tabIndex).Controls.Add(btnOK)
        tcNormal.TabPages(tabIndex).Controls.Add(btnCancel)

    End Sub

    ''' <summary>
    ''' 画像保存の選択項目が変更された時
    ''' </summary>
    Private Sub rdoImgHowToSave_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoImgNotSave0.CheckedChanged, rdoImgSaveAll0.CheckedChanged, rdoImgCaseNG0.CheckedChanged
        ' CheckedChanged also fires for the button losing its check; only the newly checked one is
        ' stored. The designer checks rdoImgNotSave0 while the form is built; that must not overwrite
        ' the stored mode before UpdateTargetData has shown it.
        If CType(sender, FZ_CustomControl.RadioButtonEx).Checked AndAlso Me.IsHandleCreated Then
            Dim num As Integer = CType(sender, FZ_CustomControl.RadioButtonEx).Value
            ' Mod 3 keeps the mode in the range 0 to 2. For example, a Value of 4 gives mode 1,
            ' which enables the judgement controls.
            Dim loggingMode As Integer = num Mod 3
            'ロギング判定のコントロール制御
            CameraControlSetting(loggingMode)
            set_UnitDataN("imageLogging", loggingMode)
        End If
    End Sub

    ''' <summary>
    ''' コントロール初期化
    ''' </summary>
    Private Sub InitControl()
        ' This is only the default choice. UpdateTargetData later checks the button that matches
        ' the stored mode.
        rdoImgNotSave0.Checked = True
        'タイトル設定
        TabPage1.Text = GetText("LoggingConditionTitle")
        TabPage2.Text = GetText("DestinationTitle")
        'ボタンのキャプション設定
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")
        'キャプション設定
        calcboxEdit0.Caption = GetText("LoggingConditionTitle")
        skbImagePrefix.Caption = GetText("Prefix")
        skbSubFolderName.Caption = GetText("FolderName")

    End Sub
    Public Overrides Function UpdateTargetData() As Integer
        '計測結果の更新
        lblResultValue0.Text = Format(get_UnitDataN("measurement"), "0.0000")

        '画像ロギングの更新
        Select Case get_UnitDataN("imageLogging")
            ' Mode 1 maps to the save-on-NG button and mode 2 to save-all. Any other value leaves
            ' the radio buttons as they are, and CameraControlSetting then disables the judgement
            ' controls.
            Case 0
                rdoImgNotSave0.Checked = True
            Case 1
                rdoImgCaseNG0.Checked = True
            Case 2
                rdoImgSaveAll0.Checked = True
        End Select

        'ロギング判定のコントロール制御
        CameraControlSetting(CInt(get_UnitDataN("imageLogging")))
    End Function
    Private Sub CameraControlSetting(ByVal imageLogging As Integer)
        ' Only mode 1 uses the calculation and limit judgement, so these six controls are enabled
        ' for that mode alone.
        Dim useCalculate As Boolean = imageLogging = 1

        lblCalculate0.Enabled = useCalculate
        calcboxEdit0.Enabled = useCalculate
        lblResultCaption0.Enabled = useCalculate
        lblResultValue0.Enabled = useCalculate
        lblJudgePara0.Enabled = useCalculate
        limitJudge0.Enabled = useCalculate
    End Sub


End Class
