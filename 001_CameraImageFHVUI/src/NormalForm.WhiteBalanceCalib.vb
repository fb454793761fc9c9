' Handles the white balance and calibration settings of the form for the current camera. Values
' are read from and written to unit data under a key name followed by iCameraNo, through
' UnitDataN, UnitDataS and SetUnitData. Calibration points are kept as rows of lstPointSet. Rows
' are added by clicking imgMain, changed or removed with the edit and delete buttons, and joined
' into one comma string when the calibration is made. UpdateCalibPara then reads the results back.
' Most handlers do nothing until bInit is set, and tmrCalibCursor keeps imgMain redrawing so that
' the point crosshairs stay visible.
Imports ProcItemForm
Imports LightSettingControl
Imports FHV_LightSettingControl
Imports LensSettingControl
Imports FHV_LensSettingControl
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Lays out the page selected in tcNormal. Pages 2 and 4 move the shared grpLenSet3 onto
    ''' themselves, and page 2 also refreshes the white balance label. Page 1 hides the group and
    ''' places lbcLineBright according to the light mode and the light type. Any other page index
    ''' changes nothing.
    ''' </summary>
    Private Sub DispCommonParam()
        Dim i As Integer = tcNormal.SelectedIndex

        If (i = 2) Then
            UpdateWhiteBalanceState()
            lblDensityComment1.Visible = False
            lblAreaComment1.Text = GetText("AreaComment1")
            lblAreaComment2.Text = GetText("AreaComment2")
            grpLenSet3.Height = 82
            ' A WinForms control has only one parent, so adding grpLenSet3 here takes it off
            ' whichever page held it before.
            tcNormal.TabPages(i).Controls.Add(grpLenSet3)
            grpLenSet3.Visible = True
        ElseIf (i = 4) Then
            lblDensityComment1.Visible = False
            lblAreaComment1.Text = GetText("AreaComment1")
            lblAreaComment2.Text = GetText("AreaComment2")
            grpLenSet3.Height = 82
            tcNormal.TabPages(i).Controls.Add(grpLenSet3)
            grpLenSet3.Visible = True
        ElseIf (i = 1) Then
            ' Only light modes 0 and 1 change the layout. Any other stored value leaves the page
            ' as it was.
            lightMode = CInt(Me.UnitDataN("lightMode" + iCameraNo.ToString))

            If (lightMode = 0) Then
                Select Case lightTypeName(iCameraNo)
                    Case "FL-MD90MC", "FL-MD180MC"
                        grpLenSet3.Visible = False
                        lbcLineBright.Location = New System.Drawing.Point(13, 481)
                    Case Else
                        grpLenSet3.Visible = False
                        lbcLineBright.Location = New System.Drawing.Point(13, 295)
                End Select
            End If

            If (lightMode = 1) Then
                Select Case lightTypeName(iCameraNo)
                    Case "FHV-LTM-MC"
                        grpLenSet3.Visible = False
                        lbcLineBright.Location = New System.Drawing.Point(13, 390)
                    Case "FHV-LTM-R", "FHV-LTM-W", "FHV-LTM-IR"
                        grpLenSet3.Visible = False
                        lbcLineBright.Location = New System.Drawing.Point(13, 312)
                    Case Else
                        grpLenSet3.Visible = False
                        lbcLineBright.Location = New System.Drawing.Point(13, 312)
                End Select
            End If
        End If
    End Sub

    ''' <summary>
    ''' Stores the chosen light mode for this camera, reloads the data and redoes the layout. The
    ''' store must come first, because DispCommonParam reads lightMode back from unit data.
    ''' </summary>
    Private Sub cmbBoxLightMode_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbBoxLightMode.SelectedIndexChanged
        Select Case cmbBoxLightMode.SelectedIndex
            Case 0
                Me.UnitDataN("lightMode" & iCameraNo) = 0
                ' The bounds 0 To 0 run the body once, so only lightTypeName(0) is filled.
                For i As Integer = 0 To 0
                    lightTypeName(i) = GetOutsideLightTypeName(i)
                Next
            Case 1
                Me.UnitDataN("lightMode" & iCameraNo) = 1
                For i As Integer = 0 To 0
                    lightTypeName(i) = GetInternalLightTypeName(i)
                Next
        End Select

        DataLoad()
        DispCommonParam()
    End Sub

    Private Sub btnWhiteAutoSet_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWhiteAutoSet.Click
        If Not bInit Then Return

        ' After 1 is written to autoWhiteBalance, the gains are read back from whiteBalance and
        ' shown on the three sliders.
        Me.UnitDataN("autoWhiteBalance" & iCameraNo) = 1

        Dim whiteBalance As String
        whiteBalance = Me.UnitDataS("whiteBalance" & iCameraNo)

        Dim splitWhite() As String
        splitWhite = Split(whiteBalance, ",")
        ' Only a value with exactly three fields is applied. For example, "1.2,1,0.9" sets red to
        ' 1.2, green to 1 and blue to 0.9. Any other field count leaves the sliders unchanged, and
        ' a field that is not a number makes Double.Parse throw.
        If splitWhite.Length = 3 Then
            sldRed.Measurement = Double.Parse(splitWhite(0), ci)
            sldGleen.Measurement = Double.Parse(splitWhite(1), ci)
            sldBlue.Measurement = Double.Parse(splitWhite(2), ci)
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three sliders. It rebuilds the whole "R,G,B" string with the ci
    ''' culture, so moving one slider rewrites all three gains. It then refreshes imgMain so the new
    ''' balance can be seen.
    ''' </summary>
    Private Sub sldWhiteBalance_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sldRed.ValueChanged, sldGleen.ValueChanged, sldBlue.ValueChanged
        If Not bInit Then Return

        Dim whiteBalance As String
        whiteBalance = sldRed.Measurement.ToString(ci) + ","
        whiteBalance += sldGleen.Measurement.ToString(ci) + ","
        whiteBalance += sldBlue.Measurement.ToString(ci)

        Me.UnitDataS("whiteBalance" & iCameraNo) = whiteBalance
        imgMain.Refresh()
    End Sub

    Private Sub tmrWhiteBalance_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrWhiteBalance.Tick
        ' Static keeps the last shown state between ticks. Starting at 1 makes the first tick with
        ' 0, -1, -2 or -3 set the label.
        Static whiteBalance_bitFlag As Integer = 1
        Dim whiteBalanceState As Integer

        ' The states 0, -1, -2 and -3 each map to a message. Any other value leaves the label text
        ' alone, but it still becomes the stored state, so the label is not checked again until
        ' the state changes.
        whiteBalanceState = Me.UnitDataN("checkWhiteBalance" & iCameraNo)

        ' The label is rewritten only when the state changes.
        If whiteBalance_bitFlag <> whiteBalanceState Then
            If whiteBalanceState = 0 Then
                lblAutoSetting.Text = GetText("AutoSetPossible")
            ElseIf whiteBalanceState = -1 Then
                lblAutoSetting.Text = GetText("AutoSetBright")
            ElseIf whiteBalanceState = -2 Then
                lblAutoSetting.Text = GetText("AutoSetDark")
            ElseIf whiteBalanceState = -3 Then
                lblAutoSetting.Text = GetText("AutoSetError")
            End If
            whiteBalance_bitFlag = whiteBalanceState
        End If
    End Sub

    ''' <summary>
    ''' Uses the same state-to-message mapping as the timer, but writes the label every time.
    ''' Because DispCommonParam calls it when page 2 is shown, the label is correct at once instead
    ''' of waiting for a tick with a changed state.
    ''' </summary>
    Private Sub UpdateWhiteBalanceState()
        Dim whiteBalanceState As Integer
        whiteBalanceState = Me.UnitDataN("checkWhiteBalance" & iCameraNo)

        If whiteBalanceState = 0 Then
            lblAutoSetting.Text = GetText("AutoSetPossible")
        ElseIf whiteBalanceState = -1 Then
            lblAutoSetting.Text = GetText("AutoSetBright")
        ElseIf whiteBalanceState = -2 Then
            lblAutoSetting.Text = GetText("AutoSetDark")
        ElseIf whiteBalanceState = -3 Then
            lblAutoSetting.Text = GetText("AutoSetError")
        End If
    End Sub

    ''' <summary>
    ''' One handler serves all three mode buttons. Every switch clears the list and sets
    ''' samplingPointNum to 0, so points from one mode are not carried into another.
    ''' </summary>
    Private Sub rdoPoint_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) _
    Handles rdoPoint.CheckedChanged, rdoVal.CheckedChanged, rdoSampling.CheckedChanged
        If Not bInit Then Return

        lstPointSet.Items.Clear()
        Me.UnitDataN("samplingPointNum") = 0

        If rdoPoint.Checked = True Then
            grpPointSet.TitleText = GetText("PointAppointment")
            lblPintMemo.Visible = True
            btnDelete.Visible = True
            btnEdit.Visible = True
            lstPointSet.Visible = True
            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False

            btnModel.Visible = False
            btnRegion.Visible = False
            btnSampling.Visible = False

            ' The list was just cleared, so these checks disable the make, edit and delete
            ' buttons. Making a calibration needs at least two rows.
            If lstPointSet.Items.Count < 2 Then
                btnMakeCalib.Enabled = False
            Else
                btnMakeCalib.Enabled = True
            End If

            If lstPointSet.Items.Count > 0 Then
                btnEdit.Enabled = True
                btnDelete.Enabled = True
            Else
                btnEdit.Enabled = False
                btnDelete.Enabled = False
            End If

            ' In point mode the 100 ms timer keeps refreshing imgMain so the crosshairs are
            ' redrawn. operateSamplingNo is -1 in point and value modes and 0 in sampling mode.
            tmrCalibCursor.Interval = 100
            tmrCalibCursor.Enabled = True
            Me.UnitDataN("operateSamplingNo") = -1
        ElseIf rdoVal.Checked = True Then
            grpPointSet.TitleText = GetText("ValueAppointment")
            lblPintMemo.Visible = False
            btnDelete.Visible = False
            btnEdit.Visible = False
            lstPointSet.Visible = False
            lblPoint.Visible = True
            lblOriginPoint.Visible = True
            lblBai.Visible = True
            cmbPoint.Visible = True
            cmbOriginPoint.Visible = True
            numBai.Visible = True

            btnModel.Visible = False
            btnRegion.Visible = False
            btnSampling.Visible = False

            ' Value mode takes no listed points, so the make button is always enabled here.
            btnMakeCalib.Enabled = True
            tmrCalibCursor.Enabled = False
            Me.UnitDataN("operateSamplingNo") = -1
        Else
            grpPointSet.TitleText = GetText("Sampling")
            lblPintMemo.Visible = False
            btnDelete.Visible = True
            btnEdit.Visible = True
            lstPointSet.Visible = True
            lblPoint.Visible = False
            lblOriginPoint.Visible = False
            lblBai.Visible = False
            cmbPoint.Visible = False
            cmbOriginPoint.Visible = False
            numBai.Visible = False

            btnModel.Visible = True
            btnRegion.Visible = True
            btnSampling.Visible = True

            CheckSamplingFase()

            tmrCalibCursor.Enabled = False
            Me.UnitDataN("operateSamplingNo") = 0
        End If
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            If lstPointSet.Items.Count = 0 Or Not bInit Then Return

            Dim ListItemNo As Integer

            ' If no row has focus, FocusedItem is Nothing and this line throws. The Catch swallows
            ' it, and the button updates after the Try still run.
            ListItemNo = lstPointSet.FocusedItem.Index

            ' In sampling mode, unit data is given the row index before deleteSampling is read.
            If rdoSampling.Checked = True Then
                Me.UnitDataN("operateSamplingNo") = ListItemNo
                Dim temp As Double
                temp = Me.UnitDataN("deleteSampling")
            End If

            lstPointSet.Items.RemoveAt(ListItemNo)

            Dim i As Integer
            ' The first column holds each row's index, so the rows after the removed one are
            ' renumbered. For example, with rows 0, 1 and 2, deleting row 1 relabels old row 2 as
            ' "1".
            For i = ListItemNo To lstPointSet.Items.Count - 1
                lstPointSet.Items(i).Text = i
            Next

            If lstPointSet.Items.Count > 0 Then
                ' The selection stays at the same index, or moves to the new last row when the
                ' last row was removed. For example, deleting row 2 of 3 selects row 1.
                If ListItemNo >= lstPointSet.Items.Count Then
                    lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
                    lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True
                Else
                    lstPointSet.Items(ListItemNo).Selected = True
                    lstPointSet.Items(ListItemNo).Focused = True
                End If
            End If
        Catch ex As Exception
        End Try

        ' These updates sit outside the Try, so they run even when the delete failed.
        If rdoSampling.Checked = True Then CheckSamplingFase()

        If lstPointSet.Items.Count < 2 Then
            btnMakeCalib.Enabled = False
        Else
            btnMakeCalib.Enabled = True
        End If

        If lstPointSet.Items.Count = 0 Then
            btnEdit.Enabled = False
            btnDelete.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' In point or sampling mode, the rows are sent as the row count followed by each pixel pair
    ''' and real pair, with the parentheses removed by Mid. For example, rows "(10,20)" "(1,2)" and
    ''' "(30,40)" "(3,4)" give "2,10,20,1,2,30,40,3,4". In value mode the two combo indexes and
    ''' numBai are sent instead. A nonzero result from SetUnitData shows a failure message.
    ''' </summary>
    Private Sub btnMakeCalib_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMakeCalib.Click
        If Not bInit Then Return
        Dim i As Integer

        If rdoPoint.Checked = True Or rdoSampling.Checked = True Then
            Dim calibPoint As String
            calibPoint = lstPointSet.Items.Count

            For i = 0 To lstPointSet.Items.Count - 1
                Dim strTemp As String
                strTemp = lstPointSet.Items(i).SubItems(1).Text
                calibPoint += "," + Mid(strTemp, 2, strTemp.Length - 2)
                strTemp = lstPointSet.Items(i).SubItems(2).Text
                calibPoint += "," + Mid(strTemp, 2, strTemp.Length - 2)
            Next

            If Me.SetUnitData("calibSpecifyingPoint" + iCameraNo.ToString, calibPoint) <> 0 Then
                MessageDialog.Show(GetText("FailedCalib"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        ElseIf rdoVal.Checked = True Then
            Dim calibPara As String
            calibPara = cmbPoint.SelectedIndex.ToString + "," + cmbOriginPoint.SelectedIndex.ToString + "," + numBai.Value.ToString(ci)

            If Me.SetUnitData("calibParameterInput" + iCameraNo.ToString, calibPara) <> 0 Then
                MessageDialog.Show(GetText("FailedCalib"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
            End If
        End If
        ' Runs after either branch, even after a failure, so the labels always show the values
        ' currently stored.
        UpdateCalibPara()
    End Sub

    ''' <summary>
    ''' A click adds a point only when the form is initialised, top tab 0 is showing, the parameter
    ''' is editable, page 3 is selected, point mode is on and fewer than 3 rows exist. This limits
    ''' the list to 3 points.
    ''' </summary>
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseDown
        If Not bInit Then Return
        If tabTop.SelectedIndex <> 0 Then Return
        If Not (isEditableParam("calibParameter" + iCameraNo.ToString) Or isEditableParam("allEditable")) Then Return

        With lstPointSet
            If .Items.Count >= 3 Or tcNormal.SelectedIndex <> 3 Or rdoPoint.Checked = False Then Return

            ' The handler is detached while the modal dialog is open, so another click cannot open
            ' a second dialog. It is attached again further down.
            RemoveHandler imgMain.MouseDown, AddressOf imgMain_MouseDown

            Dim pp As Point = imgMain.GetLawPoint(e.X, e.Y)
            ' The dialog is held in the selectDlg field so that DrawCalibCursor can draw the
            ' dialog's current point while it is open. The clicked image position is passed in as
            ' the starting pixel point.
            selectDlg = New PointSetting(Me, pp.X, pp.Y, 0, 0, 9999.9999, 9999.9999)

            If selectDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                Dim pointItem As New ListViewItem
                ' Each row keeps its index in the first column, "(x,y)" pixel coordinates in
                ' sub-item 1 and "(x,y)" real coordinates in sub-item 2. btnMakeCalib, btnEdit and
                ' DrawCalibCursor all parse this format.
                pointItem.SubItems.Add("(" + gpointX.ToString(ci) + "," + gpointY.ToString(ci) + ")")
                pointItem.SubItems.Add("(" + gActualX.ToString(ci) + "," + gActualY.ToString(ci) + ")")

                btnEdit.Enabled = True
                btnDelete.Enabled = True

                .Items.Add(pointItem)
                .Items(.Items.Count - 1).Text = .Items.Count - 1

                If lstPointSet.Items.Count < 2 Then
                    btnMakeCalib.Enabled = False
                Else
                    btnMakeCalib.Enabled = True
                End If

                .Items(.Items.Count - 1).Selected = True
                .Items(.Items.Count - 1).Focused = True
            Else
                If Not IsNothing(.FocusedItem) Then
                    .Items(.FocusedItem.Index).Selected = True
                    .Items(.FocusedItem.Index).Focused = True
                End If
            End If

            ' Once selectDlg is cleared, DrawCalibCursor goes back to drawing every listed point.
            selectDlg.Dispose()
            selectDlg = Nothing
            AddHandler imgMain.MouseDown, AddressOf imgMain_MouseDown
        End With

    End Sub

    ''' <summary>
    ''' Edits the focused row, in point or sampling mode, on page 3. Any exception, such as no
    ''' focused row, is swallowed, and the row is then left unchanged.
    ''' </summary>
    Private Sub btnEdit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEdit.Click
        If Not bInit Then Return

        Dim i As Integer

        With lstPointSet
            If .Items.Count <= 0 _
                Or tcNormal.SelectedIndex <> 3 _
                Or (rdoPoint.Checked = False And rdoSampling.Checked = False) Then Return
            Try
                i = lstPointSet.FocusedItem.Index

                Dim x1, y1, x2, y2 As Double
                Dim strTemp, strArrange As String
                x1 = 0 : y1 = 0
                x2 = 0 : y2 = 0

                ' Both coordinate pairs are parsed by removing the parentheses and splitting at
                ' the first comma, which InStr finds as a 1-based position. For "(12.5,40)", the
                ' text becomes "12.5,40" and InStr returns 5, giving x "12.5" and y "40". Val
                ' always reads '.' as the decimal point.
                strTemp = lstPointSet.Items(i).SubItems(1).Text.Replace("(", "")
                strArrange = strTemp.Replace(")", "")
                x1 = Val(strArrange.Substring(0, InStr(strArrange, ",") - 1))
                y1 = Val(strArrange.Substring(InStr(strArrange, ","), strArrange.Length - InStr(strArrange, ",")))

                strTemp = lstPointSet.Items(i).SubItems(2).Text.Replace("(", "")
                strArrange = strTemp.Replace(")", "")
                x2 = Val(strArrange.Substring(0, InStr(strArrange, ",") - 1))
                y2 = Val(strArrange.Substring(InStr(strArrange, ","), strArrange.Length - InStr(strArrange, ",")))

                If rdoPoint.Checked = True Then
                    ' Point mode reopens PointSetting filled with the row's pixel and real pairs.
                    selectDlg = New PointSetting(Me, x1, y1, x2, y2, 9999.9999, 9999.9999)

                    If selectDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Try
                            lstPointSet.Items(i).SubItems(1).Text = "(" + gpointX.ToString(ci) + "," + gpointY.ToString(ci) + ")"
                            lstPointSet.Items(i).SubItems(2).Text = "(" + gActualX.ToString(ci) + "," + gActualY.ToString(ci) + ")"

                            If lstPointSet.Items.Count < 2 Then
                                btnMakeCalib.Enabled = False
                            Else
                                btnMakeCalib.Enabled = True
                            End If
                        Catch ex As Exception
                        End Try
                    End If

                    selectDlg.Dispose()
                    selectDlg = Nothing
                Else
                    ' Sampling mode fills the dialog with only the real position. On OK it writes
                    ' the row index and the new real position to unit data, then rebuilds the row
                    ' from unit data, so the row shows the values the unit holds.
                    Dim samplingDlg As New Sampling

                    samplingDlg.Owner = Me
                    samplingDlg.positionX = x2
                    samplingDlg.positionY = y2

                    If samplingDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then

                        Me.UnitDataN("operateSamplingNo") = lstPointSet.FocusedItem.Index
                        Me.UnitDataN("realPositionX") = samplingDlg.positionX
                        Me.UnitDataN("realPositionY") = samplingDlg.positionY

                        lstPointSet.Items(i).SubItems(1).Text = "(" + Me.UnitDataN("samplingPositionX").ToString(ci) + "," + Me.UnitDataN("samplingPositionY").ToString(ci) + ")"
                        lstPointSet.Items(i).SubItems(2).Text = "(" + Me.UnitDataN("realPositionX").ToString(ci) + "," + Me.UnitDataN("realPositionY").ToString(ci) + ")"

                    End If
                    samplingDlg.Dispose()

                    CheckSamplingFase()
                End If

                ' The edited row is reselected so that a following edit or delete acts on the same
                ' row.
                .Items(i).Selected = True
                .Items(i).Focused = True

            Catch ex As Exception
            End Try
        End With
    End Sub


    Private Sub tmrCalibCursor_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCalibCursor.Tick
        imgMain.Refresh()
    End Sub

    Private Sub imgMain_DisplayUpdate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles imgMain.DisplayUpdate
        ' Crosshairs are drawn only on page 3 in point mode.
        If tcNormal.SelectedIndex = 3 And rdoPoint.Checked = True Then
            DrawCalibCursor()
        End If
    End Sub

    ''' <summary>
    ''' Draws crosshairs 20 pixels wide, 10 to each side. While the dialog is open only the dialog's
    ''' point is drawn; otherwise every listed pixel point is drawn. For example, "(100,50)" gives
    ''' lines from (90,50) to (110,50) and from (100,40) to (100,60). Rows whose text does not split
    ''' into two fields are skipped.
    ''' </summary>
    Private Sub DrawCalibCursor()
        'キャリブのカーソル表示する。

        If rdoPoint.Checked = True Then
            Dim pointX, pointY As Double
            Dim pointArray() As String

            If Not IsNothing(selectDlg) Then
                pointX = selectDlg.stdPoint.PositionX
                pointY = selectDlg.stdPoint.PositionY

                imgMain.DrawLine(pointX - 10, pointY, pointX + 10, pointY)
                imgMain.DrawLine(pointX, pointY - 10, pointX, pointY + 10)
            Else
                For i As Integer = 0 To lstPointSet.Items.Count - 1
                    Dim polyPoint As String
                    polyPoint = lstPointSet.Items(i).SubItems(1).Text

                    pointArray = Split(Mid(polyPoint, 2, polyPoint.Length - 2), ",")

                    If pointArray.Length = 2 Then
                        pointX = Double.Parse(pointArray(0), ci)
                        pointY = Double.Parse(pointArray(1), ci)

                        imgMain.DrawLine(pointX - 10, pointY, pointX + 10, pointY)
                        imgMain.DrawLine(pointX, pointY - 10, pointX, pointY + 10)
                    End If
                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows calibParameter only when it has six fields, one per label from A to F. It then shows
    ''' the first field of calibView only when that value has two fields. Any other field count
    ''' leaves the labels as they were.
    ''' </summary>
    Private Sub UpdateCalibPara()
        Dim calibPara() As String
        Dim calibPoint As String

        calibPoint = Me.UnitDataS("calibParameter" + iCameraNo.ToString)
        calibPara = Split(calibPoint, ",")

        If calibPara.Length = 6 Then
            lblCalibAVal.Text = calibPara(0)
            lblCalibBVal.Text = calibPara(1)
            lblCalibCVal.Text = calibPara(2)
            lblCalibDVal.Text = calibPara(3)
            lblCalibEVal.Text = calibPara(4)
            lblCalibFVal.Text = calibPara(5)
        End If

        calibPoint = Me.UnitDataS("calibView" + iCameraNo.ToString)
        calibPara = Split(calibPoint, ",")

        If calibPara.Length = 2 Then
            lblSiya.Text = calibPara(0)
        End If
    End Sub

    ''' <summary>
    ''' Moves figSetArea onto TabPage5 and hides the calibration groups, which this method does not
    ''' show again. It then resets operateSamplingNo and sets DataIdentNum_Figure before switching
    ''' figSetArea into edit mode.
    ''' </summary>
    Private Sub btnModel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnModel.Click
        TabPage5.Controls.Add(figSetArea)
        figSetArea.Visible = True

        GroupPanel6.Visible = False
        grpCalib.Visible = False
        grpPointSet.Visible = False

        Me.UnitDataN("operateSamplingNo") = -1

        figSetArea.DataIdentNum_Figure = 10

        figSetArea.SwitchEditMode()
    End Sub
End Class
