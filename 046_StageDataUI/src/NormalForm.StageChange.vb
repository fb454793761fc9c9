Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' X,Y軸リニア/ステージの選択
    ''' </summary>
    ''' <remarks>X,Y軸リニア/ステージの選択</remarks>
    Private Sub StageChange()

        ' Only the listed machine types are handled; for any other value no control is touched and
        ' every panel keeps its current state. Each handled branch sets the visibility of every
        ' stage and backlash group itself, so the result does not depend on which branch ran
        ' before.
        Select Case CInt(UnitDataN("machineType"))

            ' The linear XY stage has no THETA axis, so polarity entry is disabled; its panel
            ' takes the common stage slot.
            Case StageData.MACHINE_TYPE_LINEAR_STAGE_XY

                'X,Y軸ステージのラジオボタンの有効/無効設定
                With Me
                    ' Polarity is disabled here and in the UVW, UVWR and X-Y branches, and enabled
                    ' in the XYL, THXY, X-TH and TH-X branches, so after any handled type its
                    ' enabled state follows the last machine type applied.
                    .rdoPositivePolar.Enabled = False
                    .rdoNegativePolar.Enabled = False
                    ' The other four stage panels are hidden before grpXYStage is shown. No other
                    ' branch shows grpXYStage, and every other branch hides it explicitly.
                    .grpXYLStage.Visible = False
                    .grpUVWRStage.Visible = False
                    .grpXTStage.Visible = False
                    .grpXorYStage.Visible = False
                    ' grpXYLStage.Location is the common slot for every stage panel and is read
                    ' even while grpXYLStage itself is hidden, so moving that group in the
                    ' designer moves all stage panels with it.
                    .grpXYStage.Location = Me.grpXYLStage.Location
                    .grpXYStage.Visible = True

                    'X,Y移動範囲 移動範囲の設定
                    .lmtXMoveRange1.LowValue = UnitDataN("lowerMoveX")
                    ' This branch fills the suffix-1 range controls. The XYL and THXY branches
                    ' fill the suffix-2 set, the X-TH and TH-X branches the suffix-3 set and the
                    ' X-Y branch the XorY set, all from the same lowerMove and upperMove keys, so
                    ' one stored range appears in whichever control set the machine type shows.
                    .lmtXMoveRange1.UppValue = UnitDataN("upperMoveX")
                    .lmtYMoveRange1.LowValue = UnitDataN("lowerMoveY")
                    .lmtYMoveRange1.UppValue = UnitDataN("upperMoveY")

                    'バックラッシュ補正を可視にする
                    .grpBacklashXYT.Visible = False
                    ' grpBacklashXYT is hidden here, yet its Location is still read a few lines
                    ' below as the target position for grpBacklashXY.
                    .grpBacklashUVW.Visible = False
                    .grpBacklashUVWR.Visible = False
                    .grpBacklashXT.Visible = False
                    .grpBacklashXorY.Visible = False
                    .grpBacklashXY.Visible = True
                    ' grpBacklashXYT.Location is likewise the common slot for all backlash groups;
                    ' every branch hides the other five backlash groups and shows exactly one.
                    .grpBacklashXY.Location = Me.grpBacklashXYT.Location

                    'X,Y座標系の設定
                    If UnitDataN("moveDirectionX") = StageData.MOVE_DIRECTION_X_PLUS Then
                        ' Any stored value other than MOVE_DIRECTION_X_PLUS, including one outside
                        ' the defined constants, checks the negative radio. Throughout this method
                        ' only the chosen radio of each pair is set to Checked; the code never
                        ' clears the other one itself.
                        .rdoPositiveX1.Checked = True
                    Else
                        .rdoNegativeX1.Checked = True
                    End If
                    If UnitDataN("moveDirectionY") = StageData.MOVE_DIRECTION_Y_PLUS Then
                        .rdoPositiveY1.Checked = True
                    Else
                        .rdoNegativeY1.Checked = True
                    End If

                    'X,Y軸ギヤ分解能の設定
                    .numResolutionX1.Value = UnitDataN("gearResolutionX")
                    .numResolutionY1.Value = UnitDataN("gearResolutionY")

                End With

            ' Two machine types share this branch, and it differs from the THXY branch below only
            ' in the title resource, so a change here usually belongs there too.
            Case StageData.MACHINE_TYPE_SEP_Z_XYLT_STAGE_XY, StageData.MACHINE_TYPE_LINEAR_STAGE_XYL

                'X,Y,リニアTHETAステージのラジオボタンの有効/無効設定
                With Me

                    '極性の入力は可能にする
                    .rdoPositivePolar.Enabled = True
                    .rdoNegativePolar.Enabled = True

                    ' grpXYLStage is the slot panel itself, so this branch shows it without moving
                    ' it. Every other branch keeps it hidden and only borrows its Location.
                    .grpXYLStage.Visible = True
                    .grpUVWRStage.Visible = False
                    .grpXTStage.Visible = False

                    'X,Y,リニアTHETAステージタイトルの設定
                    .grpXYLStage.TitleText = GetText("grpXYTHStage")

                    'THETA型の状況
                    '回転ドライブの場合
                    If UnitDataN("thetaType") = 0 Then
                        ' A thetaType of 0 selects rotation drive, and every other value, not only
                        ' 1, selects linear drive; a stored 2, for example, also takes the linear
                        ' branch. The centre-position distance is editable only under linear
                        ' drive, though its stored value is loaded in both cases below.
                        .rdoRotationDrive.Checked = True
                        .numCenterPosDist.Enabled = False

                        '直線ドライブの場合
                    Else

                        .rdoLinearDrive.Checked = True
                        .numCenterPosDist.Enabled = True
                    End If

                    'X,Y,THETA軸移動方向の状況
                    .chkAxisX.Checked = UnitDataN("cameraMoveAxisX") <> 0
                    ' A camera-move flag counts as set for any nonzero stored value. Unlike the
                    ' X-TH and TH-X branches, this branch never changes the Enabled state of these
                    ' check boxes.
                    .chkAxisY.Checked = UnitDataN("cameraMoveAxisY") <> 0

                    '回転中心補正の設定
                    .numCenterPosDist.Value = UnitDataN("centerPositionDist")

                    'X,Y軸ステージを不可視にする
                    .grpXorYStage.Visible = False
                    ' These two panels are hidden here rather than next to the other visibility
                    ' settings above; together with those lines they leave grpXYLStage as the only
                    ' stage panel shown.
                    .grpXYStage.Visible = False

                    'X,Y移動範囲 移動範囲の設定
                    .lmtXMoveRange2.LowValue = UnitDataN("lowerMoveX")
                    ' The XYL and THXY branches share the suffix-2 range controls, so both fill
                    ' them from the same X and Y keys.
                    .lmtXMoveRange2.UppValue = UnitDataN("upperMoveX")
                    .lmtYMoveRange2.LowValue = UnitDataN("lowerMoveY")
                    .lmtYMoveRange2.UppValue = UnitDataN("upperMoveY")

                    'THETA型の状況
                    'THETA移動範囲 移動範囲の設定
                    '回転ドライブの場合
                    If .rdoRotationDrive.Checked Then
                        '軸の役割の設定
                        .lblTMoveRange2.Text = GetText("AxisTMoveRange")
                        '軸ランニングコストを行う為に必要な定数を設定
                        .lmtTMoveRange2.MaxValue = MAXMOVEANGLERANGE
                        ' One range control serves both drive types, so its label, limits, data
                        ' identifiers and values are switched together; leaving any one out would
                        ' keep the other drive type's setting in the control. The test reads
                        ' rdoRotationDrive as set just above, which ties it to thetaType. For
                        ' example, thetaType 1 gives label AxisLMoveRange, limits MAXMOVERANGE and
                        ' MINMOVERANGE, and values from lowerMoveLinearTheta and
                        ' upperMoveLinearTheta.
                        .lmtTMoveRange2.MinValue = MINMOVEANGLERANGE
                        '軸の役割によるデータ識別定数の設定
                        .lmtTMoveRange2.DataIdentLow = "lowerMoveTheta"
                        ' The data identifiers are the same strings as the UnitDataN keys read on
                        ' the next two lines, so the control is tagged with the keys its values
                        ' came from.
                        .lmtTMoveRange2.DataIdentUpp = "upperMoveTheta"
                        .lmtTMoveRange2.LowValue = UnitDataN("lowerMoveTheta")
                        ' Rotation drive loads only the THETA range into this control. The stored
                        ' linear THETA range is not read in this case, and the linear case below
                        ' in turn does not read the THETA range.
                        .lmtTMoveRange2.UppValue = UnitDataN("upperMoveTheta")
                        '直線ドライブの場合
                    Else
                        '軸の役割の設定
                        .lblTMoveRange2.Text = GetText("AxisLMoveRange")
                        '軸ランニングコストを行う為に必要な定数を設定
                        .lmtTMoveRange2.MaxValue = MAXMOVERANGE
                        .lmtTMoveRange2.MinValue = MINMOVERANGE
                        '軸の役割によるデータ識別定数の設定
                        .lmtTMoveRange2.DataIdentLow = "lowerMoveLinearTheta"
                        ' Switching to linear drive replaces both identifiers. The control then
                        ' carries the LinearTheta keys until a later call under rotation drive
                        ' sets the THETA keys again.
                        .lmtTMoveRange2.DataIdentUpp = "upperMoveLinearTheta"
                        .lmtTMoveRange2.LowValue = UnitDataN("lowerMoveLinearTheta")
                        .lmtTMoveRange2.UppValue = UnitDataN("upperMoveLinearTheta")
                    End If

                    'バックラッシュ補正を可視にする
                    .grpBacklashXY.Visible = False
                    .grpBacklashUVW.Visible = False
                    .grpBacklashUVWR.Visible = False
                    .grpBacklashXT.Visible = False
                    .grpBacklashXorY.Visible = False
                    ' grpBacklashXYT is the slot group itself, so it is shown without being moved,
                    ' just as grpXYLStage is above.
                    .grpBacklashXYT.Visible = True

                    'X,Y座標系の設定
                    If UnitDataN("moveDirectionX") = StageData.MOVE_DIRECTION_X_PLUS Then
                        ' Directions and resolutions for this layout go to the suffix-2 controls,
                        ' which the THXY branch fills in the same way.
                        .rdoPositiveX2.Checked = True
                    Else
                        .rdoNegativeX2.Checked = True
                    End If
                    If UnitDataN("moveDirectionY") = StageData.MOVE_DIRECTION_Y_PLUS Then
                        .rdoPositiveY2.Checked = True
                    Else
                        .rdoNegativeY2.Checked = True
                    End If

                    'THETA,リニアTHETA座標系の設定
                    If UnitDataN("moveDirectionTheta") = StageData.MOVE_DIRECTION_T_PLUS Then
                        ' Both the THETA and the linear THETA directions are loaded whatever the
                        ' drive type, so the direction of the unused kind keeps its stored
                        ' setting.
                        .rdoPositiveT.Checked = True
                    Else
                        .rdoNegativeT.Checked = True
                    End If
                    ' The linear THETA direction is compared with MOVE_DIRECTION_TH_PLUS, not
                    ' MOVE_DIRECTION_T_PLUS; any other stored value checks the negative radio.
                    If UnitDataN("moveDirectionLinearTheta") = StageData.MOVE_DIRECTION_TH_PLUS Then
                        .rdoPositiveTH.Checked = True
                    Else
                        .rdoNegativeTH.Checked = True
                    End If

                    'X,Y軸ギヤ分解能の設定
                    .numResolutionX2.Value = UnitDataN("gearResolutionX")
                    ' The THETA and linear THETA gear resolutions that follow are also loaded
                    ' whatever the drive type is, so the resolution of the unused kind still shows
                    ' its stored value.
                    .numResolutionY2.Value = UnitDataN("gearResolutionY")

                    'リニアTHETA軸ギヤ分解能の設定
                    .numResolutionL.Value = UnitDataN("gearResolutionLinearTheta")

                    'THETA軸ギヤ分解能の設定
                    .numResolutionT.Value = UnitDataN("gearResolutionTheta")


                End With


            ' Same layout as the XYL branch above; only the title resource "grpTHXYStage" differs.
            Case StageData.MACHINE_TYPE_SEP_Z_LTTH_STAGE_XY, StageData.MACHINE_TYPE_LINEAR_STAGE_THXY

                'X,Y,リニアTHETAステージのラジオボタンの有効/無効設定
                With Me


                    '極性の入力は可能にする
                    .rdoPositivePolar.Enabled = True
                    .rdoNegativePolar.Enabled = True

                    ' The same panel serves both the XYL and the THXY title resources. Its title
                    ' is therefore rewritten on every call, so switching between these machine
                    ' types never leaves the other title in place.
                    .grpXYLStage.Visible = True
                    .grpUVWRStage.Visible = False
                    .grpXTStage.Visible = False

                    'THXYステージタイトルの設定
                    .grpXYLStage.TitleText = GetText("grpTHXYStage")

                    'THETA型の状況
                    '回転ドライブの場合
                    If UnitDataN("thetaType") = 0 Then
                        ' These are the same drive radios and centre-distance control as in the
                        ' XYL branch. Each of the two branches sets them again from thetaType, so
                        ' nothing carries over between the two types.
                        .rdoRotationDrive.Checked = True
                        .numCenterPosDist.Enabled = False

                        '直線ドライブの場合
                    Else

                        .rdoLinearDrive.Checked = True
                        .numCenterPosDist.Enabled = True
                    End If

                    'X,Y,THETA軸移動方向の状況
                    .chkAxisX.Checked = UnitDataN("cameraMoveAxisX") <> 0
                    .chkAxisY.Checked = UnitDataN("cameraMoveAxisY") <> 0

                    '回転中心補正の設定
                    .numCenterPosDist.Value = UnitDataN("centerPositionDist")


                    'X,Y軸ステージを不可視にする
                    .grpXorYStage.Visible = False
                    .grpXYStage.Visible = False

                    'X,Y移動範囲 移動範囲の設定
                    .lmtXMoveRange2.LowValue = UnitDataN("lowerMoveX")
                    .lmtXMoveRange2.UppValue = UnitDataN("upperMoveX")
                    .lmtYMoveRange2.LowValue = UnitDataN("lowerMoveY")
                    .lmtYMoveRange2.UppValue = UnitDataN("upperMoveY")

                    'THETA型の状況
                    'THETA移動範囲 移動範囲の設定
                    ' 回転ドライブの場合
                    If .rdoRotationDrive.Checked Then
                        '軸の役割の設定
                        .lblTMoveRange2.Text = GetText("AxisTMoveRange")
                        '軸ランニングコストを行う為に必要な定数を設定
                        .lmtTMoveRange2.MaxValue = MAXMOVEANGLERANGE
                        ' These limits must stay equal to those in the XYL branch, which
                        ' configures the same lmtTMoveRange2 control; a change to the angle or
                        ' linear limits belongs in both places.
                        .lmtTMoveRange2.MinValue = MINMOVEANGLERANGE
                        '軸の役割によるデータ識別定数の設定
                        .lmtTMoveRange2.DataIdentLow = "lowerMoveTheta"
                        .lmtTMoveRange2.DataIdentUpp = "upperMoveTheta"
                        .lmtTMoveRange2.LowValue = UnitDataN("lowerMoveTheta")
                        .lmtTMoveRange2.UppValue = UnitDataN("upperMoveTheta")

                        '直線ドライブの場合
                    Else
                        '軸の役割の設定
                        .lblTMoveRange2.Text = GetText("AxisLMoveRange")
                        '軸ランニングコストを行う為に必要な定数を設定
                        .lmtTMoveRange2.MaxValue = MAXMOVERANGE
                        .lmtTMoveRange2.MinValue = MINMOVERANGE
                        '軸の役割によるデータ識別定数の設定
                        .lmtTMoveRange2.DataIdentLow = "lowerMoveLinearTheta"
                        .lmtTMoveRange2.DataIdentUpp = "upperMoveLinearTheta"
                        .lmtTMoveRange2.LowValue = UnitDataN("lowerMoveLinearTheta")
                        ' The THXY branch writes the same LinearTheta identifier strings as the
                        ' XYL branch. Keeping the key strings identical in both is what lets the
                        ' one control carry the right keys for either machine type.
                        .lmtTMoveRange2.UppValue = UnitDataN("upperMoveLinearTheta")
                    End If

                    'バックラッシュ補正を可視にする
                    .grpBacklashXY.Visible = False
                    .grpBacklashUVW.Visible = False
                    .grpBacklashUVWR.Visible = False
                    .grpBacklashXT.Visible = False
                    .grpBacklashXorY.Visible = False
                    .grpBacklashXYT.Visible = True

                    'X,Y座標系の設定
                    If UnitDataN("moveDirectionX") = StageData.MOVE_DIRECTION_X_PLUS Then
                        .rdoPositiveX2.Checked = True
                    Else
                        .rdoNegativeX2.Checked = True
                    End If
                    If UnitDataN("moveDirectionY") = StageData.MOVE_DIRECTION_Y_PLUS Then
                        .rdoPositiveY2.Checked = True
                    Else
                        .rdoNegativeY2.Checked = True
                    End If

                    'THETA,リニアTHETA座標系の設定
                    If UnitDataN("moveDirectionTheta") = StageData.MOVE_DIRECTION_T_PLUS Then
                        .rdoPositiveT.Checked = True
                    Else
                        .rdoNegativeT.Checked = True
                    End If
                    If UnitDataN("moveDirectionLinearTheta") = StageData.MOVE_DIRECTION_TH_PLUS Then
                        .rdoPositiveTH.Checked = True
                    Else
                        .rdoNegativeTH.Checked = True
                    End If

                    'X,Y軸ギヤ分解能の設定
                    .numResolutionX2.Value = UnitDataN("gearResolutionX")
                    .numResolutionY2.Value = UnitDataN("gearResolutionY")

                    'リニアTHETA軸ギヤ分解能の設定
                    .numResolutionL.Value = UnitDataN("gearResolutionLinearTheta")

                    'THETA軸ギヤ分解能の設定
                    .numResolutionT.Value = UnitDataN("gearResolutionTheta")


                End With

            ' UVW reuses the UVWR panel with its R-axis controls hidden; there is no THETA axis,
            ' so polarity is disabled.
            Case StageData.MACHINE_TYPE_3_ROOMUVW

                'UVWステージのラジオボタンの有効/無効設定
                With Me
                    .rdoPositivePolar.Enabled = False
                    .rdoNegativePolar.Enabled = False
                    ' grpXYStage is not hidden with these panels. It is hidden further down, after
                    ' the three-axis layout has been applied and JudgeSameOrDifferent has run.
                    .grpXYLStage.Visible = False
                    .grpXTStage.Visible = False
                    .grpXorYStage.Visible = False
                    ' The shared UVWR panel is moved onto the common slot before it is shown, as
                    ' is done for every stage panel other than grpXYLStage.
                    .grpUVWRStage.Location = Me.grpXYLStage.Location
                    .grpUVWRStage.Visible = True

                    'UVWステージタイトルの設定
                    .grpUVWRStage.TitleText = GetText("grpUVWStage")

                    'U,V,W軸R軸タイプの状況
                    .lblAxisKindR.Visible = False
                    ' The R-axis kind selector and its label are only hidden, not cleared, so
                    ' cmbAxisR keeps whatever selection it last had.
                    .cmbAxisR.Visible = False


                    'U,V,W移動範囲 移動範囲の設定
                    .lblRMoveRange.Visible = False
                    ' lmtRMoveRange is only hidden here, and neither U,V,W branch of this method
                    ' sets its low or upper value.
                    .lmtRMoveRange.Visible = False


                    ' Only visibility changes for these R fields; neither U,V,W branch of this
                    ' method assigns their values. Hidden controls keep their Top positions, and
                    ' those positions are read below for the rotation-centre rows.
                    .numRX.Visible = False
                    .numRY.Visible = False
                    .numR4.Visible = False
                    .numTH4.Visible = False


                    .lblRX.Visible = False
                    .lblRY.Visible = False
                    .lblR4.Visible = False
                    .lblTH4.Visible = False

                    ' The three-axis layout hides the R rows, so the rotation-centre rows move up
                    ' into the RX and RY positions; the UVWR branch puts them back at
                    ' TOP_CENTERXY, so both branches must set these positions.
                    .lblRotCenterX.Top = Me.lblRX.Top
                    .lblRotCenterY.Top = Me.lblRY.Top
                    .numRotCenterX.Top = Me.numRX.Top
                    .numRotCenterY.Top = Me.numRY.Top

                    ' Heights for the shorter three-axis layout; the UVWR branch sets them back
                    ' with HEIGHT_SETTING and HEIGHT_UVWR.
                    .grpCoordinateSet.Height = 176
                    .grpDirectSet.Height = 176


                    .grpUVWRStage.Height = 454

                    ' The button and change label sit 36 pixels higher than in the UVWR layout
                    ' (405 against 441, and 416 against 452) to follow the shorter panel.
                    .btnReturnBefore.Location = New Point(868, 405)
                    .lblParamChanged.Location = New Point(603, 416)

                    ' Called only after the three-axis layout has been applied.
                    JudgeSameOrDifferent()

                    'X,Y軸ステージを不可視にする
                    .grpXYStage.Visible = False

                    ' These backlash lines use Me. instead of the With shorthand. Both refer to
                    ' this form, so the effect is the same as in the other branches.
                    Me.grpBacklashXY.Visible = False
                    Me.grpBacklashXYT.Visible = False
                    Me.grpBacklashUVWR.Visible = False
                    Me.grpBacklashXT.Visible = False
                    Me.grpBacklashXorY.Visible = False
                    Me.grpBacklashUVW.Visible = True
                    ' The shown backlash group takes grpBacklashXYT's position. This works even
                    ' though grpBacklashXYT was hidden a few lines earlier, because only its
                    ' Location is read.
                    Me.grpBacklashUVW.Location = Me.grpBacklashXYT.Location

                    'U,V,W座標系の設定
                    If UnitDataN("moveDirectionU") = StageData.MOVE_DIRECTION_U_PLUS Then
                        ' The three-axis layout uses the suffix-1 U, V and W direction radios and
                        ' resolutions, while UVWR fills a separate suffix-2 set. The stored U, V
                        ' and W values therefore appear in whichever set belongs to the current
                        ' machine type.
                        .rdoPositiveU1.Checked = True
                    Else
                        .rdoNegativeU1.Checked = True
                    End If
                    If UnitDataN("moveDirectionV") = StageData.MOVE_DIRECTION_V_PLUS Then
                        .rdoPositiveV1.Checked = True
                    Else
                        .rdoNegativeV1.Checked = True
                    End If
                    If UnitDataN("moveDirectionW") = StageData.MOVE_DIRECTION_W_PLUS Then
                        .rdoPositiveW1.Checked = True
                    Else
                        .rdoNegativeW1.Checked = True
                    End If

                    'U,V,W軸ギヤ分解能の設定
                    .numResolutionU1.Value = UnitDataN("gearResolutionU")
                    .numResolutionV1.Value = UnitDataN("gearResolutionV")
                    .numResolutionW1.Value = UnitDataN("gearResolutionW")

                End With


            ' UVWR shares grpUVWRStage with UVW, so every R-axis control the UVW branch hides has
            ' to be shown again here.
            Case StageData.MACHINE_TYPE_4_ROOMUVWR


                'UVWRステージのラジオボタンの有効/無効設定
                With Me
                    .rdoPositivePolar.Enabled = False
                    .rdoNegativePolar.Enabled = False
                    .grpXYLStage.Visible = False
                    .grpXTStage.Visible = False
                    .grpXorYStage.Visible = False
                    .grpUVWRStage.Location = Me.grpXYLStage.Location
                    .grpUVWRStage.Visible = True

                    'UVWRステージタイトルの設定
                    .grpUVWRStage.TitleText = GetText("grpUVWRStage")

                    'U,V,W軸R軸タイプの状況
                    .lblAxisKindR.Visible = True
                    ' Like the UVW branch, this branch only sets the visibility of the R-axis
                    ' controls. It loads no values into cmbAxisR, lmtRMoveRange or the R numeric
                    ' fields.
                    .cmbAxisR.Visible = True


                    'U,V,W移動範囲 移動範囲の設定
                    .lblRMoveRange.Visible = True
                    .lmtRMoveRange.Visible = True


                    .numRX.Visible = True
                    .numRY.Visible = True
                    .numR4.Visible = True
                    .numTH4.Visible = True


                    .lblRX.Visible = True
                    .lblRY.Visible = True
                    .lblR4.Visible = True
                    .lblTH4.Visible = True

                    ' Restores the four-axis positions that the UVW branch changes; without this,
                    ' switching from UVW would leave the rotation-centre rows on top of the R
                    ' rows.
                    .lblRotCenterX.Top = TOP_CENTERXY
                    ' All four rotation-centre controls get the single Top value TOP_CENTERXY, so
                    ' they line up on one row in the four-axis layout.
                    .lblRotCenterY.Top = TOP_CENTERXY
                    .numRotCenterX.Top = TOP_CENTERXY
                    .numRotCenterY.Top = TOP_CENTERXY

                    ' HEIGHT_SETTING is used for both setting groups, just as the UVW branch gives
                    ' both the same height of 176.
                    .grpCoordinateSet.Height = HEIGHT_SETTING
                    .grpDirectSet.Height = HEIGHT_SETTING


                    .grpUVWRStage.Height = HEIGHT_UVWR

                    .btnReturnBefore.Location = New Point(868, 441)
                    .lblParamChanged.Location = New Point(603, 452)

                    ' Called only after the four-axis layout has been applied.
                    JudgeSameOrDifferent()


                    'X,Y軸ステージを不可視にする
                    .grpXYStage.Visible = False

                    Me.grpBacklashXY.Visible = False
                    Me.grpBacklashXYT.Visible = False
                    Me.grpBacklashUVW.Visible = False
                    Me.grpBacklashXT.Visible = False
                    Me.grpBacklashXorY.Visible = False
                    Me.grpBacklashUVWR.Visible = True
                    Me.grpBacklashUVWR.Location = Me.grpBacklashXYT.Location

                    'U,V,W座標系の設定
                    If UnitDataN("moveDirectionU") = StageData.MOVE_DIRECTION_U_PLUS Then
                        ' This layout uses the suffix-2 direction radios and resolutions; the UVW
                        ' branch fills the suffix-1 set from the same keys.
                        .rdoPositiveU2.Checked = True
                    Else
                        .rdoNegativeU2.Checked = True
                    End If
                    If UnitDataN("moveDirectionV") = StageData.MOVE_DIRECTION_V_PLUS Then
                        .rdoPositiveV2.Checked = True
                    Else
                        .rdoNegativeV2.Checked = True
                    End If
                    If UnitDataN("moveDirectionW") = StageData.MOVE_DIRECTION_W_PLUS Then
                        .rdoPositiveW2.Checked = True
                    Else
                        .rdoNegativeW2.Checked = True
                    End If

                    'U,V,W軸ギヤ分解能の設定
                    .numResolutionU2.Value = UnitDataN("gearResolutionU")
                    .numResolutionV2.Value = UnitDataN("gearResolutionV")
                    .numResolutionW2.Value = UnitDataN("gearResolutionW")

                End With

            ' The X-TH and TH-X branches build the same panel; they differ only in the title
            ' resource.
            Case StageData.MACHINE_TYPE_X_TH_STAGE

                'XとTHステージのラジオボタンの有効/無効設定
                With Me

                    '極性の入力は可能にする
                    .rdoPositivePolar.Enabled = True
                    .rdoNegativePolar.Enabled = True

                    ' grpXTStage is made visible first and moved afterwards. Both steps happen
                    ' within this call, so the panel ends at the common slot.
                    .grpXTStage.Visible = True
                    .grpXYStage.Visible = False
                    .grpXYLStage.Visible = False
                    .grpUVWRStage.Visible = False
                    .grpXorYStage.Visible = False
                    .grpXTStage.Location = Me.grpXYLStage.Location

                    'XとTHステージタイトルの設定
                    .grpXTStage.TitleText = GetText("grpXTHStage")

                    'THETAタイプの状況
                    '回転ドライブの場合
                    If UnitDataN("thetaType") = 0 Then
                        ' This layout has its own suffix-3 drive radios and centre-distance
                        ' control, separate from those of the XYL and THXY branches. As there,
                        ' thetaType 0 means rotation drive and any other value means linear drive.
                        .rdoRotationDrive3.Checked = True
                        .numCenterPosDist3.Enabled = False
                        '直線ドライブの場合
                    Else
                        .rdoLinearDrive3.Checked = True
                        .numCenterPosDist3.Enabled = True
                    End If

                    'X,Y,THETA軸移動方向の状況
                    .chkAxisX3.Checked = UnitDataN("cameraMoveAxisX") <> 0
                    ' The camera-move boxes are checked from the stored flags before the moveAxis
                    ' test below disables one of them. This method never clears the check of the
                    ' box it later disables.
                    .chkAxisY3.Checked = UnitDataN("cameraMoveAxisY") <> 0


                    '回転中心補正の設定
                    .numCenterPosDist3.Value = UnitDataN("centerPositionDist")

                    'ステージ選択による移動範囲設定
                    If UnitDataN("moveAxis") = 0 Then
                        ' A stored moveAxis of 0 selects X as the moving axis, and any other value
                        ' selects Y. The X-Y branch compares against StageData.MOVE_AXIS_X instead
                        ' of the literal 0.
                        .lblXMoveRange3.Visible = True
                        .lmtXMoveRange3.Visible = True
                        .lblYMoveRange3.Visible = False
                        .lmtYMoveRange3.Visible = False

                        ' Only the moving axis's range is loaded. The other axis's range control
                        ' is hidden, and its values are left as they were.
                        .lmtXMoveRange3.LowValue = UnitDataN("lowerMoveX")
                        .lmtXMoveRange3.UppValue = UnitDataN("upperMoveX")
                        .chkAxisX3.Enabled = True
                        ' Only the camera-move box of the moving axis stays editable.
                        .chkAxisY3.Enabled = False

                        ' With X as the moving axis the relative angle and scale labels take the Y
                        ' texts, and with Y moving they take the X texts.
                        .lblOppositeAngle.Text = GetText("lblOppositeAngleY")
                        .lblOppositeRatio.Text = GetText("lblOppositeScaleY")


                        ' The resolution row of the non-moving axis is hidden, yet both X and Y
                        ' resolutions are still loaded near the end of this branch, so the hidden
                        ' control still holds its stored value.
                        .lblAxisX5.Visible = True
                        .grpAxisX5.Visible = True
                        .numResolutionX5.Visible = True

                        .lblAxisY5.Visible = False
                        .grpAxisY5.Visible = False
                        .numResolutionY5.Visible = False

                        ' The move-axis radio mirrors the stored moveAxis, using the same rule of
                        ' 0 against any other value.
                        .rdoMoveAxisX.Checked = True

                    Else
                        ' A stored moveAxis of 1 lands here. The Y range is shown and loaded, only
                        ' chkAxisY3 stays editable, the relative labels take the X texts, the Y
                        ' resolution row is shown and rdoMoveAxisY is checked.
                        .lblYMoveRange3.Visible = True
                        .lmtYMoveRange3.Visible = True
                        .lblXMoveRange3.Visible = False
                        .lmtXMoveRange3.Visible = False
                        .lmtYMoveRange3.LowValue = UnitDataN("lowerMoveY")
                        .lmtYMoveRange3.UppValue = UnitDataN("upperMoveY")
                        .chkAxisY3.Enabled = True
                        .chkAxisX3.Enabled = False

                        .lblOppositeAngle.Text = GetText("lblOppositeAngleX")
                        .lblOppositeRatio.Text = GetText("lblOppositeScaleX")

                        .lblAxisY5.Visible = True
                        .grpAxisY5.Visible = True
                        .numResolutionY5.Visible = True

                        .lblAxisX5.Visible = False
                        .grpAxisX5.Visible = False
                        .numResolutionX5.Visible = False

                        .rdoMoveAxisY.Checked = True
                    End If

                    'THETA型の状況
                    'THETA移動範囲
                    '回転ドライブの場合
                    If .rdoRotationDrive3.Checked Then
                        '軸の役割の設定
                        .lblTMoveRange3.Text = GetText("AxisTMoveRange")
                        '軸ランニングコストを行う為に必要な定数を設定
                        .lmtTMoveRange3.MaxValue = MAXMOVEANGLERANGE
                        ' Limits, identifiers and values switch together here as in the XYL
                        ' branch, this time on the suffix-3 range control.
                        .lmtTMoveRange3.MinValue = MINMOVEANGLERANGE
                        '軸の役割によるデータ識別定数の設定
                        .lmtTMoveRange3.DataIdentLow = "lowerMoveTheta"
                        .lmtTMoveRange3.DataIdentUpp = "upperMoveTheta"
                        .lmtTMoveRange3.LowValue = UnitDataN("lowerMoveTheta")
                        .lmtTMoveRange3.UppValue = UnitDataN("upperMoveTheta")

                        ' Rotation drive shows the THETA resolution group and hides the linear
                        ' one, and linear drive does the reverse. Afterwards exactly one of
                        ' grpAxisT5 and grpAxisL5 is visible.
                        .grpAxisT5.Visible = True
                        .numResolutionT5.Visible = True
                        .grpAxisL5.Visible = False
                        .numResolutionL5.Visible = False

                    Else
                        '直線ドライブの場合
                        '軸の役割の設定
                        .lblTMoveRange3.Text = GetText("AxisLMoveRange")
                        '軸ランニングコストを行う為に必要な定数を設定
                        .lmtTMoveRange3.MaxValue = MAXMOVERANGE
                        .lmtTMoveRange3.MinValue = MINMOVERANGE
                        '軸の役割によるデータ識別定数の設定
                        .lmtTMoveRange3.DataIdentLow = "lowerMoveLinearTheta"
                        .lmtTMoveRange3.DataIdentUpp = "upperMoveLinearTheta"
                        .lmtTMoveRange3.LowValue = UnitDataN("lowerMoveLinearTheta")
                        .lmtTMoveRange3.UppValue = UnitDataN("upperMoveLinearTheta")

                        .grpAxisL5.Visible = True
                        .numResolutionL5.Visible = True
                        .grpAxisT5.Visible = False
                        .numResolutionT5.Visible = False
                    End If


                    'バックラッシュ補正を可視にする
                    .grpBacklashXY.Visible = False
                    .grpBacklashUVW.Visible = False
                    .grpBacklashUVWR.Visible = False
                    .grpBacklashXYT.Visible = False
                    .grpBacklashXorY.Visible = False
                    .grpBacklashXT.Visible = True
                    ' grpBacklashXT is shared by the X-TH and TH-X branches, and both place it on
                    ' the common backlash slot.
                    .grpBacklashXT.Location = Me.grpBacklashXYT.Location

                    '座標系タイプの設定
                    If UnitDataN("coordinate") = 0 Then
                        ' A stored coordinate of 0 checks the left-handed system and any other
                        ' value checks the right-handed one. The X-Y branch compares with
                        ' StageData.COORDINATE_LEFT instead.
                        .rdoLeftSystem.Checked = True
                    Else
                        .rdoRightSystem.Checked = True
                    End If


                    'X,Y座標系の設定
                    If UnitDataN("moveDirectionX") = StageData.MOVE_DIRECTION_X_PLUS Then
                        ' All suffix-5 direction radios are set whatever moveAxis and drive type
                        ' are, including those for axes whose rows may have been hidden above.
                        .rdoPositiveX5.Checked = True
                    Else
                        .rdoNegativeX5.Checked = True
                    End If
                    If UnitDataN("moveDirectionY") = StageData.MOVE_DIRECTION_Y_PLUS Then
                        .rdoPositiveY5.Checked = True
                    Else
                        .rdoNegativeY5.Checked = True
                    End If

                    'THETA,リニアTHETA座標系の設定
                    If UnitDataN("moveDirectionTheta") = StageData.MOVE_DIRECTION_T_PLUS Then
                        .rdoPositiveT5.Checked = True
                    Else
                        .rdoNegativeT5.Checked = True
                    End If
                    If UnitDataN("moveDirectionLinearTheta") = StageData.MOVE_DIRECTION_TH_PLUS Then
                        .rdoPositiveTH5.Checked = True
                    Else
                        .rdoNegativeTH5.Checked = True
                    End If


                    'X,Y軸ギヤ分解能の設定
                    .numResolutionX5.Value = UnitDataN("gearResolutionX")
                    .numResolutionY5.Value = UnitDataN("gearResolutionY")

                    'リニアTHETA軸ギヤ分解能の設定
                    .numResolutionL5.Value = UnitDataN("gearResolutionLinearTheta")

                    'THETA軸ギヤ分解能の設定
                    .numResolutionT5.Value = UnitDataN("gearResolutionTheta")

                    'XとTHの貼り合わせ相対関係の設定
                    .numOppositeAngle.Value = UnitDataN("relativeAngle")
                    ' The relative angle and scale always go into the same two controls; only the
                    ' labels set above change with moveAxis.
                    .numOppositeRatio.Value = UnitDataN("relativeScale")


                End With


            ' Same layout as the X-TH branch above; only the title resource "grpTHXStage" differs.
            Case StageData.MACHINE_TYPE_TH_X_STAGE

                'THとXステージのラジオボタンの有効/無効設定
                With Me

                    '極性の入力は可能にする
                    .rdoPositivePolar.Enabled = True
                    .rdoNegativePolar.Enabled = True

                    .grpXTStage.Visible = True
                    .grpXYStage.Visible = False
                    .grpXYLStage.Visible = False
                    .grpUVWRStage.Visible = False
                    .grpXorYStage.Visible = False
                    ' The placement is the same as in the X-TH branch. grpXTStage serves both
                    ' types, and its title is rewritten on every call.
                    .grpXTStage.Location = Me.grpXYLStage.Location

                    'THとXステージタイトルの設定
                    .grpXTStage.TitleText = GetText("grpTHXStage")

                    'THETAタイプの状況
                    '回転ドライブの場合
                    If UnitDataN("thetaType") = 0 Then
                        .rdoRotationDrive3.Checked = True
                        .numCenterPosDist3.Enabled = False
                        '直線ドライブの場合
                    Else
                        .rdoLinearDrive3.Checked = True
                        .numCenterPosDist3.Enabled = True
                    End If

                    'X,Y,THETA軸移動方向の状況
                    .chkAxisX3.Checked = UnitDataN("cameraMoveAxisX") <> 0
                    .chkAxisY3.Checked = UnitDataN("cameraMoveAxisY") <> 0


                    '回転中心補正の設定
                    .numCenterPosDist3.Value = UnitDataN("centerPositionDist")

                    'ステージ選択による移動範囲設定
                    If UnitDataN("moveAxis") = 0 Then
                        .lblXMoveRange3.Visible = True
                        .lmtXMoveRange3.Visible = True
                        .lblYMoveRange3.Visible = False
                        .lmtYMoveRange3.Visible = False

                        .lmtXMoveRange3.LowValue = UnitDataN("lowerMoveX")
                        .lmtXMoveRange3.UppValue = UnitDataN("upperMoveX")
                        .chkAxisX3.Enabled = True
                        .chkAxisY3.Enabled = False

                        .lblOppositeAngle.Text = GetText("lblOppositeAngleY")
                        .lblOppositeRatio.Text = GetText("lblOppositeScaleY")


                        .lblAxisX5.Visible = True
                        .grpAxisX5.Visible = True
                        .numResolutionX5.Visible = True

                        .lblAxisY5.Visible = False
                        .grpAxisY5.Visible = False
                        .numResolutionY5.Visible = False

                        .rdoMoveAxisX.Checked = True

                    Else
                        .lblYMoveRange3.Visible = True
                        .lmtYMoveRange3.Visible = True
                        .lblXMoveRange3.Visible = False
                        .lmtXMoveRange3.Visible = False
                        .lmtYMoveRange3.LowValue = UnitDataN("lowerMoveY")
                        .lmtYMoveRange3.UppValue = UnitDataN("upperMoveY")
                        .chkAxisY3.Enabled = True
                        .chkAxisX3.Enabled = False

                        .lblOppositeAngle.Text = GetText("lblOppositeAngleX")
                        .lblOppositeRatio.Text = GetText("lblOppositeScaleX")


                        .lblAxisY5.Visible = True
                        .grpAxisY5.Visible = True
                        .numResolutionY5.Visible = True

                        .lblAxisX5.Visible = False
                        .grpAxisX5.Visible = False
                        .numResolutionX5.Visible = False

                        .rdoMoveAxisY.Checked = True
                    End If

                    'THETA型の状況
                    'THETA移動範囲
                    '回転ドライブの場合
                    If .rdoRotationDrive3.Checked Then
                        '軸の役割の設定
                        .lblTMoveRange3.Text = GetText("AxisTMoveRange")
                        '軸ランニングコストを行う為に必要な定数を設定
                        .lmtTMoveRange3.MaxValue = MAXMOVEANGLERANGE
                        ' These limits must match the X-TH branch, which configures the same
                        ' lmtTMoveRange3 control in the same way.
                        .lmtTMoveRange3.MinValue = MINMOVEANGLERANGE
                        '軸の役割によるデータ識別定数の設定
                        .lmtTMoveRange3.DataIdentLow = "lowerMoveTheta"
                        .lmtTMoveRange3.DataIdentUpp = "upperMoveTheta"
                        .lmtTMoveRange3.LowValue = UnitDataN("lowerMoveTheta")
                        .lmtTMoveRange3.UppValue = UnitDataN("upperMoveTheta")

                        .grpAxisT5.Visible = True
                        .numResolutionT5.Visible = True
                        .grpAxisL5.Visible = False
                        .numResolutionL5.Visible = False

                    Else
                        '直線ドライブの場合
                        '軸の役割の設定
                        .lblTMoveRange3.Text = GetText("AxisLMoveRange")
                        '軸ランニングコストを行う為に必要な定数を設定
                        .lmtTMoveRange3.MaxValue = MAXMOVERANGE
                        .lmtTMoveRange3.MinValue = MINMOVERANGE
                        '軸の役割によるデータ識別定数の設定
                        .lmtTMoveRange3.DataIdentLow = "lowerMoveLinearTheta"
                        .lmtTMoveRange3.DataIdentUpp = "upperMoveLinearTheta"

                        .lmtTMoveRange3.LowValue = UnitDataN("lowerMoveLinearTheta")
                        .lmtTMoveRange3.UppValue = UnitDataN("upperMoveLinearTheta")

                        .grpAxisL5.Visible = True
                        .numResolutionL5.Visible = True
                        .grpAxisT5.Visible = False
                        .numResolutionT5.Visible = False
                    End If


                    'バックラッシュ補正を可視にする
                    .grpBacklashXY.Visible = False
                    .grpBacklashUVW.Visible = False
                    .grpBacklashUVWR.Visible = False
                    .grpBacklashXYT.Visible = False
                    .grpBacklashXorY.Visible = False
                    .grpBacklashXT.Visible = True
                    .grpBacklashXT.Location = Me.grpBacklashXYT.Location


                    '座標系タイプの設定
                    If UnitDataN("coordinate") = 0 Then
                        .rdoLeftSystem.Checked = True
                    Else
                        .rdoRightSystem.Checked = True
                    End If


                    'X,Y座標系の設定
                    If UnitDataN("moveDirectionX") = StageData.MOVE_DIRECTION_X_PLUS Then
                        .rdoPositiveX5.Checked = True
                    Else
                        .rdoNegativeX5.Checked = True
                    End If
                    If UnitDataN("moveDirectionY") = StageData.MOVE_DIRECTION_Y_PLUS Then
                        .rdoPositiveY5.Checked = True
                    Else
                        .rdoNegativeY5.Checked = True
                    End If

                    'THETA,リニアTHETA座標系の設定
                    If UnitDataN("moveDirectionTheta") = StageData.MOVE_DIRECTION_T_PLUS Then
                        .rdoPositiveT5.Checked = True
                    Else
                        .rdoNegativeT5.Checked = True
                    End If
                    If UnitDataN("moveDirectionLinearTheta") = StageData.MOVE_DIRECTION_TH_PLUS Then
                        .rdoPositiveTH5.Checked = True
                    Else
                        .rdoNegativeTH5.Checked = True
                    End If

                    'X,Y軸ギヤ分解能の設定
                    .numResolutionX5.Value = UnitDataN("gearResolutionX")
                    ' The resolutions go into the suffix-5 controls shared with the X-TH branch,
                    ' loaded whatever moveAxis and drive type are.
                    .numResolutionY5.Value = UnitDataN("gearResolutionY")

                    'リニアTHETA軸ギヤ分解能の設定
                    .numResolutionL5.Value = UnitDataN("gearResolutionLinearTheta")

                    'THETA軸ギヤ分解能の設定
                    .numResolutionT5.Value = UnitDataN("gearResolutionTheta")

                    'THとXの貼り合わせ相対関係の設定
                    .numOppositeAngle.Value = UnitDataN("relativeAngle")
                    .numOppositeRatio.Value = UnitDataN("relativeScale")

                End With

            ' Both X and Y ranges, directions and resolutions are loaded whatever moveAxis holds;
            ' stageXorYAxisChange is called last, after the move-axis radio has been set from the
            ' stored value.
            Case StageData.MACHINE_TYPE_X_Y_STAGE

                'XとYステージのラジオボタンの有効/無効設定
                With Me
                    ' Polarity is disabled for this type, as for the linear XY, UVW and UVWR
                    ' types.
                    .rdoPositivePolar.Enabled = False
                    .rdoNegativePolar.Enabled = False
                    .grpXTStage.Visible = False
                    .grpXYStage.Visible = False
                    .grpXYLStage.Visible = False
                    .grpUVWRStage.Visible = False
                    .grpXorYStage.Visible = True
                    .grpXorYStage.Location = Me.grpXYLStage.Location

                    'バックラッシュ補正を可視にする
                    .grpBacklashXY.Visible = False
                    .grpBacklashUVW.Visible = False
                    .grpBacklashUVWR.Visible = False
                    .grpBacklashXYT.Visible = False
                    .grpBacklashXT.Visible = False
                    .grpBacklashXorY.Visible = True
                    .grpBacklashXorY.Location = Me.grpBacklashXYT.Location

                    'X,Y軸贴アゴ相対関係の設定
                    .numXorYOppositeAngle.Value = UnitDataN("relativeAngle")
                    ' This layout has its own relative angle and scale controls, separate from
                    ' numOppositeAngle and numOppositeRatio of the X-TH and TH-X branches, but
                    ' both read the same relativeAngle and relativeScale keys.
                    .numXorYOppositeRatio.Value = UnitDataN("relativeScale")

                    'X,Y軸移動範囲の設定
                    .lmtXorYMoveRangeX.LowValue = UnitDataN("lowerMoveX")
                    ' This method sets no visibility for this layout's X and Y range, direction or
                    ' resolution controls; it only loads their values.
                    .lmtXorYMoveRangeX.UppValue = UnitDataN("upperMoveX")
                    .lmtXorYMoveRangeY.LowValue = UnitDataN("lowerMoveY")
                    .lmtXorYMoveRangeY.UppValue = UnitDataN("upperMoveY")

                    '使動用軸の設定
                    If UnitDataN("moveAxis") = StageData.MOVE_AXIS_X Then
                        ' A moveAxis equal to StageData.MOVE_AXIS_X checks X. Any other value,
                        ' including one outside the defined constants, checks Y.
                        .rdoXorYMoveAxisX.Checked = True
                    Else
                        .rdoXorYMoveAxisY.Checked = True
                    End If


                    '座標系タイプの設定
                    If UnitDataN("coordinate") = StageData.COORDINATE_LEFT Then
                        ' Any coordinate value other than StageData.COORDINATE_LEFT checks the
                        ' right-handed system.
                        .rdoXorYLeftSystem.Checked = True
                    Else
                        .rdoXorYRightSystem.Checked = True
                    End If


                    'X,Y軸作動方向の設定

                    If UnitDataN("moveDirectionX") = StageData.MOVE_DIRECTION_X_PLUS Then
                        .rdoXorYPositiveX.Checked = True
                    Else
                        .rdoXorYNegativeX.Checked = True
                    End If
                    .numXorYResolutionX.Value = UnitDataN("gearResolutionX")

                    If UnitDataN("moveDirectionY") = StageData.MOVE_DIRECTION_Y_PLUS Then
                        .rdoXorYPositiveY.Checked = True
                    Else
                        .rdoXorYNegativeY.Checked = True
                    End If
                    ' The Y direction and resolution are loaded even when X is the moving axis, so
                    ' both axes' settings are in place before stageXorYAxisChange runs.
                    .numXorYResolutionY.Value = UnitDataN("gearResolutionY")


                    'X,Y選択により,使動軸の設定
                    Me.stageXorYAxisChange()


                End With

        End Select

    End Sub
End Class
