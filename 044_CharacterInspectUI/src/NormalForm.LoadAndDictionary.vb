' Edits four dictionary slots: each slot has a scene and a unit, stored in UnitDataN as
' "dicScene0".."dicScene3" and "dicUnit0".."dicUnit3", and the slot chosen in cmbSelectDic drives
' 36 check boxes captioned from that slot's "dicString" value. Load and UpdateTargetData copy
' stored values into the combo boxes while updateFlag is 1, which keeps the unit handlers from
' writing back. A user change flows from the scene combo through UpdateUnitList to the unit combo,
' then into UnitDataN, then to a check-box refresh. Changing tabs moves the shared image, tool
' strip and OK/Cancel buttons onto the visible page, and check boxes and radio buttons switch
' which value inputs are enabled.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Each scene combo gets a leading current-scene entry followed by one "index.title" entry per
    ''' scene, so a combo index is always the stored scene number plus one.
    ''' </summary>
    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        tabMenuDic.Text = GetText("tabMenuDic")
        tabMenuArea.Text = GetText("tabMenuArea")
        TabPagePara.Text = GetText("TabPagePara")
        TabPageOutput.Text = GetText("TabPageOutput")
        imgMain.unitNo = unitNo

        cmbSelectDic.DropDownStyle = ComboBoxStyle.DropDownList
        cmbScene3.DropDownStyle = ComboBoxStyle.DropDownList
        cmbScene2.DropDownStyle = ComboBoxStyle.DropDownList
        cmbScene1.DropDownStyle = ComboBoxStyle.DropDownList
        cmbScene0.DropDownStyle = ComboBoxStyle.DropDownList

        cmbUnitNo3.DropDownStyle = ComboBoxStyle.DropDownList
        cmbUnitNo2.DropDownStyle = ComboBoxStyle.DropDownList
        cmbUnitNo1.DropDownStyle = ComboBoxStyle.DropDownList
        cmbUnitNo0.DropDownStyle = ComboBoxStyle.DropDownList

        tsbNormal.TabControl = tcNormal

        cmbScene0.Items.Clear()
        cmbScene1.Items.Clear()
        cmbScene2.Items.Clear()
        cmbScene3.Items.Clear()
        cmbScene0.Items.Add(GetText("CurrentScene"))
        cmbScene1.Items.Add(GetText("CurrentScene"))
        cmbScene2.Items.Add(GetText("CurrentScene"))
        cmbScene3.Items.Add(GetText("CurrentScene"))
        ' Example: with three scenes each combo holds four items: the current-scene text, then
        ' "0.<title>", "1.<title>" and "2.<title>".
        For M As Integer = 0 To FZ_PanDAForm.FZ_PanDAForm.GetSceneCount - 1
            cmbScene0.Items.Add(M.ToString & "." & FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(M))
            cmbScene1.Items.Add(M.ToString & "." & FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(M))
            cmbScene2.Items.Add(M.ToString & "." & FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(M))
            cmbScene3.Items.Add(M.ToString & "." & FZ_PanDAForm.FZ_PanDAForm.GetSceneTitle(M))
        Next
        ' A stored scene past the last existing one, e.g. 5 when only three scenes exist, falls
        ' back to -1, the current-scene entry, so the SelectedIndex assignments below stay in
        ' range.
        If UnitDataN("dicScene0") > FZ_PanDAForm.FZ_PanDAForm.GetSceneCount - 1 Then
            UnitDataN("dicScene0") = -1
        End If
        If UnitDataN("dicScene1") > FZ_PanDAForm.FZ_PanDAForm.GetSceneCount - 1 Then
            UnitDataN("dicScene1") = -1
        End If
        If UnitDataN("dicScene2") > FZ_PanDAForm.FZ_PanDAForm.GetSceneCount - 1 Then
            UnitDataN("dicScene2") = -1
        End If
        If UnitDataN("dicScene3") > FZ_PanDAForm.FZ_PanDAForm.GetSceneCount - 1 Then
            UnitDataN("dicScene3") = -1
        End If

        ' Selections made from the stored data here must not write "None" over the stored dicUnit values.
        updateFlag = 1
        ' Stored -1 maps to index 0 and scene 2 to index 3. Each assignment also raises the
        ' matching cmbDicScnN handler, which writes the same value back and refreshes that slot's
        ' unit list and the check boxes.
        cmbScene0.SelectedIndex = CInt(UnitDataN("dicScene0") + 1)
        cmbScene1.SelectedIndex = CInt(UnitDataN("dicScene1") + 1)
        cmbScene2.SelectedIndex = CInt(UnitDataN("dicScene2") + 1)
        cmbScene3.SelectedIndex = CInt(UnitDataN("dicScene3") + 1)

        ' UpdateUnitList fills each unit combo for its scene, and SetUnitIndex then selects the
        ' stored unit. Both run with updateFlag at 1, so the unit handlers leave dicUnit as
        ' stored.
        UpdateUnitList(CInt(UnitDataN("dicScene0")), cmbUnitNo0)
        UpdateUnitList(CInt(UnitDataN("dicScene1")), cmbUnitNo1)
        UpdateUnitList(CInt(UnitDataN("dicScene2")), cmbUnitNo2)
        UpdateUnitList(CInt(UnitDataN("dicScene3")), cmbUnitNo3)

        SetUnitIndex(cmbUnitNo0, 0)
        SetUnitIndex(cmbUnitNo1, 1)
        SetUnitIndex(cmbUnitNo2, 2)
        SetUnitIndex(cmbUnitNo3, 3)
        updateFlag = 0

        imgMain.subNo = SUBNO_COMMON
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Close()
    End Sub

    ''' <summary>
    ''' A Windows Forms control has a single parent, so adding the shared image, tool strip and
    ''' OK/Cancel buttons to the selected page moves them off the previous page.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        Dim cIndex As Integer = tcNormal.SelectedIndex
        ' -1 means no page is selected, so there is nothing to move.
        If cIndex < 0 Then Return

        tcNormal.TabPages(cIndex).Controls.Add(imgMain)
        tcNormal.TabPages(cIndex).Controls.Add(imgMainToolStrip)
        tcNormal.TabPages(cIndex).Controls.Add(btnOK)
        tcNormal.TabPages(cIndex).Controls.Add(btnCancel)

        imgMain.subNo = SUBNO_COMMON
        ' Reapplies the enable states from the current check box and radio button values, so the
        ' inputs on this page match them whenever it is shown.
        If cIndex = 2 Then        ' パラメーター選択の場合

            CorrelationFlagChanged()                   ' 相関フラグの初期化
            CandidateFlagChange()                      ' 除外フラグの初期化
            MeasureModeChanged()                       '計測モードの設定

        ElseIf cIndex = 1 Then
            imgMain.subNo = 10001
        End If
    End Sub

    ''' <summary>
    ''' The first call (activateFlag 0) only fills the check boxes and selects the first slot. Later
    ''' calls re-sync every scene and unit combo from stored data. updateFlag is held at 1
    ''' throughout, so the unit handlers do not write back.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer
        updateFlag = 1
        If activateFlag = 1 Then
            cmbScene0.SelectedIndex = CInt(UnitDataN("dicScene0") + 1)
            cmbScene1.SelectedIndex = CInt(UnitDataN("dicScene1") + 1)
            cmbScene2.SelectedIndex = CInt(UnitDataN("dicScene2") + 1)
            cmbScene3.SelectedIndex = CInt(UnitDataN("dicScene3") + 1)

            UpdateUnitList(CInt(UnitDataN("dicScene0")), cmbUnitNo0)
            UpdateUnitList(CInt(UnitDataN("dicScene1")), cmbUnitNo1)
            UpdateUnitList(CInt(UnitDataN("dicScene2")), cmbUnitNo2)
            UpdateUnitList(CInt(UnitDataN("dicScene3")), cmbUnitNo3)

            SetUnitIndex(cmbUnitNo0, 0)
            SetUnitIndex(cmbUnitNo1, 1)
            SetUnitIndex(cmbUnitNo2, 2)
            SetUnitIndex(cmbUnitNo3, 3)
        End If

        If activateFlag = 0 Then
            ' The direct call fills the check boxes for the current slot index. Setting index 0
            ' afterwards raises the handler again only if the index actually changes.
            Call cmbSelectDic_SelectedIndexChanged(cmbSelectDic, New EventArgs)
            cmbSelectDic.SelectedIndex = 0
            activateFlag = 1
        End If
        updateFlag = 0
    End Function

    ''' <summary>
    ''' Serves the slot selector and all four unit combos. Slot 0..3 picks the identifier prefixes
    ''' for the None/All buttons and the 36 check boxes, then box N is captioned with character N of
    ''' "dicString&lt;slot&gt;".
    ''' </summary>
    Private Sub cmbSelectDic_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbSelectDic.SelectedIndexChanged, cmbUnitNo3.SelectedIndexChanged, cmbUnitNo2.SelectedIndexChanged, cmbUnitNo1.SelectedIndexChanged, cmbUnitNo0.SelectedIndexChanged
        Dim selectIndex As Integer = cmbSelectDic.SelectedIndex
        Select Case selectIndex
            Case 0 : btnNone.DataIdent = "FirstNoneCheck" : btnAll.DataIdent = "FirstAllCheck"
            Case 1 : btnNone.DataIdent = "SecondNoneCheck" : btnAll.DataIdent = "SecondAllCheck"
            Case 2 : btnNone.DataIdent = "ThirdNoneCheck" : btnAll.DataIdent = "ThirdAllCheck"
            Case 3 : btnNone.DataIdent = "FourthNoneCheck" : btnAll.DataIdent = "FourthAllCheck"
        End Select
        Dim back As Integer = -1
        ' Holds 36 boxes at indexes 0..35, matching the loop bounds below.
        Dim buttons() As FZ_CustomControl.CheckBoxEx = New FZ_CustomControl.CheckBoxEx(35) {chkIndex0, chkIndex1, chkIndex2, chkIndex3, chkIndex4, _
           chkIndex5, chkIndex6, chkIndex7, chkIndex8, chkIndex9, chkIndex10, chkIndex11, chkIndex12, chkIndex13, chkIndex14, chkIndex15, chkIndex16, chkIndex17, chkIndex18, chkIndex19, chkIndex20, _
           chkIndex21, chkIndex22, chkIndex23, chkIndex24, chkIndex25, chkIndex26, chkIndex27, chkIndex28, chkIndex29, chkIndex30, chkIndex31, chkIndex32, chkIndex33, chkIndex34, chkIndex35}

        back = CInt(UnitDataN("dicUnit" & selectIndex.ToString))
        Dim WK1 As String = ""
        WK1 = UnitDataS("dicString" & selectIndex.ToString)

        For index As Integer = 0 To 35
            Try
                buttons(index).Enabled = True
                buttons(index).DataType = FZ_CustomControl.DATATYPE.Number
                ' Example: slot 1 and box 7 give "SecondModelEnable07".
                Select Case selectIndex
                    Case 0 : buttons(index).DataIdent = "FirstModelEnable" & index.ToString("00")
                    Case 1 : buttons(index).DataIdent = "SecondModelEnable" & index.ToString("00")
                    Case 2 : buttons(index).DataIdent = "ThirdModelEnable" & index.ToString("00")
                    Case 3 : buttons(index).DataIdent = "FourthModelEnable" & index.ToString("00")
                End Select

                ' Windows Forms reads "&" in a caption as a mnemonic marker, so a literal
                ' ampersand is doubled to "&&" to be displayed.
                If WK1.Chars(index).ToString = "&" Then
                    buttons(index).Text = "&" & WK1.Chars(index).ToString
                Else
                    buttons(index).Text = WK1.Chars(index).ToString
                End If
            Catch
                buttons(index).Text = ""
                buttons(index).Enabled = False
                buttons(index).DataType = FZ_CustomControl.DATATYPE.None
            End Try
        Next
    End Sub

    Private Sub chkDicCandidate_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDicCandidate.CheckStateChanged
        CandidateFlagChange()
    End Sub

    ''' <summary>
    ''' A checked chkDicCandidate disables both candidate inputs, and unchecking enables them again.
    ''' </summary>
    Private Sub CandidateFlagChange()
        valRoughCandidate.Enabled = Not chkDicCandidate.Checked
        valDetailCandidate.Enabled = Not chkDicCandidate.Checked
    End Sub

    Private Sub chkDicCorrelation_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkDicCorrelation.CheckStateChanged
        CorrelationFlagChanged()                   ' 相関フラグの初期化
    End Sub

    Private Sub CorrelationFlagChanged()
        ' A checked chkDicCorrelation disables ValueSetControl3.
        ValueSetControl3.Enabled = Not chkDicCorrelation.Checked

    End Sub

    Private Sub rdoMeasMode0_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMeasMode0.CheckedChanged, rdoMeasMode1.CheckedChanged, rdoMeasMode2.CheckedChanged
        MeasureModeChanged()
    End Sub

    ''' <summary>
    ''' Mode 0 disables both inputs, mode 1 enables only lmtCharNum, mode 2 enables only
    ''' txtCompareString, and with no radio button checked both are disabled.
    ''' </summary>
    Private Sub MeasureModeChanged()
        If rdoMeasMode0.Checked Then
            lmtCharNum.Enabled = False '固定
            txtCompareString.Enabled = False
        ElseIf rdoMeasMode1.Checked Then
            lmtCharNum.Enabled = True
            txtCompareString.Enabled = False
        ElseIf rdoMeasMode2.Checked Then
            lmtCharNum.Enabled = False
            txtCompareString.Enabled = True
        Else
            lmtCharNum.Enabled = False
            txtCompareString.Enabled = False
        End If
        ' Expects the second child control of txtCompareString to be an ImageButton. CType throws
        ' for any other type, and the index fails if there are fewer than two children.
        Dim ibt As FZ_CustomControl.ImageButton = CType(txtCompareString.Controls(1), FZ_CustomControl.ImageButton)
        ibt.DataIdent = "compareString"
        ibt.DataType = FZ_CustomControl.DATATYPE.Number
    End Sub

    Private Sub cmbDicScn0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbScene0.SelectedIndexChanged
        ' Index 0 (current scene) is stored as -1 and index 3 as scene 2. The unit list is then
        ' rebuilt for that scene and the check boxes are refreshed.
        UnitDataN("dicScene0") = cmbScene0.SelectedIndex - 1
        UpdateUnitList(CInt(UnitDataN("dicScene0")), cmbUnitNo0)
        cmbSelectDic_SelectedIndexChanged(sender, e)
    End Sub
    Private Sub cmbDicScn1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbScene1.SelectedIndexChanged
        UnitDataN("dicScene1") = cmbScene1.SelectedIndex - 1
        UpdateUnitList(CInt(UnitDataN("dicScene1")), cmbUnitNo1)
        cmbSelectDic_SelectedIndexChanged(sender, e)
    End Sub
    Private Sub cmbDicScn2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbScene2.SelectedIndexChanged
        UnitDataN("dicScene2") = cmbScene2.SelectedIndex - 1
        UpdateUnitList(CInt(UnitDataN("dicScene2")), cmbUnitNo2)
        cmbSelectDic_SelectedIndexChanged(sender, e)
    End Sub
    Private Sub cmbDicScn3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbScene3.SelectedIndexChanged
        UnitDataN("dicScene3") = cmbScene3.SelectedIndex - 1
        UpdateUnitList(CInt(UnitDataN("dicScene3")), cmbUnitNo3)
        cmbSelectDic_SelectedIndexChanged(sender, e)
    End Sub

    Private Sub cmbUnitNo0_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNo0.SelectedIndexChanged
        Dim idx As Integer = 0
        ' Skipped while updateFlag is 1, so selections made programmatically in Load or
        ' UpdateTargetData leave dicUnit0 unchanged.
        If updateFlag <> 1 Then
            Dim WK1 As String = cmbUnitNo0.Text

            ' A leading "*" is skipped before the number is parsed. Substring(0, 1) needs at least
            ' one character, so the item text is expected to be non-empty.
            If WK1.Substring(0, 1) = "*" Then
                idx = 1
            Else
                idx = 0
            End If
            ' Index 0 is stored as -1. Any other item stores the number before its first ".", e.g.
            ' "*12.Name" becomes "12.Name" and then 12.
            If cmbUnitNo0.SelectedIndex = 0 Then
                UnitDataN("dicUnit0") = -1
            Else
                UnitDataN("dicUnit0") = CInt(WK1.Substring(idx, WK1.Length - idx).Split("."c)(0))
            End If

            ' Re-captions the check boxes for the slot currently chosen in cmbSelectDic.
            cmbSelectDic_SelectedIndexChanged(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Same parsing as the slot 0 handler, writing dicUnit1.
    ''' </summary>
    Private Sub cmbUnitNo1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNo1.SelectedIndexChanged
        Dim idx As Integer = 0
        If updateFlag <> 1 Then
            Dim WK1 As String = cmbUnitNo1.Text

            If WK1.Substring(0, 1) = "*" Then
                idx = 1
            Else
                idx = 0
            End If
            If cmbUnitNo1.SelectedIndex = 0 Then
                UnitDataN("dicUnit1") = -1
            Else
                UnitDataN("dicUnit1") = CInt(WK1.Substring(idx, WK1.Length - idx).Split("."c)(0))
            End If

            cmbSelectDic_SelectedIndexChanged(sender, e)
        End If
    End Sub

    ''' <summary>
    ''' Same parsing as the slot 0 handler, writing dicUnit2.
    ''' </summary>
    Private Sub cmbUnitNo2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNo2.SelectedIndexChanged
        Dim idx As Integer = 0
        If updateFlag <> 1 Then

            Dim WK1 As String = cmbUnitNo2.Text

            If WK1.Substring(0, 1) = "*" Then
                idx = 1
            Else
                idx = 0
            End If

            If cmbUnitNo2.SelectedIndex = 0 Then
                UnitDataN("dicUnit2") = -1
            Else
                UnitDataN("dicUnit2") = CInt(WK1.Substring(idx, WK1.Length - idx).Split("."c)(0))
            End If

            cmbSelectDic_SelectedIndexChanged(sender, e)
        End If
    End Sub
    ''' <summary>
    ''' Same parsing as the slot 0 handler, writing dicUnit3.
    ''' </summary>
    Private Sub cmbUnitNo3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitNo3.SelectedIndexChanged

        Dim idx As Integer = 0
        If updateFlag <> 1 Then
            Dim WK1 As String = cmbUnitNo3.Text

            If WK1.Substring(0, 1) = "*" Then
                idx = 1
            Else
                idx = 0
            End If
            If cmbUnitNo3.SelectedIndex = 0 Then
                UnitDataN("dicUnit3") = -1
            Else
                UnitDataN("dicUnit3") = CInt(WK1.Substring(idx, WK1.Length - idx).Split("."c)(0))
            End If
            cmbSelectDic_SelectedIndexChanged(sender, e)
        End If
    End Sub
End Class
