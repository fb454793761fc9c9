Imports Xunit

Public Class T042_ProcItemForm
    ''' <summary>
    ''' An empty subclass, so the test works only through what ProcItemForm itself provides.
    ''' </summary>
    Private Class UnitForm
        Inherits ProcItemForm.ProcItemForm
    End Class

    <Fact>
    Public Sub UnitDataOfItsUnitIsReadAndWrittenThroughTheHost()
        HostData.Fresh()
        HostData.Unit(3, "Scene", "Scene switch", "sceneNo=5", "name=abc")
        ProcItemForm.Initialize.unitNo = 3
        Using f As New UnitForm()
            ' UnitDataN returns the stored text as a number and UnitDataS returns it as a string.
            ' Both are used once through their accessors and once through property syntax.
            Assert.Equal(5.0, f.UnitDataN("sceneNo"))
            Assert.Equal("abc", f.get_UnitDataS("name"))
            f.set_UnitDataN("sceneNo", 7)
            f.UnitDataS("name") = "xyz"
        End Using
        Assert.Equal("7", HostData.Value("scenes/0/unit3.txt", "d:sceneNo"))
        Assert.Equal("xyz", HostData.Value("scenes/0/unit3.txt", "d:name"))
    End Sub

    <Fact>
    Public Sub EndSetupUnitReportsTheExitModeOfTheDialogResult()
        HostData.Fresh()
        HostData.Unit(3, "Scene", "Scene switch", "sceneNo=5")
        ProcItemForm.Initialize.unitNo = 3
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
        Using f As New UnitForm()
            ' Setting DialogResult updates exitMode directly: OK gives 1 and Cancel gives 0.
            f.DialogResult = DialogResult.OK
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
            ' EndSetupUnit reports the current exitMode to the host, which records it as
            ' setupExitMode in state.txt.
            ProcItemForm.Initialize.EndSetupUnit()
            Assert.Equal("1", HostData.Value("state.txt", "setupExitMode"))
            f.DialogResult = DialogResult.Cancel
            Assert.Equal(0, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub
End Class

