Imports Xunit

Public Class T033_ListViewExtension
    Public Class Row
        Public Property Name As String
        Public Property Count As Integer
    End Class

    <Fact>
    Public Sub ListShowsTheNamedPropertiesOfEachObject()
        Dim lv As New ListView With {.View = View.Details}
        lv.Columns.Add("Name")
        lv.Columns.Add("Count")
        lv.Columns.Add("Extra")
        ' There are three columns but only two property names, and the second object is Nothing.
        ListViewExtension.ListViewExtension.SetDataSource(lv, New Object() {New Row With {.Name = "a", .Count = 1}, Nothing}, New String() {"Name", "Count"})
        ' VirtualListSize counts every object, including Nothing.
        Assert.Equal(2, lv.VirtualListSize)
        Assert.Equal("a", lv.Items(0).Text)
        Assert.Equal("1", lv.Items(0).SubItems(1).Text)
        ' The third column has no property, so its text is empty. The Nothing row also gives empty
        ' text.
        Assert.Equal("", lv.Items(0).SubItems(2).Text)
        Assert.Equal("", lv.Items(1).Text)
    End Sub

    <Fact>
    Public Sub ListWhoseTagIsTakenIsLeftUnbound()
        Dim lv As New ListView With {.Tag = "other"}
        ListViewExtension.ListViewExtension.SetDataSource(lv, New Object() {New Row()}, New String() {"Name"})
        ' A Tag that is already set keeps SetDataSource from switching the list to virtual mode.
        Assert.False(lv.VirtualMode)
    End Sub
End Class
