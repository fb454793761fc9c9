' Lets the user pick one of ten date and time code tables (two each for year, month, day, hour and
' minute) with radio buttons, and edit that table's entries on a grid of numbered labels and soft
' keyboards in pnlDetailString. Selecting a table runs LabelChange, which fills the grid from
' UnitDataS. CodeChanged writes an edited keyboard back under the checked table's key, and the
' shared stopSetting flag makes it ignore writes made by LabelChange. Checkboxes mirror UnitDataN
' flags and enable the matching radio buttons. Save and load go through SetUnitData, then
' everything is redrawn.
Partial Public Class NormalForm
    Inherits ProcItemForm.ProcItemForm

    ''' <summary>
    ''' Each radio handler acts only when its button becomes checked, not when it is cleared, so
    ''' switching tables runs LabelChange once; year tables show rows 0 to 99.
    ''' </summary>
    Private Sub rbYear1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbYear1.CheckedChanged
        If rbYear1.Checked Then
            LabelChange(0, 99, "stringYear1")
        End If
    End Sub

    Private Sub rbYear2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbYear2.CheckedChanged
        If rbYear2.Checked Then
            LabelChange(0, 99, "stringYear2")
        End If
    End Sub

    ''' <summary>
    ''' Month tables start at 1, so offset 1 turns control number 00 into row 01, and max 12 hides
    ''' controls numbered 12 and up.
    ''' </summary>
    Private Sub rbMonth1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMonth1.CheckedChanged
        If rbMonth1.Checked Then
            LabelChange(1, 12, "stringMonth1")
        End If
    End Sub

    Private Sub rbMonth2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMonth2.CheckedChanged
        If rbMonth2.Checked Then
            LabelChange(1, 12, "stringMonth2")
        End If
    End Sub

    ''' <summary>
    ''' Day tables cover rows 1 to 31 with the same offset of 1.
    ''' </summary>
    Private Sub rbDay1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDay1.CheckedChanged
        If rbDay1.Checked Then
            LabelChange(1, 31, "stringDay1")
        End If
    End Sub

    Private Sub rbDay2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbDay2.CheckedChanged
        If rbDay2.Checked Then
            LabelChange(1, 31, "stringDay2")
        End If
    End Sub

    ''' <summary>
    ''' Hour and minute tables start at 0, so control numbers are shown unshifted, up to 23 and 59.
    ''' </summary>
    Private Sub rbHour1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHour1.CheckedChanged
        If rbHour1.Checked Then
            LabelChange(0, 23, "stringHour1")
        End If
    End Sub

    Private Sub rbHour2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbHour2.CheckedChanged
        If rbHour2.Checked Then
            LabelChange(0, 23, "stringHour2")
        End If
    End Sub

    Private Sub rbMinute1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMinute1.CheckedChanged
        If rbMinute1.Checked Then
            LabelChange(0, 59, "stringMinute1")
        End If
    End Sub

    Private Sub rbMinute2_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbMinute2.CheckedChanged
        If rbMinute2.Checked Then
            LabelChange(0, 59, "stringMinute2")
        End If
    End Sub

    ''' <summary>
    ''' Redraws the grid for one table. The offset is added to the two-digit number in each
    ''' control's name to give the row value, max is the highest row shown, and ident is the table's
    ''' UnitDataS key. Every control in pnlDetailString needs a name at least four characters long,
    ''' because names are cut with Substring(0, 4).
    ''' </summary>
    Private Sub LabelChange(ByVal offset As Integer, ByVal max As Integer, ByVal ident As String)
        Dim rbText As String = ""
        Dim num As Integer

        Me.SuspendLayout()
        ' stopSetting stays True until the end, so CodeChanged returns at once if it is raised
        ' while TextString is assigned below.
        stopSetting = True

        ' Takes the text of the first checked radio button in the panel for the keyboard captions;
        ' with none checked, rbText stays empty.
        For Each ctrl As Control In pnlDetailString.Controls
            If ctrl.Name.Substring(0, 2) = "rb" Then
                If CType(ctrl, FZ_CustomControl.RadioButtonEx).Checked Then
                    rbText = ctrl.Text
                    Exit For
                End If
            End If
        Next

        For Each ctrl As Control In pnlDetailString.Controls
            If ctrl.Name.Substring(0, 4) = "lblc" Then
                With CType(ctrl, FZ_CustomControl.LabelEx)
                    ' Characters 4 and 5 of a label name give its number. For example, lblc07 with
                    ' offset 1 is row 8 and shows "08:". With the month table (max 12), lblc12
                    ' gives 13 and is hidden.
                    num = Integer.Parse(.Name.Substring(4, 2))

                    If (num + offset) <= max Then
                        ' Values below 10 get a leading zero, so every label reads as two digits.
                        If (num + offset) < 10 Then
                            .Text = "0" & (num + offset).ToString & ":"
                        Else
                            .Text = (num + offset).ToString & ":"
                        End If
                        .Visible = True
                    Else
                        .Visible = False
                    End If

                End With
            End If
            ' Soft keyboards carry their number in characters 3 and 4 of the name, so skc07 uses
            ' the same visibility test as lblc07.
            If ctrl.Name.Substring(0, 3) = "skc" Then
                With CType(ctrl, FZ_CustomControl.SoftKeyboard)
                    .DataType = FZ_CustomControl.DATATYPE.ALPHANUMERIC
                    num = Integer.Parse(.Name.Substring(3, 2))

                    If (num + offset) <= max Then
                        ' operateStringNo is set to this keyboard's number before UnitDataS(ident)
                        ' is read for it. After the loop it holds the last visible keyboard's
                        ' number.
                        UnitDataN("operateStringNo") = num
                        .TextString = UnitDataS(ident)
                        ' The caption joins the table's radio text and the shifted row value; for
                        ' example, skc07 with offset 1 ends in "08".
                        .Caption = rbText & " " & (Integer.Parse(.Name.Substring(3, 2)) + offset).ToString("00")
                        .Visible = True
                        ' DataIdent is the table key followed by the unshifted number, e.g. ident
                        ' & "07" for skc07, not the displayed row value.
                        .DataIdent = ident & num.ToString("00")
                    Else
                        .Visible = False
                    End If

                End With
            End If
        Next

        stopSetting = False
        Me.ResumeLayout()
    End Sub

    ''' <summary>
    ''' Writes one edited keyboard back. The keyboard's number goes into operateStringNo first, then
    ''' its TextString is stored under the key of the checked radio button. With no radio checked,
    ''' nothing is stored, but operateStringNo still changes.
    ''' </summary>
    Private Sub CodeChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If stopSetting Then Return

        Dim ctrl As FZ_CustomControl.SoftKeyboard
        Dim num As Integer

        ctrl = CType(sender, FZ_CustomControl.SoftKeyboard)

        num = Integer.Parse(ctrl.Name.Substring(3, 2))
        UnitDataN("operateStringNo") = num

        If rbYear1.Checked Then
            UnitDataS("stringYear1") = ctrl.TextString
        ElseIf rbYear2.Checked Then
            UnitDataS("stringYear2") = ctrl.TextString
        ElseIf rbMonth1.Checked Then
            UnitDataS("stringMonth1") = ctrl.TextString
        ElseIf rbMonth2.Checked Then
            UnitDataS("stringMonth2") = ctrl.TextString
        ElseIf rbDay1.Checked Then
            UnitDataS("stringDay1") = ctrl.TextString
        ElseIf rbDay2.Checked Then
            UnitDataS("stringDay2") = ctrl.TextString
        ElseIf rbHour1.Checked Then
            UnitDataS("stringHour1") = ctrl.TextString
        ElseIf rbHour2.Checked Then
            UnitDataS("stringHour2") = ctrl.TextString
        ElseIf rbMinute1.Checked Then
            UnitDataS("stringMinute1") = ctrl.TextString
        ElseIf rbMinute2.Checked Then
            UnitDataS("stringMinute2") = ctrl.TextString
        End If
    End Sub

    ''' <summary>
    ''' Reruns LabelChange with the same offsets, limits and keys the radio handlers use, for the
    ''' first checked table in this order; with none checked, the grid is left unchanged.
    ''' </summary>
    Private Sub CodeRefresh()

        If rbYear1.Checked Then
            LabelChange(0, 99, "stringYear1")
        ElseIf rbYear2.Checked Then
            LabelChange(0, 99, "stringYear2")
        ElseIf rbMonth1.Checked Then
            LabelChange(1, 12, "stringMonth1")
        ElseIf rbMonth2.Checked Then
            LabelChange(1, 12, "stringMonth2")
        ElseIf rbDay1.Checked Then
            LabelChange(1, 31, "stringDay1")
        ElseIf rbDay2.Checked Then
            LabelChange(1, 31, "stringDay2")
        ElseIf rbHour1.Checked Then
            LabelChange(0, 23, "stringHour1")
        ElseIf rbHour2.Checked Then
            LabelChange(0, 23, "stringHour2")
        ElseIf rbMinute1.Checked Then
            LabelChange(0, 59, "stringMinute1")
        ElseIf rbMinute2.Checked Then
            LabelChange(0, 59, "stringMinute2")
        End If

    End Sub

    ''' <summary>
    ''' Saves to a file chosen in the file explorer, offering code.csv under the user path as the
    ''' name.
    ''' </summary>
    Private Sub btnSaveFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveFile.Click
        Dim fileDialog As New FZ_CustomControl.FileExplorer
        Dim fname As String

        fileDialog.Filter = GetText("FileFilter")
        fileDialog.FilterIndex = 0
        fileDialog.IsImage = False
        fileDialog.IsLocalPC = True
        fileDialog.IsMem = True
        fileDialog.IsUSBMemory = True
        fileDialog.ExSupportFolder = New String() {"RAMDISK"}
        fileDialog.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.User)

        fileDialog.SelectedFile = "code.csv"

        ' On cancel, the flags and grid are redrawn before returning, just as they are after a
        ' save attempt.
        If fileDialog.ShowDialog() <> DialogResult.OK Then
            fileDialog.Dispose()
            FlagRefresh()
            CodeRefresh()
            Return
        End If

        fname = fileDialog.SelectedFolder & "\" & fileDialog.SelectedFile

        ' A nonzero IsExistFile result is treated as an existing file that needs confirmation;
        ' answering No returns without redrawing.
        If FZ_FormBase.FZ_FormBase.IsExistFile(fname) <> 0 Then
            Dim ret As DialogResult

            ret = FZ_CustomControl.MessageDialog.Show("""" & fname & """" & GetText("OverwriteMessage1") & vbNewLine & GetText("OverwriteMessage2"), GetText("OverwriteTitle"), MessageBoxButtons.YesNo)

            If ret = DialogResult.No Then
                fileDialog.Dispose()
                Return
            End If
        End If

        ' A nonzero SetUnitData result counts as failure and shows a message; the dialog is still
        ' disposed and the screen redrawn.
        If SetUnitData("savefile", fname) <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("FailedSaveFile"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

        fileDialog.Dispose()
        FlagRefresh()
        CodeRefresh()
    End Sub

    ''' <summary>
    ''' Loads from a chosen file. Unlike saving, the redraw uses FlagRefresh2, which updates the
    ''' checkboxes through UpdateTargetData instead of reading UnitDataN here.
    ''' </summary>
    Private Sub btnLoadFile_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoadFile.Click
        Dim fileDialog As New FZ_CustomControl.FileExplorer
        Dim ret As Integer

        fileDialog.Filter = GetText("FileFilter")
        fileDialog.FilterIndex = 0
        fileDialog.ModeOpen = True
        fileDialog.IsImage = False
        fileDialog.IsLocalPC = True
        fileDialog.IsMem = True
        fileDialog.IsUSBMemory = True
        fileDialog.ExSupportFolder = New String() {"RAMDISK"}
        fileDialog.RootFolder = FZ_FormBase.FZ_FormBase.GetFzPath(FZ_FormBase.FZ_FormBase.FzPathKind.User)

        fileDialog.SelectedFile = ""

        If fileDialog.ShowDialog() <> DialogResult.OK Then
            fileDialog.Dispose()
            FlagRefresh2()
            CodeRefresh()
            Return
        End If

        If fileDialog.RootFolder.Substring(fileDialog.RootFolder.Length - 1, 1) = "\" Then
            ret = SetUnitData("loadfile", fileDialog.SelectedFolder & "\" & fileDialog.SelectedFile)
        Else
            ret = SetUnitData("loadfile", fileDialog.SelectedFolder & "\" & fileDialog.SelectedFile)
        End If


        ' A nonzero SetUnitData result counts as a failed load; disposal and redraw still follow.
        If ret <> 0 Then
            FZ_CustomControl.MessageDialog.Show(GetText("FailedLoadFile"), GetText("MsgboxTitle"), MessageBoxButtons.OK)
        End If

        fileDialog.Dispose()
        FlagRefresh2()
        CodeRefresh()
    End Sub

    ''' <summary>
    ''' Sets each checkbox from its UnitDataN flag, checked only when the flag is exactly 1 (0 or
    ''' any other value clears it), then enables each radio button only while its checkbox is
    ''' checked.
    ''' </summary>
    Private Sub FlagRefresh()

        If UnitDataN("flagYear1") = 1 Then
            cbYear1.Checked = True
        Else
            cbYear1.Checked = False
        End If
        If UnitDataN("flagYear2") = 1 Then
            cbYear2.Checked = True
        Else
            cbYear2.Checked = False
        End If
        If UnitDataN("flagMonth1") = 1 Then
            cbMonth1.Checked = True
        Else
            cbMonth1.Checked = False
        End If
        If UnitDataN("flagMonth2") = 1 Then
            cbMonth2.Checked = True
        Else
            cbMonth2.Checked = False
        End If
        If UnitDataN("flagDay1") = 1 Then
            cbDay1.Checked = True
        Else
            cbDay1.Checked = False
        End If
        If UnitDataN("flagDay2") = 1 Then
            cbDay2.Checked = True
        Else
            cbDay2.Checked = False
        End If
        If UnitDataN("flagHour1") = 1 Then
            cbHour1.Checked = True
        Else
            cbHour1.Checked = False
        End If
        If UnitDataN("flagHour2") = 1 Then
            cbHour2.Checked = True
        Else
            cbHour2.Checked = False
        End If
        If UnitDataN("flagMinute1") = 1 Then
            cbMinute1.Checked = True
        Else
            cbMinute1.Checked = False
        End If
        If UnitDataN("flagMinute2") = 1 Then
            cbMinute2.Checked = True
        Else
            cbMinute2.Checked = False
        End If

        ' Enabled copies Checked, so this must come after all the checkboxes are set above.
        rbYear1.Enabled = cbYear1.Checked
        rbYear2.Enabled = cbYear2.Checked
        rbMonth1.Enabled = cbMonth1.Checked
        rbMonth2.Enabled = cbMonth2.Checked
        rbDay1.Enabled = cbDay1.Checked
        rbDay2.Enabled = cbDay2.Checked
        rbHour1.Enabled = cbHour1.Checked
        rbHour2.Enabled = cbHour2.Checked
        rbMinute1.Enabled = cbMinute1.Checked
        rbMinute2.Enabled = cbMinute2.Checked
    End Sub

    ''' <summary>
    ''' Enables the radio buttons the same way as FlagRefresh, but takes checkbox states from each
    ''' checkbox's UpdateTargetData call; those calls must run first so Enabled follows the
    ''' refreshed state.
    ''' </summary>
    Private Sub FlagRefresh2()

        cbYear1.UpdateTargetData()
        cbYear2.UpdateTargetData()
        cbMonth1.UpdateTargetData()
        cbMonth2.UpdateTargetData()
        cbDay1.UpdateTargetData()
        cbDay2.UpdateTargetData()
        cbHour1.UpdateTargetData()
        cbHour2.UpdateTargetData()
        cbMinute1.UpdateTargetData()
        cbMinute2.UpdateTargetData()


        rbYear1.Enabled = cbYear1.Checked
        rbYear2.Enabled = cbYear2.Checked
        rbMonth1.Enabled = cbMonth1.Checked
        rbMonth2.Enabled = cbMonth2.Checked
        rbDay1.Enabled = cbDay1.Checked
        rbDay2.Enabled = cbDay2.Checked
        rbHour1.Enabled = cbHour1.Checked
        rbHour2.Enabled = cbHour2.Checked
        rbMinute1.Enabled = cbMinute1.Checked
        rbMinute2.Enabled = cbMinute2.Checked
    End Sub

    ''' <summary>
    ''' A change to any of the ten checkboxes resyncs all checkboxes and radio enables from
    ''' UnitDataN, then redraws the grid for the checked table.
    ''' </summary>
    Private Sub cb_CheckStateChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbMonth1.CheckStateChanged, cbYear2.CheckStateChanged, cbYear1.CheckStateChanged, cbMinute2.CheckStateChanged, cbMinute1.CheckStateChanged, cbHour2.CheckStateChanged, cbHour1.CheckStateChanged, cbDay2.CheckStateChanged, cbDay1.CheckStateChanged, cbMonth2.CheckStateChanged
        FlagRefresh()
        CodeRefresh()
    End Sub

End Class
