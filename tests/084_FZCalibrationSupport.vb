Imports Xunit

Public Class T084_FZCalibrationSupport
    ''' <summary>Two calibration units the text data's ReferUnit lists: a camera unit (type 1, one "A,..,F" string) and a calibration unit (type 2, homography parameters).</summary>
    Private Shared Function Prepare() As String
        Dim dir As String = HostData.Fresh()
        IO.Directory.CreateDirectory(IO.Path.Combine(dir, "text"))
        ' ReferUnit lists the unit types the form offers. The remaining keys supply combo and
        ' label texts.
        IO.File.WriteAllText(IO.Path.Combine(dir, "text", "FZ-Main.txt"),
            "ReferUnit=CameraImage_1_1;Calibration_2_1" & vbLf & "cmbUnitNone=(none)" & vbLf & "style0=Solid" & vbLf & "style1=Dash" & vbLf &
            "color0=Green" & vbLf & "color1=Red" & vbLf & "color2=RGB" & vbLf)
        ' The camera unit's six values are read as A to F, so C = -32 and F = -24. The later
        ' distance check uses these two.
        HostData.Unit(0, "CameraImage", "Camera A", "calibParameter=0.1,0,-32,0,0.1,-24")
        ' The calibration unit's six homography parameters are read as A to F: A = 0.08, C = 10, D
        ' = 0.02, F = -5.
        HostData.Unit(1, "Calibration", "Calib B", "homographyParameter0=0.08", "homographyParameter1=-0.02", "homographyParameter2=10",
                      "homographyParameter3=0.02", "homographyParameter4=0.08", "homographyParameter5=-5")
        Return dir
    End Function

    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>Picks the unit whose list entry starts with "no." for the data set shown.</summary>
    Private Shared Sub PickUnit(ByVal f As Form, ByVal dataNo As Integer, ByVal unitNo As Integer)
        ' The data number is set first, because the unit combo applies to the data set currently
        ' shown.
        Find(Of FZ_CustomControl.ValueSetControl)(f, "valDispDataNo").Value = dataNo
        Dim units As ComboBox = Find(Of ComboBox)(f, "cmbUnitNo")
        For i As Integer = 0 To units.Items.Count - 1
            ' Entries are matched on the "n." prefix. The loop does not break, so a later match
            ' overrides an earlier one, and no match leaves the selection unchanged.
            If units.Items(i).ToString().StartsWith(unitNo & ".") Then units.SelectedIndex = i
        Next
    End Sub

    ''' <summary>Answers the file dialog that btnSave/btnLoad open with the file name given.</summary>
    Private Shared Function ClickWithFile(ByVal f As Form, ByVal button As String, ByVal fileName As String) As Integer
        ' A snapshot of the forms already open, so that only the dialog opened by the click is
        ' answered.
        Dim before As List(Of Form) = Application.OpenForms.Cast(Of Form)().ToList()
        Dim answered As Integer = 0
        ' PerformClick blocks while the file dialog is modal, so the dialog is answered from a
        ' timer. Setting DialogResult on a modal form closes it.
        Dim closer As New Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    ' ToList copies the matches first, because the open-forms
                                    ' collection changes as dialogs close.
                                    For Each x As FZ_CustomControl.FileExplorer In Application.OpenForms.OfType(Of FZ_CustomControl.FileExplorer)().Where(Function(d) Not before.Contains(d)).ToList()
                                        x.SelectedFile = fileName
                                        x.DialogResult = DialogResult.OK
                                        answered += 1
                                    Next
                                End Sub
        closer.Start()
        Find(Of Button)(f, button).PerformClick()
        closer.Stop()
        ' The count lets a test check that exactly one file dialog appeared.
        Return answered
    End Function

    <Fact>
    Public Sub UnitsCalibrationIsShownAndTheOriginDistanceMeasured()
        Prepare()
        Using f As New FZ_CalibrationSupport.CalibSupportForm()
            f.Show()
            ' DoEvents lets messages queued by Show run before the combos are touched.
            Application.DoEvents()
            PickUnit(f, 0, 1)
            ' 0.082462 = √(0.08² + 0.02²) and 14.036243° = atan(0.02 / 0.08): the length and angle
            ' of (0.08, 0.02).
            Assert.Equal("0.080000", Find(Of Label)(f, "lblAValue").Text)
            Assert.Equal("0.082462", Find(Of Label)(f, "lblScaleXValue").Text)
            Assert.Equal("14.036243", Find(Of Label)(f, "lblAngleXValue").Text)
            PickUnit(f, 1, 0)
            ' The camera unit's C of -32 is shown as a center X of 32.
            Assert.Equal("32.000000", Find(Of Label)(f, "lblCenterXValue").Text)
            ' The second data number of the distance check is set to 1. The worked distance: dx =
            ' 10 - (-32) = 42, dy = -5 - (-24) = 19, √(42² + 19²) = √2125 ≈ 46.097722.
            Find(Of FZ_CustomControl.ValueSetControl)(f, "ValCPIntervalDataNo2").Value = 1
            ' Between the two sets' (C, F): (10, -5) and (-32, -24).
            Assert.Equal("46.097722", Find(Of Label)(f, "lblCPIntervalReturn").Text)
        End Using
    End Sub

    <Fact>
    Public Sub DisplaySettingsAreSavedAndLoadedBack()
        Dim dir As String = Prepare()
        ' The file lands under fz/Calibration of the host folder. The dialog is given only the
        ' file name.
        Dim ini As String = IO.Path.Combine(dir, "fz", "Calibration", "FZ-CalibrationSupport.ini")
        Using f As New FZ_CalibrationSupport.CalibSupportForm()
            f.Show()
            Application.DoEvents()
            PickUnit(f, 0, 1)
            PickUnit(f, 1, 0)
            ' The grid-line checkbox lives on the second tab, and DoEvents lets the tab build
            ' before it is used.
            Find(Of TabControl)(f, "tabControl").SelectedIndex = 1
            Application.DoEvents()
            Find(Of FZ_CustomControl.CheckBoxEx)(f, "chkDispGridLine").Checked = True
            Assert.Equal(1, ClickWithFile(f, "btnSave", "FZ-CalibrationSupport.ini"))
        End Using
        ' The saved file holds version 1.03, each data set's unit number, the grid flag, and the
        ' ReferUnit list under the key "type".
        Assert.Equal("1.03", HostData.Value(ini, "Version"))
        Assert.Equal("1", HostData.Value(ini, "UnitNo0"))
        Assert.Equal("0", HostData.Value(ini, "UnitNo1"))
        Assert.Equal("1", HostData.Value(ini, "GridLine"))
        Assert.Equal("CameraImage_1_1;Calibration_2_1", HostData.Value(ini, "type"))

        ' The file is edited on disk to prove the load takes the file's values: data set 0 loses
        ' its unit and the grid turns off.
        IO.File.WriteAllText(ini, IO.File.ReadAllText(ini).Replace("UnitNo0=1", "UnitNo0=-1").Replace("GridLine=1", "GridLine=0"))
        Using f As New FZ_CalibrationSupport.CalibSupportForm()
            f.Show()
            Application.DoEvents()
            Assert.Equal(1, ClickWithFile(f, "btnLoad", "FZ-CalibrationSupport.ini"))
            Assert.False(Find(Of CheckBox)(f, "chkDispGridLine").Checked)
            Find(Of FZ_CustomControl.ValueSetControl)(f, "valDispDataNo").Value = 1
            ' Data set 1 still refers to unit 0, whose C is shown here as -32.
            Assert.Equal("-32.000000", Find(Of Label)(f, "lblCValue").Text)
            ' Data set 0 lost its unit, so no distance is measured.
            Assert.Equal("0.000000", Find(Of Label)(f, "lblCPIntervalReturn").Text)
        End Using
    End Sub

    <Fact>
    Public Sub SettingFilesAreReadByTheirVersion()
        Dim dir As String = Prepare()
        Dim ini As String = IO.Path.Combine(dir, "fz", "Calibration", "FZ-CalibrationSupport.ini")
        Using f As New FZ_CalibrationSupport.CalibSupportForm()
            f.Show()
            Application.DoEvents()
            ClickWithFile(f, "btnSave", "FZ-CalibrationSupport.ini")
        End Using
        Dim saved As String = IO.File.ReadAllText(ini)
        ' A missing file makes the loader return -1.
        Assert.Equal(-1, FZ_CalibrationSupport.SaveLoad.LoadProfileData(IO.Path.Combine(dir, "missing.ini")))

        IO.File.WriteAllText(ini, saved.Replace("Version=1.03", "Version=9.99"))
        ' An unknown version is refused with -1 rather than read as the nearest known one.
        Assert.Equal(-1, FZ_CalibrationSupport.SaveLoad.LoadProfileData(ini))

        ' Without a version the file is read as 1.00: the reference units come from type0..type3
        ' and the later fields take their defaults.
        Dim old As String = saved.Replace("Version=1.03", "").Replace("type=CameraImage_1_1;Calibration_2_1",
            "type0=AxisX;AxisY" & vbLf & "type1=Scale" & vbLf & "type2=Distance" & vbLf & "type3=Count")
        IO.File.WriteAllText(ini, old)
        Assert.Equal(0, FZ_CalibrationSupport.SaveLoad.LoadProfileData(ini))
        Dim units = FZ_CalibrationSupport.SaveLoad.loadRefUnit
        ' The four type keys give five units, because type0 holds two names separated by ";".
        Assert.Equal({"AxisX", "AxisY", "Scale", "Distance", "Count"}, units.Select(Function(u) u.itemIdent).ToArray())
        Assert.Equal({8, 8, 1, 4, 1}, units.Select(Function(u) u.dataNum).ToArray())
        ' Fields that older files lack take defaults; the line-data interval colour is expected to
        ' have a green component of 192.
        Assert.Equal(192, FZ_CalibrationSupport.SaveLoad.loadData.lineDataInterval.G)

        ' One missing key fails the whole file.
        IO.File.WriteAllText(ini, old.Replace("type3=Count", ""))
        Assert.Equal(-1, FZ_CalibrationSupport.SaveLoad.LoadProfileData(ini))
    End Sub

    <Fact>
    Public Sub AFileItsReaderCannotTakeGetsTheLoadMessage()
        Dim dir As String = Prepare()
        ' Two message lines are added for the load error; the dialog is expected to join them with
        ' a CRLF.
        IO.File.AppendAllText(IO.Path.Combine(dir, "text", "FZ-Main.txt"), "LoadErrorRead1=Not read" & vbLf & "LoadErrorRead2=Check the file" & vbLf)
        Dim ini As String = IO.Path.Combine(dir, "fz", "Calibration", "FZ-CalibrationSupport.ini")
        Using f As New FZ_CalibrationSupport.CalibSupportForm()
            f.Show()
            Application.DoEvents()
            ClickWithFile(f, "btnSave", "FZ-CalibrationSupport.ini")
            ' A 1.03 file without its reference units' type: the reader fails inside the progress dialog.
            IO.File.WriteAllText(ini, IO.File.ReadAllText(ini).Replace("type=CameraImage_1_1;Calibration_2_1", ""))
            Dim shown As String = Nothing
            ' A second timer answers the error ConfirmForm. It runs alongside the file-dialog
            ' timer while btnLoad blocks.
            Dim closer As New Timer With {.Interval = 200}
            AddHandler closer.Tick, Sub()
                                        For Each d As FZ_PanDASupport.ConfirmForm In Application.OpenForms.OfType(Of FZ_PanDASupport.ConfirmForm)().ToList()
                                            shown = d.Message
                                            d.DialogResult = DialogResult.OK
                                        Next
                                    End Sub
            closer.Start()
            Assert.Equal(1, ClickWithFile(f, "btnLoad", "FZ-CalibrationSupport.ini"))
            closer.Stop()
            ' Both message lines arrive, in order, joined by vbCrLf.
            Assert.Equal("Not read" & vbCrLf & "Check the file", shown)
            ' The progress dialog is expected to close even though the read failed.
            Assert.Empty(Application.OpenForms.OfType(Of FZ_PanDASupport.SaveProgressForm)())
        End Using
    End Sub
End Class
