' Keeps the undo state and the axis-option panels of the stage axis parameter screen in step with
' the unit data. BackupParameter copies eighteen UnitDataN entries into the *_Backup fields, and
' RestoreParameter writes those fields back to the numeric controls. JudgeSameOrDifferent reads
' current and backup entries through GetUnitData, rounds them with ToHalfAdjust, and uses the
' result to turn btnReturnBefore and lblParamChanged on or off. btnReturnBefore_Click reloads the
' controls, and part of UnitDataN, from the *BackUp keys. The radio-button handlers switch the
' theta range limit controls between rotary and linear bounds and show the X or Y groups for the
' chosen move axis.
Option Strict Off
Option Explicit On

Imports System.Math
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " 定数定義 "

#End Region

#Region " 変数定義 "

    ' MAXMOVEANGLERANGE and MINMOVEANGLERANGE are declared once, in NormalForm.vb.

#End Region

#Region " バックアップしたものをコントロールへセット "
    ''' <summary>
    ''' Copies the current position of each of the U, V, W and R axes, the rotation center, and each
    ''' axis's distance and angle into the *_Backup fields that RestoreParameter reads. The R
    ''' entries are copied whatever the machine type.
    ''' </summary>
    Private Sub BackupParameter()
        UX_Backup = UnitDataN("axisPosXU")
        UY_Backup = UnitDataN("axisPosYU")
        VX_Backup = UnitDataN("axisPosXV")
        VY_Backup = UnitDataN("axisPosYV")
        WX_Backup = UnitDataN("axisPosXW")
        WY_Backup = UnitDataN("axisPosYW")
        RX_Backup = UnitDataN("axisPosXR")
        RY_Backup = UnitDataN("axisPosYR")
        CenterX_Backup = UnitDataN("stageRotPosX")
        CenterY_Backup = UnitDataN("stageRotPosY")
        R1_Backup = UnitDataN("axisDistU")
        R2_Backup = UnitDataN("axisDistV")
        R3_Backup = UnitDataN("axisDistW")
        R4_Backup = UnitDataN("axisDistR")
        TH1_Backup = UnitDataN("axisAngleU")
        TH2_Backup = UnitDataN("axisAngleV")
        TH3_Backup = UnitDataN("axisAngleW")
        TH4_Backup = UnitDataN("axisAngleR")
    End Sub

    ''' <summary>
    ''' Writes all eighteen backed-up values into their numeric controls. Both branches assign the
    ''' same values and differ only in order. With rdoCoordinateSet checked, the positions and
    ''' rotation center go first and the distances and angles last; otherwise the distances and
    ''' angles go first. Keep this order when adding a field. Nothing is written back to UnitDataN
    ''' here.
    ''' </summary>
    Private Sub RestoreParameter()
        If rdoCoordinateSet.Checked Then
            numUX.Value = UX_Backup
            numUY.Value = UY_Backup
            numVX.Value = VX_Backup
            numVY.Value = VY_Backup
            numWX.Value = WX_Backup
            numWY.Value = WY_Backup
            numRX.Value = RX_Backup
            numRY.Value = RY_Backup
            numRotCenterX.Value = CenterX_Backup
            numRotCenterY.Value = CenterY_Backup
            numR1.Value = R1_Backup
            numR2.Value = R2_Backup
            numR3.Value = R3_Backup
            numR4.Value = R4_Backup
            numTH1.Value = TH1_Backup
            numTH2.Value = TH2_Backup
            numTH3.Value = TH3_Backup
            numTH4.Value = TH4_Backup
        Else
            numR1.Value = R1_Backup
            numR2.Value = R2_Backup
            numR3.Value = R3_Backup
            numR4.Value = R4_Backup
            numTH1.Value = TH1_Backup
            numTH2.Value = TH2_Backup
            numTH3.Value = TH3_Backup
            numTH4.Value = TH4_Backup
            numUX.Value = UX_Backup
            numUY.Value = UY_Backup
            numVX.Value = VX_Backup
            numVY.Value = VY_Backup
            numWX.Value = WX_Backup
            numWY.Value = WY_Backup
            numRX.Value = RX_Backup
            numRY.Value = RY_Backup
            numRotCenterX.Value = CenterX_Backup
            numRotCenterY.Value = CenterY_Backup
        End If
    End Sub

#End Region

#Region " 現在値と初期値の判別・セット "

    '変更内容があるとき判断を行い、戻すボタンを有効にする
    Private Sub JudgeSameOrDifferent()

        Dim i As Integer
        Dim j As Integer
        Dim paraData As Double
        Dim backUpData As Double
        Dim paraData2 As Double
        Dim backUpData2 As Double
        Dim limitValue As Integer

        ' sameFlag holds the result. It starts at 0 and becomes 1 at the first pair that differs,
        ' which also ends the loop that found it.
        sameFlag = 0

        '単位データを取得
        If UnitDataN("machineType") = STAGE_UVW Then
            limitValue = 6
        ElseIf UnitDataN("machineType") = STAGE_UVWR Then
            limitValue = 8
        End If

        ' The two rotation-center entries are compared first, STAGEROTPOS_PARA and the next index
        ' against STAGEROTPOS_BACKUP and the next index. If either differs, the axis loop is
        ' skipped.
        For i = 0 To 1
            GetUnitData(i + STAGEROTPOS_PARA, paraData)
            GetUnitData(i + STAGEROTPOS_BACKUP, backUpData)

            ' Both sides are rounded to ADJUST_DIGITS places before comparing, so values that
            ' differ only beyond that place count as equal and do not enable the return button.
            If ToHalfAdjust(paraData, ADJUST_DIGITS) <> ToHalfAdjust(backUpData, ADJUST_DIGITS) Then
                sameFlag = 1
                Exit For
            End If
        Next

        If sameFlag = 1 Then
            btnReturnBefore.Enabled = True
            lblParamChanged.Visible = True
        Else
            ' Each j compares two pairs of current and backup entries at the same offset, one pair
            ' from the DATANO block and one from the RTH block. A change in either pair marks the
            ' data as changed.
            For j = 0 To limitValue - 1
                GetUnitData(j + DATANO_PARA, paraData)
                GetUnitData(j + DATANO_BACKUP, backUpData)
                GetUnitData(j + RTH_PARA, paraData2)
                GetUnitData(j + RTH_BACKUP, backUpData2)
                If ToHalfAdjust(paraData, ADJUST_DIGITS) <> ToHalfAdjust(backUpData, ADJUST_DIGITS) _
                    Or ToHalfAdjust(paraData2, ADJUST_DIGITS) <> ToHalfAdjust(backUpData2, ADJUST_DIGITS) Then
                    sameFlag = 1
                    Exit For
                End If
            Next

            If sameFlag = 1 Then
                btnReturnBefore.Enabled = True
                lblParamChanged.Visible = True
            Else
                ' The return button is disabled and the change label hidden only when every
                ' compared pair matches.
                btnReturnBefore.Enabled = False
                lblParamChanged.Visible = False
            End If
        End If

    End Sub

#End Region

#Region " 戻すボタン処理 "

    ''' <summary>
    ''' Undoes the edits by loading the *BackUp unit data into the controls. The button, the label
    ''' and sameFlag are reset first. return_Flag is set to 1 while the controls are written and
    ''' goes back to 0 at the end.
    ''' </summary>
    Private Sub btnReturnBefore_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReturnBefore.Click
        btnReturnBefore.Enabled = False
        lblParamChanged.Visible = False
        sameFlag = 0
        return_Flag = 1

        If rdoCoordinateSet.Checked Then
            ' In coordinate-set mode, the U, V and W positions and the rotation center go only to
            ' the controls. Each distance and angle is also copied back into its live UnitDataN
            ' key, right after its control is set.
            numUX.Value = UnitDataN("axisPosXUBackUp")
            numVX.Value = UnitDataN("axisPosXVBackUp")
            numWX.Value = UnitDataN("axisPosXWBackUp")
            numUY.Value = UnitDataN("axisPosYUBackUp")
            numVY.Value = UnitDataN("axisPosYVBackUp")
            numWY.Value = UnitDataN("axisPosYWBackUp")
            numRotCenterX.Value = UnitDataN("stageRotPosXBackUp")
            numRotCenterY.Value = UnitDataN("stageRotPosYBackUp")
            numR1.Value = UnitDataN("axisDistUBackUp")
            UnitDataN("axisDistU") = UnitDataN("axisDistUBackUp")
            numR2.Value = UnitDataN("axisDistVBackUp")
            UnitDataN("axisDistV") = UnitDataN("axisDistVBackUp")
            numR3.Value = UnitDataN("axisDistWBackUp")
            UnitDataN("axisDistW") = UnitDataN("axisDistWBackUp")
            numTH1.Value = UnitDataN("axisAngleUBackUp")
            UnitDataN("axisAngleU") = UnitDataN("axisAngleUBackUp")
            numTH2.Value = UnitDataN("axisAngleVBackUp")
            UnitDataN("axisAngleV") = UnitDataN("axisAngleVBackUp")
            numTH3.Value = UnitDataN("axisAngleWBackUp")
            UnitDataN("axisAngleW") = UnitDataN("axisAngleWBackUp")
            ' The R axis entries are restored only for STAGE_UVWR. On other machine types the R
            ' controls and UnitDataN keys keep their current values.
            If UnitDataN("machineType") = STAGE_UVWR Then
                numRX.Value = UnitDataN("axisPosXRBackUp")
                numRY.Value = UnitDataN("axisPosYRBackUp")
                numR4.Value = UnitDataN("axisDistRBackUp")
                UnitDataN("axisDistR") = UnitDataN("axisDistRBackUp")
                numTH4.Value = UnitDataN("axisAngleRBackUp")
                UnitDataN("axisAngleR") = UnitDataN("axisAngleRBackUp")
            End If
        Else
            ' This mode matches the coordinate-set branch, except that the rotation center is also
            ' copied back into stageRotPosX and stageRotPosY. The axis positions still go only to
            ' the controls.
            numUX.Value = UnitDataN("axisPosXUBackUp")
            numVX.Value = UnitDataN("axisPosXVBackUp")
            numWX.Value = UnitDataN("axisPosXWBackUp")
            numUY.Value = UnitDataN("axisPosYUBackUp")
            numVY.Value = UnitDataN("axisPosYVBackUp")
            numWY.Value = UnitDataN("axisPosYWBackUp")
            numRotCenterX.Value = UnitDataN("stageRotPosXBackUp")
            UnitDataN("stageRotPosX") = UnitDataN("stageRotPosXBackUp")
            numRotCenterY.Value = UnitDataN("stageRotPosYBackUp")
            UnitDataN("stageRotPosY") = UnitDataN("stageRotPosYBackUp")
            numR1.Value = UnitDataN("axisDistUBackUp")
            UnitDataN("axisDistU") = UnitDataN("axisDistUBackUp")
            numR2.Value = UnitDataN("axisDistVBackUp")
            UnitDataN("axisDistV") = UnitDataN("axisDistVBackUp")
            numR3.Value = UnitDataN("axisDistWBackUp")
            UnitDataN("axisDistW") = UnitDataN("axisDistWBackUp")
            numTH1.Value = UnitDataN("axisAngleUBackUp")
            UnitDataN("axisAngleU") = UnitDataN("axisAngleUBackUp")
            numTH2.Value = UnitDataN("axisAngleVBackUp")
            UnitDataN("axisAngleV") = UnitDataN("axisAngleVBackUp")
            numTH3.Value = UnitDataN("axisAngleWBackUp")
            UnitDataN("axisAngleW") = UnitDataN("axisAngleWBackUp")
            If UnitDataN("machineType") = STAGE_UVWR Then
                numRX.Value = UnitDataN("axisPosXRBackUp")
                numRY.Value = UnitDataN("axisPosYRBackUp")
                numR4.Value = UnitDataN("axisDistRBackUp")
                UnitDataN("axisDistR") = UnitDataN("axisDistRBackUp")
                numTH4.Value = UnitDataN("axisAngleRBackUp")
                UnitDataN("axisAngleR") = UnitDataN("axisAngleRBackUp")
            End If
        End If
        return_Flag = 0
    End Sub

#End Region

#Region " 浮動小数点ずれ修正用関数 "
    ''' <summary>
    ''' Rounds dValue to iDigits decimal places, with halves going away from zero. Positive values
    ''' add 0.5 and take the floor; all other values subtract 0.5 and take the ceiling. With iDigits
    ''' 2, 0.125 gives Floor(12.5 + 0.5) / 100 = 0.13, and -0.125 gives Ceiling(-12.5 - 0.5) / 100 =
    ''' -0.13. Zero takes the second branch and stays 0.
    ''' </summary>
    Private Function ToHalfAdjust(ByVal dValue As Double, ByVal iDigits As Integer) As Double

        Dim dCoef As Double = System.Math.Pow(10, iDigits)

        If dValue > 0 Then
            Return System.Math.Floor((dValue * dCoef) + 0.5) / dCoef
        Else
            Return System.Math.Ceiling((dValue * dCoef) - 0.5) / dCoef
        End If
    End Function
#End Region

    ''' <summary>
    ''' Handles both rdoLinearDrive and rdoRotationDrive, so one change of selection runs it twice.
    ''' Each run decides only from rdoLinearDrive.Checked and sets the same state, so the second run
    ''' repeats the first.
    ''' </summary>
    Private Sub rdoRotationDrive_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoLinearDrive.CheckedChanged, rdoRotationDrive.CheckedChanged

        If rdoLinearDrive.Checked = True Then

            ' Linear drive enables the center distance input. It points lmtTMoveRange2 at the
            ' linear range bounds and at the lowerMoveLinearTheta and upperMoveLinearTheta keys,
            ' and loads their current values. The L group and its resolution control replace the T
            ' ones.
            numCenterPosDist.Enabled = True
            lblTMoveRange2.Text = GetText("AxisLMoveRange")
            lmtTMoveRange2.MaxValue = MAXMOVERANGE
            lmtTMoveRange2.MinValue = MINMOVERANGE
            lmtTMoveRange2.DataIdentLow = "lowerMoveLinearTheta"
            lmtTMoveRange2.DataIdentUpp = "upperMoveLinearTheta"
            lmtTMoveRange2.LowValue = UnitDataN("lowerMoveLinearTheta")
            lmtTMoveRange2.UppValue = UnitDataN("upperMoveLinearTheta")

            grpAxisT.Visible = False
            numResolutionT.Visible = False

            grpAxisL.Visible = True
            numResolutionL.Visible = True

        Else

            ' Rotation drive mirrors the linear branch, using the angle bounds, the lowerMoveTheta
            ' and upperMoveTheta keys and the T group. It also disables the center distance input.
            numCenterPosDist.Enabled = False
            lblTMoveRange2.Text = GetText("AxisTMoveRange")
            lmtTMoveRange2.MaxValue = MAXMOVEANGLERANGE
            lmtTMoveRange2.MinValue = MINMOVEANGLERANGE
            lmtTMoveRange2.DataIdentLow = "lowerMoveTheta"
            lmtTMoveRange2.DataIdentUpp = "upperMoveTheta"
            lmtTMoveRange2.LowValue = UnitDataN("lowerMoveTheta")
            lmtTMoveRange2.UppValue = UnitDataN("upperMoveTheta")

            grpAxisL.Visible = False
            numResolutionL.Visible = False

            grpAxisT.Visible = True
            numResolutionT.Visible = True

        End If

    End Sub


#Region " 補正コマンド(RXTR、RXTY)回転補正軸 "

    ''' <summary>
    ''' Handles only rdoRotationDrive3, so it runs both when that button is checked and when another
    ''' choice in its group clears it. Unlike the handler above, the rotary branch is the Checked
    ''' case and the linear branch is the else. lmtTMoveRange3 is bound to the same unit data keys
    ''' as lmtTMoveRange2.
    ''' </summary>
    Private Sub rdoRotationDrive3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoRotationDrive3.CheckedChanged
        If rdoRotationDrive3.Checked = True Then

            numCenterPosDist3.Enabled = False
            lblTMoveRange3.Text = GetText("AxisTMoveRange")
            lmtTMoveRange3.MaxValue = MAXMOVEANGLERANGE
            lmtTMoveRange3.MinValue = MINMOVEANGLERANGE
            lmtTMoveRange3.DataIdentLow = "lowerMoveTheta"
            lmtTMoveRange3.DataIdentUpp = "upperMoveTheta"
            lmtTMoveRange3.LowValue = UnitDataN("lowerMoveTheta")
            lmtTMoveRange3.UppValue = UnitDataN("upperMoveTheta")

            grpAxisL5.Visible = False
            numResolutionL5.Visible = False

            grpAxisT5.Visible = True
            numResolutionT5.Visible = True

        Else

            numCenterPosDist3.Enabled = True
            lblTMoveRange3.Text = GetText("AxisLMoveRange")
            lmtTMoveRange3.MaxValue = MAXMOVERANGE
            lmtTMoveRange3.MinValue = MINMOVERANGE
            lmtTMoveRange3.DataIdentLow = "lowerMoveLinearTheta"
            lmtTMoveRange3.DataIdentUpp = "upperMoveLinearTheta"
            lmtTMoveRange3.LowValue = UnitDataN("lowerMoveLinearTheta")
            lmtTMoveRange3.UppValue = UnitDataN("upperMoveLinearTheta")

            grpAxisT5.Visible = False
            numResolutionT5.Visible = False

            grpAxisL5.Visible = True
            numResolutionL5.Visible = True

        End If

    End Sub

    ''' <summary>
    ''' Runs when rdoMoveAxisX is checked or cleared. Checking it shows the X move range loaded from
    ''' lowerMoveX and upperMoveX, enables only chkAxisX3, and shows the X group. The opposite angle
    ''' and scale labels take the Y text. Clearing it does the same for Y, with the X label text.
    ''' </summary>
    Private Sub rdoMoveAxisX_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoMoveAxisX.CheckedChanged

        If rdoMoveAxisX.Checked = True Then
            lblXMoveRange3.Visible = True
            lmtXMoveRange3.Visible = True
            lblYMoveRange3.Visible = False
            lmtYMoveRange3.Visible = False
            lmtXMoveRange3.LowValue = UnitDataN("lowerMoveX")
            lmtXMoveRange3.UppValue = UnitDataN("upperMoveX")

            chkAxisX3.Enabled = True
            chkAxisY3.Enabled = False

            lblOppositeAngle.Text = GetText("lblOppositeAngleY")
            lblOppositeRatio.Text = GetText("lblOppositeScaleY")

            lblAxisX5.Visible = True
            grpAxisX5.Visible = True
            numResolutionX5.Visible = True
            lblAxisY5.Visible = False
            grpAxisY5.Visible = False
            numResolutionY5.Visible = False

        Else
            lblYMoveRange3.Visible = True
            lmtYMoveRange3.Visible = True
            lblXMoveRange3.Visible = False
            lmtXMoveRange3.Visible = False
            lmtYMoveRange3.LowValue = UnitDataN("lowerMoveY")
            lmtYMoveRange3.UppValue = UnitDataN("upperMoveY")

            chkAxisY3.Enabled = True
            chkAxisX3.Enabled = False

            lblOppositeAngle.Text = GetText("lblOppositeAngleX")
            lblOppositeRatio.Text = GetText("lblOppositeScaleX")

            lblAxisY5.Visible = True
            grpAxisY5.Visible = True
            numResolutionY5.Visible = True
            lblAxisX5.Visible = False
            grpAxisX5.Visible = False
            numResolutionX5.Visible = False
        End If

    End Sub
#End Region

#Region " XYならい運転時の移動軸 "
    ''' <summary>
    ''' Wired only to rdoXorYMoveAxisX, which fires on both check and uncheck, and hands the layout
    ''' work to stageXorYAxisChange.
    ''' </summary>
    Private Sub rdoXorYMoveAxis_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoXorYMoveAxisX.CheckedChanged
        stageXorYAxisChange()
    End Sub

    ''' <summary>
    ''' Public, so the X/Y layout can also be applied outside this event. It only sets label text
    ''' and visibility. Unlike rdoMoveAxisX_CheckedChanged, it loads no range values from UnitDataN.
    ''' </summary>
    Public Sub stageXorYAxisChange()

        If rdoXorYMoveAxisX.Checked = True Then
            lblXorYOppositeAngle.Text = GetText("lblOppositeAngleY")
            lblXorYOppositeRatio.Text = GetText("lblOppositeScaleY")
            lblXorYMoveRangeX.Visible = True
            lmtXorYMoveRangeX.Visible = True
            lblXorYMoveRangeY.Visible = False
            lmtXorYMoveRangeY.Visible = False
            lblXorYAxisX.Visible = True
            grpXorYAxisX.Visible = True
            numXorYResolutionX.Visible = True
            lblXorYAxisY.Visible = False
            grpXorYAxisY.Visible = False
            numXorYResolutionY.Visible = False
        Else
            lblXorYOppositeAngle.Text = GetText("lblOppositeAngleX")
            lblXorYOppositeRatio.Text = GetText("lblOppositeScaleX")
            lblXorYMoveRangeX.Visible = False
            lmtXorYMoveRangeX.Visible = False
            lblXorYMoveRangeY.Visible = True
            lmtXorYMoveRangeY.Visible = True
            lblXorYAxisX.Visible = False
            grpXorYAxisX.Visible = False
            numXorYResolutionX.Visible = False
            lblXorYAxisY.Visible = True
            grpXorYAxisY.Visible = True
            numXorYResolutionY.Visible = True
        End If
    End Sub
#End Region


End Class
