Imports System.IO
Imports Xunit

Public Class T066_DifferenceExtractUI
    ''' <summary>
    ''' Same as the other tests' Find, but it takes any Control so that nested containers can be
    ''' searched too.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Control, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Unit 0 is a difference extraction unit with a registered model figure.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As DifferenceExtract_UI.NormalForm
        ' The ProcItemForm.Initialize values are set before the form is built, and exitMode is
        ' reset to 0 so that a later change to 1 shows that OK ran.
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "DifferenceExtract", "Diff", data)
        ' This figure line is appended after HostData.Unit writes the unit, giving the model
        ' figure control a registered figure.
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit0.txt"), "f0=0,65541,256,100,100,300,300" & vbLf)
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' Message1 is the caution text that the model figure control is expected to show.
        File.WriteAllLines(Path.Combine(dir, "text", "DifferenceExtract.txt"), {"Message1=Register the model again."})
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("DifferenceExtract", 0)
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New DifferenceExtract_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheActionModeDecidesWhichOfItsSettingsCanBeChosen()
        ' DIcode 5 appears as "00101", its five-digit binary form; modekind 1 selects mode index
        ' 1.
        Using f As DifferenceExtract_UI.NormalForm = Open("modekind=1", "DIcode=5", "changingmodekind=1", "modelState=1")
            Dim mode As ComboBox = Find(Of ComboBox)(f, "cmbSelectMode")
            Dim diCode As ComboBox = Find(Of ComboBox)(f, "cmbSelectDICode")
            Dim changing As ComboBox = Find(Of ComboBox)(f, "cmbSelectChanging")
            Assert.Equal(1, mode.SelectedIndex)
            Assert.Equal("00101", diCode.Text)
            Assert.True(diCode.Enabled)
            ' Mode 1 enables only the DI code list, mode 2 only the changing list, and mode 0
            ' neither.
            Assert.False(changing.Enabled)

            diCode.SelectedIndex = 9
            ' The selection is written to the unit file at once; item index 9 is stored as code 9.
            Assert.Equal("9", HostData.Value("scenes/0/unit0.txt", "d:DIcode"))
            mode.Focus()
            mode.SelectedIndex = 2
            Assert.Equal("2", HostData.Value("scenes/0/unit0.txt", "d:modekind"))
            Assert.False(diCode.Enabled)
            Assert.True(changing.Enabled)
            mode.SelectedIndex = 0
            Assert.False(diCode.Enabled)
            Assert.False(changing.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EachTabShowsItsImageAndOKClosesOnTheExtractImage()
        Using f As DifferenceExtract_UI.NormalForm = Open("modelState=1")
            Dim tabs As TabControl = Find(Of TabControl)(f, "tcNormal")
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            ' The image window's subNo follows the tab: 10000 on tabs 0 and 1, 40000 on tab 2 and
            ' 50000 on tab 3.
            Assert.Equal(10000, img.subNo)
            tabs.SelectedIndex = 2
            Assert.Equal(40000, img.subNo)
            Assert.Same(tabs.TabPages(2), Find(Of Control)(f, "btnOK").Parent)
            tabs.SelectedIndex = 3
            Assert.Equal(50000, img.subNo)
            tabs.SelectedIndex = 1
            Assert.Equal(10000, img.subNo)
            ' OK is placed on tab 2, yet clicking it switches the image to 50000 and sets exitMode
            ' to 1.
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(50000, img.subNo)
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub AModelSettingChangeOrAnUnregisteredModelAsksForRegistration()
        Using f As DifferenceExtract_UI.NormalForm = Open("modelState=0")
            ' An unregistered model (modelState=0) shows the caution as soon as the form opens.
            Assert.Equal("Register the model again.", Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetModel").CautionMessage)
        End Using
        Using f As DifferenceExtract_UI.NormalForm = Open("modelState=1", "boundaryInspection=0")
            Dim model As FZ_CustomControl.FigureSetControl = Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetModel")
            Assert.Equal("", model.CautionMessage)
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 1
            Dim boundary As CheckBox = Find(Of CheckBox)(f, "chkAriaKensa")
            ' CheckBox has no PerformClick, so the protected OnClick is invoked by reflection. It
            ' toggles boundaryInspection from 0 to 1, and that settings change brings back the
            ' caution.
            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(boundary, {EventArgs.Empty})
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:boundaryInspection"))
            Assert.Equal("Register the model again.", model.CautionMessage)
        End Using
    End Sub
End Class
