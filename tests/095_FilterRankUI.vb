Imports System.IO
Imports Xunit

Public Class T095_FilterRankUI
    ''' <summary>
    ''' Controls.Find with True also searches nested containers such as tab pages and group boxes.
    ''' Indexing the result with (0) throws when no control has that name, so a renamed control
    ''' fails the test here and not at a later assertion.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' OnClick is protected, so it is reached through reflection. Invoking the base-class
        ' MethodInfo still dispatches to the control's own override, so a RadioButton or CheckBox
        ' changes its check state just as it would on a real click.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheCorrectionMethodDecidesTheBrightnessTextAndGainAndOffset()
        Dim dir As String = HostData.Fresh()
        ' The unit starts with correctionMethod 0 and filteredImage 1. Each click below flips one
        ' of them, so reading back "1" and "0" shows the form wrote the change to the unit file.
        HostData.Unit(5, "FilterRank", "Stripes", "correctionMethod=0", "filterSize=9", "direction=2", "filteredImage=1")
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "FilterRank.txt"), {"DefectBrightness=Defect brightness", "StripeBrightness=Stripe brightness"})
        ProcItemForm.Initialize.unitNo = 5
        ' The text file has to exist before OpenTextData runs, because the label texts asserted
        ' below come from its key=value lines.
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("FilterRank", 0)
        Using f As New FilterRank_UI.NormalForm()
            f.Show()
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            Assert.Equal(40000, img.subNo)
            Assert.Equal("Defect brightness", Find(Of Label)(f, "lblDefectBrightness").Text)
            Assert.True(Find(Of Control)(f, "sldGain").Enabled)
            Assert.Equal("9 X 9", Find(Of Label)(f, "lblFilterSizeValue").Text)
            Assert.Equal(2, Find(Of ComboBox)(f, "cmbDirection").SelectedIndex)

            Click(Find(Of RadioButton)(f, "rdoPinstripeOff"))
            ' After the radio click, the unit file holds correctionMethod 1. The label text and
            ' the gain and offset sliders follow that value.
            Assert.Equal("1", HostData.Value("scenes/0/unit5.txt", "d:correctionMethod"))
            Assert.Equal("Stripe brightness", Find(Of Label)(f, "lblDefectBrightness").Text)
            Assert.False(Find(Of Control)(f, "sldGain").Enabled)
            Assert.False(Find(Of Control)(f, "sldOffset").Enabled)
            Assert.Equal(97, Find(Of Control)(f, "grpAdvancedSetting").Height)

            ' The image window's subNo follows both the selected tab and the filtered-image box:
            ' 40000 on tab 0 with filtering on, 40001 on tab 1, and 10000 on tab 0 once the box is
            ' cleared.
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Assert.Equal(40001, img.subNo)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 0
            Click(Find(Of CheckBox)(f, "chkFilteredImage"))
            Assert.Equal("0", HostData.Value("scenes/0/unit5.txt", "d:filteredImage"))
            Assert.Equal(10000, img.subNo)
        End Using
    End Sub
End Class
