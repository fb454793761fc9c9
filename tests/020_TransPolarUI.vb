Imports System.IO
Imports Xunit

Public Class T020_TransPolarUI
    ''' <summary>
    ''' Returns the first control with this name at any depth under the form. Indexing the empty
    ''' result throws when no control matches, and the cast throws when the control is of another
    ''' type, so a renamed control fails at once.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' Raises Click through the protected OnClick. Button.PerformClick does nothing when the
        ' control cannot be selected; this call still reaches the handlers. On a CheckBox, OnClick
        ' also toggles the check.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>The user drags the mouse on the control with the left button (window points).</summary>
    Private Shared Sub Drag(ByVal c As Control, ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer)
        ' The three handlers run in this order, each with one left-button event. The press is at
        ' the first point, and both the move and the release are at the second, so the control
        ' sees one straight drag.
        For Each m As String In {"OnMouseDown", "OnMouseMove", "OnMouseUp"}
            Dim p As Point = If(m = "OnMouseDown", New Point(x1, y1), New Point(x2, y2))
            GetType(Control).GetMethod(m, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
        Next
    End Sub

    ''' <summary>Unit 1 with a registered area figure (figure 0) when figure is True; a 1280 x 960 colour camera.</summary>
    Private Shared Function Open(ByVal figure As Boolean, ByVal ParamArray data() As String) As TransPolar_UI.NormalForm
        ' Fresh gives the folder of new host data. system.txt is written before the unit so the
        ' form reads the 1280 x 960 size and format 2 when it opens.
        Dim dir As String = HostData.Fresh()
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"ImageInfo/format=2", "ImageInfo/sizeX=1280", "ImageInfo/sizeY=960"})
        HostData.Unit(1, "TransPolar", "Polar", data)
        ' Appended after Unit has created unit1.txt, so figure 0 is added to the unit's data
        ' lines.
        If figure Then File.AppendAllText(Path.Combine(dir, "scenes", "0", "unit1.txt"), "f0=3,65537,100,100,200" & vbLf)
        ' Set before the form is built, so it opens on unit 1. exitMode starts at 0, so a later 1
        ' can only come from OK.
        ProcItemForm.Initialize.unitNo = 1
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New TransPolar_UI.NormalForm()
        ' Showing the form runs its load code, and PerformClick then works on its buttons.
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub OpeningStoresTheCameraAndTheCheckShowsTheTransformedImage()
        Using f As TransPolar_UI.NormalForm = Open(True, "CheckCircle=1", "dispTransImage=0", "ImageRefresh=1")
            ' Opening copies the camera from system.txt into the unit data: width 1280, height 960
            ' and colour 2. It also turns the ImageRefresh request of 1 back to 0.
            Assert.Equal("1280", HostData.Value("scenes/0/unit1.txt", "d:cameraWidth"))
            Assert.Equal("960", HostData.Value("scenes/0/unit1.txt", "d:cameraHeight"))
            Assert.Equal("2", HostData.Value("scenes/0/unit1.txt", "d:cameraColor"))
            Assert.Equal("0", HostData.Value("scenes/0/unit1.txt", "d:ImageRefresh"))
            ' With CheckCircle=1 the cut-out slider is enabled, unlike in the third test.
            Assert.True(Find(Of Control)(f, "sldCutOut").Enabled)
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            ' Before the check, the window shows image 10001 and the figure editor works on that
            ' window.
            Assert.Equal(10001, img.subNo)
            Dim editor As FZ_CustomControl.FigureSetControl = Find(Of FZ_CustomControl.FigureSetControl)(f, "figsetSetting")
            Assert.Same(img, editor.ImageWindow)

            ' The toggle stores dispTransImage 1 at once and switches the window to image 40032.
            Click(Find(Of CheckBox)(f, "chkTransImage"))
            Assert.Equal("1", HostData.Value("scenes/0/unit1.txt", "d:dispTransImage"))
            Assert.Equal(40032, img.subNo)
            ' The figure is edited on the source image only.
            Assert.Null(editor.ImageWindow)

            ' OK sets exitMode 1 for the host.
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub ADragOnTheImageSetsTheAreaInPlaceOfTheRegisteredOneAndTheScreenTakesIt()
        ' Opened with CheckCircle=0. The file is then changed behind the form, so the settings
        ' seen after the drag can only come from a new read of the unit data.
        Using f As TransPolar_UI.NormalForm = Open(True, "CheckCircle=0", "dispTransImage=0")
            Dim unitFile As String = Path.Combine(HostData.Folder(), "scenes", "0", "unit1.txt")
            ' A plain text replace. If opening did not write exactly "d:ImageRefresh=0" and
            ' "d:CheckCircle=0", the file stays unchanged.
            File.WriteAllText(unitFile, File.ReadAllText(unitFile).Replace("d:ImageRefresh=0", "d:ImageRefresh=1").Replace("d:CheckCircle=0", "d:CheckCircle=1"))
            Dim img As FZ_CustomControl.SetupImageWindow = Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain")
            ' At magnification 0.5, each window point corresponds to twice its value in image
            ' points in the expected result.
            img.magnification = 0.5
            ' The drag goes leftwards and down: (100, 40) and (50, 90) become (200, 80) and (100,
            ' 180), and the stored box lists the smaller corner first.
            Drag(img, 100, 40, 50, 90)
            ' One box (a type word and four values) from (100, 80) to (200, 180) in image points.
            Assert.Equal("3," & (&H10000 + 24) & ",2,100,80,200,180", HostData.Value("scenes/0/unit1.txt", "f0"))
            ' ImageRefresh back at 0 and an enabled slider show that the drag made the form read
            ' the changed file, including CheckCircle 1.
            Assert.Equal("0", HostData.Value("scenes/0/unit1.txt", "d:ImageRefresh"))
            Assert.True(Find(Of Control)(f, "sldCutOut").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub WithoutAFigureTheCameraImageIsShownAndWithoutACircleItsSettingsAreOff()
        ' Without a figure line the window shows image 10000 even though dispTransImage=1.
        ' CheckCircle=0 turns off the cut-out slider and both overlap settings.
        Using f As TransPolar_UI.NormalForm = Open(False, "CheckCircle=0", "dispTransImage=1")
            Assert.Equal(10000, Find(Of FZ_CustomControl.SetupImageWindow)(f, "imgMain").subNo)
            Assert.False(Find(Of Control)(f, "sldCutOut").Enabled)
            Assert.False(Find(Of Control)(f, "vsetOverlapStart").Enabled)
            Assert.False(Find(Of Control)(f, "vsetOverlapEnd").Enabled)
        End Using
    End Sub
End Class
