' Keeps the edge-level sliders and range limiters of this form in step with the unit data, and
' switches which controls are shown for the reference-position and comparison modes.
' setEdgeLevelSilderData binds the mono slider and limiter to one of two key pairs: a 0–100 pair
' when rdoEdgeModeM0 is checked, otherwise a 0–255 "Abs" pair. The mono limiter handlers write
' back to the pair chosen by the same radio test. The edge-level handlers and the binding step
' return at once while _updateFlag is 1. The reference and comparison handlers set control
' visibility from stored or checked values, and the comparison handlers also store the mode.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Besides binding the controls, this records which pair is active in "edgeLevelKind": 0 for
    ''' the 0–100 pair, 1 for the 0–255 pair.
    ''' </summary>
    Private Sub setEdgeLevelSilderData()
        If _updateFlag = 1 Then Return

        If rdoEdgeModeM0.Checked = True Then
            sldEdgeLevelMono.MaxValue = 100
            sldEdgeLevelMono.MinValue = 0
            sldEdgeLevelMono.DataIdent = "edgeLevel"

            limEdgeLevelMono.MaxValue = 100
            limEdgeLevelMono.MinValue = 0
            limEdgeLevelMono.DataIdentLow = "edgeLevel"
            limEdgeLevelMono.DataIdentUpp = "edgeLevelUpper"

            ' The two values are written in whichever order never puts the low value above the
            ' control's current upper value. For example, with the current upper at 80 and stored
            ' values low 90 and upper 95, the upper is set to 95 first, and only then is the low
            ' set to 90.
            If Me.UnitDataN("edgeLevel") < limEdgeLevelMono.UppValue Then
                limEdgeLevelMono.LowValue = Me.UnitDataN("edgeLevel")
                limEdgeLevelMono.UppValue = Me.UnitDataN("edgeLevelUpper")
            Else
                limEdgeLevelMono.UppValue = Me.UnitDataN("edgeLevelUpper")
                limEdgeLevelMono.LowValue = Me.UnitDataN("edgeLevel")
            End If

            Me.UnitDataN("edgeLevelKind") = 0

        Else
            sldEdgeLevelMono.MaxValue = 255
            sldEdgeLevelMono.MinValue = 0
            sldEdgeLevelMono.TickFrequency = 50
            sldEdgeLevelMono.DataIdent = "edgeLevelAbs"

            limEdgeLevelMono.MaxValue = 255
            limEdgeLevelMono.MinValue = 0
            limEdgeLevelMono.DataIdentLow = "edgeLevelAbs"
            limEdgeLevelMono.DataIdentUpp = "edgeLevelUpperAbs"

            If Me.UnitDataN("edgeLevelAbs") < limEdgeLevelMono.UppValue Then
                limEdgeLevelMono.LowValue = Me.UnitDataN("edgeLevelAbs")
                limEdgeLevelMono.UppValue = Me.UnitDataN("edgeLevelUpperAbs")
            Else
                limEdgeLevelMono.UppValue = Me.UnitDataN("edgeLevelUpperAbs")
                limEdgeLevelMono.LowValue = Me.UnitDataN("edgeLevelAbs")
            End If

            Me.UnitDataN("edgeLevelKind") = 1

        End If
        ' Both controls and the image are redrawn after rebinding, so the new range and the values
        ' shown match.
        sldEdgeLevelMono.Refresh()
        limEdgeLevelMono.Refresh()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' This handles limEdgeLevel, not the mono limiter. Unless chkSpec is checked, the upper value
    ''' is kept strictly above the low value: with low 40, an upper dragged to 40 becomes 41.
    ''' </summary>
    Private Sub LimitSlider2_ValueChangedUpp(ByVal sender As Object, ByVal e As EventArgs) Handles limEdgeLevel.ValueChangedUpp

        If _updateFlag = 1 Then Return
        If chkSpec.Checked = False Then
            If limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then limEdgeLevel.UppValue = limEdgeLevel.LowValue + 1
        End If

        ' rdoSou picks the key here, so the value lands in the 0–100 key or the "Abs" key
        ' according to that radio, not rdoEdgeModeM0.
        If rdoSou.Checked = True Then
            Me.UnitDataN("edgeLevelUpper") = limEdgeLevel.UppValue
        Else
            Me.UnitDataN("edgeLevelUpperAbs") = limEdgeLevel.UppValue
        End If

        imgMain.Refresh()
    End Sub

    Private Sub LimitSlider2_ValueChangedLow(ByVal sender As Object, ByVal e As EventArgs) Handles limEdgeLevel.ValueChangedLow

        If _updateFlag = 1 Then Return
        If chkSpec.Checked = False Then
            ' This mirrors the upper handler by moving the low value instead. With the upper at
            ' 60, a low dragged to 60 becomes 59.
            If limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then limEdgeLevel.LowValue = limEdgeLevel.UppValue - 1
        End If

        If rdoSou.Checked = True Then
            Me.UnitDataN("edgeLevel") = limEdgeLevel.LowValue
        Else
            Me.UnitDataN("edgeLevelAbs") = limEdgeLevel.LowValue
        End If

        imgMain.Refresh()
    End Sub

    Private Sub limEdgeLevelMono_ValueChangedUpp(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limEdgeLevelMono.ValueChangedUpp
        If _updateFlag = 1 Then Return

        ' For the mono limiter, the upper value is kept above the low value only when rdoDiff is
        ' checked.
        If rdoDiff.Checked = True Then
            If limEdgeLevelMono.UppValue <= limEdgeLevelMono.LowValue _
            Then limEdgeLevelMono.UppValue = limEdgeLevelMono.LowValue + 1
        End If

        ' This uses the same radio test as setEdgeLevelSilderData, so the value is stored under
        ' the key the limiter is bound to.
        If rdoEdgeModeM0.Checked = True Then
            Me.UnitDataN("edgeLevelUpper") = limEdgeLevelMono.UppValue
        Else
            Me.UnitDataN("edgeLevelUpperAbs") = limEdgeLevelMono.UppValue
        End If

        imgMain.Refresh()
    End Sub


    Private Sub limEdgeLevelMono_ValueChangedLow(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles limEdgeLevelMono.ValueChangedLow
        If _updateFlag = 1 Then Return

        If rdoDiff.Checked = True Then
            If limEdgeLevelMono.UppValue <= limEdgeLevelMono.LowValue _
            Then limEdgeLevelMono.LowValue = limEdgeLevelMono.UppValue - 1
        End If

        If rdoEdgeModeM0.Checked = True Then
            Me.UnitDataN("edgeLevel") = limEdgeLevelMono.LowValue
        Else
            Me.UnitDataN("edgeLevelAbs") = limEdgeLevelMono.LowValue
        End If

        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. It does not write "refSettingType" itself, so the
    ''' layout follows whatever value the unit data holds when it runs.
    ''' </summary>
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRefUnitType.CheckedChanged, rdoRefDirectType.CheckedChanged
        'パターン形状
        'マニュアル指定
        RefreshRefControl()
    End Sub

    Private Sub stdsetRefPos_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles StandardSet1.ValueChanged
        RefreshReferenceResult()
    End Sub

    Public Sub RefreshReferenceResult()
        ' Four decimal places are always shown, so 12.3 appears as "12.3000".
        lblOutPutValueX.Text = Format(Me.UnitDataN("beforeScrollRefPosX"), "0.0000")
        lblOutPutValueY.Text = Format(Me.UnitDataN("beforeScrollRefPosY"), "0.0000")
    End Sub

    Public Sub RefreshRefControl()
        ' A type of 0 shows the standard-position controls and the output values. Any other value
        ' shows only the reference-unit group.
        If Me.UnitDataN("refSettingType") = 0 Then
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

    Private Sub chkCompMode_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCompMode.CheckStateChanged
        Dim tabIdx As Integer
        Dim kind As Integer
        ' When checked, the FncRata input is shown, and the inlier-distance input is hidden and
        ' also disabled.
        If chkCompMode.Checked = True Then
            kind = 1
            lblFncRata.Visible = True
            valFncRata.Visible = True
            lblBrusacInlierDist.Visible = False
            valBrusacInlierDist.Visible = False
            valBrusacInlierDist.Enabled = False
        Else
            kind = 0
            lblFncRata.Visible = False
            valFncRata.Visible = False
            lblBrusacInlierDist.Visible = True
            valBrusacInlierDist.Visible = True
            valBrusacInlierDist.Enabled = True
        End If
        ' This writes through SetUnitData rather than UnitDataN, and then the warning for the
        ' selected tab is refreshed.
        SetUnitData("compMode", kind)

        tabIdx = tcNormal.SelectedIndex
        DispWarningMsg(tabIdx)

    End Sub

    Private Sub chkCompModeM_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkCompModeM.CheckStateChanged
        Dim tabIdx As Integer
        Dim kind As Integer
        If chkCompModeM.Checked = True Then
            kind = 1
            lblFncRataM.Visible = True
            valFncRataM.Visible = True
            lblBrusacInlierDistM.Visible = False
            valBrusacInlierDistM.Visible = False
            valBrusacInlierDistM.Enabled = False
        Else
            kind = 0
            lblFncRataM.Visible = False
            valFncRataM.Visible = False
            lblBrusacInlierDistM.Visible = True
            valBrusacInlierDistM.Visible = True
            valBrusacInlierDistM.Enabled = True
        End If
        ' This writes the same "compMode" key as chkCompMode, so both checkboxes set one shared
        ' value, and the last one changed decides it.
        SetUnitData("compMode", kind)

        tabIdx = tcNormal.SelectedIndex
        DispWarningMsg(tabIdx)

    End Sub

End Class
