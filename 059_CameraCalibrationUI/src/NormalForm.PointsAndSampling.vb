' Runs the point and sampling pages of a camera-calibration form. The point and sampling list
' views are kept in step with indexed unit-data entries: point i is stored under keys ending in
' its two-digit index, and "pointNum" and "operatePointNo" hold the count and the current
' selection. The user adds points by clicking the image and edits them through a PointSetting
' dialog. The dialog's results come back through the gpointX, gpointY, gActualX and gActualY
' fields. Calibration is requested by writing a mode code to "tmpCalcCalibPara" and reading
' "calcCalibPara" back. The bInit and selectDlgFlag fields stop handlers from running before
' initialization or while a dialog is open.
Imports FZ_CustomControl
Imports FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Only figure slots 0, 2, 5 and 7 are handled. For these the edited figure is first checked
    ''' against the unit's stored copy, then the unit is told to update its model for that slot.
    ''' </summary>
    Private Sub figSetArea_FigureChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles figSetArea.FigureChanged
        If figSetArea.DataIdentNum_Figure = 0 Or figSetArea.DataIdentNum_Figure = 2 Or figSetArea.DataIdentNum_Figure = 5 Or figSetArea.DataIdentNum_Figure = 7 Then
            CheckFigureRegister(figSetArea.DataIdentNum_Figure, figSetArea, GetText("ErrRegModelMessage"))
            SetUnitData("updateModel", figSetArea.DataIdentNum_Figure)
        End If
    End Sub

    ''' <summary>
    ''' Static mode hands the image window back to the figure control and turns through display off.
    ''' Any other mode turns through display back on only when thrFrzDisp is set, then runs the
    ''' edit-finished handler with the same arguments.
    ''' </summary>
    Private Sub figSetArea_ModeChanged(ByVal sender As System.Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figSetArea.ModeChanged
        If e.Mode = FigEditMode.Static Then
            figSetArea.ImageWindow = imgMain
            imgMain.throughDisp = False
            imgMain.Refresh()
        Else
            If thrFrzDisp = True Then
                imgMain.throughDisp = True
            End If
            figSetArea_EditFinished(sender, e)
        End If
    End Sub

    '========================================================================================
    '   機能      : 図形をユニット内のデータに上書きするか確認処理
    '========================================================================================
    Private Sub CheckFigureRegister(ByVal figureNo As Integer, ByRef figsetTarget As FZ_CustomControl.FigureSetControl, _
                                    ByVal message As String)
        ' The figure kind comes from the unit only; the control's own kind is not read. Element 0
        ' of each buffer carries a size in its low 16 bits, and that size decides how far the
        ' comparison runs.
        Dim nkind As Integer
        Dim dataFig(), dataTmp() As Integer

        ReDim dataFig(0)
        figsetTarget.GetFigureData(dataFig)
        ReDim dataTmp(0)
        GetUnitFigure(figureNo, nkind, dataTmp)

        Dim nSize, nSizeTmp As Integer
        Dim isEqual As Boolean

        isEqual = True
        ' The high 16 bits of the first word are masked off. Buffers whose sizes differ are
        ' treated as different without comparing any contents.
        nSize = dataFig(0) And &HFFFF
        nSizeTmp = dataTmp(0) And &HFFFF
        If nSize = nSizeTmp Then
            Dim iCnt As Integer
            ' The loop compares Ceiling(size / 4) Integer words, counting four size units per
            ' word. For example, a size of 18 gives Ceiling(4.5) = 5 words, indices 0 to 4.
            For iCnt = 0 To Math.Ceiling(nSizeTmp / 4) - 1
                If dataFig(iCnt) <> dataTmp(iCnt) Then
                    isEqual = False
                    Exit For
                End If
            Next
        Else
            isEqual = False
        End If


        ' On any difference the control is overwritten with the unit's figure kind and data, so
        ' the unit copy wins. The caller's message is then shown.
        If isEqual = False Then
            figsetTarget.FigureKind = nkind
            figsetTarget.SetFigureData(dataTmp)
            MessageDialog.Show(message, GetText("ErrMsgTitle"), MessageBoxButtons.OK)
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the point list from unit data. Column 1 holds the camera (X,Y) and column 2 the
    ''' real (X,Y), each with four decimals. A pointNum of zero or less leaves the list empty and
    ''' only refreshes the buttons.
    ''' </summary>
    Private Sub GetDataPoint()
        lstPointSet.Items.Clear()

        Dim lstVwItem As ListViewItem
        Dim i As Integer
        Dim pointNum As Integer
        pointNum = UnitDataN("pointNum")
        If pointNum <= 0 Then
            PointRefreshUISetting()
            Return
        End If

        With lstPointSet
            .BeginUpdate()
            For i = 0 To pointNum - 1
                lstVwItem = New ListViewItem
                lstVwItem.SubItems.Add("(" + Format(UnitDataN("pointCameraX_" & Format(i, "00")), "0.0000") + "," + Format(UnitDataN("pointCameraY_" & Format(i, "00")), "0.0000") + ")")
                lstVwItem.SubItems.Add("(" + Format(UnitDataN("pointRealX_" & Format(i, "00")), "0.0000") + "," + Format(UnitDataN("pointRealY_" & Format(i, "00")), "0.0000") + ")")
                .Items.Add(lstVwItem)
                ' The item text is set after Add. Index i matches the new row because the list was
                ' cleared first.
                .Items(i).Text = i
            Next
            .EndUpdate()
        End With

        ' Buttons are refreshed before the selection is restored. operatePointNo is selected only
        ' when it falls inside 0 to pointNum - 1, so -1 leaves no row selected.
        PointRefreshUISetting()
        Dim operatePointNo As Integer
        operatePointNo = UnitDataN("operatePointNo")
        If operatePointNo >= 0 And operatePointNo < pointNum Then
            lstPointSet.Items(operatePointNo).Focused = True
            lstPointSet.Items(operatePointNo).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' The row is not removed locally. The focused index is written to "operatePointNo",
    ''' "deletePoint" is written to the unit, and the list is rebuilt from unit data afterwards.
    ''' </summary>
    Private Sub btnDeletePoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeletePoint.Click
        If lstPointSet.Items.Count = 0 Or bInit = False Then Exit Sub
        Dim ItemNo As Integer
        ItemNo = lstPointSet.FocusedItem.Index()
        UnitDataN("operatePointNo") = ItemNo
        UnitDataN("deletePoint") = 0
        ' With one row left, "initialPoint" is written and the selection becomes -1. Otherwise the
        ' selection keeps the same index, or moves to the new last row when the last row was
        ' deleted: with 5 rows and row 4 deleted, operatePointNo becomes 3.
        If lstPointSet.Items.Count = 1 Then
            UnitDataN("initialPoint") = 0
            UnitDataN("operatePointNo") = -1
        ElseIf lstPointSet.Items.Count > 1 Then
            If ItemNo >= lstPointSet.Items.Count - 1 Then
                UnitDataN("operatePointNo") = lstPointSet.Items.Count - 2
            Else
                UnitDataN("operatePointNo") = ItemNo
            End If
        End If

        GetDataPoint()
        PointRefreshUISetting()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Writes mode 0 to "tmpCalcCalibPara", then reads "calcCalibPara". A value of 0 refreshes the
    ''' calibration message and numeric values; any other value shows the error dialog.
    ''' </summary>
    Private Sub btnMakeCalibPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeCalibPoint.Click
        If bInit = False Then
            Exit Sub
        End If
        SetUnitData("tmpCalcCalibPara", 0)
        Dim per As Double
        per = UnitDataN("calcCalibPara")
        If per = 0 Then
            RefreshMakeCalibMessage(0)
            RefreshNumericCalibration()
        Else
            MessageDialog.Show(GetText("ErrMakeCalibMessage"), GetText("ErrMsgTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' A click adds a point only when all of these hold: the form is initialized, no point dialog
    ''' is open, either editable flag allows it, the point tab is active, and the list is below
    ''' MAX_POINT.
    ''' </summary>
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseDown

        If bInit = False Then
            Exit Sub
        End If

        If selectDlgFlag = True Then
            Exit Sub
        End If

        If isEditableParam("pointSetting") = False And isEditableParam("allEditable") = False Then
            Exit Sub
        End If

        Dim nTabNo As Integer
        nTabNo = tcNormal.SelectedIndex

        If nTabNo <> eTABKIND.KIND_POINT Then
            Exit Sub
        End If

        With lstPointSet
            If .Items.Count >= MAX_POINT Then
                lblPintMemo.Text = GetText("PointClickErr")
                Exit Sub
            Else
                lblPintMemo.Text = GetText("PointClickMes")
            End If
        End With

        Dim operatePointNo As Integer
        Dim ptOrig As Point
        ' The mouse position in control coordinates is converted to an image position by
        ' GetLawPoint before it is stored.
        ptOrig = imgMain.GetLawPoint(e.X, e.Y)
        With lstPointSet
            ' The new point is written at index Items.Count and pointNum is raised before the
            ' dialog opens, so the image refresh can already include it. The previous
            ' operatePointNo is kept so a cancel can restore it.
            UnitDataN("pointCameraX_" & Format(.Items.Count, "00")) = ptOrig.X
            UnitDataN("pointCameraY_" & Format(.Items.Count, "00")) = ptOrig.Y
            UnitDataN("pointRealX_" & Format(.Items.Count, "00")) = 0
            UnitDataN("pointRealY_" & Format(.Items.Count, "00")) = 0
            operatePointNo = UnitDataN("operatePointNo")
            UnitDataN("operatePointNo") = .Items.Count
            UnitDataN("pointNum") = .Items.Count + 1
        End With
        Me.imgMain.Refresh()

        ' The dialog opens at the clicked position with real values 0 and POS_MAX as both limits.
        ' On OK its results are read from the shared g fields.
        selectDlg = New PointSetting(Me, ptOrig.X, ptOrig.Y, 0, 0, POS_MAX, POS_MAX)
        selectDlgFlag = True
        If selectDlg.ShowDialog() = DialogResult.OK Then

            Dim lstVwItem As ListViewItem
            lstVwItem = New ListViewItem
            With lstPointSet
                ' Items.Count still equals the new point's index here because the list row is only
                ' added further down.
                UnitDataN("pointCameraX_" & Format(.Items.Count, "00")) = gpointX
                UnitDataN("pointCameraY_" & Format(.Items.Count, "00")) = gpointY
                UnitDataN("pointRealX_" & Format(.Items.Count, "00")) = gActualX
                UnitDataN("pointRealY_" & Format(.Items.Count, "00")) = gActualY

                lstVwItem.SubItems.Add(("(" + Format(gpointX, "0.0000").ToString(ci) + "," + Format(gpointY, "0.0000").ToString(ci) + ")").ToString())
                lstVwItem.SubItems.Add(("(" + Format(gActualX, "0.0000").ToString(ci) + "," + Format(gActualY, "0.0000").ToString(ci) + ")").ToString())
                .Items.Add(lstVwItem)
                .Items(.Items.Count - 1).Text = .Items.Count - 1
                ' Any earlier focus is cleared so that only the new last row ends up focused and
                ' selected.
                If .Items.Count > 1 AndAlso Not lstPointSet.FocusedItem Is Nothing Then
                    Dim nNo As Integer
                    nNo = .FocusedItem.Index
                    .Items(nNo).Focused = False
                    .Items(nNo).Selected = False
                End If
                .Items(.Items.Count - 1).Focused = True
                .Items(.Items.Count - 1).Selected = True
            End With
        Else
            ' On cancel the provisional entry is zeroed, and pointNum and operatePointNo go back
            ' to their values from before the click.
            With lstPointSet
                UnitDataN("pointCameraX_" & Format(.Items.Count, "00")) = 0
                UnitDataN("pointCameraY_" & Format(.Items.Count, "00")) = 0
                UnitDataN("pointRealX_" & Format(.Items.Count, "00")) = 0
                UnitDataN("pointRealY_" & Format(.Items.Count, "00")) = 0
                UnitDataN("operatePointNo") = operatePointNo
                UnitDataN("pointNum") = .Items.Count
                If Not IsNothing(.FocusedItem) Then
                    .Items(.FocusedItem.Index).Focused = True
                    .Items(.FocusedItem.Index).Selected = True
                End If
            End With
        End If

        ' The dialog is disposed and the flag cleared only after both branches, which re-enables
        ' clicks and the edit button.
        selectDlg.Dispose()
        selectDlg = Nothing

        selectDlgFlag = False

        PointRefreshUISetting()
        Me.imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Reads the focused row's current values back from the list text rather than from unit data.
    ''' Parentheses are stripped, then Val converts the text before and after the comma. For
    ''' example, "(12.5000,3.0000)" gives 12.5 and 3.
    ''' </summary>
    Private Sub btnEditPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEditPoint.Click
        If bInit = False Then
            Exit Sub
        End If

        If selectDlgFlag = True Then
            Exit Sub
        End If

        With lstPointSet
            If .Items.Count <= 0 Then Exit Sub
        End With

        Try
            Dim ItemNo As Integer
            ItemNo = lstPointSet.FocusedItem.Index()
            Dim posX, posY, addX, addY As Double
            Dim valLst1, valret1 As String
            posX = 0
            posY = 0
            addX = 0
            addY = 0
            valLst1 = lstPointSet.Items(ItemNo).SubItems(1).Text.Replace("(", "")
            valret1 = valLst1.Replace(")", "")
            posX = Val(valret1.Substring(0, InStr(valret1, ",") - 1))
            posY = Val(valret1.Substring(InStr(valret1, ","), valret1.Length - InStr(valret1, ",")))
            valLst1 = lstPointSet.Items(ItemNo).SubItems(2).Text.Replace("(", "")
            valret1 = valLst1.Replace(")", "")
            addX = Val(valret1.Substring(0, InStr(valret1, ",") - 1))
            addY = Val(valret1.Substring(InStr(valret1, ","), valret1.Length - InStr(valret1, ",")))

            selectDlg = New PointSetting(Me, posX, posY, addX, addY, POS_MAX, POS_MAX)
            selectDlgFlag = True
            If selectDlg.ShowDialog() = DialogResult.OK Then
                Try
                    UnitDataN("pointCameraX_" & Format(ItemNo, "00")) = gpointX
                    UnitDataN("pointCameraY_" & Format(ItemNo, "00")) = gpointY
                    UnitDataN("pointRealX_" & Format(ItemNo, "00")) = gActualX
                    UnitDataN("pointRealY_" & Format(ItemNo, "00")) = gActualY

                    lstPointSet.Items(ItemNo).SubItems(1).Text = ("(" + Format(gpointX, "0.0000").ToString(ci) + "," + Format(gpointY, "0.0000").ToString(ci) + ")").ToString()
                    lstPointSet.Items(ItemNo).SubItems(2).Text = ("(" + Format(gActualX, "0.0000").ToString(ci) + "," + Format(gActualY, "0.0000").ToString(ci) + ")").ToString()
                Catch ex As Exception
                End Try
            Else
                ' On cancel the unit entry is rewritten from the values parsed from the row. These
                ' were shown with four decimals before the dialog opened.
                UnitDataN("pointCameraX_" & Format(ItemNo, "00")) = posX
                UnitDataN("pointCameraY_" & Format(ItemNo, "00")) = posY
                UnitDataN("pointRealX_" & Format(ItemNo, "00")) = addX
                UnitDataN("pointRealY_" & Format(ItemNo, "00")) = addY
                Me.imgMain.Refresh()
            End If

            selectDlg.Dispose()
            selectDlg = Nothing

            selectDlgFlag = False

            With lstPointSet
                ' Whether the dialog was accepted or cancelled, the edited row is focused and
                ' selected again so it stays the current point.
                .Items(ItemNo).Focused = True
                .Items(ItemNo).Selected = True
            End With
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' After a Yes confirmation the list is emptied and "initialPoint" is written to the unit. A No
    ''' answer leaves everything unchanged.
    ''' </summary>
    Private Sub btnClearPoint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClearPoint.Click
        If MessageDialog.Show(GetText("ClearAlertMessage"), GetText("EditAlertTitle"), Windows.Forms.MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then Exit Sub
        lstPointSet.Items.Clear()
        UnitDataN("initialPoint") = 0

        Me.imgMain.Refresh()
        PointRefreshUISetting()
    End Sub

    ''' <summary>
    ''' Only a single selected row with a focused item updates "operatePointNo", so clearing or
    ''' multi-selecting keeps the previous value.
    ''' </summary>
    Private Sub lstPointSet_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lstPointSet.SelectedIndexChanged
        If lstPointSet.Items.Count = 0 Or bInit = False Then Exit Sub

        If lstPointSet.FocusedItem IsNot Nothing Then
            If lstPointSet.SelectedIndices.Count = 1 And lstPointSet.FocusedItem.Index >= 0 Then
                UnitDataN("operatePointNo") = lstPointSet.FocusedItem.Index
                PointRefreshUISetting()
                Me.imgMain.Refresh()
            End If
        End If
    End Sub

    ''' <summary>
    ''' The timer only repaints the image on each tick.
    ''' </summary>
    Private Sub tmrCalibCursor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCalibCursor.Tick
        Me.imgMain.Refresh()

    End Sub

    ''' <summary>
    ''' Calibration needs at least two points. Edit and delete need rows, a unit selection other
    ''' than -1 and a focused row. Clear needs any row. The memo switches to the limit message at
    ''' MAX_POINT.
    ''' </summary>
    Private Sub PointRefreshUISetting()

        If lstPointSet.Items.Count < 2 Then
            btnMakeCalibPoint.Enabled = False
        Else
            btnMakeCalibPoint.Enabled = True
        End If

        If lstPointSet.Items.Count > 0 Then
            btnEditPoint.Enabled = (CInt(UnitDataN("operatePointNo")) <> -1) And lstPointSet.FocusedItem IsNot Nothing
            btnDeletePoint.Enabled = (CInt(UnitDataN("operatePointNo")) <> -1) And lstPointSet.FocusedItem IsNot Nothing
            btnClearPoint.Enabled = True
        Else
            btnEditPoint.Enabled = False
            btnDeletePoint.Enabled = False
            btnClearPoint.Enabled = False
        End If

        If lstPointSet.Items.Count >= MAX_POINT Then
            lblPintMemo.Text = GetText("PointClickErr")
        Else
            lblPintMemo.Text = GetText("PointClickMes")
        End If

    End Sub

    ''' <summary>
    ''' Index 3 of cmbOrigin shows the camera and change inputs with their labels; every other index
    ''' hides all eight controls.
    ''' </summary>
    Private Sub cmbOriginPoint_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbOrigin.SelectedIndexChanged
        If cmbOrigin.SelectedIndex = 3 Then
            lblCameraX.Visible = True
            lblCameraY.Visible = True
            lblChangeX.Visible = True
            lblChangeY.Visible = True
            numCameraX.Visible = True
            numCameraY.Visible = True
            numChangeX.Visible = True
            numChangeY.Visible = True
        Else
            lblCameraX.Visible = False
            lblCameraY.Visible = False
            lblChangeX.Visible = False
            lblChangeY.Visible = False
            numCameraX.Visible = False
            numCameraY.Visible = False
            numChangeX.Visible = False
            numChangeY.Visible = False
        End If
    End Sub

    Private Sub btnMakeCalibValue_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeCalibValue.Click
        SetUnitData("tmpCalcCalibPara", 1)
        Dim per As Double
        per = UnitDataN("calcCalibPara")
        If per = 0 Then
            RefreshMakeCalibMessage(1)
            RefreshNumericCalibration()
        Else
            MessageDialog.Show(GetText("ErrMakeCalibMessage"), GetText("ErrMsgTitle"), MessageBoxButtons.OK)
        End If
    End Sub

    ''' <summary>
    ''' In one-dimension mode both the X and Y selectors are enabled. Otherwise only the Y controls
    ''' are disabled and the X controls are left as they were. The sampling list is then rebuilt
    ''' like the point list, from sampling and real positions.
    ''' </summary>
    Private Sub GetDataSampling()
        If UnitDataN("samplingMode") = eSAMPLINGMODE.SAMPLINGMODE_ONEDIMENSION Then
            cmbUnitSelectX.Enabled = True
            btnModelX.Enabled = True
            btnRegionX.Enabled = True
            cmbUnitSelectY.Enabled = True
            btnModelY.Enabled = True
            btnRegionY.Enabled = True
        Else
            cmbUnitSelectY.Enabled = False
            btnModelY.Enabled = False
            btnRegionY.Enabled = False
        End If
        lstSamplingSet.Items.Clear()

        Dim lstVwItem As ListViewItem
        Dim pointNum As Integer
        pointNum = UnitDataN("samplingPointNum")
        ' With no sampling points the method returns before the sampling buttons are touched, so
        ' they keep their earlier state.
        If pointNum <= 0 Then
            Exit Sub
        End If
        Dim i As Integer
        With lstSamplingSet
            .BeginUpdate()
            For i = 0 To pointNum - 1
                lstVwItem = New ListViewItem
                lstVwItem.SubItems.Add("(" + Format(UnitDataN("samplingPositionX_" & Format(i, "00")), "0.0000") + "," + Format(UnitDataN("samplingPositionY_" & Format(i, "00")), "0.0000") + ")")
                lstVwItem.SubItems.Add("(" + Format(UnitDataN("realPositionX_" & Format(i, "00")), "0.0000") + "," + Format(UnitDataN("realPositionY_" & Format(i, "00")), "0.0000") + ")")
                .Items.Add(lstVwItem)
                .Items(i).Text = i
            Next
            .EndUpdate()
        End With
        ' Edit and delete need at least one row; sampling calibration needs at least two.
        If lstSamplingSet.Items.Count > 0 Then
            btnEditSampling.Enabled = True
            btnDeleteSampling.Enabled = True
        Else
            btnEditSampling.Enabled = False
            btnDeleteSampling.Enabled = False
        End If

        If lstSamplingSet.Items.Count > 1 Then
            btnMakeCalibSampling.Enabled = True
        Else
            btnMakeCalibSampling.Enabled = False
        End If

        Dim operateSamplingNo As Integer

        operateSamplingNo = UnitDataN("operateSamplingNo")
        ' The stored sampling selection is restored only when it lies inside 0 to pointNum - 1.
        If operateSamplingNo >= 0 And operateSamplingNo < pointNum Then
            lstSamplingSet.Items(operateSamplingNo).Focused = True
            lstSamplingSet.Items(operateSamplingNo).Selected = True
        End If

    End Sub

    ''' <summary>
    ''' Both sampling-mode radio buttons run the same two refresh calls.
    ''' </summary>
    Private Sub samplingEditFigureDiff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rioSamplingModeDiff.CheckedChanged
        SamplingRefreshUISetting()
        DispSetSamplingRefresh()
    End Sub

    Private Sub samplingEditFigureSame_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rioSamplingModeSame.CheckedChanged
        SamplingRefreshUISetting()
        DispSetSamplingRefresh()
    End Sub

    ''' <summary>
    ''' Reads a unit number from the item text. An optional leading "*" is skipped and the digits
    ''' before the first "." are converted: "*12.Name" gives startPos 1 and startPosLen 3, so
    ''' Substring(1, 2) is "12". Text with no "." or with "." first stores -1.
    ''' </summary>
    Private Sub cmbUnitSelectX_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitSelectX.SelectedIndexChanged
        Dim startPosLen As Integer
        Dim startPos As Integer = 0
        Dim strValue As String

        strValue = cmbUnitSelectX.SelectedItem.ToString()
        If strValue.Substring(0, 1) <> "*" Then
            startPos = 0
        Else
            startPos = 1
        End If
        startPosLen = InStr(strValue, ".") - 1
        If startPosLen > 0 Then
            UnitDataN("samplingUnitX") = CInt(strValue.Substring(startPos, startPosLen - startPos))
        Else
            UnitDataN("samplingUnitX") = -1
        End If

        SamplingRefreshUISetting()

    End Sub

    ''' <summary>
    ''' Parses the Y unit the same way as the X selector and stores it in "samplingUnitY".
    ''' </summary>
    Private Sub cmbUnitSelectY_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbUnitSelectY.SelectedIndexChanged
        Dim startPosLen As Integer
        Dim startPos As Integer = 0
        Dim strValue As String

        strValue = cmbUnitSelectY.SelectedItem.ToString()
        If strValue.Substring(0, 1) <> "*" Then
            startPos = 0
        Else
            startPos = 1
        End If
        startPosLen = InStr(strValue, ".") - 1
        If startPosLen > 0 Then
            UnitDataN("samplingUnitY") = CInt(strValue.Substring(startPos, startPosLen - startPos))
        Else
            UnitDataN("samplingUnitY") = -1
        End If

        SamplingRefreshUISetting()

    End Sub

    ''' <summary>
    ''' Deletes by the same unit protocol as points, using "deleteSampling", "initialSampling" and
    ''' "operateSamplingNo", then rebuilds the list from unit data.
    ''' </summary>
    Private Sub btnDeleteSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDeleteSampling.Click
        If lstSamplingSet.Items.Count = 0 Or bInit = False Then Exit Sub
        Dim ItemNo As Integer
        ItemNo = lstSamplingSet.FocusedItem.Index()
        UnitDataN("operateSamplingNo") = ItemNo
        UnitDataN("deleteSampling") = 0
        If lstSamplingSet.Items.Count = 1 Then
            UnitDataN("initialSampling") = 0
            UnitDataN("operateSamplingNo") = -1
        ElseIf lstSamplingSet.Items.Count > 1 Then
            If ItemNo >= lstSamplingSet.Items.Count - 1 Then
                UnitDataN("operateSamplingNo") = lstSamplingSet.Items.Count - 2
            Else
                UnitDataN("operateSamplingNo") = ItemNo
            End If
        End If

        GetDataSampling()
        SamplingRefreshUISetting()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Same request as the point and value buttons, with mode 2 written to "tmpCalcCalibPara".
    ''' </summary>
    Private Sub btnMakeCalibSampling_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeCalibSampling.Click
        If bInit = False Then
            Exit Sub
        End If
        SetUnitData("tmpCalcCalibPara", 2)
        Dim per As Double
        per = UnitDataN("calcCalibPara")
        If per = 0 Then
            RefreshMakeCalibMessage(2)
            RefreshNumericCalibration()
        Else
            MessageDialog.Show(GetText("ErrMakeCalibMessage"), GetText("ErrMsgTitle"), MessageBoxButtons.OK)
        End If
    End Sub

End Class
