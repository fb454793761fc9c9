' Form for setting up one processing item, in which the user picks one of three function types,
' enters two sets of up to eight X/Y points, and chooses noise-cancel options. The load handler
' sets localized captions and builds the two-row calcBoxList grid of point boxes. It then brings
' radio buttons, boxes and parameter groups into line with the stored unit data. After load, the
' change handlers call UpdateCalcBox, SelectFunctionSub and UpdateParameterTab again, so they
' depend on calcBoxList already being filled. The enable logic reads stored UnitDataN/UnitDataS
' values, not the controls' own state.
Imports FZ_CustomControl

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    Private Sub NormalForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        imgMain.magnification = -1
        imgMain.unitNo = unitNo
        ' The image's subNo is set for the stored function type before the first Refresh, so the
        ' first repaint matches the selected function.
        SelectFunctionSub()
        imgMain.Refresh()

        tabMenu1.Text = GetText("SelectFunction")             '関数選択
        tabMenu2.Text = GetText("ParamLine0")                 '始線x,y
        tabMenu3.Text = GetText("ParamLine1")                 '終線x,y
        tabMenu4.Text = GetText("ParamPoint")                 '対象点x,y
        tabMenu5.Text = GetText("OutputParam")

        rdoFNC.Text = GetText("Do")                           'Do
        rdoDoNot.Text = GetText("DoNot")                      'Do not
        lblPoints.Text = GetText("PointNum")                  '点数
        lblMethod.Text = GetText("Method")                    '入力方式
        rdoUnit.Text = GetText("Unit")                        '実単位
        rdoCalc.Text = GetText("Calc")                        '計算式

        lblP0.Text = GetText("Point0")                        '点0
        lblP1.Text = GetText("Point1")                        '点1
        lblP2.Text = GetText("Point2")                        '点2
        lblP3.Text = GetText("Point3")                        '点3
        lblP4.Text = GetText("Point4")                        '点4
        lblP5.Text = GetText("Point5")                        '点5
        lblP6.Text = GetText("Point6")                        '点6
        lblP7.Text = GetText("Point7")                        '点7

        lblPoints1.Text = GetText("PointNum")                  '点数
        lblMethod1.Text = GetText("Method")                    '入力方式
        rdoUnit1.Text = GetText("Unit")                        '実単位
        rdoCalc1.Text = GetText("Calc")                        '計算式

        lblP100.Text = GetText("Point0")                        '点0
        lblP101.Text = GetText("Point1")                        '点1
        lblP102.Text = GetText("Point2")                        '点2
        lblP103.Text = GetText("Point3")                        '点3
        lblP104.Text = GetText("Point4")                        '点4
        lblP105.Text = GetText("Point5")                        '点5
        lblP106.Text = GetText("Point6")                        '点6
        lblP107.Text = GetText("Point7")                        '点7

        lblFncRate.Text = GetText("FNCRate")                    'FNC平滑化率
        lblFncRate1.Text = GetText("FNCRate")                    'FNC平滑化率

        'calClib
        ReDim calcBoxList(1, 15)

        ' calcBoxList has row 0 for the first point set and row 1 for the second, since ReDim (1,
        ' 15) gives bounds 0..1 by 0..15. Column 2i holds point i's X box and column 2i+1 its Y
        ' box, so point 3 maps to columns 6 and 7.
        calcBoxList(0, 0) = calX0
        calcBoxList(0, 1) = calY0
        calcBoxList(0, 2) = calX1
        calcBoxList(0, 3) = calY1
        calcBoxList(0, 4) = calX2
        calcBoxList(0, 5) = calY2
        calcBoxList(0, 6) = calX3
        calcBoxList(0, 7) = calY3
        calcBoxList(0, 8) = calX4
        calcBoxList(0, 9) = calY4
        calcBoxList(0, 10) = calX5
        calcBoxList(0, 11) = calY5
        calcBoxList(0, 12) = calX6
        calcBoxList(0, 13) = calY6
        calcBoxList(0, 14) = calX7
        calcBoxList(0, 15) = calY7

        calcBoxList(1, 0) = calX100
        calcBoxList(1, 1) = calY100
        calcBoxList(1, 2) = calX101
        calcBoxList(1, 3) = calY101
        calcBoxList(1, 4) = calX102
        calcBoxList(1, 5) = calY102
        calcBoxList(1, 6) = calX103
        calcBoxList(1, 7) = calY103
        calcBoxList(1, 8) = calX104
        calcBoxList(1, 9) = calY104
        calcBoxList(1, 10) = calX105
        calcBoxList(1, 11) = calY105
        calcBoxList(1, 12) = calX106
        calcBoxList(1, 13) = calY106
        calcBoxList(1, 14) = calX107
        calcBoxList(1, 15) = calY107

        Dim i As Integer

        ' Captions are built to match the column layout: point i gets "…Point i… : X" at column 2i
        ' and ": Y" at 2i+1 in both rows.
        For i = 0 To 7
            calcBoxList(0, i * 2).Caption = GetText("Point" & i.ToString) & " : X"
            calcBoxList(0, i * 2 + 1).Caption = GetText("Point" & i.ToString) & " : Y"

            calcBoxList(1, i * 2).Caption = GetText("Point" & i.ToString) & " : X"
            calcBoxList(1, i * 2 + 1).Caption = GetText("Point" & i.ToString) & " : Y"
        Next

        calXP0.Caption = GetText("Point") & " : X"
        calYP0.Caption = GetText("Point") & " : Y"

        'CoordinateSetControl
        coorsetpos.CalibrationModeSupport = True
        coorsetpos.ScrollModeSupport = True

        ' A stored value other than 0 or 1 matches neither case, so both radio buttons and the
        ' rate box keep their designer state.
        Select Case CInt(UnitDataN("noiseCancel0"))
            Case 0
                rdoDoNot.Checked = True
                valFncRata.Enabled = False
            Case 1
                rdoFNC.Checked = True
                valFncRata.Enabled = True
        End Select

        Select Case CInt(UnitDataN("noiseCancel1"))
            Case 0
                rdoDoNot2.Checked = True
                valFncRata2.Enabled = False
            Case 1
                rdoFNC2.Checked = True
                valFncRata2.Enabled = True
        End Select

        'Update CalcBox 0
        UpdateCalcBox(0)
        ' Both rows are refreshed at load, since each row's enable state and formula strings
        ' depend on its own "method" and "pointNum" entries.
        UpdateCalcBox(1)

        UpdateParameterTab()

        tsbNormal.TabControl = Me.tcNormal
    End Sub

    Public Overrides Function UpdateTargetData() As Integer
        ' No return value is assigned, so the Integer function returns 0. It only schedules a
        ' repaint of the image.
        imgMain.Invalidate()
    End Function

    '決定ボタンが押されたとき
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    'キャンセルボタンが押されたとき
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNormal_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNormal.SelectedIndexChanged
        ' SelectedIndex is -1 when no tab is selected, so the guard skips reparenting in that
        ' case.
        Dim num As Integer = tcNormal.SelectedIndex

        If num >= 0 Then
            ' Adding an existing control to another page's Controls collection moves it from its
            ' previous parent. This keeps one OK, Cancel, image and toolbar visible on whichever
            ' tab is active.
            tcNormal.TabPages(num).Controls.Add(btnOK)
            tcNormal.TabPages(num).Controls.Add(btnCancel)
            tcNormal.TabPages(num).Controls.Add(imgMain)

            tcNormal.TabPages(num).Controls.Add(imgMainToolStrip)
        End If
    End Sub

    Private Sub valPoints_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valPoints.ValueChanged
        '入力点数の変更が確認されたとき
        UpdateCalcBox(0)                  'CalcBox 0 更新
    End Sub

    Private Sub valPoints1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles valPoints1.ValueChanged
        '入力点数の変更が確認されたとき
        UpdateCalcBox(1)                  'CalcBox 1 更新
    End Sub

    ''' <summary>
    ''' Both radio buttons share this handler. CheckedChanged fires on the one being unchecked as
    ''' well as the one being checked, so UpdateCalcBox can run twice per switch, which is harmless
    ''' because it only recomputes state.
    ''' </summary>
    Private Sub rdoUnit_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoUnit.CheckedChanged, rdoCalc.CheckedChanged
        UpdateCalcBox(0)
    End Sub

    Private Sub rdoUnit1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoUnit1.CheckedChanged, rdoCalc1.CheckedChanged
        UpdateCalcBox(1)
    End Sub

    Private Sub rdoLine_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoLine.CheckedChanged, rdoDistance.CheckedChanged, rdoCrossAngle.CheckedChanged
        ' The order matters: subNo is updated first so the following Refresh draws for the new
        ' function, and then the parameter groups are enabled to match.
        SelectFunctionSub()
        imgMain.Refresh()
        UpdateParameterTab()
    End Sub

    Private Sub UpdateCalcBox(ByVal index As Integer)
        ' Only rows 0 and 1 exist in calcBoxList, so any other index returns without touching the
        ' boxes.
        If index < 0 Or index > 1 Then Exit Sub

        Dim method As Integer = CInt(UnitDataN("method" & index.ToString))
        Dim pointNum As Integer
        Dim i As Integer, j As Integer

        ' With method 1, the first pointNum points become editable. Any other method disables
        ' every box in the row and reloads its formulas from stored setup data.
        If method = 1 Then
            '入力点数取得
            pointNum = CInt(UnitDataN("pointNum" & index.ToString))
            ' pointNum is clamped to 0..8 to stay within the eight points per row. For example, a
            ' stored 3 enables columns 0–5 and disables columns 6–15, while a stored 12 is treated
            ' as 8.
            If pointNum < 0 Then pointNum = 0
            If pointNum > 8 Then pointNum = 8

            'フォーカス設定可能 ---------------------------------------
            For i = 0 To pointNum - 1
                calcBoxList(index, (i * 2)).Enabled = True
                calcBoxList(index, (i * 2 + 1)).Enabled = True
            Next

            'フォーカス設定不可能 -------------------------------------
            For j = pointNum To 7
                calcBoxList(index, (j * 2)).Enabled = False
                calcBoxList(index, (j * 2 + 1)).Enabled = False
            Next
        Else
            For j = 0 To 7
                calcBoxList(index, (j * 2)).Enabled = False
                calcBoxList(index, (j * 2 + 1)).Enabled = False

                ' Each row owns 16 consecutive setupData keys, at offset 8*index*2 + column. Row 0
                ' uses setupData0–15 and row 1 uses setupData16–31, so row 1 point 3 reads
                ' setupData22 for X and setupData23 for Y.
                calcBoxList(index, (j * 2)).CalculateStr = UnitDataS("setupData" & ((8 * index * 2) + (j * 2)).ToString)
                calcBoxList(index, (j * 2 + 1)).CalculateStr = UnitDataS("setupData" & ((8 * index * 2) + (j * 2 + 1)).ToString)
            Next
        End If
    End Sub

    Private Sub UpdateParameterTab()
        '関数タイプ
        Select Case CInt(UnitDataN("functionType"))
            Case 0
                grpParamLine1.Enabled = False
                grpParamPoint.Enabled = False
            Case 1
                grpParamLine1.Enabled = True
                grpParamPoint.Enabled = False
            Case 2
                grpParamLine1.Enabled = False
                grpParamPoint.Enabled = True
        End Select
    End Sub

    Private Sub noiseCluster(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDoNot.CheckedChanged, rdoFNC.CheckedChanged
        ' Checking both buttons' states, not the sender, gives the same result whichever of the
        ' paired events fires.
        If (rdoDoNot.Checked = True) Then
            valFncRata.Enabled = False
        ElseIf (rdoFNC.Checked = True) Then
            valFncRata.Enabled = True
        End If

    End Sub

    ''' <summary>
    ''' Same logic as noiseCluster, applied to the second noise-cancel pair and its rate box.
    ''' </summary>
    Private Sub noiseCluster2(ByVal sender As Object, ByVal e As System.EventArgs) Handles rdoDoNot2.CheckedChanged, rdoFNC2.CheckedChanged
        If (rdoDoNot2.Checked = True) Then
            valFncRata2.Enabled = False
        ElseIf (rdoFNC2.Checked = True) Then
            valFncRata2.Enabled = True
        End If
    End Sub

    Private Sub SelectFunctionSub()
        ' subNo follows the stored function type. A value outside 0–2 leaves the image's current
        ' subNo unchanged.
        Select Case CInt(UnitDataN("functionType"))
            Case 0
                imgMain.subNo = 10256
            Case 1
                imgMain.subNo = 10768
            Case 2
                imgMain.subNo = 11280
        End Select
    End Sub

End Class
