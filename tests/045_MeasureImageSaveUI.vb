Imports Xunit

Public Class T045_MeasureImageSaveUI
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>The user clicks the control.</summary>
    Private Shared Sub Click(ByVal c As Control)
        ' OnClick is protected, so reflection raises it. For a RadioButton with AutoCheck, this
        ' also checks it, as a real click would.
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(c, {EventArgs.Empty})
    End Sub

    Private Shared Function Open(ByVal ParamArray data() As String) As MeasureImageSave_UI.NormalForm
        HostData.Fresh()
        HostData.Unit(2, "MeasureImageSave", "Save", data)
        ProcItemForm.Initialize.unitNo = 2
        Dim f As New MeasureImageSave_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub TheStoredSaveConditionIsShownAndAnotherOneIsStored()
        Using f As MeasureImageSave_UI.NormalForm = Open("imageSaveMode=1", "measurement=12.5", "saveFolder=/data/NG", "imageFormat=1")
            ' Building the form (its designer checks "do not save") leaves the stored mode as it is.
            Assert.Equal("1", HostData.Value("scenes/0/unit2.txt", "d:imageSaveMode"))
            ' The stored mode 1 checks the NG-case option, which enables the condition expression
            ' and limit controls.
            Assert.True(Find(Of RadioButton)(f, "rdoImgCaseNG0").Checked)
            Assert.True(Find(Of Control)(f, "calcboxEdit0").Enabled)
            Assert.True(Find(Of Control)(f, "limitJudge0").Enabled)
            ' The stored measurement 12.5 is shown with four decimals.
            Assert.Equal("12.5000", Find(Of Label)(f, "lblResultValue0").Text)
            Assert.Equal("/data/NG", Find(Of FZ_CustomControl.FolderBrowser)(f, "FolderBrowser1").FolderName)
            ' The folder browser is rooted at the relative FZ path, and it shows the stored
            ' saveFolder.
            Assert.Equal(FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.RELATIVE), Find(Of FZ_CustomControl.FolderBrowser)(f, "FolderBrowser1").RootFolder)

            Click(Find(Of RadioButton)(f, "rdoImgSaveAll0"))
            ' Choosing save-all writes mode 2 and disables the condition controls, since no
            ' condition applies.
            Assert.Equal("2", HostData.Value("scenes/0/unit2.txt", "d:imageSaveMode"))
            Assert.False(Find(Of Control)(f, "calcboxEdit0").Enabled)
            Assert.False(Find(Of Control)(f, "limitJudge0").Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub OnlyTheSliderOfTheChosenFormatIsEnabled()
        Using f As MeasureImageSave_UI.NormalForm = Open("imageSaveMode=0", "imageFormat=1")
            Dim jpeg As Control = Find(Of Control)(f, "sldJpegQuality")
            Dim png As Control = Find(Of Control)(f, "sldPNGLevel")
            ' imageFormat=1 enables only the JPEG quality slider.
            Assert.True(jpeg.Enabled)
            Assert.False(png.Enabled)
            Click(Find(Of RadioButton)(f, "rdImgTypePng"))
            ' PNG writes format 2 and swaps which slider is enabled. BMP then leaves both sliders
            ' disabled.
            Assert.Equal("2", HostData.Value("scenes/0/unit2.txt", "d:imageFormat"))
            Assert.False(jpeg.Enabled)
            Assert.True(png.Enabled)
            Click(Find(Of RadioButton)(f, "rdImgTypeBmp"))
            Assert.False(jpeg.Enabled)
            Assert.False(png.Enabled)
        End Using
    End Sub
End Class
