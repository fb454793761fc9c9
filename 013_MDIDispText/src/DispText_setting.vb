''' <summary>
''' Form that edits one DispText display item: LoadSettingData turns the serialized DataDef in
''' SettingData into control values, and SaveSettingData reads the controls back into a new DataDef
''' and serializes it into SettingData. SetMessageText fills the combo lists whose item positions
''' give the indices that load, save and the visibility handlers test, so the lists must be filled
''' before LoadSettingData assigns SelectedIndex values. The colors exist only on the preview labels
''' lblNormal and lblNG. The radio buttons choose which of the four colors the csColorSet control
''' reads and writes. Font checkboxes and the size slider rebuild both preview fonts on every
''' change.
''' </summary>
Public Class DispText_setting

    ''' <summary>
    ''' Localized status-error text loaded by SetMessageText; it stays an empty string until that
    ''' method runs.
    ''' </summary>
    Private InputHalfCharError As String = ""

    ''' <summary>
    ''' Builds a fresh DataDef from the current control values and serializes it into SettingData;
    ''' it returns False only when serialization throws, and in that case SettingData is not
    ''' assigned.
    ''' </summary>
    Protected Overrides Function SaveSettingData() As Boolean
        'データの更新
        Dim wdata As New DispText.DataDef

        wdata.DataType = cbMacroType.SelectedIndex
        ' Type 4 takes its first identifier from the fixed system list; every other type stores
        ' the unit-name text, even types whose unit-name field is hidden.
        If cbMacroType.SelectedIndex = 4 Then
            wdata.DataIdent0 = cbSystemDataIdent0.Text
        Else
            wdata.DataIdent0 = skUnitName.TextString
        End If
        ' The control that supplies DataIdent depends on the type: 0 uses the direct-value box, 2
        ' the scene variable picker, 5 the system variable picker, and 1, 3 and 4 the identifier
        ' box. LoadSettingData uses the same mapping, so both must be changed together.
        Select Case cbMacroType.SelectedIndex
            Case 0 'SceneData 直値
                wdata.DataIdent = skData.TextString
            Case 2 'シーンデータの変数
                wdata.DataIdent = varScene.Variable
            Case 5
                wdata.DataIdent = varSystem.Variable
            Case Else
                wdata.DataIdent = skIdent.TextString
        End Select
        wdata.ValueType = cbValueType.SelectedIndex
        wdata.DataJudgeMax = skDataJudgeMax.TextString
        wdata.DataJudgeMin = skDataJudgeMin.TextString
        wdata.Align = cbAlign.SelectedIndex
        wdata.numDigits = CInt(nbDigits.Value)
        wdata.controlID = CInt(nbControlID.Value)
        wdata.stateZOrder = VarZOrder.Variable
        wdata.fontSize = CInt(sldFontSize.Measurement)
        wdata.fontStyleBold = cbFontStyleBold.Checked
        wdata.fontStyleItalic = cbFontStyleItalic.Checked
        wdata.fontStyleUnderLine = cbFontStyleUnderLine.Checked
        wdata.fontStyleStrikeout = cbFontStyleStrikeout.Checked
        ' Colors are stored as ARGB integers taken from the preview labels, which are the only
        ' place the edited colors are kept.
        wdata.foreColor = lblNormal.ForeColor.ToArgb
        wdata.backColor = lblNormal.BackColor.ToArgb
        wdata.foreColorNG = lblNG.ForeColor.ToArgb
        wdata.backColorNG = lblNG.BackColor.ToArgb

        Try
            SettingData = DispText.ObjToString(wdata)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Protected Overrides Sub LoadSettingData()
        Dim rdata As DispText.DataDef = DispText.StringToObj(SettingData)

        '変数の初期化
        cbMacroType.SelectedIndex = rdata.DataType
        ' Setting cbMacroType above raises its change handler when the index differs, which
        ' updates field visibility. The system list is then rebuilt on every load with the same
        ' two entries, in a fixed order.
        cbSystemDataIdent0.Items.Clear()
        ' 今のうちにひな形
        cbSystemDataIdent0.Items.Add("PanDA")
        cbSystemDataIdent0.Items.Add("Macro_IO")
        If cbMacroType.SelectedIndex = 4 Then
            skUnitName.TextString = ""
            ' An empty or unknown stored identifier selects entry 0. For example, "Macro_IO" gives
            ' IndexOf 1, while any other text gives -1, which falls back to 0.
            If String.IsNullOrEmpty(rdata.DataIdent0) = True Then
                cbSystemDataIdent0.SelectedIndex = 0
            Else
                Dim wi As Integer = cbSystemDataIdent0.Items.IndexOf(rdata.DataIdent0)
                cbSystemDataIdent0.SelectedIndex = If(wi < 0, 0, wi)
            End If
        Else
            skUnitName.TextString = rdata.DataIdent0
            ' Resets the system list to its first entry so that switching to type 4 later starts
            ' with a valid selection.
            cbSystemDataIdent0.SelectedIndex = 0
        End If

        '値/データ変数
        Select Case cbMacroType.SelectedIndex
            ' Each branch clears the three inputs that the stored type does not use, so values
            ' from an earlier load do not remain in hidden fields.
            Case 0 'SceneData 直値
                skIdent.TextString = ""
                varScene.Variable = ""
                varSystem.Variable = ""
                skData.TextString = rdata.DataIdent
            Case 2 'SceneData 類
                skIdent.TextString = ""
                varScene.Variable = rdata.DataIdent
                varSystem.Variable = ""
                skData.TextString = ""
            Case 5 'SystemVar
                skIdent.TextString = ""
                varScene.Variable = ""
                varSystem.Variable = rdata.DataIdent
                skData.TextString = ""
            Case Else
                skIdent.TextString = rdata.DataIdent
                varScene.Variable = ""
                varSystem.Variable = ""
                skData.TextString = ""
        End Select
        ' Changing this index raises cbValueType_SelectedIndexChanged, which shows or hides the
        ' judge range and digit fields.
        cbValueType.SelectedIndex = rdata.ValueType
        skDataJudgeMax.TextString = rdata.DataJudgeMax
        skDataJudgeMin.TextString = rdata.DataJudgeMin

        cbAlign.SelectedIndex = rdata.Align
        nbDigits.Value = rdata.numDigits
        nbControlID.Value = rdata.controlID
        VarZOrder.Variable = rdata.stateZOrder

        ' The preview fonts use the default font family, with the stored size and the style built
        ' from the four stored flags.
        Dim stStyle As FontStyle = DispText.GetFontStyle(rdata)

        'プルーフの色、フォントを設定
        lblNormal.Font = New Font(DefaultFont.Name, CSng(rdata.fontSize), stStyle)
        lblNormal.ForeColor = Color.FromArgb(rdata.foreColor)
        lblNormal.BackColor = Color.FromArgb(rdata.backColor)
        lblNG.Font = New Font(DefaultFont.Name, CSng(rdata.fontSize), stStyle)
        lblNG.ForeColor = Color.FromArgb(rdata.foreColorNG)
        lblNG.BackColor = Color.FromArgb(rdata.backColorNG)

        '現在のフォントの設定を反映
        sldFontSize.Measurement = rdata.fontSize
        ' Setting the slider and these checkboxes can raise their change events, which call
        ' SetFontStyle. That rebuilds the preview fonts from the control state, so the controls
        ' and the preview match.
        cbFontStyleBold.Checked = rdata.fontStyleBold
        cbFontStyleItalic.Checked = rdata.fontStyleItalic
        cbFontStyleUnderLine.Checked = rdata.fontStyleUnderLine
        cbFontStyleStrikeout.Checked = rdata.fontStyleStrikeout

        'プルーフの色をカラーセットに反映
        SetColorControl()
    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()
        '自身のフォーム名（クラス名）を取得し、テキストをセット
        Me.Text = Me.GetType().Name
        Using msg As New MsgFile("MDI_DispText")
            'メッセージのセット
            grpData.TitleText = msg.GetText("DataSet")
            lblMacroType.Text = msg.GetText("DataType")
            ' The order of these items defines the type indices used throughout: 0 Direct, 1
            ' UnitData, 2 SceneData, 3 GlobalData, 4 SystemData, 5 SystemVar.
            cbMacroType.Items.Clear()
            cbMacroType.Items.Add(msg.GetText("Direct"))
            cbMacroType.Items.Add(msg.GetText("UnitData"))
            cbMacroType.Items.Add(msg.GetText("SceneData"))
            cbMacroType.Items.Add(msg.GetText("GlobalData"))
            cbMacroType.Items.Add(msg.GetText("SystemData"))
            cbMacroType.Items.Add(msg.GetText("SystemVar"))
            lblUnitName.Text = msg.GetText("UnitName")
            lblVariable.Text = msg.GetText("VarName")
            lblSystemIdent0.Text = msg.GetText("SystemDataIdent0")
            lblData.Text = msg.GetText("DataValue")
            lblDataIdent.Text = msg.GetText("DataIdent")
            lblValueType.Text = msg.GetText("ValueType")
            cbValueType.Items.Clear()
            cbValueType.Items.Add(msg.GetText("String"))
            cbValueType.Items.Add(msg.GetText("Number"))
            lblJudgeMax.Text = msg.GetText("JudgeMax")
            lblJudgeMin.Text = msg.GetText("JudgeMin")
            lblAlign.Text = msg.GetText("Align")
            cbAlign.Items.Clear()
            cbAlign.Items.Add(msg.GetText("Left"))
            cbAlign.Items.Add(msg.GetText("Center"))
            cbAlign.Items.Add(msg.GetText("Right"))
            lblDecimalDigits.Text = msg.GetText("DecimalDigits")
            grpControl.TitleText = msg.GetText("Control")
            lblControlID.Text = msg.GetText("ControlId")
            Try
                lvOptionEventParamList.Items.Clear()
                lvOptionEventParamList.Items.Add(New ListViewItem(New String() { _
                                                                                 msg.GetText("OptionEvent") & "(A)", _
                                                                                 msg.GetText("OptionEventGuide")}))
                lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("OptionEventParam") & "(B)"}))
                ' The guide text is a semicolon-separated list of name/description pairs, and each
                ' pair becomes one indented row. For example, "X;x;Y;y" produces two rows.
                Dim wOptionEventParams As String() = msg.GetText("OptionEventParamGuide").Split(New Char() {";"c})
                ' Steps two entries at a time. With an odd count such as "A;a;B", index 2 reads
                ' entry 3 and throws; the Catch swallows the error, and rows already added stay in
                ' the list.
                For wIndex As Integer = 0 To wOptionEventParams.Count - 1 Step 2
                    lvOptionEventParamList.Items.Add(New ListViewItem(New String() {"　" & wOptionEventParams(wIndex), wOptionEventParams(wIndex + 1)}))
                Next
            Catch ex As Exception
                ' 未設定時は無視
            End Try
            ' This row is outside the Try, so it is appended last even when the guide rows fail.
            lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("MacroFormat"), "RaiseOptionEvent (A), (B)"}))

            ' A width of -1 sizes the description column to its longest item, so it must run after
            ' all rows are added.
            lvOptionEventParamList.Columns(1).Width = -1

            grpState.TitleText = msg.GetText("State")
            lblZOrder.Text = msg.GetText("StateZOrder")
            grpFormat.TitleText = msg.GetText("Format")
            lblNormal.Text = msg.GetText("Normal")
            lblNG.Text = msg.GetText("NG")
            grpFontSet.TitleText = msg.GetText("FontSet")
            sldFontSize.Title = msg.GetText("FontSize")
            lblFontStyle.Text = msg.GetText("FontStyle")
            cbFontStyleBold.Text = msg.GetText("Bold")
            cbFontStyleItalic.Text = msg.GetText("Italic")
            cbFontStyleUnderLine.Text = msg.GetText("Underline")
            cbFontStyleStrikeout.Text = msg.GetText("Strikeout")
            grpColorSet.TitleText = msg.GetText("ColorSet")
            rbFontColor.Text = msg.GetText("ForeColor")
            rbBackColor.Text = msg.GetText("BackColor")
            rbFontColorNG.Text = msg.GetText("ForeColorNG")
            rbBackColorNG.Text = msg.GetText("BackColorNG")
            '状態通知用のエラーメッセージ
            InputHalfCharError = msg.GetText("InputHalfCharError")
        End Using
    End Sub

    '「表示の設定」の選択が変わると構成が変わります。
    Private Sub cbMacroType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMacroType.SelectedIndexChanged
        ' Hides every source-specific control first and then shows the set for the chosen type.
        ' lblVariable is set only inside the branches, so an index of -1 leaves it as it was.
        Me.lblUnitName.Visible = False
        Me.skUnitName.Visible = False
        Me.lblSystemIdent0.Visible = False
        Me.cbSystemDataIdent0.Visible = False
        Me.lblData.Visible = False
        Me.skData.Visible = False
        Me.lblDataIdent.Visible = False
        Me.skIdent.Visible = False
        Me.varScene.Visible = False
        Me.varSystem.Visible = False

        ' For example, type 1 shows the unit name and the identifier, type 3 shows only the
        ' identifier, and type 4 swaps the unit name for the system list.
        If cbMacroType.SelectedIndex = 0 Then
            '直値の設定
            Me.lblVariable.Visible = False

            Me.lblData.Visible = True
            Me.skData.Visible = True
        ElseIf cbMacroType.SelectedIndex = 1 Then
            Me.lblVariable.Visible = False

            Me.lblUnitName.Visible = True
            Me.skUnitName.Visible = True

            Me.lblDataIdent.Visible = True
            Me.skIdent.Visible = True
        ElseIf cbMacroType.SelectedIndex = 3 Then
            Me.lblVariable.Visible = False

            Me.lblDataIdent.Visible = True
            Me.skIdent.Visible = True
        ElseIf cbMacroType.SelectedIndex = 4 Then
            Me.lblVariable.Visible = False

            Me.lblSystemIdent0.Visible = True
            Me.cbSystemDataIdent0.Visible = True

            Me.lblDataIdent.Visible = True
            Me.skIdent.Visible = True
        ElseIf cbMacroType.SelectedIndex = 2 Then
            'シーンデータの変数の設定
            Me.lblVariable.Visible = True
            ' For the variable types, the variable label and a picker take the place of the
            ' identifier label and box.
            Me.lblDataIdent.Visible = False
            Me.varScene.Visible = True
        ElseIf cbMacroType.SelectedIndex = 5 Then
            'システム変数の場合
            Me.lblVariable.Visible = True
            Me.lblDataIdent.Visible = False
            Me.varSystem.Visible = True
        End If
    End Sub

    '設定の型を変更した場合、これの可視状態が変わります
    Private Sub cbValueType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbValueType.SelectedIndexChanged
        ' Only index 0 (String) hides the judge range and digit fields; any other index, including
        ' -1, shows them.
        If cbValueType.SelectedIndex = 0 Then
            '文字列タイプの場合
            Me.lblJudgeMax.Visible = False
            Me.lblJudgeMin.Visible = False
            Me.skDataJudgeMax.Visible = False
            Me.skDataJudgeMin.Visible = False

            lblDecimalDigits.Visible = False
            nbDigits.Visible = False
        Else
            Me.lblJudgeMax.Visible = True
            Me.lblJudgeMin.Visible = True
            Me.skDataJudgeMax.Visible = True
            Me.skDataJudgeMin.Visible = True

            lblDecimalDigits.Visible = True
            nbDigits.Visible = True
        End If
    End Sub

    'フォントサイズ変更イベント
    Private Sub sldFontSize_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles sldFontSize.ValueChanged
        ' Each slider move rebuilds both preview fonts at the new size.
        SetFontStyle()
    End Sub

    'フォントスタイル変更イベント
    Private Sub cbFontStyle_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cbFontStyleBold.CheckedChanged, _
                                                                                                        cbFontStyleItalic.CheckedChanged, _
                                                                                                        cbFontStyleUnderLine.CheckedChanged, _
                                                                                                        cbFontStyleStrikeout.CheckedChanged
        SetFontStyle()
    End Sub

    'フォントスタイルセット
    Private Sub SetFontStyle()
        ' Combines the checked flags with Or, where each unchecked box adds 0. For example, Bold
        ' and Underline give 1 Or 4 = 5, and no checks give 0, which is Regular.
        Dim wFontStyle As FontStyle = _
            CType(If(cbFontStyleBold.Checked, FontStyle.Bold, 0) _
            Or If(cbFontStyleItalic.Checked, FontStyle.Italic, 0) _
            Or If(cbFontStyleUnderLine.Checked, FontStyle.Underline, 0) _
            Or If(cbFontStyleStrikeout.Checked, FontStyle.Strikeout, 0), FontStyle)

        Dim wFontSize As Single = CSng(sldFontSize.Measurement)

        ' Keeps each label's current font family and changes only the size and style.
        lblNormal.Font = New Font(lblNormal.Font.FontFamily, wFontSize, wFontStyle)
        lblNG.Font = New Font(lblNG.Font.FontFamily, wFontSize, wFontStyle)
    End Sub

    'カラー変更イベント
    Private Sub rbColor_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rbFontColor.CheckedChanged, _
                                                                                                    rbBackColor.CheckedChanged, _
                                                                                                    rbFontColorNG.CheckedChanged, _
                                                                                                    rbBackColorNG.CheckedChanged
        'ラジオボタンの選択が変わったらカラーセットの色を変更する
        SetColorControl()
    End Sub

    'ラジオボタンの選択状態からカラーセットの色を変更する
    Private Sub SetColorControl()
        ' Copies the color of whichever target is selected into the color set. When no radio
        ' button is checked, it returns early and leaves the color set unchanged.
        Dim wFontColor As Color = Nothing
        If rbFontColor.Checked = True Then
            wFontColor = lblNormal.ForeColor
        ElseIf rbBackColor.Checked = True Then
            wFontColor = lblNormal.BackColor
        ElseIf rbFontColorNG.Checked = True Then
            wFontColor = lblNG.ForeColor
        ElseIf rbBackColorNG.Checked = True Then
            wFontColor = lblNG.BackColor
        Else
            Return
        End If
        'カラーセットの現在のカラーセットを更新
        csColorSet.R = wFontColor.R
        csColorSet.G = wFontColor.G
        csColorSet.B = wFontColor.B
    End Sub

    'カラーセットの色変更イベント
    Private Sub csColorSet_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles csColorSet.ValueChanged
        ' FromArgb with three components gives alpha 255, so any edit makes the target color fully
        ' opaque, whatever alpha was loaded.
        Dim wFontColor As Color = Color.FromArgb(csColorSet.R, csColorSet.G, csColorSet.B)
        'ラジオボタンの選択状態によって、カラーセットの色を反映する
        If rbFontColor.Checked = True Then
            lblNormal.ForeColor = wFontColor
        ElseIf rbBackColor.Checked = True Then
            lblNormal.BackColor = wFontColor
        ElseIf rbFontColorNG.Checked = True Then
            lblNG.ForeColor = wFontColor
        ElseIf rbBackColorNG.Checked = True Then
            lblNG.BackColor = wFontColor
        End If
    End Sub

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加します。
        varScene.Context = New VariableManager.SceneVariableAPI()
        ' Each variable picker gets its own context, scene for varScene and system for varSystem.
        ' This has to happen after InitializeComponent, because the controls exist only after that
        ' call.
        varSystem.Context = New VariableManager.SystemVariableAPI()
    End Sub

End Class
