Imports Xunit

Public Class T085_SetPositionDataUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' OnClick is invoked by reflection so that a CheckBox toggles as if clicked; CheckBox has
        ' no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheSetPositionIsShownTheSecondAngleMethodFollowsTheAverageCheckAndMeasureIsAsked()
        HostData.Fresh()
        ' With isTwoAngleAverage at 0, the second angle method starts disabled even though
        ' angleCalcType1 is stored as 2.
        HostData.Unit(0, "SetPositionData", "Set position", "positionX=12.25", "positionY=-3.5", "angle=45",
                      "isTwoAngleAverage=0", "angleCalcType1=2", "expPositionX1=U1.X", "autoMeasure=1")
        ProcItemForm.Initialize.unitNo = 0
        Using f As New SetPositionData_UI.NormalForm()
            f.Show()
            ' Positions and angle are shown with four decimals, and the label names are used
            ' exactly as they stand in the form.
            Assert.Equal("12.2500", Find(Of Label)(f, "lbPositionXValue").Text)
            Assert.Equal("-3.5000", Find(Of Label)(f, "lbPositonYValue").Text)
            Assert.Equal("45.0000", Find(Of Label)(f, "lbAngleValue").Text)
            Assert.Equal("U1.X", Find(Of FZ_CustomControl.CalculationBox)(f, "calcBoxPositionX0").CalculateStr)
            Dim second As ComboBox = Find(Of ComboBox)(f, "cmbAngleCalMethod1")
            Assert.False(second.Enabled)
            Assert.Equal(2, second.SelectedIndex)

            ' Ticking averaging enables the second method combo and stores 1.
            Click(Find(Of CheckBox)(f, "chkIsTwoAngleAverage"))
            Assert.True(second.Enabled)
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:isTwoAngleAverage"))

            ' btnJudge is expected to store autoMeasure as 0, down from the stored 1.
            Find(Of Button)(f, "btnJudge").PerformClick()
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:autoMeasure"))
        End Using
    End Sub
End Class
