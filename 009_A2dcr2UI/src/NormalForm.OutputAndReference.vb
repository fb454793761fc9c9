' Populates the option combo boxes with localized texts and keeps the output, error-message and
' reference-setting controls of the form in step with the unit data read and written through
' UnitDataN. The single reference point and the four-point reference (rows A to D of
' lvVerReferencePos) each follow the same cycle: stored values are copied into scroll controls
' with change notification suppressed, user edits flow back into UnitDataN, and result labels plus
' the image view are refreshed. For the four-point reference, lblRefSetNoVal records which row is
' being edited, and refPosChange uses it to decide which pair of keys and which polygon vertex
' receive a new value. The referenceFigure polygon mirrors the four stored points and is drawn by
' imgMain_DisplayUpdate.
Imports System.Math

Imports NpimgMgr
Imports FZ_TextBox
Imports FZ_CustomControl

Partial Public Class NormalForm
	Inherits ProcItemForm.ProcItemForm


	''' <summary>
	''' Each combo is cleared before filling, so calling this again does not duplicate entries; item
	''' order defines the SelectedIndex values that other code maps to stored settings.
	''' </summary>
	Private Sub InitComboBox()
		With cmbDispColor
			.Items.Clear()
			.BeginUpdate()
			.Items.Add(GetText("DispColor0"))
			.Items.Add(GetText("DispColor1"))
			.Items.Add(GetText("DispColor2"))
			.Items.Add(GetText("DispColor3"))
			.Items.Add(GetText("DispColor4"))
			.EndUpdate()
		End With
		With cmbCodeType
			.Items.Clear()
			.BeginUpdate()
			.Items.Add(GetText("codeType0"))
			.EndUpdate()
		End With

		With cmbGradeType
			.Items.Clear()
			.BeginUpdate()
			.Items.Add(GetText("gradeType0"))
			.Items.Add(GetText("gradeType1"))
			.Items.Add(GetText("gradeType2"))
			.EndUpdate()
		End With

		With cmbCodeColor
			.Items.Clear()
			.BeginUpdate()
			.Items.Add(GetText("autoColor"))
			.Items.Add(GetText("blackColor"))
			.Items.Add(GetText("whiteColor"))
			.EndUpdate()
		End With

		With cmbMirrorImage
			.Items.Clear()
			.BeginUpdate()
			.Items.Add(GetText("mirror0"))
			.Items.Add(GetText("mirror1"))
			.Items.Add(GetText("mirror2"))
			.EndUpdate()
		End With
		With cmbDMShape
			.Items.Clear()
			.BeginUpdate()
			.Items.Add(GetText("auto"))
			.Items.Add(GetText("square"))
			.Items.Add(GetText("rectangle"))
			.EndUpdate()
		End With
		' DMSizeChange runs after the shape combo has its items, so it can read the shape entries.
		DMSizeChange()

		With cmbRsHeader
			.Items.Clear()
			.BeginUpdate()
			.Items.Add(GetText("RsHeader0"))
			.Items.Add(GetText("RsHeader1"))
			.Items.Add(GetText("RsHeader2"))
			.EndUpdate()
		End With
		With cmbRsFooter
			.Items.Clear()
			.BeginUpdate()
			.Items.Add(GetText("RsFooter0"))
			.Items.Add(GetText("RsFooter1"))
			.Items.Add(GetText("RsFooter2"))
			.Items.Add(GetText("RsFooter3"))
			.EndUpdate()
		End With

		With cmbCharLength
			.Items.Clear()
			.BeginUpdate()
			.Items.Add(GetText("CharLength0"))
			.Items.Add(GetText("CharLength1"))
			.EndUpdate()
		End With


	End Sub

	Private Sub chkOutCharIOFlag_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutCharIOFlag.CheckStateChanged
		' The range list is usable only when both the output flag and the range checkbox are
		' checked; clearing the output flag disables both controls.
		If chkOutCharIOFlag.Checked Then
			chkOutputRangeSpecify.Enabled = True
			If chkOutputRangeSpecify.Checked Then
				lbxOutputRangeSpecify.Enabled = True
			Else
				lbxOutputRangeSpecify.Enabled = False
			End If

		Else
			chkOutputRangeSpecify.Enabled = False
			lbxOutputRangeSpecify.Enabled = False
		End If
	End Sub

	Private Sub chkOutputRangeSpecify_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkOutputRangeSpecify.CheckStateChanged
		If chkOutputRangeSpecify.Checked Then
			lbxOutputRangeSpecify.Enabled = True
		Else
			lbxOutputRangeSpecify.Enabled = False
		End If
	End Sub

	Private Sub chkCharLength_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCharLength.CheckStateChanged
		' countCharFlag is 0 when counting is off; otherwise it is SelectedIndex + 1, with no
		' selection (-1) treated as index 0, so index 0 gives 1 and index 1 gives 2.
		If chkCharLength.Checked Then
			cmbCharLength.Enabled = True
			If cmbCharLength.SelectedIndex <= 0 Then UnitDataN("countCharFlag") = 1 Else UnitDataN("countCharFlag") = cmbCharLength.SelectedIndex + 1
		Else
			cmbCharLength.Enabled = False
			UnitDataN("countCharFlag") = 0
		End If
	End Sub

	''' <summary>
	''' Uses the same index-to-flag mapping as chkCharLength_CheckStateChanged, and writes it even
	''' while the checkbox is unchecked.
	''' </summary>
	Private Sub cmbCharLength_SelectedValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCharLength.SelectedValueChanged
		If cmbCharLength.SelectedIndex <= 0 Then UnitDataN("countCharFlag") = 1 Else UnitDataN("countCharFlag") = cmbCharLength.SelectedIndex + 1
	End Sub

	Private Sub chkErrorOut_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkErrorOut.CheckStateChanged
		If chkErrorOut.Checked Then
			skbErrorMessage.Enabled = True
		Else
			skbErrorMessage.Enabled = False
		End If
		' The second child of skbErrorMessage is treated as an ImageButton and bound to the
		' errorMessage item as a hex string, on every check state change.
		Dim ib As FZ_CustomControl.ImageButton
		ib = skbErrorMessage.Controls(1)
		ib.DataIdent = "errorMessage"
		ib.DataType = DATATYPE.dtStringHEX

	End Sub

	Private Sub figureRegionSetting_FigureChanged(ByVal sender As Object, ByVal e As EventArgs) Handles figureRegionSetting.FigureChanged
		CheckFigureRegister(0, figureRegionSetting, GetText("Message1"))

	End Sub

	''' <summary>
	''' Compares the figure now in figsetTarget with the stored unit figure figureNo and returns
	''' True when they match. The low 16 bits of element 0 must be equal, and then the first
	''' Ceiling(n / 4) elements must be identical, where n is that low word. For example, a low word
	''' of 6 compares elements 0 and 1. On a mismatch the stored figure is written back to
	''' figureRegionSetting and the message is shown. Whatever the outcome, the automatic reference
	''' is cleared and the reference display is reset.
	''' </summary>
	Private Function CheckFigureRegister(ByVal figureNo As Integer, ByRef figsetTarget As FZ_CustomControl.FigureSetControl, ByVal message As String) As Boolean
		Dim ret As Boolean
		Dim figTmp(0) As Integer
		figsetTarget.GetFigureData(figTmp)

		Dim fig() As Integer
		ReDim fig(0)
		Dim numOfSides As Integer
		Dim figureType As Integer
		GetUnitFigure(figureNo, figureType, fig)

		ret = True
		Dim cntFig As Integer
		Dim numOfSides1 As Integer
		' Only the low 16 bits of the first element are used as the count; the upper bits are
		' ignored here but still take part in the element-by-element comparison.
		cntFig = figTmp(0) And &HFFFF
		numOfSides1 = fig(0) And &HFFFF
		If (cntFig = numOfSides1) Then
			numOfSides = Ceiling(numOfSides1 / 4)
			Dim cntData As Integer
			For cntData = 0 To numOfSides - 1
				If (figTmp(cntData) <> fig(cntData)) Then
					ret = False
					Exit For
				End If
			Next

		Else
			ret = False
		End If

		' Changing the region invalidates any reference point, so the stored reference is reloaded
		' into the controls before the result labels are redrawn.
		UnitDataN("autoReference") = 0
		resetRefPoints()
		RefreshReferenceResult()
		If ret = False Then
			figureRegionSetting.SetFigureData(fig)
			MessageDialog.Show(message, GetText("MsgboxTitle"), MessageBoxButtons.OK)
		End If
		Return ret
	End Function

	Private Sub chkReplaceGS_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkReplaceGS.CheckStateChanged

		' Enablement follows the stored replaceGS value rather than the checkbox state read
		' directly.
		If UnitDataN("replaceGS") = 1 Then
			skbReplaceString.Enabled = True
		Else
			skbReplaceString.Enabled = False
		End If

		Dim ib As FZ_CustomControl.ImageButton
		' Binds the second child of skbReplaceString to the replaceString item as a hex string, as
		' chkErrorOut_CheckStateChanged does for the error message.
		ib = skbReplaceString.Controls(1)
		ib.DataIdent = "replaceString"
		ib.DataType = DATATYPE.dtStringHEX

	End Sub

	Private Sub vscAngle_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscAngle.ValueChanged
		RefreshReferenceResult()
	End Sub

	''' <summary>
	''' Clears measureReference and reloads the stored reference position and angle into the
	''' controls without raising their change events. Only after that are the labels and image
	''' refreshed.
	''' </summary>
	Private Sub btnMeasureRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureRef.Click
		UnitDataN("measureReference") = 0
		stdsetRefPos.StopChangeEvent = True
		stdsetRefPos.PositionX = UnitDataN("referencePosX")
		stdsetRefPos.PositionY = UnitDataN("referencePosY")
		' DataIdent is cleared while the angle is loaded and then restored to referencePosAngle,
		' so the control is detached from its data item during the assignment.
		vscAngle.DataIdent = ""
		vscAngle.StopChangeEvent = True
		vscAngle.Value = UnitDataN("referencePosAngle")
		vscAngle.StopChangeEvent = False
		vscAngle.DataIdent = "referencePosAngle"
		RefreshReferenceResult()
		stdsetRefPos.StopChangeEvent = False
		imgMain.Refresh()
	End Sub

	Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoRefDirectType.CheckedChanged, rdoRefUnitType.CheckedChanged
		RefreshRefControl()
	End Sub

	' Reference
	Private Sub RefreshReferenceResult()
        lblOutPutValueX.Text = Format(UnitDataN("beforeScrollRefPosX"), "0.0000")
        lblOutPutValueY.Text = Format(UnitDataN("beforeScrollRefPosY"), "0.0000")
        lblOutPutValueTH.Text = Format(UnitDataN("beforeScrollRefAngle"), "0.0000")
	End Sub

	Public Sub RefreshRefControl()
		' refSettingType 0 shows the direct position, measurement and output controls and hides
		' the unit-reference group; any other value shows only the unit-reference group.
		If UnitDataN("refSettingType") = 0 Then
			grpRefPos.Visible = True
			chkRefDataSetting.Visible = True
			btnMeasureRef.Visible = True
			chkOutPutCoordinate.Visible = True
			grpOutPutValue.Visible = True
            grpRefUnit.Visible = False
		Else
			grpRefPos.Visible = False
			chkRefDataSetting.Visible = False
			btnMeasureRef.Visible = False
			chkOutPutCoordinate.Visible = False
			grpOutPutValue.Visible = False
			grpRefUnit.Visible = True

		End If

	End Sub
	''' <summary>
	''' Does the same reload as btnMeasureRef_Click but leaves DataIdent in place and does not
	''' refresh the labels or image; callers do that themselves.
	''' </summary>
	Public Sub resetRefPoints()
		UnitDataN("autoReference") = 0
		stdsetRefPos.StopChangeEvent = True
		stdsetRefPos.PositionX = UnitDataN("referencePosX")
		stdsetRefPos.PositionY = UnitDataN("referencePosY")
		vscAngle.StopChangeEvent = True
		vscAngle.Value = UnitDataN("referencePosAngle")
		vscAngle.StopChangeEvent = False
		stdsetRefPos.StopChangeEvent = False
	End Sub
	Private Sub stdsetRefPos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles stdsetRefPos.ValueChanged

		RefreshReferenceResult()


	End Sub

	''' <summary>
	''' When no row is selected (n = -1), neither scroll control is changed. All four polygon
	''' vertices are still resynced from the stored A to D points so the drawn figure matches the
	''' data.
	''' </summary>
	Private Sub btnMeasureVerRef_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureVerRef.Click
		UnitDataN("measureVerReference") = 0
		Dim n As Integer = 0
		n = SelectListIndexNo()
		ListRefresh()
		vscVerRefPosX.StopChangeEvent = True
		vscVerRefPosY.StopChangeEvent = True
		If n = 0 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXA")
			vscVerRefPosY.Value = UnitDataN("referencePosSYA")
		ElseIf n = 1 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXB")
			vscVerRefPosY.Value = UnitDataN("referencePosSYB")
		ElseIf n = 2 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXC")
			vscVerRefPosY.Value = UnitDataN("referencePosSYC")
		ElseIf n = 3 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXD")
			vscVerRefPosY.Value = UnitDataN("referencePosSYD")
		End If
		RefreshVerReferenceResult()
		vscVerRefPosX.StopChangeEvent = False
		vscVerRefPosY.StopChangeEvent = False

		referenceFigure.Polygon.x(0) = UnitDataN("referencePosSXA")
		referenceFigure.Polygon.y(0) = UnitDataN("referencePosSYA")
		referenceFigure.Polygon.x(1) = UnitDataN("referencePosSXB")
		referenceFigure.Polygon.y(1) = UnitDataN("referencePosSYB")
		referenceFigure.Polygon.x(2) = UnitDataN("referencePosSXC")
		referenceFigure.Polygon.y(2) = UnitDataN("referencePosSYC")
		referenceFigure.Polygon.x(3) = UnitDataN("referencePosSXD")
		referenceFigure.Polygon.y(3) = UnitDataN("referencePosSYD")
        imgMain.Refresh()

	End Sub

	''' <summary>
	''' When no row is selected, the first row is selected and focused so that the refresh routines
	''' below read index 0. Those routines then set selectedPoint to the selected row.
	''' </summary>
	Private Sub loadVerRefSettingTab()
		Dim n As Integer = 0
		n = SelectListIndexNo()
		If n = -1 Then
			lvVerReferencePos.Items(0).Focused = True
			lvVerReferencePos.Items(0).Selected = True
		End If
		referenceFigure.Polygon.selectedPoint = 0

		ListRefresh()
		RefreshVerReferenceResult()

		vscVerRefPosXRefresh()
		vscVerRefPosYRefresh()

	End Sub

	''' <summary>
	''' Writes each row as "x,y" with four decimals, for example "12.5000,3.0000". A row is
	''' highlighted in cyan when either of its coordinates satisfies isVariableSet.
	''' </summary>
	Private Sub ListRefresh()

        lvVerReferencePos.Items(0).SubItems(1).Text = Format(UnitDataN("referencePosSXA"), "0.0000") & "," & Format(UnitDataN("referencePosSYA"), "0.0000")
		lvVerReferencePos.Items(1).SubItems(1).Text = Format(UnitDataN("referencePosSXB"), "0.0000") & "," & Format(UnitDataN("referencePosSYB"), "0.0000")
		lvVerReferencePos.Items(2).SubItems(1).Text = Format(UnitDataN("referencePosSXC"), "0.0000") & "," & Format(UnitDataN("referencePosSYC"), "0.0000")
		lvVerReferencePos.Items(3).SubItems(1).Text = Format(UnitDataN("referencePosSXD"), "0.0000") & "," & Format(UnitDataN("referencePosSYD"), "0.0000")

		If isVariableSet("referencePosSXA") Or (isVariableSet("referencePosSYA")) Then
			lvVerReferencePos.Items(0).BackColor = Color.Cyan
		Else
			lvVerReferencePos.Items(0).BackColor = Color.Transparent
        End If

        If isVariableSet("referencePosSXB") Or (isVariableSet("referencePosSYB")) Then
            lvVerReferencePos.Items(1).BackColor = Color.Cyan
        Else
            lvVerReferencePos.Items(1).BackColor = Color.Transparent
        End If

		If isVariableSet("referencePosSXC") Or (isVariableSet("referencePosSYC")) Then
			lvVerReferencePos.Items(2).BackColor = Color.Cyan
        Else
            lvVerReferencePos.Items(2).BackColor = Color.Transparent
        End If

		If isVariableSet("referencePosSXD") Or (isVariableSet("referencePosSYD")) Then
			lvVerReferencePos.Items(3).BackColor = Color.Cyan
		Else
			lvVerReferencePos.Items(3).BackColor = Color.Transparent

		End If
	End Sub
	''' <summary>
	''' The ValueChanged handler is detached while the stored X is loaded, so loading does not go
	''' through refPosChange and write the value back. If nothing is selected, the value is left
	''' unchanged and selectedPoint becomes -1.
	''' </summary>
	Private Sub vscVerRefPosXRefresh()
		Dim n As Integer = 0
		n = SelectListIndexNo()
		RemoveHandler vscVerRefPosX.ValueChanged, AddressOf vscVerRefPosXs_ValueChanged
		If n = 0 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXA")
		ElseIf n = 1 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXB")
		ElseIf n = 2 Then
			vscVerRefPosX.Value = UnitDataN("referencePosSXC")
		ElseIf n = 3 Then
            vscVerRefPosX.Value = UnitDataN("referencePosSXD")
        End If
        AddHandler vscVerRefPosX.ValueChanged, AddressOf vscVerRefPosXs_ValueChanged
		referenceFigure.Polygon.selectedPoint = n
	End Sub
	''' <summary>
	''' Mirrors vscVerRefPosXRefresh for the Y coordinate.
	''' </summary>
	Private Sub vscVerRefPosYRefresh()
		Dim n As Integer = 0
		n = SelectListIndexNo()
		RemoveHandler vscVerRefPosY.ValueChanged, AddressOf vscVerRefPosY_ValueChanged
		If n = 0 Then
			vscVerRefPosY.Value = UnitDataN("referencePosSYA")
		ElseIf n = 1 Then
			vscVerRefPosY.Value = UnitDataN("referencePosSYB")
		ElseIf n = 2 Then
			vscVerRefPosY.Value = UnitDataN("referencePosSYC")
		ElseIf n = 3 Then
            vscVerRefPosY.Value = UnitDataN("referencePosSYD")
        End If
        AddHandler vscVerRefPosY.ValueChanged, AddressOf vscVerRefPosY_ValueChanged
		referenceFigure.Polygon.selectedPoint = n
	End Sub

    ''' <summary>
    ''' Handles both radio buttons; switching to direct entry with no row selected selects the first
    ''' point through loadVerRefSettingTab.
    ''' </summary>
    Private Sub rdoVerRefDirectType_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoVerRefDirectType.CheckedChanged, rdoVerRefUnitType.CheckedChanged
        RefreshVerRefControl()
        If rdoVerRefDirectType.Checked = True Then
            If lvVerReferencePos.SelectedIndices.Count <= 0 Then
                loadVerRefSettingTab()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Direct entry draws the polygon handles and uses SUBNO_COMMON on the image; unit-based
    ''' reference switches the image to SUBNO_POINTREGION and shows only the unit group.
    ''' </summary>
    Private Sub RefreshVerRefControl()
		If rdoVerRefDirectType.Checked Then
			imgMain.DrawFigureHandle(referenceFigure)

			imgMain.subNo = SUBNO_COMMON

			btnMeasureVerRef.Visible = True
			chkVerOutPutCoordinate.Visible = True
			grpOutPutVerValue.Visible = True
			grpVerRefPos.Visible = True
            grpVerRefUnit.Visible = False
		Else

			imgMain.subNo = SUBNO_POINTREGION
			btnMeasureVerRef.Visible = False
			chkVerOutPutCoordinate.Visible = False
			grpOutPutVerValue.Visible = False
			grpVerRefUnit.Visible = True
			grpVerRefPos.Visible = False
        End If
        imgMain.Refresh()
    End Sub

	' Reference
	Private Sub RefreshVerReferenceResult()
        lblOutPutValueSXA.Text = Format(UnitDataN("beforeScrollRefPosSXA"), "0.0000")
        lblOutPutValueSYA.Text = Format(UnitDataN("beforeScrollRefPosSYA"), "0.0000")
        lblOutPutValueSXB.Text = Format(UnitDataN("beforeScrollRefPosSXB"), "0.0000")
        lblOutPutValueSYB.Text = Format(UnitDataN("beforeScrollRefPosSYB"), "0.0000")
        lblOutPutValueSXC.Text = Format(UnitDataN("beforeScrollRefPosSXC"), "0.0000")
        lblOutPutValueSYC.Text = Format(UnitDataN("beforeScrollRefPosSYC"), "0.0000")
        lblOutPutValueSXD.Text = Format(UnitDataN("beforeScrollRefPosSXD"), "0.0000")
        lblOutPutValueSYD.Text = Format(UnitDataN("beforeScrollRefPosSYD"), "0.0000")


	End Sub

	''' <summary>
	''' Writes the current scroll values into row indexNo, unformatted, only when some row is
	''' selected.
	''' </summary>
	Private Sub RefreshVerRefList()
		Dim n As Integer = SelectListIndexNo()
		If (n >= 0) Then
			With lvVerReferencePos
				.Items(indexNo).SubItems(1).Text = Double.Parse(vscVerRefPosX.Value) & "," & Double.Parse(vscVerRefPosY.Value)
			End With
		End If

	End Sub

	''' <summary>
	''' The target row is the one whose first-column text equals lblRefSetNoVal, which
	''' SelectChangeVerRefPos sets. When no row matches, n keeps the list selection and the A keys
	''' are used. RefPosIdent picks whether X or Y is written to both UnitDataN and the polygon
	''' vertex n, and then the row text, labels and image are refreshed.
	''' </summary>
	Private Sub refPosChange(ByVal RefPosIdent As String, ByVal refPos As Double)
		Dim n As Integer = SelectListIndexNo()
		Dim XtargetFile As String = "referencePosSXA"
		Dim YtargetFile As String = "referencePosSYA"
		If lblRefSetNoVal.Text = lvVerReferencePos.Items(0).SubItems(0).Text Then
			n = 0
			XtargetFile = "referencePosSXA"
			YtargetFile = "referencePosSYA"
		ElseIf lblRefSetNoVal.Text = lvVerReferencePos.Items(1).SubItems(0).Text Then
			n = 1
			XtargetFile = "referencePosSXB"
			YtargetFile = "referencePosSYB"
		ElseIf lblRefSetNoVal.Text = lvVerReferencePos.Items(2).SubItems(0).Text Then
			n = 2
			XtargetFile = "referencePosSXC"
			YtargetFile = "referencePosSYC"
		ElseIf lblRefSetNoVal.Text = lvVerReferencePos.Items(3).SubItems(0).Text Then
            n = 3
            XtargetFile = "referencePosSXD"
            YtargetFile = "referencePosSYD"
        End If

        If RefPosIdent = "setDataRefX" Then
            UnitDataN(XtargetFile) = refPos
            referenceFigure.Polygon.x(n) = refPos
        ElseIf RefPosIdent = "setDataRefY" Then
            UnitDataN(YtargetFile) = refPos
            referenceFigure.Polygon.y(n) = refPos
        End If

        lvVerReferencePos.Items(n).SubItems(1).Text = Format(UnitDataN(XtargetFile), "0.0000") & "," & Format(UnitDataN(YtargetFile), "0.0000")
        RefreshVerReferenceResult()

        imgMain.Refresh()

	End Sub

    Private Sub vscVerRefPosXs_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscVerRefPosX.ValueChanged

		refPosChange("setDataRefX", vscVerRefPosX.Value)

	End Sub

	Private Sub vscVerRefPosY_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscVerRefPosY.ValueChanged

		refPosChange("setDataRefY", vscVerRefPosY.Value)

	End Sub


	''' <summary>
	''' Returns the first selected row among rows 0 to 3, or -1 when none is selected; the list must
	''' hold at least four items.
	''' </summary>
	Private Function SelectListIndexNo() As Integer
		Dim n As Integer = 0
		Dim i As Integer = 0
		For i = 0 To 3
			If lvVerReferencePos.Items(i).Selected = True Then
				n = i
				Exit For
			End If
			If i = 3 Then
				n = -1
			End If
		Next
		Return n
	End Function

	Private Sub SelectChangeVerRefPos()
		If (Me.lvVerReferencePos.SelectedIndices.Count = 0) Then
			Return
		End If
		' The focused item's index is used as the row being edited; only rows below 4 update
		' lblRefSetNoVal, which refPosChange relies on.
		Dim deleteindex As Integer = lvVerReferencePos.FocusedItem.Index


		If deleteindex < 4 Then
			lblRefSetNoVal.Text = lvVerReferencePos.Items(deleteindex).SubItems(0).Text
		End If
		vscVerRefPosXRefresh()
		vscVerRefPosYRefresh()

    End Sub
    Private Sub lvVerReferencePos_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lvVerReferencePos.SelectedIndexChanged

		If lvVerReferencePos.FocusedItem Is Nothing Then
			Exit Sub
		End If

		' Rebinds both scroll controls to the coordinate keys of the focused row before their
		' values are reloaded.
		Select Case lvVerReferencePos.FocusedItem.Index
			Case 0
				vscVerRefPosX.DataIdent = "referencePosSXA"
				vscVerRefPosY.DataIdent = "referencePosSYA"
			Case 1
				vscVerRefPosX.DataIdent = "referencePosSXB"
				vscVerRefPosY.DataIdent = "referencePosSYB"
			Case 2
				vscVerRefPosX.DataIdent = "referencePosSXC"
				vscVerRefPosY.DataIdent = "referencePosSYC"
			Case 3
				vscVerRefPosX.DataIdent = "referencePosSXD"
				vscVerRefPosY.DataIdent = "referencePosSYD"
		End Select

		SelectChangeVerRefPos()

	End Sub

	Private Sub vscVerRefPosX_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles vscVerRefPosX.LostFocus
		imgMain.Refresh()
	End Sub

	Private Sub vscVerRefPosY_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles vscVerRefPosY.LostFocus
		imgMain.Refresh()
	End Sub

	Private Sub imgMain_DisplayUpdate(ByVal sender As Object, ByVal e As System.EventArgs) Handles imgMain.DisplayUpdate
		' The polygon is drawn only on tab index 3 with VerRefSettingType 0. Handles are added
		' only while mouseFlag is False.
		If tcNormal.SelectedIndex = 3 Then
			If UnitDataN("VerRefSettingType") = 0 Then
				imgMain.DrawFigure(referenceFigure)
				If mouseFlag = False Then
					imgMain.DrawFigureHandle(referenceFigure)
				End If

			End If
		End If
	End Sub
End Class
