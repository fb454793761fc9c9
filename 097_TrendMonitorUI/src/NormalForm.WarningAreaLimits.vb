' Keeps three ranges on the form consistent: an area range (numAreaMax/numAreaMin), and a warning
' range that is held inside a judge range. Each limit has a numeric control, a track bar and step
' buttons. An edit can come from typing into a numeric control, from a single button click, or
' from a timer-driven repeat while a button is held. Every edit clamps the changed limit against
' its partner and the limits around it, re-syncs the matching track bar through TrackBarValueSet
' and repaints imgMain. Holding a button stores a direction code in btnUpDiv and starts
' timGlaphMax, and the tick handler applies the step named by that code until MouseUp or a
' ValueChanged handler stops the timer.
Imports FZ_CustomControl
Imports FZ_FrameWorkClass
Imports ProcItemForm
Partial Class NormalForm
    Inherits ProcItemForm.ProcItemForm

	''' <summary>
	''' Inside timGlaphMax_Tick a local Double of the same name hides this field.
	''' </summary>
	Dim d As Boolean

#Region " ｺﾝﾎﾟｰﾈﾝﾄ設定ｲﾍﾞﾝﾄ "

    ''' <summary>
    ''' Runs on any change to the warning upper limit, which must stay between warning min and judge
    ''' max. An out-of-range value is pulled back and the handler returns early, skipping the slider
    ''' and button updates. Hitting judge max also shows the two warning messages, and every later
    ''' change first hides them again.
    ''' </summary>
    Private Sub numWarningMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numWarningMax.ValueChanged
        lblWarningMes3.Visible = False
        lblWarningMes4.Visible = False
        ' Example: with warning min 3.0, a typed max of 2.5 becomes 3.0. With judge max 5.0, a
        ' typed 5.4 becomes 5.0 and the messages are shown.
        If numWarningMax.Measurement < numWarningMin.Measurement Then
            numWarningMax.Measurement = numWarningMin.Measurement
            Exit Sub
        ElseIf numWarningMax.Measurement > numJudgeMax.Measurement Then
            numWarningMax.Measurement = numJudgeMax.Measurement
            lblWarningMes3.Visible = True
            lblWarningMes4.Visible = True
            Exit Sub
        End If

        TrackBarValueSet(sldWarningMax, numWarningMax)
        ' Buttons are enabled by comparing Value, not Measurement, against MaxValue/MinValue. At
        ' the top end the up button is disabled, and if the held-button repeat is stepping this
        ' limit upward (code 4) the timer is stopped.
        If numWarningMax.MaxValue = numWarningMax.Value Then
            btnWarningUpR.Enabled = False
            If btnUpDiv = 4 Then timGlaphMax.Enabled = False
        Else
            btnWarningUpR.Enabled = True
        End If
        ' At the bottom end the same applies to the down button and repeat code 5.
        If numWarningMax.MinValue = numWarningMax.Value Then
            btnWarningUpL.Enabled = False
            If btnUpDiv = 5 Then timGlaphMax.Enabled = False
        Else
            btnWarningUpL.Enabled = True
        End If
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Mirror of numWarningMax_ValueChanged for the lower limit, which must stay between judge min
    ''' and warning max. Example: with warning max 4.0, a typed min of 4.5 becomes 4.0. With judge
    ''' min 1.0, a typed 0.8 becomes 1.0 and the messages are shown.
    ''' </summary>
    Private Sub numWarningMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numWarningMin.ValueChanged

        lblWarningMes3.Visible = False
        lblWarningMes4.Visible = False
        If numWarningMax.Measurement < numWarningMin.Measurement Then
            numWarningMin.Measurement = numWarningMax.Measurement
            Exit Sub
        ElseIf numWarningMin.Measurement < numJudgeMin.Measurement Then
            numWarningMin.Measurement = numJudgeMin.Measurement
            lblWarningMes3.Visible = True
            lblWarningMes4.Visible = True
            Exit Sub
        End If
        TrackBarValueSet(sldWarningMin, numWarningMin)
        ' Codes 6 and 7 are the repeat directions for this limit, so the timer stops when the
        ' control reaches the matching end.
        If numWarningMin.MaxValue = numWarningMin.Value Then
            btnWarningDwnR.Enabled = False
            If btnUpDiv = 6 Then timGlaphMax.Enabled = False
        Else
            btnWarningDwnR.Enabled = True
        End If
        If numWarningMin.MinValue = numWarningMin.Value Then
            btnWarningDwnL.Enabled = False
            If btnUpDiv = 7 Then timGlaphMax.Enabled = False
        Else
            btnWarningDwnL.Enabled = True
        End If
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Steps the warning upper limit up by MoveUnit. The first test only fires when max is already
    ''' below min, and it snaps max to min. The second test caps at judge max. Example: max 4.8,
    ''' MoveUnit 0.5, judge max 5.0 gives 5.3, which is then capped to 5.0.
    ''' </summary>
    Private Sub btnWarningUpR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarningUpR.Click
        If numWarningMax.Measurement + MoveUnit < numWarningMin.Measurement Then
            numWarningMax.Measurement = numWarningMin.Measurement
        Else
            numWarningMax.Measurement = numWarningMax.Measurement + MoveUnit
        End If
        If numWarningMax.Measurement > numJudgeMax.Measurement Then
            numWarningMax.Measurement = numJudgeMax.Measurement
        End If
        TrackBarValueSet(sldWarningMax, numWarningMax)
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Steps the warning upper limit down by MoveUnit without letting it pass warning min. Example:
    ''' max 3.2, min 3.0, MoveUnit 0.5 gives 2.7, which is below 3.0, so max becomes 3.0.
    ''' </summary>
    Private Sub btnWarningUpL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarningUpL.Click
        If bInit = False Then
            Exit Sub
        End If
        If numWarningMax.Measurement - MoveUnit < numWarningMin.Measurement Then
            numWarningMax.Measurement = numWarningMin.Measurement
        Else
            numWarningMax.Measurement = numWarningMax.Measurement - MoveUnit
        End If
        If numWarningMax.Measurement > numJudgeMax.Measurement Then
            numWarningMax.Measurement = numJudgeMax.Measurement
        End If
        TrackBarValueSet(sldWarningMax, numWarningMax)
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Raises the warning lower limit by MoveUnit but never above warning max, then floors it at
    ''' judge min. Example: min 4.8, max 5.0, MoveUnit 0.5 would give 5.3, which passes max, so min
    ''' becomes 5.0.
    ''' </summary>
    Private Sub btnWarningDwnR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarningDwnR.Click
        If bInit = False Then
            Exit Sub
        End If
        If numWarningMax.Measurement < numWarningMin.Measurement + MoveUnit Then
            numWarningMin.Measurement = numWarningMax.Measurement
        Else
            numWarningMin.Measurement = numWarningMin.Measurement + MoveUnit
        End If
        If numWarningMin.Measurement < numJudgeMin.Measurement Then
            numWarningMin.Measurement = numJudgeMin.Measurement
        End If
        TrackBarValueSet(sldWarningMin, numWarningMin)
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Lowers the warning lower limit by MoveUnit, floored at judge min. The first test only fires
    ''' when min already exceeds max by more than MoveUnit, and it sets min back to max. Example:
    ''' min 1.2, judge min 1.0, MoveUnit 0.5 gives 0.7, which is floored to 1.0.
    ''' </summary>
    Private Sub btnWarningDwnL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnWarningDwnL.Click
        If bInit = False Then
            Exit Sub
        End If
        If numWarningMax.Measurement < numWarningMin.Measurement - MoveUnit Then
            numWarningMin.Measurement = numWarningMax.Measurement
        Else
            numWarningMin.Measurement = numWarningMin.Measurement - MoveUnit
        End If
        If numWarningMin.Measurement < numJudgeMin.Measurement Then
            numWarningMin.Measurement = numJudgeMin.Measurement
        End If
        TrackBarValueSet(sldWarningMin, numWarningMin)
        imgMain.Refresh()
    End Sub
    ''' <summary>
    ''' Keeps the area upper limit at least 0.0001 above the lower one. If that would exceed
    ''' MaxValue, max is set equal to min instead. StopChangeEvent is set for the whole handler and
    ''' cleared at its end, so every path must reach the last line.
    ''' </summary>
    Private Sub numAreaMax_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numAreaMax.ValueChanged
        numAreaMax.StopChangeEvent = True

        If numAreaMax.Measurement <= numAreaMin.Measurement Then
			' Example: with min 10, a typed max of 8 becomes 10.0001. If MaxValue is 10, the nudge
			' would overflow, so max becomes 10.
			If numAreaMin.Measurement + 0.0001 > numAreaMax.MaxValue Then
				numAreaMax.Measurement = numAreaMin.Measurement
			Else
				numAreaMax.Measurement = numAreaMin.Measurement + 0.0001
			End If
            ' The corrected value is written into UnitDataN at the control's DataIdent, so the
            ' stored entry matches the corrected Measurement.
            UnitDataN(numAreaMax.DataIdent) = numAreaMax.Measurement
        End If
        TrackBarValueSet(sldAreaMax, numAreaMax)
        ' Codes 0 and 1 are the repeat directions for this limit. Reaching an end disables that
        ' step button and stops a matching repeat.
        If numAreaMax.MaxValue = numAreaMax.Value Then
            btnAreaUpR.Enabled = False
            If btnUpDiv = 0 Then timGlaphMax.Enabled = False
        Else
            btnAreaUpR.Enabled = True
        End If
        If numAreaMax.MinValue = numAreaMax.Value Then
            btnAreaUpL.Enabled = False
            If btnUpDiv = 1 Then timGlaphMax.Enabled = False
        Else
            btnAreaUpL.Enabled = True
        End If
        ' DispMaxMin1 and DispMaxMin2 run on every change, corrected or not, after the slider sync
        ' and before the repaint.
        DispMaxMin1()
        DispMaxMin2()
        imgMain.Refresh()
        numAreaMax.StopChangeEvent = False

    End Sub

    ''' <summary>
    ''' Mirror for the area lower limit, which must stay at least 0.0001 below max. It is set equal
    ''' to max when max minus 0.0001 would fall under MinValue. Example: with max 10, a typed min of
    ''' 12 becomes 9.9999.
    ''' </summary>
    Private Sub numAreaMin_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numAreaMin.ValueChanged

        numAreaMin.StopChangeEvent = True

        If numAreaMin.Measurement >= numAreaMax.Measurement Then
            If numAreaMin.MinValue > numAreaMax.Measurement - 0.0001 Then
                numAreaMin.Measurement = numAreaMax.Measurement
            Else
                numAreaMin.Measurement = numAreaMax.Measurement - 0.0001
            End If
            UnitDataN(numAreaMin.DataIdent) = numAreaMin.Measurement
        End If
        TrackBarValueSet(sldAreaMin, numAreaMin)
        ' Codes 2 and 3 are the repeat directions for this limit.
        If numAreaMin.MaxValue = numAreaMin.Value Then
            btnAreaDwnR.Enabled = False
            If btnUpDiv = 2 Then timGlaphMax.Enabled = False
        Else
            btnAreaDwnR.Enabled = True
        End If
        If numAreaMin.MinValue = numAreaMin.Value Then
            btnAreaDwnL.Enabled = False
            If btnUpDiv = 3 Then timGlaphMax.Enabled = False
        Else
            btnAreaDwnL.Enabled = True
        End If
        DispMaxMin1()
        DispMaxMin2()
        imgMain.Refresh()
        numAreaMin.StopChangeEvent = False

    End Sub


    ''' <summary>
    ''' Raises the area upper limit by 1, capped at MaxValue. The first branch only fires when max
    ''' already sits at least 1 below min, and it places max just above min. Example: max 99.5 with
    ''' MaxValue 100 becomes 100.
    ''' </summary>
    Private Sub btnAriaUpR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAreaUpR.Click
        If bInit = False Then
            Exit Sub
        End If
        If numAreaMax.Measurement + 1 <= numAreaMin.Measurement Then
            numAreaMax.Measurement = numAreaMin.Measurement + 0.0001
        Else
            If numAreaMax.Measurement + 1 > numAreaMax.MaxValue Then
                numAreaMax.Measurement = numAreaMax.MaxValue
            Else
                numAreaMax.Measurement = numAreaMax.Measurement + 1
            End If
        End If
        TrackBarValueSet(sldAreaMax, numAreaMax)
        imgMain.Refresh()
    End Sub
    ''' <summary>
    ''' Each MouseDown handler records its direction code in btnUpDiv and arms timGlaphMax with a
    ''' 500 ms first delay. The tick handler then drops the interval to 100 ms, so a held button
    ''' waits half a second and then repeats ten times a second.
    ''' </summary>
    Private Sub btnAriaUpR_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAreaUpR.MouseDown
        btnUpDiv = 0
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    ''' <summary>
    ''' Each MouseUp handler stops the repeat and re-syncs the affected slider, because tick cases 0
    ''' to 11 do not call TrackBarValueSet themselves. The slider and imgMain are then redrawn.
    ''' </summary>
    Private Sub btnAriaUpR_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAreaUpR.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldAreaMax, numAreaMax)
        sldAreaMax.Refresh()
        imgMain.Refresh()
    End Sub
    Private Sub btnAriaUpL_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAreaUpL.MouseDown
        btnUpDiv = 1
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    Private Sub btnAriaUpL_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAreaUpL.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldAreaMax, numAreaMax)
        sldAreaMax.Refresh()
        imgMain.Refresh()
    End Sub
    ''' <summary>
    ''' Codes 2 and 3 both step the area lower limit, so their MouseUp handlers re-sync sldAreaMin.
    ''' </summary>
    Private Sub btnAriaDwnR_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAreaDwnR.MouseDown
        btnUpDiv = 2
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    Private Sub btnAriaDwnR_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAreaDwnR.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldAreaMin, numAreaMin)
        sldAreaMin.Refresh()
        imgMain.Refresh()
    End Sub
    Private Sub btnAriaDwnL_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAreaDwnL.MouseDown
        btnUpDiv = 3
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    Private Sub btnAriaDwnL_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnAreaDwnL.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldAreaMin, numAreaMin)
        sldAreaMin.Refresh()
        imgMain.Refresh()
    End Sub
    Private Sub btnWarningUpR_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWarningUpR.MouseDown
        btnUpDiv = 4
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    Private Sub btnWarningUpR_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWarningUpR.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldWarningMax, numWarningMax)
        sldWarningMax.Refresh()
        imgMain.Refresh()
    End Sub
    Private Sub btnWarningUpL_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWarningUpL.MouseDown
        btnUpDiv = 5
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    Private Sub btnWarningUpL_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWarningUpL.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldWarningMax, numWarningMax)
        sldWarningMax.Refresh()
        imgMain.Refresh()
    End Sub
    Private Sub btnWarningDwnR_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWarningDwnR.MouseDown
        btnUpDiv = 6
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    Private Sub btnWarningDwnR_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWarningDwnR.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldWarningMin, numWarningMin)
        sldWarningMin.Refresh()
        imgMain.Refresh()
    End Sub
    Private Sub btnWarningDwnL_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWarningDwnL.MouseDown
        btnUpDiv = 7
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    Private Sub btnWarningDwnL_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnWarningDwnL.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldWarningMin, numWarningMin)
        sldWarningMin.Refresh()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Codes 8 to 11 step the judge limits by JudgeMoveUnit through the timer.
    ''' </summary>
    Private Sub btnJudgeUpR_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJudgeUpR.MouseDown
        btnUpDiv = 8
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    Private Sub btnJudgeUpR_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJudgeUpR.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldJudgeMax, numJudgeMax)
        sldJudgeMax.Refresh()
        imgMain.Refresh()
    End Sub
    Private Sub btnJudgeUpL_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJudgeUpL.MouseDown
        btnUpDiv = 9
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    Private Sub btnJudgeUpL_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJudgeUpL.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldJudgeMax, numJudgeMax)
        sldJudgeMax.Refresh()
        imgMain.Refresh()
    End Sub
    Private Sub btnJudgeDwnR_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJudgeDwnR.MouseDown
        btnUpDiv = 10
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub
    Private Sub btnJudgeDwnR_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJudgeDwnR.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldJudgeMin, numJudgeMin)
        sldJudgeMin.Refresh()
        imgMain.Refresh()
    End Sub
    Private Sub btnJudgeDwnL_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJudgeDwnL.MouseDown
        btnUpDiv = 11
        timGlaphMax.Interval = 500
        timGlaphMax.Enabled = True
    End Sub

    Private Sub btnJudgeDwnL_MouseUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles btnJudgeDwnL.MouseUp
        timGlaphMax.Enabled = False
        TrackBarValueSet(sldJudgeMin, numJudgeMin)
        sldJudgeMin.Refresh()
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Performs one step for the held button named by btnUpDiv, after bInit is set, and the first
    ''' tick lowers the interval from 500 to 100 ms. Cases 0 to 11 change one limit each. Cases 12
    ''' to 15 move or resize the whole area range by numButton's value and sync both sliders here.
    ''' Any exception ends the tick with no further action.
    ''' </summary>
    Private Sub timGlaphMax_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timGlaphMax.Tick
		Dim d As Double
		Dim h As Double
		If bInit = False Then
            Exit Sub
        End If
        Try
            timGlaphMax.Interval = 100
            Select Case btnUpDiv
                Case 0 'A 最大値U
                    ' No MaxValue cap is applied in this step. numAreaMax_ValueChanged disables
                    ' the timer for code 0 once Value equals MaxValue.
                    If numAreaMax.Measurement + 1 <= numAreaMin.Measurement Then
                        numAreaMax.Measurement = numAreaMin.Measurement + 0.0001
                    Else
                        numAreaMax.Measurement = numAreaMax.Measurement + 1
                    End If
				Case 1 'B 最大値D
					' Max may not drop to min or below; it stops 0.0001 above min. Example: max 5,
					' min 4.5 gives 4, which is at or below 4.5, so max becomes 4.5001.
					If numAreaMax.Measurement - 1 <= numAreaMin.Measurement Then
						numAreaMax.Measurement = numAreaMin.Measurement + 0.0001
					Else
						numAreaMax.Measurement = numAreaMax.Measurement - 1
					End If
				Case 2 'C 最小値U
					' Min rises by 1 but stays 0.0001 below max. Example: min 9.5, max 10 becomes
					' 9.9999.
					If numAreaMin.Measurement + 1 >= numAreaMax.Measurement Then
						numAreaMin.Measurement = numAreaMax.Measurement - 0.0001
					Else
						numAreaMin.Measurement = numAreaMin.Measurement + 1
					End If
				Case 3 'D 最小値D
					' This branch only fires when min already sits at least 1 above max, and it
					' pulls min just under max.
					If numAreaMin.Measurement - 1 >= numAreaMax.Measurement Then
						numAreaMin.Measurement = numAreaMax.Measurement - 0.0001
					Else
						numAreaMin.Measurement = numAreaMin.Measurement - 1
					End If
                Case 4 '警報U
                    ' Cases 4 to 7 repeat the warning step-button logic with MoveUnit. The Exit
                    ' Sub after a clamp only leaves the tick early, and no code follows the Select
                    ' inside the Try.
                    If numWarningMax.Measurement + MoveUnit < numWarningMin.Measurement Then
                        numWarningMax.Measurement = numWarningMin.Measurement
                    Else
                        numWarningMax.Measurement = numWarningMax.Measurement + MoveUnit
                    End If
                    If numWarningMax.Measurement > numJudgeMax.Measurement Then
                        numWarningMax.Measurement = numJudgeMax.Measurement
                        Exit Sub
                    End If

                Case 5 '警報D
                    If numWarningMax.Measurement - MoveUnit < numWarningMin.Measurement Then
                        numWarningMax.Measurement = numWarningMin.Measurement
                    Else
                        numWarningMax.Measurement = numWarningMax.Measurement - MoveUnit
                    End If
                    If numWarningMax.Measurement > numJudgeMax.Measurement Then
                        numWarningMax.Measurement = numJudgeMax.Measurement
                        Exit Sub
                    End If
                Case 6
                    If numWarningMax.Measurement < numWarningMin.Measurement + MoveUnit Then
                        numWarningMin.Measurement = numWarningMax.Measurement
                    Else
                        numWarningMin.Measurement = numWarningMin.Measurement + MoveUnit
                    End If
                    If numWarningMin.Measurement < numJudgeMin.Measurement Then
                        numWarningMin.Measurement = numJudgeMin.Measurement
                        Exit Sub
                    End If
                Case 7
                    If numWarningMax.Measurement < numWarningMin.Measurement - MoveUnit Then
                        numWarningMin.Measurement = numWarningMax.Measurement
                    Else
                        numWarningMin.Measurement = numWarningMin.Measurement - MoveUnit
                    End If
                    If numWarningMin.Measurement < numJudgeMin.Measurement Then
                        numWarningMin.Measurement = numJudgeMin.Measurement
                        Exit Sub
                    End If
                Case 8
                    ' Judge max moves by JudgeMoveUnit but is kept from staying below warning max.
                    ' The up case only clamps when judge max already lies below warning max by
                    ' more than one step.
                    If numJudgeMax.Measurement + JudgeMoveUnit < numWarningMax.Measurement Then
                        numJudgeMax.Measurement = numWarningMax.Measurement
                        Exit Sub
                    Else
                        numJudgeMax.Measurement = numJudgeMax.Measurement + JudgeMoveUnit
                    End If
                Case 9
                    ' Example: judge max 5.0, warning max 4.8, JudgeMoveUnit 0.5 gives 4.5, which
                    ' is below 4.8, so judge max becomes 4.8.
                    If numJudgeMax.Measurement - JudgeMoveUnit < numWarningMax.Measurement Then
                        numJudgeMax.Measurement = numWarningMax.Measurement
                        Exit Sub
                    Else
                        numJudgeMax.Measurement = numJudgeMax.Measurement - JudgeMoveUnit
                    End If
                Case 10
                    ' Judge min moves by JudgeMoveUnit but never above warning min. Example: judge
                    ' min 1.0, warning min 1.2, unit 0.5 gives 1.5, which is above 1.2, so judge
                    ' min becomes 1.2.
                    If numJudgeMin.Measurement + JudgeMoveUnit > numWarningMin.Measurement Then
                        numJudgeMin.Measurement = numWarningMin.Measurement
                        Exit Sub
                    Else
                        numJudgeMin.Measurement = numJudgeMin.Measurement + JudgeMoveUnit
                    End If
                Case 11
                    ' This branch only fires when judge min already sits above warning min by more
                    ' than one step, and it sets judge min back to warning min.
                    If numJudgeMin.Measurement - JudgeMoveUnit > numWarningMin.Measurement Then
                        numJudgeMin.Measurement = numWarningMin.Measurement
                        Exit Sub
                    Else
                        numJudgeMin.Measurement = numJudgeMin.Measurement - JudgeMoveUnit
                    End If
                Case 12 '移動UP
                    ' Shifts the whole area range up by numButton's value. Max moves before min so
                    ' the pair never passes through a state with min at or above max, which the
                    ' check in numAreaMin_ValueChanged corrects.
                    numAreaMax.Measurement = numAreaMax.Measurement + numButton.Measurement
                    numAreaMin.Measurement = numAreaMin.Measurement + numButton.Measurement
                    TrackBarValueSet(sldAreaMax, numAreaMax)
                    TrackBarValueSet(sldAreaMin, numAreaMin)

                Case 13 '移動Down
                    ' Shifting down moves min first, for the same reason.
                    numAreaMin.Measurement = numAreaMin.Measurement - numButton.Measurement
                    numAreaMax.Measurement = numAreaMax.Measurement - numButton.Measurement
                    TrackBarValueSet(sldAreaMin, numAreaMin)
                    TrackBarValueSet(sldAreaMax, numAreaMax)
                Case 14 '拡大
					' Narrows the range by numButton's value at each end. Example: max 10, min 4,
					' step 2 gives 8 and 6. Step 3 meets at 7, so max is 7 and min is 6. Step 4
					' gives 6 below 8, so nothing changes.
					h = numAreaMax.Measurement - numButton.Measurement
					d = numAreaMin.Measurement + numButton.Measurement
					If h > d Then
						numAreaMax.Measurement = h
						numAreaMin.Measurement = d
					ElseIf h = d Then
						numAreaMax.Measurement = h
						numAreaMin.Measurement = h - 1
					End If
					TrackBarValueSet(sldAreaMax, numAreaMax)
					TrackBarValueSet(sldAreaMin, numAreaMin)
				Case 15 '縮小
					' Widens the range by numButton's value at each end. Example: max 10, min 4,
					' step 2 gives 12 and 2.
					numAreaMax.Measurement = numAreaMax.Measurement + numButton.Measurement
					numAreaMin.Measurement = numAreaMin.Measurement - numButton.Measurement
                    TrackBarValueSet(sldAreaMax, numAreaMax)
                    TrackBarValueSet(sldAreaMin, numAreaMin)
            End Select

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Lowers the area upper limit by 1, floored at MinValue, and never to or below min. Example:
    ''' max 5, min 4.5 gives 4.5001. Max 0.5 with MinValue 0 gives 0.
    ''' </summary>
    Private Sub btnAriaUpL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAreaUpL.Click
        If bInit = False Then
            Exit Sub
        End If
        If numAreaMax.Measurement - 1 <= numAreaMin.Measurement Then
            numAreaMax.Measurement = numAreaMin.Measurement + 0.0001
        Else
            If numAreaMax.MinValue < numAreaMax.Measurement - 1 Then
                numAreaMax.Measurement = numAreaMax.Measurement - 1
            Else
                numAreaMax.Measurement = numAreaMax.MinValue
            End If
        End If
        TrackBarValueSet(sldAreaMax, numAreaMax)
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Raises the area lower limit by 1, capped at MaxValue and kept 0.0001 below max. Example: min
    ''' 9.5, max 10 gives 9.9999.
    ''' </summary>
    Private Sub btnAriaDwnR_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAreaDwnR.Click
        If bInit = False Then
            Exit Sub
        End If
        If numAreaMin.Measurement + 1 >= numAreaMax.Measurement Then
            numAreaMin.Measurement = numAreaMax.Measurement - 0.0001
        Else
            If numAreaMin.Measurement + 1 > numAreaMin.MaxValue Then
                numAreaMin.Measurement = numAreaMin.MaxValue
            Else
                numAreaMin.Measurement = numAreaMin.Measurement + 1
            End If
        End If
        TrackBarValueSet(sldAreaMin, numAreaMin)
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Lowers the area lower limit by 1, floored at MinValue. The first branch only fires when min
    ''' already sits at least 1 above max.
    ''' </summary>
    Private Sub btnAriaDwnL_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAreaDwnL.Click
        If bInit = False Then
            Exit Sub
        End If
        If numAreaMin.Measurement - 1 >= numAreaMax.Measurement Then
            numAreaMin.Measurement = numAreaMax.Measurement - 0.0001
        Else
            If numAreaMin.Measurement - 1 < numAreaMin.MinValue Then
                numAreaMin.Measurement = numAreaMin.MinValue
            Else
                numAreaMin.Measurement = numAreaMin.Measurement - 1
            End If
        End If
        TrackBarValueSet(sldAreaMin, numAreaMin)
        imgMain.Refresh()
    End Sub

    ''' <summary>
    ''' Repaints imgMain when the step value in numButton changes, once bInit is set.
    ''' </summary>
    Private Sub numButton_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles numButton.ValueChanged
        If bInit = False Then
            Exit Sub
        End If
        imgMain.Refresh()
    End Sub
#End Region

End Class
