' Manages the calibration tab and the camera parameter limits of the form. Each calibration point
' is a row in lstPointSet holding its index as text, an image point "(x,y)" and an actual point
' "(x,y)". Mouse clicks on imgMain and the edit and delete buttons create or change these rows.
' btnMakeCalib_Click joins them into one comma string for SetUnitData, and UpdateCalibPara then
' shows the resulting values in labels. UpdateParamRange and LoadPartial parse range strings from
' UnitDataS, with groups split by "/" and fields by ",", to set control limits and enabled states;
' they detach handlers or set StopChangeEvent first so these programmatic changes do not fire
' change events.
Imports FZ_CustomControl
Imports System.Globalization

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " Settings Eventhandler"

    ''' <summary>
    ''' Removes the focused point row and renumbers the rows after it, so each row's Text stays
    ''' equal to its index; deleting row 1 of rows "0","1","2" leaves rows "0","1". If FocusedItem
    ''' is Nothing or a unit call throws, the exception is caught and the list is left as it was,
    ''' but the button states below are still recomputed.
    ''' </summary>
    Private Sub btnDelete_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles btnDelete.Click
        Dim ix As Integer
        Dim index As Integer
        Dim ret As Double

        Try
            If lstPointSet.Items.Count = 0 Then Exit Sub
            If bInit = False Then Exit Sub
            index = lstPointSet.FocusedItem.Index
            If rdoSampling.Checked Then
                ' The sample number is set before deleteSampling is read, so that access refers to
                ' this row.
                UnitDataN("operateSamplingNo") = index
                ret = UnitDataN("deleteSampling")
            End If
            lstPointSet.Items.RemoveAt(index)
            ' Only rows from the removed position onward shift down by one, so only they need new
            ' text.
            For ix = index To lstPointSet.Items.Count - 1

                lstPointSet.Items(ix).Text = CStr(ix)

            Next
            ' Selection moves to the row that took the deleted row's place, or to the new last row
            ' when the last row was deleted.
            If lstPointSet.Items.Count > 0 Then
                If index >= lstPointSet.Items.Count Then
                    lstPointSet.Items(lstPointSet.Items.Count - 1).Selected = True
                    lstPointSet.Items(lstPointSet.Items.Count - 1).Focused = True
                Else
                    lstPointSet.Items(index).Selected = True
                    lstPointSet.Items(index).Focused = True
                End If
            End If
        Catch ex As Exception

        End Try
        ' Runs outside the Try block, so the sampling check and button states are updated even
        ' after a caught exception.
        If rdoSampling.Checked = True Then
            CheckSamplingFase()
        End If
        ' A calibration needs at least two points, so the make button is disabled below two rows.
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
    ''' In point or sampling mode, builds "count,x1,y1,ax1,ay1,..." from the rows; rows
    ''' "(10,20)"/"(1.5,2)" and "(30,40)"/"(3,4)" give "2,10,20,1.5,2,30,40,3,4". In value mode,
    ''' sends the two combo indices and numBai instead. A nonzero result from SetUnitData shows the
    ''' FailedCalib message.
    ''' </summary>
    Private Sub btnMakeCalib_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles btnMakeCalib.Click
        Dim ix As Integer
        Dim str As String

        If bInit = False Then Exit Sub

        If rdoPoint.Checked = True Or rdoSampling.Checked = True Then
            str = CStr(lstPointSet.Items.Count)
            For ix = 0 To lstPointSet.Items.Count - 1

                Dim point As String = lstPointSet.Items(ix).SubItems(1).Text
                ' Mid from position 2 with length minus 2 drops the surrounding parentheses:
                ' "(10,20)" becomes "10,20".
                str += "," & Mid(point, 2, point.Length - 2)

                point = lstPointSet.Items(ix).SubItems(2).Text
                str += "," & Mid(point, 2, point.Length - 2)

            Next
            If SetUnitData("calibSpecifyingPoint", str) <> 0 Then
                MessageDialog.Show(GetText("FailedCalib"), _
                                   GetText("MsgboxTitle"), _
                                   MessageBoxButtons.OK)
            End If
        ElseIf rdoVal.Checked = True Then
            ' Value mode uses the combo positions as indices, and numBai is formatted with ci so
            ' the decimal separator does not depend on the user's culture.
            str = CStr(cmbPoint.SelectedIndex) & "," _
                & CStr(cmbOriginPoint.SelectedIndex) & "," _
                & numBai.Value.ToString(ci)
            If SetUnitData("calibParameterInput", str) <> 0 Then
                MessageDialog.Show(GetText("FailedCalib"), _
                                   GetText("MsgboxTitle"), _
                                   MessageBoxButtons.OK)
            End If
        End If
        ' Runs whether or not the calibration succeeded, so the labels always show the unit's
        ' current values.
        UpdateCalibPara()
    End Sub

    ''' <summary>
    ''' Adds a point only when calibration is editable, the form is initialized, the selected tab
    ''' index is a valid camera index equal to CALIBRATION_INDEX, fewer than three rows exist and
    ''' point mode is on. The dialog returns its results through gpointX, gpointY, gActualX and
    ''' gActualY.
    ''' </summary>
    Private Sub imgMain_MouseDown( _
            ByVal sender As Object, _
            ByVal e As System.Windows.Forms.MouseEventArgs) _
            Handles imgMain.MouseDown
        Dim point As Point
        Dim camInd As Integer
        Dim itm As ListViewItem
        With lstPointSet
            If Not (isEditableParam("calibParameter") _
                    Or isEditableParam("allEditable")) Then
                Exit Sub
            End If
            If bInit = False Then Exit Sub
            camInd = tcNormal.SelectedIndex
            If camInd < 0 Or camInd >= maxCameraCount Then Exit Sub
            If .Items.Count >= 3 Then Exit Sub
            If tcNormal.SelectedIndex <> CALIBRATION_INDEX Then Exit Sub

            If rdoPoint.Checked = True Then
                ' The handler is detached while the modal dialog is open and re-attached after it
                ' closes, so clicks on the image cannot start a second dialog.
                RemoveHandler imgMain.MouseDown, AddressOf imgMain_MouseDown
                point = imgMain.GetLawPoint(e.X, e.Y)
                ' The clicked position from GetLawPoint is the starting image point and the actual
                ' point starts at 0,0; both limits are 9999.9999. selectDlg is a field so
                ' DrawCalibCursor can draw the dialog's current point while it is open.
                selectDlg = New PointSetting(Me, point.X, point.Y, 0, 0, 9999.9999, 9999.9999)
                If selectDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                    itm = New ListViewItem
                    itm.SubItems.Add(("(" & gpointX.ToString(ci) & "," & gpointY.ToString(ci) & ")"))
                    itm.SubItems.Add(("(" & gActualX.ToString(ci) & "," & gActualY.ToString(ci) & ")"))

                    btnEdit.Enabled = True
                    btnDelete.Enabled = True
                    .Items.Add(itm)
                    ' The new row's text is its index, the same numbering btnDelete_Click keeps
                    ' after removals.
                    .Items.Item(.Items.Count - 1).Text = (.Items.Count - 1).ToString
                    If lstPointSet.Items.Count < 2 Then
                        btnMakeCalib.Enabled = False
                    Else
                        btnMakeCalib.Enabled = True
                    End If

                    .Items.Item(.Items.Count - 1).Selected = True
                    .Items.Item(.Items.Count - 1).Focused = True

                Else
                    ' On cancel, the previously focused row is selected again, since the dialog
                    ' may have taken the selection.
                    If Not IsNothing(.FocusedItem) Then
                        .Items.Item(.FocusedItem.Index).Selected = True
                        .Items.Item(.FocusedItem.Index).Focused = True
                    End If
                End If
                selectDlg.Dispose()
                ' Clearing selectDlg makes DrawCalibCursor go back to drawing the stored rows.
                selectDlg = Nothing
                AddHandler imgMain.MouseDown, AddressOf imgMain_MouseDown
            End If

        End With
    End Sub

    ''' <summary>
    ''' Parses the focused row back into numbers and reopens the matching dialog. In point mode,
    ''' PointSetting edits both points. In sampling mode, Sampling edits only the actual position,
    ''' which is written to the unit; the row is then rebuilt from the unit's sampling and real
    ''' positions.
    ''' </summary>
    Private Sub btnEdit_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles btnEdit.Click
        Dim index As Integer
        Dim x As Double
        Dim y As Double
        Dim realX As Double
        Dim realY As Double
        Dim tmpstr1 As String
        Dim tmpstr2 As String
        If bInit = False Then Exit Sub
        With lstPointSet
            If .Items.Count <= 0 Then Exit Sub
            If tcNormal.SelectedIndex <> CALIBRATION_INDEX Then Exit Sub
            If rdoPoint.Checked = False And rdoSampling.Checked = False Then Exit Sub
            Try
                index = lstPointSet.FocusedItem.Index
                x = 0 : y = 0 : realX = 0 : realY = 0
                tmpstr1 = lstPointSet.Items(index).SubItems(1).Text.Replace("(", "")
                tmpstr2 = tmpstr1.Replace(")", "")
                ' InStr is 1-based, so for "12.5,30" the comma is at 5: Substring(0,4) gives
                ' "12.5" and Substring(5,2) gives "30". Val always reads "." as the decimal point,
                ' matching the ci-formatted text.
                x = Val(tmpstr2.Substring(0, InStr(tmpstr2, ",") - 1))
                y = Val(tmpstr2.Substring(InStr(tmpstr2, ","), tmpstr2.Length - InStr(tmpstr2, ",")))
                tmpstr1 = lstPointSet.Items(index).SubItems(2).Text.Replace("(", "")
                tmpstr2 = tmpstr1.Replace(")", "")
                realX = Val(tmpstr2.Substring(0, InStr(tmpstr2, ",") - 1))
                realY = Val(tmpstr2.Substring(InStr(tmpstr2, ","), tmpstr2.Length - InStr(tmpstr2, ",")))
                If rdoPoint.Checked Then
                    ' The dialog opens with the row's current values instead of zeros, using the
                    ' same 9999.9999 limits as when adding.
                    selectDlg = New PointSetting(Me, x, y, realX, realY, 9999.9999, 9999.9999)
                    If selectDlg.ShowDialog() = Windows.Forms.DialogResult.OK Then
                        Try
                            lstPointSet.Items(index).SubItems(1).Text = "(" & gpointX.ToString(ci) & "," & gpointY.ToString(ci) & ")"
                            lstPointSet.Items(index).SubItems(2).Text = "(" & gActualX.ToString(ci) & "," & gActualY.ToString(ci) & ")"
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
                    Dim sample As New Sampling
                    sample.Owner = Me
                    sample.positionX = realX
                    sample.positionY = realY
                    If sample.ShowDialog = Windows.Forms.DialogResult.OK Then
                        ' The sample number must be set before the positions, so the new real
                        ' position is applied to this row's sample.
                        UnitDataN("operateSamplingNo") = lstPointSet.FocusedItem.Index
                        UnitDataN("realPositionX") = sample.positionX
                        UnitDataN("realPositionY") = sample.positionY

                        ' Both cells are refilled from the unit's values after the write, not from
                        ' the dialog, so the row shows what the unit holds.
                        lstPointSet.Items(index).SubItems(1).Text = "(" & UnitDataN("samplingPositionX").ToString(ci) & "," & UnitDataN("samplingPositionY").ToString(ci) & ")"
                        lstPointSet.Items(index).SubItems(2).Text = "(" & UnitDataN("realPositionX").ToString(ci) & "," & UnitDataN("realPositionY").ToString(ci) & ")"

                    End If
                    sample.Dispose()
                    ' Called whether the sampling dialog was accepted or cancelled.
                    CheckSamplingFase()
                End If
                ' Restores the selection to the edited row after the dialog closes.
                .Items.Item(index).Selected = True
                .Items.Item(index).Focused = True
            Catch ex As Exception

            End Try

        End With
    End Sub

    ''' <summary>
    ''' Repaints the image on each tick so DisplayUpdate redraws the calibration crosses, including
    ''' the dialog's moving point.
    ''' </summary>
    Private Sub tmrCalibCursor_Tick( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles tmrCalibCursor.Tick
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Crosses are drawn only on the calibration tab in point mode.
    ''' </summary>
    Private Sub imgMain_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgMain.DisplayUpdate
        If tcNormal.SelectedIndex = CALIBRATION_INDEX And rdoPoint.Checked Then
            DrawCalibCursor()
        End If
    End Sub

    ''' <summary>
    ''' Draws a cross 20 units wide and high (plus and minus 10) at each point. While a PointSetting
    ''' dialog is open, only that dialog's current point is drawn, not the stored rows.
    ''' </summary>
    Private Sub DrawCalibCursor()
        If rdoPoint.Checked = True Then
            If Not IsNothing(selectDlg) Then
                Dim x As Double = CType(selectDlg.stdPoint, PointSetControl).PositionX
                Dim y As Double = CType(selectDlg.stdPoint, PointSetControl).PositionY
                imgMain.DrawLine(x - 10, y, _
                                 x + 10, y)
                imgMain.DrawLine(x, y - 10, _
                                 x, y + 10)
            Else
                For ix As Integer = 0 To lstPointSet.Items.Count - 1

                    Dim point As String = lstPointSet.Items(ix).SubItems(1).Text
                    ' Rows whose image text does not split into exactly two values are skipped
                    ' rather than drawn.
                    Dim elements As String() = Split(Mid(point, 2, point.Length - 2), ",")
                    If elements.Length = 2 Then
                        Dim x As Double = Double.Parse(elements(0), ci)
                        Dim y As Double = Double.Parse(elements(1), ci)
                        imgMain.DrawLine(x - 10, y, _
                                         x + 10, y)
                        imgMain.DrawLine(x, y - 10, _
                                         x, y + 10)
                    End If

                Next
            End If
        End If
    End Sub

    ''' <summary>
    ''' calibParameter must hold exactly six comma values for labels A to F, and calibView exactly
    ''' two, of which only the first is shown; any other count leaves the labels unchanged.
    ''' </summary>
    Private Sub UpdateCalibPara()
        Dim vals As String
        Dim elements As String()

        vals = UnitDataS("calibParameter")
        elements = Split(vals, ",")
        If elements.Length = 6 Then
            lblCalibAVal.Text = elements(0)
            lblCalibBVal.Text = elements(1)
            lblCalibCVal.Text = elements(2)
            lblCalibDVal.Text = elements(3)
            lblCalibEVal.Text = elements(4)
            lblCalibFVal.Text = elements(5)
        End If

        vals = UnitDataS("calibView")
        elements = Split(vals, ",")
        If elements.Length = 2 Then
            lblSiya.Text = elements(0)
        End If
    End Sub

    ''' <summary>
    ''' An empty "_name" string disables its control. For exposure and gain, fields 1 and 2 are the
    ''' minimum and maximum, and exposure field 3 sets shtSpdSmallChg. ValueChanged handlers are
    ''' detached while the limits and value are set, so these changes do not run the handlers.
    ''' </summary>
    Private Sub UpdateParamRange()
        Dim CanChange As Boolean
        Dim vals As String
        Dim elements As String()
        vals = UnitDataS("_exposureTime")
        If vals <> "" Then
            elements = vals.Split(",".ToCharArray)
            RemoveHandler numShutterSpeedDirect.ValueChanged, AddressOf numShutterSpeedDirect_ValueChanged
            numShutterSpeedDirect.MinValue = Double.Parse(elements(1), ci)
            numShutterSpeedDirect.MaxValue = Double.Parse(elements(2), ci)
            Dim tmpval As Double
            Try
                ' If reading exposureTime throws, 10000 is shown instead.
                tmpval = UnitDataN("exposureTime")
            Catch ex As Exception
                tmpval = 10000
            End Try
            numShutterSpeedDirect.Value = tmpval
            AddHandler numShutterSpeedDirect.ValueChanged, AddressOf numShutterSpeedDirect_ValueChanged
            shtSpdSmallChg = Integer.Parse(elements(3), ci)
            numShutterSpeedDirect.Enabled = True
        Else
            numShutterSpeedDirect.Enabled = False
        End If
        vals = UnitDataS("_gain")
        If vals <> "" Then
            elements = vals.Split(",".ToCharArray)
            RemoveHandler numCameraGain.ValueChanged, AddressOf numCameraGain_ValueChanged
            numCameraGain.MinValue = Double.Parse(elements(1), ci)
            numCameraGain.MaxValue = Double.Parse(elements(2), ci)
            numCameraGain.Value = UnitDataN("gain")
            AddHandler numCameraGain.ValueChanged, AddressOf numCameraGain_ValueChanged
            numCameraGain.Enabled = True
        Else
            numCameraGain.Enabled = False
        End If
        vals = UnitDataS("_reverse")
        CanChange = False
        If vals <> "" Then
            ' _reverse and _binning hold "/"-separated groups; reverse uses group 0 and binning
            ' group 1. In each, field 3 equal to "0" disables the control.
            elements = vals.Split("/".ToCharArray)
            Dim candata() As String
            candata = elements(0).Split(",".ToCharArray)
            If candata(3) <> "0" Then
                CanChange = True
            End If
        End If
        If CanChange Then
            chkReverseX.Enabled = True
        Else
            chkReverseX.Enabled = False
        End If
        vals = UnitDataS("_binning")
        Dim isEnable As Boolean = False
        If vals <> "" Then
            elements = vals.Split("/".ToCharArray)
            Dim canData() As String = elements(1).Split(",".ToCharArray)
            If canData(3) <> "0" Then
                isEnable = True
            End If
        End If
        If isEnable Then
            rdoBinnning1.Enabled = True
            rdoBinning2.Enabled = True
        Else
            rdoBinnning1.Enabled = False
            rdoBinning2.Enabled = False
        End If
        vals = UnitDataS("_whiteBalance")
        If vals <> "" Then
            elements = vals.Split("/".ToCharArray)
            Dim mins() As String = elements(0).Split(",".ToCharArray)
            sldWhiteBalanceR.MinValue = Double.Parse(mins(1), ci)
            sldWhiteBalanceR.MaxValue = Double.Parse(mins(2), ci)
            mins = elements(1).Split(",".ToCharArray)
            sldWhiteBalanceG.MinValue = Double.Parse(mins(1), ci)
            sldWhiteBalanceG.MaxValue = Double.Parse(mins(2), ci)
            mins = elements(2).Split(",".ToCharArray)
            sldWhiteBalanceB.MinValue = Double.Parse(mins(1), ci)
            sldWhiteBalanceB.MaxValue = Double.Parse(mins(2), ci)
            ' White balance is enabled only when every channel has a minimum of at least 0 and
            ' below its maximum. Each measurement is then clamped into range, so 300 with limits 0
            ' to 255 becomes 255, and -5 becomes 0.
            If 0 <= sldWhiteBalanceR.MinValue And _
                sldWhiteBalanceR.MinValue < sldWhiteBalanceR.MaxValue And _
                0 <= sldWhiteBalanceG.MinValue And _
                sldWhiteBalanceG.MinValue < sldWhiteBalanceG.MaxValue And _
                0 <= sldWhiteBalanceB.MinValue And _
                sldWhiteBalanceB.MinValue < sldWhiteBalanceB.MaxValue Then
                If Not (sldWhiteBalanceR.Measurement <= sldWhiteBalanceR.MaxValue) Then
                    sldWhiteBalanceR.Measurement = sldWhiteBalanceR.MaxValue
                End If
                If Not (sldWhiteBalanceR.Measurement >= sldWhiteBalanceR.MinValue) Then
                    sldWhiteBalanceR.Measurement = sldWhiteBalanceR.MinValue
                End If
                If Not (sldWhiteBalanceG.Measurement <= sldWhiteBalanceG.MaxValue) Then
                    sldWhiteBalanceG.Measurement = sldWhiteBalanceG.MaxValue
                End If
                If Not (sldWhiteBalanceG.Measurement >= sldWhiteBalanceG.MinValue) Then
                    sldWhiteBalanceG.Measurement = sldWhiteBalanceG.MinValue
                End If
                If Not (sldWhiteBalanceB.Measurement <= sldWhiteBalanceB.MaxValue) Then
                    sldWhiteBalanceB.Measurement = sldWhiteBalanceB.MaxValue
                End If
                If Not (sldWhiteBalanceB.Measurement >= sldWhiteBalanceB.MinValue) Then
                    sldWhiteBalanceB.Measurement = sldWhiteBalanceB.MinValue
                End If
                sldWhiteBalanceR.Enabled = True
                sldWhiteBalanceG.Enabled = True
                sldWhiteBalanceB.Enabled = True
                btnAutoWhiteBalance.Enabled = True
            Else
                sldWhiteBalanceR.Enabled = False
                sldWhiteBalanceG.Enabled = False
                sldWhiteBalanceB.Enabled = False
                btnAutoWhiteBalance.Enabled = False
            End If
        Else
            sldWhiteBalanceR.Enabled = False
            sldWhiteBalanceG.Enabled = False
            sldWhiteBalanceB.Enabled = False
            btnAutoWhiteBalance.Enabled = False
        End If
        ' In _partial, group 3 holds the start limits, group 4 the end limits and group 5 the
        ' minimum width. The slider is enabled only when the start step is not "0" and the end
        ' step is not empty.
        vals = UnitDataS("_partial")
        If vals <> "" Then
            elements = vals.Split("/".ToCharArray)
            Dim candata() As String = elements(3).Split(",".ToCharArray)
            Dim canEndData() As String = elements(4).Split(",".ToCharArray)
            If candata(3) <> "0" And canEndData(3) <> "" Then
                startYMin = CInt(candata(1))
                startYMax = CInt(candata(2))
                endYMin = CInt(canEndData(1))
                endYMax = CInt(canEndData(2))
                minPartialWidth = CInt(elements(5))
                limsldPartial.SmallChange = CDbl(candata(3))
                ' An odd step is raised to the next even number, so a step of 3 becomes 4.
                If limsldPartial.SmallChange Mod 2 = 1 Then
                    limsldPartial.SmallChange += 1
                End If
                limsldPartial.Enabled = True
                limsldPartial.MinValue = startYMin
                ' If endYMax is 0 or less, the range collapses to the minimum.
                If endYMax > 0 Then
                    limsldPartial.MaxValue = endYMax
                Else
                    limsldPartial.MaxValue = limsldPartial.MinValue
                End If
            Else
                limsldPartial.Enabled = False
            End If
        Else
            limsldPartial.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Reads the stored area ("partial", where field 1 is the start and field 3 the height) and the
    ''' limits ("_partial"), then clamps the area onto the slider. Start 100 with height 200 gives
    ''' an end of 100 + 200 - 1 = 299. A negative height means the area runs to endYMax.
    ''' </summary>
    Private Sub LoadPartial()
        Dim eVal As Double
        Dim vals() As String
        vals = UnitDataS("partial").Split(",".ToCharArray)
        Dim sVal As Integer = 0
        Dim hVal As Integer = 0
        ' Any other field count leaves start and height at 0, so the end becomes -1 and is then
        ' raised to MinValue.
        If vals.Length = 4 Then
            sVal = CInt(vals(1))
            hVal = CInt(vals(3))
        End If
        Dim realVal As String = UnitDataS("_partial")
        If realVal <> "" Then
            Dim splitedVals() As String = realVal.Split("/".ToCharArray)
            Dim candata() As String = splitedVals(3).Split(",".ToCharArray)
            Dim canEndData() As String = splitedVals(4).Split(",".ToCharArray)
            If candata(3) <> "0" And canEndData(3) <> "" Then
                startYMin = CInt(candata(1))
                startYMax = CInt(candata(2))
                endYMin = CInt(canEndData(1))
                endYMax = CInt(canEndData(2))
                minPartialWidth = CInt(splitedVals(5))
                ' When the start and end steps differ, the step is taken from Flcm of both values,
                ' then made even below.
                If CDbl(candata(3)) = CDbl(canEndData(3)) Then
                    limsldPartial.SmallChange = CDbl(candata(3))
                Else
                    limsldPartial.SmallChange = Flcm(Long.Parse(candata(3)), Long.Parse(canEndData(3)))
                End If

                If limsldPartial.SmallChange Mod 2 = 1 Then
                    limsldPartial.SmallChange += 1
                End If
                limsldPartial.Enabled = True
            Else
                limsldPartial.Enabled = False
            End If
        Else
            limsldPartial.Enabled = False
        End If

        If hVal < 0 Then
            eVal = endYMax
        Else
            eVal = sVal + hVal - 1
        End If
        With limsldPartial
            Dim bOldChangeEvent As Boolean
            Dim dVal As Double
            dVal = sVal
            ' The previous StopChangeEvent value is saved and restored, so this method does not
            ' change the caller's setting.
            bOldChangeEvent = .StopChangeEvent
            .StopChangeEvent = True
            .MinValue = startYMin
            If endYMax > 0 Then
                .MaxValue = endYMax
            Else
                .MaxValue = .MinValue
            End If
            ' The end is clamped into the slider range first, because the start limit below
            ' depends on it.
            If eVal > .MaxValue Then eVal = .MaxValue
            If eVal < .MinValue Then eVal = .MinValue
            ' Keeps the area at least minPartialWidth rows tall: with end 299 and width 64, a
            ' start of 250 becomes 299 - 64 + 1 = 236.
            If dVal > eVal - minPartialWidth + 1 Then dVal = eVal - minPartialWidth + 1
            If dVal < .MinValue Then dVal = .MinValue
            ' Upp and Low are first set to the full range and only then to the new pair, so the
            ' new values are applied after a reset rather than over the old pair.
            .UppValue = .MaxValue
            .LowValue = .MinValue
            .UppValue = eVal
            .LowValue = dVal
            .StopChangeEvent = bOldChangeEvent

            ' The clamped start and end are written back to the unit only when a valid end range
            ' exists.
            If endYMax > 0 Then
                UnitDataN("endY") = eVal
                UnitDataN("startY") = dVal
            End If
        End With
    End Sub

    ''' <summary>
    ''' Moves figSetArea onto TabPage5 and hides the calibration groups so only the figure editor is
    ''' shown. operateSamplingNo is set to -1 and DataIdentNum_Figure to 10 before SwitchEditMode is
    ''' called.
    ''' </summary>
    Private Sub btnModel_Click( _
            ByVal sender As System.Object, _
            ByVal e As System.EventArgs) _
            Handles btnModel.Click
        TabPage5.Controls.Add(figSetArea)
        figSetArea.Visible = True
        GroupPanel6.Visible = False
        grpCalib.Visible = False
        grpPointSet.Visible = False
        UnitDataN("operateSamplingNo") = -1
        figSetArea.DataIdentNum_Figure = 10
        figSetArea.SwitchEditMode()
    End Sub

#End Region

End Class
