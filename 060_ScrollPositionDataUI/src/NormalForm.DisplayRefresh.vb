' Lays out the unit's reference-data screen by reading the current unit's settings and showing
' only the panels that fit its kind. The unit's ident, looked up from its scene and unit numbers,
' splits the work into a stage branch and a robot branch. Each branch then switches on the machine
' type and fills labels and calculation boxes from the unit data. Each variant's data and
' correction groups are moved onto one shared anchor position, so every variant appears in the
' same place. After the branches, the three common destination labels are filled and the ident and
' both type numbers are passed to ExpressionRefresh.
Imports FZ_CustomControl
Imports FZ_FormBase
Imports ProcItemForm

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " 表示データ更新メソッド "

    ''' <summary>
    ''' 表示データ更新メソッド
    ''' </summary>
    ''' <remarks>データ全体の整頓を行うためにＩｄｅｎｔ粒度の粗いデータについて処理を行う</remarks>
    Private Sub RefreshData()

        ' Only the stage branch fills these working values, and it reads all of them before its
        ' inner Select so each stage variant can format them. Most variants use only some, and the
        ' XY variant uses none of the axis geometry.
        Dim strUnitAxisKindU As String
        Dim strUnitAxisKindV As String
        Dim strUnitAxisKindW As String
        Dim disTH1 As Double
        Dim disTH2 As Double
        Dim disTH3 As Double
        Dim disR1 As Double
        ' Assigned only in the stage branch. For a robot or unknown unit it keeps the Integer
        ' default of 0, and that 0 is what reaches ExpressionRefresh at the end.
        Dim intMachineType As Integer
        Dim strAxisKindR As String
        Dim dblAxisPosR As Double
        Dim dblAxisPosRY As Double
        Dim disR4 As Double
        Dim rotationPolarValue As String
        Dim moveAxis As Integer
        Dim coordinate As Integer
        Dim robotControlType As Integer
        Dim dbAxisPosXU As Double
        Dim dbAxisPosYU As Double
        Dim dbAxisPosXV As Double
        Dim dbAxisPosYV As Double
        Dim dbAxisPosXW As Double
        Dim dbAxisPosYW As Double
        Dim dbstageRotPosX As Double
        Dim dbstageRotPosY As Double
        Dim dbAxisAngleU As Double
        Dim dbAxisAngleV As Double
        Dim dbAxisAngleW As Double
        Dim dbAxisAngleR As Double
        ' Assigned only in the robot branch. For a stage unit it stays 0 when passed to
        ' ExpressionRefresh, so that call receives one meaningful type number and one zero.
        Dim intMachineDataUnitNo As Integer
        ' sceneNo and unitNo come from the unit's own data. A scene number of -1 is treated as no
        ' scene, and the one-argument ident lookup is used instead of the scene-qualified one.
        Dim scenNo As Integer = Me.get_UnitDataN("sceneNo")
        Dim tempMachineUnitIdent1 As String
        Dim unitNo As Integer = Me.get_UnitDataN("unitNo")
        ' For example, sceneNo = -1 with unitNo = 3 calls GetUnitItemIdent(3), while sceneNo = 2
        ' calls GetUnitItemIdent(2, 3). Both return the string that selects the branch below.
        If scenNo = -1 Then
            tempMachineUnitIdent1 = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(unitNo)
        Else
            tempMachineUnitIdent1 = FZ_FormBase.FZ_FormBase.GetUnitItemIdent(scenNo, unitNo)
        End If

        ' ユニット名称による処理分け
        Me.HideAllRefData()

        ' HideAllRefData runs just above, before any branch. The branches below only set their own
        ' groups visible and never hide the groups of other variants, so the starting visibility
        ' comes from that call. An ident matching neither case skips both branches, but the common
        ' labels and ExpressionRefresh after End Select still run.
        Select Case tempMachineUnitIdent1
            Case STAGEDATA_NAME
                ' The rotation polarity is turned into display text once here, and every stage
                ' variant that shows it reuses it. The numeric code itself is not kept.
                rotationPolarValue = Me.getRotPolarVal(Me.get_UnitDataN("rotationPolarValue"))
                disR1 = Me.get_UnitDataN("centerPositionDist")
                strUnitAxisKindU = Me.getAxisKind(Me.get_UnitDataN("axisKindU"))
                strUnitAxisKindV = Me.getAxisKind(Me.get_UnitDataN("axisKindV"))
                strUnitAxisKindW = Me.getAxisKind(Me.get_UnitDataN("axisKindW"))
                strAxisKindR = Me.getAxisKind(Me.get_UnitDataN("axisKindR"))
                dbAxisPosXU = Me.get_UnitDataN("axisPosXU")
                dbAxisPosYU = Me.get_UnitDataN("axisPosYU")
                dbAxisPosXV = Me.get_UnitDataN("axisPosXV")
                dbAxisPosYV = Me.get_UnitDataN("axisPosYV")
                dbAxisPosXW = Me.get_UnitDataN("axisPosXW")
                dbAxisPosYW = Me.get_UnitDataN("axisPosYW")
                dblAxisPosR = Me.get_UnitDataN("axisPosXR")
                dblAxisPosRY = Me.get_UnitDataN("axisPosYR")
                dbstageRotPosX = Me.get_UnitDataN("stageRotPosX")
                dbstageRotPosY = Me.get_UnitDataN("stageRotPosY")
                disTH1 = Me.get_UnitDataN("axisDistU")
                disTH2 = Me.get_UnitDataN("axisDistV")
                disTH3 = Me.get_UnitDataN("axisDistW")
                disR4 = Me.get_UnitDataN("axisDistR")
                dbAxisAngleU = Me.get_UnitDataN("axisAngleU")
                dbAxisAngleV = Me.get_UnitDataN("axisAngleV")
                dbAxisAngleW = Me.get_UnitDataN("axisAngleW")
                dbAxisAngleR = Me.get_UnitDataN("axisAngleR")
                ' machineType chooses one of seven stage layouts below. A value matching none of
                ' them leaves all stage groups in whatever state they had after the hide call, and
                ' no calculation box is filled.
                intMachineType = Me.get_UnitDataN("machineType")

                ' Each Case follows the same pattern: move its data group onto grpDataXY's
                ' position and its before/after correction groups onto the UVWR correction groups'
                ' positions, fill the boxes, then make the groups visible.
                Select Case intMachineType
                    Case STAGE_XY
                        'XY
                        grpbfAmendXY.Location = grpbfAmendUVWR.Location
                        grpafAmendXY.Location = grpafAmendUVWR.Location

                        ' The calculation boxes get the raw string form of each value through
                        ' get_UnitDataS. The read-only labels at the end of the method instead
                        ' read the number and format it to four decimals.
                        calcBoxPositionX.Text = Me.get_UnitDataS("destPositionX")
                        calcBoxPositionY.Text = Me.get_UnitDataS("destPositionY")
                        calcBoxPositionAngle.Text = Me.get_UnitDataS("destAngle")

                        calBoxSrcAxisX.Text = Me.get_UnitDataS("srcAxisX")
                        calBoxSrcAxisY.Text = Me.get_UnitDataS("srcAxisY")
                        calBoxdestAxisX.Text = Me.get_UnitDataS("destAxisX")
                        calBoxdestAxisY.Text = Me.get_UnitDataS("destAxisY")

                        ' The data group is shown without a Location change because it is the
                        ' anchor that other variants' data groups copy.
                        grpDataXY.Visible = True
                        grpafAmendXY.Visible = True
                        grpbfAmendXY.Visible = True

                    Case STAGE_XYT
                        ' This block-local variable holds thetaType, not the machine type. A value
                        ' of 0 gives the rotation (TH) layout and 1 gives the linear (L) layout.
                        Dim machineType As Integer = 0
                        ' θ指定方法
                        machineType = Me.get_UnitDataN("thetaType")
                        grpbfAmendXYθ.Location = grpbfAmendUVWR.Location
                        grpafAmendXYθ.Location = grpafAmendUVWR.Location

                        calcBoxPositionX.Text = Me.get_UnitDataS("destPositionX")
                        calcBoxPositionY.Text = Me.get_UnitDataS("destPositionY")
                        calcBoxPositionAngle.Text = Me.get_UnitDataS("destAngle")

                        calBoxTHsrcAxisX.Text = Me.get_UnitDataS("srcAxisX")
                        calBoxTHsrcAxisY.Text = Me.get_UnitDataS("srcAxisY")
                        calBoxTHdestAxisX.Text = Me.get_UnitDataS("destAxisX")
                        calBoxTHdestAxisY.Text = Me.get_UnitDataS("destAxisY")

                        ' The correction groups are shown before thetaType is checked. For a
                        ' thetaType other than 0 or 1, they stay visible while no data group and
                        ' no angle box value are set.
                        grpbfAmendXYθ.Visible = True
                        grpafAmendXYθ.Visible = True

                        ' The TH and L layouts share the calBoxTHsrcAxisAngle and
                        ' calBoxTHdestAxisAngle boxes and differ in the ident, caption and text
                        ' source used for them.
                        If machineType = 0 Then
                            ' θ指定（THステージ）
                            lblStageXYT.Text = Me.GetText("lblXYTHStage")
                            lblRotXYT.Text = rotationPolarValue

                            grpDataXYT.Location = grpDataXY.Location

                            ' Both layouts reuse the same two boxes, so their DataIdent is
                            ' reassigned on every refresh. This keeps a box from holding the theta
                            ' ident left by an earlier L-stage display.
                            Me.calBoxTHsrcAxisAngle.DataIdent = "srcAxisAngle"
                            Me.calBoxTHdestAxisAngle.DataIdent = "destAxisAngle"

                            calBoxTHsrcAxisAngle.Text = Me.get_UnitDataS("srcAxisAngle")
                            calBoxTHdestAxisAngle.Text = Me.get_UnitDataS("destAxisAngle")

                            grpDataXYT.Visible = True

                            Me.calBoxTHsrcAxisAngle.Caption = Me.GetText("calcBoxCaptionBfAngle")
                            Me.calBoxTHdestAxisAngle.Caption = Me.GetText("calcBoxCaptionAfAngle")
                            lblMoveAxisXYT.Text = Me.getCamMoveAxis()
                        ElseIf machineType = 1 Then
                            ' θ指定（Lステージ）
                            lblStageXYL.Text = Me.GetText("lblXYTHStage")

                            lblRotXYL.Text = rotationPolarValue
                            ' The arm distance is shown with six fixed decimals, so 25.5 displays
                            ' as "25.500000" and 0.1234567 as "0.123457".
                            lblDist.Text = disR1.ToString("0.000000")
                            grpDataXYL.Location = grpDataXY.Location
                            ' In the L layout the shared boxes are rebound to the theta idents and
                            ' read srcAxisTheta and destAxisTheta instead of the angle values.
                            ' Their captions below switch to the linear wording.
                            Me.calBoxTHsrcAxisAngle.DataIdent = "srcAxisTheta"
                            Me.calBoxTHdestAxisAngle.DataIdent = "destAxisTheta"

                            calBoxTHsrcAxisAngle.Text = Me.get_UnitDataS("srcAxisTheta")
                            calBoxTHdestAxisAngle.Text = Me.get_UnitDataS("destAxisTheta")
                            grpDataXYL.Visible = True

                            Me.calBoxTHsrcAxisAngle.Caption = Me.GetText("calcBoxCaptionBfLinear")
                            Me.calBoxTHdestAxisAngle.Caption = Me.GetText("calcBoxCaptionAfLinear")
                            lblMoveAxisXYL.Text = Me.getCamMoveAxis()
                        End If

                    ' TXY repeats the XYT handling step for step. The only difference is the stage
                    ' label text key, lblTHXYStage instead of lblXYTHStage, so changes to one case
                    ' must be mirrored in the other.
                    Case STAGE_TXY
                        Dim machineType As Integer = 0
                        ' θ指定方法
                        machineType = Me.get_UnitDataN("thetaType")

                        grpbfAmendXYθ.Location = grpbfAmendUVWR.Location
                        grpafAmendXYθ.Location = grpafAmendUVWR.Location

                        calcBoxPositionX.Text = Me.get_UnitDataS("destPositionX")
                        calcBoxPositionY.Text = Me.get_UnitDataS("destPositionY")
                        calcBoxPositionAngle.Text = Me.get_UnitDataS("destAngle")

                        calBoxTHsrcAxisX.Text = Me.get_UnitDataS("srcAxisX")
                        calBoxTHsrcAxisY.Text = Me.get_UnitDataS("srcAxisY")
                        calBoxTHdestAxisX.Text = Me.get_UnitDataS("destAxisX")
                        calBoxTHdestAxisY.Text = Me.get_UnitDataS("destAxisY")

                        grpbfAmendXYθ.Visible = True
                        grpafAmendXYθ.Visible = True

                        If machineType = 0 Then
                            ' θ指定（THステージ）
                            lblStageXYT.Text = Me.GetText("lblTHXYStage")
                            lblRotXYT.Text = rotationPolarValue
                            grpDataXYT.Location = grpDataXY.Location
                            Me.calBoxTHsrcAxisAngle.DataIdent = "srcAxisAngle"
                            Me.calBoxTHdestAxisAngle.DataIdent = "destAxisAngle"

                            calBoxTHsrcAxisAngle.Text = Me.get_UnitDataS("srcAxisAngle")
                            calBoxTHdestAxisAngle.Text = Me.get_UnitDataS("destAxisAngle")

                            grpDataXYT.Visible = True
                            Me.calBoxTHsrcAxisAngle.Caption = Me.GetText("calcBoxCaptionBfAngle")
                            Me.calBoxTHdestAxisAngle.Caption = Me.GetText("calcBoxCaptionAfAngle")
                            lblMoveAxisXYT.Text = Me.getCamMoveAxis()
                        ElseIf machineType = 1 Then
                            ' θ指定（Lステージ）
                            lblStageXYL.Text = Me.GetText("lblTHXYStage")
                            lblRotXYL.Text = rotationPolarValue
                            lblDist.Text = disR1.ToString("0.000000")
                            grpDataXYL.Location = grpDataXY.Location
                            Me.calBoxTHsrcAxisAngle.DataIdent = "srcAxisTheta"
                            Me.calBoxTHdestAxisAngle.DataIdent = "destAxisTheta"

                            calBoxTHsrcAxisAngle.Text = Me.get_UnitDataS("srcAxisTheta")
                            calBoxTHdestAxisAngle.Text = Me.get_UnitDataS("destAxisTheta")

                            grpDataXYL.Visible = True
                            Me.calBoxTHsrcAxisAngle.Caption = Me.GetText("calcBoxCaptionBfLinear")
                            Me.calBoxTHdestAxisAngle.Caption = Me.GetText("calcBoxCaptionAfLinear")
                            lblMoveAxisXYL.Text = Me.getCamMoveAxis()
                        End If

                    ' UVW shows the three axis kinds, arm distances, axis angles, axis positions
                    ' and rotation centre read at the top of the stage branch. Each numeric value
                    ' is formatted to six decimals.
                    Case STAGE_UVW
                        lblRotUVW.Text = rotationPolarValue

                        ' 進行軸(U軸)
                        lblAxisKindU1.Text = strUnitAxisKindU
                        ' 進行軸(V軸)
                        lblAxisKindV1.Text = strUnitAxisKindV
                        ' 進行軸(W軸)
                        lblAxisKindW1.Text = strUnitAxisKindW

                        ' R1
                        lblR1Value1.Text = disTH1.ToString("0.000000")
                        ' The label names are numbered by axis: R1/R2/R3 carry the U/V/W
                        ' distances, so disTH2 (axisDistV) goes to the R2 label.
                        lblR2Value1.Text = disTH2.ToString("0.000000")
                        lblR3Value1.Text = disTH3.ToString("0.000000")

                        ' TH1
                        lblTH1Value1.Text = dbAxisAngleU.ToString("0.000000")
                        lblTH2Value1.Text = dbAxisAngleV.ToString("0.000000")
                        lblTH3Value1.Text = dbAxisAngleW.ToString("0.000000")

                        ' ux uy vx vy wx wy
                        lblUXValue1.Text = dbAxisPosXU.ToString("0.000000")
                        lblUYValue1.Text = dbAxisPosYU.ToString("0.000000")
                        lblVXValue1.Text = dbAxisPosXV.ToString("0.000000")
                        lblVYValue1.Text = dbAxisPosYV.ToString("0.000000")
                        lblWXValue1.Text = dbAxisPosXW.ToString("0.000000")
                        lblWYValue1.Text = dbAxisPosYW.ToString("0.000000")

                        ' stageRotPos
                        lblCenterXValue1.Text = dbstageRotPosX.ToString("0.000000")
                        lblCenterYValue1.Text = dbstageRotPosY.ToString("0.000000")

                        ' The UVW data and correction groups are moved onto the shared anchor
                        ' positions before they are made visible.
                        grpDataUVW.Location = grpDataXY.Location
                        grpbfAmendUVW.Location = grpbfAmendUVWR.Location
                        grpafAmendUVW.Location = grpafAmendUVWR.Location

                        calcBoxPositionX.Text = Me.get_UnitDataS("destPositionX")
                        calcBoxPositionY.Text = Me.get_UnitDataS("destPositionY")
                        calcBoxPositionAngle.Text = Me.get_UnitDataS("destAngle")

                        calBoxUVWAxisU.Text = Me.get_UnitDataS("srcAxisU")
                        calBoxUVWAxisV.Text = Me.get_UnitDataS("srcAxisV")
                        calBoxUVWAxisW.Text = Me.get_UnitDataS("srcAxisW")
                        calBoxUVWdestU.Text = Me.get_UnitDataS("destAxisU")
                        calBoxUVWdestV.Text = Me.get_UnitDataS("destAxisV")
                        calBoxUVWdestW.Text = Me.get_UnitDataS("destAxisW")

                        ' Any nonzero sliderType counts as having a slider. For example, 0 shows
                        ' the lblSliderNo text and 1 or 2 both show lblSliderYes.
                        If Me.get_UnitDataN("sliderType") = 0 Then
                            Me.lblSliderYesOrNoUvw.Text = Me.GetText("lblSliderNo")
                        Else
                            Me.lblSliderYesOrNoUvw.Text = Me.GetText("lblSliderYes")
                        End If
                        grpDataUVW.Visible = True
                        grpbfAmendUVW.Visible = True
                        grpafAmendUVW.Visible = True

                    ' UVWR adds a fourth axis R with its own kind, distance, angle and X/Y
                    ' position on top of the UVW values. It uses a separate set of labels suffixed
                    ' 2.
                    Case STAGE_UVWR
                        lblRotUVWR.Text = rotationPolarValue


                        ' 進行軸
                        lblAxisKindU2.Text = strUnitAxisKindU
                        lblAxisKindV2.Text = strUnitAxisKindV
                        lblAxisKindW2.Text = strUnitAxisKindW
                        lblAxisKindR2.Text = strAxisKindR

                        ' R1
                        lblR1Value2.Text = disTH1.ToString("0.000000")
                        lblR2Value2.Text = disTH2.ToString("0.000000")
                        lblR3Value2.Text = disTH3.ToString("0.000000")
                        lblR4Value2.Text = disR4.ToString("0.000000")

                        ' TH1
                        lblTH1Value2.Text = dbAxisAngleU.ToString("0.000000")
                        lblTH2Value2.Text = dbAxisAngleV.ToString("0.000000")
                        lblTH3Value2.Text = dbAxisAngleW.ToString("0.000000")
                        lblTH4Value2.Text = dbAxisAngleR.ToString("0.000000")

                        ' ux uy vx vy wx wy
                        lblUXValue2.Text = dbAxisPosXU.ToString("0.000000")
                        lblUYValue2.Text = dbAxisPosYU.ToString("0.000000")
                        lblVXValue2.Text = dbAxisPosXV.ToString("0.000000")
                        lblVYValue2.Text = dbAxisPosYV.ToString("0.000000")
                        lblWXValue2.Text = dbAxisPosXW.ToString("0.000000")
                        lblWYValue2.Text = dbAxisPosYW.ToString("0.000000")

                        'rx ry value
                        lblRXValue2.Text = dblAxisPosR.ToString("0.000000")
                        lblRYValue2.Text = dblAxisPosRY.ToString("0.000000")

                        ' stageRotPos
                        lblCenterXValue2.Text = dbstageRotPosX.ToString("0.000000")
                        lblCenterYValue2.Text = dbstageRotPosY.ToString("0.000000")

                        ' Only the data group moves here. grpbfAmendUVWR and grpafAmendUVWR stay
                        ' where they are because they are the anchor that every other variant's
                        ' correction groups copy.
                        grpDataUVWR.Location = grpDataXY.Location
                        calcBoxPositionX.Text = Me.get_UnitDataS("destPositionX")
                        calcBoxPositionY.Text = Me.get_UnitDataS("destPositionY")
                        calcBoxPositionAngle.Text = Me.get_UnitDataS("destAngle")

                        calBoxUVWRSrcU.Text = Me.get_UnitDataS("srcAxisU")
                        calBoxUVWRSrcV.Text = Me.get_UnitDataS("srcAxisV")
                        calBoxUVWRSrcW.Text = Me.get_UnitDataS("srcAxisW")
                        calBoxUVWRSrcR.Text = Me.get_UnitDataS("srcAxisR")
                        calBoxUVWRDestU.Text = Me.get_UnitDataS("destAxisU")
                        calBoxUVWRDestV.Text = Me.get_UnitDataS("destAxisV")
                        calBoxUVWRDestW.Text = Me.get_UnitDataS("destAxisW")
                        calBoxUVWRDestR.Text = Me.get_UnitDataS("destAxisR")
                        If Me.get_UnitDataN("sliderType") = 0 Then
                            Me.lblSliderYesOrNoUvwr.Text = Me.GetText("lblSliderNo")
                        Else
                            Me.lblSliderYesOrNoUvwr.Text = Me.GetText("lblSliderYes")
                        End If


                        grpDataUVWR.Visible = True
                        grpbfAmendUVWR.Visible = True
                        grpafAmendUVWR.Visible = True

                    ' XT reads thetaType, moveAxis and coordinate. moveAxis decides which of the X
                    ' or Y source/destination controls are visible and which destination position
                    ' box is filled.
                    Case STAGE_XT
                        Dim machineType As Integer = 0
                        ' θ指定方法(コンボボックス)
                        machineType = Me.get_UnitDataN("thetaType")
                        moveAxis = Me.get_UnitDataN("moveAxis")
                        coordinate = Me.get_UnitDataN("coordinate")

                        grpbfAmendXT.Location = grpbfAmendUVWR.Location
                        grpafAmendXT.Location = grpafAmendUVWR.Location

                        ' moveAxisによって表示を切り替える
                        If moveAxis = MOVEAXIS_X Then
                            '　moveAxisX
                            calcBoxPositionX.Text = Me.get_UnitDataS("destPositionX")
                            ' For moveAxis X, the X pair is shown and the Y pair hidden, and only
                            ' calcBoxPositionX is filled. A moveAxis matching neither constant
                            ' leaves both pairs unchanged and neither position box filled.
                            lblBFAxisX2.Visible = True
                            calBoxTHsrcAxisX2.Visible = True
                            lblAFAxisX2.Visible = True
                            calBoxTHdestAxisX2.Visible = True
                            lblBFAxisY2.Visible = False
                            calBoxTHsrcAxisY2.Visible = False
                            lblAFAxisY2.Visible = False
                            calBoxTHdestAxisY2.Visible = False
                        ElseIf moveAxis = MOVEAXIS_Y Then
                            '　moveAxisY
                            calcBoxPositionY.Text = Me.get_UnitDataS("destPositionY")
                            lblBFAxisY2.Visible = True
                            calBoxTHsrcAxisY2.Visible = True
                            lblAFAxisY2.Visible = True
                            calBoxTHdestAxisY2.Visible = True
                            lblBFAxisX2.Visible = False
                            calBoxTHsrcAxisX2.Visible = False
                            lblAFAxisX2.Visible = False
                            calBoxTHdestAxisX2.Visible = False
                        End If
                        ' The destination angle is filled for every moveAxis value, unlike the X
                        ' and Y position boxes above.
                        calcBoxPositionAngle.Text = Me.get_UnitDataS("destAngle")

                        grpbfAmendXT.Visible = True
                        grpafAmendXT.Visible = True

                        ' The TH and L layouts here use separate label sets, suffix 8 and lblXth
                        ' for TH and suffix 7 and lblXL for L. They share the
                        ' calBoxTHsrcAxisAngle2 and calBoxTHdestAxisAngle2 boxes.
                        If machineType = 0 Then
                            ' θ指定（THステージ）
                            lblStageXT.Text = Me.GetText("lblXTHStage")
                            lblRotXT.Text = rotationPolarValue
                            If moveAxis = MOVEAXIS_X Then
                                lblMoveAxis8.Text = Me.GetText("lblAxisX")
                            ElseIf moveAxis = MOVEAXIS_Y Then
                                lblMoveAxis8.Text = Me.GetText("lblAxisY")
                            End If
                            ' A coordinate value matching neither COORDINATE_L nor COORDINATE_R
                            ' leaves the coordinate label with its previous text.
                            If coordinate = COORDINATE_L Then
                                lblXthCoordinateValue.Text = Me.GetText("lblCoordinateL")
                            ElseIf coordinate = COORDINATE_R Then
                                lblXthCoordinateValue.Text = Me.GetText("lblCoordinateR")
                            End If
                            grpDataXT.Location = grpDataXY.Location

                            ' These boxes get their ident and caption in this branch, but unlike
                            ' the XYT case, no Text is assigned to them here.
                            Me.calBoxTHsrcAxisAngle2.DataIdent = "srcAxisAngle"
                            Me.calBoxTHdestAxisAngle2.DataIdent = "destAxisAngle"
                            grpDataXT.Visible = True
                            Me.calBoxTHsrcAxisAngle2.Caption = Me.GetText("calcBoxCaptionBfAngle")
                            Me.calBoxTHdestAxisAngle2.Caption = Me.GetText("calcBoxCaptionAfAngle")
                            lblMoveAxisXT.Text = Me.getCamMoveAxis()
                        ElseIf machineType = 1 Then
                            ' θ指定（Lステージ）
                            lblStageXL.Text = Me.GetText("lblXTHStage")
                            lblRotXL.Text = rotationPolarValue
                            If moveAxis = MOVEAXIS_X Then
                                lblMoveAxis7.Text = Me.GetText("lblAxisX")
                            ElseIf moveAxis = MOVEAXIS_Y Then
                                lblMoveAxis7.Text = Me.GetText("lblAxisY")
                            End If
                            If coordinate = COORDINATE_L Then
                                lblXLCoordinateValue.Text = Me.GetText("lblCoordinateL")
                            ElseIf coordinate = COORDINATE_R Then
                                lblXLCoordinateValue.Text = Me.GetText("lblCoordinateR")
                            End If
                            ' The L layout also shows the arm distance, formatted like the other
                            ' distances, for example 40 becomes "40.000000".
                            lblDist7.Text = disR1.ToString("0.000000")
                            grpDataXL.Location = grpDataXY.Location

                            Me.calBoxTHsrcAxisAngle2.DataIdent = "srcAxisTheta"
                            Me.calBoxTHdestAxisAngle2.DataIdent = "destAxisTheta"
                            grpDataXL.Visible = True

                            Me.calBoxTHsrcAxisAngle2.Caption = Me.GetText("calcBoxCaptionBfLinear")
                            Me.calBoxTHdestAxisAngle2.Caption = Me.GetText("calcBoxCaptionAfLinear")

                            lblMoveAxisXL.Text = Me.getCamMoveAxis()
                        End If

                    ' TX is the same as XT in every step except the stage label key, lblTHXStage
                    ' instead of lblXTHStage. Both cases drive the same controls, so an edit to
                    ' one should be copied to the other.
                    Case STAGE_TX
                        Dim machineType As Integer = 0
                        ' θ指定方法(コンボボックス)
                        machineType = Me.get_UnitDataN("thetaType")
                        moveAxis = Me.get_UnitDataN("moveAxis")
                        coordinate = Me.get_UnitDataN("coordinate")

                        grpbfAmendXT.Location = grpbfAmendUVWR.Location
                        grpafAmendXT.Location = grpafAmendUVWR.Location

                        ' moveAxisによって表示を切り替える
                        If moveAxis = MOVEAXIS_X Then
                            '　moveAxisX
                            calcBoxPositionX.Text = Me.get_UnitDataS("destPositionX")
                            lblBFAxisX2.Visible = True
                            calBoxTHsrcAxisX2.Visible = True
                            lblAFAxisX2.Visible = True
                            calBoxTHdestAxisX2.Visible = True
                            lblBFAxisY2.Visible = False
                            calBoxTHsrcAxisY2.Visible = False
                            lblAFAxisY2.Visible = False
                            calBoxTHdestAxisY2.Visible = False
                        ElseIf moveAxis = MOVEAXIS_Y Then
                            '　moveAxisY
                            calcBoxPositionY.Text = Me.get_UnitDataS("destPositionY")
                            lblBFAxisY2.Visible = True
                            calBoxTHsrcAxisY2.Visible = True
                            lblAFAxisY2.Visible = True
                            calBoxTHdestAxisY2.Visible = True
                            lblBFAxisX2.Visible = False
                            calBoxTHsrcAxisX2.Visible = False
                            lblAFAxisX2.Visible = False
                            calBoxTHdestAxisX2.Visible = False
                        End If
                        calcBoxPositionAngle.Text = Me.get_UnitDataS("destAngle")

                        grpbfAmendXT.Visible = True
                        grpafAmendXT.Visible = True

                        If machineType = 0 Then
                            ' θ指定（THステージ）
                            lblStageXT.Text = Me.GetText("lblTHXStage")
                            lblRotXT.Text = rotationPolarValue

                            If moveAxis = MOVEAXIS_X Then
                                lblMoveAxis8.Text = Me.GetText("lblAxisX")
                            ElseIf moveAxis = MOVEAXIS_Y Then
                                lblMoveAxis8.Text = Me.GetText("lblAxisY")
                            End If
                            If coordinate = COORDINATE_L Then
                                lblXthCoordinateValue.Text = Me.GetText("lblCoordinateL")
                            ElseIf coordinate = COORDINATE_R Then
                                lblXthCoordinateValue.Text = Me.GetText("lblCoordinateR")
                            End If
                            ' The data groups are moved onto the shared anchor before being shown,
                            ' as in XT.
                            grpDataXT.Location = grpDataXY.Location

                            Me.calBoxTHsrcAxisAngle2.DataIdent = "srcAxisAngle"
                            Me.calBoxTHdestAxisAngle2.DataIdent = "destAxisAngle"
                            grpDataXT.Visible = True
                            Me.calBoxTHsrcAxisAngle2.Caption = Me.GetText("calcBoxCaptionBfAngle")
                            Me.calBoxTHdestAxisAngle2.Caption = Me.GetText("calcBoxCaptionAfAngle")
                            lblMoveAxisXT.Text = Me.getCamMoveAxis()
                        ElseIf machineType = 1 Then
                            ' θ指定（Lステージ）
                            lblStageXL.Text = Me.GetText("lblTHXStage")
                            lblRotXL.Text = rotationPolarValue

                            If moveAxis = MOVEAXIS_X Then
                                lblMoveAxis7.Text = Me.GetText("lblAxisX")
                            ElseIf moveAxis = MOVEAXIS_Y Then
                                lblMoveAxis7.Text = Me.GetText("lblAxisY")
                            End If
                            If coordinate = COORDINATE_L Then
                                lblXLCoordinateValue.Text = Me.GetText("lblCoordinateL")
                            ElseIf coordinate = COORDINATE_R Then
                                lblXLCoordinateValue.Text = Me.GetText("lblCoordinateR")
                            End If
                            lblDist7.Text = disR1.ToString("0.000000")
                            grpDataXL.Location = grpDataXY.Location

                            Me.calBoxTHsrcAxisAngle2.DataIdent = "srcAxisTheta"
                            Me.calBoxTHdestAxisAngle2.DataIdent = "destAxisTheta"
                            grpDataXL.Visible = True
                            Me.calBoxTHsrcAxisAngle2.Caption = Me.GetText("calcBoxCaptionBfLinear")
                            Me.calBoxTHdestAxisAngle2.Caption = Me.GetText("calcBoxCaptionAfLinear")
                            lblMoveAxisXL.Text = Me.getCamMoveAxis()
                        End If
                    ' X-or-Y shows only the single moving axis and its coordinate side. This case
                    ' fills no calculation box text and does not use the rotation or distance
                    ' values read above.
                    Case STAGE_XORY
                        moveAxis = Me.get_UnitDataN("moveAxis")

                        grpbfAmendXorY.Location = grpbfAmendUVWR.Location
                        grpafAmendXorY.Location = grpafAmendUVWR.Location

                        grpbfAmendXorY.Visible = True
                        grpafAmendXorY.Visible = True
                        ' The four X controls and the four Y controls are toggled as opposite
                        ' sets. For a moveAxis matching neither constant, both sets keep their
                        ' previous visibility, and the move-axis label below is not set.
                        If moveAxis = MOVEAXIS_X Then
                            lblBFAxisXorYX.Visible = True
                            calBFAxisXorYX.Visible = True
                            lblAFAxisXorYX.Visible = True
                            calAFAxisXorYX.Visible = True
                            lblBFAxisXorYY.Visible = False
                            calBFAxisXorYY.Visible = False
                            lblAFAxisXorYY.Visible = False
                            calAFAxisXorYY.Visible = False
                        ElseIf moveAxis = MOVEAXIS_Y Then
                            lblBFAxisXorYX.Visible = False
                            calBFAxisXorYX.Visible = False
                            lblAFAxisXorYX.Visible = False
                            calAFAxisXorYX.Visible = False
                            lblBFAxisXorYY.Visible = True
                            calBFAxisXorYY.Visible = True
                            lblAFAxisXorYY.Visible = True
                            calAFAxisXorYY.Visible = True
                        End If
                        ' 移動軸タイトル設定
                        If moveAxis = MOVEAXIS_X Then
                            lblMoveAxisXorY.Text = Me.GetText("lblAxisX")
                        ElseIf moveAxis = MOVEAXIS_Y Then
                            lblMoveAxisXorY.Text = Me.GetText("lblAxisY")
                        End If
                        ' coordinate is read only at this point in this case. The correction
                        ' groups were already shown above regardless of its value.
                        coordinate = Me.get_UnitDataN("coordinate")
                        ' X(Y)座標 ラベル
                        If coordinate = COORDINATE_L Then
                            lblXorYCoordinateValue.Text = Me.GetText("lblCoordinateL")
                        ElseIf coordinate = COORDINATE_R Then
                            lblXorYCoordinateValue.Text = Me.GetText("lblCoordinateR")
                        End If

                        grpDataXorY.Location = grpDataXY.Location

                        grpDataXorY.Visible = True

                End Select

            ' The robot branch reads the robot type from the same machineType key into a separate
            ' variable. That variable is the one passed to ExpressionRefresh as the robot type,
            ' while intMachineType stays 0.
            Case ROBOTDATA_NAME
                '機種
                intMachineDataUnitNo = Me.get_UnitDataN("machineType")
                rotationPolarValue = Me.getRotPolarVal(Me.get_UnitDataN("rotationPolarValue"))

                ' robotControlType is read for every robot type but is used only in the XYZR
                ' grip-correction display.
                robotControlType = Me.get_UnitDataN("robotControlType")

                Select Case intMachineDataUnitNo
                    ' XYZ reuses the XY correction groups and calculation boxes of the XY stage.
                    ' Only its data group, grpDataXYZ, differs.
                    Case ROBOT_XYZ
                        lblRobotType1.Text = Me.GetText("lblRobotType")
                        lblRobotXYZ.Text = Me.GetText("lblRobotXYZ")

                        grpDataXYZ.Location = grpDataXY.Location

                        '座標位置 and 回転角度
                        grpbfAmendXY.Location = grpbfAmendUVWR.Location
                        grpafAmendXY.Location = grpafAmendUVWR.Location

                        calcBoxPositionX.Text = Me.get_UnitDataS("destPositionX")
                        calcBoxPositionY.Text = Me.get_UnitDataS("destPositionY")
                        calcBoxPositionAngle.Text = Me.get_UnitDataS("destAngle")

                        calBoxSrcAxisX.Text = Me.get_UnitDataS("srcAxisX")
                        calBoxSrcAxisY.Text = Me.get_UnitDataS("srcAxisY")
                        calBoxdestAxisX.Text = Me.get_UnitDataS("destAxisX")
                        calBoxdestAxisY.Text = Me.get_UnitDataS("destAxisY")

                        grpDataXYZ.Visible = True

                        grpbfAmendXY.Visible = True
                        grpafAmendXY.Visible = True

                    ' XYZR shows one of two parameter sub-groups according to the application
                    ' mode, then sets up the TH-style correction groups shared with the XYT stage.
                    Case ROBOT_XYZR
                        lblRotXYZR.Text = rotationPolarValue

                        Dim intRobotApplicationMode As Integer

                        intRobotApplicationMode = Me.get_UnitDataN("robotApplicationMode")

                        ' Grip correction, pick-and-place and any other mode are handled
                        ' separately. For any other mode, both sub-groups are hidden and the outer
                        ' group's height is left unchanged.
                        If (intRobotApplicationMode = APP_GRIP_CORRECT) Then
                            ' 把持補正カメラ（表示）
                            grpGripCorrectParamXYZR.Visible = True

                            ' MoveAXIS
                            lblMoveAxisXYZR.Text = Me.getCamMoveAxis()
                            ' ロボット制御設定（ラベル反映）
                            If robotControlType = FIXED_POSITION Then
                                ' A control type matching neither constant leaves the label as it
                                ' was. The outer group's height is then set to the sub-group's top
                                ' plus its height plus 8, for example Y = 120 and Height = 200
                                ' give 328, so the outer group ends 8 pixels below the visible
                                ' sub-group.
                                lblRobotCtrlSetting.Text = Me.GetText("lblFixedPos")
                            ElseIf robotControlType = MEASURE_POSITION Then
                                lblRobotCtrlSetting.Text = Me.GetText("lblMeasPos")
                            End If

                            ' 把持補正グループの高さ変更
                            grpDataXYZR.Height = Me.grpGripCorrectParamXYZR.Location.Y + Me.grpGripCorrectParamXYZR.Height + 8

                            ' ピックアンドプレースデータ（非表示）
                            grpPickPlaceParamXYZR.Visible = False
                        ElseIf intRobotApplicationMode = APP_PICK_PLACE Then
                            ' ピックアンドプレースデータ（表示）
                            grpPickPlaceParamXYZR.Visible = True

                            ' The camera mount is read only in pick-and-place mode. A value
                            ' matching neither mount constant leaves the mount label unchanged.
                            Dim intCameraMount As Integer = Me.get_UnitDataN("cameraMount")

                            ' After the label, the pick-and-place group is moved onto the
                            ' grip-correction group's position so either sub-group appears in the
                            ' same spot. The outer group is then resized with the same
                            ' top-plus-height-plus-8 rule.
                            If intCameraMount = CAMERA_MOUNT_FIX Then
                                ' "カメラ取り付け"
                                lblXYZRPPCameraMountSetting.Text = Me.GetText("lblMountFixed")
                            ElseIf intCameraMount = CAMERA_MOUNT_ONHAND Then
                                ' "オンハンド"
                                lblXYZRPPCameraMountSetting.Text = Me.GetText("lblOnHand")
                            End If

                            ' Pick & Place グループ位置合わせ
                            grpPickPlaceParamXYZR.Location = Me.grpGripCorrectParamXYZR.Location

                            ' 把持補正グループ（非表示）
                            grpGripCorrectParamXYZR.Visible = False

                            ' ピックアンドプレースグループの高さ変更
                            grpDataXYZR.Height = Me.grpPickPlaceParamXYZR.Location.Y + Me.grpPickPlaceParamXYZR.Height + 8

                        Else
                            ' 把持補正カメラ（非表示）
                            grpGripCorrectParamXYZR.Visible = False

                            ' ピックアンドプレースデータ（非表示）
                            grpPickPlaceParamXYZR.Visible = False
                        End If

                        ' ********************
                        ' 座標(XYZΘ) 位置等の設定
                        ' ********************
                        grpDataXYZR.Location = grpDataXY.Location
                        ' 表示
                        grpDataXYZR.Visible = True

                        ' *********************************
                        ' TH系共通処理（XYZΘ、XYZΘR）
                        ' *********************************

                        calBoxTHsrcAxisAngle.DataIdent = "srcAxisAngle"

                        ' The stage branch may have left these shared boxes bound to the theta
                        ' idents from an L-stage display. XYZR always rebinds them to the angle
                        ' idents and angle captions.
                        calBoxTHdestAxisAngle.DataIdent = "destAxisAngle"
                        calBoxTHsrcAxisAngle.Caption = Me.GetText("calcBoxCaptionBfAngle")
                        calBoxTHdestAxisAngle.Caption = Me.GetText("calcBoxCaptionAfAngle")

                        '▼L-STAGE/TH-STAGE選択                           
                        grpbfAmendXYθ.Location = grpbfAmendUVWR.Location
                        ' The XY-theta correction groups are placed on the shared anchor, as in
                        ' the stage TH cases.
                        grpafAmendXYθ.Location = grpafAmendUVWR.Location

                        '1.移動前【座標位置】
                        calcBoxPositionX.Text = Me.get_UnitDataS("destPositionX")
                        calcBoxPositionY.Text = Me.get_UnitDataS("destPositionY")
                        calcBoxPositionAngle.Text = Me.get_UnitDataS("destAngle")

                        calBoxTHsrcAxisX.Text = Me.get_UnitDataS("srcAxisX")
                        calBoxTHsrcAxisY.Text = Me.get_UnitDataS("srcAxisY")
                        ' Unlike the stage TH cases, this branch fills the angle boxes directly
                        ' alongside X and Y, without a thetaType choice.
                        calBoxTHsrcAxisAngle.Text = Me.get_UnitDataS("srcAxisAngle")

                        '2.移動後【座標位置】
                        calBoxTHdestAxisX.Text = Me.get_UnitDataS("destAxisX")
                        calBoxTHdestAxisY.Text = Me.get_UnitDataS("destAxisY")
                        calBoxTHdestAxisAngle.Text = Me.get_UnitDataS("destAxisAngle")

                        grpbfAmendXYθ.Visible = True
                        grpafAmendXYθ.Visible = True

                    ' XYZWPR shows camera mount, pose rotation type and a six-value
                    ' source/destination set of X, Y, yaw, pitch and roll. Its rotation label is
                    ' always the lblPositive text and does not use the rotation polarity read
                    ' above.
                    Case ROBOT_XYZWPR

                        lblXYZWPRRot.Text = Me.GetText("lblPositive")

                        ' ********************
                        ' 把持補正カメラ（表示）もしくはPick and Place
                        ' ********************

                        ' カメラ取り付け
                        Dim intCameraMount As Integer = Me.get_UnitDataN("cameraMount")

                        ' The mount label is filled for fixed or on-hand mounting only. Any other
                        ' value keeps the previous text.
                        If intCameraMount = CAMERA_MOUNT_FIX Then
                            ' "カメラ取り付け"
                            lblXYZWPRCameraMountSetting.Text = Me.GetText("lblMountFixed")
                        ElseIf intCameraMount = CAMERA_MOUNT_ONHAND Then
                            ' "オンハンド"
                            lblXYZWPRCameraMountSetting.Text = Me.GetText("lblOnHand")
                        End If

                        ' ********************
                        ' 座標系選択
                        ' ********************
                        Dim intPoseRotationType As Integer = Me.get_UnitDataN("poseRotationType")

                        ' Only the ZYX and ZYZ Euler orders have label texts. Any other
                        ' poseRotationType leaves the label unchanged.
                        If intPoseRotationType = POSE_EULER_ZYX Then
                            ' Pose Rotation Type as ZYX
                            lblXYZWPRPoseRotationTypeSetting.Text = Me.GetText("lblPoseRotationTypeZYX")
                        ElseIf intPoseRotationType = POSE_EULER_ZYZ Then
                            ' Pose Rotation Type as ZYZ
                            lblXYZWPRPoseRotationTypeSetting.Text = Me.GetText("lblPoseRotationTypeZYZ")
                        End If

                        ' ********************
                        ' 座標(XYZWPR) 位置等の設定
                        ' ********************
                        grpDataXYZWPR.Location = grpDataXY.Location
                        ' 表示
                        grpDataXYZWPR.Visible = True

                        ' *******************
                        ' 座標補正グループの位置調整及び表示設定
                        ' *******************
                        grpbfAmendXYZWPR.Location = grpbfAmendUVWR.Location
                        ' XYZWPR has its own correction groups, but they are anchored at the same
                        ' place as every other variant's.
                        grpafAmendXYZWPR.Location = grpafAmendUVWR.Location

                        '1.移動前【座標位置】
                        calcBoxPositionX.Text = Me.get_UnitDataS("destPositionX")
                        calcBoxPositionY.Text = Me.get_UnitDataS("destPositionY")
                        calcBoxPositionAngle.Text = Me.get_UnitDataS("destAngle")

                        ' X and Y use the suffix-3 boxes of this layout. Yaw, pitch and roll are
                        ' read from their own source and destination keys.
                        calBoxSrcAxisX3.Text = Me.get_UnitDataS("srcAxisX")
                        calBoxSrcAxisY3.Text = Me.get_UnitDataS("srcAxisY")
                        calBoxSrcAxisYaw.Text = Me.get_UnitDataS("srcAxisYaw")
                        calBoxSrcAxisPitch.Text = Me.get_UnitDataS("srcAxisPitch")
                        calBoxSrcAxisRoll.Text = Me.get_UnitDataS("srcAxisRoll")

                        '2.移動後【座標位置】
                        calBoxDestAxisX3.Text = Me.get_UnitDataS("destAxisX")
                        calBoxDestAxisY3.Text = Me.get_UnitDataS("destAxisY")
                        calBoxDestAxisYaw.Text = Me.get_UnitDataS("destAxisYaw")
                        calBoxDestAxisPitch.Text = Me.get_UnitDataS("destAxisPitch")
                        calBoxDestAxisRoll.Text = Me.get_UnitDataS("destAxisRoll")


                        grpbfAmendXYZWPR.Visible = True
                        grpafAmendXYZWPR.Visible = True

                End Select

        End Select

        ' 共通データ・・・ステージマスタＩｄｅｎｔ名
        Me.lbPositionXValue.Text = Format(Me.get_UnitDataN("destPositionX"), "0.0000").ToString
        ' These labels read the number rather than its string and format it to four decimals, so
        ' 12.345678 shows as "12.3457" and 5 shows as "5.0000". They are filled for every ident,
        ' including ones that matched no branch.
        Me.lbPositionYValue.Text = Format(Me.get_UnitDataN("destPositionY"), "0.0000").ToString
        Me.lbAngleValue.Text = Format(Me.get_UnitDataN("destAngle"), "0.0000").ToString

        ' Runs last, after all groups are placed and filled. It gets the ident together with the
        ' stage type and robot type, where the number not used by the selected branch is 0.
        Me.ExpressionRefresh(tempMachineUnitIdent1, intMachineType, intMachineDataUnitNo)

    End Sub

#End Region


End Class
