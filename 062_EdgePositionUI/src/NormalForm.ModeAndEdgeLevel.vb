' Handles the edge-level settings of the form. Two radio buttons switch the mono view between a
' single-threshold slider and a lower/upper limit slider. Four limit-slider handlers write the
' chosen bounds into UnitDataN and then repaint imgMain. The source radio button decides the key
' pair: when checked, the "edgeLevel" keys are used; otherwise the "...Abs" keys are used. The two
' mode handlers move the same panels by 45 pixels in opposite directions.
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' This runs both when rdoProj becomes checked and when it becomes unchecked. On uncheck it
    ''' resets the lower and upper defaults and reloads limEdgeLevelMono with them. On check it
    ''' resets only the lower values and rebinds sldEdgeLevelMono through DataIdent to the key for
    ''' the current source mode, with range 0–100 or 0–255.
    ''' </summary>
    Private Sub rdoProj_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoProj.CheckedChanged
        grpProj.Visible = True
        grpDiff.Visible = False
        If Not rdoProj.Checked Then
            UnitDataN("edgeLevel") = 50
            UnitDataN("edgeLevelUpper") = 100
            UnitDataN("edgeLevelAbs") = 20
            UnitDataN("edgeLevelUpperAbs") = 255
            If rdoSouMono.Checked Then
                limEdgeLevelMono.MinValue = 0
                limEdgeLevelMono.MaxValue = 100
                limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpper")
                limEdgeLevelMono.LowValue = UnitDataN("edgeLevel")
            Else
                limEdgeLevelMono.MinValue = 0
                limEdgeLevelMono.MaxValue = 255
                limEdgeLevelMono.UppValue = UnitDataN("edgeLevelUpperAbs")
                limEdgeLevelMono.LowValue = UnitDataN("edgeLevelAbs")
            End If
        Else
            UnitDataN("edgeLevel") = 50
            UnitDataN("edgeLevelAbs") = 20
            If rdoSouMono.Checked Then
                sldEdgeLevelMono.DataIdent = "edgeLevel"
                sldEdgeLevelMono.MinValue = 0
                sldEdgeLevelMono.MaxValue = 100
            Else
                sldEdgeLevelMono.DataIdent = "edgeLevelAbs"
                sldEdgeLevelMono.MinValue = 0
                sldEdgeLevelMono.MaxValue = 255
            End If
        End If
        If rdoProj.Checked Then
            sldEdgeLevelMono.Visible = True
            limEdgeLevelMono.Visible = False
            lblUpperMono.Visible = False
            lblLowerMono.Visible = False
            ' Shrinks the layout by 45 px. rdoDiff_CheckedChanged adds the same 45 px back when it
            ' becomes checked, so the positions only stay consistent if each switch fires both
            ' handlers once.
            grpParameter2.Height -= 45
            GroupPanel5.Top -= 45
            lblMeassurementMono.Top -= 45
            btnMeassureMono.Top -= 45
            GroupPanel3.Top -= 45
        End If

    End Sub

    Private Sub rdoDiff_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoDiff.CheckedChanged
        grpProj.Visible = False
        grpDiff.Visible = True
        ' Both radio events fire on a switch, but only the newly checked side rearranges the
        ' controls. The other side just toggles the group visibility.
        If rdoDiff.Checked Then
            sldEdgeLevelMono.Visible = False
            limEdgeLevelMono.Visible = True
            lblUpperMono.Visible = True
            lblLowerMono.Visible = True
            grpParameter2.Height += 45
            GroupPanel5.Top += 45
            lblMeassurementMono.Top += 45
            btnMeassureMono.Top += 45
            GroupPanel3.Top += 45
        End If
    End Sub

    Private Sub LimitSlider2_ValueChangedLow(ByVal sender As Object, ByVal e As System.EventArgs) Handles limEdgeLevel.ValueChangedLow
        ' While _updateFlag is 1, nothing is written to UnitDataN and no repaint happens.
        If _updateFlag = 1 Then Return
        ' Unless chkSpec is checked, the lower bound stays strictly below the upper bound. For
        ' example, with upper at 60, dragging lower to 60 or 70 sets it to 59.
        If Not chkSpec.Checked AndAlso limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then
            limEdgeLevel.LowValue = limEdgeLevel.UppValue - 1
        End If
        ' rdoSou picks whether the lower bound is stored under the relative key or the absolute
        ' key.
        If rdoSou.Checked Then
            UnitDataN("edgeLevel") = limEdgeLevel.LowValue
        Else
            UnitDataN("edgeLevelAbs") = limEdgeLevel.LowValue
        End If

        imgMain.Refresh()
    End Sub

    Private Sub LimitSlider2_ValueChangedUpp(ByVal sender As Object, ByVal e As System.EventArgs) Handles limEdgeLevel.ValueChangedUpp
        If _updateFlag = 1 Then Return
        ' This mirrors the lower rule. With lower at 40, dragging upper to 40 sets it to 41.
        If Not chkSpec.Checked AndAlso limEdgeLevel.UppValue <= limEdgeLevel.LowValue Then
            limEdgeLevel.UppValue = limEdgeLevel.LowValue + 1
        End If
        If rdoSou.Checked Then
            UnitDataN("edgeLevelUpper") = limEdgeLevel.UppValue
        Else
            UnitDataN("edgeLevelUpperAbs") = limEdgeLevel.UppValue
        End If
        imgMain.Refresh()
    End Sub

    Private Sub limEdgeLevelMono_ValueChangedLow(ByVal sender As Object, ByVal e As System.EventArgs) Handles limEdgeLevelMono.ValueChangedLow
        If _updateFlag = 1 Then Return
        ' The ordering rule applies only in difference mode. In projection mode this limit slider
        ' is hidden.
        If rdoDiff.Checked AndAlso limEdgeLevelMono.UppValue <= limEdgeLevelMono.LowValue Then
            limEdgeLevelMono.LowValue = limEdgeLevelMono.UppValue - 1
        End If
        If rdoSouMono.Checked Then
            UnitDataN("edgeLevel") = limEdgeLevelMono.LowValue
        Else
            UnitDataN("edgeLevelAbs") = limEdgeLevelMono.LowValue
        End If

        imgMain.Refresh()
    End Sub

    Private Sub limEdgeLevelMono_ValueChangedUpp(ByVal sender As Object, ByVal e As System.EventArgs) Handles limEdgeLevelMono.ValueChangedUpp
        If _updateFlag = 1 Then Return
        ' Same rule for the upper bound. With lower at 40, an upper value of 40 becomes 41.
        If rdoDiff.Checked AndAlso limEdgeLevelMono.UppValue <= limEdgeLevelMono.LowValue Then
            limEdgeLevelMono.UppValue = limEdgeLevelMono.LowValue + 1
        End If
        If rdoSouMono.Checked Then
            UnitDataN("edgeLevelUpper") = limEdgeLevelMono.UppValue
        Else
            UnitDataN("edgeLevelUpperAbs") = limEdgeLevelMono.UppValue
        End If

        imgMain.Refresh()
    End Sub


    ''' <summary>
    ''' One handler serves both reference-type buttons, so the reference controls are rebuilt
    ''' whichever one changes.
    ''' </summary>
    Private Sub rdoRefDirectType_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRefUnitType.CheckedChanged, rdoRefDirectType.CheckedChanged
        Me.RefreshRefControl()
    End Sub

    ''' <summary>
    ''' Each change of the reference setting recomputes the shown reference result.
    ''' </summary>
    Private Sub stdsetRefPos_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles stdsetReference.ValueChanged
        Me.RefreshReferenceResult()
    End Sub

End Class
