''' <summary>
''' Line brightness display of the camera image setup screens: a check box switches the display
''' (unit data dispLineBright) and a point set on the image window picks the line
''' (lineBrightX/lineBrightY); windowWidth/windowHeight tell the controller the window's size.
''' </summary>
Public Class LineBrightControl
    Inherits UserControl

    Private parentForm As ProcItemForm.ProcItemForm
    Private imageWindow As FZ_CustomControl.SetupImageWindow
    Private grpLineBright As New FZ_CustomControl.GroupPanel
    Private WithEvents chkLineBright As New FZ_CustomControl.CheckBoxEx
    Private WithEvents stdPosition As New FZ_CustomControl.StandardSet

    Public Sub New()
        grpLineBright.Dock = DockStyle.Fill
        chkLineBright.SetBounds(10, 20, 300, 22)
        stdPosition.SetBounds(10, 45, 300, 50)
        stdPosition.Enabled = False
        grpLineBright.Controls.Add(chkLineBright)
        grpLineBright.Controls.Add(stdPosition)
        Controls.Add(grpLineBright)
    End Sub

    ''' <summary>The display starts off at 0,0 until DataLoad gives the window size.</summary>
    Public Sub InitControl(ByVal form As ProcItemForm.ProcItemForm, ByVal window As FZ_CustomControl.SetupImageWindow)
        parentForm = form
        imageWindow = window
        grpLineBright.TitleText = form.GetText("LineBright")
        chkLineBright.Text = form.GetText("DispLineBright")
        form.UnitDataN("dispLineBright") = 0.0
        form.UnitDataN("lineBrightX") = 0
        form.UnitDataN("lineBrightY") = 0
        form.UnitDataN("windowWidth") = 0
        form.UnitDataN("windowHeight") = 0
    End Sub

    Public Sub DataLoad(ByVal cameraNo As Integer)
        parentForm.UnitDataN("windowWidth") = imageWindow.Width
        parentForm.UnitDataN("windowHeight") = imageWindow.Height
    End Sub

    ''' <summary>
    ''' Shows or hides the panel; the line is drawn only while the panel shows and the check box is
    ''' on, without changing the check box.
    ''' </summary>
    Public Shadows Sub VisibleChanged(ByVal isVisible As Boolean)
        Visible = isVisible
        If parentForm Is Nothing Then Return
        parentForm.UnitDataN("dispLineBright") = If(isVisible And stdPosition.Enabled, 1.0, 0.0)
    End Sub

    Private Sub chkLineBright_CheckStateChanged(ByVal sender As Object, ByVal e As EventArgs) Handles chkLineBright.CheckStateChanged
        If parentForm Is Nothing Then Return
        stdPosition.Enabled = chkLineBright.Checked
        parentForm.UnitDataN("dispLineBright") = If(stdPosition.Enabled, 1.0, 0.0)
        stdPosition.ImageWindow = If(stdPosition.Enabled, imageWindow, Nothing)
        imageWindow.Redraw()
    End Sub

    Private Sub stdPosition_ValueChanged(ByVal sender As Object, ByVal e As EventArgs) Handles stdPosition.ValueChanged
        parentForm.UnitDataN("lineBrightX") = stdPosition.PositionX
        parentForm.UnitDataN("lineBrightY") = stdPosition.PositionY
    End Sub
End Class
