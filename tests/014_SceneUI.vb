Imports Xunit

Public Class T014_SceneUI
    ''' <summary>
    ''' Searches nested containers as well. If no control has the name, Find returns an empty array
    ''' and the index throws.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub SceneNumberIsShownChangedAndPutBackOnCancel()
        HostData.Fresh()
        HostData.Unit(3, "Scene", "Scene switch", "sceneNo=5")
        ' The unit number is set before the form is constructed, so the form works on unit 3.
        ProcItemForm.Initialize.unitNo = 3
        Using f As New Scene_UI.NormalForm()
            f.Show()
            f.UpdateTargetData()
            Dim val As FZ_CustomControl.ValueSetControl = Find(Of FZ_CustomControl.ValueSetControl)(f, "valSceneNo")
            Assert.Equal(5.0, val.Value)
            Assert.Equal(127.0, val.MaxValue)

            ' Setting Value is expected to write 7 to unit3.txt at once, before OK or Cancel.
            ' Cancel then puts back 5, the value read when the form opened.
            val.Value = 7
            Assert.Equal("7", HostData.Value("scenes/0/unit3.txt", "d:sceneNo"))

            Find(Of Button)(f, "btnCancel").PerformClick()
            Assert.Equal("5", HostData.Value("scenes/0/unit3.txt", "d:sceneNo"))
        End Using
    End Sub
End Class

Public Class T014_BoundControls
    <Fact>
    Public Sub BoundControlsFollowTheUnitDataWhenTheFormIsShown()
        HostData.Fresh()
        HostData.Unit(2, "Test", "Bound", "width=150", "flag=1")
        ProcItemForm.Initialize.unitNo = 2
        ' width 150 lies above MaxValue 100, so the control is expected to show 100. flag=1 is
        ' expected to check the box. Both controls are added before Show, which is when they are
        ' expected to take the unit data.
        Dim val As New FZ_CustomControl.ValueSetControl With {.DataIdent = "width", .MinValue = 0, .MaxValue = 100}
        Dim chk As New FZ_CustomControl.CheckBoxEx With {.DataIdent = "flag"}
        Using f As New ProcItemForm.ProcItemForm()
            f.Controls.Add(val)
            f.Controls.Add(chk)
            f.Show()
            Assert.Equal(100.0, val.Value)
            Assert.True(chk.Checked)
        End Using
    End Sub
End Class
