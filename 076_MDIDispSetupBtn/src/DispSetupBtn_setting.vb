' Provides the settings form for a display-setup button, moving the button's settings between the
' form's controls and the SettingData string. SaveSettingData gathers every control value into a
' DispSetupBtn.DataDef and serialises it, and LoadSettingData does the reverse, then shows the
' input controls that match each text data type. SetMessageText fills the captions, the combo box
' entries and the two error messages from the "MDI_DispSetupBtn" message file. The event handlers
' keep the preview labels lblNormal and lblSelect, the colour slider csColorSet and the enabled
' operation fields in step with user input, and the soft-keyboard handlers reject malformed text
' by clearing it.
Imports System.Windows.Forms
Imports FZ_CustomControl
Imports FZ_PanDA

Public Class DispSetupBtn_setting
    Inherits FZ_PanDA_MDIBase_Setting


    ''' <summary>
    ''' Error texts loaded in SetMessageText and shown by the keyboard validators; they stay empty
    ''' until SetMessageText has run.
    ''' </summary>
    Private InputHalfCharError As String = ""
    Private InputFuncNameError As String = ""

    Public Sub New()
        ' この呼び出しは、Windows フォーム デザイナで必要です。
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Returns False only when serialisation throws, in which case SettingData keeps its previous
    ''' value.
    ''' </summary>
    Protected Overrides Function SaveSettingData() As Boolean
        Dim data As New DispSetupBtn.DataDef

        data.setupUnitLabel = skSetupUnitLabel.TextString
        data.exToolCmdLine = skExToolCmdLine.TextString
        ' Operation type comes from the two radio buttons, not from a stored field.
        data.opType = Me.GetOpType()

        data.preFunc = skPreFunc.TextString
        data.postFunc = skPostFunc.TextString
        data.controlID = CInt(nbControlID.Value)
        ' The state fields store whatever the three variable selectors hold.
        data.stateEnable = VarEnable.Variable
        data.stateSelected = VarSelect.Variable
        data.stateZOrder = VarZOrder.Variable
        data.initialActive = rbActive.Checked

        ' SelectedIndex 0 means direct text and 1 a variable, matching the combo entries added in
        ' SetMessageText.
        data.textDataType = cmbTextDataType.SelectedIndex
        data.textIdent = skDisplayTextIdent.TextString
        data.textVariable = varText.Variable

        data.textDataTypeSelected = cmbSelectedTextDataType.SelectedIndex
        data.textIdentSelected = skSelectedDisplayTextIdent.TextString
        data.textVariableSelected = varSelectedText.Variable

        ' CInt rounds the slider measurement to a whole size, e.g. 12.6 becomes 13.
        data.fontSize = CInt(sldFontSize.Measurement)
        data.fontStyleBold = cbFontStyleBold.Checked
        data.fontStyleItalic = cbFontStyleItalic.Checked
        data.fontStyleUnderLine = cbFontStyleUnderLine.Checked
        data.fontStyleStrikeout = cbFontStyleStrikeout.Checked

        ' Colours are read back from the preview labels, which csColorSet_ValueChanged keeps
        ' current, and stored as ARGB integers that LoadSettingData turns back with
        ' Color.FromArgb.
        data.btnForeColor = lblNormal.ForeColor.ToArgb()
        data.btnBackColor = lblNormal.BackColor.ToArgb()
        data.btnSltBackColor = lblSelect.BackColor.ToArgb()

        Try
            ' Create a string with JSON format
            Me.SettingData = DispSetupBtn.ObjToString(data)
        Catch ex As Exception
            Return False
        End Try

        Return True
    End Function

    Protected Overrides Sub LoadSettingData()
        ' Construct an object from a JSON string
        Dim data As DispSetupBtn.DataDef = DispSetupBtn.StringToObj(Me.SettingData)

        skSetupUnitLabel.TextString = data.setupUnitLabel
        skExToolCmdLine.TextString = data.exToolCmdLine
        ' SetOpControl also enables the matching operation field.
        Me.SetOpControl(data.opType)
        skPreFunc.TextString = data.preFunc
        skPostFunc.TextString = data.postFunc
        nbControlID.Value = data.controlID
        VarEnable.Variable = data.stateEnable
        VarSelect.Variable = data.stateSelected
        VarZOrder.Variable = data.stateZOrder
        rbActive.Checked = data.initialActive
        ' Both radio buttons are set explicitly so the pair reflects the stored flag either way.
        rbInactive.Checked = Not data.initialActive

        cmbTextDataType.SelectedIndex = data.textDataType
        ' Only index 0 and 1 are handled; any other value loads neither text field nor changes
        ' visibility.
        Select Case data.textDataType
            Case 0
                ' Both fields are loaded so the one not shown is saved back as stored.
                skDisplayTextIdent.TextString = data.textIdent
                varText.Variable = data.textVariable
                lblDisplayTextIdent.Visible = True
                skDisplayTextIdent.Visible = True
                lblTextVar.Visible = False
                varText.Visible = False
            Case 1
                varText.Variable = data.textVariable
                skDisplayTextIdent.TextString = data.textIdent
                lblDisplayTextIdent.Visible = False
                skDisplayTextIdent.Visible = False
                lblTextVar.Visible = True
                varText.Visible = True
        End Select

        cmbSelectedTextDataType.SelectedIndex = data.textDataTypeSelected
        ' Same pattern as above for the text shown while the button is selected.
        Select Case data.textDataTypeSelected
            Case 0
                skSelectedDisplayTextIdent.TextString = data.textIdentSelected
                varSelectedText.Variable = data.textVariableSelected
                lblSelectedDisplayTextIdent.Visible = True
                skSelectedDisplayTextIdent.Visible = True
                lblSelectedTextVar.Visible = False
                varSelectedText.Visible = False
            Case 1
                varSelectedText.Variable = data.textVariableSelected
                skSelectedDisplayTextIdent.TextString = data.textIdentSelected
                lblSelectedDisplayTextIdent.Visible = False
                skSelectedDisplayTextIdent.Visible = False
                lblSelectedTextVar.Visible = True
                varSelectedText.Visible = True
        End Select

        ' The preview labels get a fixed font family here; SetFontStyle later reuses that family
        ' and changes only size and style.
        Dim style As FontStyle = DispSetupBtn.GetFontStyle(data)
        lblNormal.Font = New Font("ＭＳ ゴシック", data.fontSize, style)
        lblNormal.ForeColor = Color.FromArgb(data.btnForeColor)
        lblNormal.BackColor = Color.FromArgb(data.btnBackColor)
        lblSelect.Font = New Font("ＭＳ ゴシック", data.fontSize, style)
        lblSelect.ForeColor = Color.FromArgb(data.btnForeColor)
        lblSelect.BackColor = Color.FromArgb(data.btnSltBackColor)

        ' The slider and check boxes are set after the labels, so their change events rebuild the
        ' same font from these values.
        sldFontSize.Measurement = data.fontSize
        cbFontStyleBold.Checked = data.fontStyleBold
        cbFontStyleItalic.Checked = data.fontStyleItalic
        cbFontStyleUnderLine.Checked = data.fontStyleUnderLine
        cbFontStyleStrikeout.Checked = data.fontStyleStrikeout

        ' Loads the colour slider from whichever colour radio button is checked, now that the
        ' labels hold the loaded colours.
        Me.SetColorControl()

    End Sub

    Protected Overrides Sub SetMessageText()
        MyBase.SetMessageText()

        ' The window title is the class name rather than a message text.
        Me.Text = Me.GetType().Name

        Using msg As New MsgFile("MDI_DispSetupBtn")
            grpOperationSet.TitleText = msg.GetText("OperationSet")
            rbSetupUnitLbl.Text = msg.GetText("SetupUnitLable")
            rbExeExTool.Text = msg.GetText("ExeExTool")

            grpMacroFunc.TitleText = msg.GetText("MacroFunc")
            lblPreProcess.Text = msg.GetText("PreProcess")
            lblPostProcess.Text = msg.GetText("PostProcess")

            grpControl.TitleText = msg.GetText("Control")
            lbControlID.Text = msg.GetText("ControlId")

            ' Splitting the guide text on ';' gives name/description pairs, two entries per row;
            ' an odd count makes lines(i + 1) throw, and the empty Catch keeps the rows added so
            ' far.
            Try
                lvOptionEventParamList.Items.Clear()
                lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("OptionEvent") & "(A)", msg.GetText("OptionEventGuide")}))
                lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("OptionEventParam") & "(B)"}))

                Dim lines() As String = msg.GetText("OptionEventParamGuide").Split(";"c)
                For i As Integer = 0 To lines.Count - 1 Step 2
                    lvOptionEventParamList.Items.Add(New ListViewItem(New String() {"　" & lines(i), lines(i + 1)}))
                Next
            Catch ex As Exception

            End Try
            ' This row is added outside the Try, so it appears even when the guide rows fail.
            lvOptionEventParamList.Items.Add(New ListViewItem(New String() {msg.GetText("MacroFormat"), "RaiseOptionEvent (A), (B)"}))
            ' A width of -1 sizes the description column to its longest item.
            lvOptionEventParamList.Columns(1).Width = -1

            grpState.TitleText = msg.GetText("State")
            lblEnableVar.Text = msg.GetText("StateEnable")
            lblSelectVar.Text = msg.GetText("StateSelect")
            lblZOrder.Text = msg.GetText("StateZOrder")

            grpInitialSet.TitleText = msg.GetText("InitialSet")
            lblInitialStatus.Text = msg.GetText("InitialStatus")
            rbActive.Text = msg.GetText("Active")
            rbInactive.Text = msg.GetText("Inactive")

            grpFontTextSet.TitleText = msg.GetText("FontTextSet")

            lblDisplayTextIdent.Text = msg.GetText("DisplayTextIdent")
            lblNormal.Text = msg.GetText("Normal")
            lblSelect.Text = msg.GetText("Select")

            lblTextDataType.Text = msg.GetText("DataType")
            lblTextVar.Text = msg.GetText("VarName")
            ' Items are appended on each call, so their order sets the index meaning: 0 Direct, 1
            ' Variable.
            cmbTextDataType.Items.Add(msg.GetText("Direct"))
            cmbTextDataType.Items.Add(msg.GetText("Variable"))

            grpTextSet.TitleText = msg.GetText("TextSet")

            lblSelectedDisplayTextIdent.Text = msg.GetText("DisplayTextIdentSelect")
            lblSelectedTextDataType.Text = msg.GetText("DataTypeSelect")
            lblSelectedTextVar.Text = msg.GetText("VarNameSelect")
            cmbSelectedTextDataType.Items.Add(msg.GetText("Direct"))
            cmbSelectedTextDataType.Items.Add(msg.GetText("Variable"))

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
            rbSelectColor.Text = msg.GetText("SltBackColor")

            ' Kept in fields because the validators show them long after the message file is
            ' closed.
            InputHalfCharError = msg.GetText("InputHalfCharError")
            InputFuncNameError = msg.GetText("InputFuncNameError")
        End Using
    End Sub

#Region "Form Event"
    ''' <summary>
    ''' Only visibility changes; both the identifier and the variable keep their values, so
    ''' SaveSettingData writes both whichever type is chosen.
    ''' </summary>
    Private Sub cmbTextDataType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbTextDataType.SelectedIndexChanged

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

    Private Sub cmbSelectedTextDataType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelectedTextDataType.SelectedIndexChanged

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
    ''' Size and style changes share SetFontStyle so both preview labels always show the same font.
    ''' </summary>
    Private Sub sldFontSize_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldFontSize.ValueChanged
        Call SetFontStyle()
    End Sub

    Private Sub cbFontStyle_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbFontStyleBold.CheckedChanged, cbFontStyleItalic.CheckedChanged, cbFontStyleUnderLine.CheckedChanged, cbFontStyleStrikeout.CheckedChanged
        Call SetFontStyle()
    End Sub

    Private Sub SetFontStyle()
        ' Each checked box adds its flag, e.g. Bold and Underline checked gives Bold Or Underline;
        ' none checked gives Regular.
        Dim style As FontStyle = IIf(cbFontStyleBold.Checked, FontStyle.Bold, 0) Or _
              IIf(cbFontStyleItalic.Checked, FontStyle.Italic, 0) Or _
              IIf(cbFontStyleUnderLine.Checked, FontStyle.Underline, 0) Or _
              IIf(cbFontStyleStrikeout.Checked, FontStyle.Strikeout, 0)

        Dim fontSize As Single = sldFontSize.Measurement
        ' A new Font is built because size and style cannot be changed on an existing Font.
        lblNormal.Font = New Font(lblNormal.Font.FontFamily, fontSize, style)
        lblSelect.Font = New Font(lblSelect.Font.FontFamily, fontSize, style)
    End Sub

    ''' <summary>
    ''' CheckedChanged fires on both the radio button losing and the one gaining the check;
    ''' SetColorControl reads the current state, so the final call wins.
    ''' </summary>
    Private Sub rbColor_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbFontColor.CheckedChanged, rbBackColor.CheckedChanged, rbSelectColor.CheckedChanged
        'Color Setting
        Call SetColorControl()
    End Sub

    ''' <summary>
    ''' Loads the slider with the colour that the checked radio button edits; with none checked the
    ''' slider is left unchanged.
    ''' </summary>
    Private Sub SetColorControl()
        Dim selColor As Color
        If rbFontColor.Checked Then
            selColor = lblNormal.ForeColor
        ElseIf rbBackColor.Checked Then
            selColor = lblNormal.BackColor
        ElseIf rbSelectColor.Checked Then
            selColor = lblSelect.BackColor
        Else
            Return
        End If
        ' Only the RGB parts are copied; alpha is not edited.
        csColorSet.R = selColor.R
        csColorSet.G = selColor.G
        csColorSet.B = selColor.B

    End Sub

    ''' <summary>
    ''' Foreground applies to both labels, background only to lblNormal, selected background only to
    ''' lblSelect. Color.FromArgb with three arguments gives alpha 255.
    ''' </summary>
    Private Sub csColorSet_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles csColorSet.ValueChanged
        'Color Setting
        Dim selColor As Color = Color.FromArgb(csColorSet.R, csColorSet.G, csColorSet.B)
        If rbFontColor.Checked Then
            lblNormal.ForeColor = selColor
            lblSelect.ForeColor = selColor
        ElseIf rbBackColor.Checked Then
            lblNormal.BackColor = selColor
        ElseIf rbSelectColor.Checked Then
            lblSelect.BackColor = selColor
        Else
            Return
        End If

    End Sub

    ''' <summary>
    ''' Runs for both radio buttons in the pair, keeping the enabled field tied to the checked one.
    ''' </summary>
    Private Sub rbOpType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbSetupUnitLbl.CheckedChanged, rbExeExTool.CheckedChanged
        SetOpControlEnable()
    End Sub

    ''' <summary>
    ''' When neither button is checked the result falls back to DispSetupUnit.
    ''' </summary>
    Private Function GetOpType() As DispSetupBtn.OpType
        If rbSetupUnitLbl.Checked Then
            Return DispSetupBtn.OpType.DispSetupUnit
        ElseIf rbExeExTool.Checked Then
            Return DispSetupBtn.OpType.ExecuteExTool
        End If
        Return DispSetupBtn.OpType.DispSetupUnit
    End Function

    ''' <summary>
    ''' Unknown stored values fall back to the setup-unit option, as GetOpType does.
    ''' </summary>
    Private Sub SetOpControl(ByVal opType As DispSetupBtn.OpType)
        Select Case opType
            Case DispSetupBtn.OpType.DispSetupUnit
                rbSetupUnitLbl.Checked = True
            Case DispSetupBtn.OpType.ExecuteExTool
                rbExeExTool.Checked = True
            Case Else
                rbSetupUnitLbl.Checked = True
        End Select
        Call SetOpControlEnable()
    End Sub

    ''' <summary>
    ''' Only the field for the chosen operation can be edited; the other keeps its text and is still
    ''' saved.
    ''' </summary>
    Private Sub SetOpControlEnable()
        skSetupUnitLabel.Enabled = rbSetupUnitLbl.Checked
        skExToolCmdLine.Enabled = rbExeExTool.Checked
    End Sub

    ''' <summary>
    ''' Only the setup-unit label is checked; the external tool command line has no validation.
    ''' </summary>
    Private Sub skValue_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skSetupUnitLabel.ValueChanged
        Dim keyboard As FZ_CustomControl.SoftKeyboard = sender
        ' Invalid text is cleared instead of corrected; an empty string always passes the check,
        ' so the cleared field validates.
        If ChkHalfCharOnly(keyboard.TextString) = False Then
            MessageDialog.Show(InputHalfCharError)
            keyboard.TextString = ""
        End If
    End Sub

    ''' <summary>
    ''' Shared by the pre- and post-process function fields.
    ''' </summary>
    Private Sub skFunc_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles skPreFunc.ValueChanged, skPostFunc.ValueChanged
        Dim keyboard As FZ_CustomControl.SoftKeyboard = sender
        If ChkFuncName(keyboard.TextString) = False Then
            MessageDialog.Show(InputFuncNameError)
            keyboard.TextString = ""
        End If
    End Sub

    Private Function ChkHalfCharOnly(ByVal str As String) As Boolean

        ' Empty or null input counts as valid, letting a field be left blank.
        If String.IsNullOrEmpty(str) Then
            Return True
        End If

        ' Accepts ASCII letters, digits and _ & # $ @ only; "Unit_1" passes, a space or full-width
        ' character fails.
        If System.Text.RegularExpressions.Regex.IsMatch(str, "^[0-9a-zA-Z_&#$@]+$") Then
            Return True
        End If

        '半角以外の文字が入力された場合
        Return False
    End Function

    Private Function ChkFuncName(ByVal str As String) As Boolean

        If String.IsNullOrEmpty(str) Then
            Return True
        End If

        ' Needs a leading '*', a letter, then at least one more letter, digit or underscore:
        ' "*Init" passes, "*A" and "Init" fail.
        If System.Text.RegularExpressions.Regex.IsMatch(str, "^\*[A-Za-z][0-9a-zA-Z_]+$") Then
            Return True
        End If

        '不正な関数名が入力された場合
        Return False
    End Function

#End Region

End Class
