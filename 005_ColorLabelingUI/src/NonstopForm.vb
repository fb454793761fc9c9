' Shows a dialog for editing eight judge conditions held in UnitDataN, the string-keyed store that
' the whole class reads and writes. On load, each row is given a caption from its featCond code,
' its limit box receives the stored lower and upper limits, and its measured value is shown with
' four decimals. OK copies the eight limit pairs back into UnitDataN and closes with
' DialogResult.OK. Cancel closes without writing anything. A recursive name search finds the row
' controls, and a tab handler moves the OK and Cancel buttons onto whichever tab page is selected.
Imports FZ_CustomControl

Public Class NonstopForm

    Private Sub NonstopForm_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load


        'Judge Condition Label
        For i As Integer = 1 To 8
            ' Rows are numbered 1 to 8 in control names, so row i is built from the names ending
            ' in i.
            Dim lblJudgeCondition As LabelEx = FindControl(Me, "lblJudgeCondition" & i.ToString)
            Dim lblJudgeNum As LabelEx = FindControl(Me, "lblJudgeNum" & i.ToString)
            Dim lbxJudgeV As LimitBox = FindControl(Me, "lbxJudgeV" & i.ToString)

            'Default Enabled
            lblJudgeNum.Enabled = True
            lbxJudgeV.Enabled = True

            If lblJudgeCondition Is Nothing Then Continue For
            ' The store keys are zero-based, so row 1 reads featCond0 and row 8 reads featCond7.
            Select Case UnitDataN("featCond" & (i - 1).ToString)
                ' Code 0 means the row is unused: its caption is blanked and its value label and
                ' limit box are disabled. A code outside 0 to 36 leaves the caption as it was and
                ' the row enabled.
                Case 0
                    lblJudgeCondition.Text = ""
                    lblJudgeNum.Enabled = False
                    lbxJudgeV.Enabled = False
                Case 1
                    ' GetText takes the caption key and returns the text to show, so every caption
                    ' goes through the same lookup.
                    lblJudgeCondition.Text = GetText("LabelCount:")
                Case 2
                    lblJudgeCondition.Text = GetText("TotalArea:")
                Case 3
                    lblJudgeCondition.Text = GetText("Aria:")
                Case 4
                    lblJudgeCondition.Text = GetText("GravityX:")
                Case 5
                    lblJudgeCondition.Text = GetText("GravityY:")
                Case 6
                    lblJudgeCondition.Text = GetText("EllipticAxisPhi:")
                Case 7
                    lblJudgeCondition.Text = GetText("EllipticAxisRa:")
                Case 8
                    lblJudgeCondition.Text = GetText("EllipticAxisRb:")
                Case 9
                    lblJudgeCondition.Text = GetText("EllipticAxisRatio:")
                Case 10
                    lblJudgeCondition.Text = GetText("SmallestRectWidth:")
                Case 11
                    lblJudgeCondition.Text = GetText("SmallestRectHeight:")
                Case 12
                    lblJudgeCondition.Text = GetText("SmallestRectCol1:")
                Case 13
                    lblJudgeCondition.Text = GetText("SmallestRectRow1:")
                Case 14
                    lblJudgeCondition.Text = GetText("ContLength:")
                Case 15
                    lblJudgeCondition.Text = GetText("Circularity:")
                Case 16
                    lblJudgeCondition.Text = GetText("SmallestRect2Length1:")
                Case 17
                    lblJudgeCondition.Text = GetText("SmallestRect2Length2:")
                Case 18
                    lblJudgeCondition.Text = GetText("SmallestRect2Ratio:")
                Case 19
                    lblJudgeCondition.Text = GetText("InnerCircleCol:")
                Case 20
                    lblJudgeCondition.Text = GetText("InnerCircleRow:")
                Case 21
                    lblJudgeCondition.Text = GetText("InnerCircleRadius:")
                Case 22
                    lblJudgeCondition.Text = GetText("SmallestCircleCol:")
                Case 23
                    lblJudgeCondition.Text = GetText("SmallestCircleRow:")
                Case 24
                    lblJudgeCondition.Text = GetText("SmallestCircleRadius:")
                Case 25
                    lblJudgeCondition.Text = GetText("ConnectAndHoles:")
                Case 26
                    lblJudgeCondition.Text = GetText("SmallestRect2Angle:")
                Case 27
                    lblJudgeCondition.Text = GetText("SmallestRectCentreX:")
                Case 28
                    lblJudgeCondition.Text = GetText("SmallestRectCentreY:")
                Case 29
                    lblJudgeCondition.Text = GetText("SmallestRectLUX:")
                Case 30
                    lblJudgeCondition.Text = GetText("SmallestRectLUY:")
                Case 31
                    lblJudgeCondition.Text = GetText("SmallestRectLDX:")
                Case 32
                    lblJudgeCondition.Text = GetText("SmallestRectLDY:")
                Case 33
                    lblJudgeCondition.Text = GetText("SmallestRectRDX:")
                Case 34
                    lblJudgeCondition.Text = GetText("SmallestRectRDY:")
                Case 35
                    lblJudgeCondition.Text = GetText("SmallestRectRUX:")
                Case 36
                    lblJudgeCondition.Text = GetText("SmallestRectRUY:")
            End Select
        Next

        'Button Text
        tabMenu1.Text = GetText("Judge")
        btnOK.Text = GetText("OK")
        btnCancel.Text = GetText("Cancel")

        tsbNonstop.TabControl = tcNonstop

        'Judge Data Condition
        lbxJudgeV1.LowValue = UnitDataN("lowerFeat0")
        lbxJudgeV1.UppValue = UnitDataN("upperFeat0")
        lbxJudgeV2.LowValue = UnitDataN("lowerFeat1")
        lbxJudgeV2.UppValue = UnitDataN("upperFeat1")
        lbxJudgeV3.LowValue = UnitDataN("lowerFeat2")
        lbxJudgeV3.UppValue = UnitDataN("upperFeat2")
        lbxJudgeV4.LowValue = UnitDataN("lowerFeat3")
        lbxJudgeV4.UppValue = UnitDataN("upperFeat3")
        lbxJudgeV5.LowValue = UnitDataN("lowerFeat4")
        lbxJudgeV5.UppValue = UnitDataN("upperFeat4")
        lbxJudgeV6.LowValue = UnitDataN("lowerFeat5")
        lbxJudgeV6.UppValue = UnitDataN("upperFeat5")
        lbxJudgeV7.LowValue = UnitDataN("lowerFeat6")
        lbxJudgeV7.UppValue = UnitDataN("upperFeat6")
        lbxJudgeV8.LowValue = UnitDataN("lowerFeat7")
        lbxJudgeV8.UppValue = UnitDataN("upperFeat7")


        'Enumerate Result
        lblJudgeNum1.Text = UnitDataN("featDataVal0").ToString("f4")
        lblJudgeNum2.Text = UnitDataN("featDataVal1").ToString("f4")
        lblJudgeNum3.Text = UnitDataN("featDataVal2").ToString("f4")
        lblJudgeNum4.Text = UnitDataN("featDataVal3").ToString("f4")
        lblJudgeNum5.Text = UnitDataN("featDataVal4").ToString("f4")
        lblJudgeNum6.Text = UnitDataN("featDataVal5").ToString("f4")
        lblJudgeNum7.Text = UnitDataN("featDataVal6").ToString("f4")
        lblJudgeNum8.Text = UnitDataN("featDataVal7").ToString("f4")
    End Sub
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The limits are written after DialogResult is set, but the handler still runs to the end,
        ' so all sixteen values are stored before the form closes.
        Me.DialogResult = Windows.Forms.DialogResult.OK
        ' The writes use the same keys and index mapping as the load, so a limit that was not
        ' edited is written back unchanged.
        UnitDataN("lowerFeat0") = lbxJudgeV1.LowValue
        UnitDataN("upperFeat0") = lbxJudgeV1.UppValue
        UnitDataN("lowerFeat1") = lbxJudgeV2.LowValue
        UnitDataN("upperFeat1") = lbxJudgeV2.UppValue
        UnitDataN("lowerFeat2") = lbxJudgeV3.LowValue
        UnitDataN("upperFeat2") = lbxJudgeV3.UppValue
        UnitDataN("lowerFeat3") = lbxJudgeV4.LowValue
        UnitDataN("upperFeat3") = lbxJudgeV4.UppValue
        UnitDataN("lowerFeat4") = lbxJudgeV5.LowValue
        UnitDataN("upperFeat4") = lbxJudgeV5.UppValue
        UnitDataN("lowerFeat5") = lbxJudgeV6.LowValue
        UnitDataN("upperFeat5") = lbxJudgeV6.UppValue
        UnitDataN("lowerFeat6") = lbxJudgeV7.LowValue
        UnitDataN("upperFeat6") = lbxJudgeV7.UppValue
        UnitDataN("lowerFeat7") = lbxJudgeV8.LowValue
        UnitDataN("upperFeat7") = lbxJudgeV8.UppValue

        Me.Close()
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' No UnitDataN key is written here, so any limit edits made in the dialog are discarded.
        Me.DialogResult = Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Searches depth-first through all descendants of hParent and returns the first control whose
    ''' Name equals stName, or Nothing when none matches. A child's descendants are searched before
    ''' the child's own name is compared.
    ''' </summary>
    Public Shared Function FindControl(ByVal hParent As Control, ByVal stName As String) As Control
        For Each child As Control In hParent.Controls
            ' The recursion only enters containers that have children, so plain controls cost one
            ' name comparison each.
            If child.Controls.Count > 0 Then
                Dim hCtrl As Control = FindControl(child, stName)
                If hCtrl IsNot Nothing Then Return hCtrl
            End If
            If child.Name = stName Then Return child
        Next child
        Return Nothing
    End Function

    Private Sub tcNonstop_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles tcNonstop.SelectedIndexChanged
        ' SelectedIndex is -1 when no tab is selected, and the check skips that case.
        Dim tabidx As Integer = tcNonstop.SelectedIndex
        If tabidx >= 0 Then
            ' In WinForms, adding a control that already has a parent removes it from its old
            ' parent, so the same two buttons follow the user from page to page instead of being
            ' copied.
            tcNonstop.TabPages(tabidx).Controls.Add(btnOK)
            tcNonstop.TabPages(tabidx).Controls.Add(btnCancel)
        End If
    End Sub

End Class
