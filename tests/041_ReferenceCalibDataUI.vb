Imports System.IO
Imports Xunit

Public Class T041_ReferenceCalibDataUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Units 0 and 2 are calibration units (2 disabled), unit 1 is no calibration unit; unit 3 is the screen's.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As ReferenceCalibData_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "CameraCalibration", "Calib A")
        HostData.Unit(1, "Search", "Search")
        HostData.Unit(2, "CameraCalibration", "Calib B")
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit2.txt"), "i:0=1" & vbLf)
        HostData.Unit(3, "ReferenceCalibData", "Reference", data)
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' Both the text handle and the unit number must be set before the form is built, because
        ' the form reads them while it is constructed.
        File.WriteAllLines(Path.Combine(dir, "text", "ReferenceCalibData.txt"), {"CalibUnit=CameraCalibration_0_4_0", "CorrectUnit=CameraCalibration_0_1_0", "cmbUnitNone=(none)"})
        ProcItemForm.Initialize.unitNo = 3
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("ReferenceCalibData", 0)
        Dim f As New ReferenceCalibData_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheCalibrationUnitsAreOfferedAndThePickedOnesParametersShown()
        Using f As ReferenceCalibData_UI.NormalForm = Open("sceneNo=-1", "unitNo=2", "dataNo=1", "calibParamA=1.25", "unitNoCorrect=-1", "sceneNoCorrect=-1")
            Dim units As ComboBox = Find(Of ComboBox)(f, "cmbUnitNo")
            ' Only units 0 and 2 are offered; unit 1 is left out. Unit 2 shows the "*" prefix.
            Assert.Equal({"0.Calib A", "*2.Calib B"}, units.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
            ' The stored unitNo=2 selects list index 1.
            Assert.Equal(1, units.SelectedIndex)
            ' calibParamA 1.25 is shown with six decimals.
            Assert.Equal("1.250000", Find(Of Label)(f, "lblAValue").Text)
            Dim dataNo As FZ_CustomControl.ValueSetControl = Find(Of FZ_CustomControl.ValueSetControl)(f, "valDataNo")
            ' dataNo ranges up to 3, and the stored 1 is within that range.
            Assert.Equal(3.0, dataNo.MaxValue)
            Assert.Equal(1.0, dataNo.Value)

            units.SelectedIndex = 0
            ' Choosing index 0 writes unit number 0 at once.
            Assert.Equal("0", HostData.Value("scenes/0/unit3.txt", "d:unitNo"))
        End Using
    End Sub

    <Fact>
    Public Sub AStoredUnitThatIsNoCalibrationUnitFallsBackToTheFirstOneAndItsDataRange()
        Using f As ReferenceCalibData_UI.NormalForm = Open("sceneNo=-1", "unitNo=1", "dataNo=9", "sceneNoCorrect=-1", "unitNoCorrect=-1")
            ' The stored unit 1 is not in the list, so the first entry, unit 0, is chosen and
            ' written.
            Assert.Equal(0, Find(Of ComboBox)(f, "cmbUnitNo").SelectedIndex)
            Assert.Equal("0", HostData.Value("scenes/0/unit3.txt", "d:unitNo"))
            ' The stored dataNo 9 lies above the range maximum of 3, so 3 is written.
            Assert.Equal("3", HostData.Value("scenes/0/unit3.txt", "d:dataNo"))
        End Using
    End Sub

    <Fact>
    Public Sub AnEmptyCorrectionListDisablesTheCorrectionAndStillListsTheCalibrationUnits()
        Using f As ReferenceCalibData_UI.NormalForm = Open("sceneNo=-1", "unitNo=0", "sceneNoCorrect=-1", "unitNoCorrect=-1")
            ' An empty CorrectUnit entry is written after the form opened. UpdateTargetData
            ' rereads the text and disables the correction check box, yet the two calibration
            ' units stay listed.
            File.WriteAllLines(Path.Combine(HostData.Folder(), "text", "ReferenceCalibData.txt"), {"CalibUnit=CameraCalibration_0_4_0", "CorrectUnit=", "cmbUnitNone=(none)"})
            f.UpdateTargetData()
            Assert.False(Find(Of CheckBox)(f, "chkDistortionCorrect").Enabled)
            Assert.Equal(2, Find(Of ComboBox)(f, "cmbUnitNo").Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub TheLensTuningIsWrittenOnlyWhileTheReferenceSettingIsNotReused()
        Using f As ReferenceCalibData_UI.NormalForm = Open("sceneNo=-1", "unitNo=0", "distortionCorrect=1", "sceneNoCorrect=-1", "unitNoCorrect=0", "referenceSetting=0")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Find(Of RadioButton)(f, "rdoTuneOn").Checked = True
            ' With referenceSetting=0, choosing tuning writes useDepthRenew=1.
            Assert.Equal("1", HostData.Value("scenes/0/unit3.txt", "d:useDepthRenew"))
        End Using
        Using f As ReferenceCalibData_UI.NormalForm = Open("sceneNo=-1", "unitNo=0", "distortionCorrect=1", "sceneNoCorrect=-1", "unitNoCorrect=0", "referenceSetting=1")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Find(Of RadioButton)(f, "rdoTuneOn").Checked = True
            ' With referenceSetting=1, the same choice writes no useDepthRenew key at all.
            Assert.Null(HostData.Value("scenes/0/unit3.txt", "d:useDepthRenew"))
        End Using
    End Sub
End Class
