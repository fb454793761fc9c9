Imports System.IO
Imports Xunit

Public Class T053_FilterShadingUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        ' Searches nested controls by name; a missing name throws from the index.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' The text file supplies the Freeze and Through strings. The text handle is opened before the
    ''' form is built, so the display label can take its words from it.
    ''' </summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As FilterShading_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        HostData.Unit(4, "FilterShading", "Shading", data)
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "FilterShading.txt"), {"Freeze=Freeze", "Through=Through"})
        ProcItemForm.Initialize.unitNo = 4
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("FilterShading", 0)
        Dim f As New FilterShading_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheRemovalSwitchShowsTheFilterSettingsAndTheFilteredImageIsShownOnRequest()
        Using f As FilterShading_UI.NormalForm = Open("unevenRemoval=1", "filterSize=15", "gain=2", "offset=100", "filteredImage=0")
            Dim filter As Control = Find(Of Control)(f, "grpFilterSetting")
            Assert.True(filter.Visible)
            ' With the filter group shown, the advanced group sits at 441; hiding the filter moves
            ' it up to 244, a shift of 197 pixels.
            Assert.Equal(441, Find(Of Control)(f, "grpAdvancedSetting").Top)
            ' A filter size of 15 is shown as a square, "15 X 15".
            Assert.Equal("15 X 15", Find(Of Label)(f, "lblFilterSizeValue").Text)
            Assert.Equal(15.0, Find(Of FZ_CustomControl.SliderSet)(f, "sldFilterSize").Measurement)
            Assert.Equal(2.0, Find(Of FZ_CustomControl.SliderSet)(f, "sldGain").Measurement)

            ' Turning removal off writes 0 and resets the filter size to 3, the gain to 1 and the
            ' offset to 128.
            Click(Find(Of CheckBox)(f, "chkLightingUnevenRemoval"))
            Assert.Equal("0", HostData.Value("scenes/0/unit4.txt", "d:unevenRemoval"))
            ' The method change puts the filter size, gain and offset back, on the screen and in the unit.
            Assert.Equal({"3", "1", "128"}, {"filterSize", "gain", "offset"}.Select(Function(d) HostData.Value("scenes/0/unit4.txt", "d:" & d)).ToArray())
            Assert.False(filter.Visible)
            Assert.Equal(244, Find(Of Control)(f, "grpAdvancedSetting").Top)

            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            ' subNo is 10000 for the plain image. Showing the filtered image makes it 40000, and
            ' page 1 adds 1 for 40001.
            Assert.Equal(10000, img.subNo)
            Click(Find(Of CheckBox)(f, "chkFilteredImage"))
            Assert.Equal("1", HostData.Value("scenes/0/unit4.txt", "d:filteredImage"))
            Assert.Equal(40000, img.subNo)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Assert.Equal(40001, img.subNo)
        End Using
    End Sub

    <Fact>
    Public Sub TheDisplayButtonSwitchesBetweenLiveAndFrozen()
        Using f As FilterShading_UI.NormalForm = Open("unevenRemoval=0")
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            Dim lbl As Label = Find(Of Label)(f, "lblthrFreese")
            Assert.False(img.throughDisp)
            ' Each click flips throughDisp and sets the label to the Through or Freeze text from
            ' the text data.
            Find(Of Button)(f, "btnDispChange").PerformClick()
            Assert.True(img.throughDisp)
            Assert.Equal("Through", lbl.Text)
            Find(Of Button)(f, "btnDispChange").PerformClick()
            Assert.False(img.throughDisp)
            Assert.Equal("Freeze", lbl.Text)
        End Using
    End Sub
End Class
