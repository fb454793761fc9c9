' Reads and writes layout settings for numbered layout slots. A slot keeps its settings either as
' individual keys under PANDA_SECTION or as a gallery reference naming a file whose LAYOUT_SECTION
' holds them. An instance is bound to a slot through TargetLayoutNo, or to a file through the path
' constructor, and then GetLayoutData reads from whichever source was resolved. The shared methods
' copy, load, save, clear, delete and add slot settings on top of those instances and
' SetLayoutGallery/ClearLayoutGallery. They stop with -1 when an instance's Status is not NORMAL.
' Otherwise they OR together the return codes of their writes, so any nonzero code makes the
' result nonzero.
Option Strict Off
Option Explicit On

Imports System.IO
Imports FZ_FormBase.FZ_FormBase


'-----------------------------------------------------------------------------------------
' Class Name :  LayoutSetting
' Detail     :  LayoutˑÓƗp[XŠÇ—ƒNƒ‰ƒX
'-----------------------------------------------------------------------------------------
Public Class LayoutSetting
    ''' <summary>
    ''' Section under which every slot key is read and written through GetSystemData/SetSystemData.
    ''' </summary>
    Private Const PANDA_SECTION As String = "PanDA"
    ''' <summary>
    ''' Section read from and written to layout files, and also the prefix of slot keys; for
    ''' example, slot 3's title key is "Layout3_Title".
    ''' </summary>
    Private Const LAYOUT_SECTION As String = "Layout"

    ''' <summary>
    ''' Keys and values parsed from a layout file, aligned by index so that dataList(i) is the value
    ''' of keyList(i). They stay empty while the instance reads from system data.
    ''' </summary>
    Private keyList As New ArrayList
    Private dataList As New ArrayList

    ''' <summary>
    ''' Number of entries read from the file. By the format rule, its last entry is "keyCount".
    ''' </summary>
    Private count As Integer

    ''' <summary>
    ''' READY marks an instance made by the parameterless constructor, which has loaded nothing; the
    ''' other constructors overwrite it.
    ''' </summary>
    Private _status As STATUS_TYPE = STATUS_TYPE.READY

    Public ReadOnly Property Status() As STATUS_TYPE
        Get
            Return _status
        End Get
    End Property

    '----------------------------------------------------------------------
    ' function name	: New 
    ' description	: RXgƒ‰
    ' return	: void
    ' args		: none -> void
    '----------------------------------------------------------------------
    Public Sub New()
    End Sub

    '----------------------------------------------------------------------
    ' function name	: New 
    ' description	: RXgƒ‰
    ' return	: void
    ' args		: int -> void
    ' argument	: _layoutNo
    '----------------------------------------------------------------------
    Public Sub New(ByVal _layoutNo As Integer)
        ' NORMAL is set before TargetLayoutNo because the setter changes _status only when the
        ' slot has a gallery reference, so a slot without one keeps NORMAL.
        _status = STATUS_TYPE.NORMAL
        TargetLayoutNo = _layoutNo
    End Sub


    '----------------------------------------------------------------------
    ' function name	: New 
    ' description	: RXgƒ‰
    ' return	: void
    ' args		: string -> void
    ' argument	: _layoutPath
    '----------------------------------------------------------------------
    Public Sub New(ByVal _layoutPath As String)
        '' ƒŒƒCƒAƒEƒgÝ’èƒf[ƒ^‚Ì“Ç‚İ‚İ
        _layoutSettingFileName = Path.GetFileName(_layoutPath)
        ' On failure _layoutSettingPath stays unset, so IsSettingFile is False and GetLayoutData
        ' would fall back to system data with the default slot number 0.
        _status = GetProfileLayoutData(_layoutPath, LAYOUT_SECTION, keyList, dataList, count)
        If _status <> STATUS_TYPE.NORMAL Then
            Return
        End If
        ' The path is recorded only after a successful load, so a non-empty path means keyList and
        ' dataList hold checked file data.
        _layoutSettingPath = _layoutPath
    End Sub

    '----------------------------------------------------------------------
    ' function name	: GetProfileLayoutData
    ' description	: LayoutÝ’èƒf[ƒ^‚Ìæ“¾
    ' return	: æ“¾Œ‹‰Ê (STATUS_TYPE)
    ' args		: String, String, ArrayList, ArrayList, Integer
    ' argument	: file       - [i]Ý’èƒf[ƒ^ƒtƒ@ƒCƒ‹
    ' 		: category   - [i]ƒZƒNƒVƒ‡ƒ”¼
    ' 		: keyList    - [o]‚æ”´æ“¾Œ‹‰Ê
    ' 		: vallist    - [o]l”´æ“¾Œ‹‰Ê
    ' 		: dataCount  - [o]ƒf[ƒ^”
    '----------------------------------------------------------------------
    Private Function GetProfileLayoutData(ByVal file As String, ByVal category As String, ByRef keyList As System.Collections.ArrayList, ByRef vallist As System.Collections.ArrayList, ByRef dataCount As Integer) As STATUS_TYPE
        '' ƒtƒ@ƒCƒ‹‚ª‘¶İ‚µ‚È‚¢‚È‚ç‚Ğ‚Æ‚Ü‚¸‚±‚±‚ÅI—¹
        If IsExistFile(file) = 0 Then
            ' IsExistFile returning 0 is treated as file not found.
            Return STATUS_TYPE.ERR_FILE_NOT_FOUND
        End If

        '' Ağİ’èæ“¾
        Dim rtn As Integer
        ' The results land in keyList, dataList and count. Every caller in this class passes those
        ' same fields, so the instance's lists are filled either way.
        rtn = FZ_CustomControl.SharedClass.GetProfileData(file, LAYOUT_SECTION, keyList, dataList, count)
        ' A nonzero return code and an empty section both mean the file holds no usable layout
        ' data.
        If rtn <> 0 Or count = 0 Then
            Return STATUS_TYPE.ERR_FILE_NO_SECTION_DATA
        End If

        ' Format check: "keyCount" must exist, must be the last entry, and must hold the number of
        ' entries before it. With 10 entries, keyCount at index 9 with value 9 passes, while value
        ' 8 or keyCount at index 5 fails. SaveLayoutSettingData writes keyCount last with exactly
        ' this number.
        Dim index As Integer = keyList.IndexOf("keyCount")
        If index < 0 Then
            Return STATUS_TYPE.ERR_FILE_FORMAT
        End If
        If index <> count - 1 Then
            Return STATUS_TYPE.ERR_FILE_FORMAT
        End If
        ' Under Option Strict Off the string value is converted for a late-bound comparison with
        ' the integer, so a non-numeric value raises an InvalidCastException to the caller instead
        ' of returning a status.
        If dataList(index) <> count - 1 Then
            Return STATUS_TYPE.ERR_FILE_FORMAT
        End If

        '' Œ‹‰Ê•Ô‚·
        Return STATUS_TYPE.NORMAL
    End Function

    '----------------------------------------------------------------------
    ' propaty name	: TargetLayoutNo
    ' args		: integer -> void
    '----------------------------------------------------------------------
    Public Property TargetLayoutNo() As Integer
        Get
            Return _targetLayoutNo
        End Get
        Set(ByVal value As Integer)
            ' The file name and path are reset first, so a slot without a gallery reads from
            ' system data even if this instance loaded a file before.
            _targetLayoutNo = value
            _layoutSettingFileName = ""
            _layoutSettingPath = ""

            ' LayoutƒWƒƒƒŒƒŠ[İ’è
            Dim tmpGallery As String = ""
            ' The slot's gallery reference is the system key "Layout<n>_Gallery", for example
            ' "Layout2_Gallery" for slot 2. An empty or blank value means the slot's settings are
            ' kept as individual system keys.
            tmpGallery = GetSystemDataStr(PANDA_SECTION, LAYOUT_SECTION & _targetLayoutNo.ToString & "_Gallery", "")

            ' The file name is stored before the load, so LayoutSettingFileName is set even when
            ' loading then fails and Status reports the error.
            If Not String.IsNullOrEmpty(tmpGallery.Trim()) Then
                _layoutSettingFileName = tmpGallery
                Dim tmpPath As String
                ' A value containing a backslash is resolved under the package folder named here
                ' inside the CONF directory, and a bare file name under "LayoutGallery".
                ' SetLayoutGallery applies the same rule, so both resolve a reference to the same
                ' file.
                If _layoutSettingFileName.IndexOf("\") > -1 Then
                    tmpPath = System.IO.Path.Combine(System.IO.Path.Combine(GetFzPath(FzPathKind.CONF), "MED-Package.{20D04FE0-3AEA-1069-A2D8-08002B30309D}"), tmpGallery)
                Else
                    tmpPath = System.IO.Path.Combine(System.IO.Path.Combine(GetFzPath(FzPathKind.CONF), "LayoutGallery"), tmpGallery)
                End If
                _status = GetProfileLayoutData(tmpPath, LAYOUT_SECTION, keyList, dataList, count)
                If _status <> STATUS_TYPE.NORMAL Then
                    Return
                End If

                ' A gallery file must hold the settings themselves. One that contains its own
                ' "Layout_Gallery" reference is rejected as ERR_FILE_FORMAT, so references are
                ' never followed in a chain.
                If keyList.Contains("Layout_Gallery") Then
                    _status = STATUS_TYPE.ERR_FILE_FORMAT
                    Return
                Else
                    ' Only at this point does IsSettingFile become True, which routes
                    ' GetLayoutData to the loaded file lists.
                    _layoutSettingPath = tmpPath
                End If
            End If
        End Set
    End Property
    Private _targetLayoutNo As Integer

    ''' <summary>
    ''' True when reads come from a loaded layout file rather than from system data.
    ''' </summary>
    Private ReadOnly Property IsSettingFile() As Boolean
        Get
            Return Not String.IsNullOrEmpty(_layoutSettingPath)
        End Get
    End Property

    Public ReadOnly Property LayoutSettingFileName() As String
        Get
            Return _layoutSettingFileName
        End Get
    End Property
    ''' <summary>
    ''' Holds either the gallery name as stored in system data or the file name of the path given to
    ''' the constructor. Copy and save pass it on as the reference.
    ''' </summary>
    Private _layoutSettingFileName As String

    Public ReadOnly Property LayoutSettingPath() As String
        Get
            Return _layoutSettingPath
        End Get
    End Property
    Private _layoutSettingPath As String

    '----------------------------------------------------------------------
    ' function name	: GetLayoutData
    ' return	: æ“¾Œ‹‰Ê(0:³íI—¹ -1:ƒGƒ‰[I—¹)
    ' args		: String, String -> Integer
    ' argument	: strKey   - ‚æ
    ' 		: strData  - lp
    '----------------------------------------------------------------------
    Public Function GetLayoutData(ByVal strKey As String, ByRef strData As String) As Integer
        ' Stays -1 unless a value is found, and is also the result when any step throws.
        Dim iRet As Integer = -1
        Try
            ' In system-data mode the slot number is inserted before every underscore in the key.
            ' For slot 3, "Layout_Title" becomes "Layout3_Title" and "LayoutSetting_5" becomes
            ' "LayoutSetting3_5"; a key with several underscores gets the number before each one.
            If Not IsSettingFile Then
                '' Ağİ’èæ“¾
                strKey = strKey.Replace("_", TargetLayoutNo.ToString & "_")
                iRet = GetSystemData(PANDA_SECTION, strKey, strData)

            Else
                ' File mode does an exact, case-sensitive match in keyList and takes the value
                ' from the same index of dataList.
                Dim result As Integer = keyList.IndexOf(strKey)
                If result < 0 Then
                    iRet = -1
                Else
                    strData = CType(dataList(result), String)
                    iRet = 0
                End If

            End If

        Catch ex As System.Exception
            iRet = -1
        End Try

        Return iRet
    End Function

    '----------------------------------------------------------------------
    ' function name	: GetLayoutDataInt
    ' return	: æ“¾Œ‹‰Êl
    ' args		: string, int -> int
    ' argument	: strKey       - ‚æ
    ' 		: def          - ƒfƒtƒHƒ‹ƒg
    '----------------------------------------------------------------------
    Public Function GetLayoutDataInt(ByVal strKey As String, ByVal def As Integer) As Integer
        Dim iRet As Integer
        Dim strData As String = ""
        ' Returns def when the key is missing or its value is not an integer: "" or "abc" gives
        ' def, while "12" gives 12.
        Dim iRtn As Integer = GetLayoutData(strKey, strData)
        If iRtn <> 0 Then
            Return def
        End If
        Try
            iRet = Integer.Parse(strData)
        Catch
            GoTo EXIT_NG
        End Try
        Return iRet
EXIT_NG:
        Return def
    End Function

    '----------------------------------------------------------------------
    ' function name	: GetLayoutDataBool
    ' return	: æ“¾Œ‹‰Êl
    ' args		: string, bool -> bool
    ' argument	: strKey       - ‚æ
    ' 		: def          - ƒfƒtƒHƒ‹ƒg
    '----------------------------------------------------------------------
    Public Function GetLayoutDataBool(ByVal strKey As String, ByVal def As Boolean) As Boolean
        Dim bRet As Boolean
        Dim strData As String = ""
        ' Boolean.Parse accepts only "True" or "False", in any case and with surrounding spaces
        ' allowed, so "1" or "0" gives def.
        Dim iRtn As Integer = GetLayoutData(strKey, strData)
        If iRtn <> 0 Then
            Return def
        End If
        Try
            bRet = Boolean.Parse(strData)
        Catch
            GoTo EXIT_NG
        End Try
        Return bRet
EXIT_NG:
        Return def
    End Function

    '----------------------------------------------------------------------
    ' function name	: GetLayoutDataStr
    ' return	: æ“¾Œ‹‰Êl
    ' args		: string, string -> string
    ' argument	: strKey       - ‚æ
    ' 		: def          - ƒfƒtƒHƒ‹ƒg
    '----------------------------------------------------------------------
    Public Function GetLayoutDataStr(ByVal strKey As String, ByVal def As String) As String
        Dim strRet As String
        Dim strData As String = ""
        ' The stored value is returned as it is, including an empty string; def is returned only
        ' when the lookup fails.
        Dim iRtn As Integer = GetLayoutData(strKey, strData)
        If iRtn <> 0 Then
            Return def
        End If
        Try
            strRet = strData
        Catch
            GoTo EXIT_NG
        End Try
        Return strRet
EXIT_NG:
        Return def
    End Function

    '----------------------------------------------------------------------
    ' function name	: CopyLayoutSettingData
    ' args		: int, int
    ' argument	: LayoutNo_From
    ' 		: LayoutNo_To
    '----------------------------------------------------------------------
    Public Shared Function CopyLayoutSettingData(ByVal LayoutNo_From As Integer, ByVal LayoutNo_To As Integer) As Integer
        ' ---- •Ï”éŒ¾
        Dim Rtn As Integer
        Dim data As String = ""
        Dim layoutError As Integer = 0

        Try
            ' The source is bound to a slot. A Status other than NORMAL means the slot's gallery
            ' file failed to load or check.
            Dim layoutSettingFrom As New LayoutSetting(LayoutNo_From)

            If Not layoutSettingFrom.Status = STATUS_TYPE.NORMAL Then
                Return -1
            End If

            ' A gallery-based source is copied as a reference only: the target gets the same
            ' gallery name, and its individual keys are not touched.
            If layoutSettingFrom.IsSettingFile Then
                layoutError = layoutError Or SetLayoutGallery(LayoutNo_To, layoutSettingFrom.LayoutSettingFileName)
            Else
                ' Otherwise the target's gallery reference is cleared first, so the target slot
                ' reads the copied keys and not a file.
                layoutError = layoutError Or ClearLayoutGallery(LayoutNo_To)

                data = ""
                ' Each fixed key is read from the source slot, for example "Layout<from>_runout",
                ' and written under the target number. A failed read leaves data empty, so an
                ' empty value is written.
                Call layoutSettingFrom.GetLayoutData("Layout_runout", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_runout", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_output", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_output", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_power", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_power", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_WindowSetting", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_WindowSetting", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_Title", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_Title", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_ClientSetting", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_ClientSetting", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_Program", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_Program", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_State", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_State", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_Type", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_Type", data)

                ' ---- ŒÅ—Lİ’è
                Dim i As Integer
                ' Numbered entries are copied in order from 0 and stop at the first index whose
                ' read returns nonzero. Afterwards i holds the first index not copied, or 100 if
                ' all were copied.
                For i = 0 To 99
                    data = ""
                    Rtn = layoutSettingFrom.GetLayoutData("LayoutSetting_" & i, data)
                    If Rtn <> 0 Then
                        Exit For
                    End If
                    layoutError = layoutError Or SetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & i, data)
                Next

                Dim tmp As String = ""
                ' Target entries from index i upward are blanked until the first empty one, so
                ' leftovers from a longer earlier list do not follow the copied ones. If the
                ' source has 3 entries and the target had 5, indexes 3 and 4 are set to "".
                For j As Integer = i To 99
                    Rtn = GetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & j, tmp)
                    If String.IsNullOrEmpty(tmp) Then
                        Exit For
                    End If
                    layoutError = layoutError Or SetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & j, "")
                Next

            End If

            ' The result is 0 only when every write returned 0.
            Return layoutError

        Catch ex As Exception
            ' Any exception, including one from the constructor's format check, gives -1.
            Return -1
        End Try
    End Function

    '----------------------------------------------------------------------
    ' function name	: LoadLayoutSettingData
    ' args		: string, int
    ' argument	: LayoutFile_From
    ' 		: LayoutNo_To
    '----------------------------------------------------------------------
    Public Shared Function LoadLayoutSettingData(ByVal LayoutFile_From As String, ByVal LayoutNo_To As Integer) As Integer
        Dim data As String = ""
        Dim layoutError As Integer = 0

        Try
            ' The path constructor loads the file and checks its format before anything is written
            ' to the slot.
            Dim layoutSettingFrom As New LayoutSetting(LayoutFile_From)
            If Not layoutSettingFrom.Status = STATUS_TYPE.NORMAL Then
                Return -1
            End If

            Dim TmpLayoutCoexistence As Integer
            ' Layout_Coexistence marks a file saved from slot 8. A file with value 1 loads only
            ' into slot 8, and any other file loads only into other slots; a missing or
            ' non-numeric value counts as 0.
            TmpLayoutCoexistence = layoutSettingFrom.GetLayoutDataInt("Layout_Coexistence", 0)

            If LayoutNo_To = 8 AndAlso TmpLayoutCoexistence <> 1 Then
                Return -1
            End If
            If LayoutNo_To <> 8 AndAlso TmpLayoutCoexistence = 1 Then
                Return -1
            End If

            data = ""
            ' A file holding Layout_Gallery carries only a reference; otherwise it carries the
            ' settings themselves.
            Call layoutSettingFrom.GetLayoutData("Layout_Gallery", data)
            If String.IsNullOrEmpty(data) Then

                ' Unlike CopyLayoutSettingData, this path does not write Layout_State or
                ' Layout_Type, so the target slot keeps its own values.
                layoutError = layoutError Or ClearLayoutGallery(LayoutNo_To)
                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_runout", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_runout", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_output", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_output", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_power", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_power", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_WindowSetting", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_WindowSetting", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_Title", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_Title", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_ClientSetting", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_ClientSetting", data)

                data = ""
                Call layoutSettingFrom.GetLayoutData("Layout_Program", data)
                layoutError = layoutError Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & LayoutNo_To & "_Program", data)

                ' ---- ŒÅ—Lİ’è
                Dim i As Integer
                For i = 0 To 99
                    data = ""
                    If layoutSettingFrom.GetLayoutData("LayoutSetting_" & i, data) <> 0 Then
                        Exit For
                    End If
                    layoutError = layoutError Or SetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & i, data)
                Next

                ' As in CopyLayoutSettingData, the slot's leftover entries after the loaded ones
                ' are blanked, so that the slot does not mix old entries with the file's.
                Dim tmp As String = ""
                For j As Integer = i To 99
                    Call GetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & j, tmp)
                    If String.IsNullOrEmpty(tmp) Then
                        Exit For
                    End If
                    layoutError = layoutError Or SetSystemData(PANDA_SECTION, "LayoutSetting" & LayoutNo_To & "_" & j, "")
                Next
            Else
                ' SetLayoutGallery stores the reference only after the referenced gallery file
                ' loads, and returns -1 otherwise.
                layoutError = layoutError Or SetLayoutGallery(LayoutNo_To, data)
            End If

            Return layoutError

        Catch ex As Exception
            Return -1
        End Try
    End Function

    '----------------------------------------------------------------------
    ' function name	: SaveLayoutSettingData
    ' args		: int, string -> int
    ' argument	: LayoutNo_From
    ' 		: LayoutFile_To
    '----------------------------------------------------------------------
    Public Shared Function SaveLayoutSettingData(ByVal LayoutNo_From As Integer, ByVal LayoutFile_To As String) As Integer
        '----- •Ï”éŒ¾
        Dim Rtn As Integer
        Dim data As String = ""
        ' In remote operation the file is built in a local temporary file and then uploaded with
        ' PutFile.
        Dim remoteFlg As Boolean = FZ_PanDAForm.FZ_PanDAForm.IsRemoteOperation() <> 0

        ' An existing target file is removed first so that the output holds only the keys written
        ' here. If removal fails, the method stops with -1.
        If IsExistFile(LayoutFile_To) <> 0 AndAlso RemoveFile(LayoutFile_To) <> 0 Then
            Return -1
        End If

        Dim sourceSetting As New LayoutSetting(LayoutNo_From)
        If Not sourceSetting.Status = STATUS_TYPE.NORMAL Then
            Return -1
        End If

        Dim iRet As Integer = 0
        Dim countKey As Integer = 0
        Dim strFileName As String = LayoutFile_To
        If remoteFlg Then
            ' GetTempFileName creates an empty file, which the Finally block deletes.
            strFileName = System.IO.Path.GetTempFileName
        End If
        Try
            If remoteFlg Then
                If IsExistFile(LayoutFile_To) <> 0 Then
                    ' If the remote target still exists, its content is fetched into the temporary
                    ' file, and the keys below are written into it.
                    iRet = GetFile(LayoutFile_To, strFileName)
                End If
            End If
            If iRet = 0 Then
                If sourceSetting.IsSettingFile Then
                    ' A gallery-based slot is saved as its reference name only, counting one key.
                    iRet = SetProfileData(strFileName, LAYOUT_SECTION, "Layout_Gallery", sourceSetting.LayoutSettingFileName)
                    countKey += 1
                Else
                    ' A settings slot writes seven fixed keys, then the numbered entries, then
                    ' Layout_Coexistence, counting each one. With 4 numbered entries that is 7+4+1
                    ' = 12, and keyCount "12" becomes the 13th entry, which passes
                    ' GetProfileLayoutData's check. Layout_State and Layout_Type are not saved.
                    data = ""
                    Call sourceSetting.GetLayoutData("Layout_runout", data)
                    iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "Layout_runout", data)
                    countKey += 1

                    data = ""
                    Call sourceSetting.GetLayoutData("Layout_output", data)
                    iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "Layout_output", data)
                    countKey += 1

                    data = ""
                    Call sourceSetting.GetLayoutData("Layout_power", data)
                    iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "Layout_power", data)
                    countKey += 1

                    data = ""
                    Call sourceSetting.GetLayoutData("Layout_WindowSetting", data)
                    iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "Layout_WindowSetting", data)
                    countKey += 1

                    data = ""
                    Call sourceSetting.GetLayoutData("Layout_Title", data)
                    iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "Layout_Title", data)
                    countKey += 1

                    data = ""
                    Call sourceSetting.GetLayoutData("Layout_ClientSetting", data)
                    iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "Layout_ClientSetting", data)
                    countKey += 1

                    data = ""
                    Call sourceSetting.GetLayoutData("Layout_Program", data)
                    iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "Layout_Program", data)
                    countKey += 1

                    ' ŒÅ—Lİ’è
                    Dim i As Integer
                    ' Stops at the first index whose read returns nonzero, as in
                    ' CopyLayoutSettingData.
                    For i = 0 To 99
                        data = ""
                        Rtn = sourceSetting.GetLayoutData("LayoutSetting_" & i, data)
                        If Rtn <> 0 Then
                            Exit For
                        End If
                        iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "LayoutSetting_" & i, data)
                        countKey += 1
                    Next

                    ' Slot 8 is the only slot saved with Layout_Coexistence 1;
                    ' LoadLayoutSettingData uses this to keep such files to slot 8.
                    If LayoutNo_From = 8 Then
                        iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "Layout_Coexistence", "1")
                        countKey += 1
                    Else
                        iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "Layout_Coexistence", "0")
                        countKey += 1
                    End If
                End If

            End If

            If iRet = 0 Then
                ' keyCount is written last and only when every earlier write succeeded, so a
                ' partly written file lacks it and is rejected as ERR_FILE_FORMAT on load.
                iRet = iRet Or SetProfileData(strFileName, LAYOUT_SECTION, "keyCount", CType(countKey, String))
            End If

            If remoteFlg AndAlso iRet = 0 Then
                ' The upload runs only when every write succeeded; the temporary file is removed
                ' in Finally either way.
                iRet = PutFile(strFileName, LayoutFile_To)
            End If

            Return iRet

        Catch ex As Exception
            Return -1
        Finally
            If remoteFlg AndAlso System.IO.File.Exists(strFileName) Then
                System.IO.File.Delete(strFileName)
            End If
        End Try
    End Function

    '----------------------------------------------------------------------
    ' function name	: ClearLayoutSettingData
    ' return	: ƒR[ƒhi0 ˆÈŠO‚Ìê‡ ƒGƒ‰[j
    ' args		: int -> int
    ' argument	: layoutNo
    '----------------------------------------------------------------------
    Public Shared Function ClearLayoutSettingData(ByVal layoutNo As Integer) As Integer
        Dim layout As LayoutSetting
        ' Clears the gallery reference and the numbered entries, then resets the fixed keys to
        ' defaults chosen by the slot's Layout_Type. Layout_State, Layout_Type,
        ' Layout_WindowSetting and Layout_ClientSetting are left as they are.
        Dim result As Integer = ClearLayoutGallery(layoutNo)

        Dim tmp As String = ""
        Dim i As Integer
        ' Blanks entries from index 0 up to the first one that is already empty.
        For i = 0 To 99
            Call GetSystemData(PANDA_SECTION, "LayoutSetting" & layoutNo & "_" & i, tmp)
            If String.IsNullOrEmpty(tmp) Then
                Exit For
            End If
            result = result Or SetSystemData(PANDA_SECTION, "LayoutSetting" & layoutNo & "_" & i, "")
        Next

        ' The instance is made after the gallery reference is cleared, so it reads the slot's
        ' system data and not a file.
        layout = New LayoutSetting(layoutNo)
        ' A stored "-2" (LayoutType.Run) gives runout 1 and output 1. Any other type, or a missing
        ' one read as the default 0, gives runout 0 and output 2.
        If layout.GetLayoutDataInt("Layout_Type", 0) = LayoutType.Run Then
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 1)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 1)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        Else
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 0)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 2)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        End If

        Return result
    End Function

    '----------------------------------------------------------------------
    ' function name	: DeleteLayoutSettingData
    ' return	: ƒR[ƒh(¬Œ÷F0)
    ' args		: Integer -> Integer
    ' argument	: layoutNo
    '----------------------------------------------------------------------
    Public Shared Function DeleteLayoutSettingData(ByVal layoutNo As Integer) As Integer
        Dim layout As LayoutSetting
        ' Runs the same steps as ClearLayoutSettingData, then also resets Layout_State and
        ' Layout_Type to 0.
        Dim result As Integer = ClearLayoutGallery(layoutNo)

        Dim tmp As String = ""
        Dim i As Integer
        For i = 0 To 99
            Call GetSystemData(PANDA_SECTION, "LayoutSetting" & layoutNo & "_" & i, tmp)
            If String.IsNullOrEmpty(tmp) Then
                Exit For
            End If
            result = result Or SetSystemData(PANDA_SECTION, "LayoutSetting" & layoutNo & "_" & i, "")
        Next

        layout = New LayoutSetting(layoutNo)
        If layout.GetLayoutDataInt("Layout_Type", 0) = LayoutType.Run Then
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 1)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 1)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        Else
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 0)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 2)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        End If
        ' State 0 equals LayoutState.Disabled; type 0 matches no LayoutType member.
        result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_State", 0)
        result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Type", 0)

        Return result
    End Function

    '----------------------------------------------------------------------
    ' function name	: AddLayoutSettingData
    ' args		: int, LayoutType -> int
    ' argument	: layoutNo
    ' 		: layoutType
    '----------------------------------------------------------------------
    Public Shared Function AddLayoutSettingData(ByVal layoutNo As Integer, ByVal layoutType As LayoutType) As Integer
        ' Runs the same reset as ClearLayoutSettingData, but the defaults are chosen by the
        ' layoutType argument. The slot is then marked with state 1 (LayoutState.Enabled) and the
        ' given type.
        Dim result As Integer = ClearLayoutGallery(layoutNo)

        Dim tmp As String = ""
        Dim i As Integer
        For i = 0 To 99
            Call GetSystemData(PANDA_SECTION, "LayoutSetting" & layoutNo & "_" & i, tmp)
            If String.IsNullOrEmpty(tmp) Then
                Exit For
            End If
            result = result Or SetSystemData(PANDA_SECTION, "LayoutSetting" & layoutNo & "_" & i, "")
        Next

        If layoutType = LayoutType.Run Then
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 1)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 1)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        Else
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_runout", 0)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_output", 2)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_power", 0)
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Title", "")
            result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Program", "")
        End If

        result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_State", 1)
        ' CStr of an enum gives its number, so Run is stored as "-2", which GetLayoutDataInt later
        ' reads back for comparison with LayoutType.Run.
        result = result Or SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Type", CStr(layoutType))


        Return result
    End Function

    '----------------------------------------------------------------------
    ' function name	: SetLayoutGallery
    ' args		: int, string -> int
    ' argument	: layoutNo
    ' 		: layoutGalleryFile
    '----------------------------------------------------------------------
    Public Shared Function SetLayoutGallery(ByVal layoutNo As Integer, ByVal layoutGalleryFile As String) As Integer
        Dim gallerySetting As LayoutSetting
        Dim filePath As String
        ' Uses the same path rule as the TargetLayoutNo setter, so the stored name later resolves
        ' to the file checked here.
        If layoutGalleryFile.IndexOf("\") > -1 Then
            filePath = Path.Combine(Path.Combine(GetFzPath(FzPathKind.CONF), "MED-Package.{20D04FE0-3AEA-1069-A2D8-08002B30309D}"), layoutGalleryFile)
        Else
            filePath = Path.Combine(Path.Combine(GetFzPath(FzPathKind.CONF), "LayoutGallery"), layoutGalleryFile)
        End If

        ' The file is loaded only to check it. A Status other than NORMAL returns -1 before system
        ' data is changed. This check does not reject a file holding Layout_Gallery; only the
        ' TargetLayoutNo setter does that.
        gallerySetting = New LayoutSetting(filePath)

        If Not gallerySetting.Status = STATUS_TYPE.NORMAL Then
            Return -1
        End If

        ' The name is stored exactly as given, relative to the folder it resolves under.
        Return SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Gallery", layoutGalleryFile)
    End Function

    '----------------------------------------------------------------------
    ' function name	: ClearLayoutGallery
    ' args		: int -> int
    ' argument	: layoutNo
    '----------------------------------------------------------------------
    Public Shared Function ClearLayoutGallery(ByVal layoutNo As Integer) As Integer
        ' The empty value is what the TargetLayoutNo setter treats as having no gallery reference.
        Return SetSystemData(PANDA_SECTION, LAYOUT_SECTION & layoutNo & "_Gallery", "")
    End Function

    '----------------------------------------------------------------------
    ' function name	: GetSystemDataStr
    ' return	: l
    ' args		: String, String, String -> String
    ' argument	: str1    - Œó•â1
    ' 		: str2    - Œó•â2
    ' 		: def     - ƒfƒtƒHƒ‹ƒg
    '----------------------------------------------------------------------
    Public Shared Function GetSystemDataStr(ByVal str1 As String, ByVal str2 As String, ByVal def As String) As String
        Dim strRet As String
        Dim strData As String = ""
        ' Returns def when GetSystemData returns nonzero; otherwise it returns the stored string,
        ' which may be empty.
        Dim iRtn As Integer = GetSystemData(str1, str2, strData)
        If iRtn <> 0 Then
            Return def
        End If
        Try
            strRet = strData
        Catch
            GoTo EXIT_NG
        End Try
        Return strRet
EXIT_NG:
        Return def
    End Function

#Region " Enum "
    ''' <summary>
    ''' NORMAL means success. READY comes only from the parameterless constructor, and the negative
    ''' error codes come from GetProfileLayoutData and the gallery check in the TargetLayoutNo
    ''' setter.
    ''' </summary>
    Public Enum STATUS_TYPE
        NORMAL = 0
        READY = -1
        ERR_FILE_NOT_FOUND = -2
        ERR_FILE_NO_SECTION_DATA = -3
        ERR_FILE_FORMAT = -4

    End Enum

    ''' <summary>
    ''' These are the numbers stored under "Layout&lt;n&gt;_Type" and compared after
    ''' GetLayoutDataInt. The 0 written by DeleteLayoutSettingData matches no member.
    ''' </summary>
    Public Enum LayoutType
        Adjustment = -1
        Run = -2
        Coexistence = -3

    End Enum

    ''' <summary>
    ''' AddLayoutSettingData writes 1 (Enabled) to "Layout&lt;n&gt;_State", and
    ''' DeleteLayoutSettingData writes 0 (Disabled).
    ''' </summary>
    Public Enum LayoutState
        Undefined = -2
        Disabled = 0
        Enabled = 1
    End Enum

#End Region
End Class
