' Implements the load, close, confirm and cancel behaviour of the macro input form, plus the
' argument panel shown when a function is picked in the tree. Load first reads per-macro UI flags
' from a serialized settings file. InitSetting, RefreshRefData and the scene/unit routing helpers
' all read those flags later, so the settings must be read before anything else is set up. Load
' then fills the editor, its function, guide and reference-name tables, and the character counter.
' OK runs checks in a fixed order, writes reference variables, saves a temp file and raises a
' validation event before returning OK. Cancel re-applies the stored unit labels.
Imports System.ComponentModel
Imports System.Drawing
Imports System.Windows.Forms
Imports FZ_CustomControl
Imports FZ_FormBase
Imports System.Collections.Generic
Imports System.Runtime.InteropServices
Imports System.IO

Partial Public Class FunctionInputForm
    Inherits FZ_PanDAForm.FZ_PanDAForm

#Region "Helper Functions"
    ''' <summary>
    ''' Returns True only when an entry named _macroIdent exists. Every field is copied into
    ''' parallel arrays first, and the first entry whose name matches then supplies all eight flags;
    ''' Exit For makes later duplicates ignored. Example: for entries "Macro" and "Calc" with
    ''' _macroIdent "Calc", the flags of entry 1 are used. Any exception is swallowed and gives
    ''' False, leaving the flags with their prior values.
    ''' </summary>
    Private Function GetUISetting() As Boolean
        Dim ret = False
        Try
            Dim ser As New Serializer(_unitItemRefFile, "MacroUISetting")
            _unitItems = UIInfo.CreateUI(ser)
            ' An upper bound of Length - 1 gives exactly one slot per item; an empty item array
            ' gives empty arrays, both loops are skipped, and the result is False.
            Dim idents(_unitItems.Length - 1) As String
            Dim userFlag(_unitItems.Length - 1) As Integer
            Dim refvalueValids(_unitItems.Length - 1) As Boolean
            Dim labelValids(_unitItems.Length - 1) As Boolean
            Dim funcValids(_unitItems.Length - 1) As Boolean
            Dim supportExpands(_unitItems.Length - 1) As Boolean
            Dim btnSaveLoadValids(_unitItems.Length - 1) As Boolean
            Dim btnClearValids(_unitItems.Length - 1) As Boolean
            Dim btnLabelEditValids(_unitItems.Length - 1) As Boolean
            For i As Integer = 0 To _unitItems.Length - 1
                idents(i) = _unitItems(i).Name
                userFlag(i) = _unitItems(i).UserFlag
                supportExpands(i) = _unitItems(i).SupportAreaExpand
                refvalueValids(i) = _unitItems(i).RefvalueValid
                funcValids(i) = _unitItems(i).FuncValid
                labelValids(i) = _unitItems(i).LabelValid
                btnSaveLoadValids(i) = _unitItems(i).Saveload
                btnClearValids(i) = _unitItems(i).Clear
                btnLabelEditValids(i) = _unitItems(i).LabelEdit

            Next
            For i As Integer = 0 To _unitItems.Length - 1
                If idents(i) = _macroIdent Then
                    _userFlag = userFlag(i)
                    _supportAreaExpand = supportExpands(i)
                    _refValueAreaValid = refvalueValids(i)
                    _funcAreaValid = funcValids(i)
                    _labelAreaValid = labelValids(i)
                    _btnSaveLoadValid = btnSaveLoadValids(i)
                    _btnClearValid = btnClearValids(i)
                    _btnLabelEditValid = btnLabelEditValids(i)
                    ret = True
                    Exit For
                End If
            Next
        Catch ex As Exception
        End Try

        Return ret
    End Function
#End Region
#Region "Event Handler"
    Private Sub InputForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        txtMacro.BackColor = Color.WhiteSmoke
        txtMacro.RowLineNumOffset = _firstLineNum

        ' Text resources are opened before the settings check because the failure dialog just
        ' below calls GetText.
        OpenTextData("FZ-MacroUISupport")

        ' ui item settings
        If GetUISetting() = False Then
            MessageDialog.Show(GetText("ErrorFailedFileLoad"), GetText("ErrorTitle"))
            DialogResult = Windows.Forms.DialogResult.Cancel
            Me.Close()
            Exit Sub
        End If

        'set form border
        Dim os As OperatingSystem = Environment.OSVersion()
        ' Both branches hide the control box; only the border differs, none on WinCE and fixed
        ' single elsewhere.
        If os.Platform = PlatformID.WinCE Then
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.None
            ControlBox = False
        Else
            Me.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            ControlBox = False
        End If

        InitSetting()
        SetMessageText()
        ItemTree1.SuspendLayout()
        ' When IsRemoteOperation returns 1, the form is closed with Cancel after InitSetting has
        ' already run.
        If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() = 1 Then
            MessageDialog.Show(GetText("ErrorRemote"), GetText("ErrorTitle"))
            Me.DialogResult = DialogResult.Cancel
            Me.Close()
            Exit Sub
        End If

        txtMacro.DoSubClass = True
        txtMacro.InvalidateEx(False)

        tscBtns.TabControl = tcSupport
        btnRightLeft.BringToFront()

        ' Initialize data
        Dim rtnStr As String = ""
        SetSourceCode(rtnStr)
        CreateFunctionsList(rtnStr)
        SetRefValueList(rtnStr)
        SetLabelListView()
        RefreshLabelListView()

        If rtnStr <> "" Then
            MessageDialog.Show(rtnStr, GetText("ErrorTitle"))
        End If

        ' Puts the caret at the start of the text with nothing selected, scrolls it into view and
        ' focuses the editor.
        txtMacro.SelectionStart = 0
        txtMacro.SelectionLength = 0
        txtMacro.ScrollToCaret()
        txtMacro.Focus()
        txtMacro.GuideLabel = lblGuide

        SetVisibleString()
        SetKeyWord()
        SetSubRoutine()
        SetComment()
        Dim i As Integer
        Dim ginfo As GuideInfo
        Dim ii As Integer
        Dim jj As Integer
        ' ReDim with Count as the upper bound creates Count + 1 slots, so with three functions
        ' indices 0 to 2 are filled and index 3 stays Nothing.
        ReDim txtMacro.FunctionNames(_userFunctionInfo.Count)
        For i = 0 To _userFunctionInfo.Count - 1
            txtMacro.FunctionNames(i) = _userFunctionInfo(i).Text
            ' Each guide of each function is packed into its own GuideInfo and handed to the
            ' editor through one GuideInfoAdd assignment.
            For ii = 0 To _userFunctionInfo(i).Guidecnt - 1
                ginfo = New GuideInfo
                ginfo.GuideName = _userFunctionInfo(i).GuideName(ii)
                ginfo.GuideMainClass = _userFunctionInfo(i).GuideMainClasse(ii)
                ginfo.GuideItemCount = _userFunctionInfo(i).GuideItemCount(ii)
                ginfo.GuideInstName = _userFunctionInfo(i).GuideInstName(ii)
                txtMacro.GuideInfoAdd = ginfo
            Next
        Next
        ' As with FunctionNames, the array gets one more slot than there are reference values;
        ' only the first _refValue.Length entries receive names.
        ReDim txtMacro.RefValue(_refValue.Length)
        For jj = 0 To _refValue.Length - 1
            txtMacro.RefValue(jj) = _refValue(jj).Name
        Next
        ' Remaining space is MaxCharNum minus LenByte of the text. Example: with MaxCharNum 1000
        ' and LenByte 950, the counter shows 50. Past the limit the number is blanked and a red
        ' warning replaces the label.
        If LenByte(txtMacro.Text) > MaxCharNum Then
            SurplusCharacterNum.Text = ""
            SurplusCharacterlbl.Text = GetText("MoreThanMaxChars")
            SurplusCharacterlbl.ForeColor = Color.Red
        Else
            SurplusCharacterNum.Text = (MaxCharNum - LenByte(txtMacro.Text)).ToString
            SurplusCharacterlbl.Text = GetText("SurplusCharacterCount")
            SurplusCharacterlbl.ForeColor = Color.Black
        End If

        ' Built last, after the function names, guide info and reference names have been given to
        ' the editor.
        BuildIntellisenseMenu()


    End Sub
    ' ------------------------------------------------------------------------------
    '  Description: perform remaining initialization only visible at runtime
    '    Arguments: none
    ' ------------------------------------------------------------------------------
    Private Sub InitSetting()
        btnShowKeyBord.ImageEnabledON = My.Resources.Disabled

        Dim setData As String = ""
        Dim subData As String = ""
        ' The scene key carries the unit number, such as "editabledata:3", while the unit key is
        ' the plain name.
        DataIdent_scn = "editabledata:" & _unitNo.ToString
        DataIdent_unt = "editabledata"
        GetSceneData(DataIdent_scn, setData)
        GetUnitData(UnitNo, DataIdent_unt, subData)

        ' A core number from 512 up to 1023 selects template-setting mode. There the editable
        ' state comes from scene data, and both raw strings are kept in setData_scn and
        ' setData_unt so btnOk_Click can write them back. Outside that range the unit data
        ' decides, and a locked Macro unit has its editing controls disabled immediately.
        If FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo() < 1024 And FZ_PanDAForm.FZ_PanDAForm.GetCoreRANo() >= 512 Then

            ' Only the exact string "load;save" means not editable; any other value, including an
            ' unread one, leaves editing allowed.
            If setData = "load;save" Then
                tmpEditableState = False
            Else
                tmpEditableState = True
            End If
            setData_scn = setData
            setData_unt = subData
            istemplateSetting = True
            If GetUnitItemIdent(UnitNo) = "Macro" Then
                btnSetEditableState.Visible = True
            Else
                btnSetEditableState.Visible = False
            End If

        Else
            If subData = "load;save" Then
                tmpEditableState = False
            Else
                tmpEditableState = True
            End If
            istemplateSetting = False
            btnSetEditableState.Visible = False
            If GetUnitItemIdent(UnitNo) = "Macro" Then
                If Not tmpEditableState Then
                    ChangeComponentState(False)
                End If
            End If

        End If
        ' Button and support-area visibility follows the flags copied by GetUISetting.
        btnSave.Visible = _btnSaveLoadValid
        btnRead.Visible = _btnSaveLoadValid
        btnClear.Visible = _btnClearValid
        btnEditLabel.Visible = _btnLabelEditValid
        tcSupport.Visible = _supportAreaExpand
        tscBtns.Visible = _supportAreaExpand
        ' A tab page tagged "NOT" has its area switched off, and an empty tag marks it as enabled;
        ' the tag is the only record set here of which areas are off.
        If _refValueAreaValid = False Then
            tbpRefValue.Tag = "NOT"
        Else
            tbpRefValue.Tag = ""
        End If
        If _funcAreaValid = False Then
            tbpFunc.Tag = "NOT"
        Else
            tbpFunc.Tag = ""
        End If
        If _labelAreaValid = False Then
            tbpLabel.Tag = "NOT"
        Else
            tbpLabel.Tag = ""
        End If
        ' With all three areas off, the support tabs, their button strip and the toggle button are
        ' hidden and the editor takes the full 965 width.
        If _refValueAreaValid = False And _funcAreaValid = False And _labelAreaValid = False Then
            txtMacro.Width = 965
            btnRightLeft.Visible = False
            tcSupport.Visible = False
            tscBtns.Visible = False
        End If
        ' The narrow 540 editor with a right-arrow toggle is used only when the area is expanded
        ' and at least one area is valid. Example: expanded but with all three areas off falls to
        ' the else branch, giving 965.
        If _supportAreaExpand And (_refValueAreaValid Or _funcAreaValid Or _labelAreaValid) Then
            btnRightLeft.Icon = My.Resources.btnPageRIGHT_Icon
            btnRightLeft.IconDisabled = My.Resources.btnPageRIGHT_IconDisabled
            txtMacro.Width = 540
        Else
            btnRightLeft.Icon = My.Resources.btnPageLEFT_Icon
            btnRightLeft.IconDisabled = My.Resources.btnPageLEFT_IconDisabled
            txtMacro.Width = 965
        End If
        If _refValueAreaValid = False Then
            tbpRefValue.Tag = "NOT"
        Else
            tbpRefValue.Tag = ""
        End If
        If _funcAreaValid = False Then
            tbpFunc.Tag = "NOT"
        Else
            tbpFunc.Tag = ""
        End If
        If _labelAreaValid = False Then
            tbpLabel.Tag = "NOT"
        Else
            tbpLabel.Tag = ""
        End If

    End Sub
    ''' <summary>
    ''' Acts only on False: the editor becomes read-only and every editing, save/load, reference and
    ''' label button is disabled with the Disabled image. Passing True changes nothing, so this
    ''' cannot re-enable the controls.
    ''' </summary>
    Private Sub ChangeComponentState(ByVal state As Boolean)
        If state = False Then
            txtMacro.ReadOnly = True
            btnDisp.ImageEnabledOFF = My.Resources.Disabled
            btnDisp.Enabled = False
            btnShowKeyBord.Enabled = False
            btnShowKeyBord.ImageEnabledOFF = My.Resources.Disabled
            btnDelete.Enabled = False
            btnDelete.ImageEnabledOFF = My.Resources.Disabled
            btnBackSpace.Enabled = False
            btnBackSpace.ImageEnabledOFF = My.Resources.Disabled
            btnLineDelete.Enabled = False
            btnLineDelete.ImageEnabledOFF = My.Resources.Disabled
            btnEnter.Enabled = False
            btnEnter.ImageEnabledOFF = My.Resources.Disabled
            btnSpace.Enabled = False
            btnSpace.ImageEnabledOFF = My.Resources.Disabled
            btnClear.Enabled = False
            btnClear.ImageEnabledOFF = My.Resources.Disabled
            btnSave.Enabled = False
            btnSave.ImageEnabledOFF = My.Resources.Disabled
            btnRead.Enabled = False
            btnRead.ImageEnabledOFF = My.Resources.Disabled
            btnInsert.Enabled = False
            btnInsert.ImageEnabledOFF = My.Resources.Disabled
            AddRefValueBtn.Enabled = False
            AddRefValueBtn.ImageEnabledOFF = My.Resources.Disabled
            DelRefValueBtn.Enabled = False
            DelRefValueBtn.ImageEnabledOFF = My.Resources.Disabled
            EditRefValueBtn.Enabled = False
            EditRefValueBtn.ImageEnabledOFF = My.Resources.Disabled
            btnParaSave.Enabled = False
            btnParaSave.ImageEnabledOFF = My.Resources.Disabled
            btnParaLoad.Enabled = False
            btnParaLoad.ImageEnabledOFF = My.Resources.Disabled
            btnInsertRefValue.Enabled = False
            btnInsertRefValue.ImageEnabledOFF = My.Resources.Disabled
            btnEditLabel.Enabled = False
            btnEditLabel.ImageEnabledOFF = My.Resources.Disabled
            btnInsertLabel.Enabled = False
            btnInsertLabel.ImageEnabledOFF = My.Resources.Disabled
        End If

    End Sub
    ' ------------------------------------------------------------------------------
    '  Description: Get Editable State of the unit
    '    Arguments: none
    '          Add:2009/11/02
    ' ------------------------------------------------------------------------------
    Private Function getEnableState() As Boolean
        ' Returns False only when the unit's "editabledata" value is exactly "load;save". The
        ' status code of GetUnitData is ignored, so a failed read leaves an empty string and
        ' yields True.
        Dim setData As String = ""
        Dim subData As String = ""
        setData = "editabledata"
        GetUnitData(UnitNo, setData, subData)
        If subData = "load;save" Then
            Return False
        Else
            Return True
        End If

    End Function
    ' ------------------------------------------------------------------------------
    '  Description: Get Editable Setting State
    '    Arguments: Macro Ident
    '          Add:2009/11/02
    ' ------------------------------------------------------------------------------
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        ' Splits the unit's "editableData" value on semicolons and tests for an exact element
        ' match. Example: for "load;save", Ident "save" returns True and "sav" returns False.
        Dim subData As String = ""
        Dim ename() As String
        Dim param As String
        GetUnitData(UnitNo, "editableData", subData)
        param = subData
        ename = param.Split(";"c)
        If Enumerable.Contains(ename, Ident) Then
            Return True
        Else
            Return False

        End If


    End Function
    ' ------------------------------------------------------------------------------
    '  Description: Set Text Massage to each Component
    '    Arguments: None
    '    History  : Add 2009/10/08
    ' ------------------------------------------------------------------------------
    Private Sub SetMessageText()
        'Button
        btnSave.Text = GetText("MenuSave")
        ' Macro save/load and parameter save/load share the same captions.
        btnRead.Text = GetText("MenuRead")
        btnParaSave.Text = GetText("MenuSave")
        btnParaLoad.Text = GetText("MenuRead")
        btnOk.Text = GetText("MenuOK")
        btnCancel.Text = GetText("MenuCancel")
        btnEnter.Text = GetText("EditEnter")
        btnInsert.Text = GetText("EditInsert")
        btnLineDelete.Text = GetText("EditLineDelete")
        btnShowKeyBord.Text = GetText("EditKeyBord")
        btnSpace.Text = GetText("EditSpace")
        btnBackSpace.Text = GetText("EditBackSpace")
        btnDelete.Text = GetText("EditDelete")
        btnSetEditableState.Text = GetText("EditEditableState")

        'GroupBox
        grpReference.TitleText = GetText("EditGrpReference")
        AddRefValueBtn.Text = GetText("RefBtnAdd")
        DelRefValueBtn.Text = GetText("RefBtnDel")
        EditRefValueBtn.Text = GetText("RefBtnEdit")
        btnEditLabel.Text = GetText("RefBtnEdit")
        btnInsertRefValue.Text = GetText("EditInsert")
        btnInsertLabel.Text = GetText("EditInsert")
        btnDisp.Text = GetText("BtnDisp")
        tbpFunc.Text = GetText("tbpFunc")
        tbpRefValue.Text = GetText("tbpRefValue")
        tbpLabel.Text = GetText("tbpLabel")
        SurplusCharacterlbl.Text = GetText("SurplusCharacterCount")
        ' These three strings become the variable, constant and index labels of each ValuePanel
        ' built in ItemTree1_AfterSelect.
        _msgConst = GetText("EditConst")
        _msgVariable = GetText("EditVariable")
        _msgIndex = GetText("EditIndex")
        btnClear.Text = GetText("BtnClear")
    End Sub
    ''' <summary>
    ''' On WinCE the software input panel is hidden with SipShowIM(0). Elsewhere the on-screen
    ''' keyboard process started by this form is killed, but only while it has not exited.
    ''' </summary>
    Private Sub FunctionInputForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Dim os As OperatingSystem = Environment.OSVersion()
        If os.Platform = PlatformID.WinCE Then
            SipShowIM(&H0)
        Else
            If Not _oskProcess Is Nothing Then
                If _oskProcess.HasExited = False Then
                    _oskProcess.Kill()
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' The steps run in order, and each failure returns with the form still open. The editable
    ''' settings are written first, so they persist even if a later check fails. After that come the
    ''' length limit, the syntax check, the reference-variable write, the temp-file save and the
    ''' validation event.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        If (istemplateSetting And isSaveEdit) Then
            SetSceneData(DataIdent_scn, setData_scn)
            SetUnitData(UnitNo, DataIdent_unt, setData_unt)

        End If

        Dim sSaveData As String = ""
        Dim sSaveData2 As String = ""
        Dim err As Integer = GetUnitData(UnitNo, DataIdent_scn, sSaveData)
        err = GetUnitData(UnitNo, DataIdent_unt, sSaveData2)
        If LenByte(txtMacro.Text) > MaxCharNum Then
            MessageDialog.Show(GetText("ErrorMoreThanChars") & vbNewLine & GetText("RenewText"), GetText("ErrorTitle"))
            Return
        End If
        Dim epos As Integer = 0
        If CheckSyntax(txtMacro.Text, epos) = False Then
            ' The resource key is built from the error code. Example: a tab in the text gives epos
            ' 2 and the key "ErrorSyntax2".
            MessageDialog.Show(GetText("ErrorSyntax" & epos.ToString), GetText("ErrorTitle"))
            Return
        End If

        If RefreshRefData() <> 0 Then
            Return
        End If
        If SaveTempMacroFile() <> 0 Then
            Return
        End If

        Dim validateResult As Boolean = True
        ' UnitNo -1 together with _btnClearValid marks scene mode, which raises the scene event
        ' and also passes _macroEnabled. All other cases raise the unit event.
        If UnitNo = -1 And _btnClearValid = True Then
            RaiseEvent SceneMacroCodeValidate(txtMacro.Text, validateResult, _macroEnabled)
        Else
            RaiseEvent MacroCodeValidate(txtMacro.Text, validateResult)
        End If
        If Not validateResult Then
            MessageDialog.Show(GetText("ErrorLoad"), GetText("ErrorTitle"))
            Return
        End If

        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub
    ''' <summary>
    ''' Overwrites the temp file as UTF-8 with the editor text. The message is composed before the
    ''' file is opened so the Catch block can show it. Any exception returns -1, which stops
    ''' btnOk_Click.
    ''' </summary>
    Private Function SaveTempMacroFile() As Integer
        Dim ret As Integer = 0
        Dim errMsg As String = ""
        Try
            errMsg = GetText("ErrorAccess1") & vbNewLine & GetText("ErrorAccess2")
            Using SW As New StreamWriter(_macroTempFile, False, System.Text.Encoding.UTF8)
                SW.Write(txtMacro.Text)
                SW.Close()
            End Using
        Catch
            MessageDialog.Show(errMsg, GetText("ErrorTitle"))
            ret = -1
        End Try
        Return ret
    End Function
    ''' <summary>
    ''' Uses the same scene-mode test as btnOk_Click: scene data for UnitNo -1 with _btnClearValid,
    ''' unit data otherwise. It returns the call's status code.
    ''' </summary>
    Private Function GetRefData(ByVal unitNo As Integer, ByVal refVar As String, ByRef data As String) As Integer
        Dim stateCode As Integer = 0
        If unitNo = -1 And _btnClearValid = True Then
            stateCode = GetSceneData(refVar, data)
        Else
            stateCode = GetUnitData(unitNo, refVar, data)
        End If
        Return stateCode
    End Function
    ''' <summary>
    ''' Mirror of GetRefData for writing, with the same routing rule and status code.
    ''' </summary>
    Private Function SetRefData(ByVal unitNo As Integer, ByVal refVar As String, ByVal data As String) As Integer
        Dim stateCode As Integer = 0
        If unitNo = -1 And _btnClearValid = True Then
            stateCode = SetSceneData(refVar, data)
        Else
            stateCode = SetUnitData(unitNo, refVar, data)
        End If
        Return stateCode
    End Function
    ''' <summary>
    ''' Runs only when the reference area is enabled. It first blanks every "refVar:&lt;name&gt;"
    ''' entry listed in the comma-separated "refVar" value, then writes one entry for each current
    ''' reference. Status codes are summed into ret, and any nonzero total shows one error dialog.
    ''' </summary>
    Private Function RefreshRefData() As Integer
        Dim ret As Integer = 0
        If _refValueAreaValid = True Then
            Dim tmpData As String = ""
            ' In scene mode macroEnabled is forced to "1" for the duration of the writes, with its
            ' old value kept in tmpData.
            If UnitNo = -1 And _btnClearValid = True Then
                GetSceneData("macroEnabled", tmpData)
                SetSceneData("macroEnabled", "1")
            End If
            Dim refVarStr As String = ""
            Dim refIdent As String
            Dim refIdentKey As String
            Dim refRef As String
            If GetRefData(_unitNo, "refVar", refVarStr) = 0 Then
                If refVarStr <> "" Then
                    ' refValueStr is a field. If the read fails or "refVar" is empty, it keeps its
                    ' previous contents, and those names are the ones blanked.
                    refValueStr = refVarStr.Split(","c)
                End If
            End If
            If refValueStr IsNot Nothing Then
                For Each refIdent In refValueStr
                    refIdentKey = "refVar:" & refIdent
                    SetRefData(_unitNo, refIdentKey, "")
                Next

            End If
            For Each rfv As RefValue In _refValue
                refIdentKey = "refVar:" & rfv.Name
                refRef = ""
                ' Encodes each reference. Example: ident0 "3" and ident1 "X" give "U3.X" for Ref,
                ' "S.3.X" for Sign and "G.3" for Global. An Unknown type sets ret to -1 and skips
                ' the write.
                Select Case rfv.Type
                    Case RefValue.IdentType.Ref
                        refRef = "U" & rfv.ident0 & "." & rfv.ident1
                    Case RefValue.IdentType.Sign
                        refRef = "S." & rfv.ident0 & "." & rfv.ident1
                    Case RefValue.IdentType.Global
                        refRef = "G." & rfv.ident0
                    Case RefValue.IdentType.Unknown
                        ret = -1
                        Continue For
                End Select
                ret += SetRefData(_unitNo, refIdentKey, refRef)
            Next

            ' With no references the old macroEnabled value is restored. Otherwise it stays "1"
            ' and _macroEnabled is set so the scene validation event receives True.
            If UnitNo = -1 And _btnClearValid = True Then
                If _refValue.Length = 0 Then
                    SetSceneData("macroEnabled", tmpData)
                Else
                    _macroEnabled = True
                End If
            End If

            If ret <> 0 Then
                MessageDialog.Show(GetText("ErrorRefValueSave"), GetText("ErrorTitle"))
            End If
        End If
        Return ret
    End Function

    Public Function checkRefSum(ByRef refLst As RefValue(), _
                                ByRef refChange As RefValue, _
                                Optional ByVal Index As Integer = -1) As Integer
        Dim ret As Integer = 0

        Return ret

    End Function

    ''' <summary>
    ''' Temporarily sets macroEnabled to "1". Every label in GetLabelList is first detached with a
    ''' direct SetSceneData command assigning it to -1. Each non-empty entry of labelListData is
    ''' then re-attached to its unit index. Clearing comes first so a label that moved is not left
    ''' on two units. Example: label "A" currently on unit 2 but stored for unit 5 is set to -1,
    ''' then to 5.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Dim tmpData As String = ""
        GetSceneData("macroEnabled", tmpData)

        SetSceneData("macroEnabled", "1")
        Dim labelList As Dictionary(Of String, String) = GetLabelList()
        For i As Integer = 0 To FZ_FormBase.FZ_FormBase.GetUnitCount() - 1
            If labelList.ContainsKey(i.ToString) Then
                ' Chr(&H22) is a double quote, so the command reads SetSceneData
                ' "unitLabel:<label>",-1.
                SetSceneData("direct", "SetSceneData " & Chr(&H22) & "unitLabel:" & labelList(i.ToString) & Chr(&H22) & "," & "-1")
            End If
        Next
        For i As Integer = 0 To FZ_FormBase.FZ_FormBase.GetUnitCount() - 1
            If labelListData.ContainsKey(i.ToString) AndAlso labelListData(i.ToString) <> "" Then
                SetSceneData("direct", "SetSceneData " & Chr(&H22) & "unitLabel:" & labelListData(i.ToString) & Chr(&H22) & "," & i.ToString)
            End If
        Next
        ' Restores the macroEnabled value read at the start before closing with Cancel.
        SetSceneData("macroEnabled", tmpData)
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub
    ''' <summary>
    ''' Rejects text containing "'!" with code 1 or a tab with code 2, checked in that order, so
    ''' text with both reports 1. Uppercasing does not change either pattern.
    ''' </summary>
    Private Function CheckSyntax(ByVal text As String, ByRef errorCode As Integer) As Boolean
        Dim upperText As String = text.ToUpper
        If upperText.IndexOf("'!".ToUpper) >= 0 Then
            errorCode = 1
            Return False

        End If

        If upperText.IndexOf(vbTab.ToUpper) >= 0 Then
            errorCode = 2
            Return False

        End If
        Return True

    End Function

    ''' <summary>
    ''' Disposes and removes the previous argument panels on every selection. Nodes without a
    ''' FunctionInfo tag clear the description and hide the reference group.
    ''' </summary>
    Private Sub ItemTree1_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles ItemTree1.AfterSelect
        Dim selectedNode As TreeNode
        selectedNode = ItemTree1.SelectedNode
        For Each vp As ValuePanel In _valuePanel
            grpArgment.Controls.Remove(vp)
            vp.Dispose()
        Next
        _valuePanel.Clear()
        grpArgment.SuspendLayout()
        If Not selectedNode Is Nothing AndAlso Not selectedNode.Tag Is Nothing Then
            Dim fi As FunctionInfo = CType(selectedNode.Tag, FunctionInfo)
            Dim variables As New List(Of IValueInfo)

            ' The candidate variables are the stored backup list, the variables found in the
            ' current macro text, and each reference name as a String.
            variables.AddRange(_backupValiables)
            AddVariables(variables, txtMacro.Text)

            For Each rv As RefValue In _refValue
                variables.Add(New VariableInfo(ValueType.String, rv.Name))
            Next

            For i As Integer = 0 To fi.ArgmentCount - 1
                Dim newVP As New ValuePanel
                ' Panels are stacked with a 15-pixel gap below a 5-pixel top margin. Example: with
                ' a panel height of 40, the tops are 5, 60 and 115.
                newVP.Location = New Point(0, 5 + i * (newVP.Height + 15))
                newVP.ValueKind = fi.ValueInfo(i)
                newVP.Variables = variables
                newVP.Title = fi.ArgmentName(i)
                newVP.Label1 = _msgVariable
                newVP.Label2 = _msgConst
                newVP.LabelIndex = _msgIndex
                newVP.BackColor = grpArgment.BackColor
                newVP.UpdateVariableList()
                grpArgment.Controls.Add(newVP)
                _valuePanel.Add(newVP)
            Next
            ' Semicolons in the localized description become line breaks.
            lblDetail.Text = GetText(fi.Description).Replace(";", vbCrLf)
            grpReference.Visible = True
        Else
            lblDetail.Text = ""
            grpReference.Visible = False
        End If
        grpArgment.ResumeLayout()
    End Sub

#End Region

End Class 'FunctionInputForm
