' Handles the settings form for a circular edge-scan measurement: list and radio events write
' values into the unit's data store through UnitDataN, SetUnitData and GetUnitData, then refresh
' the image control and labels. The scan region list is rebuilt by DisplayLstEdgeInfo from
' scan_num, notch_angle and start_angle. Its check, click, sort and jump handlers keep that list
' and the unit's SetAreaEnabled flags in step. The shared flags _updateFlag, IsLoadFlag,
' _editScannum and _editNotchangle mute handlers while the code itself changes controls, so the
' two coupled scan inputs do not feed back into each other. getNewPostion is a shared geometry
' helper that shifts a two-point segment sideways by an offset.
Imports FZ_FormBase
Imports System.Math

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Picks which sub image the main image control shows. Sub image 8 is used only when the box is
    ''' checked and the unit's first figure is not a circumference; every other case falls back to
    ''' sub image 0.
    ''' </summary>
    Private Sub chkTransImage_CheckStateChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkTransImage.CheckStateChanged
        Dim isTransdImage As Boolean

        Dim fig(9) As Integer
        Dim figNo As Integer
        isTransdImage = False

        ' Element 1 of the returned figure array holds the figure kind; the length test guards
        ' that read.
        GetUnitFigure(0, figNo, fig)
        If fig.Length > 2 Then
            If fig(1) <> FIGURE_KIND_CIRCUMFERENCE Then
                isTransdImage = True
            End If
        End If

        If (chkTransImage.Checked = True) And (isTransdImage = True) Then
            imgMain.subNo = SubNo(8)
        Else
            imgMain.subNo = SubNo(0)
        End If

    End Sub
    ''' <summary>
    ''' Index 0 shows the compare-mode check box, and its value chooses between the inlier distance
    ''' and ignore inputs. Any other index shows the speed/accuracy choice and the ignore input,
    ''' then rechecks the warning labels.
    ''' </summary>
    Private Sub cmbCircleType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbCircleType.SelectedIndexChanged
        If cmbCircleType.SelectedIndex = 0 Then
            lblWarning1.Visible = False
            lblWarning2.Visible = False
            rdoSpeed.Visible = False
            rdoAccuracy.Visible = False
            chkCompMode.Visible = True
            If chkCompMode.Value = 0 Then
                lblIgnor.Visible = False
                valIgnor.Visible = False
                lblInlierDist.Visible = True
                valInlierDist.Visible = True
            Else
                lblIgnor.Visible = True
                valIgnor.Visible = True
                lblInlierDist.Visible = False
                valInlierDist.visible = False
            End If
        Else
            rdoSpeed.Visible = True
            rdoAccuracy.Visible = True
            chkCompMode.Visible = False
            lblIgnor.Visible = True
            valIgnor.Visible = True
            lblInlierDist.Visible = False
            valInlierDist.visible = False
            DispWarningMsg()
        End If
    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：scanregionのchkboxを設定
    '
    '   引数：
    '
    '         sender As Object, _
    '         e As System.Windows.Forms.ItemCheckEventArgs
    '
    '   戻値： 
    '
    '----------------------------------------------------------------------------------------
    Private Sub listIndex_ItemCheck(ByVal sender As Object, ByVal e As System.Windows.Forms.ItemCheckEventArgs) Handles listIndex.ItemCheck
        ' Mirrors a row's check into the unit's per-area enabled flag. It does nothing while data
        ' is being loaded or sorted, which is when _updateFlag is 1 or IsLoadFlag is False.
        Dim selectedRow As Integer

        If _updateFlag = 1 Then
            Exit Sub
        End If
        If IsLoadFlag = False Then
            Exit Sub
        End If
        'クリックされた行のインデックス番号を取得
        selectedRow = e.Index
        '計測範囲番号取得
        Dim index As Integer
        ' The first column holds the region number written by DisplayLstEdgeInfo. After a sort it
        ' can differ from the row index, so the flag is keyed by this text and not by e.Index.
        index = listIndex.Items(selectedRow).Text
        ' The new state is taken from the ON/OFF text, not from e.NewValue. The value packs the
        ' region number into the high 16 bits and the flag into the low bits, e.g. region 3
        ' turning on sends 3*65536+1 = 196609.
        If isEditableParam("SetAreaEnabled") = True Or isEditableParam("allEditable") = True Then
            If listIndex.Items(selectedRow).SubItems(1).Text = "OFF" Then
                listIndex.Items(selectedRow).SubItems(1).Text = "ON"
                SetUnitData("SetAreaEnabled", index * &H10000 + 1)
            Else
                listIndex.Items(selectedRow).SubItems(1).Text = "OFF"
                SetUnitData("SetAreaEnabled", index * &H10000 + 0)
            End If
            If IsImgUpdataFlag = True Then
                imgMain.refresh()
            End If
        Else
            If _updateFlag <> 1 Then
                ' Without edit rights the check is vetoed by restoring the current value, so the
                ' box never changes.
                e.NewValue = e.CurrentValue
            End If
        End If
        Exit Sub
    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：jumpToParameterを行う
    '
    '   引数：
    '
    '         sender As Object, _
    '         e As System.Windows.Forms.MouseEventArgs
    '
    '   戻値： 
    '
    '----------------------------------------------------------------------------------------
    Private Sub ListIndex_Click(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles listIndex.MouseClick
        ' Right click on a row opens a one-item menu naming that region's enable parameter;
        ' choosing it jumps there through paramName_Click. The whole handler is skipped without
        ' edit rights.
        If Not (isEditableParam("SetAreaEnabled") = True Or isEditableParam("allEditable") = True) Then
            Exit Sub
        End If
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then

                '計測範囲番号取得
                Dim index As Integer
                ' Uses the first selected row. If nothing is selected this throws, and the empty
                ' Catch below swallows it, so no menu appears.
                index = listIndex.Items(listIndex.SelectedIndices(0)).Text
                ' The ident is the region number padded to four digits, e.g. region 7 gives
                ' "area_enabled0007". The same form is checked in DisplayLstEdgeInfo.
                _jumpIdent = "area_enabled" & index.ToString("0000")

                '右クリックメニュー用に,計測パラメータ名取得
                Dim parameterName As String
                parameterName = GetListedParameterName(_jumpIdent)

                ContextAreaEnabled2.MenuItems.Clear()
                ' The added item is stored in paramName, whose Click handler performs the jump, so
                ' it must be the item created here.
                paramName = ContextAreaEnabled2.MenuItems.Add(parameterName)

                '名称取得モードがOnのとき,右クリックメニューにデータ型，データIdentを表示
                If (Control.ModifierKeys And Keys.Shift) = Keys.Shift Then
                    Dim datatype As String
                    Dim datatypeStr As String
                    Dim dataid As String
                    Dim dataidStr As String

                    datatype = ""
                    datatypeStr = String.Format("DataType : {0}", datatype)
                    dataid = _jumpIdent
                    dataidStr = String.Format("DataIdent : {0}", dataid)
                    ContextAreaEnabled2.MenuItems.Add(datatypeStr)
                    ContextAreaEnabled2.MenuItems.Add(dataidStr)
                End If
                ContextAreaEnabled2.Show(listIndex, New Point(e.X, e.Y))
            End If
        Catch
        End Try

    End Sub
    ''' <summary>
    ''' Sorts the list by the clicked column and reverses the direction on each click. IsLoadFlag is
    ''' cleared while rows are moved so that any ItemCheck raised by the moved rows returns early
    ''' and does not rewrite unit data.
    ''' </summary>
    Private Sub listIndex_ColumnClick(ByVal sender As Object, ByVal e As System.Windows.Forms.ColumnClickEventArgs) Handles listIndex.ColumnClick
        listIndex.BeginUpdate()
        IsLoadFlag = False
        InsertSort(listIndex, e.Column, IsSortFlag)
        IsLoadFlag = True
        listIndex.EndUpdate()
        IsSortFlag = Not IsSortFlag

    End Sub
    Private Sub paramName_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles paramName.Click
        JumpToParameterList(_jumpIdent)
    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：データのEditableの判定を行う
    '
    '   引数：Ident as String
    '
    '   戻値： 
    '
    '----------------------------------------------------------------------------------------
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        ' Reads the unit's "editableData" string, splits it on semicolons and looks for an exact
        ' match. For example, "SetAreaEnabled;allEditable" makes both idents editable, and an
        ' empty string matches no non-empty ident.
        Dim DataStr As String = ""
        Dim Data() As String
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", DataStr)
        Data = DataStr.Split(";")
        If Data.Contains(Ident) Then
            Return True
        End If
        Return False
    End Function
    '----------------------------------------------------------------------------------------
    '   機能：計測値表示のON OFF
    '
    '   引数：
    '             sender As System.Object,
    '             e As System.EventArgs
    '
    '----------------------------------------------------------------------------------------
    Private Sub rdoMeasureType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoZet.CheckedChanged, rdoSou.CheckedChanged
        ' Switches the edge-level slider and the range slider between the relative idents (0 to
        ' 100) and the absolute idents. For the absolute idents the upper bound depends on the
        ' image format.
        If rdoSou.Checked = True Then
            sldEdgeLevel.MaxValue = 100
            sldEdgeLevel.MinValue = 0
            sldEdgeLevel.DataIdent = "edgeLevel"

            limEdgeLevel.MaxValue = 100
            limEdgeLevel.MinValue = 0
            limEdgeLevel.DataIdentLow = "edgeLevel"
            limEdgeLevel.DataIdentUpp = "edgeLevelUpper"

            ' The order of the two assignments keeps the pair ordered while each one is set. When
            ' the stored lower value is below the current upper value it is written first;
            ' otherwise the upper value is raised first so the lower never passes it.
            If UnitDataN("edgeLevel") < limEdgeLevel.UppValue Then
                limEdgeLevel.LowValue = UnitDataN("edgeLevel")
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
            Else
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                limEdgeLevel.LowValue = UnitDataN("edgeLevel")
            End If
        Else
            ' Format 1 gives an absolute range of 0 to 255 and any other format 0 to 442. Tick
            ' spacing is only set on this absolute branch.
            If GetImageFormat(0) = 1 Then
                sldEdgeLevel.MaxValue = 255
                sldEdgeLevel.MinValue = 0
                limEdgeLevel.MaxValue = 255
                limEdgeLevel.MinValue = 0
            Else
                sldEdgeLevel.MaxValue = 442
                sldEdgeLevel.MinValue = 0
                limEdgeLevel.MaxValue = 442
                limEdgeLevel.MinValue = 0
            End If
            sldEdgeLevel.DataIdent = "edgeLevelAbs"
            limEdgeLevel.DataIdentLow = "edgeLevelAbs"
            limEdgeLevel.DataIdentUpp = "edgeLevelUpperAbs"
            sldEdgeLevel.TickFrequency = 50

            If UnitDataN("edgeLevelAbs") < limEdgeLevel.UppValue Then
                limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
            Else
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
                limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
            End If
        End If

    End Sub

    '----------------------------------------------------------------------------------------
    '   機能：計測モードの投影・微分切り替え
    '
    '   引数：sender As System.Object,ByVal e As System.EventArgs
    '
    '
    '----------------------------------------------------------------------------------------
    Private Sub rdoProj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoProj.CheckedChanged
        ' Unchecked means the mode is leaving projection. All four thresholds are then reset to
        ' their defaults (50/100 relative, 20/255 absolute) and loaded into the range slider for
        ' the active measure type.
        If rdoProj.Checked = False Then
            UnitDataN("edgeLevel") = 50.0
            UnitDataN("edgeLevelUpper") = 100.0
            UnitDataN("edgeLevelAbs") = 20.0
            UnitDataN("edgeLevelUpperAbs") = 255.0
            If rdoSou.Checked = True Then
                limEdgeLevel.MinValue = 0
                limEdgeLevel.MaxValue = 100
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpper")
                limEdgeLevel.LowValue = UnitDataN("edgeLevel")
            Else
                limEdgeLevel.MinValue = 0
                limEdgeLevel.MaxValue = 255
                limEdgeLevel.UppValue = UnitDataN("edgeLevelUpperAbs")
                limEdgeLevel.LowValue = UnitDataN("edgeLevelAbs")
            End If
        Else
            ' Entering projection resets only the lower thresholds and uses the single-value
            ' slider. The limit slider and its labels are hidden.
            UnitDataN("edgeLevel") = 50.0
            UnitDataN("edgeLevelAbs") = 20.0
            If rdoSou.Checked = True Then
                sldEdgeLevel.DataIdent = "edgeLevel"
                sldEdgeLevel.MinValue = 0
                sldEdgeLevel.MaxValue = 100
            Else
                sldEdgeLevel.DataIdent = "edgeLevelAbs"
                sldEdgeLevel.MinValue = 0
                sldEdgeLevel.MaxValue = 255
            End If
            sldEdgeLevel.Visible = True
            limEdgeLevel.Visible = False
            lblUpper.Visible = False
            lblLower.Visible = False
            ' These heights and positions are 45 pixels smaller than the ones in
            ' rdoDiff_CheckedChanged (227 against 272, 265 against 310), so the lower groups move
            ' up when the range slider is gone.
            grpParameterM.Height = 227
            grpColorDif.Height = 127
            grpNoise.Location = New Point(13, 265)
            grpRegionData.Location = New Point(13, 407)
        End If

        ' These two lines run whether the button was checked or unchecked. rdoDiff_CheckedChanged
        ' sets the same two groups the other way round.
        grpProj.Visible = True
        grpDiff.Visible = False

        ' Asks the unit to measure again, then copies the new results into the result labels.
        UnitDataN("autoMeasure") = 1
        SetMeasureData()

    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：計測モードの投影・微分切り替え
    '
    '   引数：
    '         sender As System.Object,
    '         ByVal e As System.EventArgs
    '
    '
    '----------------------------------------------------------------------------------------
    Private Sub rdoDiff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDiff.CheckedChanged

        ' Both groups are toggled whether the button turned on or off; only the layout change
        ' depends on the checked state.
        grpProj.Visible = False
        grpDiff.Visible = True
        If rdoDiff.Checked = True Then
            sldEdgeLevel.Visible = False
            limEdgeLevel.Visible = True
            lblUpper.Visible = True
            lblLower.Visible = True
            grpParameterM.Height = 272
            grpColorDif.Height = 172
            grpNoise.Location = New Point(13, 310)
            grpRegionData.Location = New Point(13, 452)
        End If
        UnitDataN("autoMeasure") = 1
        SetMeasureData()
    End Sub

    '----------------------------------------------------------------------------------------
    '   機能：計測範囲の分割方法の切り替え
    '
    '   引数：
    '             sender As System.Object,
    '             e As System.EventArgs
    '
    '----------------------------------------------------------------------------------------
    Private Sub divType_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoScanWidth.CheckedChanged, rdoScanLine.CheckedChanged
        ' Enables exactly one of the line-count and width inputs. If neither button is checked,
        ' the enabled states stay as they were.
        If rdoScanLine.Checked Then
            valScanLine.Enabled = True
            valScanWidth.Enabled = False
        ElseIf rdoScanWidth.Checked Then
            valScanLine.Enabled = False
            valScanWidth.Enabled = True
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    '   機能：計測範囲の生成方向の切り替え
    '
    '   引数：
    '             sender As System.Object,
    '             e As System.EventArgs
    '
    '----------------------------------------------------------------------------------------
    Private Sub rdoDirection_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoInToOut.CheckedChanged, rdoOutToIn.CheckedChanged
        ' Asks the unit to rebuild its scan areas for the new direction before repainting.
        ' rdoMode_Changed also handles these two buttons, so the warning labels are refreshed on
        ' the same change.
        SetUnitData("MakeScanArea", 1)
        imgMain.Refresh()
    End Sub
    Private Sub rdoMode_Changed(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoOutToIn.CheckedChanged, rdoInToOut.CheckedChanged, rdoAccuracy.CheckedChanged, rdoSpeed.CheckedChanged
        DispWarningMsg()
        imgMain.Refresh()
    End Sub

    '----------------------------------------------------------------------------------------
    '   機能：開始角度個別設定と分割数の紐付け
    '
    '   引数：
    '         sender As System.Object, _、
    '        e As System.EventArgs
    '
    '----------------------------------------------------------------------------------------
    Private Sub valsetScanLine_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valScanStartAngle.ValueChanged, valMaskSize.ValueChanged

        ' A change of start angle or mask size can alter the unit's scan count and notch angle, so
        ' both inputs are reloaded from it.
        CoupleRegionParam()

    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：操作パネル内スキャンライン数更新時の処理
    '
    '   引数：
    '         sender As System.Object, _、
    '        e As System.EventArgs
    '
    '----------------------------------------------------------------------------------------
    Private Sub valScanLine_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valScanLine.ValueChanged
        'データのセット変更された場合にはスキップする
        If _updateFlag = 1 Then
            ' Skips writes while the form itself is loading values.
            Exit Sub
        End If
        ' Sets a guard flag before writing. If the assignment to valScanWidth below raises its
        ' handler, that handler sees the flag and does not write the line count back, so the two
        ' inputs never bounce against each other.
        _editNotchangle = 1
        UnitDataN("scan_num") = valScanLine.Value
        If _editScannum <> 1 Then
            ' Reads back notch_angle after scan_num is written, so the width input shows the
            ' unit's value. It is skipped when this call was itself triggered from
            ' valScanWidth_ValueChanged.
            valScanWidth.Value = UnitDataN("notch_angle")
        End If
        _editNotchangle = 0
    End Sub

    Private Sub valScanWidth_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles valScanWidth.ValueChanged
        'データのセット変更された場合にはスキップする
        If _updateFlag = 1 Then
            Exit Sub
        End If
        ' Mirror of valScanLine_ValueChanged: the flag stops the nested line-count handler from
        ' writing back into notch_angle.
        _editScannum = 1
        UnitDataN("notch_angle") = valScanWidth.Value
        If _editNotchangle <> 1 Then
            valScanLine.Value = UnitDataN("scan_num")
        End If
        _editScannum = 0
    End Sub
    '--------------------------------------------------------------------------
    ''   機能：エッジレベルの上限のカスタムスライダー設定
    '
    '--------------------------------------------------------------------------
    Private Sub LimitSlider2_ValueChangedUpp(ByVal sender As Object, ByVal e As System.EventArgs) Handles limEdgeLevel.ValueChangedUpp
        ' Keeps the upper edge level at least 1 above the lower. In format 2 this applies unless
        ' chkSpec is checked; in other formats it applies only in differential mode. For example,
        ' a lower value of 40 with the upper dragged to 40 becomes 41.
        If GetImageFormat(0) = 2 Then
            If chkSpec.Checked = False Then
                If limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then
                    limEdgeLevel.UppValue = limEdgeLevel.LowValue + 1
                End If
            End If

            ' The value goes to the relative or absolute upper ident, matching the active measure
            ' type.
            If rdoSou.Checked = True Then
                UnitDataN("edgeLevelUpper") = limEdgeLevel.UppValue
            Else
                UnitDataN("edgeLevelUpperAbs") = limEdgeLevel.UppValue
            End If
        Else
            If rdoDiff.Checked = True Then
                If limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then
                    limEdgeLevel.UppValue = limEdgeLevel.LowValue + 1
                End If
            End If
            If rdoSou.Checked = True Then
                UnitDataN("edgeLevelUpper") = limEdgeLevel.UppValue
            Else
                UnitDataN("edgeLevelUpperAbs") = limEdgeLevel.UppValue
            End If
        End If

        imgMain.Refresh()
    End Sub
    '--------------------------------------------------------------------------
    ''   機能：エッジレベルの下限のカスタムスライダー設定
    '
    '--------------------------------------------------------------------------
    Private Sub LimitSlider2_ValueChangedLow(ByVal sender As Object, ByVal e As System.EventArgs) Handles limEdgeLevel.ValueChangedLow
        ' Counterpart of the upper handler. The lower value is pushed to upper minus 1 when it
        ' reaches the upper, e.g. 60 against an upper of 60 becomes 59, under the same format and
        ' mode conditions.
        If GetImageFormat(0) = 2 Then
            If chkSpec.Checked = False Then
                If limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then
                    limEdgeLevel.LowValue = limEdgeLevel.UppValue - 1
                End If
            End If

            If rdoSou.Checked = True Then
                UnitDataN("edgeLevel") = limEdgeLevel.LowValue
            Else
                UnitDataN("edgeLevelAbs") = limEdgeLevel.LowValue
            End If
        Else
            If rdoDiff.Checked = True Then
                If limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then
                    limEdgeLevel.LowValue = limEdgeLevel.UppValue - 1
                End If
            End If
            If rdoSou.Checked = True Then
                UnitDataN("edgeLevel") = limEdgeLevel.LowValue
            Else
                UnitDataN("edgeLevelAbs") = limEdgeLevel.LowValue
            End If
        End If

        imgMain.Refresh()
    End Sub
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRefDirectType.CheckedChanged, rdoRefUnitType.CheckedChanged
        RefreshRefControl()
    End Sub
    Private Sub stdsetRefPos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stdReferencePos.ValueChanged
        RefreshReferenceResult()
    End Sub


    ''' <summary>
    ''' Reloads the two scan inputs from the unit's inner values. Each one is assigned only when its
    ''' GetUnitData call returns 0.
    ''' </summary>
    Private Sub coupleRegionParam()
        Dim wNotchangle As Double
        Dim wScanNum As Double

        If GetUnitData("innerUnitCount", wScanNum) = 0 Then
            ' This assignment can raise valScanLine_ValueChanged, which writes scan_num and
            ' updates the width input unless _updateFlag is 1.
            valScanLine.Value = wScanNum
        End If

        If GetUnitData("innerUnitNotchAngle", wNotchangle) = 0 Then
            valScanWidth.Value = wNotchangle
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    '   機能：計測データ領域の表示
    '
    '   引数：
    '   戻値： 
    '
    '----------------------------------------------------------------------------------------
    Private Sub SetMeasureData()
        ' Result values are shown with four decimals; the lost point count is shown as a whole
        ' number.
        lblMeasCenterX.Text = Format(UnitDataN("X"), "0.0000")
        lblMeasCenterY.Text = Format(UnitDataN("Y"), "0.0000")
        lblMeasRadius.Text = Format(UnitDataN("R"), "0.0000")
        lblMeasMaxRadius.Text = Format(UnitDataN("MAXR"), "0.0000")
        lblMeasMinRadius.Text = Format(UnitDataN("MINR"), "0.0000")
        lblMeasDecentrationX.Text = Format(UnitDataN("DEX"), "0.0000")
        lblMeasDecentrationY.Text = Format(UnitDataN("DEY"), "0.0000")
        lblMeasLostPoint.Text = Format(UnitDataN("LOST"), "0")
    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：エッジ点情報のリスト表示
    '
    '   引数：
    '             startflg As integer
    '
    '
    '----------------------------------------------------------------------------------------
    Private Sub DisplayLstEdgeInfo(ByVal startflg As Integer)

        ' Rebuilds the scan region list with four columns: region number, ON/OFF, start angle and
        ' inner radius. The list is hidden and updates are suspended during the rebuild to avoid
        ' repaints per row.
        Dim i As Integer
        Dim wRegionNo As Integer
        Dim wScanNum As Integer
        Dim wtmpAng As Double
        Dim MyRow As ListViewItem

        wScanNum = UnitDataN("scan_num")
        listIndex.Visible = False
        listIndex.BeginUpdate()
        listIndex.Items.Clear()
        ' The loop switches displayRegion to each enabled area to read its radius, so the current
        ' value is saved here and restored after the loop.
        wRegionNo = UnitDataN("displayRegion")

        For i = 0 To wScanNum - 1
            MyRow = New ListViewItem
            listIndex.Items.Add(MyRow)
            listIndex.Items(i).Text = i
            MyRow.SubItems.Add("")

            ' The angle of region i is notch_angle * i + start_angle, wrapped below 360. For
            ' example, notch 10 and start 355 give 375 for i = 2, which shows as 375 - 360*1 = 15.
            wtmpAng = (UnitDataN("notch_angle")) * i + UnitDataN("start_angle")
            If wtmpAng < 360 Then
                ' Right-aligned in width 6 with one to three decimals. Angles below 360, negative
                ' ones included, are shown unwrapped.
                MyRow.ListView.Items(i).SubItems.Add(String.Format("{0,6:0.##0}", wtmpAng))
            Else
                MyRow.ListView.Items(i).SubItems.Add(String.Format("{0,6:0.##0}", wtmpAng - 360 * Math.Floor(wtmpAng / 360)))
            End If
            '計測範囲の内半径
            SetUnitData("tmpAreaNo", i)
            ' A disabled area shows a radius of 0; only enabled areas are selected through
            ' displayRegion to read GetInnerRadius.
            If UnitDataN("GetAreaEnabled") = 0 Then
                listIndex.Items(i).SubItems(1).Text = "OFF"
                listIndex.Items(i).Checked = False
                MyRow.ListView.Items(i).SubItems.Add(String.Format("{0,6:0.###0}", 0.0))
            Else
                listIndex.Items(i).SubItems(1).Text = "ON"
                listIndex.Items(i).Checked = True
                SetUnitData("displayRegion", i)
                MyRow.ListView.Items(i).SubItems.Add(String.Format("{0,6:0.###0}", UnitDataN("GetInnerRadius")))
            End If
            '----------------------------------------------------------------------------------------
            If isVariableSet("area_enabled" & i.ToString("0000")) Then
                MyRow.ListView.Items(i).UseItemStyleForSubItems = False
                MyRow.ListView.Items(i).SubItems(0).BackColor = Color.Cyan
            End If
            '----------------------------------------------------------------------------------------
            If Not (isEditableParam("SetAreaEnabled") = True Or isEditableParam("allEditable") = True) Then
                MyRow.ListView.Items(i).UseItemStyleForSubItems = False
                MyRow.ListView.Items(i).SubItems(0).BackColor = Color.Gold
            End If
        Next
        SetUnitData("displayRegion", wRegionNo)

        listIndex.EndUpdate()
        listIndex.Visible = True

        ' Focuses the first row only when rows exist, since Items(0) would fail on an empty list.
        If wScanNum > 0 Then
            listIndex.Items(0).Focused = True
            listIndex.Focus()
        End If

    End Sub
    Private Function isVariableSet(ByVal Ident As String) As Boolean
        ' Reads the unit's "inputAssignment" string as semicolon-separated entries and compares
        ' only the part before the first colon of each entry with Ident.
        Dim DataStr As String = ""
        Dim Data() As String
        FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "inputAssignment", DataStr)
        Data = DataStr.Split(";")
        Dim datum As String = ""
        Dim opeData() As String
        For Each datum In Data
            opeData = datum.Split(":")
            If opeData(0) = Ident Then
                Return True
            End If
        Next
        Return False
    End Function

    '--------------------------------------------------------------------------
    ''   機能：基準点の算出
    '--------------------------------------------------------------------------
    Public Shared Function getNewPostion(ByVal SrcPos As PosStruct, ByVal offset As Integer, ByRef DestPos As PosStruct) As Boolean
        ' Moves both end points of the segment sideways, at right angles to it, by |offset|, and
        ' keeps the width. For example, L(0,0), R(3,4) and offset 10 give length 5 and shifts of 8
        ' and 6, so the first branch yields L(-8,6) and R(-5,10). The shift (-8,6) is
        ' perpendicular to (3,4).
        Dim dist As Double
        Dim cosaiff As Integer
        Dim sinaff As Integer
        Dim temp As Integer
        getNewPostion = False

        Try
            '基準点相対移動量を、x,y方向に転換する:直接移動量は、両点を結ぶ線の直交方向
            temp = (SrcPos.areaRX - SrcPos.areaLX) * (SrcPos.areaRX - SrcPos.areaLX) + (SrcPos.areaRY - SrcPos.areaLY) * (SrcPos.areaRY - SrcPos.areaLY)
            ' Coincident end points have no direction, so the source is copied and the function
            ' returns False.
            If temp = 0 Then
                DestPos.areaLX = SrcPos.areaLX
                DestPos.areaLY = SrcPos.areaLY
                DestPos.areaRX = SrcPos.areaRX
                DestPos.areaRY = SrcPos.areaRY
                DestPos.areaW = SrcPos.areaW
                Exit Function
            End If
            ' The length is computed from an Integer sum of squares. If large coordinates overflow
            ' it, the Catch shows a message and the result stays False.
            dist = Sqrt(temp)

            ' Despite their names, these hold the x shift (|dy|*|offset|/length) and y shift
            ' (|dx|*|offset|/length). Both are rounded to Integer when stored.
            cosaiff = Abs(SrcPos.areaRY - SrcPos.areaLY) * Abs(offset) / dist
            sinaff = Abs(SrcPos.areaRX - SrcPos.areaLX) * Abs(offset) / dist

            ' The four branches pick the signs of the x and y shifts from the sign of the offset
            ' and the direction from L to R. An offset of 0 matches no branch, so DestPos is left
            ' unchanged while the result is still True.
            If (offset > 0 And SrcPos.areaRX > SrcPos.areaLX And SrcPos.areaRY >= SrcPos.areaLY) Or _
                (offset < 0 And SrcPos.areaRX < SrcPos.areaLX And SrcPos.areaRY <= SrcPos.areaLY) Then
                ',y軸の方向を変更する
                DestPos.areaLX = SrcPos.areaLX - cosaiff
                DestPos.areaLY = SrcPos.areaLY + sinaff
                DestPos.areaRX = SrcPos.areaRX - cosaiff
                DestPos.areaRY = SrcPos.areaRY + sinaff
                DestPos.areaW = SrcPos.areaW
            ElseIf (offset > 0 And SrcPos.areaRX >= SrcPos.areaLX And SrcPos.areaRY < SrcPos.areaLY) Or _
               (offset < 0 And SrcPos.areaRX <= SrcPos.areaLX And SrcPos.areaRY > SrcPos.areaLY) Then
                ',y軸の方向を変更する
                DestPos.areaLX = SrcPos.areaLX + cosaiff
                DestPos.areaLY = SrcPos.areaLY + sinaff
                DestPos.areaRX = SrcPos.areaRX + cosaiff
                DestPos.areaRY = SrcPos.areaRY + sinaff
                DestPos.areaW = SrcPos.areaW


            ElseIf (offset < 0 And SrcPos.areaRX > SrcPos.areaLX And SrcPos.areaRY >= SrcPos.areaLY) Or _
                (offset > 0 And SrcPos.areaRX < SrcPos.areaLX And SrcPos.areaRY <= SrcPos.areaLY) Then
                ',y軸の方向を変更する
                DestPos.areaLX = SrcPos.areaLX + cosaiff
                DestPos.areaLY = SrcPos.areaLY - sinaff
                DestPos.areaRX = SrcPos.areaRX + cosaiff
                DestPos.areaRY = SrcPos.areaRY - sinaff
                DestPos.areaW = SrcPos.areaW

            ElseIf (offset < 0 And SrcPos.areaRX >= SrcPos.areaLX And SrcPos.areaRY < SrcPos.areaLY) Or _
               (offset > 0 And SrcPos.areaRX <= SrcPos.areaLX And SrcPos.areaRY > SrcPos.areaLY) Then
                ',y軸の方向を変更する
                DestPos.areaLX = SrcPos.areaLX - cosaiff
                DestPos.areaLY = SrcPos.areaLY - sinaff
                DestPos.areaRX = SrcPos.areaRX - cosaiff
                DestPos.areaRY = SrcPos.areaRY - sinaff
                DestPos.areaW = SrcPos.areaW
            End If

            getNewPostion = True
        Catch ex As Exception
            MsgBox("GetNewPostion : " + ex.Message)
        End Try

    End Function
    '----------------------------------------------------------------------------------------
    '   機能：ソート処理を行う関数
    '
    '   引数：lv As ListView, . _
    '         columun As Integer, . _
    '         mode As Boolean
    '
    '----------------------------------------------------------------------------------------
    Private Sub InsertSort(ByVal lv As ListView, ByVal columun As Integer, ByVal mode As Boolean)

        ' Sorts by swapping: for each position i it scans the remaining rows for the row that
        ' compare ranks lowest in the chosen direction, then swaps it into position i with
        ' swapListViewItem.
        Dim i As Integer
        Dim j As Integer
        Dim minj As Integer
        Dim num As Integer
        num = lv.Items.Count
        Dim arraynum(num - 1) As Integer

        For i = 0 To num - 2
            minj = i
            For j = i + 1 To num - 1
                If (compare(lv.Items(minj), lv.Items(j), columun, mode)) Then
                    minj = j
                End If
            Next
            swapListViewItem(lv, i, minj)
        Next
        ' Rows are moved as clones, so the ON/OFF text of every row is reset from its Checked
        ' state after the sort.
        For i = 0 To lv.Items.Count - 1
            If lv.Items(i).Checked = False Then
                listIndex.Items(i).SubItems(1).Text = "OFF"
            Else
                listIndex.Items(i).SubItems(1).Text = "ON"
            End If
        Next
    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：ListViewの2項目を入れ替える
    '
    '   入力：ListView, item No, item No
    '
    '   出力：戻り値なし
    '
    '----------------------------------------------------------------------------------------
    Private Sub swapListViewItem(ByVal lv As ListView, ByVal a As Integer, ByVal b As Integer)
        ' Swaps two rows by inserting clones and removing the originals. For [A,B,C,D,E] with a=1
        ' and b=3, the list becomes [A,B,C,D,B',E], then [A,B,D',C,D,B',E], then [A,D',C,D,B',E],
        ' and finally [A,D',C,B',E].
        If (a = b) Then
            Return
        End If
        ' The indices are put in ascending order because the insertion offsets below rely on a
        ' being less than b.
        If (a > b) Then
            Dim tmp As Integer = a
            a = b
            b = tmp
        End If

        lv.Items.Insert(b + 1, CType(lv.Items(a).Clone, ListViewItem))
        ' Copies the ON/OFF cell text from the original row onto its clone.
        lv.Items(b + 1).SubItems(1).Text = lv.Items(a).SubItems(1).Text
        lv.Items.Insert(a + 1, CType(lv.Items(b).Clone, ListViewItem))
        lv.Items.RemoveAt(a)
        lv.Items.RemoveAt(b)

    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：ListViewの2項目を指定列で比較する
    '
    '   入力：ListView items, column No, sort mode
    '
    '   出力：true/false
    '
    '----------------------------------------------------------------------------------------
    Private Function compare(ByVal li1 As ListViewItem, ByVal li2 As ListViewItem, ByVal column As Integer, ByVal mode As Boolean) As Boolean
        ' Returns True when li1 ranks after li2 in the chosen direction; mode True means
        ' ascending. Cells that parse as numbers compare by value, e.g. "10" after "9". Otherwise
        ' the conversion throws and the texts are compared as strings, as with the ON/OFF column.
        Dim result As Integer = 0
        Try
            Dim d1 As Double = CType(li1.SubItems(column).Text, Double)
            Dim d2 As Double = CType(li2.SubItems(column).Text, Double)
            If (d1 = d2) Then
                result = 0
            ElseIf (d1 > d2) Then
                result = 1
            Else
                result = -1
            End If
        Catch
            result = String.Compare(li1.SubItems(column).Text, li2.SubItems(column).Text)
        End Try
        ' Descending order flips the sign, so an equal pair stays 0 and is never reported as out
        ' of order.
        If (Not mode) Then
            result = -result
        End If
        Return (result > 0)

    End Function
    '--------------------------------------------------------------------------
    '   機能：領域の表示、非表示
    '--------------------------------------------------------------------------
    Private Sub MeasureAreaSetEnable(ByVal isEnable As Boolean)
        ' The measure area group can be shown only when measureRangeEnabled is 1; otherwise it is
        ' hidden whatever isEnable says.
        If Not CInt(UnitDataN("measureRangeEnabled")) = 1 Then
            grpMeasureAreaSet.Visible = False
            picLine1.Visible = False
        Else
            grpMeasureAreaSet.Visible = isEnable
            picLine1.Visible = isEnable
        End If

    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：基準点出力値の表示
    '
    '   引数：なし
    '
    '
    '----------------------------------------------------------------------------------------
    Public Sub RefreshReferenceResult()
        ' Shows the reference point output values with four decimals.
        lblOutPutValueX.Text = Format(UnitDataN("beforeScrollRefPosX"), "0.0000")
        lblOutPutValueY.Text = Format(UnitDataN("beforeScrollRefPosY"), "0.0000")
    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：基準点指定タイプの切り替え
    '
    '   引数：なし
    '
    '
    '----------------------------------------------------------------------------------------
    Public Sub RefreshRefControl()

        ' Type 0 shows the direct reference position controls and output values. Any other value
        ' shows the reference-unit group instead.
        If UnitDataN("refSettingType") = 0 Then
            btnSetStdPos.Visible = True
            grpRefUnit.Visible = False
            grpStandard.Visible = True
            grpOutPutValue.Visible = True
        Else
            btnSetStdPos.Visible = False
            grpRefUnit.Visible = True
            grpStandard.Visible = False
            grpOutPutValue.Visible = False
        End If

    End Sub

    '----------------------------------------------------------------------------------------
    '   機能：スキャン開始角度の表示・非表示
    '
    '   引数：なし
    '
    '----------------------------------------------------------------------------------------
    Private Sub RefreshStartAngle()
        Dim fig(9) As Integer
        Dim figNo As Integer

        ' Uses the same figure kind check as chkTransImage_CheckStateChanged. A circumference
        ' figure disables the start angle input; if the array is too short, only the transformed
        ' image check box is enabled.
        GetUnitFigure(0, figNo, fig)

        If fig.Length > 2 Then
            If fig(1) = FIGURE_KIND_CIRCUMFERENCE Then
                valScanStartAngle.Enabled = False
            Else
                valScanStartAngle.Enabled = True
            End If
        Else
            chkTransImage.Enabled = True
        End If
    End Sub
    '----------------------------------------------------------------------------------------
    '   機能：警告項目の画面表示
    '
    '   引数：
    '
    '----------------------------------------------------------------------------------------
    Private Sub DispWarningMsg()
        ' Both warning labels appear only when the scan count exceeds 360 and calc_type is 1; for
        ' example, 361 lines with calc_type 1 shows them.
        Dim num As Integer = 0
        Dim cal As Integer = 0
        num = UnitDataN("scan_num")
        cal = UnitDataN("calc_type")

        If num > 360 And cal = 1 Then
            lblWarning1.Text = GetText("WarningMessage1")
            lblWarning2.Text = GetText("WarningMessage2")
            lblWarning1.Visible = True
            lblWarning2.Visible = True
        Else
            lblWarning1.Visible = False
            lblWarning2.Visible = False
        End If
    End Sub

    '----------------------------------------------------------------------------------------
    '   機能：比較モードパラメータの表示
    '
    '   引数：
    '
    '         sender As System.Object,
    '         e As System.EventArgs
    '
    '----------------------------------------------------------------------------------------
    Private Sub rdoBoxSpeed_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCompMode.CheckStateChanged

        ' Value 0 shows the inlier distance input and any other value shows the ignore input, as
        ' in the index 0 branch of cmbCircleType. The new mode is then written to the unit.
        If chkCompMode.Value = 0 Then
            lblIgnor.Visible = False
            valIgnor.visible = False
            lblInlierDist.visible = True
            valInlierDist.visible = True
        Else
            lblIgnor.Visible = True
            valIgnor.visible = True
            lblInlierDist.visible = False
            valInlierDist.visible = False
        End If
        SetUnitData("compMode", chkCompMode.Value)
    End Sub
    ''' <summary>
    ''' Holds a segment's two end points, L and R, plus a width that getNewPostion copies unchanged.
    ''' </summary>
    Public Structure PosStruct
        Public areaLX As Integer
        Public areaLY As Integer
        Public areaRX As Integer
        Public areaRY As Integer
        Public areaW As Integer
    End Structure

End Class
