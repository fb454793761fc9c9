' Builds a settings screen for a data-setting button: it turns the screen's controls into a
' SetDataBtn.DataDef record and serializes it into SettingData, and on load it converts
' SettingData back and fills the same controls. The data type index (0 unit, 1 scene, 2 global, 3
' system data, 4 system variable) decides which target fields are shown and where dataIdent is
' read from. The order of the combo box items added in SetMessageText must match that index
' mapping. The lblNormal and lblSelect labels serve as both the live preview and the store for
' font and colours. The colour selector edits whichever of the three colour targets is chosen by
' radio button.
Imports VariableManager
Imports VariableManager.Control

Public Class SetDataBtn_setting
    Inherits FZ_PanDA.FZ_PanDA_MDIBase_Setting

#Region "定数定義"
    ''' <summary>
    ''' Holds the localized half-width input error text, filled near the end of SetMessageText.
    ''' </summary>
    Private InputHalfCharError As String = ""
#End Region

#Region "メソッド:セッティングデータを保存する関数(SaveSettingDataのオーバーライド)"
    ''' <summary>
    ''' Every field is saved whatever its visibility, so values in hidden inputs round-trip
    ''' unchanged through save and load.
    ''' </summary>
    Protected Overrides Function SaveSettingData() As Boolean
        '-------------------------------------------------------
        '　処理説明：セッティングデータを保存する
        '　　　　引数　:なし 
        '　　　　戻り値:True - 保存成功
        '              :False - 保存失敗   
        '　　　　備考　:SettingDataにセッティングデータを格納する
        '-------------------------------------------------------

        '戻り値用のデータクラス
        Dim objData As New SetDataBtn.DataDef

        '各コントロールの値をデータクラスに格納する
        'Operation Set
        objData.paramType = cbDataType.SelectedIndex
        ' Unit name and the first system identifier are stored for every data type, even those
        ' that do not display them.
        objData.unitName = skUnitName.TextString
        objData.systemDataIdent0 = skSystemDataIdent0.TextString

        ' dataIdent comes from the picker that matches the type: index 1 reads the scene variable
        ' picker, index 4 the system variable picker, and any other index the free text box; for
        ' example index 3 (system data) takes skDataIdent's text.
        If (objData.paramType = 1) Then
            objData.dataIdent = varScene.Variable
        ElseIf (objData.paramType = 4) Then
            objData.dataIdent = varSystem.Variable
        Else
            objData.dataIdent = skDataIdent.TextString
        End If

        objData.data = skData.TextString
        objData.busyOn = cbBusyOn.Checked
        objData.securityIdent = skSecurity.TextString

        'Control
        objData.controlID = CInt(nbControlID.Value)

        'State
        objData.stateEnable = VarEnable.Variable
        objData.stateSelected = VarSelect.Variable
        objData.stateZOrder = VarZOrder.Variable

        'Initial Set
        objData.initialActive = rbActive.Checked

        'Font Text Set
        'Text Set
        objData.textDataType = cmbTextDataType.SelectedIndex
        objData.textIdent = skDisplayTextIdent.TextString
        objData.textVariable = varText.Variable
        'SelectedText Set
        objData.textDataTypeSelected = cmbSelectedTextDataType.SelectedIndex
        objData.textIdentSelected = skSelectedDisplayTextIdent.TextString
        objData.textVariableSelected = varSelectedText.Variable
        'FontSet
        objData.fontSize = CInt(sldFontSize.Measurement)
        objData.fontStyleBold = cbFontStyleBold.Checked
        objData.fontStyleItalic = cbFontStyleItalic.Checked
        objData.fontStyleUnderLine = cbFontStyleUnderLine.Checked
        objData.fontStyleStrikeout = cbFontStyleStrikeout.Checked

        ' Colours are stored as ARGB integers taken from the preview labels: the normal label
        ' gives the foreground and normal background, and the select label gives the selected
        ' background.
        objData.btnForeColor = lblNormal.ForeColor.ToArgb
        objData.btnBackColor = lblNormal.BackColor.ToArgb
        objData.btnSltBackColor = lblSelect.BackColor.ToArgb

        'Data-->STringに変換
        Try
            ' If ObjToString throws, the assignment never happens, so SettingData keeps its
            ' previous value and the method reports failure.
            SettingData = SetDataBtn.ObjToString(objData)
        Catch ex As Exception
            Return False  '失敗
        End Try

        '戻り値に成功をセットする
        Return True

    End Function
#End Region

#Region "メソッド:セッティングデータを読み込む関数(LoadSettingDataのオーバーライド)"
    Protected Overrides Sub LoadSettingData()
        '-------------------------------------------------------
        '　処理説明:セッティングデータを読み込む
        '　　　　引数　:なし 
        '　　　　戻り値:なし  
        '　　　　備考　:なし
        '-------------------------------------------------------

        'String-->Dataに変換()
        Dim objData As SetDataBtn.DataDef

        'コンバート
        objData = SetDataBtn.StringToObj(SettingData)

        'Operation Set
        cbDataType.SelectedIndex = objData.paramType
        ' The SelectedIndexChanged handler runs only when the index actually changes, so this
        ' direct call makes sure the field visibility matches even when the stored index equals
        ' the current one.
        SetOperationSetDisplay(cbDataType.SelectedIndex)

        If (objData.paramType = 1) Then
            varScene.Variable = objData.dataIdent
        ElseIf (objData.paramType = 4) Then
            varSystem.Variable = objData.dataIdent
        End If
        skUnitName.TextString = objData.unitName
        skSystemDataIdent0.TextString = objData.systemDataIdent0
        ' The text box receives dataIdent for every type, so a scene or system variable name also
        ' sits in the hidden text box and is what index 0, 2 or 3 would save if the user switched
        ' types.
        skDataIdent.TextString = objData.dataIdent
        skData.TextString = objData.data
        cbBusyOn.Checked = objData.busyOn
        skSecurity.TextString = objData.securityIdent

        'Control
        nbControlID.Value = objData.controlID

        'State
        VarEnable.Variable = objData.stateEnable
        VarSelect.Variable = objData.stateSelected
        VarZOrder.Variable = objData.stateZOrder

        'Initial Set
        rbActive.Checked = objData.initialActive
        ' Set explicitly because the rbActive handler does not run when the stored value matches
        ' the current state.
        rbInactive.Checked = Not objData.initialActive

        'Font Text Set
        'Text Set
        cmbTextDataType.SelectedIndex = objData.textDataType
        ' Visibility is applied here as well as in the combo handler, for the same unchanged-index
        ' reason; an index other than 0 or 1 leaves visibility as it was.
        Select Case objData.textDataType
            Case 0 'Discation
                ' Both fields are restored so the one not shown is saved back as stored.
                skDisplayTextIdent.TextString = objData.textIdent
                varText.Variable = objData.textVariable
                lblDisplayTextIdent.Visible = True
                skDisplayTextIdent.Visible = True
                lblTextVar.Visible = False
                varText.Visible = False
            Case 1 'Variable
                varText.Variable = objData.textVariable
                skDisplayTextIdent.TextString = objData.textIdent
                lblDisplayTextIdent.Visible = False
                skDisplayTextIdent.Visible = False
                lblTextVar.Visible = True
                varText.Visible = True
        End Select
        'SelectedText Set
        cmbSelectedTextDataType.SelectedIndex = objData.textDataTypeSelected
        Select Case objData.textDataTypeSelected
            Case 0 'Discation
                skSelectedDisplayTextIdent.TextString = objData.textIdentSelected
                varSelectedText.Variable = objData.textVariableSelected
                lblSelectedDisplayTextIdent.Visible = True
                skSelectedDisplayTextIdent.Visible = True
                lblSelectedTextVar.Visible = False
                varSelectedText.Visible = False
            Case 1 'Variable
                varSelectedText.Variable = objData.textVariableSelected
                skSelectedDisplayTextIdent.TextString = objData.textIdentSelected
                lblSelectedDisplayTextIdent.Visible = False
                skSelectedDisplayTextIdent.Visible = False
                lblSelectedTextVar.Visible = True
                varSelectedText.Visible = True
        End Select
        'FontSet
        Dim wFontStyle As FontStyle = SetDataBtn.GetFontStyle(objData)
        ' Both labels are rebuilt on the default control font family, and SetFontStyle later keeps
        ' each label's existing family, so the preview family stays the default one.
        lblNormal.Font = New Font(System.Windows.Forms.Control.DefaultFont.Name, objData.fontSize, wFontStyle)
        lblNormal.ForeColor = Color.FromArgb(objData.btnForeColor)
        lblNormal.BackColor = Color.FromArgb(objData.btnBackColor)
        lblSelect.Font = New Font(System.Windows.Forms.Control.DefaultFont.Name, objData.fontSize, wFontStyle)
        lblSelect.ForeColor = Color.FromArgb(objData.btnForeColor)
        lblSelect.BackColor = Color.FromArgb(objData.btnSltBackColor)

        ' The sliders and checkboxes are set after the labels have been built; if their change
        ' events fire, SetFontStyle rebuilds the same size and style from these values.
        sldFontSize.Measurement = objData.fontSize
        cbFontStyleBold.Checked = objData.fontStyleBold
        cbFontStyleItalic.Checked = objData.fontStyleItalic
        cbFontStyleUnderLine.Checked = objData.fontStyleUnderLine
        cbFontStyleStrikeout.Checked = objData.fontStyleStrikeout

        ' Runs after the label colours are restored so the colour selector shows the restored
        ' colour for the currently chosen target.
        SetColorControl()
    End Sub
#End Region

#Region "メソッド:画面上のメッセージを設定(SetMessageTextのオーバーライド)"
    Protected Overrides Sub SetMessageText()
        '------------------------------------------------------------
        '　処理説明：画面上の文言(表示文字列、エラーメッセージ等)を設定する
        '　　　　引数　:なし 
        '　　　　戻り値:なし
        '
        '　　　　備考　:
        '------------------------------------------------------------

        MyBase.SetMessageText()


        'Messageの取得
        Me.Text = Me.GetType.Name
        ' The data type items are appended in the order 0 unit, 1 scene, 2 global, 3 system data,
        ' 4 system variable, which is the index mapping used by save, load and
        ' SetOperationSetDisplay.
        Using msg As New MsgFile("MDI_SetDataBtn")

            'Operation Set
            grpOperationSet.TitleText = msg.GetText("OperationSet")
            lblDataType.Text = msg.GetText("DataType")
            cbDataType.Items.Add(msg.GetText("UnitData"))
            cbDataType.Items.Add(msg.GetText("SceneData"))
            cbDataType.Items.Add(msg.GetText("GlobalData"))
            cbDataType.Items.Add(msg.GetText("SystemData"))
            cbDataType.Items.Add(msg.GetText("SystemVariable"))
            lblVariable.Text = msg.GetText("Variable")
            lblUnitName.Text = msg.GetText("UnitName")
            lblDataIdent0.Text = msg.GetText("SystemDataIdent0")
            lblDataIdent.Text = msg.GetText("DataIdent")
            lblData.Text = msg.GetText("Data")
            cbBusyOn.Text = msg.GetText("BusyOn")
            lblSecurity.Text = msg.GetText("SecurityIdent")

            'Control
            grpControl.TitleText = msg.GetText("Control")
            lbControlID.Text = msg.GetText("ControlId")
            'ListViewの内容を更新
            Try
                lvOptionEventParamList.Items.Clear()
                lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("OptionEvent") & "(A)", msg.GetText("OptionEventGuide")}))
                lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("OptionEventParam") & "(B)"}))
                ' The guide text is a semicolon-separated list of name and description pairs; for
                ' example "X;descX;Y;descY" splits into four parts and the step-2 loop adds two
                ' rows, X and Y.
                Dim GuideStr() As String = msg.GetText("OptionEventParamGuide").Split(New Char() {";"c})
                Dim i As Integer
                For i = 0 To GuideStr.Count - 1 Step 2
                    ' The leading full-width space indents each parameter row under the (B) entry.
                    lvOptionEventParamList.Items.Add(New ListViewItem(New String() {"　" & GuideStr(i), GuideStr(i + 1)}))
                Next i
            Catch ex As Exception
            End Try
            ' Outside the Try, so the macro format row is added even if building the guide rows
            ' failed.
            lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("MacroFormat"), "RaiseOptionEvent (A), (B)"}))
            ' A width of -1 makes the ListView fit the description column to its widest item.
            lvOptionEventParamList.Columns(1).Width = -1

            'State
            grpState.TitleText = msg.GetText("State")
            lblEnableVar.Text = msg.GetText("StateEnable")
            lblSelectVar.Text = msg.GetText("StateSelect")
            lblZOrder.Text = msg.GetText("StateZOrder")

            'Initial Set
            grpInitialSet.TitleText = msg.GetText("InitialSet")
            lblInitialStatus.Text = msg.GetText("InitialStatus")
            rbActive.Text = msg.GetText("Active")
            rbInactive.Text = msg.GetText("Inactive")

            'Font Text Set
            grpFontTextSet.TitleText = msg.GetText("FontTextSet")
            lblDisplayTextIdent.Text = msg.GetText("DisplayTextIdent")
            lblNormal.Text = msg.GetText("Normal")
            lblSelect.Text = msg.GetText("Select")
            lblTextDataType.Text = msg.GetText("DataType")
            lblTextVar.Text = msg.GetText("VarName")
            cmbTextDataType.Items.Add(msg.GetText("Direct"))
            cmbTextDataType.Items.Add(msg.GetText("Variable"))
            'Text Set
            grpTextSet.TitleText = msg.GetText("TextSet")
            lblSelectedDisplayTextIdent.Text = msg.GetText("DisplayTextIdentSelect")
            lblSelectedTextDataType.Text = msg.GetText("DataTypeSelect")
            lblSelectedTextVar.Text = msg.GetText("VarNameSelect")
            cmbSelectedTextDataType.Items.Add(msg.GetText("Direct"))
            cmbSelectedTextDataType.Items.Add(msg.GetText("Variable"))
            'FontSet
            grpFontSet.TitleText = msg.GetText("FontSet")
            sldFontSize.Title = msg.GetText("FontSize")
            lblFontStyle.Text = msg.GetText("FontStyle")
            cbFontStyleBold.Text = msg.GetText("Bold")
            cbFontStyleItalic.Text = msg.GetText("Italic")
            cbFontStyleUnderLine.Text = msg.GetText("Underline")
            cbFontStyleStrikeout.Text = msg.GetText("Strikeout")
            'ColorSet
            grpColorSet.TitleText = msg.GetText("ColorSet")
            rbFontColor.Text = msg.GetText("ForeColor")
            rbBackColor.Text = msg.GetText("BackColor")
            rbSelectColor.Text = msg.GetText("SltBackColor")

            'エラーメッセージで使用する
            InputHalfCharError = msg.GetText("InputHalfCharError")

        End Using
    End Sub
#End Region

#Region "イベントプロシージャー"
    Private Sub cbDataType_SelectedIndexChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles cbDataType.SelectedIndexChanged
        '----------------------------------------------------------------------
        '　処理説明：データ種別のコンボボックスが変更された時のイベント
        '　　　引数　：(IN)     sender         :イベント発生元
        '             (IN)     e              :イベントデータを格納しているオブジェクト
        '　　　戻り値：なし
        '
        '　　　備考　：
        '----------------------------------------------------------------------
        SetOperationSetDisplay(cbDataType.SelectedIndex)

    End Sub

    ''' <summary>
    ''' Switches between the direct text box (index 0) and the variable picker (index 1) for the
    ''' selected-state text; the hidden input keeps its value.
    ''' </summary>
    Private Sub cmbSelectedTextDataType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelectedTextDataType.SelectedIndexChanged
        Select Case cmbSelectedTextDataType.SelectedIndex
            Case 0 'Discation
                lblSelectedDisplayTextIdent.Visible = True
                skSelectedDisplayTextIdent.Visible = True
                lblSelectedTextVar.Visible = False
                varSelectedText.Visible = False
            Case 1 'Variable
                lblSelectedDisplayTextIdent.Visible = False
                skSelectedDisplayTextIdent.Visible = False
                lblSelectedTextVar.Visible = True
                varSelectedText.Visible = True
        End Select
    End Sub

    Private Sub cmbTextDataType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTextDataType.SelectedIndexChanged
        Select Case cmbTextDataType.SelectedIndex
            Case 0 'Discation
                lblDisplayTextIdent.Visible = True
                skDisplayTextIdent.Visible = True
                lblTextVar.Visible = False
                varText.Visible = False
            Case 1 'Variable
                lblDisplayTextIdent.Visible = False
                skDisplayTextIdent.Visible = False
                lblTextVar.Visible = True
                varText.Visible = True
        End Select
    End Sub

    ''' <summary>
    ''' Every target input is hidden first, then only those needed by the given type are shown, so
    ''' switching from one type to another never leaves a stale field visible; an index outside 0 to
    ''' 4 leaves all of them hidden.
    ''' </summary>
    Private Sub SetOperationSetDisplay(ByVal dataType As Integer)
        lblUnitName.Visible = False
        skUnitName.Visible = False
        lblDataIdent0.Visible = False
        skSystemDataIdent0.Visible = False
        lblDataIdent.Visible = False
        skDataIdent.Visible = False
        lblVariable.Visible = False
        varScene.Visible = False
        varSystem.Visible = False

        Select Case dataType
            Case 0 'UnitData
                lblUnitName.Visible = True
                skUnitName.Visible = True
                lblDataIdent.Visible = True
                skDataIdent.Visible = True

            ' Scene and system variable types share the lblVariable caption but use different
            ' pickers, each with its own context set in the constructor.
            Case 1 'SceneDATA
                varScene.Visible = True
                lblVariable.Visible = True

            Case 2 'GlobalDATA
                lblDataIdent.Visible = True
                skDataIdent.Visible = True

            Case 3 'SystemDATA
                lblDataIdent0.Visible = True
                skSystemDataIdent0.Visible = True
                lblDataIdent.Visible = True
                skDataIdent.Visible = True

            Case 4 'SystemVariable
                varSystem.Visible = True
                lblVariable.Visible = True
        End Select
    End Sub

    Private Sub rbActive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbActive.CheckedChanged

        ' Keeps the inactive option the opposite of the active option whenever the active option
        ' changes.
        rbInactive.Checked = Not rbActive.Checked

    End Sub

    Private Sub sldFontSize_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles sldFontSize.ValueChanged
        'フォントサイズが変更されたイベント
        SetFontStyle()
    End Sub

    Private Sub cbFontStyle_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles cbFontStyleBold.CheckedChanged, cbFontStyleItalic.CheckedChanged, cbFontStyleUnderLine.CheckedChanged, cbFontStyleStrikeout.CheckedChanged
        'フォントスタイルが変更されたイベント
        SetFontStyle()
    End Sub

    Private Sub SetFontStyle()
        'フォントスタイルをラベルに設定
        Dim wFontStyle As FontStyle
        Dim wFontSize As Single

        ' FontStyle.Regular is zero, so an unchecked box adds nothing to the Or; for example Bold
        ' plus Underline gives 1 Or 4 = 5.
        wFontStyle = If(cbFontStyleBold.Checked, FontStyle.Bold, FontStyle.Regular) Or _
                     If(cbFontStyleItalic.Checked, FontStyle.Italic, FontStyle.Regular) Or _
                     If(cbFontStyleUnderLine.Checked, FontStyle.Underline, FontStyle.Regular) Or _
                     If(cbFontStyleStrikeout.Checked, FontStyle.Strikeout, FontStyle.Regular)
        wFontSize = CSng(sldFontSize.Measurement)

        ' A Font cannot be changed in place, so each label gets a new Font built from its current
        ' family and the new size and style.
        lblNormal.Font = New Font(lblNormal.Font.FontFamily, wFontSize, wFontStyle)
        lblSelect.Font = New Font(lblSelect.Font.FontFamily, wFontSize, wFontStyle)
    End Sub

    Private Sub rbColor_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles rbFontColor.CheckedChanged, rbBackColor.CheckedChanged, rbSelectColor.CheckedChanged
        'ColorSetの色設定
        SetColorControl()
    End Sub

    ''' <summary>
    ''' Copies the chosen target's colour into the selector; with no colour radio button checked the
    ''' selector is left unchanged, and only red, green and blue are copied, so alpha is ignored.
    ''' </summary>
    Private Sub SetColorControl()
        'ColorSetの色設定
        Dim wColor As Color
        If rbFontColor.Checked Then
            wColor = lblNormal.ForeColor
        ElseIf rbBackColor.Checked Then
            wColor = lblNormal.BackColor
        ElseIf rbSelectColor.Checked Then
            wColor = lblSelect.BackColor
        Else
            Exit Sub
        End If

        csColorSet.R = wColor.R
        csColorSet.G = wColor.G
        csColorSet.B = wColor.B
    End Sub

    Private Sub csColorSet_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csColorSet.ValueChanged
        'ColorsetのColor変更イベント
        Dim wColor As Color
        ' Color.FromArgb with three components gives a fully opaque colour.
        wColor = Color.FromArgb(csColorSet.R, csColorSet.G, csColorSet.B)
        ' The foreground colour is applied to both labels because only one foreground value is
        ' saved (btnForeColor), while each background colour goes to its own label only.
        If rbFontColor.Checked Then
            lblNormal.ForeColor = wColor
            lblSelect.ForeColor = wColor
        ElseIf rbBackColor.Checked Then
            lblNormal.BackColor = wColor
        ElseIf rbSelectColor.Checked Then
            lblSelect.BackColor = wColor
        End If
    End Sub
#End Region

    Public Sub New()
        'この呼び出しはデザイナーで必要です。
        InitializeComponent()
        ' The pickers get their contexts after InitializeComponent has created them; the scene
        ' context serves data type 1 and the system context serves data type 4.
        varScene.Context = New SceneVariableAPI
        varSystem.Context = New SystemVariableAPI
        'InitializeComponent() 呼び出しの後で初期化を追加します。

    End Sub
End Class
