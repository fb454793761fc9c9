Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class T090_EmbrocationTrackUI
    ''' <summary>
    ''' Deep search by name, casting the first match; it throws when nothing matches.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user types a number into a box and presses Enter.</summary>
    Private Shared Sub Type(ByVal box As TextBox, ByVal text As String)
        ' Text is set first so the Enter handling sees the new value. OnKeyDown is protected, so
        ' reflection raises it, running the box's KeyDown handlers as a real key press would.
        box.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>Unit 1 is an embrocation track unit on a colour camera.</summary>
    Private Shared Function Open(Of F As {Form, New})(ByVal ParamArray data() As String) As F
        Dim dir As String = HostData.Fresh()
        ' system.txt and both units are written before New F(), so the form finds all its data
        ' when it opens.
        File.WriteAllText(Path.Combine(dir, "system.txt"), "ImageInfo/format=2" & vbLf)
        HostData.Unit(0, "CameraImage", "Camera")
        HostData.Unit(1, "EmbrocationTrack", "Track", data)
        ' The track unit, not the camera unit 0, is made current; the form edits unitNo's data.
        ProcItemForm.Initialize.unitNo = 1
        Dim form As New F()
        form.Show()
        Return form
    End Function

    Private Shared Function Stored(ByVal ident As String) As String
        ' Reads the d:<ident> item from unit 1's file in scene 0, where the form writes its edits
        ' back.
        Return HostData.Value("scenes/0/unit1.txt", "d:" & ident)
    End Function

    <Fact>
    Public Sub ATypedColourLimitReachesTheUnitAndFramesItsSlot()
        ' Colour slot 0 is seeded with its upper H, S and V, and the H upper box is expected to
        ' show 60.
        Using f As EmbrocationTrack_UI.NormalForm = Open(Of EmbrocationTrack_UI.NormalForm)("flag0=1", "upperH0=60", "upperS0=255", "upperV0=255", "multiSelect=1")
            Assert.Equal("60", Find(Of TextBox)(f, "H_Upp").Text)
            Dim slot As FZ_CustomControl.GroupPanel = Find(Of FZ_CustomControl.GroupPanel)(f, "color0")
            ' The frame colour is captured before the edit, so the test only needs it to change
            ' rather than equal a particular colour.
            Dim before As Color = slot.FrameColor
            Type(Find(Of TextBox)(f, "H_Upp"), "240")
            Assert.Equal("240", Stored("upperH0"))
            Assert.NotEqual(before, slot.FrameColor)
        End Using
    End Sub

    <Fact>
    Public Sub EachRouteButtonEditsItsOwnFigureAndHidesTheOthersUntilTheEditEnds()
        Using f As EmbrocationTrack_UI.NormalForm = Open(Of EmbrocationTrack_UI.NormalForm)("binaryImage=0")
            ' Each route button below points the figure editor at its own data index and changes
            ' the image window's subNo while its edit lasts.
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim editor As FZ_CustomControl.FigureSetControl = Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetEmbrocationTrack")
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            Assert.Equal(10003, img.subNo)

            Find(Of Button)(f, "btnEndLine").PerformClick()
            ' End line edits figure 3 and hides the other route buttons, such as btnArea.
            Assert.Equal(3, editor.DataIdentNum_Figure)
            Assert.False(Find(Of Control)(f, "btnArea").Visible)
            Assert.Equal(10000 + &H800, img.subNo)

            ' The editor's own button ends the edit.
            editor.Controls.OfType(Of Button)().First(Function(b) b.Visible).PerformClick()
            ' Ending the edit shows the hidden buttons again and restores the subNo the tab had
            ' before any button was pressed.
            Assert.True(Find(Of Control)(f, "btnArea").Visible)
            Assert.Equal(10003, img.subNo)

            Find(Of Button)(f, "btnIgnore").PerformClick()
            ' Ignore edits figure 2 with yet another subNo.
            Assert.Equal(2, editor.DataIdentNum_Figure)
            Assert.Equal(10000 + 512, img.subNo)
        End Using
    End Sub

    <Fact>
    Public Sub AFailedMaskCreationIsReportedAndARegisteredModelDropsTheCaution()
        ' -1 is expected to fail and 0 to succeed, and the message dialog is expected only for the
        ' non-zero result.
        For Each result As Integer In {-1, 0}
            Using f As EmbrocationTrack_UI.NormalForm = Open(Of EmbrocationTrack_UI.NormalForm)("createMask=" & result, "modelState=0")
                Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
                Dim shown As Boolean = False
                ' PerformClick blocks while a modal dialog is open. A WinForms timer still ticks
                ' on the modal loop, so it finds the dialog, records that it appeared and closes
                ' it, which lets the click return.
                Dim closer As New Timer With {.Interval = 200}
                AddHandler closer.Tick, Sub()
                                            Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                            If dlg Is Nothing Then Return
                                            shown = True
                                            dlg.Close()
                                        End Sub
                closer.Start()
                Dim unitFile As String = Path.Combine(HostData.Folder(), "scenes", "0", "unit1.txt")
                ' modelState is flipped to 1 in the file after the form opened, so the cleared
                ' caution shows that the click reads the file again.
                File.WriteAllText(unitFile, File.ReadAllText(unitFile).Replace("modelState=0", "modelState=1"))
                Find(Of Button)(f, "btnCreateMask").PerformClick()
                closer.Stop()
                Assert.Equal(result <> 0, shown)
                Assert.Equal("", Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetEmbrocationTrack").CautionMessage)
                ' No SavingRouteForm is left open after either outcome.
                Assert.Empty(Application.OpenForms.OfType(Of EmbrocationTrack_UI.SavingRouteForm)())
            End Using
        Next
    End Sub

    <Fact>
    Public Sub TheInspectionKindEnablesItsLimitsAndMeasureShowsTheResults()
        ' With inspectionKind=1, the max width limits are disabled and the long-length limits
        ' enabled. lenLong is shown with four decimals: 340.25 becomes 340.2500.
        Using f As EmbrocationTrack_UI.NormalForm = Open(Of EmbrocationTrack_UI.NormalForm)("inspectionKind=1", "lenLong=340.25", "upperLenLong=400")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 3
            Assert.False(Find(Of Control)(f, "lmtMaxWidth").Enabled)
            Dim lenLong As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "lmtLenLong")
            Assert.True(lenLong.Enabled)
            Assert.Equal("340.2500", Find(Of Label)(f, "lblLenLongValue").Text)
            ' The LimitBox's right-most TextBox by Left is taken as its upper field; typing 380
            ' there writes upperLenLong.
            Type(lenLong.Controls.OfType(Of TextBox)().OrderBy(Function(b) b.Left).Last(), "380")
            Assert.Equal("380", Stored("upperLenLong"))

            ' Switching the kind to 0 swaps which limit box is enabled.
            Find(Of ComboBox)(f, "cmbInspectionKind").SelectedIndex = 0
            Assert.True(Find(Of Control)(f, "lmtMaxWidth").Enabled)
            Assert.False(lenLong.Enabled)

            Dim unitFile As String = Path.Combine(HostData.Folder(), "scenes", "0", "unit1.txt")
            ' maxWidth is appended to the unit file before Measure, so the label must show the
            ' value read at that click.
            File.AppendAllText(unitFile, "d:maxWidth=12.5" & vbLf)
            Find(Of Button)(f, "btnMeassure").PerformClick()
            ' After Measure, autoMeasure is stored as 0 and 12.5 is shown as 12.5000.
            Assert.Equal("0", Stored("autoMeasure"))
            Assert.Equal("12.5000", Find(Of Label)(f, "lblMaxWidthValue").Text)
        End Using
    End Sub

    <Fact>
    Public Sub TheNonstopScreenShowsTheResultsForItsKindAndWritesItsLimitsOnOkOnly()
        ' The nonstop screen shows results for its kind at open. A limit set on it stays pending,
        ' so Cancel leaves the stored 9.
        Using f As EmbrocationTrack_UI.NonstopForm = Open(Of EmbrocationTrack_UI.NonstopForm)("inspectionKind=0", "maxWidth=7", "upperMaxWidth=9")
            Assert.Equal("7.0000", Find(Of Label)(f, "lblMaxWidthValue").Text)
            Assert.False(Find(Of Control)(f, "lmtLenLong").Enabled)
            Find(Of FZ_CustomControl.LimitBox)(f, "lmtMaxWidth").UppValue = 11
            Find(Of Button)(f, "btnCancel").PerformClick()
            Assert.Equal("9", Stored("upperMaxWidth"))
        End Using
        ' A second, fresh open: OK writes the pending 11 and sets exitMode to 1.
        Using f As EmbrocationTrack_UI.NonstopForm = Open(Of EmbrocationTrack_UI.NonstopForm)("upperMaxWidth=9")
            Find(Of FZ_CustomControl.LimitBox)(f, "lmtMaxWidth").UppValue = 11
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
        ' Checked after the Using block, so the written limit survives closing the form.
        Assert.Equal("11", Stored("upperMaxWidth"))
    End Sub

    <Fact>
    Public Sub OkAndCancelCloseTheScreenWithTheirExitMode()
        ' exitMode is not reset between passes; the OK pass leaves 1, so the Cancel pass must
        ' write 0 itself.
        For Each ok As Boolean In {True, False}
            Using f As EmbrocationTrack_UI.NormalForm = Open(Of EmbrocationTrack_UI.NormalForm)()
                Find(Of Button)(f, If(ok, "btnOK", "btnCancel")).PerformClick()
                Assert.False(f.Visible)
                Assert.Equal(If(ok, 1, 0), ProcItemForm.Initialize.exitMode)
            End Using
        Next
    End Sub
End Class
