Imports System.IO
Imports Xunit

Public Class T050_CameraImageGigEUI
    ''' <summary>
    ''' Takes any Control as the root, so it can search a form or a container; a missing name throws
    ''' from the index.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal c As Control, ByVal name As String) As T
        Return CType(c.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Raises the protected OnClick through reflection, as a user click would, for controls that
    ''' have no PerformClick.
    ''' </summary>
    Private Shared Sub Click(ByVal c As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Unit 0 of a controller with two GigE cameras, its screen shown.</summary>
    Private Shared Function Open(Optional ByVal cameraNo As Integer = 0) As CameraImageGigE_UI.NormalForm
        Dim dir As String = HostData.Fresh()
        ' GigECameraMax=2 sets how many cameras the list offers.
        File.WriteAllLines(Path.Combine(dir, "system.txt"), {"SystemInfo/GigECameraMax=2"})
        HostData.Unit(0, "CameraImageGigE", "GigE", "cameraNo=" & cameraNo, "exposureTime=500", "_exposureTime=500,10,10000,10",
                      "gain=2", "_gain=2,1,8,1", "additionalParam0=cam>Width:640")
        ProcItemForm.Initialize.unitNo = 0
        Dim f As New CameraImageGigE_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheCameraIsPickedFromTheListAndOKEndsTheSetup()
        Using f As CameraImageGigE_UI.NormalForm = Open()
            Dim cameras As ComboBox = Find(Of ComboBox)(f, "cmbCameraNo")
            ' Two entries for the two cameras, with camera 0 selected from cameraNo=0.
            Assert.Equal(2, cameras.Items.Count)
            Assert.Equal(0, CInt(cameras.SelectedValue))
            cameras.SelectedIndex = 1
            Assert.Equal("1", HostData.Value("scenes/0/unit0.txt", "d:cameraNo"))
            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub ASavedCameraBeyondTheLimitStaysSelectedAndTheUnitDataShows()
        Using f As CameraImageGigE_UI.NormalForm = Open(4)
            Dim cameras As ComboBox = Find(Of ComboBox)(f, "cmbCameraNo")
            ' The saved camera 4 is beyond the limit of 2, so a third entry is added to keep it
            ' selectable, and opening the form leaves the stored number at 4.
            Assert.Equal(3, cameras.Items.Count)
            Assert.Equal(4, CInt(cameras.SelectedValue))
            Assert.Equal("cam>Width:640", Find(Of TextBox)(f, "editorAddParam").Lines(0))
            Assert.Equal("4", HostData.Value("scenes/0/unit0.txt", "d:cameraNo"))
        End Using
    End Sub

    <Fact>
    Public Sub AdditionalParameterLinesAreWrittenWhenTheyHaveTheFormat()
        Using f As CameraImageGigE_UI.NormalForm = Open()
            Dim editor As TextBox = Find(Of TextBox)(f, "editorAddParam")
            Assert.Equal("cam>Width:640", editor.Lines(0))
            Dim edit As Control = Find(Of Control)(f, "btnEditAddParam")
            ' The first click makes the editor editable; the second makes it read-only again and
            ' writes its first line to additionalParam0.
            Click(edit)
            Assert.False(editor.ReadOnly)
            editor.Text = "cam>Height:480"
            Click(edit)
            Assert.True(editor.ReadOnly)
            Assert.Equal("cam>Height:480", HostData.Value("scenes/0/unit0.txt", "d:additionalParam0"))
        End Using
    End Sub

    <Fact>
    Public Sub EmptyingTheEditorClearsTheFirstParameterToo()
        Using f As CameraImageGigE_UI.NormalForm = Open()
            Dim edit As Control = Find(Of Control)(f, "btnEditAddParam")
            Click(edit)
            Find(Of TextBox)(f, "editorAddParam").Text = ""
            Click(edit)
            ' An empty editor stores an empty string rather than keeping the old first parameter.
            Assert.Equal("", HostData.Value("scenes/0/unit0.txt", "d:additionalParam0"))
        End Using
    End Sub
End Class
