Imports Xunit

Public Class T014_SceneUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    <Fact>
    Public Sub SceneNumberIsShownChangedAndPutBackOnCancel()
        HostData.Fresh()
        HostData.Unit(3, "Scene", "Scene switch", "sceneNo=5")
        ProcItemForm.Initialize.unitNo = 3
        Using f As New Scene_UI.NormalForm()
            f.Show()
            f.UpdateTargetData()
            Dim val As FZ_CustomControl.ValueSetControl = Find(Of FZ_CustomControl.ValueSetControl)(f, "valSceneNo")
            Assert.Equal(5.0, val.Value)
            Assert.Equal(127.0, val.MaxValue)

            val.Value = 7
            Assert.Equal("7", HostData.Value("scenes/0/unit3.txt", "d:sceneNo"))

            Find(Of Button)(f, "btnCancel").PerformClick()
            Assert.Equal("5", HostData.Value("scenes/0/unit3.txt", "d:sceneNo"))
        End Using
    End Sub
End Class
