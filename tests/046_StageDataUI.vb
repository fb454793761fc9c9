Imports Xunit

Public Class T046_StageDataUI
    ''' <summary>
    ''' Searches every nested control by name and casts the first match; if no control has that
    ''' name, indexing the empty result throws instead of returning Nothing.
    ''' </summary>
    Private Shared Function Find(Of T As Control)(ByVal f As Form, ByVal name As String) As T
        Return CType(f.Controls.Find(name, True)(0), T)
    End Function

    ''' <summary>
    ''' Rebuilds unit 0 of type StageData from the given key=value lines. It sets the unit number
    ''' and resets the exit mode to 0 before the form is built and shown, so an exit mode of 1 later
    ''' can only come from the form.
    ''' </summary>
    Private Shared Function Open(ByVal ParamArray data() As String) As StageData_UI.NormalForm
        HostData.Fresh()
        HostData.Unit(0, "StageData", "Stage", data)
        ProcItemForm.Initialize.unitNo = 0
        ProcItemForm.Initialize.exitMode = 0
        Dim f As New StageData_UI.NormalForm()
        f.Show()
        Return f
    End Function

    <Fact>
    Public Sub AnAxisPositionIsWrittenWithItsBackupAndAnotherStageTypeShowsItsOwnAxes()
        Using f As StageData_UI.NormalForm = Open("machineType=4", "settingType=0", "axisPosXU=10", "moveAxis=0", "coordinate=1", "moveDirectionX=1", "moveDirectionY=0")
            Assert.True(Find(Of Control)(f, "grpUVWRStage").Visible)
            Dim ux As FZ_CustomControl.NumericBox = Find(Of FZ_CustomControl.NumericBox)(f, "numUX")
            Assert.Equal(10.0, ux.Value)
            ' Setting Value in code, with no click, is enough to store 30 under both the axis key
            ' and its backup key.
            ux.Value = 30
            Assert.Equal("30", HostData.Value("scenes/0/unit0.txt", "d:axisPosXU"))
            Assert.Equal("30", HostData.Value("scenes/0/unit0.txt", "d:axisPosXUBackUp"))

            Dim type As ComboBox = Find(Of ComboBox)(f, "cmbStageType")
            ' The combo box gets focus before its index changes, as it would when a user picks an
            ' entry.
            type.Focus()
            type.SelectedIndex = 7
            Assert.Equal("7", HostData.Value("scenes/0/unit0.txt", "d:machineType"))
            Assert.True(Find(Of Control)(f, "grpXorYStage").Visible)
            Assert.False(Find(Of Control)(f, "grpUVWRStage").Visible)
            ' With moveAxis=0, coordinate=1, moveDirectionX=1 and moveDirectionY=0 from the
            ' opening data, the X-or-Y group shows axis X, the right-hand system, negative X and
            ' positive Y.
            Assert.True(Find(Of RadioButton)(f, "rdoXorYMoveAxisX").Checked)
            Assert.True(Find(Of RadioButton)(f, "rdoXorYRightSystem").Checked)
            Assert.True(Find(Of RadioButton)(f, "rdoXorYNegativeX").Checked)
            Assert.True(Find(Of RadioButton)(f, "rdoXorYPositiveY").Checked)

            Find(Of Button)(f, "btnOK").PerformClick()
            Assert.Equal(1, ProcItemForm.Initialize.exitMode)
        End Using
    End Sub

    <Fact>
    Public Sub ChangedAxisDataCanBeReturnedToTheBackupWhileTheNumberedDataDiffer()
        ' Only the backup holds 10; the axis key itself is not set.
        Dim data() As String = {"machineType=4", "settingType=0", "axisPosXUBackUp=10"}
        Using f As StageData_UI.NormalForm = Open(data)
            ' With no numbered data lines in the file, the return button starts disabled.
            Assert.False(Find(Of Control)(f, "btnReturnBefore").Enabled)
        End Using

        ' The same keys are written again from scratch so that the numbered lines can be appended
        ' to them below.
        HostData.Fresh()
        HostData.Unit(0, "StageData", "Stage", data)
        ' Data numbers 124 and 258: the rotation centre X and its backup.
        IO.File.AppendAllText(IO.Path.Combine(HostData.Folder(), "scenes", "0", "unit0.txt"), "n:124=1" & vbLf & "n:258=0" & vbLf)
        ' The form is built directly rather than through Open, because Open calls Fresh and would
        ' throw away the appended lines.
        Using f As New StageData_UI.NormalForm()
            f.Show()
            Dim back As Button = Find(Of Button)(f, "btnReturnBefore")
            Assert.True(back.Enabled)
            ' The click copies the backup value 10 into the box and the axis key, and then
            ' disables the button.
            back.PerformClick()
            Assert.False(back.Enabled)
            Assert.Equal(10.0, Find(Of FZ_CustomControl.NumericBox)(f, "numUX").Value)
            Assert.Equal("10", HostData.Value("scenes/0/unit0.txt", "d:axisPosXU"))
        End Using
    End Sub
End Class
