' Stand-in for the controller SDK's control library (FZ_CustomControl): the zoom bar of a SetupImageWindow.
Partial Public Class SetupImageWindowToolStrip
    Inherits UserControl

    ''' <summary>Ident of the unit data this control shows and edits ("" for none).</summary>
    Public Property DataIdent As String = ""
    Public Property DataType As DATATYPE
    ''' <summary>Unit of the data; -1 for the unit of the form the control sits on.</summary>
    Public Property UnitNo As Integer = -1
    ''' <summary>Ident of the form text that becomes the caption ("" for none).</summary>
    Public Property TextIdent As String = ""
    ''' <summary>Image window redrawn after the user changes the value.</summary>
    Public Property RefreshWindow As Control
    ''' <summary>True: reading the unit data in UpdateTargetData raises no change event.</summary>
    Public Property StopChangeEvent As Boolean = True
    Public Property TransparentBackground As Boolean
    Public Property HandMode As Boolean
    Public Property MoveLength As Integer = 20
    Public Property MoveMode As Boolean
    Public Property ThumbnailVisible As Boolean
    Public Property ZoomMax As Double = 16
    Public Property ZoomMin As Double = 0.01
    ''' <summary>Change of the magnification per zoom step.</summary>
    Public Property ZoomRatio As Double = 0.1
    ''' <summary>The window zoomed.</summary>
    Public Property ImageWindow As SetupImageWindow

    Private WithEvents btnIn As New Button()
    Private WithEvents btnOut As New Button()
    Private WithEvents btnFit As New Button()

    Public Sub New()
        btnIn.Text = "+"
        btnOut.Text = "-"
        btnFit.Text = "[]"
        For Each b As Button In New Button() {btnFit, btnOut, btnIn}
            b.Width = 28
            b.Dock = DockStyle.Left
            Me.Controls.Add(b)
        Next
    End Sub

    ''' <summary>Fits the image into the window.</summary>
    Public Sub ZoomReset()
        If ImageWindow IsNot Nothing Then ImageWindow.SetZoomFit()
    End Sub

    Private Sub Zoom(ByVal steps As Integer)
        If ImageWindow Is Nothing Then Return
        Dim m As Double = ImageWindow.GetMagnification() * (1 + ZoomRatio) ^ steps
        ImageWindow.Magnification = Math.Max(ZoomMin, Math.Min(ZoomMax, m))
    End Sub

    Private Sub btnIn_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnIn.Click
        Zoom(1)
    End Sub

    Private Sub btnOut_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnOut.Click
        Zoom(-1)
    End Sub

    Private Sub btnFit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnFit.Click
        ZoomReset()
    End Sub
End Class
