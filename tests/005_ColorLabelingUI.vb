Imports System.IO
Imports System.Reflection
Imports Xunit

''' <summary>
''' Drives the colour labelling screens through their controls, then checks what they show and what
''' they write to the unit's stored data. Prepare builds a fresh host data folder with a camera as
''' unit 0, a labelling unit as unit 1 and the screen's text file. It then points
''' ProcItemForm.Initialize at unit 1. Open, or the presenter path in one test, creates and shows
''' the form. Find, Click and Type act for the user, and Stored reads back the "d:" entries of scene
''' 0's unit 1 file, so each assertion checks the written value rather than only the control.
''' </summary>
Public Class T005_ColorLabelingUI
    ''' <summary>
    ''' Searches all nested controls and takes the first match by name; a name that is not found
    ''' throws at the (0) index instead of returning Nothing.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Calls the protected OnClick by reflection, so Click handlers run even for a control on a tab
    ''' page not selected, where Button.PerformClick acts only on a selectable control.
    ''' </summary>
    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The user types a number into a box and presses Enter.</summary>
    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        box.Text = text
        ' Enter is raised after Text is set, so the box's Enter handling takes the typed value as
        ' a user's entry would.
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Unit 1 is a colour labelling unit on a colour camera.</summary>
    Private Shared Sub Prepare(ByVal data() As String)
        Dim dir As String = HostData.Fresh()
        ' WriteAllText replaces any earlier system.txt, so every test starts from this single
        ' entry.
        File.WriteAllText(Path.Combine(dir, "system.txt"), "ImageInfo/format=2" & vbLf)
        HostData.Unit(0, "CameraImage", "Camera")
        HostData.Unit(1, "ColorLabeling", "Labeling", data)
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' The screen reads these keys through the text handle opened below: "Label count:"
        ' reappears as a feature name on the nonstop screen, and "Label count" as the message
        ' dialog title.
        File.WriteAllLines(Path.Combine(dir, "text", "ColorLabeling.txt"), {"LabelCount:=Label count:", "MsgboxTitleA=Label count"})
        ' Set before any form is built, and equal to the unit number given to HostData.Unit above,
        ' so the screens created afterwards work on unit 1's data.
        ProcItemForm.Initialize.unitNo = 1
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("ColorLabeling", 0)
    End Sub

    ''' <summary>
    ''' The New constraint lets the test build any of the screen types; Show runs the form's Load
    ''' handling before the test touches its controls.
    ''' </summary>
    Private Shared Function Open(Of F As {Form, New})(ByVal ParamArray data() As String) As F
        Prepare(data)
        Dim form As New F()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Unit entries are stored under a "d:" prefix in scenes/0/unit1.txt, so this reads exactly
    ''' what the screen wrote.
    ''' </summary>
    Private Shared Function Stored(ByVal ident As String) As String
        Return HostData.Value("scenes/0/unit1.txt", "d:" & ident)
    End Function

    ''' <summary>The host call with which ProcItem_UI takes the unit's setup copy.</summary>
    Private Declare Function BeginSetupUnit2 Lib "FZ-VBSupport.dll" (ByVal unitNo As Integer) As Integer

    <Fact>
    Public Sub TheSortItemAndDirectionAreDecodedFromOneNumberAndWrittenBackTogether()
        Using f As ColorLabeling_UI.NormalForm = Open(Of ColorLabeling_UI.NormalForm)("sortCondition=5")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 5
            Dim sort As ComboBox = Find(Of ComboBox)(f, "cmbSortCondition")
            ' The stored 5 shows as item 2 descending; below, 4 is item 2 ascending and 14 is item
            ' 7 ascending, which fits item × 2 plus 1 for descending.
            Assert.Equal(2, sort.SelectedIndex)
            Assert.True(Find(Of RadioButton)(f, "rdoDescend").Checked)
            Click(Find(Of RadioButton)(f, "rdoAscend"))
            ' Changing only the direction rewrites the whole number: item 2 ascending is stored as
            ' 4.
            Assert.Equal("4", Stored("sortCondition"))
            sort.SelectedIndex = 7
            ' Changing only the item keeps the ascending direction, so item 7 gives 14.
            Assert.Equal("14", Stored("sortCondition"))
        End Using
    End Sub

    <Fact>
    Public Sub TheJudgeTabShowsTheFeatureResultsAndTheChosenFeatureToShow()
        ' Feature data index 1 appears in the controls numbered 2, so featCond1, featDataVal1,
        ' maxJudgeVal1 and featDisp1 all land in the "2" controls checked below.
        Using f As ColorLabeling_UI.NormalForm = Open(Of ColorLabeling_UI.NormalForm)("featCond1=3", "featDataVal1=1520.5", "maxJudgeVal1=2000", "featDisp1=1")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 6
            Assert.Equal(3, Find(Of ComboBox)(f, "cbxJudgeCondition2").SelectedIndex)
            ' Feature values are shown with four decimal places: 1520.5 as "1520.5000" and 2000 as
            ' "2000.0000".
            Assert.Equal("1520.5000", Find(Of Label)(f, "lblJudgeNum2").Text)
            Assert.Equal("2000.0000", Find(Of Label)(f, "lblJudgeMaxNum2").Text)
            Assert.True(Find(Of RadioButton)(f, "rbtJudgeExtDisp2").Checked)

            ' The same offset holds on write: radio button 4 stores featDisp3.
            Click(Find(Of RadioButton)(f, "rbtJudgeExtDisp4"))
            Assert.Equal("1", Stored("featDisp3"))
            ' Only one feature can be chosen for display, so the earlier choice is unchecked.
            Assert.False(Find(Of RadioButton)(f, "rbtJudgeExtDisp2").Checked)

            ' The second page holds features 5 to 8.
            Assert.False(Find(Of Control)(f, "grpJudgeCondition2").Visible)
            ' Paging hides the first group and shows the second, rather than showing both.
            Find(Of Button)(f, "btnPage01").PerformClick()
            Assert.True(Find(Of Control)(f, "grpJudgeCondition2").Visible)
            Assert.False(Find(Of Control)(f, "grpJudgeCondition").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub PickingAnotherFeatureToShowClearsTheOneChosenBefore()
        Using f As ColorLabeling_UI.NormalForm = Open(Of ColorLabeling_UI.NormalForm)("featDisp1=1")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 6
            Click(Find(Of RadioButton)(f, "rbtJudgeExtDisp4"))
            Assert.Equal("1", Stored("featDisp3"))
            ' The earlier choice is cleared in the stored data as well as on screen: featDisp1
            ' goes from 1 to 0.
            Assert.Equal("0", Stored("featDisp1"))
        End Using
    End Sub

    <Fact>
    Public Sub MeasureRefreshesTheResultsFromTheController()
        Using f As ColorLabeling_UI.NormalForm = Open(Of ColorLabeling_UI.NormalForm)()
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 6
            Dim unitFile As String = Path.Combine(HostData.Folder(), "scenes", "0", "unit1.txt")
            ' Appended after the form has loaded, so the value can reach the label only if the
            ' measure button rereads the unit data.
            File.AppendAllText(unitFile, "d:featDataVal0=12" & vbLf)
            Find(Of Button)(f, "btnMeassure").PerformClick()
            ' Once the button has run, autoMeasure is left at 0 in the store.
            Assert.Equal("0", Stored("autoMeasure"))
            Assert.Equal("12.0000", Find(Of Label)(f, "lblJudgeNum1").Text)
        End Using
    End Sub

    <Fact>
    Public Sub ALabelCountAboveTheControllersLimitIsRefusedWithAMessageAndOkStoresTheLimit()
        ' Opened as ProcItem_UI opens it: the screen in 061's container, the unit's setup copy taken.
        Prepare({"upperLabelMaxNum=100", "labelMaxNum=10"})
        ' BeginSetupUnit2 here and EndSetupUnit after the form is disposed bracket the edit, and
        ' the stored value is checked only after the second.
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
        BeginSetupUnit2(1)
        Using form As Form = New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 1).CreateForm()
            form.Show()
            ' DoEvents lets the newly shown form handle pending messages before its tab is
            ' changed.
            Application.DoEvents()
            Find(Of TabControl)(form, "tcNormal").SelectedIndex = 5
            Dim shown As String = Nothing
            ' Type blocks while the modal message dialog is open, but this WinForms timer still
            ' ticks in the dialog's message loop. It polls every 200 ms until a dialog exists,
            ' then records its title and closes it.
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                        If dlg Is Nothing Then Return
                                        closer.Stop()
                                        shown = dlg.Text
                                        dlg.Close()
                                    End Sub
            closer.Start()
            Dim count As FZ_CustomControl.NumericBox = Find(Of FZ_CustomControl.NumericBox)(form, "lblMaxNum")
            Type(count.Controls.OfType(Of TextBox)().First(), "500")
            ' Stopped again in case no dialog appeared, so the timer cannot fire during later
            ' steps.
            closer.Stop()
            Assert.Equal("Label count", shown)
            ' 500 is above upperLabelMaxNum=100, so the box holds that limit instead of the typed
            ' value.
            Assert.Equal(100.0, count.Value)
            Find(Of Button)(form, "btnOK").PerformClick()
        End Using
        ProcItemForm.Initialize.EndSetupUnit()
        Assert.Equal("100", Stored("labelMaxNum"))
    End Sub

    <Fact>
    Public Sub TheNonstopScreenNamesEachFeatureAndWritesItsLimitsOnOkOnly()
        ' featCond0=1 sets up feature 0 on the first row, while featCond1=0 leaves the second
        ' row's limit box disabled.
        Using f As ColorLabeling_UI.NonstopForm = Open(Of ColorLabeling_UI.NonstopForm)("featCond0=1", "featCond1=0", "featDataVal0=4", "lowerFeat0=1", "upperFeat0=5")
            Assert.Equal("Label count:", Find(Of Label)(f, "lblJudgeCondition1").Text)
            Assert.Equal("4.0000", Find(Of Label)(f, "lblJudgeNum1").Text)
            Assert.False(Find(Of Control)(f, "lbxJudgeV2").Enabled)
            Dim limit As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "lbxJudgeV1")
            Assert.Equal(5.0, limit.UppValue)
            limit.UppValue = 8
            ' Cancel leaves the stored upper limit at 5, although the box showed 8.
            Find(Of Button)(f, "btnCancel").PerformClick()
            Assert.Equal("5", Stored("upperFeat0"))
        End Using
        Using f As ColorLabeling_UI.NonstopForm = Open(Of ColorLabeling_UI.NonstopForm)("featCond0=1", "upperFeat0=5")
            Find(Of FZ_CustomControl.LimitBox)(f, "lbxJudgeV1").UppValue = 8
            Find(Of Button)(f, "btnOK").PerformClick()
            ' OK closes with exit mode 1; the stored value is checked only after the form is
            ' disposed.
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
        Assert.Equal("8", Stored("upperFeat0"))
    End Sub

    <Fact>
    Public Sub OkAndCancelCloseTheScreenWithTheirExitMode()
        ' Runs the same check for OK and then Cancel, on a fresh form each time.
        For Each ok As Boolean In {True, False}
            Using f As ColorLabeling_UI.NormalForm = Open(Of ColorLabeling_UI.NormalForm)()
                Find(Of Button)(f, If(ok, "btnOK", "btnCancel")).PerformClick()
                Assert.False(f.Visible)
                ' OK sets exit mode 1 and Cancel sets 0, and both hide the form.
                Assert.Equal(If(ok, 1, 0), ProcItemForm.Initialize.exitMode)
            End Using
        Next
    End Sub
End Class
