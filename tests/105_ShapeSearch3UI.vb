Imports System.IO
Imports Xunit

Public Class T105_ShapeSearch3UI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Unit 1 holds a shape search whose model is drawn as a rectangle; its NormalForm shown.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As ShapeSearch3_UI.NormalForm
        ' Fresh gives the host a new, empty data folder, so every file read here was written by
        ' this test and none by an earlier one.
        Dim dir As String = HostData.Fresh()
        ' The host reads the first line of an ident: the given data stand before these.
        HostData.Unit(1, "ShapeSearch3", "Shape", data.Concat({"inputType=1", "graphicType=2", "midEmpty=1", "crossOutLenX=80", "crossOutWidX=30",
                                                               "checkModelData=1", "subPixelAvailable=1"}).ToArray())
        ' The dialog assertions below look for these two message texts, so both must be in the
        ' item's text file before the form opens and loads it.
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "ShapeSearch3.txt"), {"MessageModelErrorMemory1=Out of memory", "ComplexBackGroundMessage0=Complex background"})
        ' Initialize is set before the form is built. exitMode starts at 0 so that a test can see
        ' OK turn it to 1.
        ProcItemForm.Initialize.unitNo = 1
        ProcItemForm.Initialize.exitMode = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("ShapeSearch3", 0)
        Dim f As New ShapeSearch3_UI.NormalForm()
        ' The form is shown so that its controls report real Visible values; a control on a hidden
        ' form is never Visible.
        f.Show()
        Return f
    End Function

    ''' <summary>Runs the action and returns the text of the message dialog it opens (Nothing when none opens).</summary>
    Private Shared Function DialogText(ByVal action As Action) As String
        ' This stays Nothing unless a tick finds a dialog, which is how the caller tells that no
        ' dialog opened.
        Dim shown As String = Nothing
        ' A Windows Forms timer ticks only while a message loop runs. Its ticks therefore come
        ' during the modal dialog's own loop inside action, and every 200 ms they look for the
        ' dialog.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                    If dlg Is Nothing Then Return
                                    ' The timer stops before the dialog closes, so a later tick
                                    ' cannot catch a second dialog.
                                    closer.Stop()
                                    ' The texts of all the dialog's top-level controls are joined,
                                    ' so Contains matches the message whichever control holds it.
                                    shown = String.Join(" ", dlg.Controls.Cast(Of Control).Select(Function(c) c.Text))
                                    dlg.Close()
                                End Sub
        closer.Start()
        action()
        ' Stopping again covers the case where no dialog opened and the timer was still running.
        closer.Stop()
        Return shown
    End Function

    <Fact>
    Public Sub ADrawnCrossModelIsSetUpAndRegistered()
        Using f As ShapeSearch3_UI.NormalForm = Open()
            Assert.True(Find(Of Control)(f, "grpRectangle").Visible)
            Click(Find(Of RadioButton)(f, "rdoCross"))
            ' The unit data opened with graphicType=2, which shows grpRectangle; choosing the
            ' cross writes 0. Keys carry the "d:" prefix because HostData.Unit stores unit data
            ' that way.
            Assert.Equal("0", HostData.Value("scenes/0/unit1.txt", "d:graphicType"))
            Assert.True(Find(Of Control)(f, "grpCross").Visible)
            Assert.True(Find(Of Control)(f, "lblModelRegWarnMsg").Visible)

            ' Equal X and Y: the Y sizes take the X sizes and are locked.
            Click(Find(Of CheckBox)(f, "chkCrossEqualXY"))
            Assert.Equal("1", HostData.Value("scenes/0/unit1.txt", "d:equalXY"))
            Dim outY As FZ_CustomControl.ValueSetControl = Find(Of FZ_CustomControl.ValueSetControl)(f, "valCrossOutLenY")
            ' With equalXY on, the Y length and width take the X values from the unit data,
            ' crossOutLenX=80 and crossOutWidX=30.
            Assert.Equal({80.0, 30.0}, {outY.Value, Find(Of FZ_CustomControl.ValueSetControl)(f, "valCrossOutWidY").Value})
            Assert.False(outY.Enabled)

            Find(Of Button)(f, "btnRegist").PerformClick()
            ' Registering hides the warning here because the unit data hold checkModelData=1.
            Assert.Equal("0", HostData.Value("scenes/0/unit1.txt", "d:modelRegist"))
            Assert.False(Find(Of Control)(f, "lblModelRegWarnMsg").Visible)

            Find(Of Button)(f, "btnOK").PerformClick()
            ' OK sets exitMode to 1, which Open had set to 0.
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub TheTestMeasurementShowsTheUnitsResults()
        ' The test data stand before the defaults, so the host reads these values first.
        Using f As ShapeSearch3_UI.NormalForm = Open("count=2", "correlation=97.125", "positionX=310.5", "positionY=200", "angle=-2")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 4
            ' count is changed to 3 after the form opened. A label reading 3 rather than 2 shows
            ' that the measurement reads the unit data at click time.
            FZ_FormBase.FZ_FormBase.SetUnitData(1, "count", "3")
            Find(Of Button)(f, "btnMeassure").PerformClick()
            ' Real values are shown with four decimals (97.125 becomes "97.1250", 200 becomes
            ' "200.0000"); the count has none.
            Assert.Equal({"3", "97.1250", "310.5000", "200.0000", "-2.0000"},
                         {"lblSearchNumVal", "lblCorrVal", "lblSearchXVal", "lblSearchYVal", "lblSearchAngleVal"}.Select(Function(n) Find(Of Label)(f, n).Text).ToArray())
        End Using
    End Sub

    <Fact>
    Public Sub AModelTheUnitCouldNotKeepForLackOfMemoryIsReported()
        ' checkModelData=0 overrides the default 1 because it comes first. With result -7,
        ' registration shows the MessageModelErrorMemory1 text and the warning stays.
        Using f As ShapeSearch3_UI.NormalForm = Open("checkModelData=0", "modelRegistorResult=-7")
            Assert.Contains("Out of memory", DialogText(Sub() Find(Of Button)(f, "btnRegist").PerformClick()))
            Assert.True(Find(Of Control)(f, "lblModelRegWarnMsg").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub AReRegistrationTheUnitDoesNotKeepLeavesTheWarningShown()
        Using f As ShapeSearch3_UI.NormalForm = Open("checkModelData=0", "ModelExistState=1")
            ' The model display is opened first, with ModelExistState=1, before the
            ' re-registration.
            Find(Of Button)(f, "btnModelDisp").PerformClick()
            ' Yes to the question, then the registration error is closed.
            Dim answer As New Timer With {.Interval = 200}
            ' The handler is not stopped after its first answer. Each 200 ms it sets Yes on any
            ' open dialog, and that closes it, so both the question and the error that follows are
            ' answered.
            AddHandler answer.Tick, Sub()
                                        Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                        If dlg IsNot Nothing Then dlg.DialogResult = DialogResult.Yes
                                    End Sub
            answer.Start()
            Find(Of Button)(f, "btnReRegist").PerformClick()
            answer.Stop()
            ' After re-registration the unit data read modelUpdate 0 and the warning is still
            ' shown.
            Assert.Equal("0", HostData.Value("scenes/0/unit1.txt", "d:modelUpdate"))
            Assert.True(Find(Of Control)(f, "lblModelRegWarnMsg").Visible)
        End Using
    End Sub

    <Fact>
    Public Sub OKWarnsOnlyWhenComplexBackgroundAndSizeChangeWereBothTurnedOnHere()
        Using f As ShapeSearch3_UI.NormalForm = Open("complexBackGround=0", "changeSize=1")
            ' complexBackGround goes from 0 to 1 during the session while changeSize is 1, so OK
            ' warns and still finishes with exitMode 1.
            FZ_FormBase.FZ_FormBase.SetUnitData(1, "complexBackGround", "1")
            Assert.Contains("Complex background", DialogText(Sub() Find(Of Button)(f, "btnOK").PerformClick()))
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
        ' Here complexBackGround was already 1 when the form opened, so OK opens no dialog and
        ' DialogText gives Nothing.
        Using f As ShapeSearch3_UI.NormalForm = Open("complexBackGround=1", "changeSize=1")
            Assert.Null(DialogText(Sub() Find(Of Button)(f, "btnOK").PerformClick()))
        End Using
    End Sub
End Class
