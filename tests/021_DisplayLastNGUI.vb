Imports Xunit

Public Class T021_DisplayLastNGUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        ' Takes the first match at any depth; it throws when nothing matches.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The child of the named CalculationList.</summary>
    Private Shared Function Part(Of T As Control)(ByVal f As Form, ByVal list As String, ByVal name As String) As T
        ' Searches only the direct children of the list (searchAllChildren False), so a control of
        ' the same name elsewhere on the form is not taken.
        Return CType(Find(Of Control)(f, list).Controls.Find(name, False)(0), T)
    End Function

    Private Shared Function Open(ByVal editableData As String) As DisplayLastNG_UI.NormalForm
        ' Units 0 and 1 exist so that unitNo=1 in unit 2 names a real unit. The judge, result and
        ' saved-data settings all sit in unit 2.
        HostData.Fresh()
        HostData.Unit(0, "CameraImage", "Camera")
        HostData.Unit(1, "Search", "Search")
        HostData.Unit(2, "DisplayLastNG", "Last NG", "judgeMode=1", "judgeStr0=U1.JG", "resultNowDataNG0=-1", "unitNo=1",
                      "setupData0=U1.X", "resultNowDataDATA0=12.5", "commentView0=1", "editableData=" & editableData)
        ' The form opens on unit 2. exitMode is not reset here, so a test that checks it must
        ' reset it first.
        ProcItemForm.Initialize.unitNo = 2
        Dim f As New DisplayLastNG_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheNGConditionImageUnitAndSavedDataAreShownAndSetAndOKEndsTheSetup()
        ' Reset before opening, so the 1 checked after OK comes from this run.
        ProcItemForm.Initialize.exitMode = 0
        Using f As DisplayLastNG_UI.NormalForm = Open("")
            ' judgeMode=1 shows as the all-NG choice. Results print with four decimals, -1 as
            ' "-1.0000" and 12.5 as "12.5000". commentView0=1 ticks the comment box, and unitNo=1
            ' selects unit 1 as the image unit.
            Assert.True(Find(Of RadioButton)(f, "rbAllNG").Checked)
            Assert.Equal("-1.0000", Find(Of Label)(f, "lblCulcResultNG").Text)
            Assert.Equal("12.5000", Find(Of Label)(f, "lblCulcResultDATA").Text)
            Assert.True(Find(Of CheckBox)(f, "chkViewCmt").Checked)
            Assert.Equal(1, Find(Of FZ_CustomControl.UnitComboBox)(f, "ucbImage").ItemNo)

            ' Choosing one-NG writes judgeMode 0 at once, before OK.
            Find(Of RadioButton)(f, "rbOneNG").PerformClick()
            Assert.Equal("0", HostData.Value("scenes/0/unit2.txt", "d:judgeMode"))
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub PasteOfASavedDataRowCarriesTheCommentFlagOnlyWhereTheSettingIsEditable()
        ' The same steps run with the setting editable and with an empty value. Each pass starts
        ' from new host data through Open.
        For Each editable As String In {"allEditable", ""}
            Using f As DisplayLastNG_UI.NormalForm = Open(editable)
                ' The data page is selected first, because PerformClick does nothing on buttons of
                ' a page that is not shown.
                Find(Of TabControl)(f, "tcNormal").SelectedTab = Find(Of TabPage)(f, "tabData")
                ' Copy takes the row selected on opening. Its saved data is U1.X, the value of row
                ' 0.
                Part(Of Button)(f, "clData", "btnCopy").PerformClick()
                Part(Of ListView)(f, "clData", "listCalcucate").Items(3).Selected = True
                ' Paste writes the copied row into row 3, the row now selected.
                Part(Of Button)(f, "clData", "btnPaste").PerformClick()
                ' The saved data is pasted in both passes. The comment flag 1 reaches row 3 only
                ' in the editable pass; otherwise commentView3 stays unwritten.
                Assert.Equal(If(editable = "", Nothing, "1"), HostData.Value("scenes/0/unit2.txt", "d:commentView3"))
                Assert.Equal("U1.X", HostData.Value("scenes/0/unit2.txt", "d:setupData3"))
            End Using
        Next
    End Sub
End Class
