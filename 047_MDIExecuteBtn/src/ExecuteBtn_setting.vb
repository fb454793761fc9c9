''' <summary>
''' Provides a settings form for an execute button: it loads a serialized ExecuteBtn.DataDef into
''' the controls, lets the user edit it, and writes it back as a string. SetMessageText fills the
''' captions and combo items (including dialog IDs read from CustomDialog.xml). LoadSettingData then
''' selects items by index or value and sets the preview labels. SaveSettingData reads the same
''' controls back into a new DataDef. The two preview labels, lblNormal and lblSelect, hold the
''' edited font and colors, so the font and color events and both load and save pass through them.
''' The combo indexes stored as dataType and textDataType depend on the order in which
''' SetMessageText adds the items.
''' </summary>
Public Class ExecuteBtn_setting

#Region " Field "
    '----------- Field ----------------------------------------------------------
    '入力文字列チェックエラー（全角混在、無効変数名　実行開始から入力要求文字列に使用）
    Private InputHalfCharError As String = ""
    ''' <summary>
    ''' Holds the message shown when a pre- or post-function name fails ChkFuncName; it is filled in
    ''' SetMessageText, so a failed check before then shows an empty message.
    ''' </summary>
    Private InputFuncNameError As String = ""
#End Region

#Region " Properties "
#End Region

#Region " private method "

    ''' <summary>
    ''' データの保存
    ''' </summary>
    ''' <returns>Trueを返す。</returns>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Function SaveSettingData() As Boolean
        ' 可変データの取得
        Dim def As New ExecuteBtn.DataDef
        ' The index is stored as is: 0 is the direct dialog ID, 1 the scene variable, 2 the system
        ' variable, following the order of the items added in SetMessageText.
        def.dataType = cmbDataType.SelectedIndex
        ' For index 0 or -1, variableName is not assigned and keeps the default of the new
        ' DataDef.
        If def.dataType = 1 Then
            def.variableName = varScene.Variable
        ElseIf def.dataType = 2 Then
            def.variableName = varSystem.Variable
        End If
        ' With nothing selected, an empty ID is stored instead of calling ToString on Nothing.
        If cmbDialogId.SelectedItem IsNot Nothing Then
            def.dialogId = cmbDialogId.SelectedItem.ToString
        Else
            def.dialogId = ""
        End If
        def.modeless = chkModeless.Checked
        def.measureStop = chkMeasureStop.Checked
        ' The post-function text is saved even when chkModeless hides its field.
        def.preFunc = skPreFunc.TextString
        def.postFunc = skPostFunc.TextString
        def.controlID = CInt(nbControlID.Value)
        def.stateEnable = VarEnable.Variable
        def.stateSelected = VarSelect.Variable
        def.stateZOrder = VarZOrder.Variable
        def.initialActive = rbActive.Checked
        def.textDataType = cmbTextDataType.SelectedIndex
        ' The direct text and the text variable are both saved whatever cmbTextDataType shows, so
        ' switching the type back later does not lose the hidden value.
        def.textIdent = skDisplayTextIdent.TextString
        def.textVariable = varText.Variable
        def.textDataTypeSelected = cmbSelectedTextDataType.SelectedIndex
        def.textIdentSelected = skSelectedDisplayTextIdent.TextString
        def.textVariableSelected = varSelectedText.Variable
        def.fontSize = CInt(sldFontSize.Measurement)
        def.fontStyleBold = cbFontStyleBold.Checked
        def.fontStyleItalic = cbFontStyleItalic.Checked
        def.fontStyleUnderLine = cbFontStyleUnderLine.Checked
        def.fontStyleStrikeout = cbFontStyleStrikeout.Checked
        'ベースカラーは変更しない。ボタンの文字色、背景色、選択色のみ
        def.btnForeColor = lblNormal.ForeColor.ToArgb()
        ' ToArgb keeps the alpha byte, but colors edited through csColorSet are always built
        ' opaque, with alpha 255.
        def.btnBackColor = lblNormal.BackColor.ToArgb()
        def.btnSltBackColor = lblSelect.BackColor.ToArgb()
        ' A failure in serialization is reported only as False; SettingData then keeps its
        ' previous value.
        Try
            Me.SettingData = ExecuteBtn.ObjToString(def)
        Catch ex As Exception
            Return False
        End Try
        Return True
    End Function

    ''' <summary>
    ''' データの取得と設定
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Sub LoadSettingData()
        ' The string saved by SaveSettingData through ExecuteBtn.ObjToString is turned back into a
        ' DataDef here.
        Dim def As ExecuteBtn.DataDef = ExecuteBtn.StringToObj(Me.SettingData)
        ' 可変データの設定

        cmbDataType.SelectedIndex = def.dataType
        '表示種類で表示を分ける
        Select Case def.dataType
            ' Each case also sets visibility here, matching cmbDataType_SelectedIndexChanged, so
            ' the layout is right even if the index assignment above raised no change event.
            Case 0
                ' Selection works only if the dialog IDs were already added to the combo by
                ' SetMessageText, and only if the saved ID is still in CustomDialog.xml; otherwise
                ' the current selection is left as it is.
                If cmbDialogId.Items.Contains(def.dialogId) = True Then
                    cmbDialogId.SelectedItem = def.dialogId 'IDに一致する物を選択
                End If
                lblDialogId.Visible = True
                cmbDialogId.Visible = True
                lblVariable.Visible = False
                varScene.Visible = False
                varSystem.Visible = False
            Case 1
                ' For type 1 only the scene picker gets the saved name; the system picker keeps
                ' its default.
                varScene.Variable = def.variableName
                lblDialogId.Visible = False
                cmbDialogId.Visible = False
                lblVariable.Visible = True
                varScene.Visible = True
                varSystem.Visible = False
            Case 2
                varSystem.Variable = def.variableName
                lblDialogId.Visible = False
                cmbDialogId.Visible = False
                lblVariable.Visible = True
                varScene.Visible = False
                varSystem.Visible = True
        End Select
        ' When this value changes, chkModeless_CheckedChanged also hides or shows the
        ' post-function field.
        chkModeless.Checked = def.modeless
        chkMeasureStop.Checked = def.measureStop
        skPreFunc.TextString = def.preFunc
        skPostFunc.TextString = def.postFunc
        nbControlID.Value = def.controlID
        VarEnable.Variable = def.stateEnable
        VarSelect.Variable = def.stateSelected
        VarZOrder.Variable = def.stateZOrder
        rbActive.Checked = def.initialActive
        ' Both radio buttons are set explicitly, so the pair agrees with the saved flag whatever
        ' the designer default was.
        rbInactive.Checked = Not def.initialActive

        '表示テキストで表示を分ける
        cmbTextDataType.SelectedIndex = def.textDataType
        Select Case def.textDataType
            Case 0
                ' Both fields are loaded in either case, mirroring the save, which stores both.
                skDisplayTextIdent.TextString = def.textIdent
                varText.Variable = def.textVariable
                lblDisplayTextIdent.Visible = True
                skDisplayTextIdent.Visible = True
                lblTextVar.Visible = False
                varText.Visible = False
            Case 1
                varText.Variable = def.textVariable
                skDisplayTextIdent.TextString = def.textIdent
                lblDisplayTextIdent.Visible = False
                skDisplayTextIdent.Visible = False
                lblTextVar.Visible = True
                varText.Visible = True
        End Select

        '選択状態の表示テキストで表示を分ける
        cmbSelectedTextDataType.SelectedIndex = def.textDataTypeSelected
        Select Case def.textDataTypeSelected
            Case 0
                skSelectedDisplayTextIdent.TextString = def.textIdentSelected
                varSelectedText.Variable = def.textVariableSelected
                lblSelectedDisplayTextIdent.Visible = True
                skSelectedDisplayTextIdent.Visible = True
                lblSelectedTextVar.Visible = False
                varSelectedText.Visible = False
            Case 1
                varSelectedText.Variable = def.textVariableSelected
                skSelectedDisplayTextIdent.TextString = def.textIdentSelected
                lblSelectedDisplayTextIdent.Visible = False
                skSelectedDisplayTextIdent.Visible = False
                lblSelectedTextVar.Visible = True
                varSelectedText.Visible = True
        End Select


        ' The label fonts are set before the font controls, because SetFontStyle, which those
        ' controls' change events call, takes the family from the current label font; the default
        ' control font family is therefore kept.
        Dim fs As Drawing.FontStyle = ExecuteBtn.GetFontStyle(def)
        lblNormal.Font = New Font(Control.DefaultFont.Name, def.fontSize, fs)
        lblNormal.ForeColor = Color.FromArgb(def.btnForeColor)
        lblNormal.BackColor = Color.FromArgb(def.btnBackColor)
        lblSelect.Font = New Font(Control.DefaultFont.Name, def.fontSize, fs)
        lblSelect.ForeColor = Color.FromArgb(def.btnForeColor)
        lblSelect.BackColor = Color.FromArgb(def.btnSltBackColor)
        sldFontSize.Measurement = def.fontSize
        cbFontStyleBold.Checked = def.fontStyleBold
        cbFontStyleItalic.Checked = def.fontStyleItalic
        cbFontStyleUnderLine.Checked = def.fontStyleUnderLine
        cbFontStyleStrikeout.Checked = def.fontStyleStrikeout
        ' Copies the loaded color of the checked color kind into csColorSet, so the picker starts
        ' on the saved values.
        SetColorControl()
    End Sub

    ''' <summary>
    ''' メッセージ設定
    ''' </summary>
    ''' <remarks>
    ''' </remarks>
    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()

        ' The form caption becomes the class name, "ExecuteBtn_setting".
        MyBase.Text = Me.GetType.Name
        ' Every caption below is looked up by key in the "MDI_ExecuteBtn" message set, which is
        ' disposed when the block ends.
        Using msg As New MsgFile("MDI_ExecuteBtn")

            ' 文字の設定

            '操作設定
            grpOperationSet.TitleText = msg.GetText("OperationSet")
            lblDialogId.Text = msg.GetText("DialogId")
            '選択できるダイアログＩＤをコンボボックスに設定
            Dim sa As String() = GetDialogIdList()
            ' The IDs are appended, not replaced; calling this method twice would list each ID
            ' twice.
            For Each tmp As String In sa
                cmbDialogId.Items.Add(tmp)
            Next
            '表示モード
            lblDispMode.Text = msg.GetText("displayMode")
            chkModeless.Text = msg.GetText("modeless")
            'Busy ON
            chkMeasureStop.Text = msg.GetText("BusyOn")
            'データ種別
            lblDataType.Text = msg.GetText("DataType")
            'データ名称
            lblVariable.Text = msg.GetText("VarName")
            'データ種別コンボボックス
            cmbDataType.Items.Add(msg.GetText("Direct"))
            ' The order here is the value stored in dataType: Direct is 0, SceneVar 1, SystemVar
            ' 2. Reordering these lines changes what saved data means.
            cmbDataType.Items.Add(msg.GetText("SceneVar"))
            cmbDataType.Items.Add(msg.GetText("SystemVar"))


            'マクロ関数
            grpMacroFunc.TitleText = msg.GetText("MacroFunc")
            '前処理関数
            lblPreProcess.Text = msg.GetText("PreProcess")
            '後処理関数
            lblPostProcess.Text = msg.GetText("PostProcess")

            '制御設定
            grpControl.TitleText = msg.GetText("Control")
            'コントロールＩＤ
            lbControlID.Text = msg.GetText("ControlId")
            ' The empty Catch keeps a malformed guide text from stopping the rest of the caption
            ' setup.
            Try
                'ヘルプガイド
                lvOptionEventParamList.Items.Clear()
                lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("OptionEvent") + "(A)", msg.GetText("OptionEventGuide")}))
                lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("OptionEventParam") + "(B)"}))
                ' The guide text is a list of name;description pairs split on ";". For example
                ' "P1;first;P2;second" gives two indented rows, P1 and P2. An odd number of parts
                ' makes guide(i + 1) throw on the last pair, which is caught after the earlier
                ' rows have been added.
                Dim guide As String() = msg.GetText("OptionEventParamGuide").Split(";"c)
                For i As Integer = 0 To guide.Count - 1 Step 2
                    lvOptionEventParamList.Items.Add(New ListViewItem(New String() {"　" & guide(i), guide(i + 1)}))
                Next
            Catch ex As Exception
            End Try
            ' This row is outside the Try, so the macro format line is added even when the guide
            ' fails.
            lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("MacroFormat"), "RaiseOptionEvent (A), (B)"}))
            ' A width of -1 auto-sizes the description column to its longest entry.
            lvOptionEventParamList.Columns(1).Width = -1

            '状態
            grpState.TitleText = msg.GetText("State")
            lblEnableVar.Text = msg.GetText("StateEnable")
            lblSelectVar.Text = msg.GetText("StateSelect")
            lblZOrder.Text = msg.GetText("StateZOrder")

            '初期設定
            grpInitialSet.TitleText = msg.GetText("InitialSet")
            'Initial Status
            lblInitialStatus.Text = msg.GetText("InitialStatus")
            'Active
            rbActive.Text = msg.GetText("Active")
            'Inactive
            rbInactive.Text = msg.GetText("Inactive")

            'フォント・文字設定
            grpFontTextSet.TitleText = msg.GetText("FontTextSet")
            '表示テキストID
            lblDisplayTextIdent.Text = msg.GetText("DisplayTextIdent")
            lblNormal.Text = msg.GetText("Normal")
            lblSelect.Text = msg.GetText("Select")
            'テキスト種別
            lblTextDataType.Text = msg.GetText("DataType")
            'テキスト変数名
            lblTextVar.Text = msg.GetText("VarName")
            'テキスト種別コンボボックス
            cmbTextDataType.Items.Add(msg.GetText("Direct"))
            ' Direct is 0 and Variable is 1, matching the cases in LoadSettingData and
            ' cmbTextDataType_SelectedIndexChanged.
            cmbTextDataType.Items.Add(msg.GetText("Variable"))

            '選択された表示テキストID
            grpTextSet.TitleText = msg.GetText("TextSet")
            lblSelectedDisplayTextIdent.Text = msg.GetText("DisplayTextIdentSelect")
            'テキスト種別
            lblSelectedTextDataType.Text = msg.GetText("DataTypeSelect")
            'テキスト変数名
            lblSelectedTextVar.Text = msg.GetText("VarNameSelect")
            'テキスト種別コンボボックス
            cmbSelectedTextDataType.Items.Add(msg.GetText("Direct"))
            ' The same 0/1 order applies to textDataTypeSelected.
            cmbSelectedTextDataType.Items.Add(msg.GetText("Variable"))

            'フォント設定
            grpFontSet.TitleText = msg.GetText("FontSet")
            'フォントサイズ
            sldFontSize.Title = msg.GetText("FontSize")
            'フォントの属性
            lblFontStyle.Text = msg.GetText("FontStyle")
            cbFontStyleBold.Text = msg.GetText("Bold")
            cbFontStyleItalic.Text = msg.GetText("Italic")
            cbFontStyleUnderLine.Text = msg.GetText("Underline")
            cbFontStyleStrikeout.Text = msg.GetText("Strikeout")


            'カラー設定
            grpColorSet.TitleText = msg.GetText("ColorSet")
            'ラジオボタン
            rbFontColor.Text = msg.GetText("ForeColor")
            rbBackColor.Text = msg.GetText("BackColor")
            rbSelectColor.Text = msg.GetText("SltBackColor")

            '入力形式エラーの設定
            InputHalfCharError = msg.GetText("InputHalfCharError")
            ' Both error texts are cached here so the validators can show them after the message
            ' set is disposed.
            InputFuncNameError = msg.GetText("InputFuncNameError")
        End Using
    End Sub

    'CustomDialog.xmlを検索し登録されているダイアログidリストを返す
    Private Function GetDialogIdList() As String()

        ' Collects one entry per dialog listed in CustomDialog.xml, in file order; empty or
        ' repeated IDs are kept as read.
        Dim dialogIdList As New List(Of String)

        ' The file is read from the local FZ path each time this runs.
        Dim settingPath As String = IO.Path.Combine(GetFzPath(FzPathKind.FzLocal), "CustomDialog.xml")
        Dim dialogSetting As New AppFrameLib.Serializer(settingPath, "CustomDialog", True)

        'ダイアログ数を取得
        Dim DialogCount As Integer = 0
        ' The count is read as an Integer from the DialogSetting.DialogList section and stays 0 if
        ' GetValue leaves it unchanged.
        dialogSetting.GetValue("DialogSetting.DialogList", "DialogCount", GetType(Integer), DialogCount)
        ' Reading happens in two steps: key "Dialog" & i names a section, and that section's
        ' DialogID key holds the ID. For example, with DialogCount 2, Dialog0 and Dialog1 each
        ' point to the section that holds an ID.
        For i As Integer = 0 To DialogCount - 1
            Dim DialogTag As String = ""
            Dim DialogId As String = ""
            dialogSetting.GetValue("DialogSetting.DialogList", "Dialog" & i.ToString, GetType(String), DialogTag)
            dialogSetting.GetValue(DialogTag, "DialogID", GetType(String), DialogId)
            dialogIdList.Add(DialogId)
        Next

        ' An empty array is returned when no dialogs are listed.
        Return dialogIdList.ToArray()
    End Function


#End Region


#Region " Control Event "

    'フォントサイズが変更された。
    Private Sub sldFontSize_ValueChanged(sender As Object, e As EventArgs) Handles sldFontSize.ValueChanged
        ' Font size and style are always rebuilt together, so a size change keeps the current
        ' style flags.
        SetFontStyle()
    End Sub

    'フォントの変種が変更された
    Private Sub cbFontStyle_CheckedChanged(sender As Object, e As EventArgs) Handles cbFontStyleBold.CheckedChanged, cbFontStyleItalic.CheckedChanged, cbFontStyleStrikeout.CheckedChanged, cbFontStyleUnderLine.CheckedChanged
        ' One handler serves all four style boxes; each change rebuilds the full flag set from
        ' every box.
        SetFontStyle()
    End Sub

    '- フォントスタイルをラベルに反映
    Private Sub SetFontStyle()
        'フォントスタイルを作る
        Dim ModifierFlag As FontStyle = CType((If(cbFontStyleBold.Checked, 1, 0) _
                                             Or If(cbFontStyleItalic.Checked, 2, 0) _
                                             Or If(cbFontStyleUnderLine.Checked, 4, 0) _
                                             Or If(cbFontStyleStrikeout.Checked, 8, 0)), FontStyle)
        'フォントサイズの設定
        Dim size As Single = CType(sldFontSize.Measurement, Single)
        'フォントスタイルをサンプルラベルに設定
        lblNormal.Font = New Font(lblNormal.Font.FontFamily, size, ModifierFlag)
        ' The flag values 1, 2, 4 and 8 match FontStyle Bold, Italic, Underline and Strikeout. For
        ' example, Bold with Underline gives 1 Or 4 = 5. The same size and style go to both
        ' preview labels.
        lblSelect.Font = New Font(lblSelect.Font.FontFamily, size, ModifierFlag)
    End Sub

    'カラー種別が変更された
    Private Sub rbColor_CheckedChanged(sender As Object, e As EventArgs) Handles rbFontColor.CheckedChanged, rbBackColor.CheckedChanged, rbSelectColor.CheckedChanged
        ' CheckedChanged fires for the button being cleared as well as the one being checked; each
        ' call reads whichever button is checked at that moment.
        SetColorControl()
    End Sub


    '- 選択された色をカラーコントロールに設定
    Private Sub SetColorControl()
        'フォント色、背景色、選択色該当する色を取り出す
        Dim col As Color
        ' The font color is read from lblNormal only, because csColorSet_ValueChanged keeps both
        ' labels' fore colors equal.
        If rbFontColor.Checked Then
            col = lblNormal.ForeColor
        ElseIf rbBackColor.Checked Then
            col = lblNormal.BackColor
        ElseIf rbSelectColor.Checked Then
            col = lblSelect.BackColor
        Else
            ' With no color kind checked, the picker is left unchanged.
            Exit Sub
        End If
        'カラーコントロールの色を設定
        csColorSet.R = col.R
        ' Setting the channels may raise csColorSet.ValueChanged, which writes the same RGB back
        ' to the label as an opaque color.
        csColorSet.G = col.G
        csColorSet.B = col.B
    End Sub

    '変更された色をサンプルに反映
    Private Sub csColorSet_ValueChanged(sender As Object, e As EventArgs) Handles csColorSet.ValueChanged
        ' Alpha is always 255 here, so any color edited through the picker is stored opaque.
        Dim col As Color = Color.FromArgb(csColorSet.R, csColorSet.G, csColorSet.B)
        ' A font color goes to both labels, a background color only to lblNormal, and a selected
        ' background color only to lblSelect, matching what SaveSettingData reads.
        If rbFontColor.Checked Then
            lblNormal.ForeColor = col
            lblSelect.ForeColor = col
        ElseIf rbBackColor.Checked Then
            lblNormal.BackColor = col
        ElseIf rbSelectColor.Checked Then
            lblSelect.BackColor = col
        End If
    End Sub

    ''' <summary>
    ''' One handler checks both the pre- and post-function fields; the sender tells which field to
    ''' clear.
    ''' </summary>
    Private Sub skFunc_ValueChanged(sender As Object, e As EventArgs) Handles skPreFunc.ValueChanged, skPostFunc.ValueChanged
        Dim sk As FZ_CustomControl.SoftKeyboard = DirectCast(sender, FZ_CustomControl.SoftKeyboard)
        '入力文字列制約 先頭は*、その後英字（A～Z、a～zどちらも使用可）で始まり英数量（0～9、a～z、A～Z、_）を組み合わせる
        If ChkFuncName(sk.TextString) = False Then
            ' An invalid name is shown as an error and cleared. If clearing raises ValueChanged
            ' again, the empty string passes, so the dialog does not repeat.
            FZ_CustomControl.MessageDialog.Show(InputFuncNameError)
            sk.TextString = ""
        End If
    End Sub

    '半角英数のみ
    Private Function ChkHalfCharOnly(str As String) As Boolean
        ' An empty or Nothing string counts as valid.
        If String.IsNullOrEmpty(str) Then
            Return True
        End If
        ' Only ASCII letters, digits and the characters _ & # $ @ are accepted; any other
        ' character, including a full-width one, fails.
        If System.Text.RegularExpressions.Regex.IsMatch(str, "^[0-9a-zA-Z_&#$@]+$") Then
            Return True
        Else
            Return False
        End If
    End Function


    '先頭は*、その後英字（A～Z、a～zどちらも使用可）で始まり英数量（0～9、a～z、A～Z、_）を組み合わせる
    Private Function ChkFuncName(str As String) As Boolean
        ' Empty is valid, so a function can be left unset.
        If String.IsNullOrEmpty(str) Then
            Return True
        End If
        ' The "+" requires at least one character after the first letter, so the shortest valid
        ' name has three characters: "*Ab" passes, while "*A" and "*1a" fail.
        If System.Text.RegularExpressions.Regex.IsMatch(str, "^\*[A-Za-z][0-9a-zA-Z_]+$") Then
            Return True
        Else
            Return False
        End If
    End Function

#End Region
    ''' <summary>
    ''' Only visibility changes here; the picker values are kept, and SaveSettingData decides which
    ''' one to store from the index.
    ''' </summary>
    Private Sub cmbDataType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbDataType.SelectedIndexChanged
        'データ種別で表示を分ける
        Select Case cmbDataType.SelectedIndex
            Case 0
                lblDialogId.Visible = True
                cmbDialogId.Visible = True
                lblVariable.Visible = False
                varScene.Visible = False
                varSystem.Visible = False
            Case 1
                lblDialogId.Visible = False
                cmbDialogId.Visible = False
                lblVariable.Visible = True
                varScene.Visible = True
                varSystem.Visible = False
            Case 2
                lblDialogId.Visible = False
                cmbDialogId.Visible = False
                lblVariable.Visible = True
                varScene.Visible = False
                varSystem.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Shows either the direct text field or the variable picker; the hidden one keeps its value
    ''' and is still saved.
    ''' </summary>
    Private Sub cmbTextDataType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbTextDataType.SelectedIndexChanged
        '表示テキストで表示を分ける
        Select Case cmbTextDataType.SelectedIndex
            Case 0
                lblDisplayTextIdent.Visible = True
                skDisplayTextIdent.Visible = True
                lblTextVar.Visible = False
                varText.Visible = False
            Case 1
                lblDisplayTextIdent.Visible = False
                skDisplayTextIdent.Visible = False
                lblTextVar.Visible = True
                varText.Visible = True
        End Select
    End Sub

    '選択状態の表示テキストで表示を分ける
    Private Sub cmbSelectedTextDataType_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbSelectedTextDataType.SelectedIndexChanged
        ' Works the same way as cmbTextDataType_SelectedIndexChanged, for the text shown in the
        ' selected state.
        Select Case cmbSelectedTextDataType.SelectedIndex
            Case 0
                lblSelectedDisplayTextIdent.Visible = True
                skSelectedDisplayTextIdent.Visible = True
                lblSelectedTextVar.Visible = False
                varSelectedText.Visible = False
            Case 1
                lblSelectedDisplayTextIdent.Visible = False
                skSelectedDisplayTextIdent.Visible = False
                lblSelectedTextVar.Visible = True
                varSelectedText.Visible = True
        End Select
    End Sub
    ''' <summary>
    ''' コンストラクタ     
    ''' </summary>
    Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

        ' InitializeComponent() 呼び出しの後で初期化を追加してください。
        varScene.Context = New VariableManager.SceneVariableAPI
        ' The Context tells each picker which variable set to use: scene variables for varScene,
        ' system variables for varSystem.
        varSystem.Context = New VariableManager.SystemVariableAPI

    End Sub
    'モードレス表示なら後処理関数を非表示にする
    Private Sub chkModeless_CheckedChanged(sender As Object, e As EventArgs) Handles chkModeless.CheckedChanged
        ' The post-function label and field are hidden when modeless is checked; the value in the
        ' field is kept and still saved.
        lblPostProcess.Visible = Not chkModeless.Checked
        skPostFunc.Visible = Not chkModeless.Checked
    End Sub

End Class
