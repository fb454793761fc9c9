Imports System.IO
Imports Xunit

Public Class T060_ScrollPositionDataUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        ' Nested search. Throws when the name is absent.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub OnlyStageAndRobotUnitsAreOfferedAndThePickedOnesLayoutIsShown()
        Dim dir As String = HostData.Fresh()
        ' Units 0 and 2 are stage and robot types, and the calculation unit 1 lies between them.
        ' Unit 3 is the screen's and points at unit 0 with unitNo=0.
        HostData.Unit(0, "StageData", "Stage")
        HostData.Unit(1, "Calculation", "Calc")
        HostData.Unit(2, "RobotData", "Robot")
        ' The appended i:0 line puts a leading "*" on unit 2 in the combo.
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit2.txt"), "i:0=1" & vbLf)
        HostData.Unit(3, "ScrollPositionData", "Position", "sceneNo=-1", "unitNo=0", "machineType=1", "destPositionX=12.5", "autoMeasure=1")
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' The text file gives the captions the load handler applies.
        File.WriteAllLines(Path.Combine(dir, "text", "ScrollPositionData.txt"), {"cmbUnitStage=Stage", "cmbUnitRobot=Robot", "calcBoxPositionX=Position X"})
        ProcItemForm.Initialize.unitNo = 3
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("ScrollPositionData", 0)
        Using f As New ScrollPositionData_UI.NormalForm()
            f.Show()
            ' The load handler sets the captions and joins the tab buttons to the tabs.
            Assert.Equal("Position X", Find(Of FZ_CustomControl.CalculationBox)(f, "calcBoxPositionX").Caption)
            Assert.Same(Find(Of TabControl)(f, "tcNormal"), Find(Of FZ_CustomControl.TabSwitchButtons)(f, "tsbNormal").TabControl)

            Dim units As ComboBox = Find(Of ComboBox)(f, "cmbUnitNo")
            ' Only the stage and robot units are offered, so combo index 1 is unit 2 and the
            ' calculation unit 1 is skipped.
            Assert.Equal({"0.Stage", "*2.Robot"}, units.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
            Assert.Equal(0, units.SelectedIndex)
            ' The X destination 12.5 is shown with four decimals.
            Assert.Equal("12.5000", Find(Of Label)(f, "lbPositionXValue").Text)

            units.SelectedIndex = 1
            ' Picking combo index 1 stores unitNo 2, the unit's own number, not the combo index.
            Assert.Equal("2", HostData.Value("scenes/0/unit3.txt", "d:unitNo"))
            Assert.True(Find(Of Control)(f, "grpDataXYZR").Visible)

            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            ' The measure button on tab 1 takes autoMeasure from the 1 written in setup to 0.
            Find(Of Button)(f, "btnMeasure").PerformClick()
            Assert.Equal("0", HostData.Value("scenes/0/unit3.txt", "d:autoMeasure"))
        End Using
    End Sub

    <Fact>
    Public Sub TheRobotsAngleBoxesAreCaptionedAsAnglesAfterAnLStageWasShown()
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "StageData", "Stage")
        HostData.Unit(1, "RobotData", "Robot")
        ' The stage unit is selected with thetaType 1. The robot, at combo index 1, is picked
        ' afterwards.
        HostData.Unit(2, "ScrollPositionData", "Position", "sceneNo=-1", "unitNo=0", "machineType=1", "thetaType=1")
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "ScrollPositionData.txt"), {"calcBoxCaptionBfAngle=Angle before", "calcBoxCaptionBfLinear=Linear before"})
        ProcItemForm.Initialize.unitNo = 2
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("ScrollPositionData", 0)
        Using f As New ScrollPositionData_UI.NormalForm()
            f.Show()
            Dim angle As FZ_CustomControl.CalculationBox = Find(Of FZ_CustomControl.CalculationBox)(f, "calBoxTHsrcAxisAngle")
            ' While the stage is shown, the theta box carries the linear caption. After the robot
            ' is picked, the same box carries the angle caption.
            Assert.Equal("Linear before", angle.Caption)
            Find(Of ComboBox)(f, "cmbUnitNo").SelectedIndex = 1
            Assert.True(Find(Of Control)(f, "grpDataXYZR").Visible)
            Assert.Equal("Angle before", angle.Caption)
        End Using
    End Sub
End Class
