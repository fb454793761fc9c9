' Lets the user drag the four corners of a reference polygon drawn over an image and writes the
' resulting corner coordinates back to unit data, the corner list view and the scroll bars. It
' also switches the comparison-string settings panel, toggles a soft keyboard and looks up entries
' in semicolon-separated unit data strings. MouseDown stores the start point in oldPoint and sets
' mouseFlag when referenceFigure reports a handle hit. MouseMove drags the figure only while
' mouseFlag is set, and MouseUp fixes the figure, saves the corners and clears mouseFlag. Whenever
' the polygon no longer has four points, both MouseDown and MouseUp rebuild it from the stored
' corners A to D. GraphicDataLoad fills the polygon on load and falls back to the DEF_AREA
' defaults when every stored corner is zero.
Imports System.Runtime.InteropServices
Imports FZ_FormBase.FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm  ' Inherit from ProcItemForm.

#Region " ソフトキーボード表示 "
    ' ソフトキーボード用のAPI (WindowsMobile,WindowsCE)
    ' Declared once, in NormalForm.vb (the same entry point).
    'Public Declare Function SipShowIM Lib "coredll" (ByVal flags As Integer) As Integer

    ''' <summary> 画像のクリック時の処理 </summary>
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseDown
        ' Editing proceeds only while tab index 3 is shown and VerRefSettingType is not 1.
        If Not (tcNormal.SelectedIndex = 3) Or (UnitDataN("VerRefSettingType") = 1) Then
            Exit Sub
        End If
        ' When the unit-type radio button is checked, the polygon cannot be edited with the mouse.
        If rdoVerRefUnitType.Checked Then
            Exit Sub
        End If

        ' oldPoint is shared with MouseMove, which treats it as the previous drag position.
        oldPoint = Me.imgMain.GetLawPoint(e.X, e.Y)
        Me.referenceFigure.Selected = True
        ' The result of the hit test, made at the current magnification, decides whether MouseMove
        ' drags anything.
        mouseFlag = referenceFigure.ClickHandle(oldPoint, Me.imgMain.GetMagnification)
        ' If the hit test left the polygon without exactly four points, the stored corners A to D
        ' are restored and the drag is cancelled.
        If referenceFigure.Polygon.PCount <> 4 Then
            referenceFigure.Polygon.PCount = 4
            referenceFigure.Polygon.x(0) = Me.UnitDataN("referencePosSXA")
            referenceFigure.Polygon.y(0) = Me.UnitDataN("referencePosSYA")

            referenceFigure.Polygon.x(1) = Me.UnitDataN("referencePosSXB")
            referenceFigure.Polygon.y(1) = Me.UnitDataN("referencePosSYB")

            referenceFigure.Polygon.x(2) = Me.UnitDataN("referencePosSXC")
            referenceFigure.Polygon.y(2) = Me.UnitDataN("referencePosSYC")

            referenceFigure.Polygon.x(3) = Me.UnitDataN("referencePosSXD")
            referenceFigure.Polygon.y(3) = Me.UnitDataN("referencePosSYD")

            ' With mouseFlag cleared, the following MouseMove events return early.
            mouseFlag = False
            Me.referenceFigure.Selected = False
        End If
    End Sub
    ''' <summary> 画像上のマウスの動きを捉える </summary>
    Private Sub imgMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseMove
        ' カスタマイズ編集可能パラメータにないときは処理を戻る
        If Not (Me.isEditableParam("referencePosSXYABCD") Or Me.isEditableParam("allEditable")) Then Exit Sub

        If Not (tcNormal.SelectedIndex = 3) Or (UnitDataN("VerRefSettingType") = 1) Then
            Exit Sub
        End If
        If rdoVerRefUnitType.Checked Then
            Exit Sub
        End If
        ' Dragging happens only after MouseDown has set mouseFlag.
        If Not mouseFlag Then
            Exit Sub
        End If

        Dim newPoint As Point = Me.imgMain.GetLawPoint(e.X, e.Y)
        ' 図形操作
        referenceFigure.MoveFigure(oldPoint, newPoint)
        ' Advancing oldPoint means each MoveFigure call receives only the step since the previous
        ' move event.
        oldPoint = newPoint
        ' Forces an immediate repaint so the figure follows the pointer.
        Me.imgMain.Refresh()
    End Sub
    ''' <summary> 画像上のマウスアップを捉える </summary>
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        ' Any release on tab 3 reaches FixFigure, whether or not a drag took place.
        If tcNormal.SelectedIndex <> 3 Then
            Exit Sub
        End If
        If rdoVerRefUnitType.Checked Then
            Exit Sub
        End If
        ' 範囲の修正
        referenceFigure.FixFigure(imgMain.GetMagnification)
        ' ビューア画面上で図形選択されているかどうか
        If (referenceFigure.Polygon.PCount <> 4) Then ' 選択なし
            ' Restores a four-point polygon when the figure lost its points during the drag.
            referenceFigure.Polygon.PCount = 4
            For i As Integer = 0 To 3 Step 1
                referenceFigure.Polygon.x(i) = Me.UnitDataN("referenceX" & i)
                referenceFigure.Polygon.y(i) = Me.UnitDataN("referenceY" & i)
            Next

            ' The stored corners A to D overwrite the referenceX/referenceY values loaded just
            ' above, so they are what the polygon ends up with.
            referenceFigure.Polygon.x(0) = Me.UnitDataN("referencePosSXA")
            referenceFigure.Polygon.y(0) = Me.UnitDataN("referencePosSYA")

            referenceFigure.Polygon.x(1) = Me.UnitDataN("referencePosSXB")
            referenceFigure.Polygon.y(1) = Me.UnitDataN("referencePosSYB")

            referenceFigure.Polygon.x(2) = Me.UnitDataN("referencePosSXC")
            referenceFigure.Polygon.y(2) = Me.UnitDataN("referencePosSYC")

            referenceFigure.Polygon.x(3) = Me.UnitDataN("referencePosSXD")
            referenceFigure.Polygon.y(3) = Me.UnitDataN("referencePosSYD")
            mouseFlag = False
            Me.referenceFigure.Selected = False
        Else
            ' バーを動かした場合、バー上の数値とVScrollBar上の位置が反映され
            ' データも更新する
            Dim arr As Integer = Me.SelectListIndexNo()
            ' When SelectListIndexNo gives -1, the polygon's selected point decides which corner
            ' the scroll bars display.
            If arr = -1 Then
                arr = referenceFigure.Polygon.selectedPoint
            End If
            For indexNo As Integer = 0 To 3 Step 1
                ' Column 1 of each row shows the corner as "x,y", for example "120,45" for a
                ' corner at (120, 45).
                Me.lvVerReferencePos.Items(indexNo).SubItems(1).Text = referenceFigure.Polygon.x(indexNo).ToString & "," & referenceFigure.Polygon.y(indexNo).ToString
                If indexNo = 0 Then
                    ' Row indices 0 to 3 map to the stored corners A to D in that order.
                    Me.UnitDataN("referencePosSXA") = referenceFigure.Polygon.x(indexNo)
                    Me.UnitDataN("referencePosSYA") = referenceFigure.Polygon.y(indexNo)
                ElseIf indexNo = 1 Then
                    Me.UnitDataN("referencePosSXB") = referenceFigure.Polygon.x(indexNo)
                    Me.UnitDataN("referencePosSYB") = referenceFigure.Polygon.y(indexNo)
                ElseIf indexNo = 2 Then
                    Me.UnitDataN("referencePosSXC") = referenceFigure.Polygon.x(indexNo)
                    Me.UnitDataN("referencePosSYC") = referenceFigure.Polygon.y(indexNo)
                ElseIf indexNo = 3 Then
                    Me.UnitDataN("referencePosSXD") = referenceFigure.Polygon.x(indexNo)
                    Me.UnitDataN("referencePosSYD") = referenceFigure.Polygon.y(indexNo)
                End If
                ' The scroll bars always show corner arr, not the row being written in this pass.
                Me.vscVerRefPosX.Value = referenceFigure.Polygon.x(arr).ToString
                Me.vscVerRefPosY.Value = referenceFigure.Polygon.y(arr).ToString
                ListRefresh()
                Me.RefreshVerReferenceResult()
                ' Every row is deselected here so that only the dragged corner is selected again
                ' after the loop.
                Me.lvVerReferencePos.Items(indexNo).Selected = False
            Next
            ' Reselecting the polygon's selected point keeps the list highlight on the corner that
            ' was just moved.
            Me.lvVerReferencePos.Items(referenceFigure.Polygon.selectedPoint).Focused = True
            Me.lvVerReferencePos.Items(referenceFigure.Polygon.selectedPoint).Selected = True
            Me.lvVerReferencePos.Focus()
        End If
        ' Each release on this tab ends the drag, so a new MouseDown hit is needed before the next
        ' move.
        mouseFlag = False
        Me.imgMain.Invalidate()
    End Sub

    ''' <summary> 図形情報すべてロード </summary>
    Private Sub GraphicDataLoad()
        ' The polygon is forced to four points before any corner is written.
        referenceFigure.Polygon.PCount = 4

        ' 基準位置が (0, 0) であれば、デフォルト値を設定する
        If (checkPointDist) Then
            referenceFigure.Polygon.x(0) = DEF_AREA_X1
            referenceFigure.Polygon.y(0) = DEF_AREA_Y1

            referenceFigure.Polygon.x(1) = DEF_AREA_X2
            referenceFigure.Polygon.y(1) = DEF_AREA_Y2

            referenceFigure.Polygon.x(2) = DEF_AREA_X3
            referenceFigure.Polygon.y(2) = DEF_AREA_Y3

            referenceFigure.Polygon.x(3) = DEF_AREA_X4
            referenceFigure.Polygon.y(3) = DEF_AREA_Y4

            ' The default is written to unit data as well; when SetUnitData returns -1, the value
            ' read back from unit data is used for that coordinate instead of the default.
            If (Me.SetUnitData("referencePosSXA", DEF_AREA_X1) = -1) Then
                referenceFigure.Polygon.x(0) = CInt(Me.UnitDataN("referencePosSXA"))
            End If
            If (Me.SetUnitData("referencePosSYA", DEF_AREA_Y1) = -1) Then
                referenceFigure.Polygon.y(0) = CInt(Me.UnitDataN("referencePosSYA"))
            End If
            If (Me.SetUnitData("referencePosSXB", DEF_AREA_X2) = -1) Then
                referenceFigure.Polygon.x(1) = CInt(Me.UnitDataN("referencePosSXB"))
            End If
            If (Me.SetUnitData("referencePosSYB", DEF_AREA_Y2) = -1) Then
                referenceFigure.Polygon.y(1) = CInt(Me.UnitDataN("referencePosSYB"))
            End If
            If (Me.SetUnitData("referencePosSXC", DEF_AREA_X3) = -1) Then
                referenceFigure.Polygon.x(2) = CInt(Me.UnitDataN("referencePosSXC"))
            End If
            If (Me.SetUnitData("referencePosSYC", DEF_AREA_Y3) = -1) Then
                referenceFigure.Polygon.y(2) = CInt(Me.UnitDataN("referencePosSYC"))
            End If
            If (Me.SetUnitData("referencePosSXD", DEF_AREA_X4) = -1) Then
                referenceFigure.Polygon.x(3) = CInt(Me.UnitDataN("referencePosSXD"))
            End If
            If (Me.SetUnitData("referencePosSYD", DEF_AREA_Y4) = -1) Then
                referenceFigure.Polygon.y(3) = CInt(Me.UnitDataN("referencePosSYD"))
            End If
        Else
            ' At least one stored coordinate is non-zero, so every corner is taken from unit data
            ' as it is.
            referenceFigure.Polygon.x(0) = CInt(Me.UnitDataN("referencePosSXA"))
            referenceFigure.Polygon.y(0) = CInt(Me.UnitDataN("referencePosSYA"))

            referenceFigure.Polygon.x(1) = CInt(Me.UnitDataN("referencePosSXB"))
            referenceFigure.Polygon.y(1) = CInt(Me.UnitDataN("referencePosSYB"))

            referenceFigure.Polygon.x(2) = CInt(Me.UnitDataN("referencePosSXC"))
            referenceFigure.Polygon.y(2) = CInt(Me.UnitDataN("referencePosSYC"))

            referenceFigure.Polygon.x(3) = CInt(Me.UnitDataN("referencePosSXD"))
            referenceFigure.Polygon.y(3) = CInt(Me.UnitDataN("referencePosSYD"))
        End If

    End Sub
    ''' <summary> 基準位置がVスクロールの上限・下限の初期値になっているかどうか
    ''' 　　　　　True となっている場合はVスクロールバーの初期値を設定する </summary>
    Private Function checkPointDist() As Boolean
        Dim i As Integer
        Dim arrX(3) As Double
        Dim arrY(3) As Double

        ' The corners are read in the order A, B, C, D, matching polygon indices 0 to 3.
        arrX(0) = Me.UnitDataN("referencePosSXA")
        arrY(0) = Me.UnitDataN("referencePosSYA")

        arrX(1) = Me.UnitDataN("referencePosSXB")
        arrY(1) = Me.UnitDataN("referencePosSYB")

        arrX(2) = Me.UnitDataN("referencePosSXC")
        arrY(2) = Me.UnitDataN("referencePosSYC")

        arrX(3) = Me.UnitDataN("referencePosSXD")
        arrY(3) = Me.UnitDataN("referencePosSYD")
        Dim rtn As Boolean = True
        For i = 0 To 3 Step 1
            ' Returns False at the first non-zero coordinate; for example, A=(0,0) and B=(0,5)
            ' give False when B is checked.
            If arrX(i) <> 0 Or arrY(i) <> 0 Then
                Return False
            End If
        Next
        Return True
    End Function

    ''' <summary> コンボボックス値選択時に NS警告や読み取り異常時にGS設定をアクティブ </summary>
    Private Sub cmbGradeType_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmbGradeType.SelectedIndexChanged
        'NS警告
        vscJudgeGrade0NS.Enabled = False
        ' Both controls start disabled and are enabled only for grade types other than index 0.
        chkCodeQualityOutput.Enabled = False
        ' Index 0 means "not used", so the NS warning grade and the quality output stay disabled
        ' for it.
        If (cmbGradeType.SelectedIndex <> 0) Then    '0 = 使用しない 判定にて使用しないの場合
            vscJudgeGrade0NS.Enabled = True
            chkCodeQualityOutput.Enabled = True
        End If
    End Sub


#End Region

#Region "判定用比較文字列設定"
    Private Sub btnJudgeCompStr_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnJudgeCompStr.Click
        ' The other setting groups are hidden so the comparison panel can take their place at a
        ' fixed position.
        Me.grpMeasureParamSettig.Visible = False
        Me.grpReplaceGS.Visible = False
        Me.grpGradeSetting.Visible = False
        Me.grpMeasureExcute.Visible = False
        Me.grpJudgeCondition.Visible = False

        Me.grpCompSetting.Visible = True
        Me.grpCompSetting.Location = New Point(13, 15)

        ' isJudgeCompStr stays True while the comparison panel is open and is cleared by the Back
        ' button.
        isJudgeCompStr = True
        ' Loads the decoded string and the comparison string together with their character counts.
        Me.txbReadStr.Text = UnitDataS("decodeCharStr")
        Me.lblReadStrValue.Text = Me.txbReadStr.Text.Length.ToString
        Me.txbJudgeCompStr.Text = UnitDataS("judgeCompString")
        Me.lblCmpStrValue.Text = Me.txbJudgeCompStr.Text.Length.ToString

    End Sub

    Private Sub btnCmpStrSettingBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCmpStrSettingBack.Click
        ' Reverses btnJudgeCompStr_Click by showing the hidden groups and closing the comparison
        ' panel.
        Me.grpMeasureParamSettig.Visible = True
        Me.grpReplaceGS.Visible = True
        Me.grpGradeSetting.Visible = True
        Me.grpMeasureExcute.Visible = True
        Me.grpJudgeCondition.Visible = True

        Me.grpCompSetting.Visible = False
        isJudgeCompStr = False
    End Sub

    Private Sub txbJudgeCompStr_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txbJudgeCompStr.TextChanged
        ' Keeps skbJudgeCompStr and the length label in step with every edit of the text box.
        skbJudgeCompStr.TextString = Me.txbJudgeCompStr.Text
        Me.lblCmpStrValue.Text = Me.txbJudgeCompStr.Text.Length.ToString
    End Sub

    Private Sub btnResultCompString_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnResultCompString.Click
        ' The dialog edits a copy of the text, and only an OK result writes it back to
        ' skbResultCompString; Using disposes the form afterwards.
        Using f As New ResultCompStringForm()
            f.Text = Me.GetText("skbResultCompString")
            f.txbReadStr.Text = skbResultCompString.TextString
            f.ShowDialog()
            If f.DialogResult = System.Windows.Forms.DialogResult.OK Then
                skbResultCompString.TextString = f.txbReadStr.Text
            End If
        End Using
    End Sub
#End Region

#Region "ソフトキーボード表示"

    ''' <summary> キーボード表示処理 </summary>
    Private Sub btnShowKeyBord_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowKeyBord.Click
        ' On Windows CE the input panel is toggled through SipShowIM; on other platforms the
        ' screen keyboard is only shown, and _keyBord is left unchanged.
        If Environment.OSVersion.Platform = PlatformID.WinCE Then
            ' ソフトウェアキーボードの表示
            Dim dispflag As Integer
            dispflag = 0
            ' For example, when _keyBord is False, dispflag becomes 1 to show the panel, and
            ' _keyBord is then set to True.
            If (Not _keyBord) Then dispflag = 1
            SipShowIM(dispflag)
            _keyBord = Not (_keyBord)
        Else
            FZ_CustomControl.ScreenKeyboard.Show()
        End If
    End Sub

#End Region

    ''' <summary> 変数代入の定義があるかを返す </summary>
    Private Function isVariableSet(ByVal Ident As String) As Boolean
        Dim data As String = ""
        ' inputAssignment holds entries separated by ';', each of the form name:value.
        Call GetUnitData(unitNo, "inputAssignment", data)
        Dim inputVar() As String = data.Split(";"c)
        Dim item As String = ""
        Dim tmp() As String
        For Each item In inputVar
            tmp = item.Split(":"c)
            ' Only the part before the first ':' is compared; for example, "A:1;B:2" gives True
            ' for "B" and False for "1".
            If tmp(0) = Ident Then
                Return True
            End If
        Next
        Return False
    End Function

    ''' <summary> カスタマイズ用 編集可能項目の定義があるかを返す </summary>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim data As String = ""
        ' editableData is a ';'-separated list of item names.
        Call GetUnitData(unitNo, "editableData", data)
        Dim editableParam() As String = data.Split(";"c)
        ' Matching is against whole entries only; for example, "allEditable;foo" matches
        ' "allEditable" but not "all".
        If editableParam.Contains(Ident) Then Return True
        Return False
    End Function

End Class
