Imports Xunit

Public Class T057_A2dcrV400UI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        ' Searches nested controls. Index (0) throws when the name is absent.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control (on any tab page).</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' Calling the protected OnClick raises Click directly, so it works for a button on a tab
        ' page that is not shown. The control does not need to be selectable for this.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>A 2D code unit in normal read mode with a read result, shown.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As A2dcrV400_UI.NormalForm
        HostData.Fresh()
        ' The defaults come first and data is appended after them: read mode 0 and a read result
        ' of 7 characters "ABC1234" with quality 3.26. The tests check these values as shown on
        ' the screen.
        HostData.Unit(0, "2dcrV400", "Code", {"readMode=0", "decodeCharNum=7", "decodeCharStr=ABC1234", "overallQualityD=3.26"}.Concat(data).ToArray())
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New A2dcrV400_UI.NormalForm()
        f.Show()
        Return f
    End Function

    ''' <summary>The user types a number or a text into the box of a control and presses Enter.</summary>
    Private Shared Sub Type(ByVal c As Control, ByVal text As String)
        ' The control's first TextBox takes the text. A KeyDown with Enter, raised through the
        ' protected OnKeyDown, commits the value as a user's Enter would.
        Dim box As TextBox = c.Controls.OfType(Of TextBox)().First()
        box.Text = text
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    <Fact>
    Public Sub SettingsTypedOnTheScreenOfTheUnitAreKeptByOK()
        HostData.Fresh()
        ' Unit 0 starts with a timeout of 789 and a character range of 1 to 20. The test changes
        ' the timeout and the upper limit.
        HostData.Unit(0, "2dcrV400", "Code", "readMode=0", "timeout=789", "lowerCharNum=1", "upperCharNum=20")
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.operateMode = ProcItemForm.Initialize.operateNormal
        ' This form is built by the unit property presenter from a new Model, not constructed
        ' directly as in the other tests. It is disposed by Using after OK.
        Using form As Form = New DaltaRio.UnitPropertyPresenter2(New DaltaRio.Model(), Nothing, 0).CreateForm()
            form.Show()
            Assert.Equal(789.0, Find(Of FZ_CustomControl.NumericBox)(form, "numTimeout").Value)
            Assert.Equal(20.0, Find(Of FZ_CustomControl.LimitBox)(form, "lbxReadStrNum").UppValue)
            ' Tab 1 holds the read-string range box that is typed into next.
            Find(Of TabControl)(form, "tcNormal").SelectedIndex = 1
            Type(Find(Of Control)(form, "lbxReadStrNum"), "36") ' its first box is the upper limit
            ' The detailed-setting button is pressed before the timeout is typed.
            Find(Of Button)(form, "btnDetailedSetting").PerformClick()
            Type(Find(Of Control)(form, "numTimeout"), "1500")
            Find(Of Button)(form, "btnOK").PerformClick()
        End Using
        ' EndSetupUnit runs after the form is gone, and the OK shows up in state.txt as
        ' setupExitMode 1.
        ProcItemForm.Initialize.EndSetupUnit()
        ' The check expects a timeout of 1500, an upper limit of 36 and setupExitMode 1.
        Assert.Equal({"1500", "36", "1"}, {HostData.Value("scenes/0/unit0.txt", "d:timeout"), HostData.Value("scenes/0/unit0.txt", "d:upperCharNum"), HostData.Value("state.txt", "setupExitMode")})
    End Sub

    <Fact>
    Public Sub TeachingAndMeasuringRunFromTheScreenAndShowTheirResults()
        Using f As A2dcrV400_UI.NormalForm = Open("referencePosX=64", "Judge=-12")
            ' The quality 3.26 is shown with one decimal as "3.3". The count and text are shown as
            ' stored.
            Assert.Equal({"7", "ABC1234", "3.3"}, {Find(Of Control)(f, "lblReadStrNumOut").Text, Find(Of Control)(f, "lblCompStrOut").Text, Find(Of Control)(f, "lblIntegratedQualityScore").Text})

            ' After teaching, the flag reads 0 and the 64 written as referencePosX shows as the
            ' reference X.
            Click(Find(Of Button)(f, "btnTeaching"))
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:teachingExcute"))
            Assert.Equal(64.0, Find(Of FZ_CustomControl.StandardSet)(f, "stdsetRefPos").PositionX)

            ' Measuring opens a MessageDialog modally and blocks the click. This timer finds it at
            ' 200 ms intervals, records that it appeared and closes it.
            Dim shown As Boolean = False
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        Dim dlg As Form = Application.OpenForms.OfType(Of FZ_CustomControl.MessageDialog)().FirstOrDefault()
                                        If dlg Is Nothing Then Return
                                        closer.Stop()
                                        shown = True
                                        dlg.Close()
                                    End Sub
            closer.Start()
            Click(Find(Of Button)(f, "btnMeasureExcute"))
            ' The timer is stopped again after the click returns, so it cannot fire in a later
            ' test when no dialog came.
            closer.Stop()
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:autoMeasure"))
            Assert.True(shown)
        End Using
    End Sub

    <Fact>
    Public Sub TheQuietZoneCheckIsOffForPDFCodes()
        Using f As A2dcrV400_UI.NormalForm = Open()
            Dim codeType As ComboBox = Find(Of ComboBox)(f, "cmbCodeType")
            ' There are five code types. Index 3, the one the test treats as PDF, disables the
            ' quiet-zone check, and index 0 enables it again.
            Assert.Equal(5, codeType.Items.Count)
            codeType.SelectedIndex = 3
            Assert.False(Find(Of Control)(f, "chkQZ").Enabled)
            codeType.SelectedIndex = 0
            Assert.True(Find(Of Control)(f, "chkQZ").Enabled)
        End Using
    End Sub
End Class
