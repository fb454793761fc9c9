' Lets the user pick which scene and unit supply reference calibration data and which supply
' distortion-correction data, on two tabs that share most logic through a listType switch (0 for
' calibration, anything else for correction). UpdateTargetData parses the "CalibUnit" and
' "CorrectUnit" texts into lists of eligible unit kinds. It then fills the scene combos, fills the
' unit combos filtered by those lists, reselects the stored unit, clamps the data-number spinners
' and shows the stored parameters. Control events write scene and unit numbers back through
' set_UnitDataN and cascade the same refreshes, except while updateFlag is 1. getRefType reports
' the selected correction unit's data type, and that type decides which correction controls are
' enabled.
Imports FZ_PanDAForm
Imports FZ_FormBase

Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Upper bound on unit indices scanned by RefreshUnitList; the scan normally stops earlier, at
    ''' the first index whose item identifier is empty.
    ''' </summary>
    Private Const UNITNUM_MAX As Integer = 10000
    Private Const CALIBUNIT_MAX_NUM As Integer = 100
    Private Const CALIBUNIT_INFO_NUM As Integer = 4
    ''' <summary>
    ''' Values for listType; the branching methods treat any value other than LIST_TYPE_CALIB as the
    ''' correction list.
    ''' </summary>
    Private Const LIST_TYPE_CALIB As Integer = 0
    Private Const LIST_TYPE_CORRECT As Integer = 1

    ''' <summary>
    ''' Number of parsed entries in each array, set by UpdateTargetData; every search loops up to
    ''' these counts rather than using the array bounds.
    ''' </summary>
    Private calibUnitArrayCount As Integer
    Private correctUnitArrayCount As Integer
    ''' <summary>
    ''' One entry parsed from an "ident_type_num_target" text. itemIdent is matched against unit
    ''' item identifiers, calibDataType is what getRefType returns, and calibDataNum sets how many
    ''' data numbers the spinner allows.
    ''' </summary>
    Structure CalibUnitList
        Public itemIdent As String
        Public calibDataType As Integer
        Public calibDataNum As Integer
        Public calibInitTarget As Integer
    End Structure
    Private calibUnitArray() As CalibUnitList
    Private correctUnitArray() As CalibUnitList
    ''' <summary>
    ''' Set to 1 for the whole of UpdateTargetData so that setting SelectedIndex on the combos and
    ''' spinners does not write back or start cascading refreshes; RefreshUnitList also leaves the
    ''' selection to SelectRefUnitNo while it is 1.
    ''' </summary>
    Private updateFlag As Integer = 0

    'マシンタイプ
    Private _machineType As Integer = 0

    'ユニット識別子名
    Private _unitIdent As String = ""

    Private Sub NormalForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' InitControl sets the tab captions, the tuning radios and the combo styles before the tab
        ' strip is bound to the tab control.
        InitControl()
        tsbNormal.TabControl = tcNormal
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' A control can have only one parent, so adding OK and Cancel to the newly selected page moves
    ''' them off the previous page and keeps them visible on every tab.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim selIndex As Integer
        selIndex = tcNormal.SelectedIndex
        ' SelectedIndex is -1 when no page is selected, which would make TabPages(selIndex) throw.
        If selIndex >= 0 Then
            tcNormal.TabPages(selIndex).Controls.Add(btnOK)
            tcNormal.TabPages(selIndex).Controls.Add(btnCancel)
        End If
    End Sub

    Private Sub cmbSceneNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSceneNo.SelectedIndexChanged
        If updateFlag <> 1 Then
            ' Combo item 0 is the "current scene" entry, so subtracting 1 stores -1 for it and k
            ' for the item "k.title". The rebuilt unit list then sets SelectedIndex to 0, which
            ' fires cmbUnitNo_SelectedIndexChanged and stores that first unit.
            set_UnitDataN("sceneNo", cmbSceneNo.SelectedIndex - 1)
            RefreshUnitList(LIST_TYPE_CALIB)
        End If
    End Sub

    Private Sub cmbUnitNo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNo.SelectedIndexChanged
        If updateFlag <> 1 Then
            ' Stores the number parsed from the chosen item and clamps the data-number spinner
            ' before the parameter labels are redrawn.
            SetRefUnitNo(LIST_TYPE_CALIB)
            RefreshText(LIST_TYPE_CALIB)
        End If
    End Sub

    Private Sub valDataNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valDataNo.ValueChanged
        ' Only the displayed parameters change here; the stored data number is not written by this
        ' form.
        If updateFlag <> 1 Then RefreshText(LIST_TYPE_CALIB)
    End Sub

    Private Sub cmbSceneNoCorrect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSceneNoCorrect.SelectedIndexChanged
        If updateFlag <> 1 Then
            set_UnitDataN("sceneNoCorrect", cmbSceneNoCorrect.SelectedIndex - 1)
            RefreshUnitList(LIST_TYPE_CORRECT)
        End If
    End Sub

    Private Sub cmbUnitNoCorrect_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNoCorrect.SelectedIndexChanged
        If updateFlag <> 1 Then
            SetRefUnitNo(LIST_TYPE_CORRECT)
            RefreshText(LIST_TYPE_CORRECT)
            ' The correction side also re-evaluates enabling, because the reference type it
            ' depends on comes from the newly chosen unit.
            RefreshCorrectControl()
        End If
    End Sub

    '*********************************************************************************
    '機能：シーン番号コンボ集合作成
    '引数：なし
    '戻値：なし
    '*********************************************************************************
    Private Sub MakeSceneList(ByVal listType As Integer)
        ' Rebuilds a scene combo as "current scene" followed by "i.title" for each scene, then
        ' selects the stored scene number plus 1. For example, with 3 scenes a stored 2 selects
        ' index 3. A stored 5 is reset to -1 first and selects index 0.
        Dim cmbSceneNoWork As FZ_CustomControl.ComboBoxEx
        Dim keyIdent As String
        If listType = LIST_TYPE_CALIB Then
            keyIdent = "sceneNo"
            cmbSceneNoWork = cmbSceneNo
        Else
            keyIdent = "sceneNoCorrect"
            cmbSceneNoWork = cmbSceneNoCorrect
        End If
        cmbSceneNoWork.Items.Clear()

        cmbSceneNoWork.Items.Add(GetText("cmbCurrentScene"))

        Dim i As Integer
        For i = 0 To FZ_PanDAForm.FZ_PanDAForm.GetSceneCount - 1
            cmbSceneNoWork.Items.Add(i.ToString & "." & FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(i))
        Next
        ' Only the upper bound is checked; any stored value up to the last scene index is used as
        ' it is.
        If get_UnitDataN(keyIdent) > FZ_PanDAForm.FZ_PanDAForm.GetSceneCount - 1 Then
            set_UnitDataN(keyIdent, -1)
        End If
        cmbSceneNoWork.SelectedIndex = CInt(get_UnitDataN(keyIdent)) + 1
    End Sub

    '*********************************************************************************
    '機能：ユニット番号コンボ集合作成
    '引数：なし
    '戻値：なし
    '*********************************************************************************
    Private Sub RefreshUnitList(ByVal listType As Integer)
        ' Lists every unit index, in order, whose item identifier appears in the parsed list for
        ' listType, labelled "i.title". The label gets a leading "*" when DisableUnit reports the
        ' unit as disabled. For example, a disabled unit 4 titled Search shows as "*4.Search". A
        ' scene of -1 uses the current-scene overloads of the FZ_FormBase lookups.
        Dim keyIdent As String
        Dim cmbUnitNoWork As FZ_CustomControl.ComboBoxEx
        If listType = LIST_TYPE_CALIB Then
            keyIdent = "sceneNo"
            cmbUnitNoWork = cmbUnitNo
        Else
            keyIdent = "sceneNoCorrect"
            cmbUnitNoWork = cmbUnitNoCorrect
        End If
        cmbUnitNoWork.Items.Clear()

        Dim unitItem As String
        Dim sceneNo As Integer

        sceneNo = get_UnitDataN(keyIdent)
        For i As Integer = 0 To UNITNUM_MAX - 1
            If sceneNo = -1 Then
                unitItem = FZ_FormBase.GetUnitItemIdent(i)
            Else
                unitItem = FZ_FormBase.GetUnitItemIdent(sceneNo, i)
            End If
            ' An empty identifier marks the end of the units, so indices after the first gap are
            ' never scanned.
            If unitItem = "" Then
                Exit For
            End If
            If IsCalibUnitArray(listType, unitItem) = True Then
                If sceneNo = -1 Then
                    If DisableUnit.GetDisableUnit(sceneNo, i) = 0 Then
                        cmbUnitNoWork.Items.Add(i.ToString + "." + FZ_FormBase.GetUnitTitle(i))
                    Else
                        cmbUnitNoWork.Items.Add("*" + i.ToString + "." + FZ_FormBase.GetUnitTitle(i))
                    End If
                Else
                    If DisableUnit.GetDisableUnit(sceneNo, i) = 0 Then
                        cmbUnitNoWork.Items.Add(i.ToString + "." + FZ_FormBase.GetUnitTitle(sceneNo, i))
                    Else
                        cmbUnitNoWork.Items.Add("*" + i.ToString + "." + FZ_FormBase.GetUnitTitle(sceneNo, i))
                    End If
                End If
            End If
        Next
        ' The combo keeps at least one item so that SelectedIndex 0 and SelectedItem stay valid.
        ' SetRefUnitNo stores -1 for this placeholder unless its text has a period after its first
        ' character.
        If cmbUnitNoWork.Items.Count = 0 Then cmbUnitNoWork.Items.Add(GetText("cmbUnitNone"))
        ' During UpdateTargetData the selection is left for SelectRefUnitNo, which restores the
        ' stored unit instead of jumping to the first one.
        If updateFlag <> 1 Then cmbUnitNoWork.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Linear, case-sensitive search of the list chosen by listType for an exact item identifier
    ''' match.
    ''' </summary>
    Private Function IsCalibUnitArray(ByVal listType As Integer, ByVal itemIdent As String) As Boolean
        Dim unitArrayCount As Integer
        Dim unitArray() As CalibUnitList
        If listType = LIST_TYPE_CALIB Then
            unitArrayCount = calibUnitArrayCount
            unitArray = calibUnitArray
        Else
            unitArrayCount = correctUnitArrayCount
            unitArray = correctUnitArray
        End If
        For i As Integer = 0 To unitArrayCount - 1
            If unitArray(i).itemIdent = itemIdent Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary>
    ''' Selects the combo item whose leading number equals the stored unit number. For "*12.Search",
    ''' disableFlag is 1, InStr gives 4, pos is 3 and Substring(1, 2) yields 12. If nothing matches,
    ''' it falls back to the first item and stores that item's number.
    ''' </summary>
    Private Sub SelectRefUnitNo(ByVal listType As Integer)
        Dim keyIdent As String
        Dim cmbUnitNoWork As FZ_CustomControl.ComboBoxEx

        If listType = LIST_TYPE_CALIB Then
            keyIdent = "unitNo"
            cmbUnitNoWork = cmbUnitNo
        Else
            keyIdent = "unitNoCorrect"
            cmbUnitNoWork = cmbUnitNoCorrect
        End If

        Dim index As Integer
        Dim disableFlag As Integer = 0
        Dim pos As Integer
        Dim i As Integer
        For i = 0 To cmbUnitNoWork.Items.Count - 1
            Dim workStr As String = cmbUnitNoWork.Items.Item(i).ToString
            If workStr.Substring(0, 1) <> "*" Then
                disableFlag = 0
            Else
                disableFlag = 1
            End If
            ' InStr is 1-based, so subtracting 1 gives the 0-based position of the first period;
            ' pos > 0 requires at least one character before it.
            pos = InStr(workStr, ".") - 1
            If pos > 0 Then
                index = Val(workStr.Substring(disableFlag, pos - disableFlag))
            Else
                index = -1
            End If
            If index = get_UnitDataN(keyIdent) Then
                cmbUnitNoWork.SelectedIndex = i
                Exit For
            End If
        Next
        ' A For loop that runs to completion leaves i equal to Count, while Exit For leaves i at
        ' the match, so this detects "not found".
        If i = cmbUnitNoWork.Items.Count Then
            cmbUnitNoWork.SelectedIndex = 0
            SetRefUnitNo(listType)
        End If

    End Sub

    ''' <summary>
    ''' Parses the selected item the same way SelectRefUnitNo does and stores the number, or -1 when
    ''' there is no number before the period. It then re-clamps the data number for the same list.
    ''' SelectedItem must not be Nothing.
    ''' </summary>
    Private Sub SetRefUnitNo(ByVal listType As Integer)
        Dim keyIdent As String
        Dim cmbUnitNoWork As FZ_CustomControl.ComboBoxEx

        If listType = LIST_TYPE_CALIB Then
            keyIdent = "unitNo"
            cmbUnitNoWork = cmbUnitNo
        Else
            keyIdent = "unitNoCorrect"
            cmbUnitNoWork = cmbUnitNoCorrect
        End If

        Dim disableFlag As Integer = 0
        Dim workStr As String = cmbUnitNoWork.SelectedItem.ToString
        If workStr.Substring(0, 1) <> "*" Then
            disableFlag = 0
        Else
            disableFlag = 1
        End If
        Dim pos As Integer = InStr(workStr, ".") - 1
        If pos > 0 Then
            set_UnitDataN(keyIdent, Val(workStr.Substring(disableFlag, pos - disableFlag)))
        Else
            set_UnitDataN(keyIdent, -1)
        End If

        If listType = LIST_TYPE_CALIB Then
            RefreshCalibDataNum()
        Else
            RefreshCorrectDataNum()
        End If
    End Sub

    '*********************************************************************************
    '機能：作成データ数の設定
    '引数：なし
    '戻値：なし
    '*********************************************************************************
    Private Sub RefreshCalibDataNum()
        ' Finds calibDataNum for the selected calibration unit's item identifier and limits
        ' valDataNo to 0 through calibDataNum - 1. The calibDataNum stays 0 when no entry matches.
        ' With no unit (-1), the spinner is disabled and SetUnitData is asked to set dataNo to 0.
        Dim calibDataNum As Integer
        Dim k As Integer

        Dim sceneNo As Integer = get_UnitDataN("sceneNo")
        Dim unitNo As Integer = get_UnitDataN("unitNo")

        Dim itemIdent As String = ""
        If sceneNo = -1 Then
            itemIdent = FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            itemIdent = FZ_FormBase.GetUnitItemIdent(sceneNo, unitNo)
        End If

        For k = 0 To calibUnitArrayCount - 1
            If calibUnitArray(k).itemIdent = itemIdent Then
                calibDataNum = calibUnitArray(k).calibDataNum
                Exit For
            End If
        Next k

        If unitNo = -1 Then
            valDataNo.Enabled = False
            ' When SetUnitData returns -1, the spinner adopts the value already stored under
            ' dataNo instead of the requested one.
            If SetUnitData("dataNo", 0) = -1 Then
                valDataNo.MaxValue = get_UnitDataN("dataNo")
                valDataNo.Value = get_UnitDataN("dataNo")
            Else
                valDataNo.MaxValue = 0
                valDataNo.Value = 0
            End If
        Else
            valDataNo.Enabled = True
            valDataNo.MaxValue = calibDataNum - 1
            ' The stored data number is only lowered, never raised. For example, with calibDataNum
            ' 4 and a stored 6, SetUnitData("dataNo", 3) is requested; a stored 2 leaves both the
            ' value and the spinner position alone.
            If calibDataNum - 1 < get_UnitDataN("dataNo") Then
                If SetUnitData("dataNo", calibDataNum - 1) = -1 Then
                    valDataNo.MaxValue = get_UnitDataN("dataNo")
                    valDataNo.Value = get_UnitDataN("dataNo")
                Else
                    valDataNo.MaxValue = calibDataNum - 1
                    valDataNo.Value = calibDataNum - 1
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same clamping as RefreshCalibDataNum, applied to the correction keys "sceneNoCorrect",
    ''' "unitNoCorrect", "dataNoCorrect" and to valDataNoCorrect.
    ''' </summary>
    Private Sub RefreshCorrectDataNum()
        Dim calibDataNum As Integer
        Dim k As Integer

        Dim sceneNo As Integer = get_UnitDataN("sceneNoCorrect")
        Dim unitNo As Integer = get_UnitDataN("unitNoCorrect")

        Dim itemIdent As String = ""
        If sceneNo = -1 Then
            itemIdent = FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            itemIdent = FZ_FormBase.GetUnitItemIdent(sceneNo, unitNo)
        End If


        For k = 0 To correctUnitArrayCount - 1
            If correctUnitArray(k).itemIdent = itemIdent Then
                calibDataNum = correctUnitArray(k).calibDataNum
                Exit For
            End If
        Next k

        If unitNo = -1 Then
            valDataNoCorrect.Enabled = False
            If SetUnitData("dataNoCorrect", 0) = -1 Then
                valDataNoCorrect.MaxValue = get_UnitDataN("dataNoCorrect")
                valDataNoCorrect.Value = get_UnitDataN("dataNoCorrect")
            Else
                valDataNoCorrect.MaxValue = 0
                valDataNoCorrect.Value = 0
            End If
        Else
            valDataNoCorrect.Enabled = True
            valDataNoCorrect.MaxValue = calibDataNum - 1
            If calibDataNum - 1 < get_UnitDataN("dataNoCorrect") Then
                If SetUnitData("dataNoCorrect", calibDataNum - 1) = -1 Then
                    valDataNoCorrect.MaxValue = get_UnitDataN("dataNoCorrect")
                    valDataNoCorrect.Value = get_UnitDataN("dataNoCorrect")
                Else
                    valDataNoCorrect.MaxValue = calibDataNum - 1
                    valDataNoCorrect.Value = calibDataNum - 1
                End If
            End If
        End If
    End Sub

    '*********************************************************************************
    '機能：Read Onlyテキストボックスの書き込み
    '引数：なし
    '戻値：なし
    '*********************************************************************************
    Private Sub RefreshText(ByVal listType As Integer)


        ' For the calibration list, shows the thirteen stored calibration values with six
        ' decimals. For the correction list, it zeros the lens labels when no unit is selected.
        ' Otherwise it loads the radios and work height by reference type and shows focus, pixel
        ' size and plate height with four decimals. Setting Checked or Value here fires the radio
        ' and work-height handlers, which are not gated by updateFlag.
        Dim reference As Integer
        reference = SetUnitData("reference", 0)
        If listType = LIST_TYPE_CALIB Then
            lblAValue.Text = Format(get_UnitDataN("calibParamA"), "0.000000")
            lblBValue.Text = Format(get_UnitDataN("calibParamB"), "0.000000")
            lblCValue.Text = Format(get_UnitDataN("calibParamC"), "0.000000")
            lblDValue.Text = Format(get_UnitDataN("calibParamD"), "0.000000")
            lblEValue.Text = Format(get_UnitDataN("calibParamE"), "0.000000")
            lblFValue.Text = Format(get_UnitDataN("calibParamF"), "0.000000")
            lblScaleXValue.Text = Format(get_UnitDataN("scaleX"), "0.000000")
            lblScaleYValue.Text = Format(get_UnitDataN("scaleY"), "0.000000")
            lblCenterXValue.Text = Format(get_UnitDataN("centerX"), "0.000000")
            lblCenterYValue.Text = Format(get_UnitDataN("centerY"), "0.000000")
            lblAngleXValue.Text = Format(get_UnitDataN("angleX"), "0.000000")
            lblAngleYValue.Text = Format(get_UnitDataN("angleY"), "0.000000")
            lblAngleXYValue.Text = Format(get_UnitDataN("angleXY"), "0.000000")
        Else
            If get_UnitDataN("unitNoCorrect") = -1 Then
                lblFocusValue.Text = "0.0000"
                lblCcdSizeValue.Text = "0.0000"
                lblHeightValue.Text = "0.0000"
                set_UnitDataN("dataNoCorrect", 0)
                valDataNoCorrect.Enabled = False
            Else
                ' Checking a radio fires rdoTuneOff_CheckedChanged, which copies the state into
                ' useDepthRenew when referenceSetting is 0.
                If get_UnitDataN("refUseDepth") = 0 Then
                    rdoTuneOff.Checked = True
                Else
                    rdoTuneOn.Checked = True
                End If
                ' Type 0 takes the correction radio from refCorrectSetting and type 1 from
                ' correctSettingRenew; any other type leaves the radios as they were.
                If getRefType() = 0 Then
                    If get_UnitDataN("refCorrectSetting") = 0 Then
                        rdoCorrectOff.Checked = True
                    Else
                        rdoCorrectOn.Checked = True
                    End If
                ElseIf getRefType() = 1 Then
                    If get_UnitDataN("correctSettingRenew") = 0 Then
                        rdoCorrectOff.Checked = True
                    Else
                        rdoCorrectOn.Checked = True
                    End If
                End If

                Select Case getRefType()
                    Case 1
                        chkReferenceSetting.Enabled = False
                        grpLensTune.Enabled = False
                        grpCorrectSetting.Enabled = True
                        ' Setting the value fires valWorkHeight_ValueChanged, which writes only
                        ' for type 0, so this 0 is not stored for type 1.
                        valWorkHeight.Value = 0
                        valDataNoCorrect.Enabled = True
                    Case 0
                        valWorkHeight.Value = get_UnitDataN("refWorkHeight")
                        ' For type 0 the correction data number is forced to 0 even though the
                        ' spinner stays enabled.
                        set_UnitDataN("dataNoCorrect", 0)
                        valDataNoCorrect.Enabled = True
                End Select

                lblFocusValue.Text = Format(get_UnitDataN("phisicalFocus"), "0.0000")
                lblCcdSizeValue.Text = Format(get_UnitDataN("ccdPixSize"), "0.0000")
                lblHeightValue.Text = Format(get_UnitDataN("plateHeight"), "0.0000")

            End If
        End If


    End Sub

    '*********************************************************************************
    '機能：フォーム構成コントロールの初期化
    '引数：なし
    '戻値：なし
    '*********************************************************************************
    Private Sub InitControl()
        ' Runs on Load to set the tab captions, apply the correction enabling, load the tuning
        ' radio and, for type 0, the work height. Every combo is made DropDownList, so only listed
        ' items can be selected and SetRefUnitNo always parses a combo entry.
        tabMenu1.Text = GetText("tcRefPara")
        tabMenu2.Text = GetText("tabCorrect")
        RefreshCorrectControl()
        If get_UnitDataN("refUseDepth") = 0 Then
            rdoTuneOff.Checked = True
        Else
            rdoTuneOn.Checked = True
        End If

        If getRefType() = 0 Then
            valWorkHeight.Value = get_UnitDataN("refWorkHeight")
        End If

        cmbSceneNo.DropDownStyle = ComboBoxStyle.DropDownList
        cmbUnitNo.DropDownStyle = ComboBoxStyle.DropDownList
        cmbUnitNoCorrect.DropDownStyle = ComboBoxStyle.DropDownList
        cmbSceneNoCorrect.DropDownStyle = ComboBoxStyle.DropDownList
    End Sub


    ''' <summary>
    ''' Parses each text as ";"-separated entries of at least four "_"-separated fields. For
    ''' example, "A_0_3_1;B_1_5_0" yields two entries, with A of type 0 having 3 data sets; a
    ''' non-integer field makes CInt throw. It then rebuilds every control in dependency order with
    ''' handlers suppressed by updateFlag.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        updateFlag = 1

        Dim calibUnit As String = GetText("CalibUnit")
        Dim calibUnitStr() As String = New String(4) {}

        ' Split of an empty string returns a one-element array, so the empty case is tested
        ' explicitly; a count of 0 then gives ReDim(-1), an empty array.
        calibUnitArrayCount = If(calibUnit = "", 0, Split(calibUnit, ";").Length)
        ReDim calibUnitArray(calibUnitArrayCount - 1)
        Dim calibUnitArrayStr() As String = New String(calibUnitArrayCount - 1) {}
        'だれか作ったデータの配列を利用して、構造体配列に直す
        calibUnitArrayStr = Split(calibUnit, ";")
        For i1 As Integer = 0 To calibUnitArrayCount - 1
            calibUnitStr = Split(calibUnitArrayStr(i1), "_")
            calibUnitArray(i1).itemIdent = calibUnitStr(0)
            calibUnitArray(i1).calibDataType = CInt(calibUnitStr(1))
            calibUnitArray(i1).calibDataNum = CInt(calibUnitStr(2))
            calibUnitArray(i1).calibInitTarget = CInt(calibUnitStr(3))
        Next

        Dim correctUnit As String = GetText("CorrectUnit")
        Dim correctUnitStr() As String

        correctUnitArrayCount = If(correctUnit = "", 0, Split(correctUnit, ";").Length)
        ReDim correctUnitArray(correctUnitArrayCount - 1)
        Dim correctUnitArrayStr() As String = New String(correctUnitArrayCount - 1) {}
        'だれか作ったデータの配列を利用して、構造体配列に直す
        correctUnitArrayStr = Split(correctUnit, ";")
        For i1 As Integer = 0 To correctUnitArrayCount - 1
            correctUnitStr = Split(correctUnitArrayStr(i1), "_")
            correctUnitArray(i1).itemIdent = correctUnitStr(0)
            correctUnitArray(i1).calibDataType = CInt(correctUnitStr(1))
            correctUnitArray(i1).calibDataNum = CInt(correctUnitStr(2))
            correctUnitArray(i1).calibInitTarget = CInt(correctUnitStr(3))
        Next


        ' The distortion-correction checkbox and group are usable only when at least one
        ' correction unit kind was parsed.
        If correctUnitArrayCount = 0 Then
            Me.chkDistortionCorrect.Enabled = False
            grpDistortionCorrect.Enabled = False
        Else
            Me.chkDistortionCorrect.Enabled = True
            grpDistortionCorrect.Enabled = True
        End If

        ' Order matters: unit lists read the scene keys set by the scene lists, selection needs
        ' filled unit lists, and clamping and text need the stored unit numbers.
        MakeSceneList(LIST_TYPE_CALIB)
        MakeSceneList(LIST_TYPE_CORRECT)
        RefreshUnitList(LIST_TYPE_CALIB)
        RefreshUnitList(LIST_TYPE_CORRECT)
        SelectRefUnitNo(LIST_TYPE_CALIB)
        SelectRefUnitNo(LIST_TYPE_CORRECT)
        RefreshCalibDataNum()
        RefreshCorrectDataNum()
        RefreshText(LIST_TYPE_CALIB)
        RefreshText(LIST_TYPE_CORRECT)
        Call RefreshCorrectControl()

        ' Handlers resume reacting to user changes only after every control holds the stored
        ' state.
        updateFlag = 0
    End Function

    '*********************************************************************************
    '機能：画像を補正チェックの処理
    '引数：なし
    '戻値：なし
    '*********************************************************************************
    Private Sub chkReferenceSetting_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkReferenceSetting.CheckStateChanged
        ' Re-evaluates enabling, then reloads the radios and work height from the stored ref*
        ' values. Their change handlers write the *Renew keys only when referenceSetting is 0, or
        ' for the correction radio also when the type is 1.
        RefreshCorrectControl()
        If get_UnitDataN("refUseDepth") = 0 Then
            Me.rdoTuneOff.Checked = True
        Else
            Me.rdoTuneOn.Checked = True
        End If

        If get_UnitDataN("refCorrectSetting") = 0 Then
            Me.rdoCorrectOff.Checked = True
        Else
            Me.rdoCorrectOn.Checked = True
        End If

        valWorkHeight.Value = get_UnitDataN("refWorkHeight")
    End Sub

    ''' <summary>
    ''' Handles both tuning radios, so one toggle runs it once per radio; useDepthRenew mirrors
    ''' rdoTuneOn only while referenceSetting is 0.
    ''' </summary>
    Private Sub rdoTuneOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoTuneOff.CheckedChanged, rdoTuneOn.CheckedChanged
        RefreshCorrectControl()
        If get_UnitDataN("referenceSetting") = 0 Then
            If rdoTuneOn.Checked = True Then
                set_UnitDataN("useDepthRenew", 1)
            Else
                set_UnitDataN("useDepthRenew", 0)
            End If
        End If
    End Sub

    Private Sub rdoCorrectOff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoCorrectOff.CheckedChanged, rdoCorrectOn.CheckedChanged
        ' Or does not short-circuit, so getRefType runs every time; the radio state is stored when
        ' referenceSetting is 0 or the type is 1.
        If get_UnitDataN("referenceSetting") = 0 Or getRefType() = 1 Then
            If rdoCorrectOn.Checked = True Then
                set_UnitDataN("correctSettingRenew", 1)
            Else
                set_UnitDataN("correctSettingRenew", 0)
            End If
        End If
    End Sub

    Private Sub chkDistortionCorrect_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkDistortionCorrect.CheckStateChanged
        ' The correction enabling and the correction labels both depend on the stored
        ' distortionCorrect and unitNoCorrect values, so both are redrawn.
        RefreshCorrectControl()
        RefreshText(LIST_TYPE_CORRECT)
    End Sub

    Private Sub valWorkHeight_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valWorkHeight.ValueChanged
        ' And does not short-circuit; the value reaches work_heightRenew only for type 0 with
        ' referenceSetting 0.
        If getRefType() = 0 And get_UnitDataN("referenceSetting") = 0 Then
            set_UnitDataN("work_heightRenew", valWorkHeight.Value)
        End If
    End Sub

    '*********************************************************************************
    '機能：補正設定内でコントロールの使用制限処理
    '引数：なし
    '戻値：なし
    '*********************************************************************************
    Private Sub RefreshCorrectControl()
        ' distortionCorrect 1 enables the correction group and combos. With no correction unit,
        ' the reference checkbox and both setting groups are disabled. For type 0, the groups
        ' follow referenceSetting, and valWorkHeight is enabled only when refUseDepth is nonzero.
        ' Other types leave those controls unchanged here; RefreshText sets them for type 1.
        If get_UnitDataN("distortionCorrect") = 1 Then
            grpDistortionCorrect.Enabled = True
            cmbSceneNoCorrect.Enabled = True
            cmbUnitNoCorrect.Enabled = True
        Else
            grpDistortionCorrect.Enabled = False
            cmbSceneNoCorrect.Enabled = False
            cmbUnitNoCorrect.Enabled = False
        End If

        If get_UnitDataN("unitNoCorrect") = -1 Then
            chkReferenceSetting.Enabled = False
            grpLensTune.Enabled = False
            grpCorrectSetting.Enabled = False
        Else
            Select Case getRefType()
                Case 0
                    chkReferenceSetting.Enabled = True
                    If get_UnitDataN("referenceSetting") = 0 Then
                        grpLensTune.Enabled = True
                        grpCorrectSetting.Enabled = True
                        If get_UnitDataN("refUseDepth") = 0 Then
                            valWorkHeight.Enabled = False
                        Else
                            valWorkHeight.Enabled = True
                        End If
                    Else
                        grpLensTune.Enabled = False
                        grpCorrectSetting.Enabled = False
                        valWorkHeight.Enabled = False
                    End If
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Returns calibDataType of the first correction entry whose identifier matches the selected
    ''' correction unit's item identifier, or -1 when none matches. For example, with the list
    ''' "B_1_5_0" and a unit whose identifier is B, it returns 1.
    ''' </summary>
    Private Function getRefType() As Integer
        Dim i As Integer
        Dim sceneNo As Integer = get_UnitDataN("sceneNoCorrect")
        Dim unitNo As Integer = get_UnitDataN("unitNoCorrect")

        Dim itemIdent As String = ""
        If sceneNo = -1 Then
            itemIdent = FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            itemIdent = FZ_FormBase.GetUnitItemIdent(sceneNo, unitNo)
        End If

        Dim calibDataType As Integer = -1
        For i = 0 To correctUnitArrayCount - 1
            If correctUnitArray(i).itemIdent = itemIdent Then
                calibDataType = correctUnitArray(i).calibDataType
                Exit For
            End If
        Next
        getRefType = calibDataType
    End Function

End Class
