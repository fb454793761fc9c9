' Handles the colour-area, measurement, reference-position and mask tabs of this NormalForm
' partial class by turning control events into reads and writes of named unit data through
' get_UnitDataN and set_UnitDataN, then repainting imgMain or the colour pad. Eight colour slots
' are keyed by a numeric suffix such as "upperH3" or "flag3", and ColorUpdate and the paint
' handler walk all eight to show which are registered. Mask figures are a flat integer array: one
' header word, then five words per figure. AddMaskSeedFigure and ReduceMaskSeedFigure rebuild that
' array and push it to figSetMask and to unit figure slot 2. ChangeMaskEditMode decides which
' panels show for each mask mode, and the shared flag field decides which mode the figure-edit
' handler switches to.
Imports ProcItemForm
Imports FZ_FormBase
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Writes autoLevel, then copies the stored upperBinary and lowerBinary values back into the
    ''' two-value limit control so the displayed binary range matches the stored data.
    ''' </summary>
    Private Sub btnAutoSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAutoSetting.Click

        ' Several handlers here return early like this until bInit is True, so events raised while
        ' the form is still being built change neither unit data nor the display.
        If (bInit = False) Then
            Exit Sub
        End If

        Me.set_UnitDataN("autoLevel", 0)
        ' DataType is switched to INTEGER only for the two assignments and restored to NORMAL
        ' afterwards. StopChangeEvent is raised around them and cleared after, so any change
        ' handling tied to it is held off while both bounds are written.
        Me.limTwoValLevel.DataType = DATATYPE.INTEGER
        Me.limTwoValLevel.StopChangeEvent = True

        Me.limTwoValLevel.UppValue = CInt(Me.get_UnitDataN("upperBinary"))
        Me.limTwoValLevel.LowValue = CInt(Me.get_UnitDataN("lowerBinary"))

        Me.limTwoValLevel.StopChangeEvent = False
        Me.limTwoValLevel.DataType = DATATYPE.NORMAL
        Me.imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Toggles between two camera colour modes. The button caption always names the mode the next
    ''' click will switch to, not the current one.
    ''' </summary>
    Private Sub btnMonoColor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMonoColor.Click

        If (bInit = False) Then
            Exit Sub
        End If

        ' MonoColor 0 moves to state 1 and stores cameraColor 1. Any other value moves to state 0
        ' and stores cameraColor 2, so the stored value is never 0.
        If (Me.MonoColor = 0) Then
            Me.btnMonoColor.Text = "カラーに変更"
            Me.MonoColor = 1
            Me.set_UnitDataN("cameraColor", 1)
        Else
            Me.btnMonoColor.Text = "モノクロに変更"
            Me.MonoColor = 0
            Me.set_UnitDataN("cameraColor", 2)
        End If

    End Sub

    ''' <summary>
    ''' Toggles whether every tab is listed. An empty Tag on tabMenu1 and tabMenu2 replaces their
    ''' "COLOR" and "MONO" tags while the toggle is on.
    ''' </summary>
    Private Sub btnDispAllTab_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDispAllTab.Click
        Me.dispAllTab = Not Me.dispAllTab
        If Me.dispAllTab = True Then
            Me.btnDispAllTab.Text = "全タブ表示解除"
            Me.tabMenu1.Tag = ""
            Me.tabMenu2.Tag = ""
        Else
            Me.btnDispAllTab.Text = "全タブ表示"
            Me.tabMenu1.Tag = "COLOR"
            Me.tabMenu2.Tag = "MONO"
        End If
        ' Setting TabControl to Nothing and then assigning tcNormal again makes the assignment a
        ' real change even though the same control is given back. The tags are set first so they
        ' are already in place when it is reassigned.
        Me.tsbNormal.TabControl = Nothing
        Me.tsbNormal.TabControl = Me.tcNormal
    End Sub


    ''' <summary>
    ''' figureNo 0 restores the colour-area figure and figureNo 1 restores the mask figure. Any
    ''' other number compares the data but restores nothing.
    ''' </summary>
    Private Sub CheckModelRegister(ByVal figureNo As Integer)

        ' 現在の図形データを履歴 or 登録ファイルより呼び込んだ図形データと比較し、変わっていたら、
        ' 元に戻し、メッセージを表示する

        Dim flg As Boolean
        Dim curMaxPoint As Integer
        Dim regMaxPoint As Integer
        Dim curfig(0) As Integer
        Dim regfig() As Integer
        Dim figtype As Integer

        ' curfig starts with one element and regfig is reset to one element. The figure getters
        ' are handed these arrays to fill.
        Me.figsetColorArea.GetFigureData(curfig)
        ReDim regfig(0)
        GetUnitFigure(figureNo, figtype, regfig)

        flg = True
        ' The low 16 bits of the first word hold the point count compared below. The higher bits
        ' take no part in the count test.
        curMaxPoint = curfig(0) And &HFFFF&
        regMaxPoint = regfig(0) And &HFFFF&

        If (curMaxPoint = regMaxPoint) Then
            ' Only the first Ceiling(points / 4) words are compared. For example, 10 points gives
            ' Ceiling(2.5) = 3, so words 0 to 2 are checked and any later words are ignored.
            For i As Integer = 0 To Math.Ceiling(regMaxPoint / 4) - 1
                If (curfig(i) <> regfig(i)) Then
                    flg = False
                    Exit For
                End If
            Next i
        Else
            flg = False
        End If

        If flg = False Then
            ' The colour area is restored by writing the registered data straight back to
            ' figsetColorArea.
            If figureNo = 0 Then  'カラーエリア
                Me.figsetColorArea.SetFigureData(regfig)
                MessageDialog.Show(GetText("Message2"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            ElseIf figureNo = 1 Then   'マスク図形
                ' The mask case fetches the registered figure again and also restores its figure
                ' kind before writing the data. It then clears the mask seed figures so no edited
                ' mask stays behind the restored shape.
                GetUnitFigure(figureNo, figtype, regfig)
                Me.figsetColorArea.FigureKind = figtype
                Me.figsetColorArea.SetFigureData(regfig)
                ClearMaskSeedFigure()
                MessageDialog.Show(GetText("MsgMaskError"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Writes autoMeasure, then reads the area and the centre-of-gravity X and Y back from unit
    ''' data. Each is shown to four decimals, so 12.5 appears as "12.5000".
    ''' </summary>
    Private Sub btnMeassure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeassure.Click

        Me.set_UnitDataN("autoMeasure", 0)

        Me.lblMeasArea.Text = Me.get_UnitDataN("area").ToString("f4")
        Me.lblMeasX.Text = Me.get_UnitDataN("gravityX").ToString("f4")
        Me.lblMeasY.Text = Me.get_UnitDataN("gravityY").ToString("f4")

        Me.imgMain.Refresh()

    End Sub

    '2次元バーコードのエッジフィル
    Private Sub rdoNothing_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoNothing.CheckedChanged

        If (bInit = False) Then
            Exit Sub
        End If

        Me.imgMain.Refresh()


    End Sub
    Private Sub rdoEdgefill_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoEdgefill.CheckedChanged

        If (bInit = False) Then
            Exit Sub
        End If


        Me.imgMain.Refresh()

    End Sub

    Private Sub rdoStopgap_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoStopgap.CheckedChanged

        If (bInit = False) Then
            Exit Sub
        End If

        Me.imgMain.Refresh()

    End Sub


    ''' <summary>
    ''' One handler serves all eight area radio buttons. The slot number comes from the colorSetArea
    ''' unit data, not from which button raised the event.
    ''' </summary>
    Private Sub rdArea_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdArea7.CheckedChanged, rdArea6.CheckedChanged, rdArea5.CheckedChanged, rdArea4.CheckedChanged, rdArea3.CheckedChanged, rdArea2.CheckedChanged, rdArea1.CheckedChanged, rdArea0.CheckedChanged
        Dim nColor As Integer = Me.get_UnitDataN("colorSetArea")
        Dim RdButton As RadioButtonEx = CType(sender, RadioButtonEx)
        ' Rebinding happens only for the button that became checked. For slot 3, the HSV limits
        ' bind to "upperH3"/"lowerH3" through "upperV3"/"lowerV3", and the other controls bind to
        ' "ornot3", "backGround3", "automatic3" and "colorClear3".
        If RdButton.Checked = True Then
            Me.colextColorArea.DataIdent_HUpp = "upperH" & nColor.ToString()
            Me.colextColorArea.DataIdent_HLow = "lowerH" & nColor.ToString()
            Me.colextColorArea.DataIdent_SUpp = "upperS" & nColor.ToString()
            Me.colextColorArea.DataIdent_SLow = "lowerS" & nColor.ToString()
            Me.colextColorArea.DataIdent_VUpp = "upperV" & nColor.ToString()
            Me.colextColorArea.DataIdent_VLow = "lowerV" & nColor.ToString()

            Me.chkOrNot.DataIdent = "ornot" & nColor.ToString()
            Me.cmbBackground.DataIdent = "backGround" & nColor.ToString()
            ' The background combo is not filled from its new key just by rebinding, so its index
            ' is loaded from the stored value here.
            Me.cmbBackground.SelectedIndex = Me.get_UnitDataN(Me.cmbBackground.DataIdent)
            Me.chkAutomatic.DataIdent = "automatic" & nColor.ToString()
            Me.btnClear.DataIdent = "colorClear" & nColor.ToString

            Me.imgMain.Refresh()
        End If
        ' Runs for the unchecked button too, so the slot frames are refreshed on both events of a
        ' selection change.
        Me.ColorUpdate()

    End Sub

    ''' <summary>
    ''' Any of the eight slot check boxes changing updates the slot frames and repaints the colour
    ''' pad.
    ''' </summary>
    Private Sub CheckBoxEx1_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxEx1.CheckStateChanged, CheckBoxEx2.CheckStateChanged, CheckBoxEx3.CheckStateChanged, CheckBoxEx4.CheckStateChanged, CheckBoxEx5.CheckStateChanged, CheckBoxEx6.CheckStateChanged, CheckBoxEx7.CheckStateChanged, CheckBoxEx8.CheckStateChanged
        Me.ColorUpdate()
        Me.colextColorArea.Refresh()
    End Sub

    Private Sub grpColorSelectHSV_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles grpColorSelectHSV.GotFocus
    End Sub

    '登録カラーエリアの色に感じが許容ゾーンならば黒、拒否ならば赤枠で表示
    Private Sub colextColorArea_PaintColorPad(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles colextColorArea.PaintColorPad
        ' Draws the hue/saturation box of every registered slot on the colour pad: red when the
        ' slot's ornot value is nonzero, black otherwise. Value (V) limits are not drawn.
        Dim col As Color
        Dim h_low As Integer, h_Upp As Integer, s_low As Integer, s_Upp As Integer
        Dim i As Integer
        For i = 0 To 7
            ' A zero flag marks an unused slot, which is skipped.
            If (Me.get_UnitDataN("flag" & i.ToString()) = 0) Then
                Continue For
            End If
            If (Me.get_UnitDataN("ornot" & i.ToString()) <> 0) Then
                col = Color.Red
            Else
                col = Color.Black
            End If
            h_low = Me.get_UnitDataN("lowerH" & i.ToString())
            h_Upp = Me.get_UnitDataN("upperH" & i.ToString())
            s_low = Me.get_UnitDataN("lowerS" & i.ToString())
            s_Upp = Me.get_UnitDataN("upperS" & i.ToString())
            Me.colextColorArea.DrawOtherColorArea(h_low, h_Upp, s_low, s_Upp, col, e.Graphics)
        Next i

    End Sub

    Private Sub colextColorArea_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles colextColorArea.ValueChanged
        Me.ColorUpdate()
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Mirrors the check box into the colour extractor's AutoSetting property, with no unit data
    ''' written here.
    ''' </summary>
    Private Sub chkAutomatic_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAutomatic.CheckStateChanged

        Me.colextColorArea.AutoSetting = Me.chkAutomatic.Checked

    End Sub


    Private Sub chkOrNot_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOrNot.CheckStateChanged
        Me.colextColorArea.Refresh()
    End Sub

    Private Sub cmbBackGround_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBackground.SelectedIndexChanged
        Me.ColorUpdate()
    End Sub

    ''' <summary>
    ''' Resets the current slot to the widest ranges, hue 0 to 359 and saturation and value 0 to
    ''' 255, and removes the plotted points before updating the frames.
    ''' </summary>
    Private Sub btnClear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClear.Click
        Me.colextColorArea.H_Low = 0
        Me.colextColorArea.H_Upp = 359
        Me.colextColorArea.S_Low = 0
        Me.colextColorArea.S_Upp = 255
        Me.colextColorArea.V_Low = 0
        Me.colextColorArea.V_Upp = 255
        Me.colextColorArea.ClearProtPoint()
        Me.ColorUpdate()
    End Sub

    Private Sub cmbImageKind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbImageKind.SelectedIndexChanged
        Me.imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' Depth-first search through the control tree. For each child, its own descendants are
    ''' searched before the child's name is tested, and the first match in that order is returned.
    ''' If nothing matches, the function ends without assigning a result and returns Nothing.
    ''' </summary>
    Public Shared Function FindControl(ByVal hParent As Control, ByVal stName As String) As Control

        Dim ctl As Control
        Dim ctlRet As Control
        For Each ctl In hParent.Controls
            If ctl.Controls.Count > 0 Then
                ctlRet = FindControl(ctl, stName)
                If Not (ctlRet Is Nothing) Then
                    FindControl = ctlRet
                    Exit Function
                End If
            End If
            If (ctl.Name = stName) Then
                FindControl = ctl
                Exit Function
            End If
        Next ctl
    End Function

    Private Sub ColorUpdate()
        Dim i As Integer
        Dim GP As GroupPanel
        For i = 0 To 7
            ' Looks up the frame panel for slot i by the name "color" plus the slot number. A slot
            ' with no such panel is skipped, but a control with that name that is not a GroupPanel
            ' makes CType throw.
            GP = CType(FindControl(Me, "color" & i.ToString()), GroupPanel)
            If (GP Is Nothing) Then
                Continue For
            End If
            ' Registered slots get a 20-pixel frame in the average colour of their stored H, S and
            ' V ranges. Unused slots get a frame width of 0, which hides the frame.
            If Me.get_UnitDataN("flag" & i.ToString()) <> 0 Then
                GP.FrameWidth = 20
                GP.FrameColor = Me.colextColorArea.GetAverageColor(Me.get_UnitDataN("lowerH" & i.ToString()), Me.get_UnitDataN("upperH" & i.ToString()), Me.get_UnitDataN("lowerS" & i.ToString()), Me.get_UnitDataN("upperS" & i.ToString()), Me.get_UnitDataN("lowerV" & i.ToString()), Me.get_UnitDataN("upperV" & i.ToString()))
            Else
                GP.FrameWidth = 0
            End If
        Next i
    End Sub

    Private Sub chkColorSelect_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkColorSelect.CheckStateChanged
        Me.ColorSelectSetting()
    End Sub

    ''' <summary>
    ''' In single-select mode (multiSelect 0), only the first slot box is checked, every box and
    ''' area button is locked, and area 0 is selected. Multi-select mode unlocks them all but keeps
    ''' the current checks.
    ''' </summary>
    Private Sub ColorSelectSetting()
        If (Me.get_UnitDataN("multiSelect") = 0) Then
            Me.CheckBoxEx1.Checked = True
            Me.CheckBoxEx2.Checked = False
            Me.CheckBoxEx3.Checked = False
            Me.CheckBoxEx4.Checked = False
            Me.CheckBoxEx5.Checked = False
            Me.CheckBoxEx6.Checked = False
            Me.CheckBoxEx7.Checked = False
            Me.CheckBoxEx8.Checked = False

            Me.CheckBoxEx1.Enabled = False
            Me.CheckBoxEx2.Enabled = False
            Me.CheckBoxEx3.Enabled = False
            Me.CheckBoxEx4.Enabled = False
            Me.CheckBoxEx5.Enabled = False
            Me.CheckBoxEx6.Enabled = False
            Me.CheckBoxEx7.Enabled = False
            Me.CheckBoxEx8.Enabled = False

            Me.rdArea0.Enabled = False
            Me.rdArea1.Enabled = False
            Me.rdArea2.Enabled = False
            Me.rdArea3.Enabled = False
            Me.rdArea4.Enabled = False
            Me.rdArea5.Enabled = False
            Me.rdArea6.Enabled = False
            Me.rdArea7.Enabled = False

            Me.rdArea0.Checked = True

        Else
            Me.CheckBoxEx1.Enabled = True
            Me.CheckBoxEx2.Enabled = True
            Me.CheckBoxEx3.Enabled = True
            Me.CheckBoxEx4.Enabled = True
            Me.CheckBoxEx5.Enabled = True
            Me.CheckBoxEx6.Enabled = True
            Me.CheckBoxEx7.Enabled = True
            Me.CheckBoxEx8.Enabled = True

            Me.rdArea0.Enabled = True
            Me.rdArea1.Enabled = True
            Me.rdArea2.Enabled = True
            Me.rdArea3.Enabled = True
            Me.rdArea4.Enabled = True
            Me.rdArea5.Enabled = True
            Me.rdArea6.Enabled = True
            Me.rdArea7.Enabled = True
        End If
    End Sub

    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRefDirectType.CheckedChanged, rdoRefUnitType.CheckedChanged
        RefreshRefControl()
    End Sub

    Private Sub stdsetRefPos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stdsetColorArea.ValueChanged
        RefreshReferenceResult()
    End Sub

    ''' <summary>
    ''' Shows the stored reference position X and Y to four decimals.
    ''' </summary>
    Public Sub RefreshReferenceResult()
        Me.lblOutPutValueX.Text = Format(Me.get_UnitDataN("beforeScrollRefPosX"), "0.0000")
        Me.lblOutPutValueY.Text = Format(Me.get_UnitDataN("beforeScrollRefPosY"), "0.0000")
    End Sub

    '参照座標（マスク、カラーエリア）の表示制御
    Public Sub RefreshRefControl()

        ' refSettingType 0 shows the output and position groups and places the display settings
        ' lower, at y 381. Any other value shows the reference-unit group and moves the display
        ' settings up, to y 178.
        If (Me.get_UnitDataN("refSettingType") = 0) Then
            Me.grpOutPutValue.Visible = True
            Me.grpRefUnit.Visible = False
            Me.grpPosSet.Visible = True
            Me.grpDispSetting.Location = New System.Drawing.Point(13, 381)
        Else
            Me.grpOutPutValue.Visible = False
            Me.grpRefUnit.Visible = True
            Me.grpPosSet.Visible = False
            Me.grpDispSetting.Location = New System.Drawing.Point(13, 178)
        End If
    End Sub

    'マスク設定モードの変更    
    Private Sub ChangeMaskEditMode(ByVal mode As Integer)

        ' Acts only while the fourth tab (index 3) is selected. On any other tab, the mode request
        ' is dropped without changing visibility.
        If Me.tcNormal.SelectedIndex <> 3 Then
            Exit Sub
        End If

        ' Modes are 0 no mask registered, 1 dynamic, 2 static any-figure, 3 static image, 4 figure
        ' editing on the image, 5 freehand editing and 6 freehand finished. Any other value
        ' changes nothing.
        Select Case mode

            Case 0
                'マスク未登録時(後ほど解説)
                Me.grpMask.Visible = True
                ' With no mask registered, the dynamic/static choice is locked and every editing
                ' panel is hidden.
                Me.rdDynamicMask.Enabled = False
                Me.rdStaticMask.Enabled = False

                Me.grpDynMask.Visible = False
                Me.colorsetMaskMake.Visible = False

                Me.grpShowSet.Visible = False
                Me.grpStaticMask.Visible = False
                Me.grpMaskSetting.Visible = False
                Me.pnlFreeHandEdit.Visible = False

                Me.figsetColorArea.Visible = False
                Me.figSetMask.Visible = False
                Me.btnMaskClear.Visible = False

            Case 1  'ダイナミック
                Me.grpMask.Visible = True
                Me.rdDynamicMask.Enabled = True
                Me.rdStaticMask.Enabled = True

                Me.grpDynMask.Visible = True
                Me.colorsetMaskMake.Visible = False

                Me.grpShowSet.Visible = True
                Me.grpStaticMask.Visible = False
                Me.grpMaskSetting.Visible = False
                Me.pnlFreeHandEdit.Visible = False
                Me.figsetColorArea.Visible = False

                Me.figSetMask.Visible = False
                Me.btnMaskClear.Visible = False

                ' コンボボックスの項目リスト作成
                Me.MakeDynFigureList(Me.get_UnitDataN("DynUnitNo"), Me.vscDynImageNum)

            Case 2  'スタティック、任意図形
                Me.grpMask.Visible = True
                Me.rdDynamicMask.Enabled = True
                Me.rdStaticMask.Enabled = True

                Me.grpDynMask.Visible = False
                Me.colorsetMaskMake.Visible = True

                Me.grpShowSet.Visible = True
                Me.grpStaticMask.Visible = True
                Me.grpStaticMask.Height = 250
                Me.grpManualSet.Visible = True
                ' figsetColorArea is shared with mode 4. Here it is moved into the manual-set
                ' group with no image window, whereas mode 4 moves it onto the tab page and binds
                ' it to imgMain.
                Me.grpManualSet.Controls.Add(Me.figsetColorArea)
                Me.figsetColorArea.Location = New System.Drawing.Point(3, 25)
                Me.figsetColorArea.FigureMax = 1
                If (Me.figsetColorArea.DataIdentNum_Figure <> 1) Then
                    Me.figsetColorArea.DataIdentNum_Figure = 1
                End If
                Me.figsetColorArea.DataIdent = "MaskSetting"
                Me.figsetColorArea.DeleteDisable = True
                Me.figsetColorArea.OrNotEnabled = False
                Me.figsetColorArea.ImageWindow = Nothing
                Me.grpStaticImgMask.Visible = False
                Me.grpMaskSetting.Location = New System.Drawing.Point(13, 330)
                Me.grpMaskSetting.Visible = True
                Me.pnlFreeHandEdit.Visible = False

                Me.figsetColorArea.Visible = True
                Me.figSetMask.Visible = False
                ' flag 0 is what figsetColorArea_ModeChanged checks before switching between modes
                ' 2 and 4.
                flag = 0 'NormalEdit
                Me.btnMaskClear.Visible = True
                Me.btnMaskClear.Location = New System.Drawing.Point(260, 510)

            Case 3 'スタティック、画像
                Me.grpMask.Visible = True
                Me.rdDynamicMask.Enabled = True
                Me.rdStaticMask.Enabled = True

                Me.grpDynMask.Visible = False
                Me.colorsetMaskMake.Visible = False

                Me.grpShowSet.Visible = True
                Me.grpStaticMask.Visible = True
                Me.grpStaticMask.Height = 155
                Me.grpManualSet.Visible = False
                Me.grpStaticImgMask.Visible = True
                Me.figsetColorArea.Visible = False
                Me.figSetMask.Visible = False
                Me.grpMaskSetting.Visible = True
                Me.grpMaskSetting.Location = New System.Drawing.Point(13, 240)
                Me.pnlFreeHandEdit.Visible = False

                Me.btnMaskClear.Visible = True
                Me.btnMaskClear.Location = New System.Drawing.Point(260, 425)
                ' Mode 3 rebuilds the static figure list from the stored StaticUnitNo each time it
                ' is entered.
                Me.MakeStaticFigureList(Me.get_UnitDataN("StaticUnitNo"), Me.vscStaticImageNum)

            Case 4 ' 'スタティック、画像 / カラー抽出アイコンをManualでイメージに設定するとき

                Me.grpMask.Visible = False
                Me.grpDynMask.Visible = False
                Me.colorsetMaskMake.Visible = False
                Me.grpShowSet.Visible = True
                Me.grpStaticMask.Visible = False
                Me.grpMaskSetting.Visible = False
                Me.pnlFreeHandEdit.Visible = False

                Me.figSetMask.Visible = False

                'デフォルトカラーエリア設定用図形指定
                Me.tcNormal.TabPages(3).Controls.Add(Me.figsetColorArea)
                Me.figsetColorArea.Location = New System.Drawing.Point(13, 15)

                Me.figsetColorArea.FigureMax = 1
                If (Me.figsetColorArea.DataIdentNum_Figure <> 1) Then
                    Me.figsetColorArea.DataIdentNum_Figure = 1
                End If
                Me.figsetColorArea.DataIdent = "MaskSetting"
                Me.figsetColorArea.DeleteDisable = True
                Me.figsetColorArea.OrNotEnabled = False
                Me.figsetColorArea.ImageWindow = Me.imgMain

                Me.btnMaskClear.Visible = False

            Case 5  'フリーハンド色抽出エディット中
                Me.grpMask.Visible = False
                Me.grpDynMask.Visible = False
                Me.colorsetMaskMake.Visible = False
                Me.grpShowSet.Visible = True
                Me.grpStaticMask.Visible = False
                Me.grpMaskSetting.Visible = False
                Me.pnlFreeHandEdit.Visible = False
                Me.figsetColorArea.Visible = False
                Me.figSetMask.Visible = True
                Me.btnMaskClear.Visible = False

                ' Mode 5 is the only case that shows figSetMask and puts it into edit mode.
                Me.figSetMask.SwitchEditMode()

            Case 6  ' Freehand Finish

                Me.grpMask.Visible = False
                Me.grpDynMask.Visible = False
                Me.colorsetMaskMake.Visible = False
                Me.grpShowSet.Visible = False
                Me.grpStaticMask.Visible = False
                Me.grpMaskSetting.Visible = False
                Me.pnlFreeHandEdit.Visible = True
                Me.figsetColorArea.Visible = False
                Me.figSetMask.Visible = False
                Me.btnMaskClear.Visible = False


        End Select

    End Sub

    'マスク図形のクリア
    Private Sub ClearMaskSeedFigure()
        ' Seven zeroed words, so the header is 0 and every other word is 0.
        Dim fig(6) As Integer

        fig(0) = 0
        Me.figSetMask.SetFigureData(fig)
        ' The cleared figure is written both to figSetMask and to unit figure slot 2 so the
        ' control and unit data stay in step. Undo and the mask settings group are disabled
        ' because nothing is left to act on.
        SetUnitFigure(Me.unitNo, 2, fig)
        Me.btnMaskUndo.Enabled = False
        Me.grpMaskSetting.Enabled = False

    End Sub
    '任意図形モードのマスク図形追加
    Private Function AddMaskSeedFigure(ByRef fig() As Integer) As Integer
        ' Returns -1 when the first figure would be an erase figure. Returns 0 when eight figures
        ' already exist, and also on success, since that path reaches End Function without a
        ' Return.
        Dim nfigCount As Integer
        Dim nOldPoints As Integer
        Dim mngdata(8) As Integer
        Dim oldfig() As Integer
        Dim newfig() As Integer
        Dim iLoop As Integer

        nfigCount = Me.figSetMask.FigCount

        If (nfigCount = 8) Then
            Return 0
        End If

        ' ADD 2015.04.01 修正No.29 1-4 Start 
        ' 登録機能の場合、先頭図形が抹消図形ならエラーメッセージを表示する
        If (nfigCount = 0 AndAlso Me.rdDeleteNOT.Checked) Then
            MessageDialog.Show(GetText("ErrorMessageMask"), GetText("ErrorTitle"))
            Return -1
        End If
        ' ADD 2015.04.01 修正No.29 1-4 End

        mngdata(0) = &H10018
        mngdata(1) = &H2002C
        mngdata(2) = &H30040
        mngdata(3) = &H40054
        mngdata(4) = &H50068
        mngdata(5) = &H6007C
        mngdata(6) = &H70090
        mngdata(7) = &H800A4

        ReDim oldfig(0)
        Me.figSetMask.GetFigureData(oldfig)

        ' Each figure takes five words after the header. With two figures, nOldPoints is 11,
        ' newfig gets indices 0 to 15, words 1 to 10 are copied and the new figure goes into 11 to
        ' 15.
        nOldPoints = nfigCount * 5 + 1
        ReDim newfig(nOldPoints + 4)

        newfig(0) = mngdata(nfigCount)

        For iLoop = 1 To nOldPoints - 1
            newfig(iLoop) = oldfig(iLoop)
        Next

        ' When rdDeleteNOT is checked, the first word of the new figure has 65536 added. The same
        ' radio blocks it as the first figure above.
        If (Me.rdDeleteNOT.Checked = True) Then
            newfig(nOldPoints) = fig(1) + 65536
        Else
            newfig(nOldPoints) = fig(1)
        End If

        newfig(nOldPoints + 1) = fig(2)
        newfig(nOldPoints + 2) = fig(3)
        newfig(nOldPoints + 3) = fig(4)
        newfig(nOldPoints + 4) = fig(5)

        Me.figSetMask.SetFigureData(newfig)
        SetUnitFigure(Me.unitNo, 2, newfig)

    End Function


    'マスク図形削減関数
    Private Sub ReduceMaskSeedFigure(ByVal allFlg As Boolean)

        Dim i, nOldPoints As Integer
        Dim mngdata(8) As Integer
        Dim oldfig() As Integer
        Dim newfig() As Integer

        ' Sets the figure data number of figSetMask to 2 before reading its count. This matches
        ' the unit figure slot 2 written below.
        Me.figSetMask.DataIdentNum_Figure = 2

        Dim nfigCount As Integer = Me.figSetMask.FigCount
        If (nfigCount = 0) Then
            Exit Sub
        End If

        If (nfigCount = 1) Or (allFlg = True) Then
            ' マスククリア
            Dim dummy As Double = Me.get_UnitDataN("ClearMask")
            '２枚あるときには２枚目のマスク図形をコピーしない
            Call ClearMaskSeedFigure()
            Exit Sub
        End If

        mngdata(0) = &H10018
        mngdata(1) = &H2002C
        mngdata(2) = &H30040
        mngdata(3) = &H40054
        mngdata(4) = &H50068
        mngdata(5) = &H6007C
        mngdata(6) = &H70090
        mngdata(7) = &H800A4

        ReDim oldfig(0)
        Me.figSetMask.GetFigureData(oldfig)

        ' With three figures, nOldPoints is 15, newfig gets indices 0 to 10, words 1 to 10 are
        ' kept and the header becomes mngdata(1), the two-figure header.
        nOldPoints = nfigCount * 5
        ReDim newfig(nOldPoints - 5)

        newfig(0) = mngdata(nfigCount - 2)

        For i = 1 To nOldPoints - 5
            newfig(i) = oldfig(i)
        Next
        Me.figSetMask.SetFigureData(newfig)
        SetUnitFigure(Me.unitNo, 2, newfig)

    End Sub

    ' マスク抽出カラーエリアの選択
    Private Sub colorsetMaskMake_ColorExtracted(ByVal sender As Object, ByVal e As System.EventArgs) Handles colorsetMaskMake.ColorExtracted

        Dim myFig() As Integer
        Dim ret As Integer
        ReDim myFig(0)

        ' Takes the colour-extracted figure as a seed and appends it to the mask. MakeStaticMask
        ' is read only when the add returns 0, which covers both success and the full case.
        Me.colorsetMaskMake.GetFigureColor(myFig)
        '図形追加　マスク用にカラーエリアを追加
        ret = AddMaskSeedFigure(myFig)
        If ret = 0 Then
            Dim pDummy As Double = Me.get_UnitDataN("MakeStaticMask")
        End If

        ' Freehand controls and the image refresh run whatever the add returned, including the -1
        ' error.
        Call FreeHandEnabled()

        Me.imgMain.Refresh()

    End Sub


    ''' <summary>
    ''' Shared by both figure controls. Entering enable mode returns to the any-figure layout (mode
    ''' 2), and entering edit mode with flag 0 switches to on-image editing (mode 4). Both depend on
    ''' flag being 0 or 1.
    ''' </summary>
    Private Sub figsetColorArea_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figSetMask.ModeChanged, figsetColorArea.ModeChanged

        If (e.Mode = FigEditMode.MODE_ENABLE) Then
            ' The image sub number follows the selected tab when editing ends and switches to the
            ' mask sub number while editing, so imgMain draws the matching layer.
            Me.imgMain.subNo = GetSubNo(Me.tcNormal.SelectedIndex)
            If (flag = 0 Or flag = 1) Then
                Me.DrawFigureFlag = False
                If (flag = 1) Then
                    Call FreeHandEnabled()
                End If
                Call ChangeMaskEditMode(2)  'スタティック、任意図形
            End If
        ElseIf (e.Mode = FigEditMode.MODE_EDIT) Then
            If ((flag = 0 Or flag = 1)) Then
                Me.DrawFigureFlag = True
                Me.imgMain.subNo = GetMaskSubNo()
                If (flag = 0) Then
                    Call ChangeMaskEditMode(4)
                End If
            End If
        End If
        Me.imgMain.Refresh()

    End Sub
    'マスクモード（ダイナミック、スタティック）が切り換わったときの処理
    Private Sub rdStaticMask_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdStaticMask.CheckedChanged, rdDynamicMask.CheckedChanged
        'ダイナミッククリック時
        If (Me.rdDynamicMask.Checked = True) Then
            Me.set_UnitDataN("maskType", 1)
            ' Choosing dynamic unsets the static source unit (-1) and clears the seed figures.
            ' Choosing static unsets the dynamic source unit and keeps the seed figures.
            Me.set_UnitDataN("StaticUnitNo", -1)
            Me.ucbStaticMaskUnit.ItemNo = Me.get_UnitDataN("StaticUnitNo")
            Call ClearMaskSeedFigure()
            ChangeMaskEditMode(1)
            ' スタティッククリック時
        Else
            Me.set_UnitDataN("maskType", 0)
            Me.set_UnitDataN("DynUnitNo", -1)
            Me.ucbDynMaskUnit.ItemNo = Me.get_UnitDataN("DynUnitNo")
            ' If neither static sub-option is checked, maskType and DynUnitNo are still written
            ' but the layout is not changed.
            If (Me.rdAnyMask.Checked = True) Then
                Me.set_UnitDataN("staticMaskType", 0)
                ChangeMaskEditMode(2)
            ElseIf (Me.rdImgMask.Checked = True) Then
                Me.set_UnitDataN("staticMaskType", 1)
                ChangeMaskEditMode(3)
            End If
        End If
        Me.imgMain.Refresh()

    End Sub


    ''' <summary>
    ''' Any-figure mode unsets the static source unit and keeps the seed figures. Image mode keeps
    ''' the source unit, rebuilds its figure list and clears the seed figures before showing the
    ''' image layout.
    ''' </summary>
    Private Sub rdAnyMask_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdAnyMask.CheckedChanged, rdImgMask.CheckedChanged
        If (Me.rdAnyMask.Checked = True) Then
            Me.set_UnitDataN("staticMaskType", 0)
            Me.set_UnitDataN("StaticUnitNo", -1)
            Me.ucbStaticMaskUnit.ItemNo = Me.get_UnitDataN("StaticUnitNo")
            ChangeMaskEditMode(2)
        Else
            Me.set_UnitDataN("staticMaskType", 1)
            Call MakeStaticFigureList(Me.get_UnitDataN("StaticUnitNo"), Me.vscStaticImageNum)
            Call ClearMaskSeedFigure()
            ChangeMaskEditMode(3)
        End If
        Me.imgMain.Refresh()

    End Sub

End Class
