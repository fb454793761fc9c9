' Shared helpers for storage, paths, dialogs, settings and screens, with no instance state. Win32
' calls report drive types and free space, and lock, dismount and eject a removable volume. Folder
' paths are built by appending fixed subfolders to the root from GetFzPath, and GetDefaultPath
' picks the first of those that exists. Enum values are mapped to file extensions and shortcut
' names, and ShowMsg sends a message either to ConfirmForm or to MessageDialog. The only cached
' state is _isPC, which isPC fills on its first call and which CheckMemoryRemain reads before
' checking free space.
Imports System.Runtime.InteropServices
Imports System.IO
Imports FZ_CustomControl
Imports FZ_FormBase.FZ_FormBase

Public Class FZ_SharedClass
    Public Enum FOLDERNAME
        Root
        RAMDisk
        USBDisk
    End Enum

    Public Enum FILE_EXT
        All
        IFZ
        BYR
        BMP
        CSV
        SCN
        SGP
        INI
        BKD
        LOGIMG
    End Enum
    Public Enum SC_FUNC
        ''' <summary>
        ''' SC_OPERATION is pinned to -1, so SC_MEASURE is 0 and each later member counts up from
        ''' there; COUNT ends up as 14, the number of members from SC_MEASURE to SC_CLRPARALLEL.
        ''' GetShortcutID uses the same numbers, so both must change together.
        ''' </summary>
        SC_OPERATION = -1
        SC_MEASURE
        SC_SCNCHANGE
        SC_NONSTOP
        SC_DATASAVE
        SC_SAVELOGIMG
        SC_IMAGEMODE
        SC_IMAGEZOOM
        SC_CLRMEASURE
        SC_CLRLOGIMAGE
        SC_SYSTEMINFO
        SC_REBOOT
        SC_MEASURE_C '// Append '11/01/27
        SC_CLRERROR '// Append '11/02/04
        SC_CLRPARALLEL '// Append 11/03/10
        COUNT
    End Enum


    Public Const DN_HAS_PROBLEM As Integer = (&H400)

    '======================================================================
    '
    '   Set-ChawonLib
    '
    '======================================================================
#Region "Set-ChawonLib"

    Public Const DIGCF_PRESENT As Integer = 2
    Public Const DIGCF_ALLCLASSES As Integer = 4
    Public Const DIGCF_DEVICEINTERFACE As Integer = &H10
    Public Const CM_DRP_PHYSICAL_DEVICE_OBJECT_NAME As Integer = 15 '0x0000000F
    Public Const SPDRP_SERVICE As Integer = 4 '0x00000004

    Private Shared ReadOnly INVALID_HANDLE_VALUE As IntPtr = New IntPtr(-1) '-1
    Private Const GENERIC_READ As Integer = &H80000000
    Private Const FILE_SHARE_READ As Integer = &H1
    Private Const OPEN_EXISTING As Integer = 3

    Private Const FSCTL_LOCK_VOLUME As Integer = &H90018
    Private Const FSCTL_DISMOUNT_VOLUME As Integer = &H90020
    Private Const IOCTL_STORAGE_MEDIA_REMOVAL As Integer = &H2D4804
    Private Const IOCTL_STORAGE_EJECT_MEDIA As Integer = &H2D4808

    Private Const DRIVE_UNKNOWN As Integer = 0
    Private Const DRIVE_NO_ROOT_DIR As Integer = 1
    Private Const DRIVE_REMOVABLE As Integer = 2
    Private Const DRIVE_FIXED As Integer = 3
    Private Const DRIVE_REMOTE As Integer = 4
    Private Const DRIVE_CDROM As Integer = 5
    Private Const DRIVE_RAMDISK As Integer = 6


    ''' <summary>
    ''' The three ByRef values receive byte counts. The first is the free space open to the calling
    ''' user, which can be smaller than the third, the volume's total free space.
    ''' </summary>
    <DllImport("kernel32.dll", EntryPoint:="GetDiskFreeSpaceEx", CharSet:=CharSet.Unicode)> _
    Public Shared Function GetDiskFreeSpaceEx(ByVal lpDirectoryName As String, _
        ByRef lpFreeBytesAvailable As Long, _
        ByRef lpTotalNumberOfBytes As Long, _
        ByRef lpTotalNumberOfFreeBytes As Long) As Boolean
    End Function

    <DllImport("kernel32.dll", EntryPoint:="CreateFile")> _
    Private Shared Function CreateFile(ByVal lpFileName As String, _
                           ByVal dwDesiredAccess As Integer, _
                           ByVal dwShareMode As Integer, _
                           ByVal lpSecurityAttributes As IntPtr, _
                           ByVal dwCreationDisposition As Integer, _
                           ByVal dwFLagsAndAttributes As Integer, _
                           ByVal hTemplateFile As IntPtr) As IntPtr
    End Function

    <DllImport("kernel32.dll", EntryPoint:="CloseHandle")> _
    Private Shared Function CloseHandle(ByVal handle As IntPtr) As Boolean
    End Function

    <DllImport("kernel32.dll", EntryPoint:="DeviceIoControl")> _
    Private Shared Function DeviceIoControl(ByVal hDevice As IntPtr, _
                          ByVal dwIoControlCode As Integer, _
                          ByVal lpInBuffer As IntPtr, _
                          ByVal nInBufferSize As Integer, _
                          ByVal lpOutBuffer As IntPtr, _
                          ByVal nOutBufferSize As Integer, _
                          ByRef lpBytesReturned As Integer, _
                          ByVal lpOverlapped As IntPtr) As Boolean
    End Function

    <DllImport("kernel32.dll", EntryPoint:="DeviceIoControl")> _
    Private Shared Function DeviceIoControl(ByVal hDevice As IntPtr, _
                             ByVal dwIoControlCode As Integer, _
                             ByVal lpInBuffer As Byte(), _
                             ByVal nInBufferSize As Integer, _
                             ByVal lpOutBuffer As IntPtr, _
                             ByVal nOutBufferSize As Integer, _
                             ByRef lpBytesReturned As Integer, _
                             ByVal lpOverlapped As IntPtr) As Boolean
    End Function

    ''' <summary>
    ''' Takes a drive such as "E:" and opens it as "\\.\E:". It returns False only when the open
    ''' fails. It returns True whenever the handle opened, whatever the steps in the loop achieved.
    ''' </summary>
    Public Shared Function EjectUSBDrive(ByVal drive As String) As Boolean
        Dim handle As IntPtr
        handle = CreateFile(String.Format("\\.\{0}", drive), _
                            GENERIC_READ, _
                            FILE_SHARE_READ, _
                            IntPtr.Zero, _
                            OPEN_EXISTING, _
                            0, _
                            IntPtr.Zero)
        If (INVALID_HANDLE_VALUE.Equals(handle)) Then
            Return False
        End If
        ' Makes up to 20 attempts with a 25 ms pause after each failed one, so it gives up after
        ' about 500 ms. Each attempt runs lock, dismount, allow removal and eject in that order,
        ' and a failure at any step retries from the lock.
        For counter As Integer = 0 To 19
            Dim bytesReturned As Integer = Nothing
            ' Versuchen, das Laufwerk zu sperren
            If (DeviceIoControl(handle, _
                                FSCTL_LOCK_VOLUME, _
                                IntPtr.Zero, 0, IntPtr.Zero, 0, bytesReturned, _
                                IntPtr.Zero) = True) Then
                'Anforderung, Volume zu dimontieren
                bytesReturned = 0
                If (DeviceIoControl(handle, _
                                FSCTL_DISMOUNT_VOLUME, _
                                IntPtr.Zero, 0, IntPtr.Zero, 0, bytesReturned, _
                                IntPtr.Zero) = True) Then
                    ' The single zero byte is the input for the media-removal request and means
                    ' removal is not prevented; the eject that follows relies on this.
                    Dim buffer() As Byte = {0}
                    bytesReturned = 0
                    If (DeviceIoControl(handle, _
                                          IOCTL_STORAGE_MEDIA_REMOVAL, _
                        buffer, 1, IntPtr.Zero, 0, bytesReturned, IntPtr.Zero) = _
                       True) Then
                        bytesReturned = 0
                        ' The eject result is not checked. The loop ends once media removal has
                        ' been allowed.
                        DeviceIoControl(handle, _
                                            IOCTL_STORAGE_EJECT_MEDIA, _
                            IntPtr.Zero, 0, IntPtr.Zero, 0, bytesReturned, IntPtr.Zero)
                        Exit For
                    End If
                End If
            End If
            System.Threading.Thread.Sleep(25)
        Next
        ' Closing the handle also drops the volume lock taken in the loop.
        CloseHandle(handle)
        Return True
    End Function

    <StructLayout(LayoutKind.Sequential)> _
     Private Class STORAGE_DEVICE_NUMBER
        Public deviceType As Integer
        Public DeviceNumber As Integer
        Public PartitionNumber As Integer
    End Class

    <DllImport("kernel32.dll", EntryPoint:="GetDriveTypeA", SetLastError:=True)> _
    Private Shared Function GetDriveTypeA(ByVal drive As String) As Long
    End Function

    ''' <summary>
    ''' Masks the raw result to its low four bits, so only values 0 to 15 reach callers.
    ''' </summary>
    Public Shared Function GetDriveType(ByVal drive As String) As Long
        Return 15 And GetDriveTypeA(drive)
    End Function

    ''' <summary>
    ''' Each letter from GetDriveList gets ":\" appended, so "E" becomes "E:\". The loop needs
    ''' GetDriveList to leave Drives as an array and not Nothing.
    ''' </summary>
    Public Shared Function GetDrives() As String()
        Dim Drives() As String = Nothing
        GetDriveList(Drives)
        For n As Integer = 0 To Drives.Length - 1
            Drives(n) = Drives(n) & ":\"
        Next

        Return Drives
    End Function
    ''' <summary>
    ''' Only DRIVE_REMOVABLE (2) returns True. Unknown (0), no root directory (1), network, CD-ROM
    ''' and every other value return False.
    ''' </summary>
    Public Shared Function IsUsbDrive(ByVal DriveLetter As String) As Boolean
        Dim dt As Long

        dt = GetDriveType(DriveLetter)
        ' Drive types are whole values, not bits, so a RAM disk (6) or fixed disk (3) does not
        ' count as removable.
        If dt = DRIVE_RAMDISK Then
            Return False
        ElseIf dt = DRIVE_REMOVABLE Then
            Return True
        End If

        Return False
    End Function


#End Region

    ''' <summary>
    ''' The subfolder names are appended directly, so the root from GetFzPath must already end in a
    ''' backslash. If it is "D:\FZ\", RAMDisk gives "D:\FZ\RAMDisk\". A value outside the enum
    ''' returns an empty string.
    ''' </summary>
    Public Shared Function GetFolderPath(ByVal name As FOLDERNAME) As String
        Dim path As String
        path = GetFzPath(FzPathKind.FzRoot)
        Select Case name
            Case FOLDERNAME.Root
                Return path
            Case FOLDERNAME.RAMDisk
                Return path & "RAMDisk\"
            Case FOLDERNAME.USBDisk
                Return path & "USBDisk\"
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' "C:\data" becomes "C:\data\", and "C:\data\" comes back unchanged. The empty-string check
    ''' comes first because indexing str.Length - 1 would fail on it.
    ''' </summary>
    Public Shared Function SetTerminateBackslash(ByVal str As String) As String
        If str Is Nothing Then Return Nothing
        If str = "" Then Return ""
        If str(str.Length - 1) = "\" Then
            Return str
        End If
        Return str & "\"
    End Function

    Public Shared Function GetFileExtension(ByVal no As FILE_EXT) As String
        '// VB2005çÏê¨ÇÁÇµÇ¢(óvÉÅÉÇÅ`)

        Select Case no
            Case FZ_SharedClass.FILE_EXT.All
                Return ".*"
            Case FZ_SharedClass.FILE_EXT.IFZ
                Return ".ifz"
            Case FZ_SharedClass.FILE_EXT.BYR
                Return ".byr"
            Case FZ_SharedClass.FILE_EXT.BMP
                Return ".bmp"
            Case FZ_SharedClass.FILE_EXT.CSV
                Return ".csv"
            Case FZ_SharedClass.FILE_EXT.SCN
                Return ".scn"
            Case FZ_SharedClass.FILE_EXT.SGP
                Return ".sgp"
            Case FZ_SharedClass.FILE_EXT.INI
                Return ".ini"
            Case FZ_SharedClass.FILE_EXT.BKD
                Return ".bkd"
            Case FZ_SharedClass.FILE_EXT.LOGIMG
                ' Two patterns joined by "|*", so a caller that puts "*" in front gets
                ' "*.ifz|*.byr", a list that matches both log image types.
                Return ".ifz|*.byr"

        End Select
        Return ""
    End Function

    ''' <summary>
    ''' YES_NO_ALL, ALL_YES_NO_CANCEL, CLOSE and EXECUTE_CANCEL go to a modal ConfirmForm, which is
    ''' disposed after it closes. Every other type goes to MessageDialog, where eng_mode is ignored.
    ''' </summary>
    Public Shared Function ShowMsg(ByVal title As String, ByVal msg As String, Optional ByVal type As ConfirmForm.BUTTON_TYPE = ConfirmForm.BUTTON_TYPE.OK, Optional ByVal eng_mode As Boolean = False) As DialogResult
        Dim cf As ConfirmForm
        If type = ConfirmForm.BUTTON_TYPE.YES_NO_ALL Or type = ConfirmForm.BUTTON_TYPE.ALL_YES_NO_CANCEL Or type = ConfirmForm.BUTTON_TYPE.CLOSE Or type = ConfirmForm.BUTTON_TYPE.EXECUTE_CANCEL Then
            '// â{ÉHÉ^íré¶ê›íË
            cf = New ConfirmForm(title, type, eng_mode)
            cf.Message = msg
            ShowMsg = (cf.ShowDialog)
            cf.Dispose()
        Else
            '// ï°êîëIëíÜer
            Dim btn As MessageBoxButtons
            ' Any type not listed below, such as a new BUTTON_TYPE member, falls back to a plain
            ' OK button.
            btn = MessageBoxButtons.OK
            Select Case type
                Case ConfirmForm.BUTTON_TYPE.OK
                    btn = MessageBoxButtons.OK
                Case ConfirmForm.BUTTON_TYPE.OK_CANCEL
                    btn = MessageBoxButtons.OKCancel
                Case ConfirmForm.BUTTON_TYPE.YES_NO
                    btn = MessageBoxButtons.YesNo
            End Select
            ShowMsg = MessageDialog.Show(msg, title, btn)
        End If

    End Function


    ''' <summary>
    ''' Returns the name of the SC_FUNC member with that number, so 3 gives "SC_DATASAVE". Numbers
    ''' outside -1 to 13 return an empty string.
    ''' </summary>
    Public Shared Function GetShortcutID(ByVal no As Integer) As String
        '// â{ÉVÉáÅ[ÉgÉJÉbÉgÇÃèáî‘
        Select Case no
            Case -1
                Return "SC_OPERATION"
            Case 0
                Return "SC_MEASURE"
            Case 1
                Return "SC_SCNCHANGE"
            Case 2
                Return "SC_NONSTOP"
            Case 3
                Return "SC_DATASAVE"
            Case 4
                Return "SC_SAVELOGIMG"
            Case 5
                Return "SC_IMAGEMODE"
            Case 6
                Return "SC_IMAGEZOOM"
            Case 7
                Return "SC_CLRMEASURE"
            Case 8
                Return "SC_CLRLOGIMAGE"
            Case 9
                Return "SC_SYSTEMINFO"
            Case 10
                Return "SC_REBOOT"
            Case 11
                Return "SC_MEASURE_C" '// Append '11/01/27
            Case 12
                Return "SC_CLRERROR" '// Append '11/02/04
            Case 13
                Return "SC_CLRPARALLEL" '// Append 11/03/10
        End Select
        Return ""
    End Function

    ''' <summary>
    ''' Returns 14. SC_OPERATION (-1) is not counted, so valid indexes for a loop run 0 to 13.
    ''' </summary>
    Public Shared Function GetShortcutCount() As Integer
        '// â{ÉVÉáÅ[ÉgÉJÉbÉgÇÃå¬êî
        Return FZ_SharedClass.SC_FUNC.COUNT
    End Function

    ''' <summary>
    ''' The text that GetSystemData leaves in str is parsed as an Integer. "42" gives 42, while text
    ''' that is not a number, is empty or is outside the Int32 range gives def.
    ''' </summary>
    Public Shared Function GetSystemDataInt(ByVal str1 As String, ByVal str2 As String, ByVal def As Integer) As Integer
        Dim str As String = ""
        GetSystemData(str1, str2, str)
        Try
            GetSystemDataInt = Integer.Parse(str)
        Catch
            Return def
        End Try
    End Function

    Public Const IDENT_UNITDATATOCSV As String = "UnitDataToCsv"

    Public Shared Function GetMonitorNum() As Integer
        ' Returns 1 on Windows CE without calling GetSystemMetrics. Elsewhere, index 80 asks
        ' Windows for the number of monitors.
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then
            Return 1
        End If
        Return (GetSystemMetrics(80))
    End Function

    ''' <summary>
    ''' Out-of-range N gives an empty rectangle. Monitor 0, and every monitor on Windows CE, gets
    ''' the primary screen bounds.
    ''' </summary>
    Public Shared Function GetMonitorSize(ByVal N As Integer) As Rectangle
        If N < 0 Or GetMonitorNum() <= N Then Return New Rectangle(0, 0, 0, 0)
        Dim base, rc As Rectangle
        rc = New Rectangle()
        base = Screen.PrimaryScreen.Bounds
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Or N = 0 Then
            Return base
        End If

        ' Indexes 76 to 79 give the virtual screen's left, top, width and height. The second
        ' monitor's width is the virtual width minus the primary width: a 3840-wide virtual screen
        ' with a 1920-wide primary gives 1920.
        rc.Width = GetSystemMetrics(78) - base.Width
        rc.Height = GetSystemMetrics(79)
        rc.X = GetSystemMetrics(76)
        ' A virtual left edge of 0 means nothing lies left of the primary screen, so the second
        ' monitor is placed at the primary's right edge, X = 1920 in the example above.
        If rc.X = 0 Then rc.X = base.Width
        rc.Y = GetSystemMetrics(77)
        Return rc
    End Function

    Private Declare Function GetSystemMetrics Lib "user32.dll" (ByVal nIndex As Integer) As Integer

    ''' <summary>
    ''' Skipped on a PC and on Windows CE. Elsewhere it warns when the USB or RAM storage has less
    ''' than 1 GiB free.
    ''' </summary>
    Public Shared Sub CheckMemoryRemain()
        If FZ_SharedClass.isPC() Then Exit Sub
        If System.Environment.OSVersion.Platform = PlatformID.WinCE Then Exit Sub '// WinCEÇÃèÍçáÇÕæIëÈ

        Dim blank As Long
        blank = GetMemoryInfo(MemoryInfoKind.USB_BLANK)
        Dim ramblank As Long
        ramblank = GetMemoryInfo(MemoryInfoKind.RAM_BLANK)
        ' 1073741824 is 2^30 bytes.
        Dim gb2 As Long = 1073741824 '// 1GB

        ' The smaller value decides the result. With 3 GiB free on USB and 512 MiB in RAM the
        ' minimum is under the limit, so the warning appears.
        If Math.Min(ramblank, blank) < gb2 Then
            Dim txt As String
            Dim ctl As IntPtr
            ' The three message lines are looked up under IDENT_UNITDATATOCSV and joined with
            ' CRLF. The text handle is closed only after the dialog returns.
            ctl = OpenTextData(IDENT_UNITDATATOCSV, 0)
            txt = GetText(ctl, "MemoryRemainErr") & vbCrLf
            txt &= GetText(ctl, "MemoryRemainErr2") & vbCrLf
            txt &= GetText(ctl, "MemoryRemainErr3")
            FZ_CustomControl.MessageDialog.Show(txt)
            CloseTextData(ctl)
        End If
    End Sub

    ''' <summary>
    ''' Tries the USBDisk folder first, then E:\. The RAMDisk path is returned without checking that
    ''' it exists.
    ''' </summary>
    Public Shared Function GetDefaultPath() As String
        Dim path As String
        path = FZ_SharedClass.GetFolderPath(FZ_SharedClass.FOLDERNAME.USBDisk)
        If IsExistDirectory(path) Then
            Return path
        End If
        path = "E:\"
        If IsExistDirectory(path) Then
            Return path
        End If
        Return GetFolderPath(FZ_SharedClass.FOLDERNAME.RAMDisk)
    End Function

    ''' <summary>
    ''' Three states: 0 means not yet asked, 1 means a PC and -1 means not a PC. GetSystemInfo is
    ''' only called while the value is 0.
    ''' </summary>
    Private Shared _isPC As Integer = 0
    Public Shared Function isPC() As Boolean
        If _isPC = 0 Then
            ' A result of 0 from GetSystemInfo for IS_PC is treated as running on a PC.
            If GetSystemInfo(SystemInfoKind.IS_PC) = 0 Then
                _isPC = 1
            Else
                _isPC = -1
            End If
        End If
        If _isPC = 1 Then Return True
        Return False
    End Function

End Class
