' Event handlers for a circular-scan edge-width settings form. They switch panel layouts between
' figure-editing and normal views, send parameter changes to the unit through
' set_UnitDataN/SetUnitData keyed by string identifiers, and read results back with get_UnitDataN.
' Area enable flags are packed as areaNo*65536+flag and sent as "SetAreaEnabled" from the list
' check, the reverse button and the context menu. The edge level range is stored in either the
' "edgeLevel"/"edgeLevelUpper" pair or the "Abs" pair, chosen by rdoSou, and the slider and limit
' controls are rebound whenever that choice or the detection mode changes. The shared flags
' _updateFlag, IsLoadFlag, IsImgUpdataFlag, _editScannum and _editNotchangle suppress redundant or
' re-entrant updates while controls are changed in code.
Option Strict Off
Option Explicit On

Imports FZ_FormBase.FZ_FormBase
Imports UnitBase.UnitBase
Imports ProcItemForm.ProcItemForm
Imports FZ_CustomControl
Imports System.Math
Imports System.Drawing.Color

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Entering INPUT mode gives imgMain to the figure editor, hides the other groups and grows
    ''' grpRegionSet to 450 high. Leaving the mode restores height 120 and visibility. Both branches
    ''' end with a Refresh so the overlay redraws.
    ''' </summary>
    Private Sub figsetArea_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetArea.ModeChanged
        If e.Mode = FigEditMode.INPUT Then
            figsetArea.ImageWindow = Me.imgMain
            ''鏡餅用に追加
            Me.isFixScanLine = Me.chkFixScanWidth.Checked
            Me.chkFixScanWidth.Visible = True

            Me.picLine.Visible = False
            Me.grpAreaSet.Visible = False
            Me.grpRegionData.Visible = False
            Me.grpRegionSet.Size = New Size(341, 450)
            Me.MeasureAreaSetEnable(False)
            Me.grpBeforeMeasure.Visible = False
            Me.grpDisplay.Enabled = False

            '前処理を変更した状態で自動で元画像に戻るように
            Me.imgMain.subNo = Me.SUBNO_COMMON
            ' With IsFigFlag False, imgMain_MouseUp also ignores clicks, so the area context menu
            ' cannot open during figure editing.
            Me.IsFigFlag = False    '基準線描画の可。不を切り替える

            Call Me.SetUnitData("GetRadius", 1)

        Else
            figsetArea.ImageWindow = Nothing
            ''鏡餅用に追加
            Me.chkFixScanWidth.Visible = False
            Me.grpAreaSet.Visible = True
            Me.grpRegionData.Visible = True
            Me.grpRegionSet.Size = New Size(341, 120)
            Me.picLine.Visible = True
            Me.MeasureAreaSetEnable(True)
            Me.grpBeforeMeasure.Visible = True
            Me.grpDisplay.Enabled = True

            '前処理を変更した状態で自動で元画像に戻るように
            If Me.chkTransImage.Checked = True Then
                Me.imgMain.subNo = Me.SubNo(8) 'Common
            Else
                Me.imgMain.subNo = Me.SubNo(0) 'Common
            End If
            Me.IsFigFlag = True    '基準線描画の可。不を切り替える

        End If
        Me.imgMain.Refresh()

    End Sub
    ''' <summary>
    ''' This follows the same pattern for the measurement area. While editing, the group is moved to
    ''' (13,8) and enlarged to 450 high. Afterwards it goes back to (13,450) at height 120, and its
    ''' title switches between the two text resources.
    ''' </summary>
    Private Sub figsetMeasureArea_ModeChanged(ByVal sender As Object, ByVal e As FZ_CustomControl.FigEditModeEventArgs) Handles figsetMeasureArea.ModeChanged
        If e.Mode = FigEditMode.INPUT Then
            Me.picLine.Visible = False
            Me.picLine1.Visible = False
            Me.grpAreaSet.Visible = False
            Me.grpRegionData.Visible = False
            Me.grpRegionSet.Visible = False
            Me.chkMeasureArea.Visible = False
            Me.grpBeforeMeasure.Visible = False
            Me.grpDisplay.Enabled = False
            Me.grpMeasureAreaSet.Size = New Size(341, 450)
            Me.grpMeasureAreaSet.Location = New Point(13, 8)
            Me.grpMeasureAreaSet.TitleText = Me.GetText("grpMeasureAreaSet1")
            ' The measurement area is edited over SubNo(7) instead of the common image.
            Me.imgMain.subNo = Me.SubNo(7) 'CommonColor 
            Me.IsFigFlag = False    '基準線描画の可。不を切り替える
        Else
            Me.picLine.Visible = True
            Me.picLine1.Visible = True
            Me.grpAreaSet.Visible = True
            Me.grpRegionData.Visible = True
            Me.grpRegionSet.Visible = True
            Me.chkMeasureArea.Visible = True
            Me.grpBeforeMeasure.Visible = True
            Me.grpDisplay.Enabled = True

            Me.grpBeforeMeasure.Visible = True
            Me.grpDisplay.Enabled = True
            Me.grpMeasureAreaSet.Size = New Size(341, 120)
            Me.grpMeasureAreaSet.Location = New Point(13, 450)
            Me.grpMeasureAreaSet.TitleText = Me.GetText("grpMeasureAreaSet0")
            If Me.chkTransImage.Checked = True Then
                Me.imgMain.subNo = Me.SubNo(8) 'Common
            Else
                Me.imgMain.subNo = Me.SubNo(0) 'Common
            End If
            Me.IsFigFlag = True    '基準線描画の可。不を切り替える
        End If
        Me.imgMain.Refresh()


    End Sub

    ''' <summary>
    ''' The autoMeasure flag is written first; SetMeasureData then reads MINW, MAXW, AVEW and LOST
    ''' back into the labels.
    ''' </summary>
    Private Sub btnMeasure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
        Handles btnMeasure.Click
        Me.set_UnitDataN("autoMeasure", 1)
        Call SetMeasureData()
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Toggles every row whose list position lies inside limReverse's LowValue..UppValue range,
    ''' both ends included. The position is the row index in the current (possibly sorted) order.
    ''' The area number sent to the unit comes from the item Text.
    ''' </summary>
    Private Sub btnReverse_Click(ByVal sender As System.Object, _
                                 ByVal e As System.EventArgs) _
                                 Handles btnReverse.Click
        Dim i As Integer

        ' Each Checked assignment below raises listIndex_ItemCheck. Clearing IsImgUpdataFlag stops
        ' that handler from refreshing per row, so only one Refresh happens, at the end.
        IsImgUpdataFlag = False
        For i = 0 To Me.listIndex.Items.Count - 1
            If Me.limReverse.LowValue <= i And _
                Me.limReverse.UppValue >= i Then
                If listIndex.Items.Item(i).Checked = True Then
                    listIndex.Items.Item(i).Checked = False
                    listIndex.Items.Item(i).SubItems(1).Text = "OFF"
                    ' Area number goes in the upper 16 bits and the flag in the low bits. For
                    ' example, area 3 gives 3*65536+0 = 196608 for OFF and 196609 for ON.
                    Me.SetUnitData("SetAreaEnabled", CInt(listIndex.Items.Item(i).Text) * 65536 + 0)
                Else
                    listIndex.Items.Item(i).Checked = True
                    listIndex.Items.Item(i).SubItems(1).Text = "ON"
                    Me.SetUnitData("SetAreaEnabled", CInt(listIndex.Items.Item(i).Text) * 65536 + 1)
                End If

            End If
        Next
        IsImgUpdataFlag = True
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Acts only on tab 0, when figure drawing is allowed, and when measurement area mode is off.
    ''' The click is converted to image coordinates and sent packed as x*65536+y. The unit then
    ''' resolves it with Position2AreaNo, where a negative result means no area was hit.
    ''' </summary>
    Private Sub imgMain_MouseUp(ByVal sender As Object, _
                                ByVal e As System.Windows.Forms.MouseEventArgs) _
                                Handles imgMain.MouseUp
        Dim tabindex As Integer = Me.tcNormal.SelectedIndex
        If tabindex <> 0 Then Exit Sub
        If IsFigFlag = False Then Exit Sub
        If Me.chkMeasureArea.Checked = True Then Exit Sub

        Dim p As Point = Me.imgMain.GetLawPoint(e.X, e.Y)
        ' For example, point (120,45) is sent as 120*65536+45 = 7864365.
        Call SetUnitData("tmpPointData", p.X * 65536 + p.Y)
        Dim a As Integer = Me.get_UnitDataN("Position2AreaNo")
        If a < 0 Then Exit Sub

        ' The menu handlers recover the area number by splitting this title on ":" and parsing the
        ' second piece. So the AREA text must contain a colon right before the number and no colon
        ' earlier.
        Me.MenuItemTitle.Text = Me.GetText("AREA") & a.ToString
        ' tmpAreaNo selects which area the following GetAreaEnabled read refers to.
        Call SetUnitData("tmpAreaNo", a)
        If Me.get_UnitDataN("GetAreaEnabled") = 0 Then
            Me.MenuItemOff.Checked = True
            Me.MenuItemOn.Checked = False
        Else
            Me.MenuItemOff.Checked = False
            Me.MenuItemOn.Checked = True
        End If
        Me.ContextAreaEnabled.Show(Me.imgMain, New Point(e.X, e.Y))

    End Sub
    ''' <summary>
    ''' Sends flag 0 for the area parsed from the title set in imgMain_MouseUp.
    ''' </summary>
    Private Sub MenuItemOff_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOff.Click
        Dim strResult() As String = Me.MenuItemTitle.Text.Split(":")
        Dim areaNo As Integer = Integer.Parse(strResult(1))
        Call SetUnitData("SetAreaEnabled", areaNo * 65536 + 0)
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Sends flag 1 for the area parsed from the title, packed the same way as in btnReverse_Click.
    ''' </summary>
    Private Sub MenuItemOn_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MenuItemOn.Click
        Dim strResult() As String = Me.MenuItemTitle.Text.Split(":")
        Dim areaNo As Integer = Integer.Parse(strResult(1))
        Call SetUnitData("SetAreaEnabled", areaNo * 65536 + 1)
        Me.imgMain.Refresh()
    End Sub
    ''' <summary>
    ''' Runs only in chkSpec mode. The extracted color goes to unit figure 1, and a nonzero return
    ''' leaves the controls unchanged. Otherwise Color and colorDev are read back as packed 0xRRGGBB
    ''' values and split into channels.
    ''' </summary>
    Private Sub colsetEdge_ColorExtracted(ByVal sender As System.Object, _
                                          ByVal e As System.EventArgs) _
                                          Handles colsetEdge.ColorExtracted

        If Me.chkSpec.Checked = True Then
            Dim color(0) As Integer
            Dim ret As Integer
            Me.colsetEdge.GetFigureColor(color)

            ret = Me.SetUnitFigure(1, color)
            If ret <> 0 Then Exit Sub

            Dim cr As Integer = Me.get_UnitDataN("Color")
            Dim cd As Integer = Me.get_UnitDataN("colorDev")
            ' For example, cr = &H12AB34 gives R = &H120000/65536 = 18, G = &HAB00/256 = 171 and B
            ' = &H34 = 52. The masked values are exact multiples, so the Double division has no
            ' fraction.
            Me.colsetEdge.R = (cr And &HFF0000) / 65536    '&HFF0000  255 * 65536
            Me.colsetEdge.G = (cr And &HFF00) / 256       '&HFF00    255 * 256
            Me.colsetEdge.B = cr And &HFF                 '&HFF      255
            Me.colsetEdge.GR = (cd And &HFF0000) / 65536    '&HFF0000  255 * 65536
            Me.colsetEdge.GG = (cd And &HFF00) / 256       '&HFF00    255 * 256
            Me.colsetEdge.GB = cd And &HFF                 '&HFF      255
        End If

    End Sub
    ''' <summary>
    ''' When checked, the form shows the single slider; when unchecked, it shows the limEdgeLevel
    ''' range and its labels. The layouts differ by about 45 pixels in heights and positions. Both
    ''' branches reset the edge levels to fixed values, so earlier settings are discarded.
    ''' </summary>
    Private Sub chkSpec_CheckStateChanged(ByVal sender As Object, _
                                          ByVal e As System.EventArgs) _
                                          Handles chkSpec.CheckStateChanged

        Me.colsetEdge.Enabled = Me.chkSpec.Checked
        Me.grpDetection.Enabled = Me.chkSpec.Checked
        If Me.chkSpec.Checked = True Then
            Me.limEdgeLevel.Visible = False
            Me.lblLower.Visible = False
            Me.lblUpper.Visible = False
            Me.sldEdgeLevel.Visible = True
            Me.grpParameter.Height = 214
            Me.grpColorDif.Height = 128
            Me.lblColorLevel.Location = New Point(9, 148)
            Me.sldColorLevel.Location = New Point(16, 148 + 16)
            Me.grpNoise.Location = New Point(13, 148 + 16 + 116)
            Me.grpRegionData.Location = New Point(13, 148 + 16 + 116 + 141)

            ' The slider is then bound by DataIdent to either edgeLevel (max 100) or edgeLevelAbs
            ' (max 442), matching rdoSou.
            Call Me.set_UnitDataN("edgeLevel", 50)   '初期化させている
            Call Me.set_UnitDataN("edgeLevelAbs", 20)   '初期化させている
            If Me.rdoSou.Checked = True Then
                Me.sldEdgeLevel.DataIdent = "edgeLevel"
                Me.sldEdgeLevel.MaxValue = 100
            Else
                Me.sldEdgeLevel.DataIdent = "edgeLevelAbs"
                Me.sldEdgeLevel.MaxValue = 442
            End If
        Else
            Me.limEdgeLevel.Visible = True
            Me.lblLower.Visible = True
            Me.lblUpper.Visible = True
            Me.sldEdgeLevel.Visible = False
            Me.grpParameter.Height = 259
            Me.grpColorDif.Height = 173
            Me.lblColorLevel.Location = New Point(9, 193)
            Me.sldColorLevel.Location = New Point(16, 209)
            Me.grpNoise.Location = New Point(13, 326)
            Me.grpRegionData.Location = New Point(13, 466)
            ' In range mode, the upper keys are reset too, and the limit control then takes its
            ' bounds back from the unit.
            Call Me.set_UnitDataN("edgeLevel", 50)   '初期化させている
            Call Me.set_UnitDataN("edgeLevelUpper", 100)   '初期化させている
            Call Me.set_UnitDataN("edgeLevelAbs", 20)   '初期化させている
            Call Me.set_UnitDataN("edgeLevelUpperAbs", 442)   '初期化させている
                '上限、下限の設定
            If Me.rdoSou.Checked = True Then
                Me.limEdgeLevel.MinValue = 0
                Me.limEdgeLevel.MaxValue = 100
                Me.limEdgeLevel.UppValue = Me.get_UnitDataN("edgeLevelUpper")
                Me.limEdgeLevel.LowValue = Me.get_UnitDataN("edgeLevel")
            Else
                Me.limEdgeLevel.MinValue = 0
                Me.limEdgeLevel.MaxValue = 442
                Me.limEdgeLevel.UppValue = Me.get_UnitDataN("edgeLevelUpperAbs")
                Me.limEdgeLevel.LowValue = Me.get_UnitDataN("edgeLevelAbs")
            End If
        End If

    End Sub

    ''' <summary>
    ''' The figure editor is enabled only while the box is checked. "SetMeasureArea" is sent in both
    ''' states. While checked, imgMain_MouseUp ignores clicks.
    ''' </summary>
    Private Sub chkMeasureArea_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkMeasureArea.CheckStateChanged
        '計測エリアの設定
        If Me.chkMeasureArea.Checked = True Then
            Me.figsetMeasureArea.Enabled = True
        Else
            Me.figsetMeasureArea.Enabled = False
        End If
        set_UnitDataN("SetMeasureArea", 1)
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Picks the displayed image only; no Refresh is issued here.
    ''' </summary>
    Private Sub chkTransImage_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTransImage.CheckStateChanged

        If Me.chkTransImage.Checked = True Then
            Me.imgMain.subNo = SubNo(8)
        Else
            Me.imgMain.subNo = SubNo(0)
        End If

    End Sub

    Private Sub cmbKind_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbKind.SelectedIndexChanged
        Call Me.changedRegionParam()
    End Sub

    ''' <summary>
    ''' Skipped while _updateFlag is 1, and active only when IsLoadFlag is True, which
    ''' listIndex_ColumnClick clears during sorting. The ON/OFF state is flipped from the sub-item
    ''' text, not from e.NewValue. Without edit permission, the check is undone by setting NewValue
    ''' back to CurrentValue.
    ''' </summary>
    Private Sub listIndex_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles listIndex.ItemCheck
        If _updateFlag = 1 Then
            Exit Sub
        End If

        If Me.IsLoadFlag = True Then
            Dim i As Integer = e.Index
            ' The area number comes from the item Text by implicit conversion under Option Strict
            ' Off.
            Dim row As Integer = Me.listIndex.Items.Item(i).Text
            If isEditableParam("SetAreaEnabled") = True Or isEditableParam("allEditable") = True Then
                If Me.listIndex.Items.Item(i).SubItems(1).Text = "OFF" Then
                    Me.listIndex.Items.Item(i).SubItems(1).Text = "ON"
                    Me.SetUnitData("SetAreaEnabled", row * 65536 + 1)
                Else
                    Me.listIndex.Items.Item(i).SubItems(1).Text = "OFF"
                    Me.SetUnitData("SetAreaEnabled", row * 65536 + 0)
                End If
                If Me.IsImgUpdataFlag = True Then Me.imgMain.Refresh()
            Else
                If _updateFlag = 1 Then
                Else
                    e.NewValue = e.CurrentValue
                End If
            End If
        End If

    End Sub

    ''' <summary>
    ''' IsLoadFlag is False during the sort, so rows re-inserted with checks do not send area
    ''' toggles. IsSortFlag flips afterwards, so the next column click sorts the other way.
    ''' </summary>
    Private Sub listIndex_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles listIndex.ColumnClick
        Call Me.listIndex.BeginUpdate()
        IsLoadFlag = False

        Call InsertSort(Me.listIndex, e.Column, Me.IsSortFlag)
        IsLoadFlag = True

        Call Me.listIndex.EndUpdate()
        Me.IsSortFlag = Not (Me.IsSortFlag)
    End Sub

    ''' <summary>
    ''' A right-click builds a menu naming the "area_enabled" parameter of the selected area, padded
    ''' to four digits; area 7 gives "area_enabled0007". Holding Shift adds DataType and DataIdent
    ''' lines. If nothing is selected, SelectedIndices(0) throws, and the Catch returns without
    ''' showing a menu.
    ''' </summary>
    Private Sub ListIndex_Click(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listIndex.MouseClick
        If isEditableParam("SetAreaEnabled") = False And isEditableParam("allEditable") = False Then
            Exit Sub
        End If
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                Dim selectIndex As Integer = Me.listIndex.Items.Item(Me.listIndex.SelectedIndices(0)).Text
                Me._jumpIdent = "area_enabled" & selectIndex.ToString("0000")
                Dim tooltip As String = Me.GetListedParameterName(_jumpIdent)
                Me.ContextAreaEnabled2.MenuItems.Clear()
                ' paramName is replaced each time the menu is rebuilt, so its Click handler always
                ' jumps to the latest _jumpIdent.
                Me.paramName = Me.ContextAreaEnabled2.MenuItems.Add(tooltip)
                If (ModifierKeys And Keys.Shift) = Keys.Shift Then
                    Dim dataTypeString As String, ident As String
                    dataTypeString = String.Format("DataType : {0}", "")
                    ident = String.Format("DataIdent : {0}", Me._jumpIdent)
                    Me.ContextAreaEnabled2.MenuItems.Add(dataTypeString)
                    Me.ContextAreaEnabled2.MenuItems.Add(ident)
                End If

                Me.ContextAreaEnabled2.Show(Me.listIndex, New Point(e.X, e.Y))
            End If
        Catch
            Return
        End Try
    End Sub

    Private Sub paramName_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles paramName.Click
        JumpToParameterList(_jumpIdent)
    End Sub

    ''' <summary>
    ''' Reads the unit's "editableData" string, splits it on ";" and returns True only when one
    ''' piece equals Ident exactly; the match is case-sensitive.
    ''' </summary>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim EditableParam() As String
        Dim editableData As String = ""
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", editableData)
        EditableParam = editableData.Split(";")
        If EditableParam.Contains(Ident) = True Then
            Return True
        End If
        Return False
    End Function

    ''' <summary>
    ''' Both radios are wired here, so one switch runs this handler twice. The body depends only on
    ''' rdoSou, so both runs set the same state. The relative scale is 0..100. The absolute scale is
    ''' 0..255 when GetImageFormat(0) is 1 and 0..442 otherwise.
    ''' </summary>
    Private Sub rdoMeasureType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoZet.CheckedChanged, rdoSou.CheckedChanged
        If Me.rdoSou.Checked = True Then
            Me.sldEdgeLevel.MaxValue = 100
            Me.sldEdgeLevel.MinValue = 0
            Me.sldEdgeLevel.DataIdent = "edgeLevel"
            Me.sldEdgeLevel.Measurement = Me.get_UnitDataN("edgeLevel")
            Me.limEdgeLevel.MaxValue = 100
            Me.limEdgeLevel.MinValue = 0
            Me.limEdgeLevel.DataIdentLow = "edgeLevel" 'New
            Me.limEdgeLevel.DataIdentUpp = "edgeLevelUpper" 'New
            ' The assignment order keeps the lower value at or below the upper one at every step.
            ' For example, if the current upper is 30 and the stored pair is 50/100, the upper is
            ' set to 100 first, so the lower never sits at 50 above an upper of 30.
            If Me.get_UnitDataN("edgeLevel") < Me.limEdgeLevel.UppValue Then 'New
                limEdgeLevel.LowValue = Me.get_UnitDataN("edgeLevel")
                limEdgeLevel.UppValue = Me.get_UnitDataN("edgeLevelUpper")
            Else
                limEdgeLevel.UppValue = Me.get_UnitDataN("edgeLevelUpper")
                limEdgeLevel.LowValue = Me.get_UnitDataN("edgeLevel")
            End If
        Else
            If GetImageFormat(0) = 1 Then
                Me.sldEdgeLevel.MaxValue = 255 'New
                Me.sldEdgeLevel.MinValue = 0
                Me.limEdgeLevel.MaxValue = 255 'New
                Me.limEdgeLevel.MinValue = 0
            Else
                Me.sldEdgeLevel.MaxValue = 442 'New
                Me.sldEdgeLevel.MinValue = 0
                Me.limEdgeLevel.MaxValue = 442 'New
                Me.limEdgeLevel.MinValue = 0
            End If
            Me.sldEdgeLevel.DataIdent = "edgeLevelAbs"
            Me.limEdgeLevel.DataIdentLow = "edgeLevelAbs" 'New
            Me.limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs" 'New
            Me.sldEdgeLevel.TickFrequency = 50

            If Me.get_UnitDataN("edgeLevelAbs") < Me.limEdgeLevel.UppValue Then 'New
                limEdgeLevel.LowValue = Me.get_UnitDataN("edgeLevelAbs")
                limEdgeLevel.UppValue = Me.get_UnitDataN("edgeLevelUpperAbs")
            Else
                limEdgeLevel.UppValue = Me.get_UnitDataN("edgeLevelUpperAbs")
                limEdgeLevel.LowValue = Me.get_UnitDataN("edgeLevelAbs")
            End If
        End If
    End Sub

    ''' <summary>
    ''' When unchecked, all four levels are reset, with the absolute upper at 255, and the limit
    ''' control is rebound. When checked, only the lower levels are reset and the single slider is
    ''' shown. Either way grpProj is shown and a measurement is run.
    ''' </summary>
    Private Sub rdoProj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoProj.CheckedChanged

        If Me.rdoProj.Checked = False Then
            Call Me.set_UnitDataN("edgeLevel", 50)   '初期化させている
            Call Me.set_UnitDataN("edgeLevelUpper", 100)   '初期化させている
            Call Me.set_UnitDataN("edgeLevelAbs", 20)   '初期化させている
            Call Me.set_UnitDataN("edgeLevelUpperAbs", 255)   '初期化させている

            If Me.rdoSou.Checked = True Then
                Me.limEdgeLevel.MinValue = 0
                Me.limEdgeLevel.MaxValue = 100
                Me.limEdgeLevel.UppValue = Me.get_UnitDataN("edgeLevelUpper")
                Me.limEdgeLevel.LowValue = Me.get_UnitDataN("edgeLevel")
            Else
                Me.limEdgeLevel.MinValue = 0
                Me.limEdgeLevel.MaxValue = 255
                Me.limEdgeLevel.UppValue = Me.get_UnitDataN("edgeLevelUpperAbs")
                Me.limEdgeLevel.LowValue = Me.get_UnitDataN("edgeLevelAbs")
            End If
        Else
            Me.set_UnitDataN("edgeLevel", 50)
            Me.set_UnitDataN("edgeLevelAbs", 20)
            If rdoSou.Checked = True Then
                Me.sldEdgeLevel.DataIdent = "edgeLevel"
                Me.sldEdgeLevel.MinValue = 0
                Me.sldEdgeLevel.MaxValue = 100

            Else
                Me.sldEdgeLevel.DataIdent = "edgeLevelAbs"
                Me.sldEdgeLevel.MinValue = 0
                Me.sldEdgeLevel.MaxValue = 255
            End If

            Me.sldEdgeLevel.Visible = True
            Me.limEdgeLevel.Visible = False
            Me.lblUpper.Visible = False
            Me.lblLower.Visible = False
            Me.grpParameterM.Height = 227
            Me.grpColorDif.Height = 128
            Me.grpNoise.Location = New Point(13, 288)
            Me.grpRegionData.Location = New Point(13, 426)
        End If

        Me.grpProj.Visible = True
        Me.grpDiff.Visible = False
        Call Me.set_UnitDataN("autoMeasure", 1)
        Call SetMeasureData()

    End Sub

    ''' <summary>
    ''' The panels switch whatever the state. The range layout with upper and lower labels is
    ''' applied only when this radio becomes checked. A measurement follows either way.
    ''' </summary>
    Private Sub rdoDiff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDiff.CheckedChanged

        Me.grpProj.Visible = False
        Me.grpDiff.Visible = True

        If Me.rdoDiff.Checked = True Then
            Me.sldEdgeLevel.Visible = False
            Me.limEdgeLevel.Visible = True
            Me.lblUpper.Visible = True
            Me.lblLower.Visible = True
            Me.grpParameterM.Height = 272
            Me.grpColorDif.Height = 173
            Me.grpNoise.Location = New Point(13, 333)
            Me.grpRegionData.Location = New Point(13, 471)
        End If

        Call Me.set_UnitDataN("autoMeasure", 1)
        Call SetMeasureData()

    End Sub

    ''' <summary>
    ''' Scan-line versus scan-width mode goes through the same refresh path as cmbKind.
    ''' </summary>
    Private Sub divType_Changed(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoScanLine.CheckedChanged, rdoScanWidth.CheckedChanged
        Call Me.changedRegionParam()
    End Sub

    ''' <summary>
    ''' Enables exactly one of the two numeric inputs. If neither radio is checked, both keep their
    ''' current state.
    ''' </summary>
    Private Sub SetValsetEnable()
        If rdoScanLine.Checked Then
            Me.valScanLine.Enabled = True
            Me.valScanWidth.Enabled = False
        ElseIf rdoScanWidth.Checked Then
            Me.valScanLine.Enabled = False
            Me.valScanWidth.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Either direction radio asks the unit to rebuild the scan area, then the image redraws.
    ''' </summary>
    Private Sub rdoDirection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOutToIn.CheckedChanged, rdoInToOut.CheckedChanged
        Me.SetUnitData("MakeScanArea", 1)
        Me.imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Writes scan_num, then shows the notch_angle the unit derived from it. _editNotchangle is 1
    ''' during this, so valScanWidth_ValueChanged, raised by the assignment, stores the width but
    ''' does not write back to valScanLine. The mirror handler below uses _editScannum the same way.
    ''' </summary>
    Private Sub valsetScanLine_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valScanLine.ValueChanged
        If _updateFlag = 1 Then Exit Sub
        _editNotchangle = 1
        Call Me.set_UnitDataN("scan_num", Me.valScanLine.Value)
        If _editScannum <> 1 Then
            Me.valScanWidth.Value = Me.get_UnitDataN("notch_angle")

        End If
        _editNotchangle = 0
    End Sub

    ''' <summary>
    ''' Writes notch_angle and shows the resulting scan_num. _editScannum blocks the echo from
    ''' valsetScanLine_ValueChanged.
    ''' </summary>
    Private Sub valScanWidth_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valScanWidth.ValueChanged
        If _updateFlag = 1 Then Exit Sub
        _editScannum = 1
        Call Me.set_UnitDataN("notch_angle", Me.valScanWidth.Value)
        If _editNotchangle <> 1 Then
            Me.valScanLine.Value = Me.get_UnitDataN("scan_num")
        End If
        _editScannum = 0
    End Sub

    Private Sub valScanStartAngle_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valScanStartAngle.ValueChanged, valMaskSize.ValueChanged
        Me.changedRegionParam()
    End Sub
    ''' <summary>
    ''' For image format 2, the lower-below-upper rule applies only outside chkSpec mode; otherwise
    ''' it applies only in rdoDiff mode. For example, with lower 40, dragging the upper to 40 makes
    ''' it 41. The result is stored under the key chosen by rdoSou.
    ''' </summary>
    Private Sub LimitSlider2_ValueChangedUpp(ByVal sender As Object, ByVal e As System.EventArgs) Handles limEdgeLevel.ValueChangedUpp
        If GetImageFormat(0) = 2 Then
            If Me.chkSpec.Checked = False Then
                If Me.limEdgeLevel.UppValue <= Me.limEdgeLevel.LowValue Then
                    Me.limEdgeLevel.UppValue = Me.limEdgeLevel.LowValue + 1
                End If
            End If
            If rdoSou.Checked = True Then
                Me.set_UnitDataN("edgeLevelUpper", Me.limEdgeLevel.UppValue)
            Else
                Me.set_UnitDataN("edgeLevelUpperAbs", Me.limEdgeLevel.UppValue)
            End If
        Else
            If rdoDiff.Checked = True Then
                If Me.limEdgeLevel.UppValue <= Me.limEdgeLevel.LowValue Then
                    Me.limEdgeLevel.UppValue = Me.limEdgeLevel.LowValue + 1
                End If
            End If
            If rdoSou.Checked = True Then
                Me.set_UnitDataN("edgeLevelUpper", Me.limEdgeLevel.UppValue)
            Else
                Me.set_UnitDataN("edgeLevelUpperAbs", Me.limEdgeLevel.UppValue)
            End If
        End If
        Me.imgMain.Refresh()
    End Sub
    ''' <summary>
    ''' This mirrors the upper handler by pushing the lower below the upper. For example, with upper
    ''' 60, dragging the lower to 70 makes it 59.
    ''' </summary>
    Private Sub LimitSlider2_ValueChangedLow(ByVal sender As Object, ByVal e As System.EventArgs) Handles limEdgeLevel.ValueChangedLow
        If GetImageFormat(0) = 2 Then
            If Me.chkSpec.Checked = False Then
                If Me.limEdgeLevel.UppValue <= Me.limEdgeLevel.LowValue Then
                    Me.limEdgeLevel.LowValue = Me.limEdgeLevel.UppValue - 1
                End If
            End If
            If rdoSou.Checked = True Then
                Me.set_UnitDataN("edgeLevel", Me.limEdgeLevel.LowValue)
            Else
                Me.set_UnitDataN("edgeLevelAbs", Me.limEdgeLevel.LowValue)
            End If
        Else
            If Me.rdoDiff.Checked = True Then
                If Me.limEdgeLevel.UppValue <= Me.limEdgeLevel.LowValue Then
                    Me.limEdgeLevel.LowValue = Me.limEdgeLevel.UppValue - 1
                End If
            End If
            If rdoSou.Checked = True Then
                Me.set_UnitDataN("edgeLevel", Me.limEdgeLevel.LowValue)
            Else
                Me.set_UnitDataN("edgeLevelAbs", Me.limEdgeLevel.LowValue)
            End If
        End If
        Me.imgMain.Refresh()

    End Sub
    ''' <summary>
    ''' Controls are set up first; the scan values are then read back from the unit.
    ''' </summary>
    Private Sub changedRegionParam()
        Call Me.SetRegionControl()
        Call Me.coupleRegionParam()
    End Sub
    Private Sub SetRegionControl()
        Call Me.SetStartAngleEnable()
        Call Me.SetRegionSettingDiameter()
        Call Me.SetValsetEnable()
    End Sub

    ''' <summary>
    ''' figAxr(1) holds the figure kind of unit figure 0. The start angle input is disabled for
    ''' FIGURE_KIND_CIRCUMFERENCE and enabled otherwise.
    ''' </summary>
    Private Sub SetStartAngleEnable()
        Dim figAxr(9) As Integer
        Dim reg As Integer
        Call Me.GetUnitFigure(0, reg, figAxr)

        If figAxr.Length > 2 Then
            If figAxr(1) = FIGURE_KIND_CIRCUMFERENCE Then
                Me.valScanStartAngle.Enabled = False
            Else
                Me.valScanStartAngle.Enabled = True
            End If
        Else
            Me.chkTransImage.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' For kind 1, an odd scan count is raised to the next even number; for example, 5 becomes 6.
    ''' </summary>
    Private Sub SetRegionNumDiameter()
        Select Case CInt(Me.get_UnitDataN("kind"))
            Case 1
                If Me.valScanLine.Value Mod 2 = 1 Then
                    Me.valScanLine.Value = Me.valScanLine.Value + 1
                End If
        End Select
    End Sub
    ''' <summary>
    ''' Kind 1 enables the direction radios, forces scan-line mode and sets step 2 with minimum 4.
    ''' Starting from an even count, the buttons therefore stay on even counts. Other kinds disable
    ''' direction and allow steps of 1 from 3.
    ''' </summary>
    Private Sub SetRegionSettingDiameter()
        Select Case CInt(Me.get_UnitDataN("kind"))
            Case 1
                Me.rdoInToOut.Enabled = True
                Me.rdoOutToIn.Enabled = True

                Me.valScanLine.PushChange = 2
                Me.valScanLine.MinValue = 4
                ' If this changes the radio, divType_Changed runs changedRegionParam again before
                ' this call returns. The nested pass finds the radio already checked and does not
                ' recurse further.
                Me.rdoScanLine.Checked = True
                Me.rdoScanWidth.Enabled = False
            Case Else
                Me.rdoInToOut.Enabled = False
                Me.rdoOutToIn.Enabled = False

                Me.valScanLine.PushChange = 1
                Me.valScanLine.MinValue = 3
                Me.rdoScanWidth.Enabled = True
        End Select

    End Sub
    ''' <summary>
    ''' Each value is applied only when GetUnitData returns 0. The assignments raise the
    ''' ValueChanged handlers, which write scan_num and notch_angle back unless _updateFlag is 1.
    ''' </summary>
    Private Sub coupleRegionParam()
        Dim value As Double, size As Double
        If Me.GetUnitData("innerUnitCount", value) = 0 Then Me.valScanLine.Value = value
        If Me.GetUnitData("innerUnitNotchAngle", size) = 0 Then Me.valScanWidth.Value = size

    End Sub
    ''' <summary>
    ''' Widths are shown with four decimals and the lost-point count as a whole number.
    ''' </summary>
    Private Sub SetMeasureData()

        Me.lblMinWidth.Text = Format(Me.get_UnitDataN("MINW"), "0.0000")
        Me.lblMaxWidth.Text = Format(Me.get_UnitDataN("MAXW"), "0.0000")
        Me.lblAveWidth.Text = Format(Me.get_UnitDataN("AVEW"), "0.0000")
        Me.lblMeasLostPoint.Text = Format(Me.get_UnitDataN("LOST"), "0")
    End Sub

End Class
