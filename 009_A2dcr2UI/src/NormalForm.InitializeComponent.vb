' InitializeComponent, which Sub New calls, stands in no file of the part (057 builds this file too): only the fields of its controls
' are declared, and their designed layout and data bindings are not in the checkout. Written here: it
' creates each declared control and places it plainly.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Creates every declared control, named after its field (a caption-less control shows that name). The
    ''' tab pages go into tcNormal under tsbNormal in the order of their fields; imgMain, its tool strip and
    ''' OK/Cancel stand on the first page, where the tab handler takes them from; the other controls fill two
    ''' columns on the left of one page after another, in the order of their fields.
    ''' </summary>
    Private Sub InitializeComponent()
        Dim flags As Reflection.BindingFlags = Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.DeclaredOnly
        Dim pages As New List(Of TabPage)
        Dim others As New List(Of Control)
        For Each p As Reflection.PropertyInfo In GetType(NormalForm).GetProperties(flags).OrderBy(Function(d) d.MetadataToken)
            If Not p.CanWrite OrElse Not GetType(System.ComponentModel.Component).IsAssignableFrom(p.PropertyType) Then Continue For
            Dim item As Object = Activator.CreateInstance(p.PropertyType)
            p.SetValue(Me, item, Nothing)
            Dim c As Control = TryCast(item, Control)
            If c Is Nothing Then Continue For
            c.Name = p.Name
            If c.Text = "" Then c.Text = p.Name
            If TypeOf c Is TabPage Then pages.Add(CType(c, TabPage)) Else others.Add(c)
        Next
        Me.SuspendLayout()
        tsbNormal.SetBounds(0, 0, 1010, 24)
        tcNormal.SetBounds(0, 24, 1010, 700)
        tcNormal.TabPages.AddRange(pages.ToArray())
        Me.Controls.AddRange(New Control() {tsbNormal, tcNormal})
        imgMain.SetBounds(400, 15, 600, 480)
        imgMainToolStrip.SetBounds(400, 500, 600, 28)
        btnOK.SetBounds(620, 640, 80, 28)
        btnCancel.SetBounds(710, 640, 80, 28)
        Dim placed() As Control = {tsbNormal, tcNormal, imgMain, imgMainToolStrip, btnOK, btnCancel}
        pages(0).Controls.AddRange(placed.Skip(2).ToArray())
        Dim page As Integer = 0, x As Integer = 8, y As Integer = 8
        For Each c As Control In others.Except(placed)
            If y + c.Height > 640 Then
                y = 8
                x += 196
                If x > 204 Then
                    x = 8
                    page = Math.Min(page + 1, pages.Count - 1)
                End If
            End If
            c.SetBounds(x, y, 190, c.Height)
            pages(page).Controls.Add(c)
            y += c.Height + 4
        Next
        Me.ClientSize = New Size(1010, 724)
        Me.ResumeLayout(False)
    End Sub
End Class
