Imports System.IO
Imports Xunit

Public Class T070_Search2UI
    ''' <summary>
    ''' Controls.Find with searchAllChildren set to True searches nested containers too. Taking
    ''' index 0 throws when no control has the name, and CType throws when the control is of another
    ''' type, so a renamed control fails the test at once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' OnClick is protected, so it is invoked through reflection; this raises Click on controls
        ' that have no PerformClick, such as a CheckBox, whose own OnClick also toggles Checked.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Unit 1 holds a search unit with the given unit data; its NormalForm shown on the given tab.</summary>
    Private Shared Function Open(ByVal tab As Integer, ByVal ParamArray data() As String) As Search2_UI.NormalForm
        ' The unit data and the text file must exist before OpenTextData and before the form is
        ' constructed, because both read them; Fresh gives the folder the text file is written
        ' under.
        Dim dir As String = HostData.Fresh()
        HostData.Unit(1, "Search2", "Search", data)
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "Search2.txt"), {"ModelRegistDispImageSaved=Saved image", "ModelRegistDispImageMeasure=Measured image"})
        ' The form reads these shared Initialize fields. Resetting exitMode to 0 is what lets a
        ' later check for 1 prove that OK set it.
        ProcItemForm.Initialize.unitNo = 1
        ProcItemForm.Initialize.exitMode = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("Search2", 0)
        Dim f As New Search2_UI.NormalForm()
        f.Show()
        ' The tab is chosen after Show, and DoEvents lets the selection's pending messages run
        ' before the caller looks at the controls.
        Find(Of TabControl)(f, "tcNormal").SelectedIndex = tab
        Application.DoEvents()
        Return f
    End Function

    <Fact>
    Public Sub TheParameterPanelsShowTheUnitsSettingsAndWriteThemBackWhole()
        Using f As Search2_UI.NormalForm = Open(0, "modelParameter=6,7,1,5,0", "measureParameter=1,-30,30,1,16,60,2,3")
            Dim rotationStep As FZ_CustomControl.ValueSetControl = Find(Of FZ_CustomControl.ValueSetControl)(f, "valSetRotationStep")
            Assert.Equal(5.0, rotationStep.Value)
            ' The third field "1" is the manual step mode: the step can be edited.
            Assert.False(Find(Of CheckBox)(f, "chkRotationStepMode").Checked)
            Assert.True(rotationStep.Enabled)
            ' Editing the step writes the whole five-field string back with only the fourth field
            ' changed: "6,7,1,5,0" becomes "6,7,1,6,0".
            rotationStep.Value = 6
            Assert.Equal("6,7,1,6,0", HostData.Value("scenes/0/unit1.txt", "d:modelParameter"))

            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 4
            Application.DoEvents()
            Assert.Equal(2, Find(Of ComboBox)(f, "cmbSort").SelectedIndex)
            ' Turning rotation off changes only the first field of measureParameter from 1 to 0
            ' and disables the rotation range box.
            Click(Find(Of CheckBox)(f, "chkRotation"))
            Assert.Equal("0,-30,30,1,16,60,2,3", HostData.Value("scenes/0/unit1.txt", "d:measureParameter"))
            Assert.False(Find(Of Control)(f, "limitboxRotationRange").Enabled)

            ' exitMode was reset to 0 in Open, so reading 1 afterwards shows that OK set it.
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub TheTestMeasurementShowsTheUnitsResults()
        Using f As Search2_UI.NormalForm = Open(4, "C=2", "CR=98.5", "X=320.25", "Y=240.5", "TH=-1.5")
            ' C is changed after the form opened, so a label reading 3 shows that Measure reads
            ' the unit's current data; each value is shown with four decimals, for example 98.5 as
            ' "98.5000".
            FZ_FormBase.FZ_FormBase.SetUnitData(1, "C", "3")
            Find(Of Button)(f, "btnMeasure").PerformClick()
            Assert.Equal({"3", "98.5000", "320.2500", "240.5000", "-1.5000"},
                         {"lblSearchNumVal", "lblSoukanVal", "lblSerchXVal", "lblSerchYVal", "lblSerchAngleVal"}.Select(Function(n) Find(Of Label)(f, n).Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub OnlyARegisteredModelImageCanBeShownOrDeleted()
        ' With no registered model image, neither delete nor show may be used.
        Using f As Search2_UI.NormalForm = Open(0, "isExistModelImage=0")
            Assert.False(Find(Of Control)(f, "btnDel").Enabled)
            Assert.False(Find(Of Control)(f, "btnModelDisp").Enabled)
        End Using
        Using f As Search2_UI.NormalForm = Open(0, "isExistModelImage=1")
            Dim show As Button = Find(Of Button)(f, "btnModelDisp")
            Assert.True(Find(Of Control)(f, "btnDel").Enabled)
            Assert.False(Find(Of Control)(f, "btnReRegist").Enabled)
            ' The button's caption switches to the "ModelRegistDispImageMeasure" text written in
            ' Open.
            show.PerformClick()
            ' The registered image is shown: it can be registered again, the figure is locked.
            Assert.Equal("Measured image", show.Text)
            Assert.True(Find(Of Control)(f, "btnReRegist").Enabled)
            Assert.False(Find(Of Control)(f, "FigureSetControl_model").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub ASettingsStringWithoutItsFieldCountIsIgnored()
        ' Only three of the eight fields are given here.
        Using f As Search2_UI.NormalForm = Open(4, "measureParameter=1,-30,30")
            ' The designer's string "0,-180,180,0,32,1,-1,0" stays.
            Assert.False(Find(Of CheckBox)(f, "chkRotation").Checked)
            Assert.Equal(32.0, Find(Of FZ_CustomControl.ValueSetControl)(f, "valsetCount").Value)
        End Using
    End Sub
End Class
