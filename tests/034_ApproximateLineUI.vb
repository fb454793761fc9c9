Imports Xunit

Public Class T034_ApproximateLineUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' Calling the protected OnClick through reflection dispatches to the radio button's own
        ' override, as a real click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TheFunctionPicksTheLinesAndTheInputMethodAndCountPickTheEditablePoints()
        HostData.Fresh()
        ' setupData0 is expected in calX0, and setupData16 and setupData17 in calX100 and calY100.
        ' pointNum0 3 and pointNum1 2 set the point counts of the two lines.
        HostData.Unit(7, "ApproximateLine", "Line", "functionType=1", "method0=1", "pointNum0=3", "method1=0", "pointNum1=2",
                      "setupData0=U2.X", "setupData16=U4.X", "setupData17=U4.Y", "noiseCancel0=1", "noiseCancel1=0")
        ProcItemForm.Initialize.unitNo = 7
        Using f As New ApproximateLine_UI.NormalForm()
            f.Show()
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            ' The image window's subNo follows the function type: it is 10768 here and 10256 after
            ' the switch to a line below.
            Assert.Equal(10768, img.subNo)
            Assert.True(Find(Of Control)(f, "grpParamLine1").Enabled)
            Assert.False(Find(Of Control)(f, "grpParamPoint").Enabled)
            ' With function type 1, valFncRata is on and valFncRata2 is off.
            Assert.True(Find(Of Control)(f, "valFncRata").Enabled)
            Assert.False(Find(Of Control)(f, "valFncRata2").Enabled)

            ' Start line by expression: the first 3 points are editable.
            Assert.Equal("U2.X", Find(Of FZ_CustomControl.CalculationBox)(f, "calX0").CalculateStr)
            Assert.True(Find(Of Control)(f, "calY2").Enabled)
            ' calX3 belongs to the fourth point, which is past the count of 3.
            Assert.False(Find(Of Control)(f, "calX3").Enabled)
            ' End line in real units: every box is locked and shows the setup data.
            Assert.False(Find(Of Control)(f, "calX100").Enabled)
            Assert.Equal("U4.Y", Find(Of FZ_CustomControl.CalculationBox)(f, "calY100").CalculateStr)

            Dim tabs As TabControl = Find(Of TabControl)(f, "tcNormal")
            ' Tab 1 is selected before valPoints is used. Single also checks that valPoints has
            ' exactly one ">" button.
            tabs.SelectedIndex = 1
            Find(Of FZ_CustomControl.ValueSetControl)(f, "valPoints").Controls.OfType(Of Button)().Single(Function(b) b.Text = ">").PerformClick()
            ' pointNum0 steps from 3 to 4, which unlocks the fourth point's boxes.
            Assert.Equal("4", HostData.Value("scenes/0/unit7.txt", "d:pointNum0"))
            Assert.True(Find(Of Control)(f, "calY3").Enabled)

            tabs.SelectedIndex = 0
            Click(Find(Of RadioButton)(f, "rdoLine"))
            ' rdoLine writes function type 0 and locks the second line's parameters.
            Assert.Equal("0", HostData.Value("scenes/0/unit7.txt", "d:functionType"))
            Assert.Equal(10256, img.subNo)
            Assert.False(Find(Of Control)(f, "grpParamLine1").Enabled)
        End Using
    End Sub
End Class
