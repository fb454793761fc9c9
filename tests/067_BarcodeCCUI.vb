Imports System.IO
Imports System.Reflection
Imports Xunit

Public Class T067_BarcodeCCUI
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user types text into the box of a control and presses Enter.</summary>
    Private Shared Sub Type(ByVal c As Control, ByVal text As String)
        ' Takes the first TextBox child of the control; OnKeyDown is protected, so it is called by
        ' reflection with Enter to commit the text as a key press would.
        Dim box As TextBox = c.Controls.OfType(Of TextBox)().First()
        box.Text = text
        GetType(Control).GetMethod("OnKeyDown", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(box, {New KeyEventArgs(Keys.Enter)})
    End Sub

    ''' <summary>
    ''' The New constraint lets one setup open either the normal or the nonstop form. The text file
    ''' supplies the error message and the name of code type 4 that the forms show.
    ''' </summary>
    Private Shared Function Open(Of F As {Form, New})(ByVal ParamArray data() As String) As F
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "BarcodeCC", "Barcode", data)
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit0.txt"), "f0=0,65541,256,100,100,300,300" & vbLf)
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "BarcodeCC.txt"), {"MeasErrorMsg3=Detection error", "CodeType4=ITF"})
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.exitMode = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("BarcodeCC", 0)
        Dim form As New F()
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Unit data is stored under keys prefixed "d:" in scene 0's unit0.txt.
    ''' </summary>
    Private Shared Function Stored(ByVal ident As String) As String
        Return HostData.Value("scenes/0/unit0.txt", "d:" & ident)
    End Function

    <Fact>
    Public Sub TeachingReadsTheCodeAndShowsWhatWasRead()
        ' Units are stored without the prefix here, read back with "d:"; overallQuality 3.46 is
        ' expected to show rounded to one decimal as "3.5".
        Using f As BarcodeCC_UI.NormalForm = Open(Of BarcodeCC_UI.NormalForm)("codeType=4", "composite=1", "decodeCharNum=6", "decodeCharStr=XYZ987",
                                                                            "overallQuality=3.46", "getErrorCode=5", "lowerCharNum=5", "upperCharNum=20")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Dim limit As FZ_CustomControl.LimitBox = Find(Of FZ_CustomControl.LimitBox)(f, "limCharNum")
            ' The limit box shows the stored lower and upper character counts of 5 and 20.
            Assert.Equal({5.0, 20.0}, {limit.LowValue, limit.UppValue})
            Find(Of Button)(f, "btnDetectType").PerformClick()
            ' After detection, the flag excuteMeasureWithDetectCode is written back as 0; the
            ' labels and code type then show the stored decode results.
            Assert.Equal("0", Stored("excuteMeasureWithDetectCode"))
            Assert.Equal("Detection error", Find(Of Label)(f, "lblErrorMessage").Text)
            Assert.Equal("6", Find(Of Label)(f, "lblDecodeCharNum").Text)
            Assert.Equal("XYZ987", Find(Of Label)(f, "lbCompStrOut").Text)
            Assert.Equal("3.5", Find(Of Label)(f, "lblIntegratedQualityScore").Text)
            Assert.Equal("ITF", Find(Of ComboBox)(f, "cmbCodeType").Text)
            Assert.True(Find(Of CheckBox)(f, "chkComposite").Checked)
        End Using
    End Sub

    <Fact>
    Public Sub TheResultListShowsEachCompareStringAndTakesAnEditedOne()
        Using f As BarcodeCC_UI.NormalForm = Open(Of BarcodeCC_UI.NormalForm)("compString00=FIRST", "compString02=THIRD")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim list As ListView = Find(Of ListView)(f, "listIndex")
            ' The list always has 36 rows however many compare strings are stored; row n maps to
            ' key compString plus a two-digit n, so row 2 shows compString02.
            Assert.Equal(36, list.Items.Count)
            Assert.Equal("THIRD", list.Items(2).SubItems(1).Text)
            list.Focus()
            ' Only row 1 is selected, so the typed text goes to row 1 and to key compString01.
            list.Items(0).Selected = False
            list.Items(1).Selected = True
            Type(Find(Of Control)(f, "sftKeyResultCompString"), "SECOND")
            Assert.Equal("SECOND", list.Items(1).SubItems(1).Text)
            Assert.Equal("SECOND", Stored("compString01"))
        End Using
    End Sub

    <Fact>
    Public Sub TheNonstopJudgeEditorWritesTheJudgeOnOKOnly()
        ' Each Open calls HostData.Fresh, so both forms below start from this same data rather
        ' than from what the first form left.
        Dim data() As String = {"decodeCharNum=12", "decodeCharStr=ABC123", "lowerCharNum=5", "upperCharNum=20", "judgeCompString=ABC*", "judgeCompWildcard=1", "lowerOverallGrade=2"}
        Using f As BarcodeCC_UI.NonstopForm = Open(Of BarcodeCC_UI.NonstopForm)(data)
            Assert.Equal("12", Find(Of Label)(f, "lblDecodeCharNum").Text)
            Assert.Equal("ABC123", Find(Of Label)(f, "lbCompStrOut").Text)
            Assert.True(Find(Of CheckBox)(f, "chkJudgeConpWildcard").Checked)
            Find(Of FZ_CustomControl.LimitBox)(f, "limCharNum").UppValue = 30
            ' Cancel discards the edit to 30, so upperCharNum stays 20.
            Find(Of Button)(f, "btnCancel").PerformClick()
            Assert.Equal("20", Stored("upperCharNum"))
        End Using
        Using f As BarcodeCC_UI.NonstopForm = Open(Of BarcodeCC_UI.NonstopForm)(data)
            Find(Of FZ_CustomControl.LimitBox)(f, "limCharNum").UppValue = 30
            ' OK writes the edited upper limit and sets exitMode to 1; the values not edited are
            ' checked below to be kept.
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
        Assert.Equal("30", Stored("upperCharNum"))
        Assert.Equal("5", Stored("lowerCharNum"))
        Assert.Equal("ABC*", Stored("judgeCompString"))
    End Sub
End Class
