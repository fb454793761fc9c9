Imports System.IO
Imports Xunit

Public Class T068_ScrollCalculationUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub TheReferencedStagesLayoutAndMoveLimitsAreShownAndAnotherUnitCanBePicked()
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "StageData", "Stage")
        HostData.Unit(1, "RobotData", "Robot")
        ' Unit 2 refers to unit 0 (the stage), and autoMeasure starts at 1 so that the Measure
        ' click can be seen to clear it.
        HostData.Unit(2, "ScrollCalculation", "Calc", "sceneNo=-1", "unitNo=0", "machineType=0", "autoMeasure=1")
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' The load handler takes tab and list captions from this text file.
        File.WriteAllLines(Path.Combine(dir, "text", "ScrollCalculation.txt"), {"cmbUnitStage=Stage", "cmbUnitRobot=Robot", "tabUsedMachine=Machine"})
        ProcItemForm.Initialize.unitNo = 2
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("ScrollCalculation", 0)
        Using f As New ScrollCalculation_UI.NormalForm()
            f.Show()
            ' The load handler names the tabs, fills the lists and shows the stage's layout.
            Assert.Equal("Machine", Find(Of TabPage)(f, "tabMenu1").Text)
            Dim units As ComboBox = Find(Of ComboBox)(f, "cmbUnitNo")
            ' The unit list offers units 0 and 1 and leaves out the calculation unit itself.
            Assert.Equal({"0.Stage", "1.Robot"}, units.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
            Assert.True(Find(Of Control)(f, "grpDataXY").Visible)

            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            ' With the stage referenced and machineType 0, the judge tab shows the XY group and
            ' hides the XYT one.
            Assert.True(Find(Of Control)(f, "grpJudgeXY").Visible)
            Assert.False(Find(Of Control)(f, "grpJudgeXYT").Visible)
            ' Measuring stores autoMeasure as 0 in unit 2's file, which lives under scene 0.
            Find(Of Button)(f, "btnMeasure").PerformClick()
            Assert.Equal("0", HostData.Value("scenes/0/unit2.txt", "d:autoMeasure"))

            ' Choosing another unit writes its number to unitNo at once.
            units.SelectedIndex = 1
            Assert.Equal("1", HostData.Value("scenes/0/unit2.txt", "d:unitNo"))
        End Using
    End Sub
End Class
