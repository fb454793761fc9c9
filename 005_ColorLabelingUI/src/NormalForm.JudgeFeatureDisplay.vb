' Keeps the eight feature-display radio buttons in step with the featDisp0 to featDisp7 entries of
' UnitDataN, loading them into the buttons with the handlers detached and writing them back from
' the handlers. Each handler checks its own button, clears the other seven and writes 1 to its own
' key or 0 when cleared. The same file also toggles the memory-error label and the judge-test and
' measure-parameter group boxes. It picks the image sub number for a display index from the
' mono/colour mode, the output-image setting and the mask selection.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

#Region " RadioButton "
    '------------------------------------------------------------------------------------------------------------
    '   RadioButton
    '------------------------------------------------------------------------------------------------------------
    Private Sub rbtJudgeExtDisp()
        Dim iTempID As Integer

        ' The handlers are detached first, so setting Checked below neither writes back into
        ' UnitDataN nor clears the other buttons; without this, loading one button would overwrite
        ' the keys of the rest.
        RemoveHandler rbtJudgeExtDisp1.CheckedChanged, AddressOf rbtJudgeExtDisp1_CheckedChanged
        RemoveHandler rbtJudgeExtDisp2.CheckedChanged, AddressOf rbtJudgeExtDisp2_CheckedChanged
        RemoveHandler rbtJudgeExtDisp3.CheckedChanged, AddressOf rbtJudgeExtDisp3_CheckedChanged
        RemoveHandler rbtJudgeExtDisp4.CheckedChanged, AddressOf rbtJudgeExtDisp4_CheckedChanged
        RemoveHandler rbtJudgeExtDisp5.CheckedChanged, AddressOf rbtJudgeExtDisp5_CheckedChanged
        RemoveHandler rbtJudgeExtDisp6.CheckedChanged, AddressOf rbtJudgeExtDisp6_CheckedChanged
        RemoveHandler rbtJudgeExtDisp7.CheckedChanged, AddressOf rbtJudgeExtDisp7_CheckedChanged
        RemoveHandler rbtJudgeExtDisp8.CheckedChanged, AddressOf rbtJudgeExtDisp8_CheckedChanged
        ' Each index 0 to 7 maps to button index+1 and key "featDisp" & index, and each button is
        ' set only from its own key.
        For iTempID = 0 To 7
            Select Case iTempID
                Case "0"
                    ' Any nonzero value counts as selected; for example featDisp3 = 2 leaves
                    ' rbtJudgeExtDisp4 checked, and only 0 unchecks.
                    If (UnitDataN("featDisp" & iTempID.ToString()) = 0) Then
                        rbtJudgeExtDisp1.Checked = False
                    Else
                        rbtJudgeExtDisp1.Checked = True
                    End If

                Case "1"
                    If (UnitDataN("featDisp" & iTempID.ToString()) = 0) Then
                        rbtJudgeExtDisp2.Checked = False
                    Else
                        rbtJudgeExtDisp2.Checked = True
                    End If

                Case "2"
                    If (UnitDataN("featDisp" & iTempID.ToString()) = 0) Then
                        rbtJudgeExtDisp3.Checked = False
                    Else
                        rbtJudgeExtDisp3.Checked = True
                    End If

                Case "3"
                    If (UnitDataN("featDisp" & iTempID.ToString()) = 0) Then
                        rbtJudgeExtDisp4.Checked = False
                    Else
                        rbtJudgeExtDisp4.Checked = True
                    End If

                Case "4"
                    If (UnitDataN("featDisp" & iTempID.ToString()) = 0) Then
                        rbtJudgeExtDisp5.Checked = False
                    Else
                        rbtJudgeExtDisp5.Checked = True
                    End If

                Case "5"
                    If (UnitDataN("featDisp" & iTempID.ToString()) = 0) Then
                        rbtJudgeExtDisp6.Checked = False
                    Else
                        rbtJudgeExtDisp6.Checked = True
                    End If

                Case "6"
                    If (UnitDataN("featDisp" & iTempID.ToString()) = 0) Then
                        rbtJudgeExtDisp7.Checked = False
                    Else
                        rbtJudgeExtDisp7.Checked = True
                    End If

                Case "7"
                    If (UnitDataN("featDisp" & iTempID.ToString()) = 0) Then
                        rbtJudgeExtDisp8.Checked = False
                    Else
                        rbtJudgeExtDisp8.Checked = True
                    End If

            End Select

        Next iTempID
        ' Reattached only after all eight buttons are set, so user clicks from here on are saved
        ' to UnitDataN again.
        AddHandler rbtJudgeExtDisp1.CheckedChanged, AddressOf rbtJudgeExtDisp1_CheckedChanged
        AddHandler rbtJudgeExtDisp2.CheckedChanged, AddressOf rbtJudgeExtDisp2_CheckedChanged
        AddHandler rbtJudgeExtDisp3.CheckedChanged, AddressOf rbtJudgeExtDisp3_CheckedChanged
        AddHandler rbtJudgeExtDisp4.CheckedChanged, AddressOf rbtJudgeExtDisp4_CheckedChanged
        AddHandler rbtJudgeExtDisp5.CheckedChanged, AddressOf rbtJudgeExtDisp5_CheckedChanged
        AddHandler rbtJudgeExtDisp6.CheckedChanged, AddressOf rbtJudgeExtDisp6_CheckedChanged
        AddHandler rbtJudgeExtDisp7.CheckedChanged, AddressOf rbtJudgeExtDisp7_CheckedChanged
        AddHandler rbtJudgeExtDisp8.CheckedChanged, AddressOf rbtJudgeExtDisp8_CheckedChanged
    End Sub

    ''' <summary>
    ''' Only the chosen feature's key is written as 1. Clearing the other buttons re-enters their
    ''' handlers with Checked False, and those handlers write 0 to their own keys.
    ''' </summary>
    Private Sub rbtJudgeExtDisp1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtJudgeExtDisp1.CheckedChanged
        If rbtJudgeExtDisp1.Checked = True Then
            rbtJudgeExtDisp1.Checked = True
            UnitDataN("featDisp" & "0") = 1
            rbtJudgeExtDisp2.Checked = False
            rbtJudgeExtDisp3.Checked = False
            rbtJudgeExtDisp4.Checked = False
            rbtJudgeExtDisp5.Checked = False
            rbtJudgeExtDisp6.Checked = False
            rbtJudgeExtDisp7.Checked = False
            rbtJudgeExtDisp8.Checked = False
        Else
            UnitDataN("featDisp" & "0") = 0
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as the first handler, shifted by one: button N writes key featDisp(N-1).
    ''' Buttons before this one are cleared before its own key is set to 1, so the 0 writes from
    ''' their handlers only touch their own keys.
    ''' </summary>
    Private Sub rbtJudgeExtDisp2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtJudgeExtDisp2.CheckedChanged
        ' Setting Checked to a value it already has raises no CheckedChanged in WinForms, so only
        ' the button that was previously checked re-enters its handler. For example, moving from
        ' button 5 to button 2 writes featDisp1 = 1 and, through button 5's handler, featDisp4 =
        ' 0.
        If rbtJudgeExtDisp2.Checked = True Then
            rbtJudgeExtDisp1.Checked = False
            rbtJudgeExtDisp2.Checked = True
            UnitDataN("featDisp" & "1") = 1
            rbtJudgeExtDisp3.Checked = False
            rbtJudgeExtDisp4.Checked = False
            rbtJudgeExtDisp5.Checked = False
            rbtJudgeExtDisp6.Checked = False
            rbtJudgeExtDisp7.Checked = False
            rbtJudgeExtDisp8.Checked = False
        Else
            ' Runs when another button's handler clears this one, which keeps the stored key at 0
            ' for every unselected feature.
            UnitDataN("featDisp" & "1") = 0
        End If
    End Sub

    Private Sub rbtJudgeExtDisp3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtJudgeExtDisp3.CheckedChanged
        If rbtJudgeExtDisp3.Checked = True Then
            rbtJudgeExtDisp1.Checked = False
            rbtJudgeExtDisp2.Checked = False
            rbtJudgeExtDisp3.Checked = True
            UnitDataN("featDisp" & "2") = 1
            rbtJudgeExtDisp4.Checked = False
            rbtJudgeExtDisp5.Checked = False
            rbtJudgeExtDisp6.Checked = False
            rbtJudgeExtDisp7.Checked = False
            rbtJudgeExtDisp8.Checked = False
        Else
            UnitDataN("featDisp" & "2") = 0
        End If
    End Sub

    Private Sub rbtJudgeExtDisp4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtJudgeExtDisp4.CheckedChanged
        If rbtJudgeExtDisp4.Checked = True Then
            rbtJudgeExtDisp1.Checked = False
            rbtJudgeExtDisp2.Checked = False
            rbtJudgeExtDisp3.Checked = False
            rbtJudgeExtDisp4.Checked = True
            UnitDataN("featDisp" & "3") = 1
            rbtJudgeExtDisp5.Checked = False
            rbtJudgeExtDisp6.Checked = False
            rbtJudgeExtDisp7.Checked = False
            rbtJudgeExtDisp8.Checked = False
        Else
            UnitDataN("featDisp" & "3") = 0
        End If
    End Sub

    Private Sub rbtJudgeExtDisp5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtJudgeExtDisp5.CheckedChanged
        If rbtJudgeExtDisp5.Checked = True Then
            rbtJudgeExtDisp1.Checked = False
            rbtJudgeExtDisp2.Checked = False
            rbtJudgeExtDisp3.Checked = False
            rbtJudgeExtDisp4.Checked = False
            rbtJudgeExtDisp5.Checked = True
            UnitDataN("featDisp" & "4") = 1
            rbtJudgeExtDisp6.Checked = False
            rbtJudgeExtDisp7.Checked = False
            rbtJudgeExtDisp8.Checked = False
        Else
            UnitDataN("featDisp" & "4") = 0
        End If
    End Sub

    Private Sub rbtJudgeExtDisp6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtJudgeExtDisp6.CheckedChanged
        If rbtJudgeExtDisp6.Checked = True Then
            rbtJudgeExtDisp1.Checked = False
            rbtJudgeExtDisp2.Checked = False
            rbtJudgeExtDisp3.Checked = False
            rbtJudgeExtDisp4.Checked = False
            rbtJudgeExtDisp5.Checked = False
            rbtJudgeExtDisp6.Checked = True
            UnitDataN("featDisp" & "5") = 1
            rbtJudgeExtDisp7.Checked = False
            rbtJudgeExtDisp8.Checked = False
        Else
            UnitDataN("featDisp" & "5") = 0
        End If
    End Sub

    Private Sub rbtJudgeExtDisp7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtJudgeExtDisp7.CheckedChanged
        If rbtJudgeExtDisp7.Checked = True Then
            rbtJudgeExtDisp1.Checked = False
            rbtJudgeExtDisp2.Checked = False
            rbtJudgeExtDisp3.Checked = False
            rbtJudgeExtDisp4.Checked = False
            rbtJudgeExtDisp5.Checked = False
            rbtJudgeExtDisp6.Checked = False
            rbtJudgeExtDisp7.Checked = True
            UnitDataN("featDisp" & "6") = 1
            rbtJudgeExtDisp8.Checked = False
        Else
            UnitDataN("featDisp" & "6") = 0
        End If
    End Sub

    ''' <summary>
    ''' Last of the eight: here every other button is cleared first, and only then is featDisp7 set
    ''' to 1.
    ''' </summary>
    Private Sub rbtJudgeExtDisp8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbtJudgeExtDisp8.CheckedChanged
        If rbtJudgeExtDisp8.Checked = True Then
            rbtJudgeExtDisp1.Checked = False
            rbtJudgeExtDisp2.Checked = False
            rbtJudgeExtDisp3.Checked = False
            rbtJudgeExtDisp4.Checked = False
            rbtJudgeExtDisp5.Checked = False
            rbtJudgeExtDisp6.Checked = False
            rbtJudgeExtDisp7.Checked = False
            rbtJudgeExtDisp8.Checked = True
            UnitDataN("featDisp" & "7") = 1
        Else
            UnitDataN("featDisp" & "7") = 0
        End If
    End Sub
#End Region
    ''' <summary>
    ''' Shows the memory-error label only when modelMemoryError is exactly -1; any other value,
    ''' including 0 or other negatives, hides it.
    ''' </summary>
    Private Sub MemoryErrorDisp()
        If (UnitDataN("modelMemoryError") = -1) Then
            lblMemoryError.Visible = True
        Else
            lblMemoryError.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Hides both judge-test group boxes.
    ''' </summary>
    Private Sub JudgeTestRefresh()
        grpJudgeTest1.Visible = False
        grpJudgeTest2.Visible = False

    End Sub
    ''' <summary>
    ''' One handler serves all four page buttons, so every click flips flgJudgePage whichever button
    ''' was pressed, and two clicks bring it back to its starting value.
    ''' </summary>
    Private Sub btnPageTest_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPage21.Click, btnPage20.Click, btnPage31.Click, btnPage30.Click
        flgJudgePage = Not flgJudgePage     'The process flag is reversed.
        ' After the page flag flips, both test groups are hidden again.
        JudgeTestRefresh()
    End Sub
    ''' <summary>
    ''' Returns the image sub number for a display index. The output-image setting it depends on
    ''' comes from binaryImage when MonoColor is 1 and from extractImage for any other MonoColor
    ''' value.
    ''' </summary>
    Private Function GetSubNo(ByVal index As Integer) As Integer
        '20022/12/18 Mask Add
        Dim intSubNo As Integer = 0
        Dim iOutputImg As Integer = 0
        If Me.MonoColor = 1 Then
            iOutputImg = UnitDataN("binaryImage")
        Else
            iOutputImg = UnitDataN("extractImage")
        End If
        ' Worked example: with MonoColor 1 and binaryImage 0, index 2 gives SUBNO_MASKIMG, index 5
        ' gives SUBNO_MASKIMG and index 0 gives SUBNO_EXTRACTIMG. With binaryImage nonzero, index
        ' 5 gives SUBNO_EXTRACTIMG instead.
        Select Case index
            Case 0
                intSubNo = SUBNO_EXTRACTIMG
            Case 1, 2, 4

                If iOutputImg = 0 Then
                    intSubNo = SUBNO_MASKIMG
                Else
                    intSubNo = 50512
                End If
            Case 5, 6
                If iOutputImg = 0 Then
                    intSubNo = SUBNO_MASKIMG
                Else
                    intSubNo = SUBNO_EXTRACTIMG
                End If
            ' Index 3 depends on isMask: when it is nonzero, the sub number is the mask offset
            ' from GetMaskSubNo added to SUBNO_MASKFIGURE.
            Case 3
                If UnitDataN("isMask") <> 0 Then
                    intSubNo = GetMaskSubNo() + SUBNO_MASKFIGURE
                Else
                    intSubNo = 50256
                End If

            ' Any index not listed, including negatives and 7 or more, falls back to SUBNO_COMMON.
            Case Else
                intSubNo = SUBNO_COMMON
        End Select

        Return intSubNo
    End Function
    ''' <summary>
    ''' Gives the offset that GetSubNo adds to SUBNO_MASKFIGURE for index 3, chosen by the chkchoose
    ''' selection and the same output-image setting that GetSubNo reads.
    ''' </summary>
    Private Function GetMaskSubNo() As Integer
        Dim intSubNo As Integer = 0
        Dim iOutputImg As Integer = 0
        If Me.MonoColor = 1 Then
            iOutputImg = UnitDataN("binaryImage")
        Else
            iOutputImg = UnitDataN("extractImage")
        End If
        ' Only selections 0, 1 and 2 are handled. With no selection (-1) or any higher index,
        ' intSubNo stays 0, so GetSubNo's index 3 then yields SUBNO_MASKFIGURE alone.
        If (chkchoose.SelectedIndex = 0) Then
            If iOutputImg = 0 Then
                intSubNo = SUBNO_COMMON
            Else
                intSubNo = 50256
            End If
        ElseIf (chkchoose.SelectedIndex = 1) Then
            ' Selection 1 ignores the output-image setting and always gives the same value.
            intSubNo = 30256
        ElseIf (chkchoose.SelectedIndex = 2) Then
            If iOutputImg = 0 Then
                intSubNo = SUBNO_MASKIMG
            Else
                intSubNo = 50512
            End If
        End If
        Return intSubNo
    End Function

    '*****************************************************
    '*
    '*  [Measure]Measure parameter detail display.
    '*
    '*****************************************************
    Private Sub btnMeasureDetail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureDetail.Click
        'Parameter Detail Display
        grpMeasurePara.Visible = False
        ' Swapping the two groups keeps exactly one of the summary and detail views visible;
        ' btnMeasureBack_Click restores the summary.
        grpMeasureParaDetail.Visible = True

    End Sub

    '*****************************************************
    '*
    '*  [Measure]Measure parameter detail hide.
    '*
    '*****************************************************
    Private Sub btnMeasureBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMeasureBack.Click
        'Parameter Hide
        grpMeasurePara.Visible = True
        ' Reverses btnMeasureDetail_Click, so the summary group is visible again and the detail
        ' group is hidden.
        grpMeasureParaDetail.Visible = False
    End Sub

End Class
