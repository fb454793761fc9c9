Imports System.Windows.Forms

' Shows three objects in a ListView bound by ListViewExtension.SetDataSource (columns: Name, Value).
Module Program
    Public Class Item
        Public Property Name As String
        Public Property Value As Integer
    End Class

    Sub Main()
        ' Columns show only in the Details view; Dock Fill makes the list take the whole form.
        Dim lv As New ListView With {.View = View.Details, .Dock = DockStyle.Fill, .FullRowSelect = True}
        lv.Columns.Add("Name", 120)
        lv.Columns.Add("Value", 80)
        Dim items() As Object = {New Item With {.Name = "width", .Value = 640}, New Item With {.Name = "height", .Value = 480}, New Item With {.Name = "count", .Value = 3}}
        ' The names list Item's properties in the same order as the columns added above.
        ListViewExtension.ListViewExtension.SetDataSource(lv, items, New String() {"Name", "Value"})
        Dim f As New Form With {.Text = "ListViewExtension example"}
        f.Controls.Add(lv)
        ' Application.Run shows the form and returns only when it is closed, which ends Main.
        Application.Run(f)
    End Sub
End Module
