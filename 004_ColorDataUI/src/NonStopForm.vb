''' <summary>
''' Shows measured color and monochrome values and lets the user edit the limits used to judge them.
''' On load, get_UnitDataN supplies the measured values, shown to four decimals, and the stored
''' bounds placed in the limit controls. OK writes the edited bounds back through set_UnitDataN and
''' closes with DialogResult.OK; Cancel closes without writing anything. The tab shown depends on
''' GetImageFormat(0): 1 selects the second tab and any other value the first. This choice is made
''' at load and again on the first timer tick. The selected tab always receives the OK and Cancel
''' buttons.
''' </summary>
Public Class NonstopForm

    Private bInitFlg As Boolean = False

    Private Sub NonstopForm_Load( _
                            ByVal sender As System.Object, _
                            ByVal e As System.EventArgs) _
                        Handles MyBase.Load

        Me.tabMenu1.Text = Me.GetText("Judge")
        Me.TabPage1.Text = Me.GetText("Judge")

        ' These labels only display values; OK writes back only the limit settings below.
        Me.lblAverage.Text = Format(Me.get_UnitDataN("difference"), "0.0000")
        Me.lblColorVal.Text = Format(Me.get_UnitDataN("deviation"), "0.0000")

        Me.limAveColor.LowValue = Me.get_UnitDataN("lowerDifference")
        Me.limAveColor.UppValue = Me.get_UnitDataN("upperDifference")

        Me.limColorVal.LowValue = Me.get_UnitDataN("lowerDeviation")
        Me.limColorVal.UppValue = Me.get_UnitDataN("upperDeviation")

        Me.lblJudgeNumH.Text = Format(Me.get_UnitDataN("averageH"), "0.0000")
        Me.lblJudgeNumS.Text = Format(Me.get_UnitDataN("averageS"), "0.0000")
        Me.lblJudgeNumV.Text = Format(Me.get_UnitDataN("averageV"), "0.0000")

        Me.numLowerH.Value = Me.get_UnitDataN("lowerH")
        Me.numUpperH.Value = Me.get_UnitDataN("upperH")

        Me.lmbAverageS.LowValue = Me.get_UnitDataN("lowerS")
        Me.lmbAverageS.UppValue = Me.get_UnitDataN("upperS")

        Me.lmbAverageV.LowValue = Me.get_UnitDataN("lowerV")
        Me.lmbAverageV.UppValue = Me.get_UnitDataN("upperV")

        Me.lblDiffAve.Text = Format(Me.get_UnitDataN("monoAverage"), "0.0000")
        Me.lblDiffDev.Text = Format(Me.get_UnitDataN("monoDeviation"), "0.0000")
        Me.limAveDiff.LowValue = Me.get_UnitDataN("monoLowerDifference")
        ' This key must match the one written in btnOK_Click character for character, or a saved
        ' upper bound would not be read back here.
        Me.limAveDiff.UppValue = Me.get_UnitDataN("monoUpperDiffrence")
        Me.limDiffDev.LowValue = Me.get_UnitDataN("monoLowerDeviation")
        Me.limDiffDev.UppValue = Me.get_UnitDataN("monoUpperDeviation")

        If Me.GetImageFormat(0) = 1 Then
            Me.tcNonstop.SelectedIndex = 1
        Else
            Me.tcNonstop.SelectedIndex = 0
        End If

        Me.tsbNonstop.TabControl = Me.tcNonstop

    End Sub


    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.set_UnitDataN("lowerDifference", Me.limAveColor.LowValue)
        Me.set_UnitDataN("upperDifference", Me.limAveColor.UppValue)

        Me.set_UnitDataN("lowerDeviation", Me.limColorVal.LowValue)
        Me.set_UnitDataN("upperDeviation", Me.limColorVal.UppValue)

        Me.set_UnitDataN("monoLowerDifference", Me.limAveDiff.LowValue)
        Me.set_UnitDataN("monoUpperDiffrence", Me.limAveDiff.UppValue)

        Me.set_UnitDataN("monoLowerDeviation", Me.limDiffDev.LowValue)
        Me.set_UnitDataN("monoUpperDeviation", Me.limDiffDev.UppValue)

        Me.set_UnitDataN("lowerH", Me.numLowerH.Value)
        Me.set_UnitDataN("upperH", Me.numUpperH.Value)

        Me.set_UnitDataN("lowerS", Me.lmbAverageS.LowValue)
        Me.set_UnitDataN("upperS", Me.lmbAverageS.UppValue)

        Me.set_UnitDataN("lowerV", Me.lmbAverageV.LowValue)
        Me.set_UnitDataN("upperV", Me.lmbAverageV.UppValue)

        ' Setting DialogResult before Close lets a caller using ShowDialog tell OK from Cancel.
        Me.DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = DialogResult.Cancel
        Me.Close()
    End Sub

    Private Sub tcNonstop_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tcNonstop.SelectedIndexChanged

        Dim pi As Integer = Me.tcNonstop.SelectedIndex
        ' SelectedIndex is -1 when no tab is selected, so there is no page to move the buttons
        ' onto.
        If pi >= 0 Then
            ' A control has only one parent, so adding the buttons to this page removes them from
            ' the page they were on.
            Me.tcNonstop.TabPages.Item(pi).Controls.Add(Me.btnOK)
            Me.tcNonstop.TabPages.Item(pi).Controls.Add(Me.btnCancel)
        End If
    End Sub

    Private Sub timNonstop_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles timNonstop.Tick
        If Me.GetImageFormat(0) = 1 Then
            Me.tcNonstop.SelectedIndex = 1
        Else
            Me.tcNonstop.SelectedIndex = 0
        End If
        ' Disabling the timer after one tick keeps it from overriding a tab the user picks later.
        Me.timNonstop.Enabled = False
    End Sub

End Class
