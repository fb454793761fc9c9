' Lets the user drag a four-corner reference polygon on the image, but only on the reference tab
' (index 3), and keeps the polygon, the point list, the X/Y scroll controls and the stored unit
' data in step. MouseDown records the starting point and arms mouseFlag when a handle is hit.
' MouseMove then moves the figure step by step while that flag stays set. MouseUp fixes the
' figure, writes the corners back and clears the flag. GraphicDataLoad fills the polygon when the
' data loads, using default corners when every stored corner is (0,0). The helpers check a
' parameter against the unit's own setting strings.
Option Strict Off

Imports System.Math
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase

Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " 結像Prj独自コード "

#Region " マウスイベント "

    ''' <summary>
    ''' Starts a drag, but not when the reference setting type is 1 or the unit-type option is
    ''' checked.
    ''' </summary>
    Private Sub imgMain_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseDown
        If (tcNormal.SelectedIndex <> 3) Or UnitDataN("VerRefSettingType") = 1 Then Exit Sub
        If rdoVerRefUnitType.Checked Then Exit Sub

        ' Converts the control coordinates into image coordinates; oldPoint is the start of the
        ' first MouseMove step.
        oldPoint = imgMain.GetLawPoint(e.X, e.Y)

        referenceFigure.Selected = True
        ' mouseFlag is true only if ClickHandle reports a hit at the current magnification, so a
        ' click away from the figure starts no drag.
        mouseFlag = referenceFigure.ClickHandle(oldPoint, imgMain.GetMagnification)

        ' When the polygon no longer holds MAX_POINT_NUM points, it is rebuilt from the four
        ' stored corners A to D and the drag is cancelled, so the corners are never edited on a
        ' polygon of the wrong size.
        If referenceFigure.Polygon.PCount <> MAX_POINT_NUM Then
            referenceFigure.Polygon.PCount = MAX_POINT_NUM

            referenceFigure.Polygon.x(0) = UnitDataN("referencePosSXA")
            referenceFigure.Polygon.y(0) = UnitDataN("referencePosSYA")

            referenceFigure.Polygon.x(1) = UnitDataN("referencePosSXB")
            referenceFigure.Polygon.y(1) = UnitDataN("referencePosSYB")

            referenceFigure.Polygon.x(2) = UnitDataN("referencePosSXC")
            referenceFigure.Polygon.y(2) = UnitDataN("referencePosSYC")

            referenceFigure.Polygon.x(3) = UnitDataN("referencePosSXD")
            referenceFigure.Polygon.y(3) = UnitDataN("referencePosSYD")

            mouseFlag = False

            referenceFigure.Selected = False

        End If


    End Sub

    ''' <summary>
    ''' Moves the figure while the button is held after a hit. It also needs either the
    ''' reference-position parameter or allEditable to appear in the unit's editable list.
    ''' </summary>
    Private Sub imgMain_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseMove

        If Not isEditableParam("referencePosSXYABCD") And _
            Not isEditableParam("allEditable") Then Exit Sub

        If (tcNormal.SelectedIndex <> 3) Or UnitDataN("VerRefSettingType") = 1 Then Exit Sub
        If rdoVerRefUnitType.Checked Then Exit Sub

        ' The drag goes on only while mouseFlag is set, and MouseDown sets it only on a hit.
        If Not mouseFlag Then Exit Sub

        Dim currentPoint As Point = imgMain.GetLawPoint(e.X, e.Y)
        ' MoveFigure gets the previous point and the current point. Moving oldPoint forward means
        ' each later event passes only the step since this one, for example (100,100) then
        ' (103,98) gives a step of (3,-2).
        referenceFigure.MoveFigure(oldPoint, currentPoint)
        oldPoint = currentPoint
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Ends a drag. It checks the tab and the unit-type option, but not the setting type or the
    ''' editable list.
    ''' </summary>
    Private Sub imgMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgMain.MouseUp
        'レフタブ以外は処理終了
        If (tcNormal.SelectedIndex <> 3) Then Exit Sub
        If rdoVerRefUnitType.Checked Then Exit Sub
        ' FixFigure is called before the point count is checked, so a figure it leaves with the
        ' wrong number of points is reset to the stored corners below.
        referenceFigure.FixFigure(imgMain.GetMagnification)

        ' The referenceX/referenceY values loaded in the loop are replaced by the referencePosS
        ' values for the same four indexes.
        If referenceFigure.Polygon.PCount <> MAX_POINT_NUM Then
            referenceFigure.Polygon.PCount = MAX_POINT_NUM

            For i As Integer = 0 To 3
                referenceFigure.Polygon.x(i) = UnitDataN("referenceX" & i)
                referenceFigure.Polygon.y(i) = UnitDataN("referenceY" & i)
            Next

            referenceFigure.Polygon.x(0) = UnitDataN("referencePosSXA")
            referenceFigure.Polygon.y(0) = UnitDataN("referencePosSYA")

            referenceFigure.Polygon.x(1) = UnitDataN("referencePosSXB")
            referenceFigure.Polygon.y(1) = UnitDataN("referencePosSYB")

            referenceFigure.Polygon.x(2) = UnitDataN("referencePosSXC")
            referenceFigure.Polygon.y(2) = UnitDataN("referencePosSYC")

            referenceFigure.Polygon.x(3) = UnitDataN("referencePosSXD")
            referenceFigure.Polygon.y(3) = UnitDataN("referencePosSYD")

            mouseFlag = False

            referenceFigure.Selected = False
        Else

            ' SelectListIndexNo returns -1 when no list row is picked. In that case the polygon's
            ' own selected point drives the scroll controls.
            Dim selectIndex As Integer = SelectListIndexNo()
            If selectIndex = -1 Then selectIndex = referenceFigure.Polygon.selectedPoint

            ' For each corner, the list text "x,y" and the matching stored A to D coordinates are
            ' updated. The refresh calls run on every pass, so on pass i only corners 0 to i have
            ' been written to unit data.
            For i As Integer = 0 To 3
                ' Listview再描画
                lvVerReferencePos.Items(i).SubItems(1).Text = referenceFigure.Polygon.x(i).ToString _
               & "," & referenceFigure.Polygon.y(i).ToString


                '座標変更
                If i = 0 Then
                    UnitDataN("referencePosSXA") = referenceFigure.Polygon.x(i)
                    UnitDataN("referencePosSYA") = referenceFigure.Polygon.y(i)
                ElseIf i = 1 Then
                    UnitDataN("referencePosSXB") = referenceFigure.Polygon.x(i)
                    UnitDataN("referencePosSYB") = referenceFigure.Polygon.y(i)
                ElseIf i = 2 Then
                    UnitDataN("referencePosSXC") = referenceFigure.Polygon.x(i)
                    UnitDataN("referencePosSYC") = referenceFigure.Polygon.y(i)
                ElseIf i = 3 Then
                    UnitDataN("referencePosSXD") = referenceFigure.Polygon.x(i)
                    UnitDataN("referencePosSYD") = referenceFigure.Polygon.y(i)
                End If

                ' With Option Strict Off, the string from ToString is converted back to the
                ' control's Value type when it is assigned.
                vscVerRefPosX.Value = referenceFigure.Polygon.x(selectIndex).ToString
                vscVerRefPosY.Value = referenceFigure.Polygon.y(selectIndex).ToString

                ListRefresh()
                RefreshVerReferenceResult()

                lvVerReferencePos.Items(i).Selected = False

            Next

            '例外　X軸・Y軸で座標が変わっていない場合
            'NEXT後にかけないとポイントが設定できない
            lvVerReferencePos.Items(referenceFigure.Polygon.selectedPoint).Focused = True
            ' Selecting the item after the loop is needed because the loop deselects every row.
            lvVerReferencePos.Items(referenceFigure.Polygon.selectedPoint).Selected = True
            '↓当メソッドを使うとX、Yにフォーカスが移動する
            lvVerReferencePos.Focus()

        End If

        ' The flag is cleared on every path, so a MouseMove with no new MouseDown does nothing.
        mouseFlag = False
        imgMain.Invalidate()

    End Sub

#End Region


#Region " グラフィックデータ差込 "
    ''' <summary>
    ''' Sets the point count first, so that MouseDown and MouseUp see a polygon of the right size.
    ''' </summary>
    Private Sub GraphicDataLoad()
        referenceFigure.Polygon.PCount = MAX_POINT_NUM

        '座標設定
        If checkPointDist() Then
            '別ユニットよりコピーされる座標
            referenceFigure.Polygon.x(0) = DEF_AREA_X1
            referenceFigure.Polygon.y(0) = DEF_AREA_Y1

            referenceFigure.Polygon.x(1) = DEF_AREA_X2
            referenceFigure.Polygon.y(1) = DEF_AREA_Y2

            referenceFigure.Polygon.x(2) = DEF_AREA_X3
            referenceFigure.Polygon.y(2) = DEF_AREA_Y3

            referenceFigure.Polygon.x(3) = DEF_AREA_X4
            referenceFigure.Polygon.y(3) = DEF_AREA_Y4


            ' Each default corner is written to unit data. If SetUnitData returns -1, the polygon
            ' takes whatever value is already stored, so the figure matches the data.
            If SetUnitData("referencePosSXA", referenceFigure.Polygon.x(0)) = -1 Then
                referenceFigure.Polygon.x(0) = UnitDataN("referencePosSXA")
            End If
            If SetUnitData("referencePosSYA", referenceFigure.Polygon.y(0)) = -1 Then
                referenceFigure.Polygon.y(0) = UnitDataN("referencePosSYA")
            End If

            If SetUnitData("referencePosSXB", referenceFigure.Polygon.x(1)) = -1 Then
                referenceFigure.Polygon.x(1) = UnitDataN("referencePosSXB")
            End If
            If SetUnitData("referencePosSYB", referenceFigure.Polygon.y(1)) = -1 Then
                referenceFigure.Polygon.y(1) = UnitDataN("referencePosSYB")
            End If

            If SetUnitData("referencePosSXC", referenceFigure.Polygon.x(2)) = -1 Then
                referenceFigure.Polygon.x(2) = UnitDataN("referencePosSXC")
            End If
            If SetUnitData("referencePosSYC", referenceFigure.Polygon.y(2)) = -1 Then
                referenceFigure.Polygon.y(2) = UnitDataN("referencePosSYC")
            End If

            If SetUnitData("referencePosSXD", referenceFigure.Polygon.x(3)) = -1 Then
                referenceFigure.Polygon.x(3) = UnitDataN("referencePosSXD")
            End If
            If SetUnitData("referencePosSYD", referenceFigure.Polygon.y(3)) = -1 Then
                referenceFigure.Polygon.y(3) = UnitDataN("referencePosSYD")
            End If


        Else
            ' At least one stored corner is not zero, so the figure is shown exactly as stored.
            referenceFigure.Polygon.x(0) = UnitDataN("referencePosSXA")
            referenceFigure.Polygon.y(0) = UnitDataN("referencePosSYA")

            referenceFigure.Polygon.x(1) = UnitDataN("referencePosSXB")
            referenceFigure.Polygon.y(1) = UnitDataN("referencePosSYB")

            referenceFigure.Polygon.x(2) = UnitDataN("referencePosSXC")
            referenceFigure.Polygon.y(2) = UnitDataN("referencePosSYC")

            referenceFigure.Polygon.x(3) = UnitDataN("referencePosSXD")
            referenceFigure.Polygon.y(3) = UnitDataN("referencePosSYD")
        End If


    End Sub


    ''' <summary>
    ''' Returns True only when all eight stored coordinates are zero. For example, A=(0,0) and
    ''' B=(0,5) returns False at i=1.
    ''' </summary>
    Private Function checkPointDist() As Boolean
        Dim i As Integer
        Dim x(3), y(3) As Double

        '基準位置(X,Y)を取得
        x(0) = UnitDataN("referencePosSXA")
        y(0) = UnitDataN("referencePosSYA")

        x(1) = UnitDataN("referencePosSXB")
        y(1) = UnitDataN("referencePosSYB")

        x(2) = UnitDataN("referencePosSXC")
        y(2) = UnitDataN("referencePosSYC")

        x(3) = UnitDataN("referencePosSXD")
        y(3) = UnitDataN("referencePosSYD")

        Dim InitFlag As Boolean = True


        ' Returns on the first coordinate that is not zero, so the remaining corners are not
        ' checked.
        For i = 0 To 3

            If x(i) <> 0 Or y(i) <> 0 Then

                Return False

            End If

        Next


        Return True


    End Function

#End Region


#Region " 以下、フレームワークコード(編集禁止) "


    ''' <summary>
    ''' Reads the inputAssignment string, which holds entries split by ";" with "name:value" pairs.
    ''' Returns True when some entry's name is exactly Ident; for example "a:1;b:2" with "b" gives
    ''' True.
    ''' </summary>
    Private Function isVariableSet(ByVal Ident As String) As Boolean
        Dim unitProcDef As String = ""
        Dim unitParamSet() As String
        Dim unitParam() As String

        Call FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "inputAssignment", unitProcDef)
        unitParamSet = unitProcDef.Split(";")
        Dim param As String = ""
        For Each param In unitParamSet
            unitParam = param.Split(":")
            ' Only the part before the first ":" is compared, so the value after it plays no part
            ' in the result.
            If unitParam(0) = Ident Then
                Return True
            End If
        Next
        Return False

    End Function
    ''' <summary>
    ''' Reads the editableData string, which is a list of names split by ";". Returns True only when
    ''' one whole entry equals Ident, and the comparison is case-sensitive.
    ''' </summary>
    Private Function isEditableParam(ByVal Ident As String) As Boolean
        Dim unitData As String = ""
        Dim unitParamSet() As String

        Call FZ_FormBase.FZ_FormBase.GetUnitData(unitNo, "editableData", unitData)
        unitParamSet = unitData.Split(";")

        ' Contains on the array compares whole entries, so a name that is only part of an entry
        ' does not match.
        If unitParamSet.Contains(Ident) = True Then Return True

        Return False

    End Function


#End Region

#End Region

End Class
