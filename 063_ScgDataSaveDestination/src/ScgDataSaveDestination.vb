' Lets the user pick where scene group (.scg) files are kept: all in the default folder, all in
' one external folder, or split at a scene group number. It shows free space on the volumes and
' moves the existing files once the choice is confirmed. Load fills the controls from the shared
' settings scgDataSaveType, borderScgNo and redirectDestination, draws capacity bars, and records
' in copyTargets where each file lives under the current settings. The option and field handlers
' then overwrite those shared settings directly. OK works out each file's new path, copies with
' overwrite prompts, then either deletes the sources and writes the dataPath entries or deletes
' the copies.
Imports System.Text.RegularExpressions
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase
Imports FZ_PanDASupport
Imports FZ_PanDASupport.FZ_SharedClass

Public Class ScgDataSaveDestination
    Inherits FZ_PanDAForm.FZ_PanDAForm
    ''' <summary>
    ''' Cached configuration file and folder paths, filled on first call to
    ''' ConfigFileName/ConfigFilePath and kept for the life of the process.
    ''' </summary>
    Private Shared _conffile, _confpath As String

    ''' <summary>
    ''' YES, NO and CANCEL have the same numbers as DialogResult.Yes, No and Cancel, which lets
    ''' CheckFile return the dialog's result unchanged as a CONFIRM_RETURN.
    ''' </summary>
    Enum CONFIRM_RETURN
        YES = 6
        NO = 7
        CANCEL = 2
        ALLYES = 5
    End Enum

    ''' <summary>
    ''' Reads every caption by key from the text data, so it must run after OpenTextData in Load.
    ''' </summary>
    Private Sub SetText()
        Me.grpStorageLocation.TitleText = GetText("Setting1")
        Me.lblSceneGroupNo.Text = GetText("ScnGroupNo")
        Me.rdoSeparate.Text = GetText("SaveSeparate")
        Me.rdoUseStorage.Text = GetText("AllSaveStorage")
        Me.rdoUseMainMemory.Text = GetText("AllSaveMemory")
        Me.lblMemoryCapacityHeader.Text = GetText("MemoryInfo")
        Me.lblDriveCapacityHeader.Text = GetText("DriveInfo")
        Me.lblStorageLocation.Text = GetText("Storage")
        Me.btnOK.Text = GetText("MenuOK")
        Me.btnCancel.Text = GetText("MenuCancel")
        Me.grpExternalStorage.TitleText = GetText("Setting2")
        Me.btnDefault.Text = GetText("MenuDefault")
        Me.Text = GetText("Title")
    End Sub

    ''' <summary>
    ''' Maps save type 0/1/2 to the matching option button. Only the split mode (2) enables the
    ''' border number, and only mode 0 disables the folder field. Any other type leaves the options
    ''' as they are but still loads the number and folder.
    ''' </summary>
    Private Sub SetUIValue()
        Select Case scgDataSaveType
            Case 0
                Me.rdoUseMainMemory.Checked = True
                Me.rdoUseStorage.Checked = False
                Me.rdoSeparate.Checked = False

                Me.vscSceneGroupNo.Enabled = False
                Me.fldStorageLocation.Enabled = False
            Case 1
                Me.rdoUseMainMemory.Checked = False
                Me.rdoUseStorage.Checked = True
                Me.rdoSeparate.Checked = False

                Me.vscSceneGroupNo.Enabled = False
                Me.fldStorageLocation.Enabled = True
            Case 2
                Me.rdoUseMainMemory.Checked = False
                Me.rdoUseStorage.Checked = False
                Me.rdoSeparate.Checked = True

                Me.vscSceneGroupNo.Enabled = True
                Me.fldStorageLocation.Enabled = True
        End Select
        Me.vscSceneGroupNo.Value = borderScgNo
        Me.fldStorageLocation.FolderName = redirectDestination
    End Sub

    ''' <summary>
    ''' Builds the capacity display. The fixed labelVolume/ImagePanel2 pair shows the volume at the
    ''' fzPath_DirectLock_ path, and pnlDriveCapacity is refilled with one label and bar pair per
    ''' other drive that answers GetDiskFreeSpaceEx.
    ''' </summary>
    Private Sub editDriveCapacityList()
        Dim freeSpace, totalNumber, totalFreeBytes As Long
        Dim drivenum As Integer
        Dim drives() As String
        Dim i As Integer = 0
        Dim result As Long
        Dim label As Label
        Dim image As ImagePanel
        Dim image2 As ImagePanel
        Dim errornum As Boolean
        Me.Refresh()

        drivenum = FZ_SharedClass.GetDrives.Length
        ReDim drives(drivenum)
        drives = FZ_SharedClass.GetDrives()

        Me.lblDriveCapacityHeader.Visible = True
        Me.pnlDriveCapacity.Controls.Clear()
        Me.pnlDriveCapacity.Location = New System.Drawing.Point(Me.lblDriveCapacityHeader.Left, Me.lblDriveCapacityHeader.Top + Me.lblDriveCapacityHeader.Height)

        ' The out values are free bytes for the caller, total bytes and total free bytes. Only the
        ' last two are shown.
        result = GetDiskFreeSpaceEx(GetFzPath(FzPathKind.fzPath_DirectLock_), freeSpace, totalNumber, totalFreeBytes)
        labelVolume.Text = Space(15) & getFormatByteSize(totalFreeBytes) & " / " & getFormatByteSize(totalNumber)

        If totalNumber > 0 Then
            ' Used bar width is 350 × used/total. For example, 1000 MB total with 250 MB free
            ' gives 262.5, which VB rounds to even as 262.
            ImagePanel2.Width = 350 * (totalNumber - totalFreeBytes) / totalNumber
        Else
            ImagePanel2.Width = 0
            ImagePanel1.BackColor = Color.Gray
            labelVolume.Text = Space(15) & "--- / ---"
        End If


        For Each drive In drives
            ' Drives A: to D: are never listed.
            If drive = "A:\" Or drive = "B:\" Or drive = "C:\" Or drive = "D:\" Then
                Continue For
            End If
            result = GetDiskFreeSpaceEx(drive, freeSpace, totalNumber, totalFreeBytes)
            If (result) Then
                label = New Label
                label.Height = labelVolume.Height
                label.Text = drive
                label.Width = labelVolume.Width
                label.Font = labelVolume.Font
                ' Each row is two label heights plus 10 pixels tall. With a height of 20, row i=1
                ' puts the label at y=60 and its bar at y=80.
                label.Location = New System.Drawing.Point(13, ((label.Height * 2) + 10) * i + 10)
                label.Text = label.Text & Space(12) & getFormatByteSize(totalFreeBytes) & " / " & getFormatByteSize(totalNumber)
                Me.pnlDriveCapacity.Controls.Add(label)

                errornum = False
                image = New FZ_CustomControl.ImagePanel
                ' A zero total makes the used ratio non-finite, and converting it to the Integer
                ' width throws. The catch then marks the row so it is drawn as an empty gray bar.
                Try
                    image.Height = ImagePanel1.Height
                    image.Width = ImagePanel1.Width * (totalNumber - totalFreeBytes) / totalNumber
                    image.Location = New System.Drawing.Point(13, ((label.Height * 2) + 10) * i + 10 + label.Height)
                    image.BackColor = Color.RoyalBlue
                    image.BorderColor = Color.Black
                Catch
                    errornum = True
                End Try
                ' The used bar is added before its white background; earlier children sit higher
                ' in the WinForms z-order, so the blue bar stays in front.
                Me.pnlDriveCapacity.Controls.Add(image)

                image2 = New FZ_CustomControl.ImagePanel
                image2.Height = ImagePanel1.Height
                image2.Width = ImagePanel1.Width
                image2.Location = New System.Drawing.Point(13, ((label.Height * 2) + 10) * i + 10 + label.Height)
                image2.BackColor = Color.White
                image2.BorderColor = Color.Black
                If errornum = True Then
                    image.Width = 0
                    image2.BackColor = Color.Gray
                End If
                Me.pnlDriveCapacity.Controls.Add(image2)

                i = i + 1
            End If
        Next

        ' When no drive produced a row, a single "no drive" label is shown at the first row
        ' position (y=10).
        If (i = 0) Then
            label = New Label
            label.Text = "no drive"
            label.Width = 280
            label.Font = labelVolume.Font
            label.Location = New System.Drawing.Point(13, ((label.Height * 2) + 10) * i + 10)
            Me.pnlDriveCapacity.Controls.Add(label)
        End If
    End Sub

    ''' <summary>
    ''' Same layout as editDriveCapacityList, but the main volume is \CFDisk and the rows come from
    ''' a fixed list of \USBDISK…\USBDISK9 names instead of a drive enumeration. Load picks it when
    ''' GetSystemInfo(Parallel3FLIPPERVersion) is zero.
    ''' </summary>
    Private Sub editDriveCapacityListCE()
        Dim freeSpace, totalNumber, totalFreeBytes As Long
        Dim drives() As String
        Dim i As Integer = 0
        Dim result As Long
        Dim label As Label
        Dim image As ImagePanel
        Dim image2 As ImagePanel
        Dim errornum As Boolean
        Me.lblDriveCapacityHeader.Visible = True
        Me.pnlDriveCapacity.Controls.Clear()
        Me.pnlDriveCapacity.Location = New System.Drawing.Point(Me.lblDriveCapacityHeader.Left, Me.lblDriveCapacityHeader.Top + Me.lblDriveCapacityHeader.Height)

        result = GetDiskFreeSpaceEx("\CFDisk", freeSpace, totalNumber, totalFreeBytes)
        labelVolume.Text = Space(15) & getFormatByteSize(totalFreeBytes) & " / " & getFormatByteSize(totalNumber)

        If totalNumber > 0 Then
            ImagePanel2.Width = 350 * (totalNumber - totalFreeBytes) / totalNumber
        Else
            ImagePanel2.Width = 0
            ImagePanel1.BackColor = Color.Gray
            labelVolume.Text = Space(15) & "--- / ---"
        End If

        drives = New String() {"USBDISK", "USBDISK2", "USBDISK3", "USBDISK4", "USBDISK5", "USBDISK6", "USBDISK7", _
          "USBDISK8", "USBDISK9"}

        For Each drive In drives
            result = GetDiskFreeSpaceEx("\" & drive, freeSpace, totalNumber, totalFreeBytes)
            If (result) Then
                label = New Label
                label.Height = labelVolume.Height
                label.Text = drive
                label.Width = labelVolume.Width
                label.Font = labelVolume.Font
                label.Location = New System.Drawing.Point(13, ((label.Height * 2) + 10) * i + 10)
                label.Text = label.Text & Space(12) & getFormatByteSize(totalFreeBytes) & " / " & getFormatByteSize(totalNumber)
                Me.pnlDriveCapacity.Controls.Add(label)

                errornum = False
                image = New FZ_CustomControl.ImagePanel
                Try
                    ' Unlike the other list, this bar takes ImagePanel2's height while its
                    ' background takes ImagePanel1's.
                    image.Height = ImagePanel2.Height
                    image.Width = ImagePanel1.Width * (totalNumber - totalFreeBytes) / totalNumber
                    image.Location = New System.Drawing.Point(13, ((label.Height * 2) + 10) * i + 10 + label.Height)
                    image.BackColor = Color.RoyalBlue
                    image.BorderColor = Color.Black
                Catch
                    errornum = True
                End Try
                Me.pnlDriveCapacity.Controls.Add(image)

                image2 = New FZ_CustomControl.ImagePanel
                image2.Height = ImagePanel1.Height
                image2.Width = ImagePanel1.Width

                image2.Location = New System.Drawing.Point(13, ((label.Height * 2) + 10) * i + 10 + label.Height)
                image2.BackColor = Color.White
                image2.BorderColor = Color.Black
                If errornum = True Then
                    image.Width = 0
                    image2.BackColor = Color.Gray
                End If
                Me.pnlDriveCapacity.Controls.Add(image2)

                i = i + 1
            End If
        Next

        If (i = 0) Then
            label = New Label
            label.Text = "no drive"
            label.Width = 280
            label.Font = labelVolume.Font
            label.Location = New System.Drawing.Point(13, ((label.Height * 2) + 10) * i + 10)
            Me.pnlDriveCapacity.Controls.Add(label)
        End If
    End Sub

    ''' <summary>
    ''' Collects the .scg files from where the current, not yet edited, settings place them. Load
    ''' calls it before any control changes the shared settings, so copyTargets holds the source
    ''' side of the move. A missing external folder simply adds nothing.
    ''' </summary>
    Private Function GetCurrentCopyTargets() As List(Of CopyTarget)
        Dim list As New List(Of CopyTarget)

        Select Case scgDataSaveType
            Case 0
                list.AddRange(GetTargetScgFiles(defaultDestination, 0, 9999))
            Case 1
                If IsExistDirectory(redirectDestination) Then
                    list.AddRange(GetTargetScgFiles(redirectDestination, 0, 9999))
                End If
            Case 2
                ' In split mode groups below borderScgNo live in the default folder and the rest
                ' in the external one. With a border of 5, groups 0–4 come from the default folder
                ' and 5–9999 from the external one.
                list.AddRange(GetTargetScgFiles(defaultDestination, 0, borderScgNo - 1))
                If IsExistDirectory(redirectDestination) Then
                    list.AddRange(GetTargetScgFiles(redirectDestination, borderScgNo, 9999))
                End If
        End Select

        Return list
    End Function

    ''' <summary>
    ''' Fills destFilePath from the settings as edited in the dialog, using the same split rule as
    ''' GetCurrentCopyTargets: SceneGroupNo below borderScgNo goes to defaultDestination.
    ''' </summary>
    Private Sub SetRedirectDestination(ByRef copyTargets As List(Of CopyTarget))
        Dim i As Integer

        For i = 0 To copyTargets.Count - 1
            Dim copyTarget As CopyTarget = copyTargets.Item(i)
            Select Case scgDataSaveType
                Case 0
                    copyTarget.destFilePath = IO.Path.Combine(defaultDestination, copyTarget.fileName)
                Case 1
                    copyTarget.destFilePath = IO.Path.Combine(redirectDestination, copyTarget.fileName)
                Case 2
                    If copyTarget.SceneGroupNo < borderScgNo Then
                        copyTarget.destFilePath = IO.Path.Combine(defaultDestination, copyTarget.fileName)
                    Else
                        copyTarget.destFilePath = IO.Path.Combine(redirectDestination, copyTarget.fileName)
                    End If
            End Select
            ' CopyTarget is a structure (it is used without New), so the changed copy must be
            ' stored back into the list or the change is lost.
            copyTargets.Item(i) = copyTarget
        Next
    End Sub

    ''' <summary>
    ''' Lists SceneGroup*.scg in folderPath and keeps those whose number lies in fromSeq..toSeq
    ''' inclusive. Each GetFileList entry is a backslash-separated record whose first field is the
    ''' file name.
    ''' </summary>
    Private Function GetTargetScgFiles(ByVal folderPath As String, fromSeq As Integer, toSeq As Integer) As List(Of CopyTarget)
        Dim list As New List(Of CopyTarget)
        Dim getFilename() As String = Nothing
        ' The number must have no leading zero: SceneGroup12.scg gives 12, while SceneGroup012.scg
        ' does not match and is skipped.
        Dim key As New Regex("SceneGroup(0|[1-9]\d*).scg")

        GetFileList(IO.Path.Combine(folderPath, "SceneGroup*.scg"), 15, getFilename)

        For Each sourceFilePath In getFilename
            Dim data() As String = sourceFilePath.Split("\"c)
            Dim fileName As String = data(0)
            Dim match As MatchCollection = key.Matches(fileName)
            If match.Count > 0 Then
                Dim seq As Integer = CInt(match(0).Groups(1).Value)
                If (fromSeq <= seq) And (seq <= toSeq) Then
                    Dim copyTarget As CopyTarget
                    copyTarget.SceneGroupNo = seq
                    copyTarget.fileName = fileName
                    copyTarget.sourceFilePath = IO.Path.Combine(folderPath, fileName)
                    ' Left empty here; SetRedirectDestination fills it at OK time.
                    copyTarget.destFilePath = ""
                    list.Add(copyTarget)
                End If
            End If
        Next

        Return list
    End Function

    ''' <summary>
    ''' True when every source file still exists. An empty list also counts as true, so having
    ''' nothing to move never blocks OK.
    ''' </summary>
    Private Function CheckFileExists(ByVal FileNameList As List(Of CopyTarget)) As Boolean
        If FileNameList.Count < 1 Then
            Return True
        End If

        For Each copyTarget As CopyTarget In FileNameList
            If IsExistFile(copyTarget.sourceFilePath) = 0 Then
                Return False
            End If
        Next

        Return True
    End Function

    ''' <summary>
    ''' Asks before overwriting SavefileName (the destination) with TargetfileName (the source). It
    ''' returns YES without asking when the destination does not exist. With more than one file the
    ''' dialog also gets bAll, which it can set so the caller reuses this answer.
    ''' </summary>
    Friend Function CheckFile(ByVal SavefileName As String, ByVal TargetfileName As String, ByVal FileCount As Integer, ByRef bAll As Boolean) As CONFIRM_RETURN
        If IsExistFile(SavefileName) Then
            Dim message As String
            Dim dlgResult As System.Windows.Forms.DialogResult
            Dim savefileTime, targetfileTime As String
            Dim savefileSize, targetfileSize As Integer
            Dim savefileNameWithEx, targetfileNameWithEx As String
            Dim messageFormat As String
            savefileNameWithEx = ""
            savefileSize = 0
            savefileTime = ""
            targetfileNameWithEx = ""
            targetfileSize = 0
            targetfileTime = ""
            GetFileInfo(TargetfileName, targetfileNameWithEx, targetfileSize, targetfileTime)
            GetFileInfo(SavefileName, savefileNameWithEx, savefileSize, savefileTime)
            ' Placeholders: {1} is the source file name; {5}–{7} are destination path, size in KB
            ' and time; {9}–{11} are the same for the source.
            messageFormat = "{0} '{1}' {2}" + vbCrLf + "{3}" + vbCrLf + vbCrLf + _
            "{4}" + vbCrLf + "{5}" + vbCrLf + "{6}KB {7}" + vbCrLf + vbCrLf + _
            "{8}" + vbCrLf + "{9}" + vbCrLf + "{10}KB {11}" + vbCrLf + vbCrLf
            message = String.Format(messageFormat, Me.GetText("SaveOVERWRITEHEADER"), targetfileNameWithEx, Me.GetText("SaveEXIST"), _
                                Me.GetText("SaveOVERWRITE"), Me.GetText("SaveTOFILE"), _
                                SavefileName, savefileSize, savefileTime, _
                                Me.GetText("SaveFROMFILE"), TargetfileName, targetfileSize, _
                                targetfileTime)
            If FileCount = 1 Then
                dlgResult = MessageDialog.Show(message, Me.GetText("SaveOverwriteTitle"), MessageBoxButtons.YesNoCancel)
            Else
                dlgResult = MessageDialog.Show(message, Me.GetText("SaveOverwriteTitle"), MessageBoxButtons.YesNoCancel, bAll)
            End If
            Return dlgResult
        End If
        Return ScgDataSaveDestination.CONFIRM_RETURN.YES
    End Function

    ''' <summary>
    ''' Reads name, size and time from the first GetFileList record for filename, with fields split
    ''' on backslashes. It returns 0 on success; on any failure, including no matching file, it
    ''' blanks the outputs and returns -1.
    ''' </summary>
    Public Function GetFileInfo(ByVal filename As String, ByRef name As String, ByRef size As Integer, ByRef Time As String) As Integer
        Dim getFilename() As String = Nothing
        Const name_index As Integer = 0
        Const size_index As Integer = 1
        Const time_index As Integer = 2
        Dim data() As String
        Try
            GetFileList(filename, 15, getFilename)
            data = getFilename(0).Split("\"c)
            name = data(name_index)
            ' Size is rounded up to whole KB: 1500 bytes gives 1.46, so 2 KB.
            size = CInt(Math.Ceiling(Double.Parse(data(size_index)) / 1024))
            Time = data(time_index)
        Catch ex As Exception
            name = ""
            size = 0
            Time = ""
            Return -1
        End Try
        Return 0
    End Function

    Private Sub StorageLocationSetting_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'FZ-PanDAでオーバーライドするのであれば MyBase.Load を継承する
        Try
            ' Opens the form's text data that SetText and GetText use. The Closed handler closes
            ' it.
            MyBase.OpenTextData("ScgDataSaveDestination")
            SetText()
            MyBase.FormBorderStyle = Windows.Forms.FormBorderStyle.FixedSingle
            SetUIValue()

            If GetSystemInfo(SystemInfoKind.Parallel3FLIPPERVersion) Then
                editDriveCapacityList()
            Else
                editDriveCapacityListCE()
            End If

            ' In remote operation all capacity displays are hidden, though they were already built
            ' above.
            If FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation = 1 Then
                Me.lblMemoryCapacityHeader.Visible = False
                Me.labelVolume.Visible = False
                Me.ImagePanel2.Visible = False
                Me.ImagePanel1.Visible = False
                Me.lblDriveCapacityHeader.Visible = False
                Me.pnlDriveCapacity.Visible = False
            End If

            ' Must run before the user changes anything, since it locates files by the settings as
            ' loaded.
            copyTargets = GetCurrentCopyTargets()

            ' The missing-folder check runs on a timer tick after Load has returned rather than
            ' inside Load.
            Me.tmComfirmDlg.Enabled = True

        Catch ex As OutOfMemoryException
            Try
                FZ_CustomControl.SharedClass.ExceptionOutOfMemory(ex, True)
                Me.Close()
            Catch ex2 As Exception

            End Try
        End Try
    End Sub

    Private Sub ScgDataSaveDestination_Closed(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Closed
        MyBase.CloseTextData()
    End Sub

    Private Sub rdoUseMainMemory_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoUseMainMemory.Click
        If Me.rdoUseMainMemory.Checked Then
            Me.vscSceneGroupNo.Enabled = False
            Me.fldStorageLocation.Enabled = False
            ' The option's Value becomes the save type, so it has to equal the 0/1/2 cases used by
            ' SetUIValue and the copy logic.
            scgDataSaveType = rdoUseMainMemory.Value
        End If
    End Sub

    Private Sub rdoUseStorage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoUseStorage.Click
        If Me.rdoUseStorage.Checked Then
            Me.vscSceneGroupNo.Enabled = False
            Me.fldStorageLocation.Enabled = True
            scgDataSaveType = rdoUseStorage.Value
        End If
    End Sub

    Private Sub rdoSeparate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdoSeparate.Click
        If Me.rdoSeparate.Checked Then
            Me.vscSceneGroupNo.Enabled = True
            Me.fldStorageLocation.Enabled = True
            scgDataSaveType = rdoSeparate.Value
        End If
    End Sub

    Private Sub vscSceneGroupNo_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles vscSceneGroupNo.ValueChanged
        borderScgNo = CInt(Me.vscSceneGroupNo.Value)
    End Sub

    Private Sub fldStorageLocation_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fldStorageLocation.ValueChanged
        redirectDestination = Me.fldStorageLocation.FolderName
    End Sub

    ''' <summary>
    ''' Restores defaults, which depend on GetSystemInfo(Parallel3FLIPPERVersion). When it is zero
    ''' the files are split at group 1 with the rest on \USBDisk; otherwise everything goes to the
    ''' default folder and the destination becomes "?", which CheckSaveDirectoryAccess treats as no
    ''' folder chosen.
    ''' </summary>
    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        If GetSystemInfo(SystemInfoKind.Parallel3FLIPPERVersion) = 0 Then
            scgDataSaveType = 2
            borderScgNo = 1
            redirectDestination = "\USBDisk"
        Else
            scgDataSaveType = 0
            borderScgNo = 1
            redirectDestination = "?"
        End If
        SetUIValue()
    End Sub

    ''' <summary>
    ''' Moves files to match the new settings, then saves them. It stops with a message if a source
    ''' file has vanished or the required external folder is missing.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        ' The configuration folder is created first so the profile writes below have somewhere to
        ' go.
        If IsExistDirectory(ConfigFilePath) = 0 Then
            CreateDirectory(ConfigFilePath)
        End If

        If CheckFileExists(copyTargets) = False Then
            Dim msgTitle As String = Me.GetText("Title")
            Dim msgMessage As String = Me.GetText("ErrorMessage1")
            ShowMsg(msgTitle, msgMessage, ConfirmForm.BUTTON_TYPE.BUTTON_TYPE_OK, False)
            Exit Sub
        End If
        If (scgDataSaveType <> 0) Then
            If IsExistDirectory(redirectDestination) = 0 Then
                Dim msgTitle As String = Me.GetText("Title")
                Dim msgMessage As String = Me.GetText("ErrorMessage2")
                ShowMsg(msgTitle, msgMessage, ConfirmForm.BUTTON_TYPE.BUTTON_TYPE_OK, False)
                Exit Sub
            End If
        End If

        SetRedirectDestination(copyTargets)

        Dim bAll As Boolean
        Dim dialogResult As CONFIRM_RETURN
        Dim bCopyCompleted As Boolean

        bAll = False
        ' dialogResult keeps the last answer. Once bAll is set, that answer is reused for every
        ' later conflict without prompting again.
        dialogResult = CONFIRM_RETURN.NO
        For i = 0 To copyTargets.Count - 1
            Dim copyTarget As CopyTarget = copyTargets.Item(i)
            ' A file already at its new path is left alone and stays not completed, so its source
            ' is not deleted later.
            If copyTarget.sourceFilePath = copyTarget.destFilePath Then
                Continue For
            End If
            If IsExistFile(copyTarget.destFilePath) Then
                If bAll = False Then
                    dialogResult = CheckFile(copyTarget.destFilePath, copyTarget.sourceFilePath, copyTargets.Count, bAll)
                End If
                Select Case dialogResult
                    Case CONFIRM_RETURN.YES
                    Case CONFIRM_RETURN.NO
                        Continue For
                    Case CONFIRM_RETURN.CANCEL
                        Exit For
                    ' Any answer other than YES, NO or CANCEL skips this file.
                    Case Else
                        Continue For
                End Select
            End If
            ' CopyFile reports success as 0. Only successful copies are marked completed, which
            ' decides what is deleted afterwards.
            If 0 = CopyFile(copyTarget.sourceFilePath, copyTarget.destFilePath) Then
                copyTarget.completed = True
            End If
            copyTargets.Item(i) = copyTarget
        Next

        bCopyCompleted = True
        ' Cancel fails the whole move. Otherwise every target's destination must exist, whether
        ' copied now, kept after a NO answer, or already in place.
        If dialogResult = ScgDataSaveDestination.CONFIRM_RETURN.CANCEL Then
            bCopyCompleted = False
        Else
            For Each copyTarget As CopyTarget In copyTargets
                If 0 = IsExistFile(copyTarget.destFilePath) Then
                    bCopyCompleted = False
                    Exit For
                End If
            Next
        End If
        If bCopyCompleted Then
            ' On success the sources of completed copies are deleted, which turns the copies into
            ' a move.
            For Each copyTarget As CopyTarget In copyTargets
                If copyTarget.completed Then
                    RemoveFile(copyTarget.sourceFilePath)
                End If
            Next

            ' All four dataPath entries are cleared before the new ones are written, so no entry
            ' from an earlier mode is left behind.
            FZ_CustomControl.SharedClass.SetProfileData(ConfigFileName, "SceneGroup", "dataPath0", "")
            FZ_CustomControl.SharedClass.SetProfileData(ConfigFileName, "SceneGroup", "dataPath1", "")
            FZ_CustomControl.SharedClass.SetProfileData(ConfigFileName, "SceneGroup", "dataPath2", "")
            FZ_CustomControl.SharedClass.SetProfileData(ConfigFileName, "SceneGroup", "dataPath3", "")

            If Me.rdoUseStorage.Checked Then
                ' Each entry is "first scene group number,folder". Split mode stores group 0 at
                ' the fzPath_TSDataDirect_ path and the border number at the chosen folder.
                FZ_CustomControl.SharedClass.SetProfileData(ConfigFileName, "SceneGroup", "dataPath0", "0," & fldStorageLocation.FolderName)
            ElseIf Me.rdoSeparate.Checked Then
                FZ_CustomControl.SharedClass.SetProfileData(ConfigFileName, "SceneGroup", "dataPath0", "0," & GetFzPath(FzPathKind.fzPath_TSDataDirect_))
                FZ_CustomControl.SharedClass.SetProfileData(ConfigFileName, "SceneGroup", "dataPath1", vscSceneGroupNo.Value.ToString & "," & fldStorageLocation.FolderName)
            Else
                FZ_CustomControl.SharedClass.SetProfileData(ConfigFileName, "SceneGroup", "dataPath0", "0," & GetFzPath(FzPathKind.fzPath_TSDataDirect_))
            End If
            SetSystemData("Configuration", "sceneGroupDataPath", "1")

            Dim msgTitle As String = Me.GetText("Title")
            Dim msgMessage As String = Me.GetText("CompleteMessage1")
            ShowMsg(msgTitle, msgMessage, ConfirmForm.BUTTON_TYPE.BUTTON_TYPE_OK, False)
            Me.Close()
        Else
            ' On failure only the files this run copied are deleted from their destinations, and
            ' their flags are reset so a retry starts clean.
            For i = 0 To copyTargets.Count - 1
                Dim copyTarget As CopyTarget = copyTargets.Item(i)
                If copyTarget.completed Then
                    RemoveFile(copyTarget.destFilePath)
                    copyTarget.completed = False 'False に戻す
                    copyTargets.Item(i) = copyTarget
                End If
            Next
            Dim msgTitle As String = Me.GetText("Title")
            Dim msgMessage As String = Me.GetText("ErrorMessage3")
            ShowMsg(msgTitle, msgMessage, ConfirmForm.BUTTON_TYPE.BUTTON_TYPE_OK, False)
        End If

    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The file name is joined onto ConfigFilePath on first call and cached.
    ''' </summary>
    Public Shared Function ConfigFileName() As String
        If _conffile Is Nothing Then
            Dim filename As String = "FZ-Configuration.ini"
            _conffile = System.IO.Path.Combine(ConfigFilePath(), filename)
        End If
        Return _conffile
    End Function

    ''' <summary>
    ''' Uses the fzPath_TSDataDirect_ path, cached after first use.
    ''' </summary>
    Public Shared Function ConfigFilePath() As String
        'config.iniファイルが格納されているディレクトリパスを取得
        If _confpath Is Nothing Then
            _confpath = GetFzPath(FzPathKind.fzPath_TSDataDirect_)
        End If
        Return _confpath
    End Function

    Private Sub tmComfirmDlg_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmComfirmDlg.Tick
        Me.tmComfirmDlg.Enabled = False
        ' CheckSaveDirectoryAccess returns -1 when the user declines to continue, and any non-zero
        ' result closes the form.
        If CheckSaveDirectoryAccess() Then
            Me.Close()
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Warns only when a mode using the external folder is set, a folder other than "?" is chosen
    ''' and it does not exist. It returns -1 if the user answers No and 0 in every other case. It
    ''' opens and closes its own text handle with the shared text functions rather than the form's
    ''' own text data, and inserts the folder as {0} in the message.
    ''' </summary>
    Public Function CheckSaveDirectoryAccess() As Integer
        If (scgDataSaveType <> 0) AndAlso (redirectDestination <> "?") AndAlso IsExistDirectory(redirectDestination) = 0 Then
            Dim msg As String
            Dim hText As IntPtr
            Dim sTitle As String
            hText = FZ_FormBase.FZ_FormBase.OpenTextData("ScgDataSaveDestination", 0)
            sTitle = FZ_FormBase.FZ_FormBase.GetText(hText, "Title")
            msg = ""
            msg += FZ_FormBase.FZ_FormBase.GetText(hText, "WarningMessage1") + vbCrLf
            msg += FZ_FormBase.FZ_FormBase.GetText(hText, "WarningMessage2") + vbCrLf
            msg += FZ_FormBase.FZ_FormBase.GetText(hText, "WarningMessage3")
            FZ_FormBase.FZ_FormBase.CloseTextData(hText)

            If FZ_CustomControl.MessageDialog.Show(String.Format(msg, redirectDestination), sTitle, MessageBoxButtons.YesNo) = Windows.Forms.DialogResult.No Then
                Return -1
            End If
        End If
        Return 0
    End Function
End Class
