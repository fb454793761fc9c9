Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Tests ColorArea_UI against unit 1's file, with unit 0 a camera unit and the camera format taken
''' from system.txt; Stored reads back the d: entries the form writes.
''' </summary>
Public Class T003_ColorAreaUI
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Calling the protected OnClick works the same for the check boxes and radio buttons used
    ''' here: with AutoCheck on they change Checked as a real click would.
    ''' </summary>
    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The user types a number into a box and presses Enter.</summary>
    Private Shared Sub Type(ByVal box As Control, ByVal text As String)
        ' The Enter key is sent through the protected OnKeyDown after the text is set, so the
        ' control handles it as typed input.
        box.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Unit 1 is a colour area unit on a camera of the given format (1 mono, 2 colour).</summary>
    Private Shared Function Open(ByVal format As Integer, ByVal ParamArray data() As String) As ColorArea_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        ' The form copies this format into the unit's cameraColor entry on opening, as the tests
        ' check.
        File.WriteAllText(Path.Combine(dir, "system.txt"), "ImageInfo/format=" & format & vbLf)
        HostData.Unit(0, "CameraImage", "Camera")
        HostData.Unit(1, "ColorArea", "Color area", data)
        ' Set before New so the form opens unit 1.
        ProcItemForm.Initialize.unitNo = 1
        Dim f As New ColorArea_UI.NormalForm()
        f.Show()
        Return f
    End Function

    Private Shared Function Stored(ByVal ident As String) As String
        Return HostData.Value("scenes/0/unit1.txt", "d:" & ident)
    End Function

    <Fact>
    Public Sub AColourRangeIsShownInItsSlotAndATypedLimitReachesTheUnitAndTheSlotColour()
        Using f As ColorArea_UI.NormalForm = Open(2, "flag0=1", "lowerH0=0", "upperH0=60", "lowerS0=50", "upperS0=255", "lowerV0=50", "upperV0=255", "multiSelect=1")
            ' A colour camera opens on tab 0.
            Assert.Equal(0, Find(Of TabControl)(f, "tcNormal").SelectedIndex)
            Assert.Equal("2", Stored("cameraColor"))
            Assert.Equal("60", Find(Of TextBox)(f, "H_Upp").Text)
            Dim slot0 As FZ_CustomControl.GroupPanel = Find(Of FZ_CustomControl.GroupPanel)(f, "color0")
            ' flag0=1 frames slot 0 with width 20; slot 1, which has no flag, has width 0.
            Assert.Equal(20, slot0.FrameWidth)
            Assert.Equal(0, Find(Of FZ_CustomControl.GroupPanel)(f, "color1").FrameWidth)
            Dim before As Color = slot0.FrameColor

            ' Typing 240 writes upperH0 at once and changes slot 0's frame colour, which follows
            ' the slot's range.
            Type(Find(Of TextBox)(f, "H_Upp"), "240")
            Assert.Equal("240", Stored("upperH0"))
            Assert.NotEqual(before, slot0.FrameColor)

            ' The second slot: its limits are written under its own idents, and its flag frames it.
            Click(Find(Of RadioButton)(f, "rdArea1"))
            ' Choosing slot 1 writes colorSetArea=1; the edits below then go to idents ending in
            ' 1, while slot 0's lowerS0 keeps 50.
            Assert.Equal("1", Stored("colorSetArea"))
            ' Clicking CheckBoxEx8 sets flag1 to 1, which gives slot 1 the width-20 frame checked
            ' at the end.
            Click(Find(Of CheckBox)(f, "CheckBoxEx8"))
            Assert.Equal("1", Stored("flag1"))
            Type(Find(Of TextBox)(f, "S_Low"), "30")
            Assert.Equal("30", Stored("lowerS1"))
            Assert.Equal("50", Stored("lowerS0"))
            Assert.Equal(20, Find(Of FZ_CustomControl.GroupPanel)(f, "color1").FrameWidth)
        End Using
    End Sub

    <Fact>
    Public Sub SwitchingTheColourSlotShowsThatSlotsRangeAndSettings()
        ' Opened as ProcItem_UI opens it, in 061's container.
        Dim dir As String = HostData.Fresh()
        File.WriteAllText(Path.Combine(dir, "system.txt"), "ImageInfo/format=2" & vbLf)
        HostData.Unit(0, "CameraImage", "Camera")
        HostData.Unit(1, "ColorArea", "Color area", "multiSelect=1", "flag0=1", "flag1=1", "lowerH0=0", "upperH0=60", "ornot0=0", "backGround0=0", "automatic0=0",
                      "lowerH1=200", "upperH1=240", "ornot1=1", "backGround1=3", "automatic1=1")
        ProcItemForm.Initialize.unitNo = 1
        ' UnitPropertyPresenter2 is given a new Model and unit 1; CreateForm returns the form that
        ' holds the unit's screen, so controls are searched from that form.
        Using form As Form = New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 1).CreateForm()
            form.Show()
            ' Lets queued work from Show run before the clicks below.
            Application.DoEvents()
            ' Switching to slot 1 reloads the H limits, chkOrNot, chkAutomatic and cmbBackground
            ' from the entries ending in 1: 200, 240, checked, checked and index 3.
            Click(Find(Of RadioButton)(form, "rdArea1"))
            Assert.Equal({"200", "240"}, {Find(Of TextBox)(form, "H_Low").Text, Find(Of TextBox)(form, "H_Upp").Text})
            Assert.True(Find(Of CheckBox)(form, "chkOrNot").Checked)
            Assert.True(Find(Of CheckBox)(form, "chkAutomatic").Checked)
            Assert.Equal(3, Find(Of ComboBox)(form, "cmbBackground").SelectedIndex)

            ' Switching back shows slot 0's values and writes colorSetArea=0.
            Click(Find(Of RadioButton)(form, "rdArea0"))
            Assert.Equal({"0", "60"}, {Find(Of TextBox)(form, "H_Low").Text, Find(Of TextBox)(form, "H_Upp").Text})
            Assert.False(Find(Of CheckBox)(form, "chkOrNot").Checked)
            Assert.False(Find(Of CheckBox)(form, "chkAutomatic").Checked)
            Assert.Equal(0, Find(Of ComboBox)(form, "cmbBackground").SelectedIndex)
            Assert.Equal("0", Stored("colorSetArea"))
        End Using
    End Sub

    <Fact>
    Public Sub SingleColourModeKeepsOnlyTheFirstSlot()
        ' With multiSelect=0 only slot 0 is used: flag3=1 does not show on CheckBoxEx4, rdArea3 is
        ' disabled and rdArea0 stays selected.
        Using f As ColorArea_UI.NormalForm = Open(2, "multiSelect=0", "flag0=1", "flag3=1")
            Assert.True(Find(Of CheckBox)(f, "CheckBoxEx1").Checked)
            Assert.False(Find(Of CheckBox)(f, "CheckBoxEx4").Checked)
            Assert.False(Find(Of Control)(f, "rdArea3").Enabled)
            Assert.True(Find(Of RadioButton)(f, "rdArea0").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub AMonoCameraOpensOnTheBinaryTabWithItsLevelsAndBinaryImage()
        ' A mono camera opens on tab 1, the binary tab, instead of tab 0.
        Using f As ColorArea_UI.NormalForm = Open(1, "lowerBinary=40", "upperBinary=200", "binaryImage=1")
            Assert.Equal(1, Find(Of TabControl)(f, "tcNormal").SelectedIndex)
            Assert.Equal("1", Stored("cameraColor"))
            Dim level As FZ_CustomControl.GrayExtractControl = Find(Of FZ_CustomControl.GrayExtractControl)(f, "limTwoValLevel")
            Assert.Equal(200.0, level.UppValue)
            ' DataIdent names the entry the check box writes, here binaryImage.
            Assert.Equal("binaryImage", Find(Of FZ_CustomControl.CheckBoxEx)(f, "chkExtractImage").DataIdent)

            ' LowValue is the name of a box inside the GrayExtractControl; typing 90 there writes
            ' lowerBinary.
            Type(Find(Of TextBox)(level, "LowValue"), "90")
            Assert.Equal("90", Stored("lowerBinary"))
        End Using
    End Sub

    <Fact>
    Public Sub ADrawnRegionIsStoredAndEndsTheAutomaticReferenceWhichIsReadBackFromTheUnit()
        Using f As ColorArea_UI.NormalForm = Open(2, "autoReference=1", "referencePosX=100.5", "referencePosY=80", "referenceArea=5000")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim region As FZ_CustomControl.FigureSetControl = Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetColorArea")
            ' The figure words come back in decimal in f0, so &H10018 is stored as 65560 (65536 +
            ' 24); drawing also writes autoReference=0, and the reference position and area are
            ' then shown from the unit's referencePosX and referenceArea entries.
            region.SetFigureData({&H10018, 1, 10, 20, 200, 150})
            Assert.EndsWith(",65560,1,10,20,200,150", HostData.Value("scenes/0/unit1.txt", "f0"))
            Assert.Equal("0", Stored("autoReference"))
            Assert.Equal(100.5, Find(Of FZ_CustomControl.StandardSet)(f, "stdsetColorArea").PositionX)
            Assert.Equal(5000.0, Find(Of FZ_CustomControl.NumericBox)(f, "numRefArea").Measurement)
        End Using
    End Sub

    <Fact>
    Public Sub MeasureAskedOfTheControllerShowsTheAreaAndCentreOfGravity()
        Using f As ColorArea_UI.NormalForm = Open(2, "area=1234.5", "gravityX=320.25", "gravityY=240")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 5
            ' Measuring leaves autoMeasure at 0 and shows the unit's area and gravityX with four
            ' decimals, so 1234.5 becomes "1234.5000".
            Find(Of Button)(f, "btnMeassure").PerformClick()
            Assert.Equal("0", Stored("autoMeasure"))
            Assert.Equal("1234.5000", Find(Of Label)(f, "lblMeasArea").Text)
            Assert.Equal("320.2500", Find(Of Label)(f, "lblMeasX").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheMaskTabTakesTheStoredMaskModeAndSwitchingToDynamicDropsTheStaticUnit()
        ' isMask=1 with maskType=0 and staticMaskType=1 opens the mask tab on the image mask
        ' choice, with only its group shown.
        Using f As ColorArea_UI.NormalForm = Open(2, "isMask=1", "maskType=0", "staticMaskType=1", "StaticUnitNo=0")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 3
            Assert.True(Find(Of RadioButton)(f, "rdImgMask").Checked)
            Assert.True(Find(Of Control)(f, "grpStaticImgMask").Visible)
            Assert.False(Find(Of Control)(f, "grpDynMask").Visible)

            ' Choosing the dynamic mask writes maskType=1 and StaticUnitNo=-1 in the same step.
            Click(Find(Of RadioButton)(f, "rdDynamicMask"))
            Assert.Equal("1", Stored("maskType"))
            Assert.Equal("-1", Stored("StaticUnitNo"))
            Assert.True(Find(Of Control)(f, "grpDynMask").Visible)

            ' chkMaskReverse writes InvertMask; from unset, one click gives 1.
            Click(Find(Of CheckBox)(f, "chkMaskReverse"))
            Assert.Equal("1", Stored("InvertMask"))
        End Using
    End Sub

    <Fact>
    Public Sub ADynamicMaskImageTheControllerCannotUseIsReportedOnTheDynamicMaskLabel()
        ' Set up by hand because unit 0's file needs an extra i: line appended before unit 1 and
        ' the form are created.
        Dim dir As String = HostData.Fresh()
        File.WriteAllText(Path.Combine(dir, "system.txt"), "ImageInfo/format=2" & vbLf)
        HostData.Unit(0, "CameraImage", "Camera")
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit0.txt"), "i:5=3" & vbLf)
        HostData.Unit(1, "ColorArea", "Color area", "isMask=1", "maskType=1", "DynUnitNo=0", "DynImageNo=0")
        ProcItemForm.Initialize.unitNo = 1
        Using f As New ColorArea_UI.NormalForm()
            f.Show()
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 3
            Dim imageNo As FZ_CustomControl.ValueSetControl = Find(Of FZ_CustomControl.ValueSetControl)(f, "vscDynImageNum")
            Assert.True(imageNo.Enabled)
            Assert.False(Find(Of Control)(f, "lblDynErrorMes").Visible)
            ' The controller finds the format of image 2 unfit for a mask.
            File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit1.txt"), "d:GetImageFormate=1" & vbLf)
            ' Setting Value writes DynImageNo=2; with GetImageFormate=1 now in the file, the
            ' dynamic error label shows and the static one stays hidden.
            imageNo.Value = 2
            Assert.Equal("2", Stored("DynImageNo"))
            Assert.True(Find(Of Control)(f, "lblDynErrorMes").Visible)
            Assert.False(Find(Of Control)(f, "lblStaticErrorMes").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub EditingTheMaskFiguresShowsOnlyTheirEditorUntilTheEditEnds()
        Using f As ColorArea_UI.NormalForm = Open(2, "isMask=1", "maskType=0", "staticMaskType=0")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 3
            Assert.True(Find(Of Control)(f, "grpStaticMask").Visible)
            ' Editing hides grpStaticMask and shows figSetMask in its place.
            Find(Of Button)(f, "btnMaskEdit").PerformClick()
            Dim editor As FZ_CustomControl.FigureSetControl = Find(Of FZ_CustomControl.FigureSetControl)(f, "figSetMask")
            Assert.True(editor.Visible)
            Assert.False(Find(Of Control)(f, "grpStaticMask").Visible)

            ' The first visible button of the editor is taken as the one that ends the edit, which
            ' brings grpStaticMask back.
            editor.Controls.OfType(Of Button)().First(Function(b) b.Visible).PerformClick()
            Assert.False(editor.Visible)
            Assert.True(Find(Of Control)(f, "grpStaticMask").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub OkAndCancelCloseTheScreenWithTheirExitMode()
        ' Each pass opens a fresh form: OK hides it with exitMode 1, Cancel with exitMode 0.
        For Each ok As Boolean In {True, False}
            Using f As ColorArea_UI.NormalForm = Open(2)
                Find(Of Button)(f, If(ok, "btnOK", "btnCancel")).PerformClick()
                Assert.False(f.Visible)
                Assert.Equal(If(ok, 1, 0), ProcItemForm.Initialize.exitMode)
            End Using
        Next
    End Sub
End Class
