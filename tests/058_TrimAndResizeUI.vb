Imports System.Reflection
Imports Xunit

Public Class T058_TrimAndResizeUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        ' Nested search. Throws when the name is absent.
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' On a RadioButton, OnClick also checks it when AutoCheck is on, as a user's click would.
        GetType(Control).GetMethod("OnClick", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The user types into the box and leaves it.</summary>
    Private Shared Sub Edit(ByVal box As FZ_CustomControl.CalculationBox, ByVal text As String)
        ' The text is only committed when the box is left, so the protected OnLeave is raised on
        ' its inner TextBox after setting it.
        Dim txt As TextBox = box.Controls.OfType(Of TextBox)().First()
        txt.Text = text
        GetType(Control).GetMethod("OnLeave", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(txt, {EventArgs.Empty})
    End Sub

    <Fact>
    Public Sub TrimmingByExpressionOrFigureAndTheTrimmedImagePickTheShownPanelAndImage()
        HostData.Fresh()
        ' The unit is number 6, not 0; the test checks that the form binds to
        ' ProcItemForm.Initialize.unitNo. It starts in expression mode (trimSettingType 1),
        ' showing the image with displayImage 0 and a width expression of 200.
        HostData.Unit(6, "TrimAndResize", "Trim", "trimSettingType=1", "displayImage=0", "expWidth=200")
        ProcItemForm.Initialize.unitNo = 6
        Using f As New TrimAndResize_UI.NormalForm()
            f.Show()
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            Dim exp As Control = Find(Of Control)(f, "pnlTrimSettingExp")
            Dim fig As Control = Find(Of Control)(f, "pnlTrimSettingFigure")
            ' The image window's subNo follows the mode and the shown image. It is 10032 in
            ' expression mode, 10001 after switching to figure, and 40000 once the trimmed image
            ' is picked.
            Assert.Equal(10032, img.subNo)
            ' A lower child index is nearer the front in Windows Forms z-order. Here the
            ' expression panel sits in front of the figure panel, and the order swaps after the
            ' figure radio is clicked.
            Assert.True(exp.Parent.Controls.GetChildIndex(exp) < fig.Parent.Controls.GetChildIndex(fig))
            Dim width As FZ_CustomControl.CalculationBox = Find(Of FZ_CustomControl.CalculationBox)(f, "calWidth")
            Assert.Equal("200", width.CalculateStr)
            ' The expression text is stored verbatim, not evaluated.
            Edit(width, "U3.W*2")
            Assert.Equal("U3.W*2", HostData.Value("scenes/0/unit6.txt", "d:expWidth"))

            Click(Find(Of RadioButton)(f, "rdoTrimSettingFigure"))
            ' Picking figure mode writes trimSettingType 0.
            Assert.Equal("0", HostData.Value("scenes/0/unit6.txt", "d:trimSettingType"))
            Assert.Equal(10001, img.subNo)
            Assert.True(fig.Parent.Controls.GetChildIndex(fig) < exp.Parent.Controls.GetChildIndex(exp))

            Click(Find(Of RadioButton)(f, "rdoTrimImage"))
            Assert.Equal("1", HostData.Value("scenes/0/unit6.txt", "d:displayImage"))
            Assert.Equal(40000, img.subNo)
        End Using
    End Sub
End Class
