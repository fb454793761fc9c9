' Stand-in for the controller SDK's FZ_PanDASupport.FZ_SharedClass: the shared helpers its callers use (messages, folders, file extensions).
Partial Public Class FZ_SharedClass

    ''' <summary>Text data of this library.</summary>
    Public Const IDENT_PANDASUPPORT As String = "FZ-PanDASupport"
    ''' <summary>Text data of the controller's main screen.</summary>
    Public Const IDENT_FZMAIN As String = "FZ-Main"
    Public Const IDENT_QUOTE As String = """"

    ''' <summary>
    ''' Folders of the controller. Each spelling the callers use is a member: the root folder and, under it, the
    ''' folders of unit files, scene files and calibration files.
    ''' </summary>
    Public Enum FOLDERNAME
        ROOT
        UNIT
        SCENE
        CALIBRATION
        RootFolder = ROOT
        ROOTDIR = ROOT
        TOP = ROOT
        [SHARED] = ROOT
        RFZ = ROOT
        USER = UNIT
        LoadSave = UNIT
        DATADRIVE = UNIT
    End Enum

    Public Enum FILE_EXT
        SCN
        fzf
        FZ_INI
    End Enum

    ''' <summary>The folder with a trailing separator; it is created when missing.</summary>
    Public Shared Function GetFolderPath(ByVal name As FOLDERNAME) As String
        Dim path As String = GetFzPath(FzPathKind.Root)
        Select Case name
            Case FOLDERNAME.UNIT
                path &= "Unit\"
            Case FOLDERNAME.SCENE
                path &= "Scene\"
            Case FOLDERNAME.CALIBRATION
                path &= "Calibration\"
        End Select
        System.IO.Directory.CreateDirectory(path)
        Return path
    End Function

    Public Shared Function GetFileExtension(ByVal no As FILE_EXT) As String
        Select Case no
            Case FILE_EXT.SCN
                Return ".scn"
            Case FILE_EXT.fzf
                Return ".fzf"
            Case FILE_EXT.FZ_INI
                Return ".ini"
        End Select
        Return ""
    End Function

    Public Shared Function SetTerminateBackslash(ByVal str As String) As String
        If String.IsNullOrEmpty(str) OrElse str.EndsWith("\") OrElse str.EndsWith(IO.Path.DirectorySeparatorChar) Then Return str
        Return str & "\"
    End Function

    ''' <summary>Shows the message with the buttons of type (by default a Yes/No question, as the callers that pass none read it) and returns the button chosen.</summary>
    Public Shared Function ShowMsg(ByVal title As String, ByVal msg As String, Optional ByVal type As ConfirmForm.BUTTON_TYPE = ConfirmForm.BUTTON_TYPE.YES_NO, Optional ByVal eng_mode As Boolean = False) As DialogResult
        Using cf As New ConfirmForm(title, type, eng_mode)
            cf.Message = msg
            Return cf.ShowDialog()
        End Using
    End Function

    ''' <summary>True on a PC (system information IS_PC is 0), False on a controller.</summary>
    Public Shared Function isPC() As Boolean
        Return GetSystemInfo(SystemInfoKind.IS_PC) = 0
    End Function

    ''' <summary>On a controller, warns when less than 1 GB is free where the controller keeps its data.</summary>
    Public Shared Sub CheckMemoryRemain()
        If isPC() Then Exit Sub
        Dim free As Long = New System.IO.DriveInfo(GetFzPath(FzPathKind.Root)).AvailableFreeSpace
        If free >= 1073741824L Then Exit Sub
        Dim handle As IntPtr = OpenTextData(IDENT_PANDASUPPORT, 0)
        Dim text As String = GetText(handle, "MemoryRemainErr") & vbCrLf & GetText(handle, "MemoryRemainErr2")
        CloseTextData(handle)
        ShowMsg("", text, ConfirmForm.BUTTON_TYPE.OK)
    End Sub

    ''' <summary>The setup of a unit can be opened only for a unit of the current scene.</summary>
    Public Shared Function isOpenCameraSettings(ByVal unitNo As Integer) As Boolean
        Return GetUnitItemIdent(unitNo) <> ""
    End Function

    ''' <summary>The root folders of the drives of this machine.</summary>
    Public Shared Function GetDrives() As String()
        Return Environment.GetLogicalDrives()
    End Function

End Class
