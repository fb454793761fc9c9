Imports System.IO
Imports Xunit

''' <summary>
''' Tests the if/else screen's two comparison rows, the logical operation that joins them, and the
''' check box that turns conditions on. Open writes unit 0's data and a text file that gives the
''' operation combo its three items. It then opens the text handle and shows the form.
''' </summary>
Public Class T010_IfElseUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Open(ByVal ParamArray data() As String) As IfElse_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        HostData.Unit(0, "IfElse", "If", data)
        Directory.CreateDirectory(Path.Combine(dir, "text"))
        ' The items (none), AND and OR take indexes 0 to 2, and the tests select them by index.
        File.WriteAllLines(Path.Combine(dir, "text", "IfElse.txt"), {"cmbLogicalOperation1=(none);AND;OR"})
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.textHandle = FZ_FormBase.FZ_FormBase.OpenTextData("IfElse", 0)
        Dim f As New IfElse_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TwoComparisonsAreShownAndTheSecondRowFollowsTheLogicalOperationAndTheCheck()
        ' logicalOperation1=1 selects AND, and conditionType values 3 and 5 show as ">=" and "≠".
        Using f As IfElse_UI.NormalForm = Open("specifyCondition=1", "expressionA0=U1.measurement", "conditionType0=3", "expressionB0=10",
                                              "logicalOperation1=1", "expressionA1=U2.result", "conditionType1=5", "expressionB1=0")
            Assert.Equal("U1.measurement", Find(Of FZ_CustomControl.CalculationBox)(f, "CalcBoxA0").CalculateStr)
            Assert.Equal(">=", Find(Of ComboBox)(f, "cmbCondition0").Text)
            Assert.Equal("≠", Find(Of ComboBox)(f, "cmbCondition1").Text)
            Dim op As ComboBox = Find(Of ComboBox)(f, "cmbLogicalOperation1")
            Assert.Equal("AND", op.Text)
            Dim secondRow As Control = Find(Of Control)(f, "CalcBoxA1")
            Assert.True(secondRow.Enabled)

            ' Index 0 is (none), which disables the whole second row; choosing OR at index 2 turns
            ' it back on.
            op.SelectedIndex = 0
            Assert.False(secondRow.Enabled)
            Assert.False(Find(Of Control)(f, "cmbCondition1").Enabled)
            op.SelectedIndex = 2
            Assert.True(secondRow.Enabled)

            ' Unchecking the box stores specifyCondition 0 and disables every comparison control,
            ' whichever operation is chosen.
            Click(Find(Of CheckBox)(f, "chkSpecifyCondition"))
            Assert.Equal("0", HostData.Value("scenes/0/unit0.txt", "d:specifyCondition"))
            Assert.False(Find(Of Control)(f, "CalcBoxA0").Enabled)
            Assert.False(op.Enabled)
            Assert.False(secondRow.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub UnsetComparisonsStartAtTheFirstItemWithTheSecondRowOff()
        Using f As IfElse_UI.NormalForm = Open("specifyCondition=1")
            ' With no stored values, each combo sits at index 0. The operation is therefore (none)
            ' and the second row is off, while the first row stays on because specifyCondition is
            ' 1.
            Assert.Equal(0, Find(Of ComboBox)(f, "cmbCondition0").SelectedIndex)
            Assert.Equal(0, Find(Of ComboBox)(f, "cmbLogicalOperation1").SelectedIndex)
            Assert.Equal(0, Find(Of ComboBox)(f, "cmbCondition1").SelectedIndex)
            Assert.False(Find(Of Control)(f, "CalcBoxA1").Enabled)
            Assert.True(Find(Of Control)(f, "CalcBoxA0").Enabled)
        End Using
    End Sub
End Class
