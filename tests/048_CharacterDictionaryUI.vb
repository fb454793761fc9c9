Imports Xunit

Public Class T048_CharacterDictionaryUI
    ''' <summary>
    ''' Searches nested controls by name; a missing name throws from the index.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>A dictionary with 3 patterns of "0" (the second off) and 2 of "A", shown.</summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As CharacterDictionary_UI.NormalForm
        HostData.Fresh()
        ' Forty-one two-digit entries: "03", nine "00", "02" and thirty "00". Code 0 therefore has
        ' 3 patterns, code 10 has 2, and every other code has none.
        Dim patternNum As String = "03" & String.Concat(Enumerable.Repeat("00", 9)) & "02" & String.Concat(Enumerable.Repeat("00", 30))
        ' enableAll=101 marks the three patterns of code 0 as ON, OFF and ON, one digit per
        ' pattern.
        HostData.Unit(0, "CharacterDictionary", "Dic", {"patternNum=" & patternNum, "enableAll=101", "valid=1"}.Concat(data).ToArray())
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New CharacterDictionary_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheCodesAndPatternsAreListedAndAPatternIsMovedToTheCodePicked()
        Using f As CharacterDictionary_UI.NormalForm = Open()
            Dim codes As ListView = Find(Of ListView)(f, "listCode")
            ' One list row for each of the 41 patternNum entries; row 10 is code "A" with its 2
            ' patterns.
            Assert.Equal(41, codes.Items.Count)
            Assert.Equal({"A", "2"}, {codes.Items(10).Text, codes.Items(10).SubItems(1).Text})
            Dim patterns As ListView = Find(Of ListView)(f, "listIndex")
            Assert.Equal({"ON", "OFF", "ON"}, patterns.Items.Cast(Of ListViewItem).Select(Function(i) i.SubItems(1).Text).ToArray())
            ' Opening the screen moves no pattern.
            Assert.Null(HostData.Value("scenes/0/unit0.txt", "d:code"))

            ' Only picking a code in the combo box writes d:code, here index 10.
            Find(Of ComboBox)(f, "cmbCode").SelectedIndex = 10
            Assert.Equal("10", HostData.Value("scenes/0/unit0.txt", "d:code"))
        End Using
    End Sub

    <Fact>
    Public Sub APatternIsSwitchedOnOnlyWhereTheUnitAllowsTheEdit()
        ' editableData=enable lets the check go through, and it writes the pattern index 1 and an
        ' enable value of 1.
        Using f As CharacterDictionary_UI.NormalForm = Open("editableData=enable")
            Dim patterns As ListView = Find(Of ListView)(f, "listIndex")
            patterns.Items(1).Checked = True
            Assert.Equal("ON", patterns.Items(1).SubItems(1).Text)
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:indexNo"))
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:enable"))
        End Using
        Using f As CharacterDictionary_UI.NormalForm = Open()
            Dim patterns As ListView = Find(Of ListView)(f, "listIndex")
            ' Without that key, the off pattern is marked Gold and checking it writes nothing to
            ' the unit.
            Assert.Equal(Color.Gold, patterns.Items(1).BackColor)
            patterns.Items(1).Checked = True
            Assert.Null(HostData.Value("scenes/0/unit0.txt", "d:enable"))
        End Using
    End Sub
End Class
