Imports Xunit

Public Class T029_CalculationUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    Private Shared Function Open(ByVal editableData As String) As Calculation_UI.NormalForm
        HostData.Fresh()
        ' Row 0 reports 25 with its comment flag on. Row 1 reports 13.5 and has no commentView1
        ' key, so its flag reads as off.
        HostData.Unit(0, "Calculation", "Calculation", "dataNum=10", "setupData0=U1.X*2", "resultNowData0=25", "commentView0=1",
                      "setupData1=U1.X+1", "resultNowData1=13.5", "editableData=" & editableData)
        ' The unit number is set before the form is created, so the form opens on unit 0.
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New Calculation_UI.NormalForm()
        f.Show()
        Return f
    End Function

    Private Shared Sub SelectRow(ByVal f As Form, ByVal row As Integer)
        Find(Of ListView)(f, "listCalcucate").Items(row).Selected = True
    End Sub

    <Fact>
    Public Sub TheChosenExpressionsResultAndCommentFlagAreShownAndTheCountIsSet()
        Using f As Calculation_UI.NormalForm = Open("")
            Dim list As ListView = Find(Of ListView)(f, "listCalcucate")
            Assert.Equal(10, list.Items.Count)
            ' Results show four decimals, so 25 becomes "25.0000".
            Assert.Equal("25.0000", Find(Of Label)(f, "lblCulcResult").Text)
            Dim chk As CheckBox = Find(Of CheckBox)(f, "chkViewCmt")
            Assert.True(chk.Checked)

            SelectRow(f, 1)
            Assert.Equal("13.5000", Find(Of Label)(f, "lblCulcResult").Text)
            Assert.False(chk.Checked)
            ' Selecting a row writes no comment flag. The "d:" prefix is how the unit data passed
            ' to HostData.Unit is keyed in the unit file.
            Assert.Null(HostData.Value("scenes/0/unit0.txt", "d:commentView1"))

            ' The ">" button steps dataNum from 10 to 11, and both the unit file and the list's
            ' row count follow.
            Find(Of FZ_CustomControl.ValueSetControl)(f, "valDataNum").Controls.OfType(Of Button)().First(Function(b) b.Text = ">").PerformClick()
            Assert.Equal("11", HostData.Value("scenes/0/unit0.txt", "d:dataNum"))
            Assert.Equal(11, list.Items.Count)
        End Using
    End Sub

    <Fact>
    Public Sub PasteCarriesTheCommentFlagOnlyWhereTheCalculationSettingIsEditable()
        ' editableData that names calcSetting, or that has allEditable among ";"-separated
        ' entries, lets the paste carry flag 1 from row 0. An empty value leaves commentView2
        ' unset.
        For Each editable As String In {"calcSetting", "allEditable;other", ""}
            Using f As Calculation_UI.NormalForm = Open(editable)
                ' Row 0 is the row shown when the form opens, so Copy takes its expression and
                ' comment flag.
                Find(Of Button)(f, "btnCopy").PerformClick()
                SelectRow(f, 2)
                Find(Of Button)(f, "btnPaste").PerformClick()
                Assert.Equal(If(editable = "", Nothing, "1"), HostData.Value("scenes/0/unit0.txt", "d:commentView2"))
            End Using
        Next
    End Sub
End Class
