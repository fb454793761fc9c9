Imports System.IO
Imports Xunit

Public Class T044_CharacterInspectUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Units 0 and 1 are model dictionaries (1 disabled), unit 2 the character inspection, shown.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As CharacterInspect_UI.NormalForm
        ' Unit 1 receives an extra line after it is written. The other dictionary scenes and units
        ' 1 to 3 start at -1, and the caller supplies dicUnit0 and any other keys.
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "ModelDictionary", "Dic A")
        HostData.Unit(1, "ModelDictionary", "Dic B")
        File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit1.txt"), "i:0=1" & vbLf)
        HostData.Unit(2, "CharacterInspect", "Chars", {"dicScene0=-1", "dicScene1=-1", "dicScene2=-1", "dicScene3=-1", "dicUnit1=-1", "dicUnit2=-1", "dicUnit3=-1"}.Concat(data).ToArray())
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        File.WriteAllLines(Path.Combine(dir, "text", "CharacterInspect.txt"), {"None=None", "CurrentScene=Current"})
        ProcItemForm.Initialize.unitNo = 2
        ' The unit number and text handle are set before the form is constructed.
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("CharacterInspect", 0)
        Dim f As New CharacterInspect_UI.NormalForm()
        f.Show()
        f.UpdateTargetData() ' the activation that follows the first showing
        Return f
    End Function

    <Fact>
    Public Sub TheStoredDictionaryUnitIsShownAndAnotherPickedIsWritten()
        Using f As CharacterInspect_UI.NormalForm = Open("dicUnit0=1")
            Dim unit As ComboBox = Find(Of ComboBox)(f, "cmbUnitNo0")
            ' "None" comes first, then the model dictionary units in order, with unit 1 shown with
            ' the "*" prefix.
            Assert.Equal({"None", "0.Dic A", "*1.Dic B"}, unit.Items.Cast(Of Object).Select(Function(i) i.ToString()).ToArray())
            Assert.Equal("*1.Dic B", unit.Text)
            ' Showing the stored unit 1 writes nothing new; the value stays 1.
            Assert.Equal("1", HostData.Value("scenes/0/unit2.txt", "d:dicUnit0"))

            unit.SelectedIndex = 1
            ' Index 1 writes unit 0, and "None" at index 0 writes -1.
            Assert.Equal("0", HostData.Value("scenes/0/unit2.txt", "d:dicUnit0"))
            unit.SelectedIndex = 0
            Assert.Equal("-1", HostData.Value("scenes/0/unit2.txt", "d:dicUnit0"))
        End Using
    End Sub

    <Fact>
    Public Sub TheCharacterBoxesFollowTheSelectedDictionaryAndWriteItsEnableFlags()
        Using f As CharacterInspect_UI.NormalForm = Open("dicUnit0=0", "dicString0=AB", "dicString1=X&Y")
            ' The first dictionary's string "AB" labels one box per character. Boxes past its
            ' length, such as index 2, are disabled.
            Assert.Equal("A", Find(Of CheckBox)(f, "chkIndex0").Text)
            Assert.False(Find(Of CheckBox)(f, "chkIndex2").Enabled)

            ' Switching to the second dictionary relabels the boxes with "X&Y" and changes the
            ' data keys and the all-check button to its "Second" keys.
            Find(Of ComboBox)(f, "cmbSelectDic").SelectedIndex = 1
            Dim amp As FZ_CustomControl.CheckBoxEx = Find(Of FZ_CustomControl.CheckBoxEx)(f, "chkIndex1")
            ' A single "&" in a WinForms label marks a mnemonic, so it is doubled to show a
            ' literal ampersand.
            Assert.Equal("&&", amp.Text)
            Assert.Equal("SecondModelEnable01", amp.DataIdent)
            ' "X&Y" has three characters, so box index 3 is disabled.
            Assert.False(Find(Of CheckBox)(f, "chkIndex3").Enabled)
            Assert.Equal("SecondAllCheck", Find(Of FZ_CustomControl.ImageButton)(f, "btnAll").DataIdent)

            GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(amp, {EventArgs.Empty})
            ' The click checks the box, which writes 1 under the second dictionary's key for index
            ' 01.
            Assert.Equal("1", HostData.Value("scenes/0/unit2.txt", "d:SecondModelEnable01"))
        End Using
    End Sub

    <Fact>
    Public Sub TheMeasureModeEnablesTheCharacterCountOrTheCompareString()
        Using f As CharacterInspect_UI.NormalForm = Open("inspectMode=0")
            Find(Of TabControl)(f, "tcNormal").SelectedIndex = 2
            Dim count As Control = Find(Of Control)(f, "lmtCharNum")
            Dim compare As Control = Find(Of Control)(f, "txtCompareString")
            ' With inspectMode=0, both inputs are off. Mode 1 enables only the character count,
            ' and mode 2 enables only the compare string.
            Assert.False(count.Enabled)
            Assert.False(compare.Enabled)
            Find(Of RadioButton)(f, "rdoMeasMode1").Checked = True
            Assert.True(count.Enabled)
            Assert.False(compare.Enabled)
            Find(Of RadioButton)(f, "rdoMeasMode2").Checked = True
            Assert.False(count.Enabled)
            Assert.True(compare.Enabled)
            ' The compare string's second child is the button that edits compareString.
            Assert.Equal("compareString", CType(compare.Controls(1), FZ_CustomControl.ImageButton).DataIdent)
        End Using
    End Sub
End Class
