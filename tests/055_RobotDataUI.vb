Imports Xunit

Public Class T055_RobotDataUI
    ''' <summary>
    ''' Controls.Find with searchAll True also looks inside nested containers such as group boxes
    ''' and tab pages. Indexing (0) throws when no control has that name, so a renamed control fails
    ''' the test at the lookup rather than at a later assertion.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' The host data is reset, and unit 0 is written as a RobotData unit from the given key=value
    ''' lines. unitNo and exitMode are set before the form is constructed, so the form binds to unit
    ''' 0 and exitMode starts at 0 for the OK check.
    ''' </summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As RobotData_UI.NormalForm
        HostData.Fresh()
        HostData.Unit(0, "RobotData", "Robot", data)
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New RobotData_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub PickingTheXYZRobotWritesTheTypeAndShowsItsRangesAndDirections()
        ' machineType 1 opens on the XYZR group. The X range and direction values are given so
        ' that, after switching type, the test can see them carried into the XYZ controls: lower
        ' -100 and negative direction 1.
        Using f As RobotData_UI.NormalForm = Open("machineType=1", "lowerMoveX=-100", "upperMoveX=200", "moveDirectionX=1", "gearResolutionX=0.5")
            Assert.True(Find(Of Control)(f, "grpXYZRRobotDrv").Visible)
            Assert.Equal(200.0, Find(Of FZ_CustomControl.LimitBox)(f, "lmtXMoveRange2").UppValue)

            Dim type As ComboBox = Find(Of ComboBox)(f, "cmbRobotType")
            ' The combo is focused first, as a user would do, before its index changes.
            type.Focus()
            type.SelectedIndex = 0
            ' Combo index 0 is written back as machineType 0, under the "d:" key prefix of the
            ' unit file.
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:machineType"))
            Assert.True(Find(Of Control)(f, "grpXYZRobotDrv").Visible)
            Assert.False(Find(Of Control)(f, "grpXYZRRobotDrv").Visible)
            Assert.Equal(-100.0, Find(Of FZ_CustomControl.LimitBox)(f, "lmtXMoveRange1").LowValue)
            Assert.True(Find(Of RadioButton)(f, "rdoNegativeX1").Checked)
            Assert.Equal(0.5, Find(Of FZ_CustomControl.NumericBox)(f, "numResolutionX1").Value)
            Assert.False(Find(Of Control)(f, "rdoPositivePolar").Enabled)

            ' OK is the only step that moves exitMode from the 0 set in Open to 1.
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub AnyOtherTypeIsShownAsXYZRWithThePanelOfItsApplicationMode()
        ' machineType 5 is neither 0 nor 1, yet it still lands on combo index 1 (XYZR).
        ' robotApplicationMode 1 picks the pick-and-place panel over the grip-correction panel,
        ' and the polar direction radio is enabled.
        Using f As RobotData_UI.NormalForm = Open("machineType=5", "robotApplicationMode=1")
            Assert.Equal(1, Find(Of ComboBox)(f, "cmbRobotType").SelectedIndex)
            Assert.True(Find(Of Control)(f, "grpXYZRPickPlace").Visible)
            Assert.False(Find(Of Control)(f, "grpXYZRGripCorrect").Visible)
            Assert.True(Find(Of Control)(f, "rdoPositivePolar").Enabled)
        End Using
    End Sub
End Class
