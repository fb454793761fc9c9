Imports System.IO
Imports Xunit

Public Class T059_CameraCalibrationUI
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        ' This takes a Control rather than a Form, so it can also search the PointSetting dialog.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Unit 0 measures a width, unit 1 is a disabled search unit, both usable for calibration; unit 2 is the screen's.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As CameraCalibration_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        ' CalibEnable is 2 on the width unit and 1 on the search unit. The two values put each
        ' unit into a different reference list on tab 2.
        HostData.Unit(0, "ScanEdgeWidth", "Width", "CalibEnable=2")
        HostData.Unit(1, "Search", "Search", "CalibEnable=1")
        ' The appended i:0 line goes into unit 1's file after HostData.Unit wrote it. That unit is
        ' later listed with a leading "*".
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit1.txt"), "i:0=1" & vbLf)
        HostData.Unit(2, "CameraCalibration", "Calibration", data)
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' The text file supplies the "(none)" first entry of the unit combos. The text handle is
        ' opened before the form is built.
        File.WriteAllLines(Path.Combine(dir, "text", "CameraCalibration.txt"), {"cmbUnitNone=(none)"})
        ProcItemForm.Initialize.unitNo = 2
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("CameraCalibration", 0)
        Dim f As New CameraCalibration_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub AClickOnTheImageAddsAPointWithTheRealPositionEnteredInTheDialog()
        Using f As CameraCalibration_UI.NormalForm = Open("editableData=allEditable", "pointNum=0")
            Dim tabs As TabControl = Find(Of TabControl)(f, "tcNormal")
            ' The tab is switched to 1 and back to 0 before the image is clicked.
            tabs.SelectedIndex = 1
            tabs.SelectedIndex = 0

            Dim entered As Boolean = False
            ' The mouse-down opens PointSetting modally. This timer fills in the real position 10,
            ' 20 and presses OK, which ends the blocking call.
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        Dim dlg As Form = Application.OpenForms.OfType(Of CameraCalibration_UI.PointSetting)().FirstOrDefault()
                                        If dlg Is Nothing Then Return
                                        closer.Stop()
                                        Dim actual As FZ_CustomControl.StandardSet = Find(Of FZ_CustomControl.StandardSet)(dlg, "stdActual")
                                        actual.PositionX = 10
                                        actual.PositionY = 20
                                        entered = True
                                        Find(Of Button)(dlg, "btnOK").PerformClick()
                                    End Sub
            closer.Start()
            Dim image As Control = Find(Of Control)(f, "imgMain")
            ' A left-button press at image position 30, 40 is raised through the protected
            ' OnMouseDown.
            GetType(Control).GetMethod("OnMouseDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(image, {New MouseEventArgs(MouseButtons.Left, 1, 30, 40, 0)})
            ' The timer is stopped in case no dialog appeared, so it does not outlive the test.
            closer.Stop()

            Assert.True(entered)
            ' One point is stored, with its real X and Y under the 00 suffix of the first point.
            Assert.Equal("1", HostData.Value("scenes/0/unit2.txt", "d:pointNum"))
            Assert.Equal("10", HostData.Value("scenes/0/unit2.txt", "d:pointRealX_00"))
            Assert.Equal("20", HostData.Value("scenes/0/unit2.txt", "d:pointRealY_00"))
            Dim points As ListView = Find(Of ListView)(f, "lstPointSet")
            Assert.Equal(1, points.Items.Count)
            ' Sub item 2 shows the real position with four decimals: (10.0000,20.0000).
            Assert.Equal("(10.0000,20.0000)", points.Items(0).SubItems(2).Text)
        End Using
    End Sub

    <Fact>
    Public Sub ReferenceUnitsAreListedByTheirCalibrationUseAndTheSameModeTakesOneUnit()
        ' samplingMode 1 leaves the Y selection and its model button disabled.
        Using f As CameraCalibration_UI.NormalForm = Open("samplingMode=1")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            ' Skip(1) drops the "(none)" entry, leaving only the offered units as "number.title".
            Dim names As Func(Of String, String()) = Function(c) Find(Of ComboBox)(f, c).Items.Cast(Of Object).Skip(1).Select(Function(i) i.ToString()).ToArray()
            ' The X list offers only the search unit (CalibEnable 1), and the width list only the
            ' width unit (CalibEnable 2).
            Assert.Equal({"*1.Search"}, names("cmbUnitSelectX"))
            Assert.Equal({"0.Width"}, names("cmbWidthUnitNo"))
            Assert.False(Find(Of Control)(f, "cmbUnitSelectY").Enabled)
            Assert.False(Find(Of Control)(f, "btnModelY").Enabled)
        End Using
    End Sub
End Class
