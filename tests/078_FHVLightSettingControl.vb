Imports Xunit

Public Class T078_FHVLightSettingControl
    ''' <summary>
    ''' This Find takes any Control, so it also searches inside the panel.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal c As Control, ByVal name As String) As T
        Return CType(c.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>A unit form holding the panel, set up as the camera screens do (InitControl, then DataLoad for camera 0).</summary>
    Private Shared Function Open(ByVal panel As Control, ByVal ParamArray data() As String) As ProcItemForm.ProcItemForm
        ' Open writes unit 0's camera data, adds the panel to a unit form and shows the form. It
        ' then calls InitControl with the form, then DataLoad for camera 0; CallByName binds late,
        ' so one helper serves both panel types.
        HostData.Fresh()
        HostData.Unit(0, "CameraImageFHV", "Camera", data)
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New ProcItemForm.ProcItemForm()
        f.Controls.Add(panel)
        f.Show()
        CallByName(panel, "InitControl", CallType.Method, f)
        CallByName(panel, "DataLoad", CallType.Method, 0, False)
        Return f
    End Function

    ''' <summary>
    ''' The gain "FF800010" is packed hex. The gain info gives a range of 0 to 255, and always-on
    ''' light is off.
    ''' </summary>
    Private Shared ReadOnly MultiColorData() As String = {"internalLightModelInfo0=LIGHT-M,1,S1", "internalLightGain0=FF800010",
        "internalLightGainInfo0=g,0,255,1", "internalLightAlwaysLightInfo0=a,0,1,0", "internalLightMagnification0=50"}

    <Fact>
    Public Sub MultiColourGainsAreListedAndAPresetButtonWritesItsPresetNumber()
        Dim panel As New FHV_LightSettingControl.FHV_LightSettingControlLTM_MultiColor()
        Using f As ProcItemForm.ProcItemForm = Open(panel, MultiColorData.Concat({"editableData=internalLightGain0"}).ToArray())
            Dim row As ListViewItem = Find(Of ListView)(f, "lstLightSetting").Items(0)
            ' Each pair of hex digits in "FF800010" gives one column: FF is 255, 80 is 128, 00 is
            ' 0 and 10 is 16.
            Assert.Equal({"255", "128", "0", "16"}, {row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(3).Text, row.SubItems(4).Text})
            ' R and G lit, B off: the ring shows yellow around the black centre.
            Assert.Equal(Color.Yellow.ToArgb(), CType(Find(Of PictureBox)(f, "picImage").Image, Bitmap).GetPixel(24, 24).ToArgb())
            ' A preset button stores its preset number in internalLightGainPreset0: 1 for red, 8
            ' for off. editableData names internalLightGain0, which allows it.
            Click(Find(Of Control)(f, "btnTurnOnRed"))
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:internalLightGainPreset0"))
            Click(Find(Of Control)(f, "btnTurnOff"))
            Assert.Equal("8", HostData.Value("scenes/0/unit0.txt", "d:internalLightGainPreset0"))
        End Using
    End Sub

    <Fact>
    Public Sub PresetsAreRefusedWhenTheGainIsNotEditable()
        Dim panel As New FHV_LightSettingControl.FHV_LightSettingControlLTM_MultiColor()
        ' editableData names only gain0 here, so the preset click stores nothing.
        Using f As ProcItemForm.ProcItemForm = Open(panel, MultiColorData.Concat({"editableData=gain0"}).ToArray())
            Click(Find(Of Control)(f, "btnTurnOnRed"))
            Assert.Null(HostData.Value("scenes/0/unit0.txt", "d:internalLightGainPreset0"))
        End Using
    End Sub

    <Fact>
    Public Sub TheGainSlidersKeepTheGainsOfThePackedTextAndAChangedGainIsPackedAgain()
        Dim panel As New FHV_LightSettingControl.FHV_LightSettingControlLTM_MultiColor()
        ' Here the gain is 16 hex digits, and its first byte, 80, shows as 128 on the red slider.
        Using f As ProcItemForm.ProcItemForm = Open(panel, "internalLightModelInfo0=LIGHT-M,1,S1", "internalLightGain0=8040201000000000",
                                                    "internalLightGainInfo0=g,0,255,1", "internalLightAlwaysLightInfo0=a,0,1,0", "editableData=internalLightGain0")
            ' The form's controls take their unit data again, as on every activation.
            GetType(Form).GetMethod("OnShown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {EventArgs.Empty})
            Dim red As FZ_CustomControl.SliderSet = Find(Of FZ_CustomControl.SliderSet)(f, "sldBrightnessValueRed")
            Assert.Equal(128.0, red.Measurement)
            ' Loading and showing leave the stored packed text as it was.
            Assert.Equal("8040201000000000", HostData.Value("scenes/0/unit0.txt", "d:internalLightGain0"))
            ' The sliders' Paint handlers store the gains: once when drawn, again when one is changed.
            Application.DoEvents()
            red.Measurement = 100
            Application.DoEvents()
            ' Setting red to 100 (hex 64) while keeping 40, 20 and 10 packs the gain again, now as
            ' eight digits: "64402010".
            Assert.Equal("64402010", HostData.Value("scenes/0/unit0.txt", "d:internalLightGain0"))
        End Using
    End Sub

    <Fact>
    Public Sub WithTheLightAlwaysOnTheAlwaysOnGainsAreListed()
        Dim panel As New FHV_LightSettingControl.FHV_LightSettingControlLTM_MultiColor()
        ' With internalLightAlwaysLight0=1, the list shows the always-on gain "10203040" (16, 32,
        ' 48, 64) instead of internalLightGain0.
        Using f As ProcItemForm.ProcItemForm = Open(panel, "internalLightModelInfo0=LIGHT-M,1,S1", "internalLightGain0=FF800010", "internalLightAlwaysLightGain0=10203040",
                                                    "internalLightGainInfo0=g,0,255,1", "internalLightAlwaysLightInfo0=a,0,1,1", "internalLightAlwaysLight0=1", "editableData=internalLightGain0")
            Dim row As ListViewItem = Find(Of ListView)(f, "lstLightSetting").Items(0)
            Assert.Equal({"16", "32", "48", "64"}, {row.SubItems(1).Text, row.SubItems(2).Text, row.SubItems(3).Text, row.SubItems(4).Text})
        End Using
    End Sub

    <Fact>
    Public Sub SingleColourChannelsAreListedAndTheSliderWritesTheSelectedChannel()
        Dim panel As New FHV_LightSettingControl.FHV_LightSettingControlLTM_Single()
        ' The gain info range is 0 to 127, and the gain "00407F10" gives its third part 7F, that
        ' is 127.
        Using f As ProcItemForm.ProcItemForm = Open(panel, "internalLightModelInfo0=LIGHT-S,1,S1", "internalLightGain0=00407F10",
                                                    "internalLightGainInfo0=g,0,127,1", "internalLightAlwaysLightInfo0=a,0,1,0")
            Dim list As ListView = Find(Of ListView)(f, "lstLightSetting")
            ' The single-colour list has one row per part, four in all.
            Assert.Equal(4, list.Items.Count)
            Assert.Equal("127", list.Items(2).SubItems(2).Text)
            ' A part with gain 0 is drawn grey; a lit part of a model without a colour stays blank.
            Dim img As Bitmap = CType(Find(Of PictureBox)(f, "picImage").Image, Bitmap)
            Assert.Equal(Color.FromArgb(130, 130, 130).ToArgb(), img.GetPixel(43, 6).ToArgb())
            Assert.Equal(0, img.GetPixel(80, 43).A)
            ' Only the first byte changes, from 00 to 20 (32), and the gain is stored as 16 digits
            ' with the other parts kept.
            Find(Of FZ_CustomControl.SliderSet)(f, "sldPartsValue").Measurement = 32
            Assert.Equal("20407F1000000000", HostData.Value("scenes/0/unit0.txt", "d:internalLightGain0"))
        End Using
    End Sub

    <Fact>
    Public Sub TheSinglePanelSliderKeepsThePackedGainsAndAChangedGainIsPackedAgain()
        Dim panel As New FHV_LightSettingControl.FHV_LightSettingControlLTM_Single()
        Using f As ProcItemForm.ProcItemForm = Open(panel, "internalLightModelInfo0=LIGHT-S,1,S1", "internalLightGain0=8040201000000000",
                                                    "internalLightGainInfo0=g,0,255,1", "internalLightAlwaysLightInfo0=a,0,1,0")
            GetType(Form).GetMethod("OnShown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(f, {EventArgs.Empty})
            Dim slider As FZ_CustomControl.SliderSet = Find(Of FZ_CustomControl.SliderSet)(f, "sldPartsValue")
            ' The slider shows the first part, 80 (128), of the 16-digit gain.
            Assert.Equal(128.0, slider.Measurement)
            Assert.Equal("8040201000000000", HostData.Value("scenes/0/unit0.txt", "d:internalLightGain0"))
            slider.Measurement = 100
            ' Setting 100 (hex 64) changes only the first byte, and the text keeps all 16 digits,
            ' unlike the multi-colour panel's eight.
            Assert.Equal("6440201000000000", HostData.Value("scenes/0/unit0.txt", "d:internalLightGain0"))
        End Using
    End Sub
End Class
