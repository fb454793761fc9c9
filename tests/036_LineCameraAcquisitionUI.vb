Imports Xunit

Public Class T036_LineCameraAcquisitionUI
    ''' <summary>
    ''' This Find takes any Control as the root.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal c As Control, ByVal name As String) As T
        Return CType(c.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal c As Control)
        ' The click is raised through the protected OnClick, as a user click would raise it.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Open(ByVal ParamArray data() As String) As LineCameraAcquisition_UI.NormalForm
        HostData.Fresh()
        ' Camera 0 has exposure, gain and one additional parameter, and camera 1 has exposure
        ' only. The caller's entries are appended after these.
        HostData.Unit(0, "LineCameraAcquisition", "Line", {"Camera0.exposureTime=500", "Camera0._exposureTime=500,10,10000,10",
                      "Camera0.gain=2", "Camera0._gain=2,1,8,1", "Camera0.additionalParam0=cam>Width:4096",
                      "Camera1.exposureTime=800", "Camera1._exposureTime=800,10,10000,10"}.Concat(data).ToArray())
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New LineCameraAcquisition_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub EachCameraShowsItsOwnExposure()
        Using f As LineCameraAcquisition_UI.NormalForm = Open()
            Dim exposure As FZ_CustomControl.NumericBox = Find(Of FZ_CustomControl.NumericBox)(f, "numShutterSpeedDirect")
            ' The form opens on camera 0.
            Assert.Equal(500.0, exposure.Value)
            Find(Of ComboBox)(f, "cmbCameraNo").SelectedIndex = 1
            Assert.Equal(800.0, exposure.Value)
            ' Changing the camera rebinds the same NumericBox to Camera1's data ident, so it shows
            ' 800.
            Assert.Equal("Camera1.exposureTime", exposure.DataIdent)
        End Using
    End Sub

    <Fact>
    Public Sub AdditionalParametersAreEditedAndWrittenOnlyWhenEveryLineHasTheFormat()
        Using f As LineCameraAcquisition_UI.NormalForm = Open()
            ' The additional-parameter editor is on tab 1, and its first line is
            ' Camera0.additionalParam0.
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Dim editor As TextBox = Find(Of TextBox)(f, "editorAddParam")
            Assert.Equal("cam>Width:4096", editor.Lines(0))
            Dim edit As Control = Find(Of Control)(f, "btnEditAddParam")
            ' btnEditAddParam toggles: the first click unlocks the editor, and the second locks it
            ' and writes the lines.
            Click(edit)
            Assert.False(editor.ReadOnly)
            ' Both lines have the form cam>Name:value, and an empty value after the colon still
            ' passes.
            editor.Text = "cam>Height:2" & vbNewLine & "cam>Gain:"
            Click(edit)
            Assert.True(editor.ReadOnly)
            ' The lines are written to additionalParam_UI keys numbered by line, not to
            ' additionalParam0.
            Assert.Equal("cam>Height:2", HostData.Value("scenes/0/unit0.txt", "d:Camera0.additionalParam_UI0"))
            Assert.Equal("cam>Gain:", HostData.Value("scenes/0/unit0.txt", "d:Camera0.additionalParam_UI1"))
        End Using
    End Sub

    <Fact>
    Public Sub APartialStartIsSnappedToAStepCountedFromItsMinimum()
        ' Camera0.partial starts at 100 before the slider moves.
        Using f As LineCameraAcquisition_UI.NormalForm = Open("Camera0._partial=0/0/0/0,100,400,4/0,199,499,4/16", "Camera0.partial=0,100,-1,300")
            ' Starts run from 100 in steps of 4, so 111 snaps to 112.
            Find(Of FZ_CustomControl.LimitSlider)(f, "limsldPartial").LowValue = 111
            ' Field 1 of Camera0.partial is the start that LowValue sets. 111 lies 11 above 100,
            ' between step 2 (108) and step 3 (112).
            Assert.Equal("112", HostData.Value("scenes/0/unit0.txt", "d:Camera0.partial").Split(","c)(1))
        End Using
    End Sub
End Class
