Imports Xunit

Public Class T051_StitchUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        ' Searches nested controls by name; a missing name throws from the index.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Uses unit 3, so the data lands in unit3.txt.
    ''' </summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As Stitch_UI.NormalForm
        HostData.Fresh()
        HostData.Unit(3, "Stitch", "Stitch", data)
        ProcItemForm.Initialize.unitNo = 3
        Dim f As New Stitch_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheAdjustmentChoiceEnablesItsSettingsAndTheExtractedImageIsShownOnTheSecondPage()
        ' autoPosAdjust picks which limits are enabled: 1 enables the horizontal limit only, 2 the
        ' vertical only, 3 both, and 0 turns off the search range and display groups.
        Using f As Stitch_UI.NormalForm = Open("totalStitchCount=4", "autoPosAdjust=1", "posAdjustLimitH=50", "posAdjustLimitV=30")
            Assert.Equal(4.0, Find(Of FZ_CustomControl.ValueSetControl)(f, "vscTotalStitchCount").Value)
            Assert.True(Find(Of Control)(f, "grpCorrelationSearchRange").Enabled)
            Assert.True(Find(Of Control)(f, "valPosAdjustLimitH").Enabled)
            Assert.False(Find(Of Control)(f, "valPosAdjustLimitV").Enabled)
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            ' The image window's subNo shows the page and the image kind. Page 0 gives 100000,
            ' selecting page 1 adds 1 for 100001, and the extracted image then adds 10000 for
            ' 110001.
            Assert.Equal(100000, img.subNo)

            Dim tabs As TabControl = Find(Of TabControl)(f, "tcNormal")
            tabs.SelectedIndex = 1
            Assert.Equal(100001, img.subNo)
            ' The same image window is moved onto the page that was selected.
            Assert.Same(tabs.TabPages(1), img.Parent)
            Click(Find(Of CheckBox)(f, "chkExtractImage"))
            Assert.Equal("1", HostData.Value("scenes/0/unit3.txt", "d:extractImage"))
            Assert.Equal(110001, img.subNo)

            Click(Find(Of RadioButton)(f, "rdoAdjustVertical"))
            Assert.Equal("2", HostData.Value("scenes/0/unit3.txt", "d:autoPosAdjust"))
            Assert.False(Find(Of Control)(f, "valPosAdjustLimitH").Enabled)
            Assert.True(Find(Of Control)(f, "valPosAdjustLimitV").Enabled)

            ' Choosing no adjustment writes 0 and disables both the search range group and the
            ' display setting group.
            Click(Find(Of RadioButton)(f, "rdoNone"))
            Assert.Equal("0", HostData.Value("scenes/0/unit3.txt", "d:autoPosAdjust"))
            Assert.False(Find(Of Control)(f, "grpCorrelationSearchRange").Enabled)
            Assert.False(Find(Of Control)(f, "grpDispSetting").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub AdjustingBothWaysEnablesBothLimits()
        Using f As Stitch_UI.NormalForm = Open("autoPosAdjust=3")
            Assert.True(Find(Of Control)(f, "valPosAdjustLimitH").Enabled)
            Assert.True(Find(Of Control)(f, "valPosAdjustLimitV").Enabled)
            Assert.True(Find(Of Control)(f, "grpDispSetting").Enabled)
        End Using
    End Sub
End Class
