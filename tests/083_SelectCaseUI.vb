Imports Xunit

Public Class T083_SelectCaseUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' OnClick is invoked on Control by reflection. For a CheckBox this toggles Checked and
        ' raises Click as a user click would; CheckBox has no PerformClick.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Open(ByVal specifyValue As String) As SelectCase_UI.NormalForm
        HostData.Fresh()
        ' Every test starts from value 3. Only specifyValue varies, as passed in.
        HostData.Unit(0, "SelectCase", "Case", "specifyValue=" & specifyValue, "value=3")
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New SelectCase_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheCaseValueIsEditableOnlyWhileSpecifyValueIsOn()
        Using f As SelectCase_UI.NormalForm = Open("0")
            Dim val As FZ_CustomControl.ValueSetControl = Find(Of FZ_CustomControl.ValueSetControl)(f, "valValue")
            ' With specifyValue 0 the value control is disabled, but it still shows the stored 3.
            Assert.False(val.Enabled)
            Assert.Equal(3.0, val.Value)
            Click(Find(Of CheckBox)(f, "chkSpecifyValue"))
            Assert.True(val.Enabled)
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:specifyValue"))
            ' The ">" button steps the value up by one, so 3 becomes a stored 4.
            val.Controls.OfType(Of Button)().First(Function(b) b.Text = ">").PerformClick()
            Assert.Equal("4", HostData.Value("scenes/0/unit0.txt", "d:value"))
            ' Whole numbers only, up to Int32.MaxValue.
            Assert.Equal(CDbl(Int32.MaxValue), val.MaxValue)
            Assert.Equal(0, val.DecimalDigits)
        End Using
    End Sub

    <Fact>
    Public Sub AnyNonzeroStoredSpecifyValueOpensTheValueEnabled()
        ' A stored 2 enables the value and its label just as 1 does.
        Using f As SelectCase_UI.NormalForm = Open("2")
            Assert.True(Find(Of Control)(f, "valValue").Enabled)
            Assert.True(Find(Of Control)(f, "lblValue").Enabled)
        End Using
    End Sub
End Class
