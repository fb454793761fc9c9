Imports System.IO
Imports Xunit

Public Class T016_MeasureImageSwitchUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Sets the unit number before constructing the form, then shows it; the caller disposes it.
    ''' </summary>
    Private Shared Function Open(ByVal unitNo As Integer) As MeasureImageSwitch_UI.NormalForm
        ProcItemForm.Initialize.unitNo = unitNo
        Dim f As New MeasureImageSwitch_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub AnEarlierUnitAndItsImageArePickedWithinThatUnitsImageCount()
        HostData.Fresh()
        HostData.Unit(0, "CameraImage", "Camera")
        HostData.Unit(1, "FineMatchingAnalysisAI", "AI 1")
        HostData.Unit(2, "FineMatchingAnalysisAI", "AI 2")
        ' Unit 3 picks unit 2, image 1, and its maxImageCount is 3. Unit 4 comes after the switch.
        HostData.Unit(3, "MeasureImageSwitch", "Switch", "unitNo=2", "imageNo=1", "calibReference=1", "maxImageCount=3")
        HostData.Unit(4, "FineMatchingAnalysisAI", "AI 4")
        Using f As MeasureImageSwitch_UI.NormalForm = Open(3)
            Dim cmb As FZ_CustomControl.UnitComboBox = Find(Of FZ_CustomControl.UnitComboBox)(f, "unitcmbTarget")
            Dim img As FZ_CustomControl.ValueSetControl = Find(Of FZ_CustomControl.ValueSetControl)(f, "valImageNo")
            ' The combo is expected to list three units, 0 to 2, all of them earlier than unit 3,
            ' so unit 4 is left out. The image maximum is 2, one less than maxImageCount 3.
            Assert.Equal(3, cmb.Items.Count)
            Assert.Equal(2, cmb.ItemNo)
            Assert.Equal("2", HostData.Value("scenes/0/unit3.txt", "d:unitNo"))
            Assert.Equal(2.0, img.MaxValue)
            Assert.Equal(1.0, img.Value)
            Assert.True(Find(Of CheckBox)(f, "chkCalibReference").Checked)

            ' The controller reports the image count of the unit chosen next.
            Dim unitFile As String = Path.Combine(HostData.Folder(), "scenes", "0", "unit3.txt")
            ' Selecting index 1 stores unitNo 1. With the count now 1, the maximum becomes 0, and
            ' the value 1 is pulled down to 0.
            File.WriteAllText(unitFile, File.ReadAllText(unitFile).Replace("maxImageCount=3", "maxImageCount=1"))
            cmb.SelectedIndex = 1
            Assert.Equal("1", HostData.Value("scenes/0/unit3.txt", "d:unitNo"))
            Assert.Equal(0.0, img.MaxValue)
            Assert.Equal(0.0, img.Value)
        End Using
    End Sub

    <Fact>
    Public Sub TheFirstUnitHasNoEarlierUnitAndNoImageToPick()
        HostData.Fresh()
        ' Unit 0 has no earlier unit: the combo holds one item and ItemNo is -1. maxImageCount 0
        ' gives MaxValue 0, not -1. Across these cases the maximum is one less than the count but
        ' never below 0.
        HostData.Unit(0, "MeasureImageSwitch", "Switch", "unitNo=-1", "imageNo=2", "maxImageCount=0")
        HostData.Unit(1, "FineMatchingAnalysisAI", "AI 1")
        Using f As MeasureImageSwitch_UI.NormalForm = Open(0)
            Dim cmb As FZ_CustomControl.UnitComboBox = Find(Of FZ_CustomControl.UnitComboBox)(f, "unitcmbTarget")
            Assert.Equal(1, cmb.Items.Count)
            Assert.Equal(-1, cmb.ItemNo)
            Assert.Equal(0.0, Find(Of FZ_CustomControl.ValueSetControl)(f, "valImageNo").MaxValue)
        End Using
    End Sub
End Class
