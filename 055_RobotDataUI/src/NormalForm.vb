' A settings dialog built on ProcItemForm that shows one of three drive layouts, XYZ, XYZR or
' XYZWPR, and fills their controls from UnitDataN values. Load calls InitControl to fill the combo
' boxes and align the groups. UpdateTargetData then reads machineType and sets
' cmbRobotType.SelectedIndex. When that index changes, the SelectedIndexChanged handler switches
' the groups and loads limits, directions, resolutions and the camera mount. The two radio
' handlers swap the XYZR grip-correct and pick-and-place subgroups and resize their parent group.
' OK and Cancel are re-parented onto whichever tab is selected.
Imports ProcItemForm

Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm
    '---------------------------------------------------------------------------
    '   定数・変数定義コーナー
    '---------------------------------------------------------------------------
    Private Const BACKLASH_CORRECT As Integer = 0


    '---------------------------------------------------------------------------
    '   フォームイベントコーナー
    '---------------------------------------------------------------------------
    Private Sub NormalForm_Load(ByVal sender As Object, _
                                ByVal e As System.EventArgs) Handles MyBase.Load

        '初期表示
        InitControl()

        ' This runs after InitControl, so the tab captions are already set when tcNormal is
        ' attached to tsbNormal.
        tsbNormal.TabControl = tcNormal
    End Sub


    '----------------------------------------------------------------------------
    'Name           ： btnOK_Click
    'Function       ： [OK]ボタンを押したときの処理
    'Parameter      ： sender As Object, e As System.EventArgs
    'ReturnValue    ： None
    'Created        ： 2009/10/22
    'Maintenance    ：
    '----------------------------------------------------------------------------
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' The caller that opened the form as a dialog reads OK from DialogResult after the form
        ' closes.
        DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()

    End Sub

    '----------------------------------------------------------------------------
    'Name           ： btnCancel_Click
    'Function       ： [Cancel]ボタンを押したときの処理
    'Parameter      ： sender As Object, e As System.EventArgs
    'ReturnValue    ： None
    'Created        ： 2009/10/22
    'Maintenance    ：
    '----------------------------------------------------------------------------
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click

        ' The caller reads Cancel, so it can tell this path apart from the OK path.
        DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()

    End Sub

    ''' <summary>
    ''' A control has only one parent, so Controls.Add moves the single OK/Cancel pair off the old
    ''' page onto the newly selected one. An index of -1, meaning no tab is selected, is skipped.
    ''' </summary>
    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged

        Dim selIndex As Integer

        selIndex = tcNormal.SelectedIndex
        If (selIndex >= 0) Then

            tcNormal.TabPages(selIndex).Controls.Add(btnOK)
            tcNormal.TabPages(selIndex).Controls.Add(btnCancel)

        End If


    End Sub

    ''' <summary>
    ''' Index 0 is XYZ, 1 is XYZR and 2 is XYZWPR, matching the item order in InitControl. Any other
    ''' index, such as -1, changes nothing. The polar radio buttons are enabled only for XYZR.
    ''' Besides the limits, this handler also loads directions, resolutions and the camera mount,
    ''' which UpdateTargetData does not set itself.
    ''' </summary>
    Private Sub cmbRobotType_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles cmbRobotType.SelectedIndexChanged
        If cmbRobotType.SelectedIndex = 0 Then
            'XYZ
            grpXYZRRobotDrv.Visible = False
            grpXYZWPRRobotDrv.Visible = False
            rdoPositivePolar.Enabled = False
            rdoNegativePolar.Enabled = False

            grpXYZRobotDrv.Visible = True
            ' The XYZ group is moved onto the XYZR group's spot so the visible drive group always
            ' sits at the same place.
            grpXYZRobotDrv.Location = grpXYZRRobotDrv.Location
            ' Each range control takes its lower and upper bounds straight from the matching
            ' UnitDataN keys, with no check that low is below high.
            lmtXMoveRange1.LowValue = UnitDataN("lowerMoveX")
            lmtXMoveRange1.UppValue = UnitDataN("upperMoveX")
            lmtYMoveRange1.LowValue = UnitDataN("lowerMoveY")
            lmtYMoveRange1.UppValue = UnitDataN("upperMoveY")

            '詳細設定部の切り替え
            grpBacklashXYZR.Visible = False
            grpBacklashXYZ.Visible = True
            grpBacklashXYZ.Location = grpBacklashXYZR.Location

            ' A stored direction of 0 checks the positive button; any other value checks the
            ' negative one.
            If UnitDataN("moveDirectionX") = 0 Then
                rdoPositiveX1.Checked = True
            Else
                rdoNegativeX1.Checked = True
            End If

            If UnitDataN("moveDirectionY") = 0 Then
                rdoPositiveY1.Checked = True
            Else
                rdoNegativeY1.Checked = True
            End If

            numResolutionX1.Value = UnitDataN("gearResolutionX")
            numResolutionY1.Value = UnitDataN("gearResolutionY")

        ElseIf cmbRobotType.SelectedIndex = 1 Then
            'XYZR
            grpXYZRRobotDrv.Visible = True
            grpXYZWPRRobotDrv.Visible = False
            rdoPositivePolar.Enabled = True
            rdoNegativePolar.Enabled = True
            grpXYZRobotDrv.Visible = False
            ' XYZR has its own range, direction and resolution controls (the "2" set), separate
            ' from the XYZ "1" set, so both sets must be updated when the mapping of a key
            ' changes.
            lmtXMoveRange2.LowValue = UnitDataN("lowerMoveX")
            lmtXMoveRange2.UppValue = UnitDataN("upperMoveX")
            lmtYMoveRange2.LowValue = UnitDataN("lowerMoveY")
            lmtYMoveRange2.UppValue = UnitDataN("upperMoveY")

            '詳細設定部の切り替え
            grpBacklashXYZ.Visible = False
            grpBacklashXYZR.Visible = True

            If UnitDataN("moveDirectionX") = 0 Then
                rdoPositiveX2.Checked = True
            Else
                rdoNegativeX2.Checked = True
            End If

            If UnitDataN("moveDirectionY") = 0 Then
                rdoPositiveY2.Checked = True
            Else
                rdoNegativeY2.Checked = True
            End If

            numResolutionX2.Value = UnitDataN("gearResolutionX")
            numResolutionY2.Value = UnitDataN("gearResolutionY")

            ' Checking the radio button also raises its CheckedChanged handler, which repeats the
            ' show, hide and resize steps done here.
            If UnitDataN("robotApplicationMode") = BACKLASH_CORRECT Then
                rdoGripCorrect.Checked = True
                grpXYZRGripCorrect.Visible = True
                grpXYZRPickPlace.Visible = False
                ' The parent group is sized to end 8 pixels below the visible subgroup. For
                ' example, a subgroup at Y=120 with a height of 80 gives a height of 208.
                grpXYZRRobotDrv.Height = grpXYZRGripCorrect.Location.Y + grpXYZRGripCorrect.Height + 8
            Else
                rdoPickPlace.Checked = True
                grpXYZRPickPlace.Visible = True
                grpXYZRGripCorrect.Visible = False
                grpXYZRRobotDrv.Height = grpXYZRPickPlace.Location.Y + grpXYZRPickPlace.Height + 8
                ' Both camera-mount buttons are set explicitly. A stored 0 means fixed mount, and
                ' any other value means on-hand.
                If UnitDataN("cameraMount") = 0 Then
                    rdoXYZRMountFixed.Checked = True
                    rdoXYZROnHand.Checked = False
                Else
                    rdoXYZRMountFixed.Checked = False
                    rdoXYZROnHand.Checked = True
                End If
            End If

        ElseIf cmbRobotType.SelectedIndex = 2 Then
            'XYZWPR
            grpXYZRobotDrv.Visible = False
            ' XYZWPR needs no move here because InitControl already placed its group at the XYZR
            ' group's location.
            grpXYZRRobotDrv.Visible = False
            grpXYZWPRRobotDrv.Visible = True
            rdoPositivePolar.Enabled = False
            rdoNegativePolar.Enabled = False

            If UnitDataN("cameraMount") = 0 Then
                rdoXYZWPRMountFixed.Checked = True
                rdoXYZWPROnHand.Checked = False

            Else
                rdoXYZWPRMountFixed.Checked = False
                rdoXYZWPROnHand.Checked = True
            End If


            lmtXYZWPRXMoveRange.LowValue = UnitDataN("lowerMoveX")
            lmtXYZWPRXMoveRange.UppValue = UnitDataN("upperMoveX")
            lmtXYZWPRYMoveRange.LowValue = UnitDataN("lowerMoveY")
            lmtXYZWPRYMoveRange.UppValue = UnitDataN("upperMoveY")

            '詳細設定部の切り替え
            grpBacklashXYZ.Visible = False
            ' XYZWPR has no backlash detail group, so both detail groups are hidden.
            grpBacklashXYZR.Visible = False

        End If


    End Sub


    '---------------------------------------------------------------------------
    '   初期処理
    '---------------------------------------------------------------------------
    Private Sub InitControl()

        ' Captions are looked up by key through GetText, so their wording comes from the text
        ' resources and not from the designer.
        tabDataSetting.Text = GetText("tabDataSetting")
        tabDetailSetting.Text = GetText("tabDetailSetting")
        tabDetailSetting.Tag = "NOT"

        ' Items are cleared before adding, so a repeated call does not add duplicates. The order
        ' of the three items defines the index mapping used by the combo handler and
        ' UpdateTargetData.
        With cmbRobotType
            .Items.Clear()
            .Items.Add(GetText("cmbXYZRobot"))
            .Items.Add(GetText("cmbXYZRRobot"))
            .Items.Add(GetText("cmbXYZWPRRobot"))
        End With
        ' DropDownList stops free text from being typed, so SelectedIndex can only be one of the
        ' listed items or -1.
        cmbRobotType.DropDownStyle = ComboBoxStyle.DropDownList

        '表示位置をそろえる
        grpXYZRPickPlace.Location = grpXYZRGripCorrect.Location
        ' Placing the groups on top of each other lets only one of them be shown at a time in a
        ' fixed spot.
        grpXYZWPRRobotDrv.Location = grpXYZRRobotDrv.Location

        With cmbXYZWPRPoseRotationType
            .Items.Clear()
            .Items.Add(GetText("cmbPoseRotatoinTypeZYX"))
            .Items.Add(GetText("cmbPoseRotatoinTypeZYZ"))
        End With
        cmbXYZWPRPoseRotationType.DropDownStyle = ComboBoxStyle.DropDownList


    End Sub


    ''' <summary>
    ''' machineType 0 selects XYZ and 2 selects XYZWPR. Every other value, including 1, falls to
    ''' Case Else and is shown as XYZR.
    ''' </summary>
    Public Overrides Function UpdateTargetData() As Integer


        Select Case CInt(UnitDataN("machineType"))

            Case 0 'XYZ
                ' Setting SelectedIndex raises SelectedIndexChanged only when the value actually
                ' changes. In that case the handler also loads directions and resolutions. If the
                ' combo already shows this index, only the lines in this Case run, and the
                ' direction and resolution controls keep their earlier values.
                cmbRobotType.SelectedIndex = 0
                grpXYZRRobotDrv.Visible = False
                grpXYZWPRRobotDrv.Visible = False
                rdoPositivePolar.Enabled = False
                rdoNegativePolar.Enabled = False

                grpXYZRobotDrv.Visible = True

                grpXYZRobotDrv.Location = grpXYZRRobotDrv.Location
                lmtXMoveRange1.LowValue = UnitDataN("lowerMoveX")
                lmtXMoveRange1.UppValue = UnitDataN("upperMoveX")
                lmtYMoveRange1.LowValue = UnitDataN("lowerMoveY")
                lmtYMoveRange1.UppValue = UnitDataN("upperMoveY")

                '詳細設定部の切り替え
                grpBacklashXYZR.Visible = False
                grpBacklashXYZ.Visible = True

                grpBacklashXYZ.Location = grpBacklashXYZR.Location

            Case 2 'XYZWPR
                cmbRobotType.SelectedIndex = 2
                grpXYZRobotDrv.Visible = False
                grpXYZRRobotDrv.Visible = False
                grpXYZWPRRobotDrv.Visible = True
                rdoPositivePolar.Enabled = False
                rdoNegativePolar.Enabled = False

                lmtXYZWPRXMoveRange.LowValue = UnitDataN("lowerMoveX")
                lmtXYZWPRXMoveRange.UppValue = UnitDataN("upperMoveX")
                lmtXYZWPRYMoveRange.LowValue = UnitDataN("lowerMoveY")
                lmtXYZWPRYMoveRange.UppValue = UnitDataN("upperMoveY")

                '詳細設定部の切り替え
                grpBacklashXYZ.Visible = False
                grpBacklashXYZR.Visible = False

            Case Else  'XYZR
                ' This Case loads the XYZR ranges and subgroup but not directions, resolutions or
                ' the camera mount. Those are set only when the SelectedIndexChanged handler runs.
                cmbRobotType.SelectedIndex = 1
                grpXYZRRobotDrv.Visible = True
                grpXYZWPRRobotDrv.Visible = False
                rdoPositivePolar.Enabled = True
                rdoNegativePolar.Enabled = True
                grpXYZRobotDrv.Visible = False
                lmtXMoveRange2.LowValue = UnitDataN("lowerMoveX")
                lmtXMoveRange2.UppValue = UnitDataN("upperMoveX")
                lmtYMoveRange2.LowValue = UnitDataN("lowerMoveY")
                lmtYMoveRange2.UppValue = UnitDataN("upperMoveY")

                '詳細設定部の切り替え
                grpBacklashXYZ.Visible = False
                grpBacklashXYZR.Visible = True

                If UnitDataN("robotApplicationMode") = BACKLASH_CORRECT Then
                    rdoGripCorrect.Checked = True
                    grpXYZRGripCorrect.Visible = True
                    grpXYZRPickPlace.Visible = False
                    grpXYZRRobotDrv.Height = grpXYZRGripCorrect.Location.Y + grpXYZRGripCorrect.Height + 8
                Else
                    rdoPickPlace.Checked = True
                    grpXYZRPickPlace.Visible = True
                    grpXYZRGripCorrect.Visible = False
                    grpXYZRRobotDrv.Height = grpXYZRPickPlace.Location.Y + grpXYZRPickPlace.Height + 8
                End If

        End Select

    End Function

    ''' <summary>
    ''' Unchecking this button only hides its own subgroup. Showing the pick-and-place subgroup is
    ''' left to rdoPickPlace's handler when that button becomes checked.
    ''' </summary>
    Private Sub rdoGripCorrect_CheckedChanged(sender As Object, e As EventArgs) Handles rdoGripCorrect.CheckedChanged
        If rdoGripCorrect.Checked = True Then
            grpXYZRGripCorrect.Visible = True
            grpXYZRPickPlace.Visible = False
            grpXYZRRobotDrv.Height = grpXYZRGripCorrect.Location.Y + grpXYZRGripCorrect.Height + 8
        Else
            grpXYZRGripCorrect.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Checking this button shows the pick-and-place subgroup and resizes the parent group to end 8
    ''' pixels below it, the same formula as in the combo handler and UpdateTargetData.
    ''' </summary>
    Private Sub rdoPickPlace_CheckedChanged(sender As Object, e As EventArgs) Handles rdoPickPlace.CheckedChanged
        If rdoPickPlace.Checked = True Then
            grpXYZRPickPlace.Visible = True
            grpXYZRGripCorrect.Visible = False
            grpXYZRRobotDrv.Height = grpXYZRPickPlace.Location.Y + grpXYZRPickPlace.Height + 8
        Else
            grpXYZRGripCorrect.Visible = False
        End If

    End Sub

End Class
